' Olay Girişi (Frm03OlayGirisi) and Olaya Öğrenci Ekleme: Frm04OlayögrenciEkle for a lise,
' Frm04OlayÖgrenciEkleOrta for an ortaokul, with Frm04OgrenciAl picking the student.
Public Class OlayTests
    <SetUp>
    Public Sub Hazırla()
        YeniVeritabanı()
    End Sub

    Private Sub Olay(yıl As String, kod As String, ad As String)
        ' Values are joined straight into the SQL text, and every event gets the same fixed date,
        ' time, place and summary.
        conn.Execute("INSERT INTO olaylar (ögretimyılı, olaykodu, olayadı, tarih, saat, yer, özet) VALUES ('" & yıl & "', '" & kod & "', '" & ad & "', '05.10.2026', '10:30', 'BAHÇE', 'kavga ettiler')")
    End Sub

    Private Sub Öğrenci(sınıf As String, no As String, ad As String)
        ' Every student gets the same school, identity number, year and gender, which the grid and
        ' PDF assertions below expect.
        conn.Execute("INSERT INTO Ögrenciler (okul, sınıf, okulno, adsoyad, tcno, ögretimyılı, cinsiyet) VALUES ('Deneme Lisesi', '" & sınıf & "', '" & no & "', '" & ad & "', '11111111110', '2026-2027', 'ERKEK')")
    End Sub

    ' ÖĞRENCİ ARA: the student of that name is chosen in Frm04OgrenciAl.
    Private Function ÖğrenciSeç(ad As String) As Action(Of Form)
        Return Sub(f)
                   Dim al = DirectCast(f, Frm04OgrenciAl)
                   al.TxtAdSoyad.Text = ad
                   ' The name filter hides the other rows, so the first visible row is the match;
                   ' cell 2 is made current because BtnSec reads the current row.
                   al.GridÖgrenci.CurrentCell = al.GridÖgrenci.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Visible).Cells(2)
                   al.BtnSec.PerformClick()
               End Sub
    End Function

    ' A click on a cell of the details grid, as the grid raises it; the rows with fixed choices
    ' turn into a combo box cell, which must be the grid's current cell with the row's two cells.
    Private Function SeçimKutusu(grid As DataGridView, satır As Integer) As DataGridViewComboBoxCell
        ' OnCellClick is protected, so it is called through reflection with column 1 of the given
        ' row, as a real click would raise it.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(1, satır)})
        ' The row must still have exactly its two cells and the replaced cell must be current;
        ' otherwise the cast below fails or the test edits the wrong cell.
        Assert.AreEqual(2, grid.Rows(satır).Cells.Count)
        Assert.AreSame(grid.Rows(satır).Cells(1), grid.CurrentCell)
        Return DirectCast(grid.CurrentCell, DataGridViewComboBoxCell)
    End Function

    <Test>
    Public Sub OlayYeniKodlaKaydedilirVeDeğiştirilir()
        Dim frm As New Frm03OlayGirisi
        frm.Show()
        frm.BtnYeniOlay.PerformClick()
        ' Codes start at OLAY001 on an empty table, and the next new event gets OLAY002.
        Assert.AreEqual("OLAY001", frm.TXTolaykodu.Text)
        frm.TXTolayadi.Text = "KAVGA" : frm.TXTolaytarihi.Text = "05.10.2026" : frm.Txtolaysaati.Text = "10:30" : frm.TXTolayyeri.Text = "BAHÇE"
        frm.TXTolayözeti.Text = "kavga ettiler" : frm.TXtdilekceveren.Text = "Nöbetçi öğretmen" : frm.TXTdilekcetarihi.Text = "05.10.2026 / 12"
        frm.BtnKaydet.PerformClick()
        frm.BtnYeniOlay.PerformClick()
        Assert.AreEqual("OLAY002", frm.TXTolaykodu.Text)
        frm.TXTolayadi.Text = "KOPYA"
        frm.BtnKaydet.PerformClick()
        ' After the second save the grid holds both events and the text boxes show OLAY001 again,
        ' so the edits below apply to the first event.
        Assert.AreEqual(2, frm.GridOlaylar.Rows.Count)
        Assert.AreEqual("OLAY001 KAVGA", frm.TXTolaykodu.Text & " " & frm.TXTolayadi.Text)
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, olayadı, adsoyad) VALUES ('2026-2027', 'OLAY001', 'KAVGA', 'ALİ YILMAZ')")
        ' A checked CBoxGizle is stored as "ok" in dvgizle, as the row read back below shows.
        frm.TXTolayadi.Text = "BÜYÜK KAVGA" : frm.TXTolayyeri.Text = "KORİDOR" : frm.CBoxGizle.Checked = True
        Runner.Answer = DialogResult.Yes
        ' The code already exists in that year, so saving asks to overwrite, and the answer Yes
        ' lets it update; this question is the only message recorded.
        frm.BtnKaydet.PerformClick()
        Assert.AreEqual({"2026-2027 öğretim yılında OLAY001 kodlu olay daha önce kayıt edilmiş. Değiştirilsin mi?"}, Runner.Messages)
        Assert.AreEqual("BÜYÜK KAVGA 05.10.2026 10:30 KORİDOR kavga ettiler Nöbetçi öğretmen 05.10.2026 / 12 ok", Değer("select olayadı, tarih, saat, yer, özet, kişi, tarihsayı, dvgizle from olaylar where olaykodu='OLAY001'"))
        Assert.AreEqual("2", Değer("select count(*) from olaylar"))
        ' The new event name is also written into the event's student rows.
        Assert.AreEqual("BÜYÜK KAVGA", Değer("select olayadı from OlayÖgrenciler"))
    End Sub

    <Test>
    Public Sub OlayÖğrencileriyleSilinir()
        Olay("2026-2027", "OLAY001", "KAVGA")
        Olay("2026-2027", "OLAY002", "KOPYA")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, olayadı, adsoyad) VALUES ('2026-2027', 'OLAY001', 'KAVGA', 'ALİ YILMAZ')")
        Dim frm As New Frm03OlayGirisi
        frm.Show()
        ' Cell 4 of the first event's row counts its students, here 1.
        Assert.AreEqual("1", frm.GridOlaylar.Rows(0).Cells(4).Value & "")
        Assert.AreEqual("ALİ YILMAZ", frm.GridÖgrenciler.Rows(0).Cells(1).Value)
        Runner.Answer = DialogResult.Yes
        ' Deleting the selected first event also removes its student rows, leaving only OLAY002.
        frm.BtnSil.PerformClick()
        Assert.AreEqual("OLAY001 olayı silindi.", Runner.Messages.Last)
        Assert.AreEqual("OLAY002", Değer("select olaykodu from olaylar"))
        Assert.AreEqual("0", Değer("select count(*) from OlayÖgrenciler"))
        Assert.AreEqual(1, frm.GridOlaylar.Rows.Count)
    End Sub

    <Test>
    Public Sub ÖğretimYılıVeOlayKoduDüzenlenir()
        Olay("2025-2026", "OLAY004", "ESKİ")
        Olay("2026-2027", "OLAY002", "KAVGA")
        Olay("2026-2027", "OLAY009", "KOPYA")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, olayadı, adsoyad) VALUES ('2026-2027', 'OLAY002', 'KAVGA', 'ALİ YILMAZ')")
        Dim frm As New Frm03OlayGirisi
        frm.Show()
        ' The rearranging button stays disabled until RadioButton2 is chosen.
        Assert.IsFalse(frm.BtnDüzenle.Enabled)
        frm.RadioButton2.Checked = True
        Runner.Answer = DialogResult.Yes
        frm.BtnDüzenle.PerformClick()
        ' Worked through: the events are ordered by their old codes 002, 004 and 009 and
        ' renumbered 001, 002 and 003, and the event from the earlier year moves into the current
        ' year.
        Assert.AreEqual("2026-2027 OLAY001 KAVGA|2026-2027 OLAY002 ESKİ|2026-2027 OLAY003 KOPYA",
                        String.Join("|", frm.GridOlaylar.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value & " " & r.Cells(2).Value & " " & r.Cells(3).Value)))
        ' The student row follows its event from OLAY002 to OLAY001.
        Assert.AreEqual("OLAY001", Değer("select olaykodu from OlayÖgrenciler"))
    End Sub

    <Test>
    Public Sub OlaylarVeÖğrencilerListesiPdfYazılır()
        Olay("2026-2027", "OLAY001", "KAVGA")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, olayadı, adsoyad, sınıf, okulno, verilenceza) VALUES ('2026-2027', 'OLAY001', 'KAVGA', 'ALİ YILMAZ', '9-A', '12', 'KINAMA')")
        DemoBoolean = True
        ' Old PDFs are deleted so the document read is the one this print writes with suffix 0.
        For Each eski As String In Directory.GetFiles(Application.StartupPath, "*.pdf") : File.Delete(eski) : Next
        Dim frm As New Frm03OlayGirisi
        frm.Show()
        frm.BtnYazdır.PerformClick()
        Dim metin As String = PdfMetni(Path.Combine(Application.StartupPath, "olaylar-listesi0.pdf"))
        Assert.That(metin, Does.Contain("OLAYLAR VE ÖĞRENCİLER LİSTESİ").And.Contain("OLAY001").And.Contain("KAVGA").And.Contain("ALİ YILMAZ").And.Contain("KINAMA").And.Contain("Deneme Lisesi"))
    End Sub

    <Test>
    Public Sub LiseOlayınaÖğrenciEklenirDeğiştirilirVeSilinir()
        Olay("2026-2027", "OLAY001", "KAVGA")
        Öğrenci("9-A", "12", "ALİ YILMAZ")
        Dim frm As New Frm04OlayögrenciEkle
        frm.Show()
        ' The form opens on the only event.
        Assert.AreEqual("OLAY001", frm.TXTolaykodu.Text)
        Runner.OnDialog = ÖğrenciSeç("ALİ")
        frm.BtnÖgrAl.PerformClick()
        ' On the lise screen rows 0 to 3 are status, identity number, school number and class, and
        ' the status defaults to the accused.
        Assert.AreEqual({"SUÇLANAN ÖĞRENCİ", "11111111110", "12", "9-A"}, Enumerable.Range(0, 4).Select(Function(i) frm.GridÖgrenciBilgileri.Rows(i).Cells(1).Value).ToArray())
        ' Row 12 turns into a health drop-down with two choices.
        Dim sağlık = SeçimKutusu(frm.GridÖgrenciBilgileri, 12)
        Assert.AreEqual({"İYİ", "KÖTÜ"}, sağlık.Items)
        sağlık.Value = "İYİ"
        frm.BtnKaydet.PerformClick()
        Assert.AreEqual("KAVGA", Değer("select olayadı from OlayÖgrenciler"))
        frm.GridÖgrenciBilgileri.Rows(0).Cells(1).Value = "TANIK"
        Runner.Answer = DialogResult.Yes
        ' Saving a student already in the event asks to change the record, and Yes updates it
        ' instead of adding a second row.
        frm.BtnKaydet.PerformClick()
        Assert.AreEqual({"Kayıt tamamlandı.", "Bu olayda 12 - ALİ YILMAZ adlı bir öğrenci kayıtlı. DEĞİŞTİRİLSİN Mİ?", "Kayıt tamamlandı."}, Runner.Messages)
        Assert.AreEqual("TANIK 9-A KAVGA", Değer("select durumu, sınıf, olayadı from OlayÖgrenciler where olaykodu='OLAY001'"))
        ' The health choice is kept on the student's record in Ögrenciler, not on the event row.
        Assert.AreEqual("İYİ", Değer("select saglıkdurumu from Ögrenciler"))
        Runner.OnDialog = ÖğrenciSeç("ALİ")
        frm.BtnÖgrAl.PerformClick()
        ' Picking the same student again is refused with a message naming the student.
        Assert.AreEqual("Bu öğrenci bu olayda Kayıtlı. " & vbNewLine & vbNewLine & "Öğrenci: ALİ YILMAZ", Runner.Messages.Last)
        ' Runner.Answer is still Yes from above, so any confirmation is accepted, and the event
        ' row and the list entry are removed.
        frm.BtnÖgrenciSil.PerformClick()
        Assert.AreEqual("0", Değer("select count(*) from OlayÖgrenciler"))
        Assert.AreEqual(0, frm.GridÖgrenciler.Rows.Count)
    End Sub

    <Test>
    Public Sub OrtaokulOlayınaÖğrenciEklenirDeğiştirilirVeSilinir()
        ' This replaces the database made in SetUp with an ortaokul one.
        YeniVeritabanı("ORTAOKUL")
        Olay("2026-2027", "OLAY001", "KAVGA")
        Öğrenci("5-A", "12", "ALİ YILMAZ")
        Dim frm As New Frm04OlayÖgrenciEkleOrta
        frm.Show()
        Runner.OnDialog = ÖğrenciSeç("ALİ")
        frm.BtnÖgrAl.PerformClick()
        ' The ortaokul screen lays its rows out differently (status, name, gender, school, school
        ' number, class), so the number is in row 4.
        Assert.AreEqual({"SUÇLANAN ÖĞRENCİ", "ALİ YILMAZ", "ERKEK", "Deneme Lisesi", "12", "5-A"}, Enumerable.Range(0, 6).Select(Function(i) frm.GridÖgrenciBilgileri.Rows(i).Cells(1).Value).ToArray())
        ' Row 12 here is the mother's education drop-down, stored in anneegitim.
        Dim eğitim = SeçimKutusu(frm.GridÖgrenciBilgileri, 12)
        Assert.Contains("LİSE", eğitim.Items)
        eğitim.Value = "LİSE"
        frm.BtnKaydet.PerformClick()
        ' On this screen the status is also written to the Ögrenciler record.
        Assert.AreEqual("SUÇLANAN ÖĞRENCİ", Değer("select durumu from Ögrenciler"))
        frm.GridÖgrenciBilgileri.Rows(0).Cells(1).Value = "TANIK"
        Runner.Answer = DialogResult.Yes
        frm.BtnKaydet.PerformClick()
        Assert.AreEqual({"Kayıt tamamlandı.", "Bu olayda 12 - ALİ YILMAZ adlı bir öğrenci kayıtlı. DEĞİŞTİRİLSİN Mİ?", "Kayıt tamamlandı."}, Runner.Messages)
        Assert.AreEqual("TANIK 5-A KAVGA", Değer("select durumu, sınıf, olayadı from OlayÖgrenciler where olaykodu='OLAY001'"))
        Assert.AreEqual("LİSE", Değer("select anneegitim from Ögrenciler"))
        frm.BtnÖgrenciSil.PerformClick()
        Assert.AreEqual("0", Değer("select count(*) from OlayÖgrenciler"))
    End Sub

    ' A second student saved stays selected and shown, in both screens; saving again adds nothing.
    <Test>
    Public Sub KaydedilenÖğrenciSeçiliKalır()
        For Each tür As String In {"LİSE", "ORTAOKUL"}
            YeniVeritabanı(tür)
            Olay("2026-2027", "OLAY001", "KAVGA")
            Öğrenci("9-A", "12", "ALİ YILMAZ")
            Öğrenci("9-B", "34", "AYŞE KAYA")
            ' The first student is already in the event, so the picked student becomes the event's
            ' second row.
            conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, olayadı, adsoyad, okulno, durumu) VALUES ('2026-2027', 'OLAY001', 'KAVGA', 'ALİ YILMAZ', '12', 'TANIK')")
            Dim frm As Form = If(tür = "LİSE", New Frm04OlayögrenciEkle, CType(New Frm04OlayÖgrenciEkleOrta, Form))
            frm.Show()
            Runner.OnDialog = ÖğrenciSeç("AYŞE")
            Denetim(frm, "BtnÖgrAl").PerformClick()
            Denetim(frm, "BtnKaydet").PerformClick()
            ' After the save the picked student stays in the label and the current grid row is
            ' index 1.
            Assert.AreEqual({"AYŞE KAYA", 1}, {Denetim(frm, "LBLögrenci").Text, Denetim(frm, "GridÖgrenciler").CurrentCell.RowIndex}, tür)
            Runner.Answer = DialogResult.Yes
            Denetim(frm, "BtnKaydet").PerformClick()
            ' The two counts come back joined as "2 2": a second save answered Yes keeps two event
            ' rows and two students.
            Assert.AreEqual("2 2", Değer("select (select count(*) from OlayÖgrenciler), count(*) from Ögrenciler"), tür)
        Next
    End Sub

    <Test>
    Public Sub ElleEklenenÖğrenciNumarasızVeDurumsuzKaydedilmez()
        Olay("2026-2027", "OLAY001", "KAVGA")
        Dim frm As New Frm04OlayögrenciEkle
        frm.Show()
        Runner.OnDialog = Sub(f)
                              ' The new-student dialog's first text box gets the name, and its
                              ' accept button closes the dialog.
                              f.Controls.OfType(Of TextBox).First().Text = "CAN ER"
                              f.AcceptButton.PerformClick()
                          End Sub
        frm.BtnYeniÖgrenci.PerformClick()
        Assert.AreEqual("CAN ER", frm.GridÖgrenciler.Rows(0).Cells(1).Value)
        ' With no number the save stops at the first message, with a number but no status at the
        ' second, and with both it saves.
        frm.BtnKaydet.PerformClick()
        frm.GridÖgrenciBilgileri.Rows(2).Cells(1).Value = "15"
        frm.BtnKaydet.PerformClick()
        frm.GridÖgrenciBilgileri.Rows(0).Cells(1).Value = "MÜŞTEKİ"
        frm.BtnKaydet.PerformClick()
        Assert.AreEqual({"Öğrencinin okul numarasını giriniz.", "Öğrencinin olaydaki durumunu giriniz.", "Kayıt tamamlandı."}, Runner.Messages)
        ' For a hand-typed student the form fills in the institution's school.
        Assert.AreEqual("CAN ER 15 Deneme Lisesi", Değer("select adsoyad, okulno, okul from Ögrenciler"))
        Assert.AreEqual("MÜŞTEKİ", Değer("select durumu from OlayÖgrenciler"))
        ' The ortaokul screen keeps the hand-typed student's name and year.
        YeniVeritabanı("ORTAOKUL")
        Olay("2026-2027", "OLAY001", "KAVGA")
        Dim orta As New Frm04OlayÖgrenciEkleOrta
        orta.Show()
        ' Runner.OnDialog still holds the handler set above, so the same name is typed into this
        ' dialog too.
        orta.BtnYeniÖgrenci.PerformClick()
        ' The school number sits in row 4 here, following the ortaokul grid layout.
        orta.GridÖgrenciBilgileri.Rows(4).Cells(1).Value = "15"
        orta.GridÖgrenciBilgileri.Rows(0).Cells(1).Value = "MÜŞTEKİ"
        orta.BtnKaydet.PerformClick()
        Assert.AreEqual("CAN ER 15 2026-2027", Değer("select adsoyad, okulno, ögretimyılı from Ögrenciler"))
        Assert.AreEqual("CAN ER MÜŞTEKİ", Değer("select adsoyad, durumu from OlayÖgrenciler"))
    End Sub

    <Test>
    Public Sub OlayYokkenÖğrenciEklenemez()
        Dim lise As New Frm04OlayögrenciEkle
        lise.Show()
        ' The Or is false only when all three buttons are disabled, which is the state with no
        ' event.
        Assert.IsFalse(lise.BtnYeniÖgrenci.Enabled Or lise.BtnKaydet.Enabled Or lise.BtnÖgrenciSil.Enabled)
        Dim orta As New Frm04OlayÖgrenciEkleOrta
        orta.Show()
        Assert.IsFalse(orta.BtnYeniÖgrenci.Enabled Or orta.BtnKaydet.Enabled Or orta.BtnÖgrenciSil.Enabled)
    End Sub

    <Test>
    Public Sub LiseÖğrenciBilgiFormuPdfYazılır()
        Olay("2026-2027", "OLAY001", "KAVGA")
        Öğrenci("9-A", "12", "ALİ YILMAZ")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, olayadı, adsoyad, okulno, durumu) VALUES ('2026-2027', 'OLAY001', 'OLAY001-KAVGA', 'ALİ YILMAZ', '12', 'TANIK')")
        DemoBoolean = True
        ' Old PDFs are removed so that the first print writes the file with suffix 0 read below.
        For Each eski As String In Directory.GetFiles(Application.StartupPath, "*.pdf") : File.Delete(eski) : Next
        Dim frm As New Frm04OlayögrenciEkle
        frm.Show()
        frm.BtnYazdir.PerformClick()
        Dim metin As String = PdfMetni(Path.Combine(Application.StartupPath, "Ögrenci-bilgi-formu0.pdf"))
        ' The identity number and class come from the Ögrenciler record of the event's student.
        Assert.That(metin, Does.Contain("ÖĞRENCİ BİLGİ FORMU").And.Contain("ALİ YILMAZ").And.Contain("11111111110").And.Contain("9-A").And.Contain("Deneme Lisesi"))
    End Sub

    ' The form of a student picked by ÖĞRENCİ ARA gives that student's school; the form of one
    ' typed in by hand gives that student's name and the institution's school.
    <Test>
    Public Sub LiseÖğrenciBilgiFormuSeçilenÖğrenciyiYazar()
        Olay("2026-2027", "OLAY001", "KAVGA")
        Öğrenci("9-A", "12", "ALİ YILMAZ")
        Öğrenci("9-B", "34", "AYŞE KAYA")
        ' Giving each student a different school shows whose record the form printed.
        conn.Execute("UPDATE Ögrenciler SET okul='Yamaç Lisesi' WHERE adsoyad='ALİ YILMAZ'")
        conn.Execute("UPDATE Ögrenciler SET okul='Kızılırmak Lisesi' WHERE adsoyad='AYŞE KAYA'")
        conn.Execute("INSERT INTO OlayÖgrenciler (ögretimyılı, olaykodu, olayadı, adsoyad, okulno, durumu) VALUES ('2026-2027', 'OLAY001', 'KAVGA', 'ALİ YILMAZ', '12', 'TANIK')")
        DemoBoolean = True
        Dim frm As New Frm04OlayögrenciEkle
        frm.Show()
        Runner.OnDialog = ÖğrenciSeç("AYŞE")
        frm.BtnÖgrAl.PerformClick()
        frm.BtnYazdir.PerformClick()
        ' Each print here writes a new file with the next suffix, 0 first and then 1.
        Assert.That(PdfMetni("Ögrenci-bilgi-formu0.pdf"), Does.Contain("AYŞE KAYA").And.Contain("Kızılırmak Lisesi").And.Not.Contain("Yamaç"))
        Runner.OnDialog = Sub(f)
                              f.Controls.OfType(Of TextBox).First().Text = "CAN ER"
                              f.AcceptButton.PerformClick()
                          End Sub
        ' After a hand-typed student, the document leaves out both the previous student's name and
        ' that student's school.
        frm.BtnYeniÖgrenci.PerformClick()
        frm.BtnYazdir.PerformClick()
        Assert.That(PdfMetni("Ögrenci-bilgi-formu1.pdf"), Does.Contain("CAN ER").And.Not.Contain("AYŞE KAYA").And.Not.Contain("Kızılırmak"))
    End Sub
End Class
