' Frm07KararLise2 and Frm07KararOrta2 (K A R A R): next decision number, saving into OlayÖgrenciler
' and the decision PDF written through Frm07Yazdir.
Public Class KararTests
    ''' <summary>
    ''' Seeds a fresh database of the given school type with one lise article, a student whose
    ''' behaviour score is 100, an event with that student as the accused, and an older accused row
    ''' that already holds decision number 7. The tests below check against the score and the 7.
    ''' </summary>
    Private Sub Veri(okulTürü As String)
        YeniVeritabanı(okulTürü)
        conn.Execute("INSERT INTO cezamaddeleri (okultürü, ceza, madde, açıklama) VALUES ('LİSE', 'KINAMA', '164.a', 'Okul kurallarına uymamak')")
        conn.Execute("INSERT INTO Ögrenciler (ögretimyılı, okul, sınıf, okulno, adsoyad, davranışpuanı) VALUES ('2026-2027', 'Deneme Lisesi', '9-A', '12', 'ALİ YILMAZ', '100')")
        conn.Execute("INSERT INTO olaylar (ögretimyılı, olaykodu, olayadı, tarih, saat, yer, özet) VALUES ('2026-2027', 'OLAY001', 'KAVGA', '05.10.2026', '10:30', 'Bahçe', 'İki öğrenci kavga etti.')")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, olayadı, durumu, adsoyad, sınıf, okulno, davranışpuanı) VALUES ('2026-2027', 'OLAY001', 'KAVGA', 'SUÇLANAN ÖĞRENCİ', 'ALİ YILMAZ', '9-A', '12', '100')")
        ' This row belongs to another event and has no penalty. It raises the next decision number
        ' to 8 without adding to the KINAMA count of 1 checked in KararVer.
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, olayadı, durumu, adsoyad, kararno) VALUES ('2026-2027', 'OLAY000', 'ESKİ', 'SUÇLANAN ÖĞRENCİ', 'AYŞE KAYA', '7')")
    End Sub

    ' KARAR NO AL, the decision rows, KAYDET / DEĞİŞTİR and KARAR YAZDIR on one form; the PDF's own
    ' wording tells the school types apart.
    Private Sub KararVer(frm As Form, madde As String, kanaat As String, metin As String)
        frm.Show()
        Dim g As DataGridView = Denetim(frm, "GridÖgrenciBilgileri")
        Assert.AreEqual("ALİ YILMAZ", Denetim(frm, "LBLögrenci").Text)
        ' The number lands in the first row of the grid; with 7 already stored, the expected value
        ' is 8.
        Denetim(frm, "BtnKararNoAl").PerformClick()
        Assert.AreEqual("8", g.Rows(0).Cells(1).Value & "")
        ' Row 11 holds the opinion, row 12 the article and row 15 the penalty; these indexes
        ' follow the form's fixed row layout.
        g.Rows(11).Cells(1).Value = kanaat
        ' The article row as a user fills it: a click turns it into a drop-down, edited in place.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(1, 12)})
        ' The click has swapped in a drop-down, and editing through its editing control sends the
        ' choice down the same path a user's pick takes.
        g.BeginEdit(True)
        CType(g.EditingControl, ComboBox).SelectedItem = madde
        g.EndEdit()
        g.Rows(15).Cells(1).Value = "KINAMA"
        Denetim(frm, "BtnKaydet").PerformClick()
        Assert.Contains("Kayıt tamamlandı.", Runner.Messages)
        Dim rs As New ADODB.Recordset
        rs.Open("SELECT kararno, verilenceza, yönmaddesi FROM OlayÖgrenciler WHERE adsoyad='ALİ YILMAZ'", conn)
        Assert.AreEqual({"8", "KINAMA", madde}, {rs.Fields(0).Value, rs.Fields(1).Value, rs.Fields(2).Value})
        ' The main form's chart count reads the saved penalty back from the database.
        Assert.AreEqual(1, New AnaFrm().GrafikCezaSay("KINAMA"))
        ' With DemoBoolean True the print writes karar-tutanak0.pdf, and the OnDialog handler
        ' presses print inside Frm07Yazdir so no one has to answer it.
        DemoBoolean = True
        Runner.OnDialog = Sub(d) CType(d, Frm07Yazdir).BtnYazdir.PerformClick()
        Denetim(frm, "BtnYazdir").PerformClick()
        ' The regulation wording in metin is the text that separates the lise document from the
        ' ortaokul one.
        Assert.That(PdfMetni("karar-tutanak0.pdf"), Does.Contain("ALİ YILMAZ").And.Contain(madde).And.Contain(metin))
    End Sub

    <Test>
    Public Sub LiseKararıKaydedilirVeYazılır()
        Veri("LİSE")
        KararVer(New Frm07KararLise2, "164.a", "SUÇLU OLDUĞU YÖNÜNDE", "MEB ORTAÖĞRETİM KURUMLARI")
    End Sub

    <Test>
    Public Sub OrtaokulKararıKaydedilirVeYazılır()
        Veri("ORTAOKUL")
        KararVer(New Frm07KararOrta2, "55.b.1", "DAVRANIŞIN HATALI OLDUĞU YÖNÜNDE", "MEB OKUL ÖNCESİ EĞİTİM")
    End Sub

    <Test>
    Public Sub KararNoOlmadanKaydedilmezYazılmaz()
        ' Each school type gets its own fresh database and form, and tür is passed as the failure
        ' message to tell the two passes apart.
        For Each tür As String In {"LİSE", "ORTAOKUL"}
            Veri(tür)
            ' The CType gives both branches of If the common type Form.
            Dim frm As Form = If(tür = "LİSE", New Frm07KararLise2, CType(New Frm07KararOrta2, Form))
            frm.Show()
            ' Clearing first lets the next assertion demand exactly the two refusals of this pass.
            Runner.Messages.Clear()
            DemoBoolean = True
            Runner.OnDialog = Sub(d) CType(d, Frm07Yazdir).BtnYazdir.PerformClick()
            Denetim(frm, "GridÖgrenciBilgileri").Rows(15).Cells(1).Value = "KINAMA"
            Denetim(frm, "BtnKaydet").PerformClick()
            Denetim(frm, "BtnYazdir").PerformClick()
            ' Save and print are both refused while the number is empty, in that order.
            Assert.AreEqual({"Karar no girilmelidir. İŞLEM İPTAL EDİLDİ...", "Karar No BOŞ OLAMAZ."}, Runner.Messages.ToArray)
            Assert.IsFalse(File.Exists(Path.Combine(Application.StartupPath, "karar-tutanak0.pdf")))
            ' The behaviour score stays at 100 because nothing was saved.
            Assert.AreEqual("100", Değer("select davranışpuanı from Ögrenciler"), tür)
            ' A number taken but not saved: no record, and the document is closed, not left empty.
            Denetim(frm, "BtnKararNoAl").PerformClick()
            Denetim(frm, "BtnYazdir").PerformClick()
            Assert.AreEqual("Kayıtlı veri yok.", Runner.Messages.Last, tür)
            ' Print still writes a non-empty document after its refusal message.
            Assert.Greater(New FileInfo(Path.Combine(Application.StartupPath, "karar-tutanak0.pdf")).Length, 0, tür)
        Next
    End Sub
End Class
