' Öğrenciler (Frm02Ögrenciler) and the screens it opens: photos, class promotion, earlier penalties.
Public Class OgrencilerTests
    ''' <summary>
    ''' A photo folder under the startup path, shared by every test here, each of which starts with
    ''' it empty.
    ''' </summary>
    Private ReadOnly Fotolar As String = Path.Combine(Application.StartupPath, "fotolar")

    <SetUp>
    Public Sub Hazırla()
        YeniVeritabanı()
        ' Directory.Delete throws on a missing folder, hence the check; the recursive delete
        ' clears files left by earlier tests.
        If Directory.Exists(Fotolar) Then Directory.Delete(Fotolar, True)
        Directory.CreateDirectory(Fotolar)
    End Sub

    Private Function Öğrenciler() As Frm02Ögrenciler
        Dim frm As New Frm02Ögrenciler
        frm.Show()
        Return frm
    End Function

    ''' <summary>
    ''' Pressing BtnYeni first makes each call add a new record. Saving without it updates the
    ''' current record, as ÖğrenciEklenirVeDeğiştirilir shows.
    ''' </summary>
    Private Sub Kaydet(frm As Frm02Ögrenciler, sınıf As String, no As String, ad As String)
        frm.BtnYeni.PerformClick()
        frm.TxtSınıf.Text = sınıf
        frm.TxtOkulno.Text = no
        frm.TxtAdSoyad.Text = ad
        frm.BtnKaydet.PerformClick()
    End Sub

    Private Function Foto(ad As String) As String
        ' Foto is the function's return variable, so the path set here is both where the blank
        ' 60x80 JPEG is written and the value returned.
        Foto = Path.Combine(Fotolar, ad & ".jpg")
        Using b As New Drawing.Bitmap(60, 80) : b.Save(Foto, Drawing.Imaging.ImageFormat.Jpeg) : End Using
    End Function

    ' Mono's file dialog: the file name box and its Open button.
    Private Function DosyaSeç(yol As String) As Action(Of Form)
        Return Sub(f)
                   ' The file name box is the plain ComboBox with empty text, and the exact type
                   ' check leaves out any combo box of a derived type on the dialog.
                   f.Controls.OfType(Of ComboBox).First(Function(c) c.GetType() Is GetType(ComboBox) AndAlso c.Text = "").Text = yol
                   f.Controls.OfType(Of Button).First(Function(c) c.Text = "Open").PerformClick()
               End Sub
    End Function

    <Test>
    Public Sub ÖğrenciEklenirVeDeğiştirilir()
        Dim frm = Öğrenciler()
        frm.BtnYeni.PerformClick()
        frm.TxtSınıf.Text = "9-A" : frm.TxtOkulno.Text = "12" : frm.TxtAdSoyad.Text = "ALİ YILMAZ" : frm.TxtTCNO.Text = "11111111110"
        frm.TxtDogumTarihi.Text = "01.02.2010" : frm.TxtBabaAdi.Text = "VELİ" : frm.TxtAnneAdi.Text = "AYŞE" : frm.CBoxCinsiyet.Text = "ERKEK"
        ' No BtnYeni comes before the second save, so it updates the same record: one grid row,
        ' and the messages read added then updated.
        frm.BtnKaydet.PerformClick()
        frm.TxtSınıf.Text = "9-B" : frm.TxtAnneAdi.Text = "FATMA"
        frm.BtnKaydet.PerformClick()
        Assert.AreEqual({"Yeni kayıt eklendi.", "Kayıt güncellendi."}, Runner.Messages)
        Assert.AreEqual(1, frm.GridÖgrenci.Rows.Count)
        ' Enumerable.Range(2, 9) yields indexes 2 to 10, the nine data columns starting with the
        ' school.
        Assert.AreEqual({"Deneme Lisesi", "9-B", "12", "ALİ YILMAZ", "11111111110", "01.02.2010", "VELİ", "FATMA", "ERKEK"},
                        Enumerable.Range(2, 9).Select(Function(i) frm.GridÖgrenci.Rows(0).Cells(i).Value).ToArray())
        ' The form fills in the year; it is not typed.
        Assert.AreEqual("9-B FATMA 2026-2027", Değer("select sınıf, anneadı, ögretimyılı from Ögrenciler"))
    End Sub

    <Test>
    Public Sub AdıVeyaNumarasıBoşÖğrenciKaydedilmez()
        Dim frm = Öğrenciler()
        ' An empty number and an empty name each give the same message, and nothing is stored.
        Kaydet(frm, "9-A", "", "ALİ YILMAZ")
        Kaydet(frm, "9-A", "12", "")
        Assert.AreEqual({"Okul No ve Ad Soyad alanları boş olamaz.", "Okul No ve Ad Soyad alanları boş olamaz."}, Runner.Messages)
        Assert.AreEqual("0", Değer("select count(*) from Ögrenciler"))
    End Sub

    <Test>
    Public Sub SeçiliÖğrencilerSilinir()
        Dim frm = Öğrenciler()
        Kaydet(frm, "9-A", "12", "ALİ YILMAZ")
        Kaydet(frm, "9-A", "13", "AYŞE KAYA")
        ' A student of the same name in another year, inserted directly, shows that deletion stays
        ' within the current year.
        conn.Execute("INSERT INTO Ögrenciler (ögretimyılı, sınıf, okulno, adsoyad) VALUES ('2027-2028', '10-A', '13', 'AYŞE KAYA')")
        ' Ticking all and then unticking row 0 leaves only the second student selected, and
        ' Runner.Answer confirms the deletion question.
        frm.CBoxTümü.Checked = True
        frm.GridÖgrenci.Rows(0).Cells(1).Value = False
        Runner.Answer = DialogResult.Yes
        frm.BtnSil.PerformClick()
        Assert.AreEqual("Seçili öğrenciler silindi.", Runner.Messages.Last)
        Assert.AreEqual(1, frm.GridÖgrenci.Rows.Count)
        Assert.AreEqual("ALİ YILMAZ", Değer("select adsoyad from Ögrenciler where ögretimyılı='2026-2027'"))
        Assert.AreEqual("AYŞE KAYA", Değer("select adsoyad from Ögrenciler where ögretimyılı='2027-2028'"))
    End Sub

    <Test>
    Public Sub AramaKutularıListeyiDaraltır()
        Dim frm = Öğrenciler()
        Kaydet(frm, "9-A", "12", "ALİ YILMAZ")
        Kaydet(frm, "9-B", "13", "AYŞE KAYA")
        Kaydet(frm, "10-A", "120", "AYDIN KAYA")
        ' görünen joins the name column (cell 5) of the visible rows in grid order.
        Dim görünen = Function() String.Join(",", frm.GridÖgrenci.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible).Select(Function(r) r.Cells(5).Value))
        ' Lower-case "ay" matches the two names containing "AY" and not the first student.
        frm.TxtAramaAdSoyad.Text = "ay"
        Assert.AreEqual("AYŞE KAYA,AYDIN KAYA", görünen())
        ' The boxes combine: "12" alone keeps numbers 12 and 120 as a substring match, and the
        ' class text "10" then leaves only the 10-A row.
        frm.TxtAramaNo.Text = "12"
        frm.TxtAramaSınıf.Text = "10"
        Assert.AreEqual("AYDIN KAYA", görünen())
    End Sub

    <Test>
    Public Sub FotoAçılırGösterilirVeSilinir()
        Dim frm = Öğrenciler()
        Kaydet(frm, "9-A", "12", "ALİ YILMAZ")
        Dim dosya As String = Foto("ali")
        Runner.OnDialog = DosyaSeç(dosya)
        ' The chosen path shows in the text box and the picture loads, but the path reaches the
        ' database only when BtnKaydet is pressed.
        frm.BtnFotoAc.PerformClick()
        Assert.AreEqual(dosya, frm.TxtFotoYolu.Text)
        Assert.IsNotNull(frm.image1.Image)
        frm.BtnKaydet.PerformClick()
        Assert.AreEqual(dosya, Değer("select resimyolu from Ögrenciler"))
        Runner.Answer = DialogResult.Yes
        ' After confirmation the picture, the file and the stored path are all removed.
        frm.BtnFotoSil.PerformClick()
        Assert.IsNull(frm.image1.Image)
        Assert.IsFalse(File.Exists(dosya))
        Assert.AreEqual("", Değer("select resimyolu from Ögrenciler"))
    End Sub

    <Test>
    Public Sub TopluResimEşleşirSilinirVeKlasörBoşaltılır()
        Dim frm = Öğrenciler()
        Kaydet(frm, "9-A", "12", "ALİ YILMAZ")
        Kaydet(frm, "9-A", "13", "AYŞE KAYA")
        ' Pictures named 12 and 13 match school numbers, and 99 matches none but is still listed,
        ' giving three items.
        Foto("12") : Foto("13") : Foto("99")
        Dim resim As New Frm02ÖgrenciResimEkle
        resim.Show()
        ' The folder is preset and the browser dialog is answered with OK, so Button3 lists that
        ' folder.
        resim.FolderBrowserDialog1.SelectedPath = Fotolar
        Runner.OnDialog = Sub(f) f.Controls.OfType(Of Button).First(Function(c) c.Text = "OK").PerformClick()
        resim.Button3.PerformClick()
        Assert.AreEqual(3, resim.ListView1.Items.Count)
        resim.OptEs1.Checked = True
        resim.BtnOtoEsleme.PerformClick()
        Assert.AreEqual("Öğrenci resimleri kaydedildi.", Runner.Messages.Last)
        ' The stored path is read back rather than assumed and must point to an existing file.
        Dim yol As String = Değer("select resimyolu from Ögrenciler where okulno='12'")
        Assert.IsTrue(File.Exists(yol), yol)
        Assert.IsNotNull(resim.GrdÖgrenci.Rows(0).Cells(6).Value)
        ' With all ticked and then row 0 unticked, only number 13's picture is deleted and number
        ' 12's path is kept.
        resim.CBtümünüSec.Checked = True
        resim.GrdÖgrenci.Rows(0).Cells(1).Value = False
        Runner.Answer = DialogResult.Yes
        resim.BtnSil.PerformClick()
        Assert.AreEqual("", Değer("select resimyolu from Ögrenciler where okulno='13'"))
        Assert.AreEqual(yol, Değer("select resimyolu from Ögrenciler where okulno='12'"))
        ' Reloading the main form still shows the kept picture of number 12.
        frm.OgrenciYukle()
        Assert.IsNotNull(frm.image1.Image)
        ' After Button1 the file behind the stored path no longer exists.
        resim.Button1.PerformClick()
        Assert.IsFalse(File.Exists(yol))
    End Sub

    ' A listed picture spoilt before matching: the error is shown and the form can be used again.
    <Test>
    Public Sub TopluResimOkunamayınca_FormKullanılırKalır()
        Dim frm = Öğrenciler()
        Kaydet(frm, "9-A", "12", "ALİ YILMAZ")
        Foto("12")
        Dim resim As New Frm02ÖgrenciResimEkle
        resim.Show()
        resim.FolderBrowserDialog1.SelectedPath = Fotolar
        Runner.OnDialog = Sub(f) f.Controls.OfType(Of Button).First(Function(c) c.Text = "OK").PerformClick()
        resim.Button3.PerformClick()
        ' The file is spoilt after listing, so it is listed but cannot be read when matching.
        File.WriteAllText(Path.Combine(Fotolar, "12.jpg"), "resim değil")
        resim.OptEs1.Checked = True
        resim.BtnOtoEsleme.PerformClick()
        Assert.IsTrue(Runner.Messages.Any(Function(m) m.StartsWith("HATA OLUŞTU")))
        ' After the error the form is enabled again and the wait cursor is gone.
        Assert.IsTrue(resim.Enabled)
        Assert.AreEqual(Cursors.Default, resim.Cursor)
    End Sub

    <Test>
    Public Sub SeçiliÖğrencilerinResimleriVeResimlerKlasörüSilinir()
        Dim frm = Öğrenciler()
        Dim klasör As String = Path.Combine(Application.StartupPath, "Resimler")
        Directory.CreateDirectory(klasör)
        Dim dosya As String = Path.Combine(klasör, "12.jpg")
        ' The picture is copied into a Resimler folder under the startup path, which
        ' BtnResimKlasorBosalt removes later.
        File.Copy(Foto("12"), dosya, True)
        Kaydet(frm, "9-A", "12", "ALİ YILMAZ")
        ' The path is set directly and saved, without the file dialog.
        frm.TxtFotoYolu.Text = dosya
        frm.BtnKaydet.PerformClick()
        frm.CBoxTümü.Checked = True
        Runner.Answer = DialogResult.Yes
        frm.BtnResimleriSil.PerformClick()
        Assert.AreEqual("Seçili öğrencilerin resimleri silindi.", Runner.Messages.Last)
        Assert.IsFalse(File.Exists(dosya))
        Assert.AreEqual("", Değer("select resimyolu from Ögrenciler"))
        ' Emptying the folder deletes it but leaves the student record in place.
        frm.BtnResimKlasorBosalt.PerformClick()
        Assert.IsFalse(Directory.Exists(klasör))
        Assert.AreEqual(1, frm.GridÖgrenci.Rows.Count)
    End Sub

    <Test>
    Public Sub SınıfAtlatmaÖğrencileriYeniYılaTaşır()
        Dim frm = Öğrenciler()
        Kaydet(frm, "9-A", "12", "ALİ YILMAZ")
        Kaydet(frm, "9-A", "13", "AYŞE KAYA")
        Kaydet(frm, "9-B", "14", "CAN ER")
        Dim atlat As New Frm02SinifAtlatma
        atlat.Show()
        ' Two of the three saved students are listed at first.
        Assert.AreEqual(2, atlat.GridÖgrenciler.Rows.Count)
        ' Messages.Skip(3) below drops the three addition messages from Kaydet; this first save,
        ' with no new year chosen, gives the same-year message.
        atlat.BtnKaydet.PerformClick()
        atlat.CBoxEYeniÖYılı.Text = "2027-2028"
        atlat.BtnKaydet.PerformClick()
        atlat.TBoxYeniSinif.Text = "10-A"
        ' Unticking row 1 leaves one student to move.
        atlat.GridÖgrenciler.Rows(1).Cells(1).Value = False
        atlat.BtnKaydet.PerformClick()
        Assert.AreEqual({"YENİ ÖĞRETİM YILI, ESKİ ÖĞRETİM YILINDAN FARKLI OLMALIDIR.", "YENİ SINIF adını giriniz.", "KAYIT TAMAMLANDI."}, Runner.Messages.Skip(3))
        Assert.AreEqual("ALİ YILMAZ 10-A", Değer("select adsoyad, sınıf from Ögrenciler where ögretimyılı='2027-2028'"))
        ' The new year gets one record while the old year keeps all three, so students are copied,
        ' not moved.
        Assert.AreEqual("1", Değer("select count(*) from Ögrenciler where ögretimyılı='2027-2028'"))
        Assert.AreEqual("3", Değer("select count(*) from Ögrenciler where ögretimyılı='2026-2027'"))
        ' Saved again into the same year and class: the record is overwritten, not added twice.
        atlat.CBoxEYeniÖYılı.Text = "2027-2028"
        atlat.TBoxYeniSinif.Text = "10-A"
        atlat.GridÖgrenciler.Rows(1).Cells(1).Value = False
        atlat.BtnKaydet.PerformClick()
        Assert.AreEqual("1", Değer("select count(*) from Ögrenciler where ögretimyılı='2027-2028'"))
    End Sub

    <Test>
    Public Sub DahaÖnceAldığıCezaKaydedilirVeListelenir()
        ' The article must exist for the school type so that Frm02CezaGirisi can offer 8.b.
        conn.Execute("INSERT INTO cezamaddeleri (madde, ceza, açıklama, okultürü) VALUES ('8.b', 'KINAMA', 'Kopya çekmek', 'LİSE')")
        Dim frm = Öğrenciler()
        Kaydet(frm, "9-A", "12", "ALİ YILMAZ")
        Runner.OnDialog = Sub(f)
                              ' The handler fills the penalty dialog for an earlier year and saves
                              ' it.
                              Dim ceza = DirectCast(f, Frm02CezaGirisi)
                              ceza.CboxÖgretimYılı.Text = "2025-2026"
                              ceza.CBoxCeza.Text = "KINAMA"
                              ceza.CBoxMadde.Text = "8.b"
                              ceza.BtnKaydet.PerformClick()
                          End Sub
        frm.BtnCezaGirisi.PerformClick()
        ' The earlier penalty is stored in OlayÖgrenciler under that year.
        Assert.AreEqual("KINAMA 2025-2026 ALİ YILMAZ", Değer("select verilenceza, ögretimyılı, adsoyad from OlayÖgrenciler where okulno='12'"))
        Assert.AreEqual(1, frm.GridCezalar.Rows.Count)
        ' The penalties grid joins the penalty, the article and the article's description into one
        ' line.
        Assert.AreEqual("KINAMA - Madde: 8.b (Kopya çekmek)", frm.GridCezalar.Rows(0).Cells(1).Value)
    End Sub
End Class
