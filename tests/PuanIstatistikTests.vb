' Davranış Puanı İade Girişi and Çizelgesi (Frm09, Frm10), İstatistik (Frm11) and Ceza Alan Öğrenciler (Frm12).
Public Class PuanIstatistikTests
    ''' <summary>
    ''' Runner calls this on a new instance before every test, so each test starts from a new
    ''' database with two incidents and three student rows: ALİ YILMAZ (score 80, no return status),
    ''' AYŞE KAYA (70, status İADE EDİLMEDİ) and VELİ DEMİR (100, written warning ALDI).
    ''' </summary>
    <SetUp>
    Public Sub Hazırla()
        YeniVeritabanı()
        ' The print tests set this to True before printing; while it is False, BtnYazdir only
        ' records "[Frm17Hakkinda]", as the İstatistik test checks before it switches.
        DemoBoolean = False
        conn.Execute("INSERT INTO olaylar (ögretimyılı, olaykodu, olayadı, kişi) VALUES ('2026-2027', 'K000001', 'Kavga', 'Nöbetçi Öğretmen')")
        conn.Execute("INSERT INTO olaylar (ögretimyılı, olaykodu, olayadı, kişi) VALUES ('2026-2027', 'K000002', 'Kopya', 'Ders Öğretmeni')")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, adsoyad, sınıf, okulno, verilenceza, yönmaddesi, yönaçıklama, kararno, karartarihi, davranışpuanı, inddavranışpuanı) VALUES ('2026-2027', 'K000001', 'ALİ YILMAZ', '9-A', '12', 'KINAMA', '164.a', 'Kurallara uymamak', '1', '05.10.2026', '80', '20')")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, adsoyad, sınıf, okulno, verilenceza, yönmaddesi, yönaçıklama, kararno, karartarihi, davranışpuanı, inddavranışpuanı, iadedurumu) VALUES ('2026-2027', 'K000001', 'AYŞE KAYA', '10-B', '34', 'KINAMA', '164.a', 'Kurallara uymamak', '2', '05.10.2026', '70', '30', 'İADE EDİLMEDİ')")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, adsoyad, sınıf, okulno, verilenceza, yaziliuyari, davranışpuanı) VALUES ('2026-2027', 'K000002', 'VELİ DEMİR', '9-A', '56', 'SÖZLÜ OLARAK UYARMA', 'ALDI', '100')")
    End Sub

    ' The ticked student's return date and status are saved, found by the stored decision number
    ' ("01", shown as 1); a full score (100) is not listed; a year with no records lists nothing.
    <Test>
    Public Sub İadeGirişi_İşaretliÖğrenciKaydedilir()
        conn.Execute("UPDATE OlayÖgrenciler SET kararno='01' WHERE adsoyad='ALİ YILMAZ'")
        Dim frm As New Frm09DavranisPuaniGirisi
        frm.Show()
        ' Column 5 holds the name; VELİ DEMİR, the only row with a score of 100, is missing from
        ' the default list.
        Assert.AreEqual({"ALİ YILMAZ", "AYŞE KAYA"}, frm.GridÖgrenciler.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(5).Value).ToArray())
        Assert.IsFalse(frm.BtnKaydet.Enabled)
        frm.GridÖgrenciler.Rows(0).Cells(1).Value = True
        ' SeçimKontrol is called by hand after the check cell is set in code, and the test then
        ' expects the save button to work.
        frm.SeçimKontrol()
        frm.DTiadeTarih.Value = New Date(2027, 6, 20)
        frm.BtnKaydet.PerformClick()
        rs = New ADODB.Recordset
        rs.Open("Select * from olayÖgrenciler where adsoyad='ALİ YILMAZ'", conn)
        ' The stored return date is compared with the current culture's short date text, so both
        ' values are read back as strings.
        Assert.AreEqual({New Date(2027, 6, 20).ToShortDateString, "İADE EDİLDİ"}, {rs.Fields("iadetarih").Value, rs.Fields("iadedurumu").Value})
        rs.Close()
        ' No message box appeared, so ALİ YILMAZ's decision number and date passed the check that
        ' stops CAN ÖZ in the next test.
        Assert.IsEmpty(Runner.Messages)
        ' Each pass sets the option before choosing the year, so the reload uses it: all three
        ' rows when OPTGöster1 is checked, two when it is not, and none for 2025-2026 either way.
        For Each tümü As Boolean In {False, True}
            frm.OPTGöster1.Checked = tümü
            frm.CboxÖgretimYılı.SelectedItem = "2026-2027"
            Assert.AreEqual(If(tümü, 3, 2), frm.GridÖgrenciler.Rows.Count)
            frm.CboxÖgretimYılı.SelectedItem = "2025-2026"
            Assert.AreEqual(0, frm.GridÖgrenciler.Rows.Count, "tümü " & tümü)
        Next
    End Sub

    ' A ticked student with no decision gets a warning; nothing is written, the row is left as it was.
    <Test>
    Public Sub İadeGirişi_KararıOlmayanKaydedilmez()
        ' CAN ÖZ has neither kararno nor karartarihi, which is the case the warning below is
        ' about.
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, adsoyad, sınıf, okulno, verilenceza, davranışpuanı) VALUES ('2026-2027', 'K000002', 'CAN ÖZ', '9-B', '78', 'KINAMA', '90')")
        Dim frm As New Frm09DavranisPuaniGirisi
        frm.Show()
        Assert.AreEqual("CAN ÖZ", frm.GridÖgrenciler.Rows(0).Cells(5).Value)
        frm.GridÖgrenciler.Rows(0).Cells(1).Value = True
        frm.SeçimKontrol()
        frm.BtnKaydet.PerformClick()
        Assert.AreEqual({"CAN ÖZ adlı öğrenci için KARAR NO ve KARAR TARİHİ girilmemiş." & vbNewLine & "KAYIT EDİLMEYECEK."}, Runner.Messages)
        ' Cells 9 and 10 of the row stay empty strings, and Değer gives "(yok)" when no row
        ' matches, so neither the grid nor the table got a status.
        Assert.AreEqual({"", ""}, {frm.GridÖgrenciler.Rows(0).Cells(9).Value, frm.GridÖgrenciler.Rows(0).Cells(10).Value})
        Assert.AreEqual("(yok)", Değer("select adsoyad from olayÖgrenciler where iadedurumu is not null and adsoyad='CAN ÖZ'"))
    End Sub

    ' The list with the ticked statuses, its PDF with the person who reported the incident.
    <Test>
    Public Sub İadeÇizelgesi_ListeVePdf()
        DemoBoolean = True
        Dim frm As New Frm10DavranisPuaniCizelge
        frm.Show()
        ' Unticking CboxGöster1 leaves ALİ YILMAZ and drops AYŞE KAYA, the only row whose
        ' iadedurumu is İADE EDİLMEDİ.
        Assert.AreEqual(2, frm.GridÖgrenciler.Rows.Count)
        frm.CboxGöster1.Checked = False
        Assert.AreEqual({"ALİ YILMAZ"}, frm.GridÖgrenciler.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(4).Value).ToArray())
        frm.BtnYazdir.PerformClick()
        Dim metin As String = PdfMetni("davranispuaniiadecizelgesi0.pdf")
        ' "Nöbetçi Öğretmen" is the kişi of incident K000001 in olaylar, so the PDF takes it from
        ' the incident row that matches the student's olaykodu.
        Assert.That(metin, Does.Contain("DAVRANIŞ PUANI İADE ÇİZELGESİ").And.Contain("ALİ YILMAZ").And.Contain("Nöbetçi Öğretmen").And.Contain("171. Maddesinin").And.Not.Contain("AYŞE KAYA"))
    End Sub

    ' Counts by penalty (written warnings included), by incident and by article, their charts,
    ' and each tab's PDF with the chart image; in demo mode the about window opens instead.
    <Test>
    Public Sub İstatistik_SayılarGrafiklerVePdf()
        Dim frm As New Frm11Cezaistatistik
        frm.Show()
        Dim sayılar = Function(g As DataGridView, s As Integer) g.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells(s).Value)).ToArray()
        ' The last value, 4, is the sum of the seven above it: two KINAMA rows plus VELİ DEMİR
        ' counted once for the verbal warning and once for the written one, so three students give
        ' 4.
        Assert.AreEqual({1, 1, 0, 2, 0, 0, 0, 4}, sayılar(frm.GridCezalar, 2))
        ' K000001 has two students and K000002 has one, and the last row is the total, 3.
        Assert.AreEqual({2, 1, 3}, sayılar(frm.GridOlaylar, 2))
        ' Only the two rows with article 164.a are counted here, so the article row and its total
        ' are both 2.
        Assert.AreEqual({2, 2}, sayılar(frm.GridYön, 3))
        ' The chart's points are the incident counts, the total included, read back as Double Y
        ' values.
        Assert.AreEqual({2.0, 1, 3}, frm.Grafik2.Series(0).Points.Select(Function(p) p.YValues(0)).ToArray())
        frm.BtnYazdir.PerformClick()
        Assert.AreEqual({"[Frm17Hakkinda]"}, Runner.Messages)
        DemoBoolean = True
        Dim belgeler As String() = {"cezaistatistik0.pdf", "olayistatistik0.pdf", "yönetmelikistatistik0.pdf"}
        Dim satırlar As String() = {"KINAMA", "K000002-Kopya", "164.a - Kurallara uymamak"}
        For sekme As Integer = 0 To 2
            frm.TabControl1.SelectedIndex = sekme
            ' Each tab prints its own file, and each of those files must hold exactly one image,
            ' the chart.
            frm.BtnYazdir.PerformClick()
            Assert.That(PdfMetni(belgeler(sekme)), Does.Contain("İSTATİSTİKSEL BİLGİLER").And.Contain(satırlar(sekme)).And.Contain("TOPLAM ÖĞRENCİ SAYISI").And.Contain("GRAFİK"))
            Assert.AreEqual(1, PdfResimSayısı(belgeler(sekme)), belgeler(sekme))
        Next
    End Sub

    ' Print buttons stay disabled until a class or a penalty is ticked; each prints the students of
    ' the ticked ones.
    <Test>
    Public Sub CezaAlanlar_SınıfaVeCezayaGörePdf()
        DemoBoolean = True
        Dim frm As New Frm12CezaAlanlar
        frm.Show()
        ' Class names are ordered as text, so "10-B" comes before "9-A"; Rows(1) below is 9-A.
        Assert.AreEqual({"10-B", "9-A"}, frm.Gridsınıflar.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value).ToArray())
        Assert.IsFalse(frm.BtnYaz1.Enabled Or frm.BtnYaz2.Enabled)
        frm.Gridsınıflar.Rows(1).Cells(1).Value = True
        frm.SeçimKontrolsınıf()
        frm.BtnYaz1.PerformClick()
        ' Both 9-A students are printed, while AYŞE KAYA in 10-B is not.
        Assert.That(PdfMetni("sınıfcezaalanögrencilistesi0.pdf"), Does.Contain("SINIF CEZA ALAN ÖĞRENCİLER RAPORU").And.Contain("ALİ YILMAZ").And.Contain("VELİ DEMİR").And.Not.Contain("AYŞE KAYA"))
        ' Ticking CboxTümü2 selects every penalty; the second report gets index 1 in its file
        ' name.
        frm.CboxTümü2.Checked = True
        frm.BtnYaz2.PerformClick()
        Assert.That(PdfMetni("sınıfcezaalanögrencilistesi1.pdf"), Does.Contain("VERİLEN CEZAYA GÖRE ÖĞRENCİ LİSTESİ").And.Contain("AYŞE KAYA").And.Contain("164.a - Kurallara uymamak"))
    End Sub

    Private Function PdfResimSayısı(dosya As String) As Integer
        ' pdfimages -list prints two header lines and then a line for each image, so the trimmed
        ' output split on LF, minus 2, is the image count; three lines give 1.
        Return Çalıştır("pdfimages", "-list """ & Path.Combine(Application.StartupPath, dosya) & """").Trim().Split(ChrW(10)).Length - 2
    End Function
End Class
