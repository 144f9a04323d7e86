' Frm06YaziliUyari (YAZILI UYARI): written warnings, their notice and list.
Public Class YaziliUyariTests
    <SetUp>
    Public Sub Hazırla()
        YeniVeritabanı()
        conn.Execute("INSERT INTO cezamaddeleri (okultürü, ceza, madde, açıklama) VALUES ('LİSE', 'KINAMA', '164.a', 'Okul kurallarına uymamak')")
        conn.Execute("INSERT INTO Ögrenciler (ögretimyılı, okul, sınıf, okulno, adsoyad, dogumtarihi, dogumyeri) VALUES ('2026-2027', 'Deneme Lisesi', '9-A', '12', 'ALİ YILMAZ', '01.01.2010', 'Ankara')")
        conn.Execute("INSERT INTO Ögrenciler (ögretimyılı, okul, sınıf, okulno, adsoyad) VALUES ('2026-2027', 'Deneme Lisesi', '10-B', '34', 'AYŞE KAYA')")
    End Sub

    <Test>
    Public Sub Tani()
        Dim frm As New Frm06YaziliUyari
        frm.Show()
        Application.DoEvents()
        For Each t As TextBox In {frm.TXTaramaSınıf, frm.TxtAramaNo, frm.TxtAramaAd}
            Console.WriteLine(t.Name & " " & t.Parent.Name & " " & t.Bounds.ToString & " font " & t.Font.Height)
        Next
        Console.WriteLine("grid " & frm.GridÖgrenciler.Parent.Name & " " & frm.GridÖgrenciler.Bounds.ToString)
        For c As Integer = 0 To frm.GridÖgrenciler.ColumnCount - 1
            Console.WriteLine(c & " " & frm.GridÖgrenciler.GetColumnDisplayRectangle(c, False).ToString & " " & frm.GridÖgrenciler.Columns(c).HeaderCell.Size.ToString)
        Next
    End Sub
End Class
