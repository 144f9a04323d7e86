Imports System.IO  'Klasör ve Dosya kopyala, varmı kontrol et
Module dsp_Modül
    ''' <summary>
    ''' The single connection that every database routine here uses. Baglan creates and opens it,
    ''' and BaglantıKapat closes it and sets it to Nothing. TabloSil does both and then calls Baglan
    ''' again, so code holding an older reference is left with a closed connection.
    ''' </summary>
    Public conn As ADODB.Connection
    ''' <summary>
    ''' KurumBilgiAl and the CezaMaddesi routines create rs with New, and TabloKontrol takes it from
    ''' OpenSchema. Each of them sets it back to Nothing when done, so these routines cannot run
    ''' while another of them still has rs open. rs2 follows the same pattern inside
    ''' KolonKontrolEt_Ekle.
    ''' </summary>
    Public rs As ADODB.Recordset, rs0 As New ADODB.Recordset, rs1 As New ADODB.Recordset, rs2 As New ADODB.Recordset  ' buraya global olarak yanlız ilk tanımlamayı yap sonra rs1=new
    ''' <summary>
    ''' Baglan sets mdbYolu to dsp.mdb in Application.StartupPath, and it becomes the Data Source of
    ''' conn.
    ''' </summary>
    Public mdbYolu As String, bClose As Boolean
    ''' <summary>
    ''' KurumBilgiAl fills these from the first genelbilgiler row, reading Null fields as "". If the
    ''' table has no rows they keep whatever they held, which is Nothing at start. OkulTürü equal to
    ''' "ORTAOKUL" switches the main form's buttons and KurulAdı. OkulAdı is the value
    ''' OkulAdiGüncelle writes into blank okul fields.
    ''' </summary>
    Public KurumKodu As String, il As String, ilçe As String, OkulAdı As String, Müdüradı As String, Antet As String, ResmiYazıKodu As String, Adres As String, TelNo As String, FaxNo As String, OkulTürü As String, UyariSayi As String
    ''' <summary>
    ''' KurulAdı is not a table field: KurumBilgiAl sets it to one of two fixed board names
    ''' depending on OkulTürü. The other names and their ünvan companions come field by field from
    ''' genelbilgiler.
    ''' </summary>
    Public KurulAdı As String, KurulBaşkanı As String, Üye1 As String, Üye2 As String, Üye3 As String, Üye4 As String, KurulBaşkanıünvan As String, Üye1ünvan As String, Üye2ünvan As String, Üye3ünvan As String, Üye4ünvan As String
    ''' <summary>
    ''' The substitute board members and their titles, read the same way from the Yedek columns of
    ''' genelbilgiler.
    ''' </summary>
    Public YedekKurulBaşkanı As String, YedekÜye1 As String, YedekÜye2 As String, YedekÜye3 As String, YedekÜye4 As String, YedekKurulBaşkanıünvan As String, YedekÜye1ünvan As String, YedekÜye2ünvan As String, YedekÜye3ünvan As String, YedekÜye4ünvan As String
    ''' <summary>
    ''' KurumBilgiAl reads this from genelbilgiler.ÖgretimYılı and shows it on
    ''' AnaFrm.LBLÖgretimYılı.
    ''' </summary>
    Public ÖgretimYılı As String
    ''' <summary>
    ''' Baglan sets both. VTsifre goes into the connection string as the Jet database password, so
    ''' it has to match the password of dsp.mdb or conn.Open fails.
    ''' </summary>
    Public YöneticiSifre As String, VTsifre As String
    ' The system fonts folder (C:\Windows\Fonts on Windows) where the PDFs' tahoma.ttf is read.
    Public FontKlasörü As String = Environment.GetFolderPath(Environment.SpecialFolder.Fonts)

    ''' <summary>
    ''' Opens a document or web address as Process.Start does on Windows. Mono's Process.Start can't
    ''' hand a file or an address to the desktop, so elsewhere xdg-open gets it, with "\" as "/".
    ''' </summary>
    Public Function BelgeAç(ByVal yol As String) As Process
        ' On Windows, Process.Start with a path goes through the shell, so the file opens in its
        ' associated program. The returned Process can be Nothing when no new process was started,
        ' so callers test it before use.
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then Return Process.Start(yol)
        ' xdg-open runs directly (UseShellExecute False), with the path in double quotes so that
        ' spaces stay inside one argument. Backslashes become slashes because paths here are built
        ' with "\". For example, StartupPath & "\rapor0.pdf" as "/opt/dsp\rapor0.pdf" goes out as
        ' "/opt/dsp/rapor0.pdf".
        Process.Start(New ProcessStartInfo("xdg-open", """" & yol.Replace("\", "/") & """") With {.UseShellExecute = False})
        ' Off Windows no Process comes back, even though a viewer was started.
        Return Nothing
    End Function

    ''' <summary>
    ''' Process.Start of a document written before, only so that its viewer can be closed (Kill)
    ''' before the file is written again. Off Windows no viewer holds the file, so nothing is opened
    ''' and no process comes back.
    ''' </summary>
    Public Function AçıkBelge(ByVal yol As String) As Process
        If Environment.OSVersion.Platform = PlatformID.Win32NT Then Return Process.Start(yol)
        ' Nothing means there is no viewer process to Kill, so a caller that kills the viewer has
        ' to test for Nothing first.
        Return Nothing
    End Function

    ' A Command on conn whose ? marks take these values as text, in the order given.
    Public Function SorguKomutu(ByVal xSorgu As String, ByVal ParamArray xDegerler() As String) As ADODB.Command
        ' Each call builds a new Command. Nothing is executed here; the caller runs it.
        Dim cmd As New ADODB.Command
        ' The Command is bound to the shared conn when it is built, so Baglan must already have
        ' opened it.
        cmd.ActiveConnection = conn
        cmd.CommandText = xSorgu
        ' Values are appended in the given order, and ADO with Jet fills the ? marks by position.
        ' The ParamArray order must therefore follow the order of the marks in xSorgu; the empty
        ' parameter names play no part.
        For Each xDeger As String In xDegerler
            ' & "" turns a Nothing value into "", so the Length call below cannot fail.
            Dim xMetin As String = xDeger & ""
            ' Every value is sent as Unicode text (adVarWChar). Its size is the text length but
            ' never below 1, so "Ali" gets 3 and "" gets 1.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, xMetin.Length), xMetin))
        Next
        ' The Command comes back unexecuted, with conn as its ActiveConnection.
        Return cmd
    End Function

    ' The first free document name beside the program, <ad>0.pdf, <ad>1.pdf, …: an old file is
    ' deleted, and one that a viewer still holds moves on to the next number.
    Public Function YeniBelgeYolu(ByVal ad As String) As String
        ' Counter for the number after ad. For example, ad "tutanak" tries tutanak0.pdf first,
        ' then tutanak1.pdf.
        Dim Sayac As Integer = 0
        Do
            Dim DosyaYolu As String = Application.StartupPath & "\" & ad & Sayac & ".pdf"
            Try
                ' A name with no file is returned at once, and an existing file is deleted first,
                ' so the caller always writes to a fresh file. Deleting a file that another
                ' program holds open throws, and the Catch moves on to the next number. With
                ' tutanak0.pdf open in a viewer and tutanak1.pdf absent, the result is
                ' tutanak1.pdf.
                If File.Exists(DosyaYolu) Then File.Delete(DosyaYolu)
                Return DosyaYolu
            Catch ex As Exception
                ' Any exception, not only a held file, advances the counter, and the loop ends
                ' only through Return.
                Sayac += 1
            End Try
        Loop
    End Function

    ''' <summary>
    ''' Shows the error number and name in a message box. The ByRef arguments are only read, never
    ''' changed.
    ''' </summary>
    Public Sub RealHata(ByRef HataNo As Double, ByRef HataAdi As String)
        MsgBox("HATA OLUŞTU: " & vbNewLine & "Hata kodu: " & HataNo & vbNewLine & "Hata Adı: " & HataAdi, MsgBoxStyle.MsgBoxHelp, "HATA UYARISI")
        If HataNo = 3705 Then 'rs okuyor sonra da rs.addnew diyor.BOF veya EOF true olduğunda rs=nothing yapıyorum,Addnew diyince kapandığı için newrecord açık oda hata veriyor rs=Nothing olunca başlıyor hataım
            ' Only code 3705 drops the shared rs, so the next routine starts with a new Recordset;
            ' other codes leave rs as it was.
            rs = Nothing
        End If
    End Sub

    Public Sub OkulAdiGüncelle()
        'genelbilgiler tablosunda okuladı alanına kayıt yapmadan önce Başka combobox kullanarak okuladı kaydediliyordu.bu yüzden eski kayıtlar boş
        'aşağıdaki update sql deyimleri eski kayıtları güncelliyor
        conn.Execute("UPDATE Ögrenciler SET okul='" & Replace(OkulAdı, "'", "''") & "' WHERE (okul IS NULL OR okul='')")
        ' The same fill, with the same quoting and the same blank-only condition, for
        ' OlayÖgrenciler.
        conn.Execute("UPDATE OlayÖgrenciler SET okul='" & Replace(OkulAdı, "'", "''") & "' WHERE (okul IS NULL OR okul='')")
    End Sub

    Public Sub Baglan()
        Dim sıfırla As Boolean = False
        ' Each call makes a new Connection. TabloSil closes the previous one before calling here.
        conn = New ADODB.Connection
        ' The database is always looked for beside the program, in Application.StartupPath.
        mdbYolu = Application.StartupPath & "\dsp.mdb"
        YöneticiSifre = "YOUR_ADMIN_PASSWORD"
        VTsifre = "YOUR_DB_PASSWORD"
        ' The Jet 4.0 OLE DB provider opens the .mdb with VTsifre as its database password. A
        ' missing file or a wrong password comes out of Open as an exception.
        conn.Open("Provider=Microsoft.Jet.OLEDB.4.0;Jet OLEDB:Database Password= " & VTsifre & " ;Data Source=" & mdbYolu, , )
    End Sub
    Public Sub KurumBilgiAl()
        ' Opens the whole settings table but uses only its first row.
        rs = New ADODB.Recordset
        ' Uses a dynamic cursor with optimistic locking, although this routine only reads.
        rs.Open("Select * from genelbilgiler", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' EOF and BOF both true means no rows. In that case neither the globals nor AnaFrm are
        ' touched, and rs is still closed below.
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            ' & "" turns Null fields into "", so after a read none of these strings is Nothing.
            KurumKodu = rs.Fields("kurumkodu").Value & ""
            il = rs.Fields("il").Value & ""
            ilçe = rs.Fields("ilçe").Value & ""
            OkulAdı = rs.Fields("OkulAdı").Value & ""
            Müdüradı = rs.Fields("Müdüradı").Value & ""
            ÖgretimYılı = rs.Fields("ÖgretimYılı").Value & ""
            Antet = rs.Fields("Antet").Value & ""
            ResmiYazıKodu = rs.Fields("ResmiYazıKodu").Value & ""
            Adres = rs.Fields("adres").Value & ""
            TelNo = rs.Fields("telno").Value & ""
            FaxNo = rs.Fields("faxno").Value & ""
            OkulTürü = rs.Fields("okultürü").Value & ""
            UyariSayi = rs.Fields("uyarisayi").Value & ""
            KurulBaşkanı = rs.Fields("KurulBaşkanı").Value & ""
            Üye1 = rs.Fields("Üye1").Value & ""
            Üye2 = rs.Fields("Üye2").Value & ""
            Üye3 = rs.Fields("Üye3").Value & ""
            Üye4 = rs.Fields("Üye4").Value & ""
            KurulBaşkanıünvan = rs.Fields("KurulBaşkanıünvan").Value & ""
            Üye1ünvan = rs.Fields("Üye1ünvan").Value & ""
            Üye2ünvan = rs.Fields("Üye2ünvan").Value & ""
            Üye3ünvan = rs.Fields("Üye3ünvan").Value & ""
            Üye4ünvan = rs.Fields("Üye4ünvan").Value & ""
            YedekKurulBaşkanı = rs.Fields("YedekKurulBaşkanı").Value & ""
            YedekÜye1 = rs.Fields("YedekÜye1").Value & ""
            YedekÜye2 = rs.Fields("YedekÜye2").Value & ""
            YedekÜye3 = rs.Fields("YedekÜye3").Value & ""
            YedekÜye4 = rs.Fields("YedekÜye4").Value & ""
            YedekKurulBaşkanıünvan = rs.Fields("YedekKurulBaşkanıünvan").Value & ""
            YedekÜye1ünvan = rs.Fields("YedekÜye1ünvan").Value & ""
            YedekÜye2ünvan = rs.Fields("YedekÜye2ünvan").Value & ""
            YedekÜye3ünvan = rs.Fields("YedekÜye3ünvan").Value & ""
            YedekÜye4ünvan = rs.Fields("YedekÜye4ünvan").Value & ""
            ' These are the defaults for any school type other than ORTAOKUL: Button10, 12 and 13
            ' shown, Button18 hidden, and the board name set here.
            KurulAdı = "Ödül ve Disiplin"
            AnaFrm.Button10.Visible = True
            AnaFrm.Button12.Visible = True
            AnaFrm.Button13.Visible = True
            AnaFrm.Button18.Visible = False
            ' Only the stored text "ORTAOKUL" flips the four buttons and the board name. A value
            ' such as "LİSE" keeps the defaults, with KurulAdı "Ödül ve Disiplin".
            If OkulTürü = "ORTAOKUL" Then
                AnaFrm.Button10.Visible = False
                AnaFrm.Button12.Visible = False
                AnaFrm.Button13.Visible = False
                AnaFrm.Button18.Visible = True
                KurulAdı = "Öğrenci Davranışlarını Değerlendirme"
            End If
            AnaFrm.Text = "DİSİPLİN PROGRAMI"
            AnaFrm.LBLÖgretimYılı.Text = ÖgretimYılı
            AnaFrm.LblOkulAdi.Text = OkulAdı
        End If
        ' Closing and clearing the shared rs lets the next routine create its own, whether or not
        ' a row was read.
        rs.Close()
        rs = Nothing
    End Sub
    ''' <summary>
    ''' Maps one character code to an upper-case code. Seven fixed codes are swapped for their
    ''' partners first, then the a to z range drops by 32. Every other code, upper-case ones
    ''' included, comes back unchanged.
    ''' </summary>
    Public Function trkBuyuk(ByVal key As Integer) As Integer
        'Yazılan yazıyı (tamamı) büyük harfe çevirir.fonksiyon yaklaşık 3 sn alıyormuş (32 mb)
        If key = 231 Then  'yani küçük i kodu da 199 imiş Chr(199) ile test et
            key = 199
        ElseIf key = 254 Then   'yani SHIFT-Ç 222 kodu ile aynı imiş
            key = 222
        ElseIf key = 240 Then
            key = 208
        ElseIf key = 252 Then
            key = 220
        ElseIf key = 253 Then
            key = 73
        ElseIf key = Asc("i") Then
            key = 221
        ElseIf key = 246 Then
            key = 214
        ElseIf key > 96 And key < 123 Then
            key = key - 32
        ElseIf key > 64 And key < 91 Or key = 199 Or key = 222 Or key = 208 Or key = 220 Or key = 73 Or key = 221 Or key = 214 Then
        Else

        End If
        Return key
    End Function

    ''' <summary>
    ''' Upper-cases a whole string by Turkish rules (i to İ, ı to I) whatever the machine's code
    ''' page (trkBuyuk's codes hold only on a Turkish one). An empty string returns an empty string.
    ''' </summary>
    Public Function TurkceYap(ByVal Mmetin As String)
        ' & "" turns Nothing into an empty string, and the tr-TR culture turns "istanbul ılıca"
        ' into "İSTANBUL ILICA". The function has no As clause, so its result is typed Object.
        Return (Mmetin & "").ToUpper(New Globalization.CultureInfo("tr-TR"))
    End Function
    Public Sub BaglantıKapat()
        ' After this conn is Nothing, and any database routine here needs Baglan to run again
        ' first.
        conn.Close()
        conn = Nothing
    End Sub
    Public Sub TabloSil(ByRef Ad As String)
        ' Ad goes into the DROP statement unquoted and the table is dropped at once. A missing
        ' table makes Execute throw before the reconnect below.
        conn.Execute("Drop TABLE " & Ad)
        ' conn is closed and Baglan opens a new one, so recordsets or commands tied to the old
        ' connection cannot be used afterwards.
        conn.Close()
        conn = Nothing : Baglan()
    End Sub
    Public Function TabloKontrol(ByRef Ad As String) As Boolean
        ' Starts False and becomes True only on a matching row.
        TabloKontrol = False
        ' adSchemaTables returns one row per table the database knows, with the name in
        ' TABLE_NAME; this takes over the shared rs.
        rs = conn.OpenSchema(ADODB.SchemaEnum.adSchemaTables)
        Do While rs.EOF = False
            ' A match ends the scan at once. With no match the loop runs to EOF and the result
            ' stays False.
            If rs.Fields("TABLE_NAME").Value = Ad Then
                TabloKontrol = True
                Exit Do
            End If
            rs.MoveNext()
        Loop
        ' The shared rs is closed and cleared in both cases.
        rs.Close()
        rs = Nothing
        Return TabloKontrol
    End Function
    ''' <summary>
    ''' Makes sure TabloAdi has a column KolonAdi and that it is Text. If Olaylar lacks yer, this
    ''' runs "alter table Olaylar add yer Text" and then "ALTER TABLE Olaylar ALTER COLUMN yer
    ''' text"; if yer is present, only the second runs. The table must already exist, so
    ''' TablolarınKontrolü creates it first.
    ''' </summary>
    Public Sub KolonKontrolEt_Ekle(ByRef Baglantiadi As ADODB.Connection, ByRef TabloAdi As String, ByRef KolonAdi As String)
        Dim kolonvar As Boolean = False, SQLstr As String = "", SQLstr0 As String = ""
        kolonvar = False
        ' Opening the whole table is only a way to read its Fields collection; no row values are
        ' used.
        SQLstr0 = "select * from " & TabloAdi
        rs2 = New ADODB.Recordset
        rs2.Open(SQLstr0, Baglantiadi, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        For t As Integer = 0 To rs2.Fields.Count - 1
            ' Field names are compared with KolonAdi as given, and the first match ends the
            ' search.
            If rs2.Fields(t).Name = KolonAdi Then kolonvar = True : Exit For
        Next
        ' The recordset is released before the ALTER statements, which change the table it had
        ' open.
        rs2.Close()
        rs2 = Nothing
        ' Columns are read through Baglantiadi but added and altered through conn. Every call
        ' shown passes conn, so both are the same connection.
        If kolonvar = False Then
            SQLstr = "alter table " & TabloAdi & " add " & KolonAdi & " Text"
            conn.Execute(SQLstr)
        End If
        ' The ALTER COLUMN runs whether the column was just added or already existed, so each call
        ' sets the column's type to Text again.
        SQLstr = "ALTER TABLE " & TabloAdi & " ALTER COLUMN " & KolonAdi & " text" 'ACCESS VERSİYON FARKLI DĞÝŞTİRME ADIMI İÇİN GERKLİ
        conn.Execute(SQLstr)
    End Sub
    Public Sub CezaMaddesiOkulTürüEkle()
        Dim selstr As String
        selstr = "Select * from cezamaddeleri"
        ' Gives every article row without a school type the type LİSE. The ORTAOKUL filter in
        ' CezaMaddesiYükleORTA then sees only rows stored for that type.
        rs = New ADODB.Recordset
        rs.Open(selstr, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                ' Null and "" both count as empty. Each such row is written on its own with
                ' rs.Update before the cursor moves on, and rows that already have a type are left
                ' alone.
                If (rs.Fields("okultürü").Value & "") = "" Then rs.Fields("okultürü").Value = "LİSE" : rs.Update()
                rs.MoveNext()
            Loop
        End If
        ' An empty table skips the loop, and the shared rs is released in either case.
        rs.Close()
        rs = Nothing
    End Sub
    Public Sub CezaMaddesiYükleORTA()
        Dim selstr As String
        ' Only ORTAOKUL rows are read, so LİSE and other types do not count toward the check
        ' below.
        selstr = "Select * from cezamaddeleri WHERE okultürü='ORTAOKUL'"
        rs = New ADODB.Recordset
        rs.Open(selstr, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The 43 rows below are written only when no ORTAOKUL row exists. If even one exists,
        ' nothing is added or changed, so a second run never doubles the list and a partial set
        ' stays as it is.
        If rs.EOF And rs.BOF Then
            ' Each AddNew, field assignment and Update writes one row right away, and sıra gets no
            ' value. Rows 55.a.1 to 55.a.10 carry the ceza UYARMA.
            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "UYARMA"
            rs.Fields("madde").Value = "55.a.1"
            rs.Fields("açıklama").Value = "Derse ve diğer etkinliklere vaktinde gelmemek ve geçerli bir neden olmaksızın bu davranışı tekrar etmek"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "UYARMA"
            rs.Fields("madde").Value = "55.a.2"
            rs.Fields("açıklama").Value = "Okula özürsüz devamsızlığını, özür bildirim formu ya da raporla belgelendirmemek, bunu alışkanlık hâline getirmek, okul yönetimi tarafından verilen izin süresini özürsüz uzatmak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "UYARMA"
            rs.Fields("madde").Value = "55.a.3"
            rs.Fields("açıklama").Value = "Yatılı bölge ortaokullarında öğrenci dolaplarını amacı dışında kullanmak, yasaklanmış malzemeyi dolapta bulundurmak ve yönetime bilgi vermeden dolabını başka arkadaşına devretmek"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "UYARMA"
            rs.Fields("madde").Value = "55.a.4"
            rs.Fields("açıklama").Value = "Okula, yönetimce yasaklanmış malzeme getirmek ve bunları kullanmak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "UYARMA"
            rs.Fields("madde").Value = "55.a.5"
            rs.Fields("açıklama").Value = "Yalan söylemek"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "UYARMA"
            rs.Fields("madde").Value = "55.a.6"
            rs.Fields("açıklama").Value = "Duvarları, sıraları ve okul çevresini kirletmek"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "UYARMA"
            rs.Fields("madde").Value = "55.a.7"
            rs.Fields("açıklama").Value = " Görgü kurallarına uymamak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "UYARMA"
            rs.Fields("madde").Value = "55.a.8"
            rs.Fields("açıklama").Value = "Okul kütüphanesinden veya laboratuvarlardan aldığı kitap, araç, gereç ve malzemeyi zamanında teslim etmemek veya geri vermemek"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "UYARMA"
            rs.Fields("madde").Value = "55.a.9"
            ' This row and 55.c.17 hold only a bracketed note in açıklama, which keeps the article
            ' numbering without gaps.
            rs.Fields("açıklama").Value = "(Mülga:RG-14 / 10 / 2023 - 32339)"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "UYARMA"
            rs.Fields("madde").Value = "55.a.10"
            rs.Fields("açıklama").Value = "(Ek:RG-10 / 7 / 2019 - 30827) Kılık ve kıyafetle ilgili kurallara uymamak"
            rs.Update()

            ' Rows 55.b.1 to 55.b.15 carry the ceza KINAMA.
            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "KINAMA"
            rs.Fields("madde").Value = "55.b.1"
            rs.Fields("açıklama").Value = "Yöneticilere, öğretmenlere, görevlilere ve arkadaşlarına kaba ve saygısız davranmak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "KINAMA"
            rs.Fields("madde").Value = "55.b.2"
            rs.Fields("açıklama").Value = "Okulun kurallarını dikkate almayarak kuralları ve ders ortamını bozmak, ders ve ders dışı etkinliklerin yapılmasını engellemek"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "KINAMA"
            rs.Fields("madde").Value = "55.b.3"
            rs.Fields("açıklama").Value = "Okul yönetimini yanlış bilgilendirmek, yalan söylemeyi alışkanlık hâline getirmek"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "KINAMA"
            rs.Fields("madde").Value = "55.b.4"
            rs.Fields("açıklama").Value = "Okulda bulunduğu hâlde törenlere özürsüz olarak katılmamak ve törenlerde uygun olmayan davranışlarda bulunmak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "KINAMA"
            rs.Fields("madde").Value = "55.b.5"
            rs.Fields("açıklama").Value = "Okulda ya da okul dışında sigara içmek"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "KINAMA"
            rs.Fields("madde").Value = "55.b.6"
            rs.Fields("açıklama").Value = "Resmî evrakta değişiklik yapmak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "KINAMA"
            rs.Fields("madde").Value = "55.b.7"
            rs.Fields("açıklama").Value = "Okulda kavga etmek"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "KINAMA"
            rs.Fields("madde").Value = "55.b.8"
            rs.Fields("açıklama").Value = "(Değişik:RG-14 / 10 / 2023 - 32339) Sınıfta cep telefonu kullanmak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "KINAMA"
            rs.Fields("madde").Value = "55.b.9"
            rs.Fields("açıklama").Value = "Başkasının malını haberi olmadan almak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "KINAMA"
            rs.Fields("madde").Value = "55.b.10"
            rs.Fields("açıklama").Value = "Okulun ve öğrencilerin eşya, araç ve gerecine kasıtlı olarak zarar vermek"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "KINAMA"
            rs.Fields("madde").Value = "55.b.11"
            rs.Fields("açıklama").Value = "(Değişik:RG-10 / 7 / 2019 - 30827) Kılık ve kıyafetle ilgili kurallara uymamakta ısrar etmek"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "KINAMA"
            rs.Fields("madde").Value = "55.b.12"
            rs.Fields("açıklama").Value = "Okul ile ilgili mekân ve malzemeyi izinsiz ve eğitimin amaçları dışında kullanmak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "KINAMA"
            rs.Fields("madde").Value = "55.b.13"
            rs.Fields("açıklama").Value = "Yatılı bölge ortaokullarında, izinsiz olarak okulu terk etmek ve gece dışarıda kalmak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "KINAMA"
            rs.Fields("madde").Value = "55.b.14"
            rs.Fields("açıklama").Value = "Sınavda kopya çekmek veya kopya vermek"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "KINAMA"
            rs.Fields("madde").Value = "55.b.15"
            rs.Fields("açıklama").Value = "(Ek:RG-14 / 10 / 2023 - 32339) Diğer öğrencilerin sosyal veya duygusal gelişimlerini, akran ve arkadaşlık ilişkilerini olumsuz yönde etkileyecek davranışları alışkanlık hâline getirmek."
            rs.Update()
            '-------------------------------1.cumle küçük harf üstten, 1sonra büyük-------------------------------------------------------
            rs.AddNew()
            ' Rows 55.c.1 to 55.c.18 carry the ceza OKUL DEĞİŞTİRME, which completes 10 + 15 + 18
            ' = 43 rows.
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "OKUL DEĞİŞTİRME"
            rs.Fields("madde").Value = "55.c.1"
            rs.Fields("açıklama").Value = "Anayasanın başlangıcında belirtilen temel ilkelere dayalı millî, demokratik, lâik, sosyal ve hukuk devleti niteliklerine aykırı davranışlarda bulunmak veya başkalarını da bu tür davranışlara zorlamak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "OKUL DEĞİŞTİRME"
            rs.Fields("madde").Value = "55.c.2"
            rs.Fields("açıklama").Value = "Sarkıntılık, hakaret, iftira, tehdit ve taciz etmek veya başkalarını bu gibi davranışlara kışkırtmak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "OKUL DEĞİŞTİRME"
            rs.Fields("madde").Value = "55.c.3"
            rs.Fields("açıklama").Value = "Okula yaralayıcı, öldürücü aletler getirmek ve bunları bulundurmak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "OKUL DEĞİŞTİRME"
            rs.Fields("madde").Value = "55.c.4"
            rs.Fields("açıklama").Value = "Okul ve çevresinde kasıtlı olarak yangın çıkarmak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "OKUL DEĞİŞTİRME"
            rs.Fields("madde").Value = "55.c.5"
            rs.Fields("açıklama").Value = "Okul ile ilgili mekân ve malzemeyi izinsiz ve eğitim amaçları dışında kullanmayı alışkanlık hâline getirmek"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "OKUL DEĞİŞTİRME"
            rs.Fields("madde").Value = "55.c.6"
            rs.Fields("açıklama").Value = "Okul içinde ve dışında; siyasi parti ve sendikaların propagandasını yapmak ve bunlarla ilgili eylemlere katılmak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "OKUL DEĞİŞTİRME"
            rs.Fields("madde").Value = "55.c.7"
            rs.Fields("açıklama").Value = "Herhangi bir kurum ve örgüt adına yardım ve para toplamak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "OKUL DEĞİŞTİRME"
            rs.Fields("madde").Value = "55.c.8"
            rs.Fields("açıklama").Value = "Kişi veya grupları dil, ırk, cinsiyet, siyasi düşünce ve inançlarına göre ayırmak, kınamak, kötülemek ve bu tür eylemlere katılmak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "OKUL DEĞİŞTİRME"
            rs.Fields("madde").Value = "55.c.9"
            rs.Fields("açıklama").Value = "Başkasının malına zarar vermek, haberi olmadan almayı alışkanlık hâline getirmek"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "OKUL DEĞİŞTİRME"
            rs.Fields("madde").Value = "55.c.10"
            rs.Fields("açıklama").Value = "Okulun bina, eklenti ve donanımlarını, taşınır ve taşınmaz mallarını kasıtlı olarak tahrip etmeyi alışkanlık hâline getirmek"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "OKUL DEĞİŞTİRME"
            rs.Fields("madde").Value = "55.c.11"
            rs.Fields("açıklama").Value = "Okula, derslere, sınavlara girilmesine, derslerin ve sınavların sağlıklı yapılmasına engel olmak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "OKUL DEĞİŞTİRME"
            rs.Fields("madde").Value = "55.c.12"
            rs.Fields("açıklama").Value = "Okul içinde ve dışında okul yöneticilerine, öğretmenlere ve diğer personele ve arkadaşlarına şiddet uygulamak ve saldırıda bulunmak, bu gibi hareketleri düzenlemek veya kışkırtmak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "OKUL DEĞİŞTİRME"
            rs.Fields("madde").Value = "55.c.13"
            rs.Fields("açıklama").Value = "Yatılı bölge ortaokullarında, gece izinsiz olarak dışarıda kalmayı alışkanlık hâline getirmek"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "OKUL DEĞİŞTİRME"
            rs.Fields("madde").Value = "55.c.14"
            rs.Fields("açıklama").Value = "Okul ile ilişiği olmayan kişileri okulda veya okula ait yerlerde barındırmak"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "OKUL DEĞİŞTİRME"
            rs.Fields("madde").Value = "55.c.15"
            rs.Fields("açıklama").Value = "Kendi yerine başkasının sınava girmesini sağlamak, başkasının yerine sınava girmek"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "OKUL DEĞİŞTİRME"
            rs.Fields("madde").Value = "55.c.16"
            rs.Fields("açıklama").Value = "Alkol veya bağımlılık yapan maddeleri kullanmak veya başkalarını kullanmaya teşvik etmek"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "OKUL DEĞİŞTİRME"
            rs.Fields("madde").Value = "55.c.17"
            rs.Fields("açıklama").Value = "(Mülga:RG-10 / 7 / 2019 - 30827)"
            rs.Update()

            rs.AddNew()
            rs.Fields("okultürü").Value = "ORTAOKUL"
            rs.Fields("ceza").Value = "OKUL DEĞİŞTİRME"
            rs.Fields("madde").Value = "55.c.18"
            rs.Fields("açıklama").Value = "(Ek:RG-14 / 10 / 2023 - 32339) Okul personeli ve öğrencileriyle ilgili dijital araçlar ya da sosyal medya kanalıyla kişilik haklarını ihlal edecek şekilde ses ya da görüntü kaydetmek veya yayımlamak"
            rs.Update()


        End If
        ' Reached both after the inserts and when rows already existed; the shared rs is released
        ' either way.
        rs.Close()
        rs = Nothing
    End Sub

    Public Sub TablolarınKontrolü()
        ' Each block below follows the same order: TabloKontrol, then CREATE TABLE with a single
        ' sıra Text column if the table is missing, then KolonKontrolEt_Ekle for each column. The
        ' create has to come first because the column check opens the table with a SELECT. On a
        ' complete database this adds nothing but still sets every listed column to Text.
        Dim tbAdı As String = ""
        tbAdı = "Genelbilgiler"
        If TabloKontrol(tbAdı) = False Then
            ' A new table starts with sıra only; every other column comes from the calls that
            ' follow, in the listed order.
            conn.Execute("Create TABLE " & tbAdı & " (sıra Text)")
        End If
        KolonKontrolEt_Ekle(conn, tbAdı, "kurumkodu")
        KolonKontrolEt_Ekle(conn, tbAdı, "il")
        KolonKontrolEt_Ekle(conn, tbAdı, "ilçe")
        KolonKontrolEt_Ekle(conn, tbAdı, "OkulAdı")
        KolonKontrolEt_Ekle(conn, tbAdı, "Müdüradı")
        KolonKontrolEt_Ekle(conn, tbAdı, "ÖgretimYılı")
        KolonKontrolEt_Ekle(conn, tbAdı, "Antet")
        KolonKontrolEt_Ekle(conn, tbAdı, "ResmiYazıKodu")
        KolonKontrolEt_Ekle(conn, tbAdı, "adres")
        KolonKontrolEt_Ekle(conn, tbAdı, "telno")
        KolonKontrolEt_Ekle(conn, tbAdı, "faxno")
        KolonKontrolEt_Ekle(conn, tbAdı, "okultürü")
        KolonKontrolEt_Ekle(conn, tbAdı, "uyarisayi")
        KolonKontrolEt_Ekle(conn, tbAdı, "KurulBaşkanı")
        KolonKontrolEt_Ekle(conn, tbAdı, "Üye1")
        KolonKontrolEt_Ekle(conn, tbAdı, "Üye2")
        KolonKontrolEt_Ekle(conn, tbAdı, "Üye3")
        KolonKontrolEt_Ekle(conn, tbAdı, "Üye4")
        KolonKontrolEt_Ekle(conn, tbAdı, "KurulBaşkanıünvan")
        KolonKontrolEt_Ekle(conn, tbAdı, "Üye1ünvan")
        KolonKontrolEt_Ekle(conn, tbAdı, "Üye2ünvan")
        KolonKontrolEt_Ekle(conn, tbAdı, "Üye3ünvan")
        KolonKontrolEt_Ekle(conn, tbAdı, "Üye4ünvan")
        KolonKontrolEt_Ekle(conn, tbAdı, "YedekKurulBaşkanı")
        KolonKontrolEt_Ekle(conn, tbAdı, "YedekÜye1")
        KolonKontrolEt_Ekle(conn, tbAdı, "YedekÜye2")
        KolonKontrolEt_Ekle(conn, tbAdı, "YedekÜye3")
        KolonKontrolEt_Ekle(conn, tbAdı, "YedekÜye4")
        KolonKontrolEt_Ekle(conn, tbAdı, "YedekKurulBaşkanıünvan")
        KolonKontrolEt_Ekle(conn, tbAdı, "YedekÜye1ünvan")
        KolonKontrolEt_Ekle(conn, tbAdı, "YedekÜye2ünvan")
        KolonKontrolEt_Ekle(conn, tbAdı, "YedekÜye3ünvan")
        KolonKontrolEt_Ekle(conn, tbAdı, "YedekÜye4ünvan")
        '------------------------------------------------------
        tbAdı = "Olaylar"
        If TabloKontrol(tbAdı) = False Then
            conn.Execute("Create TABLE " & tbAdı & " (sıra Text)")
        End If
        ' Every column here, tarih and tarihsayı included, is created as Text like all the others
        ' in this routine.
        KolonKontrolEt_Ekle(conn, tbAdı, "ögretimyılı")
        KolonKontrolEt_Ekle(conn, tbAdı, "olayadı")
        KolonKontrolEt_Ekle(conn, tbAdı, "olaykodu")
        KolonKontrolEt_Ekle(conn, tbAdı, "tarih")
        KolonKontrolEt_Ekle(conn, tbAdı, "saat")
        KolonKontrolEt_Ekle(conn, tbAdı, "özet")
        KolonKontrolEt_Ekle(conn, tbAdı, "kişi")
        KolonKontrolEt_Ekle(conn, tbAdı, "tarihsayı")
        KolonKontrolEt_Ekle(conn, tbAdı, "yer")
        KolonKontrolEt_Ekle(conn, tbAdı, "dvgizle")
        '-------------------------------------
        tbAdı = "Ögrenciler"
        If TabloKontrol(tbAdı) = False Then
            conn.Execute("Create TABLE " & tbAdı & " (sıra Text)")
        End If
        ' Ögrenciler gets the widest column list. OlayÖgrenciler below has the same columns except
        ' anneyas through kardes and resimyolu, so a column meant for both tables has to be listed
        ' in both blocks.
        KolonKontrolEt_Ekle(conn, tbAdı, "ögretimyılı")
        KolonKontrolEt_Ekle(conn, tbAdı, "olaykodu")
        KolonKontrolEt_Ekle(conn, tbAdı, "olayadı")
        KolonKontrolEt_Ekle(conn, tbAdı, "durumu")
        KolonKontrolEt_Ekle(conn, tbAdı, "tcno")
        KolonKontrolEt_Ekle(conn, tbAdı, "adsoyad")
        KolonKontrolEt_Ekle(conn, tbAdı, "okulno")
        KolonKontrolEt_Ekle(conn, tbAdı, "sınıf")
        KolonKontrolEt_Ekle(conn, tbAdı, "dogumtarihi")
        KolonKontrolEt_Ekle(conn, tbAdı, "dogumyeri")
        KolonKontrolEt_Ekle(conn, tbAdı, "babaadı")
        KolonKontrolEt_Ekle(conn, tbAdı, "anneadı")
        KolonKontrolEt_Ekle(conn, tbAdı, "cinsiyet")
        KolonKontrolEt_Ekle(conn, tbAdı, "veliadı")
        KolonKontrolEt_Ekle(conn, tbAdı, "velitelno")
        KolonKontrolEt_Ekle(conn, tbAdı, "veliadres")
        KolonKontrolEt_Ekle(conn, tbAdı, "gündüzlü")
        KolonKontrolEt_Ekle(conn, tbAdı, "basaridurumu")
        KolonKontrolEt_Ekle(conn, tbAdı, "saglıkdurumu")
        KolonKontrolEt_Ekle(conn, tbAdı, "ekonomikdurum")
        KolonKontrolEt_Ekle(conn, tbAdı, "nerdekalıyor")
        KolonKontrolEt_Ekle(conn, tbAdı, "annebabasag")
        KolonKontrolEt_Ekle(conn, tbAdı, "annebabaöz")
        KolonKontrolEt_Ekle(conn, tbAdı, "nerdeokuyor")
        KolonKontrolEt_Ekle(conn, tbAdı, "büyüdügücevre")
        KolonKontrolEt_Ekle(conn, tbAdı, "cezaaldımı")
        KolonKontrolEt_Ekle(conn, tbAdı, "anneyas")
        KolonKontrolEt_Ekle(conn, tbAdı, "anneegitim")
        KolonKontrolEt_Ekle(conn, tbAdı, "annehayatta")
        KolonKontrolEt_Ekle(conn, tbAdı, "anneöz")
        KolonKontrolEt_Ekle(conn, tbAdı, "annebirlikte")
        KolonKontrolEt_Ekle(conn, tbAdı, "babayas")
        KolonKontrolEt_Ekle(conn, tbAdı, "babaegitim")
        KolonKontrolEt_Ekle(conn, tbAdı, "babahayatta")
        KolonKontrolEt_Ekle(conn, tbAdı, "babaöz")
        KolonKontrolEt_Ekle(conn, tbAdı, "bababirlikte")
        KolonKontrolEt_Ekle(conn, tbAdı, "kardes")
        KolonKontrolEt_Ekle(conn, tbAdı, "okul")
        KolonKontrolEt_Ekle(conn, tbAdı, "cezayeri")
        KolonKontrolEt_Ekle(conn, tbAdı, "cezatarihi")
        KolonKontrolEt_Ekle(conn, tbAdı, "cezacesidi")
        KolonKontrolEt_Ekle(conn, tbAdı, "cezanedeni")
        KolonKontrolEt_Ekle(conn, tbAdı, "olayözet")
        KolonKontrolEt_Ekle(conn, tbAdı, "tanıkifadesi")
        KolonKontrolEt_Ekle(conn, tbAdı, "deliller")
        KolonKontrolEt_Ekle(conn, tbAdı, "hafifletennedenlar")
        KolonKontrolEt_Ekle(conn, tbAdı, "siddetlendirennedenler")
        KolonKontrolEt_Ekle(conn, tbAdı, "kurulkanaati")
        KolonKontrolEt_Ekle(conn, tbAdı, "verilenceza")
        KolonKontrolEt_Ekle(conn, tbAdı, "cezagünsayısı")
        KolonKontrolEt_Ekle(conn, tbAdı, "cezauygulamatarihi")
        KolonKontrolEt_Ekle(conn, tbAdı, "yönmaddesi")
        KolonKontrolEt_Ekle(conn, tbAdı, "yönceza")
        KolonKontrolEt_Ekle(conn, tbAdı, "yönaçıklama")
        KolonKontrolEt_Ekle(conn, tbAdı, "kararno")
        KolonKontrolEt_Ekle(conn, tbAdı, "karartarihi")
        KolonKontrolEt_Ekle(conn, tbAdı, "karar")
        KolonKontrolEt_Ekle(conn, tbAdı, "davranışpuanı")
        KolonKontrolEt_Ekle(conn, tbAdı, "inddavranışpuanı")
        KolonKontrolEt_Ekle(conn, tbAdı, "iadetarih")
        KolonKontrolEt_Ekle(conn, tbAdı, "iadedurumu")
        KolonKontrolEt_Ekle(conn, tbAdı, "ifademetni")
        KolonKontrolEt_Ekle(conn, tbAdı, "savunmametni")
        KolonKontrolEt_Ekle(conn, tbAdı, "yaziliuyaritarihi")
        KolonKontrolEt_Ekle(conn, tbAdı, "yaziliuyari")
        KolonKontrolEt_Ekle(conn, tbAdı, "yaziliuyaridavranis")
        KolonKontrolEt_Ekle(conn, tbAdı, "yaziliuyarisayisi")
        KolonKontrolEt_Ekle(conn, tbAdı, "yaziliuyariceza")
        KolonKontrolEt_Ekle(conn, tbAdı, "yaziliuyarimadde")
        KolonKontrolEt_Ekle(conn, tbAdı, "resimyolu")
        '-------------------------------------
        tbAdı = "OlayÖgrenciler"
        If TabloKontrol(tbAdı) = False Then
            conn.Execute("Create TABLE " & tbAdı & " (sıra Text)")
        End If
        ' The same checks for OlayÖgrenciler, whose okul column OkulAdiGüncelle also fills.
        KolonKontrolEt_Ekle(conn, tbAdı, "ögretimyılı")
        KolonKontrolEt_Ekle(conn, tbAdı, "olaykodu")
        KolonKontrolEt_Ekle(conn, tbAdı, "olayadı")
        KolonKontrolEt_Ekle(conn, tbAdı, "durumu")
        KolonKontrolEt_Ekle(conn, tbAdı, "tcno")
        KolonKontrolEt_Ekle(conn, tbAdı, "adsoyad")
        KolonKontrolEt_Ekle(conn, tbAdı, "okulno")
        KolonKontrolEt_Ekle(conn, tbAdı, "sınıf")
        KolonKontrolEt_Ekle(conn, tbAdı, "dogumtarihi")
        KolonKontrolEt_Ekle(conn, tbAdı, "dogumyeri")
        KolonKontrolEt_Ekle(conn, tbAdı, "babaadı")
        KolonKontrolEt_Ekle(conn, tbAdı, "anneadı")
        KolonKontrolEt_Ekle(conn, tbAdı, "cinsiyet")
        KolonKontrolEt_Ekle(conn, tbAdı, "veliadı")
        KolonKontrolEt_Ekle(conn, tbAdı, "velitelno")
        KolonKontrolEt_Ekle(conn, tbAdı, "veliadres")
        KolonKontrolEt_Ekle(conn, tbAdı, "gündüzlü")
        KolonKontrolEt_Ekle(conn, tbAdı, "basaridurumu")
        KolonKontrolEt_Ekle(conn, tbAdı, "saglıkdurumu")
        KolonKontrolEt_Ekle(conn, tbAdı, "ekonomikdurum")
        KolonKontrolEt_Ekle(conn, tbAdı, "nerdekalıyor")
        KolonKontrolEt_Ekle(conn, tbAdı, "annebabasag")
        KolonKontrolEt_Ekle(conn, tbAdı, "annebabaöz")
        KolonKontrolEt_Ekle(conn, tbAdı, "nerdeokuyor")
        KolonKontrolEt_Ekle(conn, tbAdı, "büyüdügücevre")
        KolonKontrolEt_Ekle(conn, tbAdı, "cezaaldımı")
        KolonKontrolEt_Ekle(conn, tbAdı, "okul")
        KolonKontrolEt_Ekle(conn, tbAdı, "cezayeri")
        KolonKontrolEt_Ekle(conn, tbAdı, "cezatarihi")
        KolonKontrolEt_Ekle(conn, tbAdı, "cezacesidi")
        KolonKontrolEt_Ekle(conn, tbAdı, "cezanedeni")
        KolonKontrolEt_Ekle(conn, tbAdı, "olayözet")
        KolonKontrolEt_Ekle(conn, tbAdı, "tanıkifadesi")
        KolonKontrolEt_Ekle(conn, tbAdı, "deliller")
        KolonKontrolEt_Ekle(conn, tbAdı, "hafifletennedenlar")
        KolonKontrolEt_Ekle(conn, tbAdı, "siddetlendirennedenler")
        KolonKontrolEt_Ekle(conn, tbAdı, "kurulkanaati")
        KolonKontrolEt_Ekle(conn, tbAdı, "verilenceza")
        KolonKontrolEt_Ekle(conn, tbAdı, "cezagünsayısı")
        KolonKontrolEt_Ekle(conn, tbAdı, "cezauygulamatarihi")
        KolonKontrolEt_Ekle(conn, tbAdı, "yönmaddesi")
        KolonKontrolEt_Ekle(conn, tbAdı, "yönceza")
        KolonKontrolEt_Ekle(conn, tbAdı, "yönaçıklama")
        KolonKontrolEt_Ekle(conn, tbAdı, "kararno")
        KolonKontrolEt_Ekle(conn, tbAdı, "karartarihi")
        KolonKontrolEt_Ekle(conn, tbAdı, "karar")
        KolonKontrolEt_Ekle(conn, tbAdı, "davranışpuanı")
        KolonKontrolEt_Ekle(conn, tbAdı, "inddavranışpuanı")
        KolonKontrolEt_Ekle(conn, tbAdı, "iadetarih")
        KolonKontrolEt_Ekle(conn, tbAdı, "iadedurumu")
        KolonKontrolEt_Ekle(conn, tbAdı, "ifademetni")
        KolonKontrolEt_Ekle(conn, tbAdı, "savunmametni")
        KolonKontrolEt_Ekle(conn, tbAdı, "yaziliuyaritarihi")
        KolonKontrolEt_Ekle(conn, tbAdı, "yaziliuyari")
        KolonKontrolEt_Ekle(conn, tbAdı, "yaziliuyaridavranis")
        KolonKontrolEt_Ekle(conn, tbAdı, "yaziliuyarisayisi")
        KolonKontrolEt_Ekle(conn, tbAdı, "yaziliuyariceza")
        KolonKontrolEt_Ekle(conn, tbAdı, "yaziliuyarimadde")
        '--------------------------------
        tbAdı = "cezamaddeleri"
        If TabloKontrol(tbAdı) = False Then
            conn.Execute("Create TABLE " & tbAdı & " (sıra Text)")
        End If
        ' These are the four columns that CezaMaddesiOkulTürüEkle and CezaMaddesiYükleORTA write,
        ' so those routines depend on this block having run.
        KolonKontrolEt_Ekle(conn, tbAdı, "okultürü")
        KolonKontrolEt_Ekle(conn, tbAdı, "ceza")
        KolonKontrolEt_Ekle(conn, tbAdı, "madde")
        KolonKontrolEt_Ekle(conn, tbAdı, "açıklama")
        '--------------------------------
        tbAdı = "gündemmaddeleri"  'kurul toplantısı gündem maddesi
        If TabloKontrol(tbAdı) = False Then
            conn.Execute("Create TABLE " & tbAdı & " (sıra Text)")
        End If
        ' Besides sıra, gündemmaddeleri holds a single madde column.
        KolonKontrolEt_Ekle(conn, tbAdı, "madde")
        '------------------------------Eski
        tbAdı = "toplantitutanak"
        If TabloKontrol(tbAdı) = False Then
            conn.Execute("Create TABLE " & tbAdı & " (sıra Text)")
        End If
        KolonKontrolEt_Ekle(conn, tbAdı, "ögretimyılı")
        KolonKontrolEt_Ekle(conn, tbAdı, "toplantiadi")
        KolonKontrolEt_Ekle(conn, tbAdı, "toplantitarihi")
        KolonKontrolEt_Ekle(conn, tbAdı, "toplantisaati")
        KolonKontrolEt_Ekle(conn, tbAdı, "toplantiyeri")
        KolonKontrolEt_Ekle(conn, tbAdı, "toplantibaskani")
        KolonKontrolEt_Ekle(conn, tbAdı, "kararno")
        KolonKontrolEt_Ekle(conn, tbAdı, "karar")
        KolonKontrolEt_Ekle(conn, tbAdı, "açıklama")
        '--------------------------------
        tbAdı = "ödülcezasayilari"  ' ödül ceza ile başarı puanı sayısı kıyaslamasında kullanmak içindir. disiplindengelenler form_load yüklendi.
        If TabloKontrol(tbAdı) = False Then
            conn.Execute("Create TABLE " & tbAdı & " (sıra Text)")
        End If
        ' ödülcezasayilari shares its first six column names with toplantitutanak, then adds
        ' ödülceza, ödülcezaadi, dönem1, dönem2 and toplam, all as Text.
        KolonKontrolEt_Ekle(conn, tbAdı, "ögretimyılı")
        KolonKontrolEt_Ekle(conn, tbAdı, "toplantiadi")
        KolonKontrolEt_Ekle(conn, tbAdı, "toplantitarihi")
        KolonKontrolEt_Ekle(conn, tbAdı, "toplantisaati")
        KolonKontrolEt_Ekle(conn, tbAdı, "toplantiyeri")
        KolonKontrolEt_Ekle(conn, tbAdı, "toplantibaskani")
        KolonKontrolEt_Ekle(conn, tbAdı, "ödülceza")
        KolonKontrolEt_Ekle(conn, tbAdı, "ödülcezaadi")
        KolonKontrolEt_Ekle(conn, tbAdı, "dönem1")
        KolonKontrolEt_Ekle(conn, tbAdı, "dönem2")
        KolonKontrolEt_Ekle(conn, tbAdı, "toplam")

    End Sub


End Module
