' Main window of the disciplinary program. On load it sets the database path and passwords, copies
' rows between the student tables, connects, and checks the tables. It then loads institution
' details, shows the build time, draws the penalty chart and runs the license check, whose only
' result is DemoBoolean, before DemoKontrol and the login dialog. The chart comes from GrafikCiz,
' which calls GrafikCezaSay and GrafikYazılıUyarıSay to count olayÖgrenciler rows for the current
' ÖgretimYılı through the shared conn and rs1. Each menu button opens one child form modally.
Imports ADODB
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Windows
Imports PswNET.MyTools
Imports Disiplin.dsp_Modül
Imports Disiplin.Module_Pasword

Public Class AnaFrm

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Clipboard.Clear()
        ' mdbYolu and VTsifre are module fields and must be set before the table copy and Baglan
        ' below, which both need them.
        mdbYolu = Application.StartupPath & "\dsp.mdb"
        YöneticiSifre = "<ADMIN_PASSWORD>"  ' MDB dosyasının şifresi
        VTsifre = "<MDB_PASSWORD>"  ' MDB dosyasının şifresi


        ' The copy is handed the file path and password itself and runs before Baglan.
        DatabaseTableCopy.TabloyuIkiSutundanBiriDoluKopyala(mdbYolu, VTsifre, "Ögrenciler", "OlayÖgrenciler", "yaziliuyari", "olaykodu")

        ' Baglan must run before GrafikCiz, whose count queries use conn.
        Baglan()  ' Programı Çalıştırdığımızda Baglanti yapacak 
        TablolarınKontrolü() ' tabloların eksik alanları olusturuluyor.
        KurumBilgiAl()  ' Kurum bilgilerini alıyoruz.
        LblOkulAdi.Text = OkulAdı
        ' The title uses values filled by KurumBilgiAl, so it must come after that call.
        Me.Text = TurkceYap(KurulAdı) & " PROGRAMI - " & OkulAdı & " (" & ÖgretimYılı & ")"

        ' sTarih keeps this fixed text only when Disiplin.exe is missing from the startup folder.
        ' Otherwise it is replaced by the file's last write time, converted to text implicitly.
        Dim sTarih As String = "13.03.2023"
        Dim dosyakonumu As String = Application.StartupPath & "\Disiplin.exe"
        Dim dosyavarmi As Boolean = System.IO.File.Exists(dosyakonumu)

        If dosyavarmi = True Then
            sTarih = System.IO.File.GetLastWriteTime(dosyakonumu)
        End If
        Label2.Text = "Program Güncelleme Tarihi: " & vbNewLine & sTarih


        GrafikCiz()


        ' PROGRAM AÇILIŞI KONTROLÜ Lİ LİSANS FALAN... YAPILIYOR.
        '-------------------------------------------------------
        Pasword = New PassWord()
        ' All license fields are reset first so nothing from an earlier value survives.
        ' DemoBoolean starts False and is set True in one place only, when both license strings
        ' match.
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
        '--------- UİD Programı kayıtlı mı ?
        Dim yuid As String = Application.StartupPath & "\uid.lsn"
        UidKodu = Pasword.UidKodAl(yuid)
        ' An empty UidKodu from uid.lsn skips every check below, leaving DemoBoolean False.
        If UidKodu = "" Then
            DemoBoolean = False
        Else
            ' ----------- LİSANS KODU SÜRESİ KONTROLÜ 
            KRkodu = Mid(UidKodu, 1, 6)
            BTkodu = Mid(UidKodu, 8, 8)
            PrgKodu = Mid(UidKodu, 17, 9)
            '------------- Başlangıç Tarihi
            Pasword.BaşTarihAl(UidKodu, "DİSİPLİN")
            Pasword.SonKullanımKaydet(Application.StartupPath & "\sonkul.lsn")
            ' When TarihHatalı is set, no license file is read and DemoBoolean stays False.
            If Not Pasword.TarihHatalı Then
                ' Both license files are read with the same Lisans1Al method.
                Lisans1 = Pasword.Lisans1Al(Application.StartupPath & "\lsn1.lsn")
                Lisans2 = Pasword.Lisans1Al(Application.StartupPath & "\lsn2.lsn")
                Dim DogruL1 As String
                ' The expected license strings are derived from the institution and program parts
                ' of UidKodu. They are compared with the stored files at the end.
                DogruL1 = Pasword.DogrulamaKrm(KRkodu, "DİSİPLİN")
                Dim DogruL2 As String
                DogruL2 = Pasword.DogrulamaPrg(PrgKodu, "DİSİPLİN")

                LsnTarih = Pasword.LsnTarih
                SonkulTarih = Pasword.SonKulTarih
                ' Both values convert implicitly to Double. For example, LsnTarih 100 and
                ' SonkulTarih 10100 give fark 10000, which already meets the limit below.
                Dim fark As Double = SonkulTarih - LsnTarih

                ' On this branch only lsn1.lsn and lsn2.lsn are deleted. uid.lsn and sonkul.lsn
                ' stay in place.
                If fark >= 10000 Then
                    DemoBoolean = False
                    Pasword.LisansSil(Application.StartupPath & "\lsn1.lsn")
                    Pasword.LisansSil(Application.StartupPath & "\lsn2.lsn")
                    MsgBox("UİD (PROGRAM) KODUNUN SÜRESİ DOLMUŞ." & vbNewLine & vbNewLine & "YENİ UİD PROGRAM KODU ALMAK İÇİN PROGRAM SATICINIZ İLE İRTİBATA GEÇİNİZ.", MsgBoxStyle.Critical, "UYARI")

                Else
                    ' KurumKodu is compared with the first six characters of UidKodu. On a
                    ' mismatch all four license files are deleted and every field is cleared
                    ' again. A match falls through to the two-string comparison that alone can set
                    ' DemoBoolean.
                    If KurumKodu <> KRkodu Then
                        DemoBoolean = False
                        Pasword.LisansSil(Application.StartupPath & "\lsn1.lsn")
                        Pasword.LisansSil(Application.StartupPath & "\lsn2.lsn")
                        Pasword.LisansSil(Application.StartupPath & "\uid.lsn")
                        Pasword.LisansSil(Application.StartupPath & "\sonkul.lsn")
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
                        MsgBox("BAŞKA KURUMA AİT LİSANS KODLARINI KULLANMAZSINIZ. LİSANS KODLARINIZ SİLİNDİ." & vbNewLine & vbNewLine & "Program bir kurum için kullanılabilir.", MsgBoxStyle.Critical, "UYARI")
                    Else
                        '-----------------------------------
                        If Lisans1 = DogruL1 And Lisans2 = DogruL2 Then DemoBoolean = True
                    End If

                End If

            End If
        End If
        ' Pasword is released before DemoKontrol, so later code sees only the module fields set
        ' above.
        Pasword = Nothing
        DemoKontrol()

        ' ShowDialog inside Load blocks, so the main window appears only after the login dialog
        ' closes.
        Dim ForGiris As New Frm00Giris
        ForGiris.ShowDialog()

    End Sub

    ''' <summary>
    ''' Rebuilds the single series from scratch each time. It is called from Load and from every
    ''' Activated event.
    ''' </summary>
    Public Sub GrafikCiz()

        ' Without this Clear, each redraw would append another seven points to the old ones.
        Chart1.Series(0).Points.Clear() ' önceki grafiği temizledik.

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
            ' Counts come back as Double and are passed as strings, which the chart converts to Y
            ' values.
            .AddXY("SÖZLÜ OLARAK UYARMA", GrafikCezaSay("SÖZLÜ OLARAK UYARMA").ToString)
            ' This bar adds two separate counts, rows with yaziliuyari "ALDI" plus rows whose
            ' verilenceza is this penalty. For example, 3 + 2 shows 5, and a row matching both is
            ' counted twice.
            .AddXY("YAZILI OLARAK UYARMA", (GrafikYazılıUyarıSay("ALDI") + GrafikCezaSay("YAZILI OLARAK UYARMA")).ToString)
            .AddXY("TOPLUM HİZMETİ", GrafikCezaSay("TOPLUM HİZMETİ").ToString)
            .AddXY("KINAMA", GrafikCezaSay("KINAMA").ToString)
            .AddXY("OKULDAN KISA SÜRELİ UZAKLAŞTIRMA", GrafikCezaSay("OKULDAN KISA SÜRELİ UZAKLAŞTIRMA").ToString)
            .AddXY("OKUL DEĞİŞTİRME", GrafikCezaSay("OKUL DEĞİŞTİRME").ToString)
            .AddXY("ÖRGÜN EĞİTİM DIŞINA ÇIKARMA", GrafikCezaSay("ÖRGÜN EĞİTİM DIŞINA ÇIKARMA").ToString)
        End With


    End Sub

    ''' <summary>
    ''' Returns the number of olayÖgrenciler rows with the given verilenceza in the current
    ''' ÖgretimYılı.
    ''' </summary>
    Public Function GrafikCezaSay(ByVal xCezaAdi As String) As Double
        Dim sayi As Double = 0
        Dim toplam As Integer = 0
        ' The ? markers are positional, so the parameters must be appended in this same order; the
        ' names p1 and p2 do not bind them.
        Dim sSQL As String = "SELECT COUNT(*) FROM olayÖgrenciler where verilenceza=? and ögretimyılı=?"

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = sSQL
        cmd.Parameters.Append(cmd.CreateParameter("p1", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, xCezaAdi))
        ' Concatenating with "" turns a Nothing ÖgretimYılı into an empty string rather than
        ' passing Nothing.
        cmd.Parameters.Append(cmd.CreateParameter("p2", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, "" & ÖgretimYılı))

        rs1 = New Recordset
        ' rs1 is a shared module field that is replaced and set to Nothing here, so two counting
        ' calls must not overlap.
        rs1.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' COUNT(*) always yields exactly one row, even when nothing matches, so Fields(0) is safe
        ' to read. It gives 0 for no matches.
        toplam += rs1.Fields(0).Value
        rs1.Close()
        rs1 = Nothing


        sayi = toplam

        Return sayi
    End Function
    ''' <summary>
    ''' Same query shape as GrafikCezaSay, but it filters on the yaziliuyari column instead of
    ''' verilenceza.
    ''' </summary>
    Public Function GrafikYazılıUyarıSay(ByVal xCezaAdi As String) As Double
        Dim sayi As Double = 0
        Dim toplam As Integer = 0
        Dim sSQL As String = "SELECT COUNT(*) FROM olayÖgrenciler where yaziliuyari=? and ögretimyılı=?"

        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = sSQL
        cmd.Parameters.Append(cmd.CreateParameter("p1", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, xCezaAdi))
        cmd.Parameters.Append(cmd.CreateParameter("p2", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, "" & ÖgretimYılı))

        rs1 = New Recordset
        rs1.Open(cmd, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        toplam += rs1.Fields(0).Value
        rs1.Close()
        rs1 = Nothing


        sayi = toplam

        Return sayi
    End Function

    ''' <summary>
    ''' Every menu handler creates a fresh form and shows it modally. When it closes, the main form
    ''' is activated again and the chart is redrawn.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim FrmOptionGenel As New Frm01Genelbilgiler
        FrmOptionGenel.ShowDialog()
    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim FrmOptionÖgrenciler As New Frm02Ögrenciler
        FrmOptionÖgrenciler.ShowDialog()
    End Sub

    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim FrmOptionOlay As New Frm03OlayGirisi
        FrmOptionOlay.ShowDialog()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim FrmOption As New Frm04OlayögrenciEkle("", "")
        FrmOption.ShowDialog()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim FrmOption05 As New Frm05ifadeTutanaklari
        FrmOption05.ShowDialog()
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim FrmOption As New Frm06CagriPusulasi
        FrmOption.ShowDialog()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Dim FrmOption As New Frm07Karar
        FrmOption.ShowDialog()
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim FrmOption As New Frm08CezaTabligati
        FrmOption.ShowDialog()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim FrmOption As New Frm09DavranisPuaniGirisi
        FrmOption.ShowDialog()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim FrmOption As New Frm10DavranisPuaniCizelge
        FrmOption.ShowDialog()
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim FrmOption As New Frm11Cezaistatistik
        FrmOption.ShowDialog()
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Dim FrmOptionOgr As New Frm12CezaAlanlar
        FrmOptionOgr.ShowDialog()
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        Dim FrmOptionOgr As New Frm13YönetmelikMaddeleri
        FrmOptionOgr.ShowDialog()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        Dim FrmOptionOgr As New Frm14Dizipusulasi
        FrmOptionOgr.ShowDialog()
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        Dim FrmOption As New Frm15Yedekleme
        FrmOption.ShowDialog()
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Dim FrmOption As New Frm16GeriYükleme
        FrmOption.ShowDialog()
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        Dim FrmOption As New Frm17Hakkinda
        FrmOption.ShowDialog()
    End Sub

    ''' <summary>
    ''' On Error Resume Next silently ignores a failure to start the web page, for example when no
    ''' handler is registered.
    ''' </summary>
    Private Sub Label4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label4.Click
        On Error Resume Next
        Dim sUrl As String

        sUrl = "http://www.vendor-site.example/"

        System.Diagnostics.Process.Start(sUrl)

        Exit Sub

    End Sub

    ''' <summary>
    ''' Redrawing here picks up records added or changed in any child form once it closes.
    ''' </summary>
    Private Sub AnaFrm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        GrafikCiz()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim FrmOption As New Frm06YaziliUyari
        FrmOption.ShowDialog()
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Dim FrmOption As New Frm18Lisans
        FrmOption.ShowDialog()
    End Sub
End Class
