Imports System.Reflection

' Frm05ifadeTutanaklari (Tutanak ve Formlar), its print choice Frm07Yazdir and the statement/defence texts.
Public Class TutanakTests
    Private Const Olay As String = "İki öğrenci kavga etti."
    Private frm As Frm05ifadeTutanaklari

    <SetUp>
    Public Sub Hazırla()
        YeniVeritabanı("ORTAOKUL")
        DemoBoolean = True
        conn.Execute("INSERT INTO olaylar (ögretimyılı, olaykodu, olayadı, tarih, saat, yer, özet) VALUES ('2026-2027', 'OLAY001', 'KAVGA', '05.10.2026', '10:30', 'Bahçe', '" & Olay & "')")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, olayadı, durumu, adsoyad, sınıf, okulno, ifademetni, savunmametni, okul) VALUES ('2026-2027', 'OLAY001', 'KAVGA', 'SUÇLANAN ÖĞRENCİ', 'ALİ YILMAZ', '9-A', '12', 'Olayı anlatınız.', 'Neden vurdunuz?', 'Kızılırmak Ortaokulu')")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, olayadı, durumu, adsoyad, sınıf, okulno, ifademetni, savunmametni, okul) VALUES ('2026-2027', 'OLAY001', 'KAVGA', 'MAĞDUR ÖĞRENCİ', 'ÇAĞLA ŞEN', '10-B', '34', 'Ne gördünüz?', 'Ne yaptınız?', 'Yamaç Ortaokulu')")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, olayadı, durumu, adsoyad, sınıf, okulno) VALUES ('2026-2027', 'OLAY001', 'KAVGA', 'TANIK', 'MEHMET ÖZ', '11-C', '56')")
        frm = New Frm05ifadeTutanaklari
        frm.Show()
    End Sub

    ' Each button writes one PDF with a page per ticked student; the blank forms (VELİ GÖRÜŞME
    ' TUTANAĞI / FORMU, ŞİKAYET FORMU) have dotted lines where the names go.
    <Test>
    Public Sub HerBelgeİşaretliÖğrencilerİçinYazılır()
        Runner.OnDialog = Sub(f) CType(f, Frm07Yazdir).BtnYazdir.PerformClick()
        Tıkla(0, 1) : Tıkla(1, 1)
        frm.TxtSüre0.Text = "5" : frm.TxtSüre1.Text = "Tanık dinlenecek"
        Dim A As String = "ALİ YILMAZ", Ç As String = "ÇAĞLA ŞEN"
        ' Each student with the school of that student's row.
        Dim AOkul As String = A & " (9-A-12) - Kızılırmak Ortaokulu", ÇOkul As String = Ç & " (10-B-34) - Yamaç Ortaokulu"
        Dim belgeler As New Dictionary(Of Button, String()) From {
            {frm.BtnifadeTutanagi, {"İFADE TUTANAĞI", A & " (9-A-12)", Ç & " (10-B-34)", "Olayı anlatınız.", "Ne gördünüz?", "Başkan Hanım"}},
            {frm.BtnSavunmaTutanagi, {"SAVUNMA TUTANAĞI", AOkul, ÇOkul, "Neden vurdunuz?", "Ne yaptınız?"}},
            {frm.BtnSözlüUyarı, {"SÖZLÜ UYARI TUTANAĞI", A, Ç, Olay}},
            {frm.BtnSözlesme, {"SÖZLEŞMESİ", A, Ç, Olay}},
            {frm.BtnVeliGörüsme, {"TUTANAĞI", "Veli tarafından doldurulacaktır."}},
            {frm.Button1, {"FORMU", "Velinin Görüşü"}},
            {frm.Button2, {"Okul Rehber Öğretmeni", A, Ç}},
            {frm.BtnEksüre, {"ÖĞRENCİ DAVRANIŞLARINI DEĞERLENDİRME KURULU", "OLAY001-KAVGA", Olay, AOkul, ÇOkul, "5 GÜN", "Tanık dinlenecek"}},
            {frm.BtnSikayetFormu, {"ŞİKAYET FORMU", "Şikayet Edilen"}},
            {frm.BtnBilgiÖgrenci, {"DEĞERLENDİRME KURULU BİLGİ TOPLAMA", "FORMU - Öğrenci", A, Ç}},
            {frm.BtnBilgiVeli, {"DEĞERLENDİRME KURULU VELİ BİLGİ", A, Ç}},
            {frm.BtnBilgiSınıfRehber, {"FORMU - Sınıf Rehber Öğretmeni", A, Ç}},
            {frm.BtnBilgiÖgretmen, {"FORMU - Öğretmen", A, Ç}},
            {frm.BtnBilgiOlay, {"FORMU - Olay", Olay}},
            {frm.BtnPansiyonDigerOkul, {"bilgi, belge ve görüş", A, Ç, Olay, "Müdür Bey"}}}
        For Each belge In belgeler
            Dim metin As String = Yazdır(belge.Key)
            Assert.That(belge.Value, Has.All.Matches(Of String)(Function(s) metin.Contains(s)), belge.Key.Text & vbLf & metin)
            Assert.IsFalse(metin.Contains("MEHMET ÖZ"))
            Assert.AreEqual(If(belge.Key Is frm.BtnSikayetFormu Or belge.Key Is frm.Button1, 1, 2), metin.Count(Function(c) c = ChrW(12)), belge.Key.Text)
        Next
    End Sub

    ' With no student ticked the document buttons are disabled; a ticked student without a
    ' statement or defence text is refused with a message.
    <Test>
    Public Sub İşaretsizYadaMetinsizÖğrenciİçinYazılmaz()
        Runner.OnDialog = Sub(f) CType(f, Frm07Yazdir).BtnYazdir.PerformClick()
        Assert.IsFalse(frm.GBoxOrta.Enabled Or frm.GBoxEkSüre.Enabled)
        Assert.AreEqual("", Yazdır(frm.BtnifadeTutanagi))
        Tıkla(2, 1)
        Assert.IsTrue(frm.GBoxOrta.Enabled And frm.GBoxEkSüre.Enabled)
        Assert.AreEqual("", Yazdır(frm.BtnifadeTutanagi))
        Assert.AreEqual("", Yazdır(frm.BtnSavunmaTutanagi))
        Assert.AreEqual({"Öğrenciye çift tıklatarak İfade metnini girip kaydeniz.", "Öğrenciye çift tıklatarak Savunma metnini girip kaydeniz."}, Runner.Messages)
        Tıkla(2, 1)
        Assert.IsFalse(frm.GBoxOrta.Enabled)
        ' A student ticked, then an incident with no students chosen: the buttons are off again.
        conn.Execute("INSERT INTO olaylar (ögretimyılı, olaykodu, olayadı) VALUES ('2026-2027', 'OLAY002', 'SÖZ')")
        frm.Close()
        frm = New Frm05ifadeTutanaklari
        frm.Show()
        frm.ComboOlaylar.SelectedIndex = frm.ComboOlaylar.FindString("OLAY001")
        Tıkla(0, 1)
        frm.ComboOlaylar.SelectedIndex = frm.ComboOlaylar.FindString("OLAY002")
        Assert.IsFalse(frm.GBoxOrta.Enabled Or frm.GBoxEkSüre.Enabled)
    End Sub

    ' The Rehber Öğretmen form written three times in a row, its earlier files left in place.
    <Test>
    Public Sub RehberÖğretmenFormuÜstÜsteYazılır()
        Tıkla(0, 1)
        For k As Integer = 0 To 2
            frm.Button2.PerformClick()
        Next
        Assert.AreEqual(3, Directory.GetFiles(Application.StartupPath, "rehber-ögretmen-görüs-form*.pdf").Length)
    End Sub

    ' In demo mode the about window opens instead of each document; the other school's letter is
    ' written, stamped with img.jpg into DİSİPLİNdemorapor.pdf, and the plain one deleted.
    <Test>
    Public Sub DemoModundaHakkındaAçılır()
        DemoBoolean = False
        Tıkla(0, 1)
        Dim düğmeler As Button() = {frm.BtnifadeTutanagi, frm.BtnSavunmaTutanagi, frm.BtnSözlüUyarı, frm.BtnSözlesme, frm.BtnVeliGörüsme, frm.Button1, frm.Button2, frm.BtnEksüre, frm.BtnSikayetFormu, frm.BtnBilgiÖgrenci, frm.BtnBilgiVeli, frm.BtnBilgiSınıfRehber, frm.BtnBilgiÖgretmen, frm.BtnBilgiOlay}
        For Each b As Button In düğmeler
            Assert.AreEqual("", Yazdır(b))
        Next
        Assert.AreEqual(Enumerable.Repeat("[Frm17Hakkinda]", düğmeler.Length), Runner.Messages)
        Assert.That(Yazdır(frm.BtnPansiyonDigerOkul), Does.Contain("ALİ YILMAZ"))
        Assert.IsTrue(File.Exists(Path.Combine(Application.StartupPath, "DİSİPLİNdemorapor.pdf")))
    End Sub

    ' Frm07Yazdir: a substitute chosen goes on the document; İPTAL writes nothing.
    <Test>
    Public Sub YazdırEkranıYedekSeçilirİptalYazmaz()
        conn.Execute("UPDATE genelbilgiler SET YedekKurulBaşkanı='Yedek Başkan'")
        Tıkla(0, 1)
        Runner.OnDialog = Sub(f) CType(f, Frm07Yazdir).Btniptal.PerformClick()
        Assert.AreEqual("", Yazdır(frm.BtnifadeTutanagi))
        Runner.OnDialog = Sub(f)
                              CType(f, Frm07Yazdir).RBbaskanyedek.Checked = True
                              CType(f, Frm07Yazdir).BtnYazdir.PerformClick()
                          End Sub
        Dim metin As String = Yazdır(frm.BtnifadeTutanagi)
        Assert.That(metin, Does.Contain("Yedek Başkan").And.Not.Contain("Başkan Hanım"))
    End Sub

    ' Double-clicking the statement / defence cell opens its editor: copy, paste, save to the
    ' student's row; the grid and the editor opened again show the saved text.
    <Test>
    Public Sub İfadeVeSavunmaMetniKaydedilirVeGösterilir()
        Dim görülen As New List(Of String)
        ' The editor is worked after the runner's timer tick returns, so its copy message is answered.
        Runner.OnDialog = Sub(f)
                              If f.Tag IsNot Nothing Then Return
                              f.Tag = True
                              f.BeginInvoke(Sub() MetinYaz(f, görülen))
                          End Sub
        For Each sütun As Integer In {8, 9, 8, 9}
            ÇiftTıkla(2, sütun)
        Next
        Assert.AreEqual({"", "", "İFADE METNİ sorusu", "SAVUNMA METNİ sorusu"}, görülen)
        Assert.AreEqual({"İfade metni kopyalandı.", "Savunma metni kopyalandı."}, Runner.Messages)
        Assert.AreEqual({"İFADE METNİ sorusu", "SAVUNMA METNİ sorusu"}, {frm.GridÖgrenci.Rows(2).Cells(8).Value, frm.GridÖgrenci.Rows(2).Cells(9).Value})
    End Sub

    ' Shows what the editor holds; an empty one gets a text written, copied, pasted back and saved.
    Private Sub MetinYaz(f As Form, görülen As List(Of String))
        Dim kutu As TextBox = CType(f.Controls.Find(If(TypeOf f Is Frm05ifadeMetni, "TXTifadeMetni", "TXTSavunmaMetni"), True)(0), TextBox)
        görülen.Add(kutu.Text)
        If kutu.Text <> "" Then f.Close() : Return
        kutu.Text = f.Text & " sorusu"
        CType(f.Controls.Find("BtnKopyala", True)(0), Button).PerformClick()
        kutu.Text = ""
        CType(f.Controls.Find("BtnYapistir", True)(0), Button).PerformClick()
        CType(f.Controls.Find(If(TypeOf f Is Frm05ifadeMetni, "BtnİfadeKaydet", "BtnSavunmaKaydet"), True)(0), Button).PerformClick()
    End Sub

    Private Sub Tıkla(satır As Integer, sütun As Integer)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.GridÖgrenci, {New DataGridViewCellEventArgs(sütun, satır)})
    End Sub

    Private Sub ÇiftTıkla(satır As Integer, sütun As Integer)
        frm.GridÖgrenci.CurrentCell = frm.GridÖgrenci.Rows(satır).Cells(sütun)
        GetType(DataGridView).GetMethod("OnCellDoubleClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(frm.GridÖgrenci, {New DataGridViewCellEventArgs(sütun, satır)})
    End Sub

    ' Clicks a document button and returns the text of the one PDF it left beside the program ("" if none).
    Private Function Yazdır(düğme As Button) As String
        For Each f As String In Directory.GetFiles(Application.StartupPath, "*.pdf")
            File.Delete(f)
        Next
        düğme.PerformClick()
        Dim pdf As String = Directory.GetFiles(Application.StartupPath, "*.pdf").SingleOrDefault()
        Return If(pdf Is Nothing, "", PdfMetni(pdf))
    End Function
End Class
