Imports System.Text.RegularExpressions

' Frm08CezaTabligati (penalty notification papers) and Frm19SeneBasiSonuKarar (board meeting minutes).
Public Class TebligatToplantiTests
    ''' <summary>
    ''' Decision dates are stored as the current culture's short date text and searched for in the
    ''' PDF text in the same form.
    ''' </summary>
    Private ReadOnly Ekim As String = New Date(2026, 10, 5).ToShortDateString
    Private ReadOnly Mart As String = New Date(2027, 3, 10).ToShortDateString

    <SetUp>
    Public Sub Hazırla()
        YeniVeritabanı()
        ' Printing writes PDFs here; the last test sets this to False to get the about window.
        DemoBoolean = True
        Üye1 = "Üye Bir" : Üye2 = "Üye İki" : Üye3 = "Üye Üç" : Üye4 = "Üye Dört" : Üye1ünvan = "Öğretmen"
        ' Parent names and addresses live in Ögrenciler, and only some notification types print
        ' them.
        conn.Execute("INSERT INTO Ögrenciler (ögretimyılı, adsoyad, sınıf, okulno, veliadı, veliadres) VALUES ('2026-2027', 'AYŞE KAYA', '10-B', '34', 'FATMA KAYA', 'Çiçek Sok. No 3')")
        conn.Execute("INSERT INTO Ögrenciler (ögretimyılı, adsoyad, sınıf, okulno, veliadı, veliadres) VALUES ('2026-2027', 'CAN ER', '11-C', '56', 'MEHMET ER', 'Gül Cad. No 8')")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, adsoyad, sınıf, okulno, kararno, karartarihi, verilenceza, yönmaddesi) VALUES ('2026-2027', 'AYŞE KAYA', '10-B', '34', '7', '" & Ekim & "', 'KINAMA', '164.b.2')")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, adsoyad, sınıf, okulno, kararno, karartarihi, verilenceza, cezauygulamatarihi) VALUES ('2026-2027', 'CAN ER', '11-C', '56', '9', '" & Mart & "', 'OKULDAN KISA SÜRELİ UZAKLAŞTIRMA', '15.03.2027')")
        ' ALİ YILMAZ has no decision or penalty, so he is left out of the notification grid.
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, adsoyad, sınıf, okulno) VALUES ('2026-2027', 'ALİ YILMAZ', '9-A', '12')")
    End Sub

    <Test>
    Public Sub DörtTebligatİkiÖğrenciİçinYazılır()
        Dim dosya As String = Path.Combine(Application.StartupPath, "ceza-tebligati0.pdf")
        ' The file is removed first, so the check after printing with nothing ticked sees whether
        ' anything was written.
        File.Delete(dosya)
        Dim frm As New Frm08CezaTabligati
        frm.Show()
        Assert.AreEqual(2, frm.GridÖgrenci.Rows.Count)
        frm.BtnYazdir.PerformClick()
        ' With no student ticked, printing shows a message asking for a choice and writes no file.
        Assert.IsTrue(Runner.Messages.Any(Function(m) m.Contains("seçiniz")))
        Assert.IsFalse(File.Exists(dosya))
        frm.GridÖgrenci.Rows(0).Cells(1).Value = True
        frm.GridÖgrenci.Rows(1).Cells(1).Value = True
        For tür As Integer = 0 To 3
            frm.CBoxTebligat.SelectedIndex = tür
            frm.BtnYazdir.PerformClick()
            Dim metin As String = PdfMetni(dosya)
            ' pdftotext puts a form feed after each page, so two of them mean two pages, one for
            ' each ticked student.
            Assert.AreEqual(2, metin.Count(Function(c) c = ChrW(12)))
            Assert.That(metin, Does.Contain("AYŞE KAYA").And.Contain("10-B").And.Contain("34").And.Contain(Ekim).And.Contain("KINAMA").And.Contain("164.b.2"))
            Assert.That(metin, Does.Contain("CAN ER").And.Contain("11-C").And.Contain("56").And.Contain(Mart).And.Contain("UZAKLAŞTIRMA").And.Contain("15.03.2027"))
            ' Only the odd kinds (1 and 3) print the parents' names and address; kind 1 gives True
            ' and kind 2 gives False.
            Assert.AreEqual(tür Mod 2 = 1, metin.Contains("FATMA KAYA") And metin.Contains("Çiçek Sok. No 3") And metin.Contains("MEHMET ER"))
            ' Kinds 0 and 1 carry the Müdüradı name and kinds 2 and 3 the KurulBaşkanı name from
            ' genelbilgiler.
            Assert.That(metin, Does.Contain(If(tür < 2, "Müdür Bey", "Başkan Hanım")).And.Contain("İmza"))
        Next
    End Sub

    <Test>
    Public Sub SeneBaşıVeSonuKaydedilirAçılırVeYazdırılır()
        ' Each meeting type is saved and then reopened in a new form, so the values below must
        ' come back from the database.
        For Each ad As String In {"Sene Başı", "Sene Sonu"}
            Dim frm As New Frm19SeneBasiSonuKarar
            frm.Show()
            frm.CBoxToplanti.SelectedItem = ad
            frm.TxtYer.Text = "Toplantı Salonu " & ad
            frm.GridGündem.Rows.Add("Açılış " & ad)
            frm.GridGündem.Rows.Add("Dilek " & ad)
            frm.GridKarar.Rows.Add("1", "Karar " & ad, "Açıklama " & ad)
            frm.BtnKaydet.PerformClick()
            frm.Close()

            frm = New Frm19SeneBasiSonuKarar
            frm.Show()
            ' Selecting the meeting type is what loads its saved record into the new form.
            frm.CBoxToplanti.SelectedItem = ad
            Assert.AreEqual("Toplantı Salonu " & ad, frm.TxtYer.Text)
            ' TxtBaskan was never typed in; it is filled from KurulBaşkanı in genelbilgiler.
            Assert.AreEqual("Başkan Hanım", frm.TxtBaskan.Text)
            ' The grid's empty new-row placeholder is left out of the comparison.
            Assert.AreEqual({"Açılış " & ad, "Dilek " & ad}, frm.GridGündem.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) r.Cells(0).Value).ToArray())
            Assert.AreEqual({"1", "Karar " & ad, "Açıklama " & ad}, frm.GridKarar.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value).ToArray())
            frm.BtnYazdir.PerformClick()
            Dim metin As String = PdfMetni(Path.Combine(Application.StartupPath, "kurul-tutanagi0.pdf"))
            ' The agenda items are numbered in the PDF, as in "1. Açılış".
            Assert.That(metin, Does.Contain(ad & " Toplantı Tutanağı").And.Contain("1. Açılış " & ad).And.Contain("Karar " & ad).And.Contain("Açıklama " & ad))
            Assert.That(metin, Does.Contain("Başkan Hanım").And.Contain("Üye Bir").And.Contain("Öğretmen").And.Contain("Üye İki").And.Contain("Üye Üç").And.Contain("Üye Dört"))
            If ad = "Sene Sonu" Then
                ' Reopened from ödülcezasayilari: KINAMA decided in October (1st term), the other in March (2nd).
                Assert.AreEqual({"KINAMA", "1", "0", "1"}, frm.GridSayilar.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value).ToArray())
                Assert.AreEqual({"OKULDAN KISA SÜRELİ UZAKLAŞTIRMA", "0", "1", "1"}, frm.GridSayilar.Rows(1).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value).ToArray())
                ' Whitespace is collapsed because pdftotext separates the table's cells with
                ' varying spaces and line breaks.
                Assert.That(Regex.Replace(metin, "\s+", " "), Does.Contain("KINAMA 1 0 1").And.Contain("UZAKLAŞTIRMA 0 1 1"))
            Else
                ' The year-start minutes have no counts table, and its PDF names no penalty.
                Assert.AreEqual(0, frm.GridSayilar.Rows.Count)
                Assert.IsFalse(metin.Contains("KINAMA"))
            End If
            frm.Close()
        Next
        ' In demo mode the about window opens instead.
        DemoBoolean = False
        Dim demo As New Frm19SeneBasiSonuKarar
        demo.Show()
        demo.BtnYazdir.PerformClick()
        ' Exactly one record is expected, so only that window opened and no other message box came
        ' up.
        Assert.AreEqual({"[Frm17Hakkinda]"}, Runner.Messages.ToArray())
    End Sub
End Class
