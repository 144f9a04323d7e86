Imports System.Reflection

' Frm13YönetmelikMaddeleri (articles), Frm14Dizipusulasi (file index) and Frm10yaptırımSilme (sanction removal).
Public Class YonetmelikDiziTests
    <Test>
    Public Sub LiseMaddeleriEklenirSilinirKaydedilir()
        YeniVeritabanı("LİSE")
        ' The ORTAOKUL article count is read from the table rather than written into the test, so
        ' the test follows whatever the new database holds.
        Dim orta As Integer = Satırlar("SELECT COUNT(*) FROM cezamaddeleri WHERE okultürü='ORTAOKUL'")
        Dim frm As New Frm13YönetmelikMaddeleri
        frm.Show()
        Assert.AreEqual(0, frm.GridYönMaddeLise.Rows.Count)
        Assert.AreEqual(orta, frm.GridYönMaddeOrta.Rows.Count)
        ' Three empty rows are added: rows 0 and 2 are filled, and row 1 stays empty.
        frm.BtnStrEkle.PerformClick()
        frm.GridYönMaddeLise.Rows(0).SetValues("KINAMA", "164.b.2", "Kavga etmek")
        frm.BtnStrEkle.PerformClick()
        frm.BtnStrEkle.PerformClick()
        frm.GridYönMaddeLise.Rows(2).SetValues("UYARMA", "164.a.1", "Geç kalmak")
        ' This first removal happens before Runner.Answer is set to Yes, so the prompt appears but
        ' all three rows stay.
        frm.BtnStrSil.PerformClick()
        Assert.AreEqual(3, frm.GridYönMaddeLise.Rows.Count)
        Runner.Answer = DialogResult.Yes
        frm.BtnStrSil.PerformClick()
        ' Two rows remain in the grid, yet after saving and reopening only the KINAMA row is found
        ' in the table.
        Assert.AreEqual(2, frm.GridYönMaddeLise.Rows.Count)
        frm.BtnKaydet.PerformClick()
        ' The messages record both prompts, the refused one and the accepted one, followed by the
        ' save confirmation.
        Assert.AreEqual({"Seçili satır silinecek. Emin misiniz?", "Seçili satır silinecek. Emin misiniz?", "Kayıt tamamlandı."}, Runner.Messages)

        ' A new form reloads from the database, so these checks see only what the save stored.
        frm = New Frm13YönetmelikMaddeleri
        frm.Show()
        Assert.AreEqual(1, frm.GridYönMaddeLise.Rows.Count)
        Assert.AreEqual({"KINAMA", "164.b.2", "Kavga etmek"}, frm.GridYönMaddeLise.Rows(0).Cells.Cast(Of DataGridViewCell).Select(Function(c) c.Value).ToArray())
        Assert.AreEqual(orta, frm.GridYönMaddeOrta.Rows.Count)
        Assert.AreEqual("KINAMA|164.b.2|Kavga etmek", Satırlar("SELECT ceza, madde, açıklama FROM cezamaddeleri WHERE okultürü='LİSE'"))
        frm.TxtArama.Text = "164.b"
        Assert.IsTrue(frm.GridYönMaddeLise.Rows(0).Visible)
    End Sub

    <Test>
    Public Sub DiziPusulasıSıralanırVeYazdırılır()
        YeniVeritabanı("LİSE")
        ' The old 0.pdf is deleted first so that the later File.Exists check shows that the
        ' non-demo print wrote nothing.
        Dim dosya As String = Path.Combine(Application.StartupPath, "0.pdf")
        File.Delete(dosya)
        Dim frm As New Frm14Dizipusulasi
        frm.Show()
        ' Row 0 is picked twice, and the three picks give Grid2 the rows 0 to 2 that the steps
        ' below use.
        For Each satır As Integer In {2, 0, 0}
            frm.Grid1.CurrentCell = frm.Grid1.Rows(satır).Cells(1)
            frm.BtnEkle.PerformClick()
        Next
        ' The quantity set on row 0 comes back in the printout as the 2 after "ADET / SAYI".
        frm.Grid2.Rows(0).Cells(2).Value = "2"
        frm.Grid2.CurrentCell = frm.Grid2.Rows(2).Cells(1)
        ' OnCellClick is protected, so it is invoked through reflection to raise CellClick on
        ' Grid2 row 2; setting CurrentCell alone does not raise that event.
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.Grid2, {New DataGridViewCellEventArgs(1, 2)})
        ' After the moves and the removal, "Ödül ve Disiplin Kurulu Kararı" is back at the end of
        ' Grid1 and missing from the printout.
        frm.BtnYukarı.PerformClick()
        frm.BtnYukarı.PerformClick()
        frm.BtnAsagi.PerformClick()
        frm.BtnCikar.PerformClick()
        Assert.AreEqual("Ödül ve Disiplin Kurulu Kararı", frm.Grid1.Rows(frm.Grid1.Rows.Count - 1).Cells(1).Value)
        ' Column 0 of Grid1 is renumbered 1 to n after the entry comes back.
        Assert.AreEqual(Enumerable.Range(1, frm.Grid1.Rows.Count), frm.Grid1.Rows.Cast(Of DataGridViewRow).Select(Function(r) CInt(r.Cells(0).Value)))
        DemoBoolean = False
        ' With DemoBoolean set to False, printing shows only the Frm17Hakkinda message and creates
        ' no file.
        frm.BtnYazdir.PerformClick()
        Assert.AreEqual({"[Frm17Hakkinda]"}, Runner.Messages)
        Assert.IsFalse(File.Exists(dosya))
        DemoBoolean = True
        frm.BtnYazdir.PerformClick()
        Dim metin As String = PdfMetni(dosya)
        Assert.That(metin, Does.Contain("DİZİ PUSULASI").And.Contain("Müdür Bey").And.Match("ADET / SAYI\s+2\s"))
        ' The entries that remain are printed in their current order and numbered from 1.
        Assert.That(metin, Does.Match("1\s+Dilekçe / Şikayet Formu\s+2\s+Okul Müdürlüklerinin Yazışmaları\s"))
        Assert.That(metin, Does.Not.Contain("Kurulu Kararı"))
    End Sub

    <Test>
    Public Sub YaptırımKaldırmaKaydedilirVeYazdırılır()
        YeniVeritabanı("ORTAOKUL")
        ' Two students have a decision number and date, and ALİ YILMAZ has neither.
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, adsoyad, sınıf, okulno, kararno, karartarihi, verilenceza, yönmaddesi) VALUES ('2026-2027', 'AYŞE KAYA', '6-B', '34', '12', '10.10.2026', 'KINAMA', '55.b.14')")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, adsoyad, sınıf, okulno, kararno, karartarihi, verilenceza, yönmaddesi) VALUES ('2026-2027', 'CAN ER', '7-C', '56', '09', '01.10.2026', 'UYARMA', '55.a.5')")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, adsoyad, sınıf, okulno) VALUES ('2026-2027', 'ALİ YILMAZ', '5-A', '12')")
        Dim dosya As String = Path.Combine(Application.StartupPath, "yaptirim-karari-kaldirma-raporu0.pdf")
        File.Delete(dosya)
        Dim frm As New Frm10yaptırımSilme
        frm.Show()
        ' The default view lists only students with a decision, and CAN ER, whose decision number
        ' and date are both the earlier ones, comes first.
        Assert.AreEqual({"CAN ER", "AYŞE KAYA"}, frm.GridÖgrenciler.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(5).Value).ToArray())
        frm.OPTGöster1.Checked = True
        ' OPTGöster1 adds ALİ YILMAZ, giving three rows, while saving stays disabled until rows
        ' are picked.
        Assert.AreEqual(3, frm.GridÖgrenciler.Rows.Count)
        Assert.IsFalse(frm.BtnKaydet.Enabled)
        For Each satır As Integer In {0, 1}
            ' Rows 0 and 1 are clicked through the protected OnCellClick; the assertions below
            ' show that these are ALİ YILMAZ and CAN ER.
            GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.GridÖgrenciler, {New DataGridViewCellEventArgs(1, satır)})
        Next
        frm.DTiadeTarih.Value = New Date(2027, 5, 20)
        frm.BtnKaydet.PerformClick()
        ' ALİ YILMAZ is refused for lacking both decision fields, yet CAN ER is still saved with
        ' the removal date and status.
        Assert.AreEqual({"ALİ YILMAZ adlı öğrenci için KARAR NO ve KARAR TARİHİ girilmemiş." & vbNewLine & "KAYIT EDİLMEYECEK."}, Runner.Messages)
        Assert.AreEqual("CAN ER|" & New Date(2027, 5, 20).ToShortDateString & "|YAPTIRIM KARARI KALDIRILDI", Satırlar("SELECT adsoyad, iadetarih, iadedurumu FROM OlayÖgrenciler WHERE iadedurumu<>''"))

        DemoBoolean = True
        frm.BtnYazdir.PerformClick()
        Dim metin As String = PdfMetni(dosya)
        Assert.That(metin, Does.Contain("YAPTIRIM KARARI KALDIRILAN ÖĞRENCİLER").And.Contain("Deneme Lisesinde").And.Contain("Başkan Hanım").And.Contain("Müdür Bey"))
        ' The report also names ALİ YILMAZ and AYŞE KAYA, so it lists more students than the one
        ' saved.
        Assert.That(metin, Does.Contain("ALİ YILMAZ").And.Contain("AYŞE KAYA").And.Contain("55.b.14").And.Contain("CAN ER").And.Contain(New Date(2027, 5, 20).ToShortDateString))
    End Sub

    <Test>
    Public Sub YaptırımSilmeÖğretimYılıYokkenUyarır()
        ' The empty second argument leads to the missing-school-year message, after which the form
        ' does not stay visible.
        YeniVeritabanı("ORTAOKUL", "")
        Dim frm As New Frm10yaptırımSilme
        frm.Show()
        Assert.AreEqual({"Öğretim yılı girilmemiş. Genel bilgi girişinden öğretim yılını ve diğer bilgileri doldurun."}, Runner.Messages)
        Assert.IsFalse(frm.Visible)
    End Sub

    ' The rows of a query, fields joined by "|", rows by a new line.
    Private Function Satırlar(sql As String) As String
        Dim r As New ADODB.Recordset, sonuç As New List(Of String)
        r.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not r.EOF
            ' Fields are read by index, so their order follows the SELECT list, and appending ""
            ' turns a NULL field into empty text; a query with no rows returns "".
            sonuç.Add(String.Join("|", Enumerable.Range(0, r.Fields.Count).Select(Function(i) r.Fields(i).Value & "")))
            r.MoveNext()
        Loop
        r.Close()
        Return String.Join(vbLf, sonuç)
    End Function
End Class
