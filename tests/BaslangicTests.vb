' Issue 12: the start, the school-type prompt and Genel Bilgiler, through the program's own forms.
Public Class BaslangicTests
    <Test>
    Public Sub OkulTürüSorusuTürüVeYılıKaydeder()
        ' A fresh database with an empty school type, so the ORTAOKUL and the year checked below
        ' can only come from the form's OK button.
        Ortam.YeniVeritabanı("")
        Dim frm As New Frm000OkulTürü
        frm.Show()
        frm.RBTNorta.Checked = True
        frm.CboxÖgretimYılı.Text = "2030-2031"
        frm.BtnOK.PerformClick()
        ' The asserts come after KurumBilgiAl, so they check the module values as that call leaves
        ' them, not only the form's controls.
        KurumBilgiAl()
        Assert.AreEqual("ORTAOKUL", OkulTürü)
        Assert.AreEqual("2030-2031", ÖgretimYılı)
    End Sub

    <Test>
    Public Sub OrtaokulBaşlangıcıKendiDüğmeleriniGösterir()
        Ortam.YeniVeritabanı("ORTAOKUL")
        ' Showing AnaFrm raises the login dialog. The handler casts it to Frm00Giris, types
        ' YöneticiSifre and clicks Giriş, so any other dialog here would fail the cast.
        Runner.OnDialog = Sub(f)
                              Dim giriş As Frm00Giris = CType(f, Frm00Giris)
                              giriş.TxtSifre.Text = YöneticiSifre
                              giriş.BtnGiris.PerformClick()
                          End Sub
        ' This is the default instance from My.Forms, the one
        ' GenelBilgilerKaydederVeModülDeğerleriniYeniler checks after its form closes.
        Dim ana As AnaFrm = Global.Disiplin.My.MyProject.Forms.AnaFrm
        ana.Show()
        Application.DoEvents()
        Assert.IsTrue(ana.Button18.Visible)
        ' For ORTAOKUL, Button18 shows and Button10, Button12 and Button13 are all hidden.
        Assert.IsFalse(ana.Button10.Visible OrElse ana.Button12.Visible OrElse ana.Button13.Visible)
        Assert.AreEqual("Deneme Lisesi", ana.LblOkulAdi.Text)
        Assert.AreEqual("2026-2027", ana.LBLÖgretimYılı.Text)
        Assert.AreEqual(7, ana.Chart1.Series(0).Points.Count)
    End Sub

    <Test>
    Public Sub GenelBilgilerKaydederVeModülDeğerleriniYeniler()
        Ortam.YeniVeritabanı()
        Dim frm As New Frm01Genelbilgiler
        frm.Show()
        frm.TXT00.Text = "123456"
        frm.TXT2.Text = "Yeni Ortaokul"
        frm.CBoxOkulTürü.Text = "ORTAOKUL"
        ' Row 0, column 1 is read back as KurulBaşkanı, and row 1, column 2 as Üye1ünvan.
        frm.DGVkurul.Rows(0).Cells(1).Value = "Kurul Başkanı Adı"
        frm.DGVkurul.Rows(1).Cells(2).Value = "Öğretmen"
        Runner.Answer = DialogResult.No
        frm.Button2.PerformClick()
        Assert.Contains("Kayıt işlemi tamamlandı.", Runner.Messages)
        Assert.AreEqual("Yeni Ortaokul", OkulAdı)
        Assert.AreEqual("ORTAOKUL", OkulTürü)
        Assert.AreEqual("123456", KurumKodu)
        Assert.AreEqual("Kurul Başkanı Adı", KurulBaşkanı)
        Assert.AreEqual("Öğretmen", Üye1ünvan)
        frm.Close()
        ' Closing Frm01Genelbilgiler has updated the label on AnaFrm's default instance, which
        ' this test never shows.
        Assert.AreEqual("Yeni Ortaokul", Global.Disiplin.My.MyProject.Forms.AnaFrm.LblOkulAdi.Text)
    End Sub
End Class
