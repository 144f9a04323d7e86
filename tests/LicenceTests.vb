' The licence check and demo mode (Lisans Girişi, AnaFrm's start, a document in demo mode) and the sign-in.
' İptal on the sign-in ends the program (End), so it is not run here.
Public Class LicenceTests
    <SetUp>
    Public Sub Hazırla()
        YeniVeritabanı()
        DemoBoolean = False
        For Each ad As String In {"uid.lsn", "lsn1.lsn", "lsn2.lsn", "sonkul.lsn"}
            File.Delete(Path.Combine(Application.StartupPath, ad))
        Next
    End Sub

    ' Codes for this school saved in Lisans Girişi; the next start (AnaFrm's load, sign-in
    ' answered) keeps them but stays in demo mode, with DEMO shown.
    <Test>
    Public Sub LisansGirişi_SonrakiBaşlangıçDemoKalır()
        conn.Execute("UPDATE genelbilgiler SET kurumkodu='123456'")
        Dim lisans As New Frm18Lisans
        lisans.Show()
        lisans.TxtUid.Text = "123456-" & Format(Today, "yyyyMMdd") & "-PRG000001"
        lisans.TxtLisans1.Text = "11111"
        lisans.TxtLisans2.Text = "22222"
        lisans.BtnKaydet.PerformClick()
        Assert.AreEqual("11111", File.ReadAllText(Path.Combine(Application.StartupPath, "lsn1.lsn")))

        OnDialog = Sub(f)
                       CType(f, Frm00Giris).TxtSifre.Text = YöneticiSifre
                       CType(f, Frm00Giris).BtnGiris.PerformClick()
                   End Sub
        Dim ana As AnaFrm = Disiplin.My.MyProject.Forms.AnaFrm
        ana.Show()
        Assert.IsTrue(ana.Visible)
        Assert.IsFalse(DemoBoolean)
        Assert.IsTrue(ana.LBLdemo.Visible)
        Assert.IsTrue(File.Exists(Path.Combine(Application.StartupPath, "lsn1.lsn")))
        Assert.AreEqual(1, Messages.Count)
    End Sub

    ' In demo mode the chart is written, stamped into DİSİPLİNdemorapor.pdf, and the plain one deleted.
    <Test>
    Public Sub DemoBelge_DüzBelgeKalmaz()
        File.Delete(Path.Combine(Application.StartupPath, "DİSİPLİNdemorapor.pdf"))
        Dim çizelge As New Frm10DavranisPuaniCizelge
        çizelge.Yazdir()
        Assert.IsFalse(File.Exists(Path.Combine(Application.StartupPath, "davranispuaniiadecizelgesi0.pdf")))
        Assert.IsTrue(File.Exists(Path.Combine(Application.StartupPath, "DİSİPLİNdemorapor.pdf")))
    End Sub

    <Test>
    Public Sub Giris_DoğruŞifreKapatır()
        Dim giriş As New Frm00Giris
        OnDialog = Sub(f)
                       giriş.TxtSifre.Text = YöneticiSifre
                       giriş.BtnGiris.PerformClick()
                   End Sub
        Assert.AreEqual(DialogResult.OK, giriş.ShowDialog())
        Assert.IsEmpty(Messages)
    End Sub

    <Test>
    Public Sub Giris_YanlışŞifreAçıkKalır()
        Dim giriş As New Frm00Giris
        giriş.Show()
        giriş.TxtSifre.Text = "yanlış"
        giriş.BtnGiris.PerformClick()
        Assert.AreEqual({"ŞİFRE YANLIŞ."}, Messages)
        Assert.IsTrue(giriş.Visible)
        giriş.TxtSifre.Text = YöneticiSifre
        giriş.BtnGiris.PerformClick()
    End Sub
End Class
