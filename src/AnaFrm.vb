' Main menu form for the disciplinary program. On load it sizes the menu buttons to their group
' boxes, prepares the database, and draws a chart of how many students received each penalty in
' the current school year. It then checks the license files and sets DemoBoolean before showing
' the entry dialog. GrafikCiz runs again on every activation, so the chart reflects changes made
' in the child dialogs it opens. The two counting functions share the rs1 recordset and the conn
' connection, which are not declared here.
Imports ADODB
Imports System.IO
Imports System.Data.OleDb
Imports Microsoft.Win32


Public Class AnaFrm
    ''' <summary>
    ''' Each button gets a fifth of the group box height minus 5. For a 300-pixel box that is 300/5
    ''' = 60, minus 5 = 55. The Double result of Val is rounded on assignment to Integer.
    ''' </summary>
    Public Sub BtnGirisAyarla()
        Dim VtbIlkDeger As Integer = 5
        Dim VtbSon As Integer = Val(GBoxGiris.Height / VtbIlkDeger) - 5
        Me.Button1.Height = VtbSon
        Me.Button2.Height = VtbSon
        Me.Button3.Height = VtbSon
        Me.Button4.Height = VtbSon
        Me.Button10.Height = VtbSon
    End Sub
    Public Sub BtnKararAyarla()
        Dim VtbIlkDeger As Integer = 5
        ' The same rule as BtnGirisAyarla, applied to the five decision-stage buttons in
        ' GBoxKarar.
        Dim VtbSon As Integer = Val(GBoxKarar.Height / VtbIlkDeger) - 5
        Me.Button8.Height = VtbSon
        Me.Button5.Height = VtbSon
        Me.Button6.Height = VtbSon
        Me.Button11.Height = VtbSon
        Me.Button20.Height = VtbSon
    End Sub
    Public Sub BtnDigerAyarla()
        ' Divides by 7 for the seven buttons and adds 5 instead of subtracting. For a 350-pixel
        ' box that is 350/7 = 50, plus 5 = 55.
        Dim VtbIlkDeger As Integer = 7
        Dim VtbSon As Integer = Val(GBoxDiger.Height / VtbIlkDeger) + 5
        Me.Button12.Height = VtbSon
        Me.Button13.Height = VtbSon
        Me.Button14.Height = VtbSon
        Me.Button15.Height = VtbSon
        Me.Button16.Height = VtbSon
        Me.Button17.Height = VtbSon
        Me.Button18.Height = VtbSon
    End Sub
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BtnGirisAyarla()
        BtnKararAyarla()
        BtnDigerAyarla()
        ' Setup order matters here. The path and passwords must be set before the table copy and
        ' Baglan run. The table checks and penalty-article loading follow the connection.
        Clipboard.Clear()
        mdbYolu = Application.StartupPath & "\dsp.mdb"
        YöneticiSifre = "<DB_PASSWORD>"
        VTsifre = "<DB_PASSWORD>"
        ' Copies rows from Ögrenciler into OlayÖgrenciler using the columns yaziliuyari and
        ' olaykodu. Its exact row rule lives in DatabaseTableCopy.
        Call DatabaseTableCopy.TabloyuIkiSutundanBiriDoluKopyala(mdbYolu, VTsifre, "Ögrenciler", "OlayÖgrenciler", "yaziliuyari", "olaykodu")
        Baglan()
        TablolarınKontrolü()
        CezaMaddesiOkulTürüEkle()
        CezaMaddesiYükleORTA()
        Call KurumBilgiAl()
        Call OkulAdiGüncelle()

        ' This literal is used only when Disiplin.exe is missing from the startup folder.
        ' Otherwise the label shows that file's last write time.
        Dim guncelTarih As String = "13.03.2023"
        Dim yeniTarih As Date
        Dim vtgen As Boolean = System.IO.File.Exists(Application.StartupPath & "\Disiplin.exe")
        If vtgen = True Then
            yeniTarih = System.IO.File.GetLastWriteTime(Application.StartupPath & "\Disiplin.exe")
            guncelTarih = yeniTarih
        End If
        Label2.Text = "Program Güncelleme Tarihi: " & vbNewLine & guncelTarih
        ' The first chart draw happens before the license check, using whatever ÖgretimYılı holds
        ' at this point.
        GrafikCiz()

        Pasword = New PswNET.MyTools.PassWord

        ' All license globals are reset first, so a missing or rejected license leaves them empty
        ' and DemoBoolean False.
        DemoBoolean = False
        TarihHatalı = False
        UidKodu = ""
        KRkodu = ""
        BTkodu = ""
        PrgKodu = ""
        HDkodu = ""
        Lisans1 = ""
        Lisans2 = ""
        BaşTarih = ""
        BitTarih = ""
        SonTarih = ""

        Dim UidFileName As String = Application.StartupPath & "\uid.lsn"
        UidKodu = Pasword.UidKodAl(UidFileName)
        If UidKodu = "" Then
            DemoBoolean = False
        Else
            ' Mid is 1-based. Characters 1–6 become KRkodu, 8–15 become BTkodu, and 17–25 become
            ' PrgKodu. Characters 7 and 16 are skipped.
            KRkodu = Mid(UidKodu, 1, 6)
            BTkodu = Mid(UidKodu, 8, 8)
            PrgKodu = Mid(UidKodu, 17, 9)
            Pasword.BaşTarihAl(UidKodu, "DİSİPLİN")
            Call Pasword.SonKullanımKaydet(Application.StartupPath & "\sonkul.lsn")
            ' When Pasword reports TarihHatalı, no branch below runs and DemoBoolean stays False
            ' from the reset above.
            If Not Pasword.TarihHatalı Then
                Lisans1 = Pasword.Lisans1Al(Application.StartupPath & "\lsn1.lsn")
                Lisans2 = Pasword.Lisans1Al(Application.StartupPath & "\lsn2.lsn")
                Dim Lisans1Kontrol As String = Pasword.DogrulamaKrm(KRkodu, "DİSİPLİN")
                Dim Lisans2Kontrol As String = Pasword.DogrulamaPrg(PrgKodu, "DİSİPLİN")
                LsnTarih = Pasword.LsnTarih
                SonkulTarih = Pasword.SonKulTarih
                ' A difference of 10000 or more removes only the two license files and keeps
                ' uid.lsn and sonkul.lsn.
                Dim TrhFark As Double = SonkulTarih - LsnTarih
                If TrhFark >= 10000 Then
                    DemoBoolean = False
                    Call Pasword.LisansSil(Application.StartupPath & "\lsn1.lsn")
                    Call Pasword.LisansSil(Application.StartupPath & "\lsn2.lsn")
                    MsgBox("UİD (PROGRAM) KODUNUN SÜRESİ DOLMUŞ." & vbNewLine & vbNewLine & _
                           "YENİ UİD PROGRAM KODU ALMAK İÇİN PROGRAM SATICINIZ İLE İRTİBATA GEÇİNİZ.", vbCritical, "UYARI")
                ElseIf KurumKodu = KRkodu Then
                    If Lisans1 = Lisans1Kontrol And Lisans2 = Lisans2Kontrol Then
                        DemoBoolean = True
                    End If
                Else
                    ' A different institution code deletes all four license files and clears every
                    ' license global again.
                    DemoBoolean = False
                    Call Pasword.LisansSil(Application.StartupPath & "\lsn1.lsn")
                    Call Pasword.LisansSil(Application.StartupPath & "\lsn2.lsn")
                    Call Pasword.LisansSil(Application.StartupPath & "\uid.lsn")
                    Call Pasword.LisansSil(Application.StartupPath & "\sonkul.lsn")
                    UidKodu = ""
                    KRkodu = ""
                    BTkodu = ""
                    PrgKodu = ""
                    HDkodu = ""
                    Lisans1 = ""
                    Lisans2 = ""
                    BaşTarih = ""
                    BitTarih = ""
                    SonTarih = ""
                    MsgBox("BAŞKA KURUMA AİT LİSANS KODLARINI KULLANMAZSINIZ. LİSANS KODLARINIZ SİLİNDİ." & vbNewLine & vbNewLine &
                           "Program bir kurum için kullanılabilir.", vbCritical, "UYARI")
                End If
            End If
        End If
        ' The PassWord object is released once its results are copied into globals. DemoKontrol
        ' then acts on DemoBoolean.
        Pasword = Nothing
        DemoKontrol()

        Dim Frm As Form = New Disiplin.Frm00Giris
        Frm.ShowDialog()

        ' After the entry dialog closes, an empty OkulTürü forces the school-type dialog.
        ' KurumBilgiAl is then reread so later menu choices see the new type.
        If OkulTürü = "" Then
            Dim frmOkulTürü As Form = New Disiplin.Frm000OkulTürü
            frmOkulTürü.ShowDialog()
            Call KurumBilgiAl()
        End If
    End Sub
    Public Sub GrafikCiz()
        ' Clearing the points first keeps repeated calls from Activated from stacking duplicate
        ' bars.
        Chart1.Series(0).Points.Clear()
        With Chart1.Series(0)
            .IsValueShownAsLabel = True
            .LabelBackColor = Color.Transparent
            .LabelBorderColor = Color.Transparent
            .Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold)
        End With
        With Chart1.Legends(0)
            .Title = "CEZA ALAN ÖĞRENCİ SAYILARI"
            .Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Bold)
        End With
        With Chart1.Series(0).Points
            .AddXY("SÖZLÜ OLARAK UYARMA", GrafikCezaSay("SÖZLÜ OLARAK UYARMA").ToString)
            ' The written-warning bar counts rows whose yaziliuyari column is ALDI, not rows whose
            ' verilenceza matches. Each count is passed to AddXY as a string.
            .AddXY("YAZILI OLARAK UYARMA", GrafikYazılıUyarıSay("ALDI").ToString)
            .AddXY("TOPLUM HİZMETİ", GrafikCezaSay("TOPLUM HİZMETİ").ToString)
            .AddXY("KINAMA", GrafikCezaSay("KINAMA").ToString)
            .AddXY("OKULDAN KISA SÜRELİ UZAKLAŞTIRMA", GrafikCezaSay("OKULDAN KISA SÜRELİ UZAKLAŞTIRMA").ToString)
            .AddXY("OKUL DEĞİŞTİRME", GrafikCezaSay("OKUL DEĞİŞTİRME").ToString)
            .AddXY("ÖRGÜN EĞİTİM DIŞINA ÇIKARMA", GrafikCezaSay("ÖRGÜN EĞİTİM DIŞINA ÇIKARMA").ToString)

        End With
    End Sub
    Public Function GrafikCezaSay(ByVal xCezaAdi As String) As Double
        GrafikCezaSay = 0
        Dim Adet As Integer = 0
        ' Single quotes are doubled so a name such as O'K becomes O''K inside the SQL literal.
        ' Only rows for the current ÖgretimYılı are counted.
        Dim SorguCumlesi As String = "SELECT COUNT(*) FROM olayÖgrenciler where verilenceza='" & Replace(xCezaAdi, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs1 = New ADODB.Recordset
        rs1.Open(SorguCumlesi, conn, ADODB.CursorTypeEnum.adOpenDynamic,
                 ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdUnspecified)
        ' COUNT(*) always returns one row, so Fields(0) holds the total, including 0 when nothing
        ' matches.
        Adet += rs1.Fields(0).Value
        rs1.Close()
        ' rs1 is shared state, so it is closed and released before another count reuses it.
        rs1 = Nothing
        GrafikCezaSay = Adet
    End Function
    Public Function GrafikYazılıUyarıSay(ByVal xCezaAdi As String) As Double
        GrafikYazılıUyarıSay = 0
        Dim Adet As Integer = 0
        ' Same query as GrafikCezaSay, but filtering on the yaziliuyari column instead of
        ' verilenceza.
        Dim SorguCumlesi As String = "SELECT COUNT(*) FROM olayÖgrenciler where yaziliuyari='" & Replace(xCezaAdi, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs1 = New ADODB.Recordset
        rs1.Open(SorguCumlesi, conn, ADODB.CursorTypeEnum.adOpenDynamic,
                 ADODB.LockTypeEnum.adLockOptimistic, ADODB.CommandTypeEnum.adCmdUnspecified)
        Adet += rs1.Fields(0).Value
        rs1.Close()
        rs1 = Nothing
        GrafikYazılıUyarıSay = Adet
    End Function
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Frm As Form = New Frm01Genelbilgiler
        Frm.ShowDialog()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Dim Frm As Form = New Disiplin.Frm02Ögrenciler
        Frm.ShowDialog()
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim Frm As Form = New Frm03OlayGirisi
        Frm.ShowDialog()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' The form is chosen by exact text. Any value other than LİSE or ORTAOKUL, including
        ' empty, only shows the warning.
        If OkulTürü = "LİSE" Then
            Dim Frm As Form = New Frm04OlayögrenciEkle
            Frm.ShowDialog()
        ElseIf OkulTürü = "ORTAOKUL" Then
            Dim Frm As Form = New Frm04OlayÖgrenciEkleOrta
            Frm.ShowDialog()

        Else
            MsgBox("OKUL TÜRÜ BELLİ DEĞİLDİ.", vbCritical + vbOKOnly, "UYARI")
            Exit Sub
        End If
    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim Frm As Form = New Frm05ifadeTutanaklari
        Frm.ShowDialog()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim Frm As Form = New Frm06CagriPusulasi
        Frm.ShowDialog()
    End Sub
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' The decision form follows the same school-type rule as Button4_Click.
        If OkulTürü = "LİSE" Then
            Dim Frm As Form = New Frm07KararLise2
            Frm.ShowDialog()
        ElseIf OkulTürü = "ORTAOKUL" Then
            Dim Frm As Form = New Frm07KararOrta2
            Frm.ShowDialog()

        Else
            MsgBox("OKUL TÜRÜ BELLİ DEĞİLDİ.", vbCritical + vbOKOnly, "UYARI")
            Exit Sub
        End If
    End Sub
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        Dim Frm As Form = New Frm08CezaTabligati
        Frm.ShowDialog()
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        Dim Frm As Form = New Frm09DavranisPuaniGirisi
        Frm.ShowDialog()
    End Sub
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Dim Frm As Form = New Frm10DavranisPuaniCizelge
        Frm.ShowDialog()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Dim Frm As Form = New Frm11Cezaistatistik
        Frm.ShowDialog()
    End Sub
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Dim Frm As Form = New Disiplin.Frm12CezaAlanlar
        Frm.ShowDialog()
    End Sub
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Dim Frm As Form = New Frm13YönetmelikMaddeleri
        Frm.ShowDialog()
    End Sub
    ''' <summary>
    ''' Despite its name, this handler is wired to Button17.Click.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Dim Frm As Form = New Frm14Dizipusulasi
        Frm.ShowDialog()
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        Dim Frm As Form = New Disiplin.Frm15Yedekleme
        Frm.ShowDialog()
    End Sub
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Dim Frm As Form = New Disiplin.Frm16GeriYükleme
        Frm.ShowDialog()
    End Sub
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim Frm As Form = New Frm17Hakkinda
        Frm.ShowDialog()
    End Sub
    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles Label4.Click
        ' Any error raised while opening the link is silently ignored.
        On Error Resume Next
        Dim sAdressWeb As String
        sAdressWeb = "http://www.vendor.example/"
        Call BelgeAç(sAdressWeb)
    End Sub
    Private Sub AnaFrm_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        ' The chart is redrawn whenever the form regains focus, for example after a modal child
        ' dialog closes, so new penalty records appear.
        GrafikCiz()
    End Sub
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim Frm As Form = New Disiplin.Frm06YaziliUyari
        Frm.ShowDialog()
    End Sub

    ''' <summary>
    ''' Despite its name, this handler runs on Button24.Click.
    ''' </summary>
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button24.Click
        Dim Frm As Form = New Disiplin.Frm18Lisans
        Frm.ShowDialog()
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        Dim Frm As Form = New Disiplin.Frm10yaptırımSilme
        Frm.ShowDialog()
    End Sub

    Private Sub Button7_Click_1(sender As Object, e As EventArgs) Handles Button7.Click
        Try
            Dim sAdressWeb As String
            sAdressWeb = "https://www.youtube.com/playlist?list=PLACEHOLDER_PLAYLIST_ID"
            Call BelgeAç(sAdressWeb)
        Catch ex As Exception
            ' Unlike Label4_Click, a failure here is passed to RealHata with the legacy Err number
            ' and description.
            Call RealHata(Err.Number, Err.Description)
        End Try
    End Sub
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Dim Frm As Form = New Disiplin.Frm19SeneBasiSonuKarar
        Frm.ShowDialog()
    End Sub
End Class
