' Frm07Kararlar (decision list) and Frm06CagriPusulasi (call slips).
Public Class KararlarCagriTests
    <SetUp>
    Public Sub Hazırla()
        YeniVeritabanı()
        conn.Execute("INSERT INTO olaylar (ögretimyılı, olaykodu, olayadı) VALUES ('2026-2027', 'OLAY001', 'KAVGA')")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, olayadı, durumu, adsoyad, sınıf, okulno) VALUES ('2026-2027', 'OLAY001', 'KAVGA', 'SUÇLANAN ÖĞRENCİ', 'ALİ YILMAZ', '9-A', '12')")
        ' Only the second student has a decision number, so the list shows one row.
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, olayadı, durumu, adsoyad, sınıf, okulno, kararno, karartarihi, verilenceza) VALUES ('2026-2027', 'OLAY001', 'KAVGA', 'SUÇLANAN ÖĞRENCİ', 'AYŞE KAYA', '10-B', '34', '7', '05.10.2026', 'KINAMA')")
    End Sub

    <Test>
    Public Sub KaydedilenKararListelenirVeSeçilir()
        Dim frm As New Frm07Kararlar
        frm.Show()
        Assert.AreEqual(1, frm.GridKarar.Rows.Count)
        ' The search ignores case: lower-case "ali" hides the only row, which belongs to the other
        ' student, and "ayş" shows it again.
        frm.TxtAra.Text = "ali"
        Assert.IsFalse(frm.GridKarar.Rows(0).Visible)
        frm.TxtAra.Text = "ayş"
        ' BtnSec takes the row of the current cell, so the current cell is set first.
        frm.GridKarar.CurrentCell = frm.GridKarar.Rows(0).Cells(1)
        frm.BtnSec.PerformClick()
        Assert.AreEqual(DialogResult.OK, frm.DialogResult)
        Assert.AreEqual({"7", "05.10.2026", "AYŞE KAYA", "OLAY001"}, {frm.FrmKararNo, frm.FrmKararTarihi, frm.FrmÖgrenciAdı, frm.FrmOlayKodu})
    End Sub

    <Test>
    Public Sub İkiPusulaİşaretliÖğrencilerİçinYazılır()
        ' With DemoBoolean False the print button shows Frm17Hakkinda instead of writing a slip.
        DemoBoolean = False
        Dim demo As New Frm06CagriPusulasi
        demo.Show()
        demo.BtnYazdir.PerformClick()
        Assert.Contains("[Frm17Hakkinda]", Runner.Messages)
        demo.Close()
        DemoBoolean = True
        Dim dosya As String = Path.Combine(Application.StartupPath, "cagri-pusulasi0.pdf")
        ' False prints the plain slip and True (RadioButton2) the board slip.
        For Each kurul As Boolean In {False, True}
            File.Delete(dosya)
            Dim frm As New Frm06CagriPusulasi
            frm.Show()
            frm.BtnYazdir.PerformClick()
            ' Printing before any student is ticked only shows a warning asking to tick.
            Assert.IsTrue(Runner.Messages.Any(Function(m) m.Contains("işaretleyiniz")))
            frm.GridÖgrenci.Rows(0).Cells(1).Value = True
            frm.GridÖgrenci.Rows(1).Cells(1).Value = True
            frm.RadioButton2.Checked = kurul
            frm.TxtTarih.Value = New Date(2026, 10, 5)
            frm.TxtSaat.Value = New Date(2026, 10, 5, 14, 30, 0)
            frm.TxtYer.Text = "Toplantı Salonu"
            frm.BtnYazdir.PerformClick()
            Dim metin As String = PdfMetni(dosya)
            Assert.That(metin, Does.Contain("ALİ YILMAZ").And.Contain("AYŞE KAYA").And.Contain(New Date(2026, 10, 5).ToShortDateString).And.Contain("14:30"))
            ' ChrW(12) is the form feed in the extracted text, giving two page breaks for the two
            ' ticked students.
            Assert.AreEqual(2, metin.Count(Function(c) c = ChrW(12)))
            ' The meeting place and the addressee are the two texts that tell the slip types
            ' apart.
            Assert.AreEqual(kurul, metin.Contains("Toplantı Salonu"))
            Assert.IsTrue(metin.Contains(If(kurul, "Başkan Hanım", "Müdür Bey")))
            frm.Close()
        Next
        DemoBoolean = False
    End Sub
End Class
