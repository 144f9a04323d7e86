''' <summary>
''' Edits the institution's general details: school, education year, the committee members and their
''' titles, and the substitute committee. Load fills the year list and pulls stored values through
''' dsp_Modül.KurumBilgiAl into the controls. The save button calls TabloSil on Genelbilgiler, then
''' TablolarınKontrolü, then VeriKaydet. VeriKaydet writes every control into the first row of
''' genelbilgiler and reloads the module values, so the main form's title is rebuilt from what was
''' just saved. Closing the form copies the stored school name onto the main form's label.
''' </summary>
Public Class Frm01Genelbilgiler

    Private Sub Frm01Genelbilgiler_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = AnaFrm.Icon
        CboxÖgretimYılı.Items.Clear()
        ' Builds 135 entries, from i=2016 giving "2016-2017" up to i=2150 giving "2150-2151".
        For i As Integer = 2016 To 2150
            CboxÖgretimYılı.Items.Add(i & "-" & (i + 1))
        Next i
        CboxÖgretimYılı.SelectedIndex = 0
        'bir önceki girilen verileri yeniden getirelim
        dsp_Modül.KurumBilgiAl()
        ' These reads depend on the KurumBilgiAl call just above, which fills the dsp_Modül
        ' fields.
        TXT00.Text = dsp_Modül.KurumKodu
        TXT0.Text = dsp_Modül.il
        TXT1.Text = dsp_Modül.ilçe
        TXT2.Text = dsp_Modül.OkulAdı
        TXT3.Text = dsp_Modül.Müdüradı
        TXT4.Text = dsp_Modül.UyariSayi
        If dsp_Modül.ÖgretimYılı <> "" Then CboxÖgretimYılı.Text = dsp_Modül.ÖgretimYılı
        TXT5.Text = dsp_Modül.Antet
        TXT6.Text = dsp_Modül.ResmiYazıKodu
        TXT7.Text = dsp_Modül.Adres
        TXT8.Text = dsp_Modül.TelNo
        TXT9.Text = dsp_Modül.FaxNo
        CBoxOkulTürü.SelectedIndex = 0
        If dsp_Modül.OkulTürü <> "" Then CBoxOkulTürü.Text = dsp_Modül.OkulTürü
        TXT10.Text = dsp_Modül.KurulBaşkanı
        TXT11.Text = dsp_Modül.Üye1
        TXT12.Text = dsp_Modül.Üye2
        TXT13.Text = dsp_Modül.Üye3
        TXT14.Text = dsp_Modül.Üye4
        ' A title is applied only when the stored value is non-empty. Otherwise the text box keeps
        ' whatever text it already had.
        If dsp_Modül.KurulBaşkanıünvan <> "" Then TXT20.Text = dsp_Modül.KurulBaşkanıünvan
        If dsp_Modül.Üye1ünvan <> "" Then TXT21.Text = dsp_Modül.Üye1ünvan
        If dsp_Modül.Üye2ünvan <> "" Then TXT22.Text = dsp_Modül.Üye2ünvan
        If dsp_Modül.Üye3ünvan <> "" Then TXT23.Text = dsp_Modül.Üye3ünvan
        If dsp_Modül.Üye4ünvan <> "" Then TXT24.Text = dsp_Modül.Üye4ünvan
        'YEDEK KURUL
        TXT30.Text = dsp_Modül.YedekKurulBaşkanı
        TXT31.Text = dsp_Modül.YedekÜye1
        TXT32.Text = dsp_Modül.YedekÜye2
        TXT33.Text = dsp_Modül.YedekÜye3
        TXT34.Text = dsp_Modül.YedekÜye4
        If dsp_Modül.YedekKurulBaşkanıünvan <> "" Then TXT40.Text = dsp_Modül.YedekKurulBaşkanıünvan
        If dsp_Modül.YedekÜye1ünvan <> "" Then TXT41.Text = dsp_Modül.YedekÜye1ünvan
        If dsp_Modül.YedekÜye2ünvan <> "" Then TXT42.Text = dsp_Modül.YedekÜye2ünvan
        If dsp_Modül.YedekÜye3ünvan <> "" Then TXT43.Text = dsp_Modül.YedekÜye3ünvan
        If dsp_Modül.YedekÜye4ünvan <> "" Then TXT44.Text = dsp_Modül.YedekÜye4ünvan
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        dsp_Modül.TabloSil("Genelbilgiler")
        dsp_Modül.TablolarınKontrolü()
        VeriKaydet()
        ' This runs after VeriKaydet because VeriKaydet calls KurumBilgiAl, which refreshes
        ' OkulAdı and ÖgretimYılı from the saved row.
        AnaFrm.Text = dsp_Modül.TurkceYap(dsp_Modül.KurulAdı) & " PROGRAMI - " & dsp_Modül.OkulAdı & " (" & dsp_Modül.ÖgretimYılı & ")"
    End Sub

    Sub VeriKaydet()
        ' rs and conn are not declared in this method. rs is set to Nothing once the save
        ' finishes.
        rs = New ADODB.Recordset
        Dim str = "Select * from genelbilgiler"
        rs.Open(str, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' Both EOF and BOF are true only for an empty recordset. Adding and committing a blank row
        ' lets MoveFirst succeed, and the fields below fill that row.
        If rs.EOF And rs.BOF Then
            rs.AddNew()
            rs.Update()
        End If
        rs.MoveFirst()
        ' Only the first row is written. Appending "" turns a Nothing text into an empty string
        ' before assignment.
        rs.Fields("kurumkodu").Value = TXT00.Text & ""
        rs.Fields("il").Value = TXT0.Text & ""
        rs.Fields("ilçe").Value = TXT1.Text & ""
        rs.Fields("OkulAdı").Value = TXT2.Text & ""
        rs.Fields("Müdüradı").Value = TXT3.Text & ""
        rs.Fields("uyarisayi").Value = TXT4.Text & ""
        rs.Fields("ÖgretimYılı").Value = CboxÖgretimYılı.Text & ""
        rs.Fields("Antet").Value = TXT5.Text & ""
        rs.Fields("ResmiYazıKodu").Value = TXT6.Text & ""
        rs.Fields("adres").Value = TXT7.Text & ""
        rs.Fields("telno").Value = TXT8.Text & ""
        rs.Fields("faxno").Value = TXT9.Text & ""
        rs.Fields("okultürü").Value = CBoxOkulTürü.Text & ""
        rs.Fields("KurulBaşkanı").Value = TXT10.Text & ""
        rs.Fields("Üye1").Value = TXT11.Text & ""
        rs.Fields("Üye2").Value = TXT12.Text & ""
        rs.Fields("Üye3").Value = TXT13.Text & ""
        rs.Fields("Üye4").Value = TXT14.Text & ""
        rs.Fields("KurulBaşkanıünvan").Value = TXT20.Text & ""
        rs.Fields("Üye1ünvan").Value = TXT21.Text & ""
        rs.Fields("Üye2ünvan").Value = TXT22.Text & ""
        rs.Fields("Üye3ünvan").Value = TXT23.Text & ""
        rs.Fields("Üye4ünvan").Value = TXT24.Text & ""
        rs.Fields("YedekKurulBaşkanı").Value = TXT30.Text & ""
        rs.Fields("YedekÜye1").Value = TXT31.Text & ""
        rs.Fields("YedekÜye2").Value = TXT32.Text & ""
        rs.Fields("YedekÜye3").Value = TXT33.Text & ""
        rs.Fields("YedekÜye4").Value = TXT34.Text & ""
        rs.Fields("YedekKurulBaşkanıünvan").Value = TXT40.Text & ""
        rs.Fields("YedekÜye1ünvan").Value = TXT41.Text & ""
        rs.Fields("YedekÜye2ünvan").Value = TXT42.Text & ""
        rs.Fields("YedekÜye3ünvan").Value = TXT43.Text & ""
        rs.Fields("YedekÜye4ünvan").Value = TXT44.Text & ""
        ' A single Update commits all the field assignments above together.
        rs.Update()
        rs.Close()
        rs = Nothing
        'ana pengeredeki bilgileri yenile
        dsp_Modül.KurumBilgiAl()
        ' The message appears only after the module values have been reloaded.
        MsgBox("Kayıt işlemi tamamlandı.", MsgBoxStyle.Information, "BİLGİ")
    End Sub

    Private Sub Frm01Genelbilgiler_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' FormClosed also fires when the form is closed through Button1 without saving. The label
        ' therefore shows the last loaded OkulAdı, not unsaved text in TXT2.
        AnaFrm.LblOkulAdi.Text = dsp_Modül.OkulAdı
    End Sub
End Class
