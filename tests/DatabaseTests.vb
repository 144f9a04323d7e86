' The database at start (AnaFrm's load calls), DatabaseTableCopy, names in another case, and Yedekleme / Geri Yükleme.
Public Class DatabaseTests
    ''' <summary>
    ''' This is the same file Başlat sets as mdbYolu: StartupPath plus dsp.mdb.
    ''' </summary>
    Private ReadOnly Dosya As String = Path.Combine(Application.StartupPath, "dsp.mdb")

    <SetUp>
    Public Sub Hazırla()
        ' A connection left open by an earlier test would keep the file in use, so it is closed
        ' before the delete and each test begins with no database file.
        If conn IsNot Nothing Then BaglantıKapat()
        File.Delete(Dosya)
    End Sub

    ' The calls AnaFrm makes on load, in its order.
    Private Sub Başlat()
        mdbYolu = Application.StartupPath & "\dsp.mdb"
        ' The copy works on the file by path before Baglan opens conn; after Hazırla it runs when
        ' no dsp.mdb exists yet.
        DatabaseTableCopy.TabloyuIkiSutundanBiriDoluKopyala(mdbYolu, VTsifre, "Ögrenciler", "OlayÖgrenciler", "yaziliuyari", "olaykodu")
        Baglan()
        TablolarınKontrolü()
        CezaMaddesiOkulTürüEkle()
        CezaMaddesiYükleORTA()
        KurumBilgiAl()
        OkulAdiGüncelle()
    End Sub

    ''' <summary>
    ''' Reads the first field of the first row, so the SQL must return a row; COUNT(*) always does.
    ''' </summary>
    Private Function Sayı(sql As String) As Integer
        Dim r As New ADODB.Recordset
        r.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Sayı = r.Fields(0).Value
        r.Close()
    End Function

    ' Each table as "name:columns:rows".
    Private Function Tablolar() As String
        Dim sonuç As New List(Of String)
        For Each ad As String In {"Genelbilgiler", "Olaylar", "Ögrenciler", "OlayÖgrenciler", "cezamaddeleri", "gündemmaddeleri", "toplantitutanak", "ödülcezasayilari"}
            ' A missing table is shown as name:yok instead of being opened.
            If Not TabloKontrol(ad) Then sonuç.Add(ad & ":yok") : Continue For
            Dim r As New ADODB.Recordset
            r.Open("select * from " & ad, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' The column count comes from select * even when the table has no rows; the row count
            ' comes from a separate COUNT(*).
            sonuç.Add(ad & ":" & r.Fields.Count & ":" & Sayı("SELECT COUNT(*) FROM " & ad))
            r.Close()
        Next
        Return String.Join(" ", sonuç)
    End Function

    Private Sub ÖğrenciEkle(adSoyad As String, yazılıUyarı As String, olayKodu As String)
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = "INSERT INTO Ögrenciler (adsoyad, yaziliuyari, olaykodu) VALUES (?, ?, ?)"
        For Each xDeger As String In {adSoyad, yazılıUyarı, olayKodu}
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, xDeger.Length), xDeger))
        Next
        cmd.Execute()
    End Sub

    ''' <summary>
    ''' After a start on an empty folder every table exists and is empty, except cezamaddeleri with
    ''' 43 rows.
    ''' </summary>
    Private Const İlkHâl As String = "Genelbilgiler:34:0 Olaylar:11:0 Ögrenciler:71:0 OlayÖgrenciler:59:0 cezamaddeleri:5:43 gündemmaddeleri:2:0 toplantitutanak:10:0 ödülcezasayilari:12:0"

    <Test>
    Public Sub Başlangıç_BoşKlasördeVeritabanınıKurar()
        Başlat()
        Assert.IsTrue(File.Exists(Dosya))
        Assert.AreEqual(İlkHâl, Tablolar())
        ' All 43 articles are for ORTAOKUL, and 18 of them carry OKUL DEĞİŞTİRME.
        Assert.AreEqual(43, Sayı("SELECT COUNT(*) FROM cezamaddeleri WHERE okultürü='ORTAOKUL'"))
        Assert.AreEqual(18, Sayı("SELECT COUNT(*) FROM cezamaddeleri WHERE ceza='OKUL DEĞİŞTİRME'"))
    End Sub

    <Test>
    Public Sub Başlangıç_İkinciKezHiçbirŞeyEklemez()
        Başlat()
        BaglantıKapat()
        ' A second start on the same file must leave every table's column and row counts as the
        ' first start left them.
        Başlat()
        Assert.AreEqual(İlkHâl, Tablolar())
    End Sub

    <Test>
    Public Sub TabloKopyası_YazılıUyarıVeyaOlayKoduOlanlarıBirKezKopyalar()
        Başlat()
        ÖğrenciEkle("Ali Veli", "ALDI", "")
        ÖğrenciEkle("Ayşe Kaya", "", "2026-01")
        ÖğrenciEkle("Can Er", "", "")
        ' With OlayÖgrenciler dropped, the next start fills it from Ögrenciler. Only Ali Veli
        ' (yazılı uyarı) and Ayşe Kaya (olay kodu) qualify; Can Er has neither.
        TabloSil("OlayÖgrenciler")
        BaglantıKapat()
        Başlat()
        Assert.AreEqual(2, Sayı("SELECT COUNT(*) FROM OlayÖgrenciler"))
        Assert.AreEqual(0, Sayı("SELECT COUNT(*) FROM OlayÖgrenciler WHERE adsoyad='Can Er'"))
        BaglantıKapat()
        ' A further start leaves the count at 2, so the rows are not copied a second time.
        Başlat()
        Assert.AreEqual(2, Sayı("SELECT COUNT(*) FROM OlayÖgrenciler"))
    End Sub

    <Test>
    Public Sub BaşkaHarfBüyüklüğüyleYazılanAd_AynıTabloyaUlaşır()
        Başlat()
        ÖgretimYılı = "2026-2027"
        ' Names in capitals with a dotted İ reach the same table and columns as the mixed-case
        ' names on the next line.
        conn.Execute("INSERT INTO OLAYÖGRENCİLER (OLAYKODU, ADSOYAD, ÖGRETİMYILI) VALUES ('2026-01', 'Ali Veli', '2026-2027')")
        conn.Execute("INSERT INTO OlayÖgrenciler (olaykodu, adsoyad, ögretimyılı) VALUES ('2026-01', 'Ayşe Kaya', '2026-2027')")
        ' Frm04OlayögrenciEkle deletes from "olayögrenciler", the name here in capitals.
        Call New Frm04OlayögrenciEkle().OlayÖgrenciSil("2026-01", "ALİ VELİ")
        Assert.AreEqual(1, Sayı("SELECT COUNT(*) FROM olayÖgrenciler"))
        Assert.AreEqual(0, Sayı("SELECT COUNT(*) FROM OlayÖgrenciler WHERE adsoyad='Ali Veli'"))
    End Sub

    <Test>
    Public Sub YedeklemeVeGeriYükleme_SatırlarıGeriGetirir()
        Başlat()
        ÖğrenciEkle("Ali Veli", "", "")
        ' A new name in the temp folder on each run, so the save dialog meets no existing file.
        Dim yedek As String = Path.Combine(Path.GetTempPath(), "dsp-yedek-" & Guid.NewGuid().ToString("N") & ".mdb")
        OnDialog = Sub(f) DosyaSeç(f, yedek)
        Call New Frm15Yedekleme().VeriTabanıYedekle()
        Assert.IsTrue(File.Exists(yedek))

        ÖğrenciEkle("Ayşe Kaya", "", "")
        Dim geri As New Frm16GeriYükleme
        ' BtnGeriYükle_Click is private and is invoked by reflection. Its file dialog is answered
        ' by the same OnDialog handler, which picks the backup again.
        GetType(Frm16GeriYükleme).GetMethod("BtnGeriYükle_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(geri, {Nothing, EventArgs.Empty})
        ' Ayşe Kaya, added after the backup, is gone after the restore.
        Assert.AreEqual(1, Sayı("SELECT COUNT(*) FROM Ögrenciler"))
        Assert.AreEqual(1, Sayı("SELECT COUNT(*) FROM Ögrenciler WHERE adsoyad='Ali Veli'"))
        ' Exactly these two messages in this order; no other message may have been recorded.
        Assert.AreEqual({"Veritabanı Yedekleme İşlemi Tamamlandı.", "Veritabanı geri yükleme işlemi tamamlandı."}, Messages.ToArray())
        File.Delete(yedek)
    End Sub

    ' Backing up onto an existing file: the file dialog's own question is answered Yes, the
    ' program's No; the old copy stays and the program stays connected. The dialog is worked after
    ' the runner's timer tick returns, so its question is answered.
    <Test>
    Public Sub Yedekleme_VarOlanDosyaDeğiştirilmezse()
        Başlat()
        Dim yedek As String = Path.Combine(Path.GetTempPath(), "dsp-yedek-" & Guid.NewGuid().ToString("N") & ".mdb")
        File.WriteAllText(yedek, "eski")
        ' Answer stays Yes until the queued work has entered the name, then turns No, so the order
        ' in which the two questions come decides which one gets which answer.
        Answer = DialogResult.Yes
        OnDialog = Sub(f)
                       ' Tag marks a dialog already handled, so a later call for the same form
                       ' returns at once and the work is queued only once.
                       If f.Tag IsNot Nothing Then Return
                       f.Tag = True
                       f.BeginInvoke(Sub()
                                         DosyaSeç(f, yedek)
                                         Answer = DialogResult.No
                                     End Sub)
                   End Sub
        Call New Frm15Yedekleme().VeriTabanıYedekle()
        Assert.AreEqual("Bu isimde bir dosya zaten kayıtlı. Değiştirilsin mi?", Messages.Last)
        Assert.AreEqual("eski", File.ReadAllText(yedek))
        ' The count still runs through conn, and Ögrenciler is as empty as Başlat left it.
        Assert.AreEqual(0, Sayı("SELECT COUNT(*) FROM Ögrenciler"))
        File.Delete(yedek)
    End Sub

    ' The working database chosen as the backup's target, then as the backup to restore: it stays,
    ' with its row, and the program stays connected.
    <Test>
    Public Sub YedeklemeVeGeriYükleme_ÇalışanVeritabanıSeçilinceKalır()
        Başlat()
        ÖğrenciEkle("Ali Veli", "", "")
        Answer = DialogResult.Yes
        OnDialog = Sub(f)
                       If f.Tag IsNot Nothing Then Return
                       f.Tag = True
                       ' Answer is left at Yes here, so every question raised by choosing the
                       ' working file is answered Yes.
                       f.BeginInvoke(Sub() DosyaSeç(f, Dosya))
                   End Sub
        Call New Frm15Yedekleme().VeriTabanıYedekle()
        Assert.AreEqual(1, Sayı("SELECT COUNT(*) FROM Ögrenciler"))
        Dim geri As New Frm16GeriYükleme
        GetType(Frm16GeriYükleme).GetMethod("BtnGeriYükle_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(geri, {Nothing, EventArgs.Empty})
        ' Ali Veli's row is still the only one after both the backup and the restore.
        Assert.AreEqual(1, Sayı("SELECT COUNT(*) FROM Ögrenciler"))
    End Sub

    ' Answers Mono's file dialog: the name typed into its box, then its Save / Open button.
    Private Shared Sub DosyaSeç(f As Form, dosya As String)
        ' The dialog's controls are nested, so the search goes through the whole control tree.
        Dim hepsi = Kontroller(f)
        ' The editable combo box is the file name box. Removing the & mnemonic marker lets "&Save"
        ' match Save.
        hepsi.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = dosya
        hepsi.OfType(Of Button)().First(Function(b) b.Text.Replace("&", "") = "Save" OrElse b.Text.Replace("&", "") = "Open").PerformClick()
    End Sub

    Private Shared Function Kontroller(c As Control) As List(Of Control)
        Dim liste As New List(Of Control)
        For Each k As Control In c.Controls
            liste.Add(k)
            liste.AddRange(Kontroller(k))
        Next
        Return liste
    End Function
End Class
