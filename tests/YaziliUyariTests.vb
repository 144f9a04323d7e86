' Frm06YaziliUyari (YAZILI UYARI): the student lists and search, saving and removing a written
' warning, the warning notice and the list as PDFs.
Public Class YaziliUyariTests
    <SetUp>
    Public Sub Hazırla()
        YeniVeritabanı()
        Veri()
    End Sub

    Private Sub Veri()
        conn.Execute("INSERT INTO cezamaddeleri (okultürü, ceza, madde, açıklama) VALUES ('LİSE', 'KINAMA', '164.a', 'Okul kurallarına uymamak')")
        conn.Execute("INSERT INTO Ögrenciler (ögretimyılı, okul, sınıf, okulno, adsoyad, dogumtarihi, dogumyeri) VALUES ('2026-2027', 'Deneme Lisesi', '9-A', '12', 'ALİ YILMAZ', '01.01.2010', 'Ankara')")
        conn.Execute("INSERT INTO Ögrenciler (ögretimyılı, okul, sınıf, okulno, adsoyad) VALUES ('2026-2027', 'Deneme Lisesi', '10-B', '34', 'AYŞE KAYA')")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, okul, olaykodu, durumu, adsoyad, sınıf, okulno) VALUES ('2026-2027', 'Deneme Lisesi', 'OLAY001', 'SUÇLANAN ÖĞRENCİ', 'AYŞE KAYA', '10-B', '34')")
    End Sub

    <Test>
    Public Sub ÖğrencilerListelenirVeAranır()
        Dim frm As New Frm06YaziliUyari
        frm.Show()
        ' Both seeded students are listed, and row 1 is AYŞE KAYA, the only one with an
        ' OlayÖgrenciler row.
        Assert.AreEqual(2, frm.GridÖgrenciler.Rows.Count)
        ' Her incident has no decision yet, so column 7 shows the pending status followed by the
        ' incident code OLAY001.
        Assert.AreEqual("KARAR VERİLMEMİŞ. OLAY001", frm.GridÖgrenciler.Rows(1).Cells(7).Value)
        ' Typing filters at once, with no button press, and ignores case: "ay" is in "AYŞE KAYA"
        ' but not in "ALİ YILMAZ", so row 0 is hidden and row 1 stays visible while both rows
        ' remain in the grid.
        frm.TxtAramaAd.Text = "ay"
        Assert.AreEqual({False, True}, frm.GridÖgrenciler.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Visible).ToArray)
        frm.TxtAramaAd.Text = ""
        ' With the search cleared, OPTGöster1 followed by BtnGöster reloads the grid with one row,
        ' AYŞE KAYA, the student who has an incident record.
        frm.OPTGöster1.Checked = True
        frm.BtnGöster.PerformClick()
        Assert.AreEqual("AYŞE KAYA", frm.GridÖgrenciler.Rows(0).Cells(4).Value)
        Assert.AreEqual(1, frm.GridÖgrenciler.Rows.Count)
    End Sub

    <Test>
    Public Sub YazılıUyarıKaydedilirBirKez()
        Dim frm As New Frm06YaziliUyari
        frm.Show()
        ' The form opens with the first student already loaded into the entry fields.
        Assert.AreEqual("ALİ YILMAZ", frm.TXTadsoyad.Text)
        frm.TxtTarih.Value = New Date(2026, 10, 5)
        frm.TXTUyariSayi.Text = "45"
        ' The second click checks the once-per-school-year rule: the first click saves and the
        ' second is refused, as the expected message pair shows.
        frm.BtnKaydet.PerformClick()
        frm.BtnKaydet.PerformClick()
        Assert.AreEqual({"KAYIT TAMAMLANDI.", "YAZILI UYARI ÖĞRETİM YILI BOYUNCA 1 KERE VERİLİR. BU ÖĞRENCİ DAHA ÖNCE YAZILI UYARI ALMIŞ."}, Runner.Messages.ToArray)
        Dim r As New ADODB.Recordset
        r.Open("SELECT adsoyad, yaziliuyarisayisi, yaziliuyarimadde, yaziliuyaritarihi FROM OlayÖgrenciler WHERE yaziliuyari='ALDI'", conn)
        ' The typed number 45 is stored as "45 - 1", and the article is 164.a, the only LİSE
        ' KINAMA article seeded.
        Assert.AreEqual({"ALİ YILMAZ", "45 - 1", "164.a", New Date(2026, 10, 5).ToShortDateString}, {r.Fields(0).Value, r.Fields(1).Value, r.Fields(2).Value, r.Fields(3).Value})
        ' A fresh AnaFrm counts one ALDI record, so the refused second click wrote nothing.
        Assert.AreEqual(1, New AnaFrm().GrafikYazılıUyarıSay("ALDI"))
    End Sub

    <Test>
    Public Sub YazılıUyarıSilinir()
        ' A warning is stored beforehand with the number "45 - 1" so that the form opens on an
        ' existing record.
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, okul, sınıf, okulno, adsoyad, yaziliuyari, yaziliuyaritarihi, yaziliuyarisayisi) VALUES ('2026-2027', 'Deneme Lisesi', '9-A', '12', 'ALİ YILMAZ', 'ALDI', '" & New Date(2026, 10, 5).ToShortDateString & "', '45 - 1')")
        Dim frm As New Frm06YaziliUyari
        frm.Show()
        ' Only the part before " - " is shown in TXTUyariSayi.
        Assert.AreEqual("45", frm.TXTUyariSayi.Text)
        ' The answer is set before the click so that the removal goes ahead.
        Runner.Answer = DialogResult.Yes
        frm.BtnSil.PerformClick()
        ' Appending "" makes the check pass whether the cleared cell holds Nothing, DBNull or
        ' empty text.
        Assert.AreEqual("", frm.GridÖgrenciler.Rows(0).Cells(5).Value & "")
        ' The ALDI count drops back to zero, so the record is cleared in the database as well as
        ' in the grid.
        Assert.AreEqual(0, New AnaFrm().GrafikYazılıUyarıSay("ALDI"))
    End Sub

    ' A stored warning under another article keeps its own text, and the next number follows the
    ' highest one stored (2, after a warning numbered 1 was removed).
    <Test>
    Public Sub KayıtlıUyarınınMetniVeNumarasıKorunur()
        conn.Execute("INSERT INTO cezamaddeleri (okultürü, ceza, madde, açıklama) VALUES ('LİSE', 'KINAMA', '164.b', 'Kavga etmek')")
        ' The number "E-45-1 - 2" carries the digits 45 and 1 in its prefix, and the text "Özel
        ' metin" differs from the description seeded for 164.b.
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, okul, sınıf, okulno, adsoyad, yaziliuyari, yaziliuyaritarihi, yaziliuyarisayisi, yaziliuyarimadde, yaziliuyaridavranis) VALUES ('2026-2027', 'Deneme Lisesi', '9-A', '12', 'ALİ YILMAZ', 'ALDI', '" & New Date(2026, 10, 5).ToShortDateString & "', 'E-45-1 - 2', '164.b', 'Özel metin')")
        Dim frm As New Frm06YaziliUyari
        frm.Show()
        ' The stored article and text are shown as saved, not replaced by the article's seeded
        ' description "Kavga etmek".
        Assert.AreEqual({"164.b", "Özel metin"}, {frm.CBoxMadde.Text, frm.TXTdavranis.Text})
        ' A result of 3 and not 46 shows that the 45 inside the prefix is not read as the warning
        ' number.
        Assert.AreEqual(3, frm.UyariNoAl())
    End Sub

    ' A lise with no KINAMA article yet: the screen opens on its first student.
    <Test>
    Public Sub MaddesizOkulTüründeAçılır()
        ' Every LİSE article is removed, so the article list for KINAMA is empty when the form
        ' loads.
        conn.Execute("DELETE FROM cezamaddeleri WHERE okultürü='LİSE'")
        Dim frm As New Frm06YaziliUyari
        frm.Show()
        Assert.AreEqual("ALİ YILMAZ", frm.TXTadsoyad.Text)
    End Sub

    <Test>
    Public Sub BildirimOkulTürününYönetmeliğiyleYazılır()
        ' The database is rebuilt and reseeded for each school type, because the one prepared in
        ' setup has a single type.
        For Each tür As String In {"LİSE", "ORTAOKUL"}
            YeniVeritabanı(tür)
            Veri()
            ' The PDF is written only with DemoBoolean set to True; with False the print button
            ' shows only the Frm17Hakkinda message.
            DemoBoolean = True
            Dim frm As New Frm06YaziliUyari
            frm.Show()
            frm.BtnYazYaziliUyari.PerformClick()
            Dim metin As String = PdfMetni("ögrenciyaziliuyari0.pdf")
            Assert.That(metin, Does.Contain("ALİ YILMAZ / 9-A - 12").And.Contain("BİLDİRİMİ"))
            ' A LİSE notice cites the Ortaöğretim regulation and an ORTAOKUL notice cites the
            ' İlköğretim one.
            Assert.That(metin, Does.Contain(If(tür = "LİSE", "MEB Ortaöğretim Kurumları", "MEB İlköğretim Kurumları")))
        Next
    End Sub

    <Test>
    Public Sub ListeYazılır()
        DemoBoolean = True
        Dim frm As New Frm06YaziliUyari
        frm.Show()
        frm.BtnListeYaz.PerformClick()
        ' AYŞE KAYA appears with her undecided status although no warning was saved in this test.
        Assert.That(PdfMetni("yaziliuyariliste0.pdf"), Does.Contain("YAZILI UYARI ALAN ÖĞRENCİLER LİSTESİ").And.Contain("AYŞE KAYA").And.Contain("KARAR VERİLMEMİŞ"))
    End Sub
End Class
