' Links a folder of photos to student records: the user picks a folder, its jpg, png and bmp files
' appear as thumbnails, and each grid row is matched to a file whose name contains the row's name,
' school number, both, or TC number. A matched photo is shrunk to 56x66, written as a PNG into a
' Resimler folder under the startup path, and its path goes to column 5 of the row; Kaydet then
' writes column 5 to the resimyolu field of Ögrenciler. The grid columns are fixed by position
' throughout: 0 row number, 1 selection tick, 2 class, 3 school number, 4 name, 5 image path, 6
' picture, 7 TC number. Class, school number and name together serve as the row key in every
' update and lookup. Load fills the class list first, and selecting its first entry is what fills
' the grid.
Imports ADODB
Imports System.IO
Imports System.Drawing.Imaging
Imports System.Drawing.Drawing2D

Public Class Frm02ÖgrenciResimEkle
    ''' <summary>
    ''' Shared by SınıfYükle, Kaydet and ÖgrenciYükleTümü, each of which overwrites it before
    ''' opening a recordset.
    ''' </summary>
    Dim SQL As String = ""

    Dim Dosyajpg As String
    Dim DosyaBMP As String
    Dim KlasörYolu As String
    ''' <summary>
    ''' Full source path of the matched photo, taken from the ListViewItem Tag, so resizing reads
    ''' the original file and not the thumbnail.
    ''' </summary>
    Dim FotoYolu As String
    Dim EşKod As String

    ''' <summary>
    ''' Combo text; "Tümü" loads every student, and any other value is used as the Sınıf filter in
    ''' ÖgrenciYükleSınıf.
    ''' </summary>
    Dim SınıfAdı As String
    Dim EşlemeAdı As String
    ''' <summary>
    ''' 1-based count of rows added so far, reset by each loader, so Say - 1 is the index of the row
    ''' just added.
    ''' </summary>
    Dim Say As Integer = 1

    Private Sub Frm02ÖgrenciResimEkle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon

        Dim w As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim h As Integer = Screen.PrimaryScreen.Bounds.Height

        ' Form takes 7/8 of the screen and is offset by 1/16 on each side, so it sits centred; on
        ' a 1920-wide screen that is width 1680 at X 120.
        Me.Size = New System.Drawing.Size(CInt(w - (w / 8)), CInt(h - (h / 8)))
        Me.Location = New System.Drawing.Point(CInt(w / 16), CInt(h / 16))

        GroupBox4.Width = Me.Width * 3 / 5
        BtnSil.Enabled = False

        SınıfYükle()
        CBoxGöster()

        ' "Tümü" is always item 0, so this fires ComboSinif_SelectedIndexChanged and loads every
        ' student into the grid.
        If ComboSinif.Items.Count > 0 Then
            ComboSinif.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Builds the distinct class list by walking every record and comparing its sınıf with each
    ''' item already in the combo; a hit jumps to 91 and skips the add. An empty table jumps to 90
    ''' and leaves only "Tümü". A null sınıf becomes "" through &amp; "" and can appear as an entry.
    ''' </summary>
    Sub SınıfYükle()
        With Me.ComboSinif
            .Items.Clear()
            .Items.Add("Tümü")
            SQL = "select * from Ögrenciler"
            rs = New ADODB.Recordset
            rs.Open(SQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
                GoTo 90
            End If
            rs.MoveFirst()
            Do While Not rs.EOF
                For k = 0 To .Items.Count - 1
                    If .Items(k) = rs.Fields("sınıf").Value & "" Then GoTo 91
                Next
                .Items.Add(rs.Fields("sınıf").Value & "")
91:             rs.MoveNext()
            Loop
90:         rs.Close()
            rs = Nothing
        End With
    End Sub

    ''' <summary>
    ''' Places the select-all checkbox over the header of column 1. The column rectangle is relative
    ''' to the grid, so the grid's location is added, and the Y + 2 with Height - 4 leaves a 2-pixel
    ''' margin at top and bottom. When column 1 is scrolled out of view the rectangle is empty and
    ''' the box moves to the grid's corner.
    ''' </summary>
    Sub CBoxGöster()
        With Me.GrdÖgrenci
            If .ColumnCount <= 0 Then Exit Sub
            Dim pos As New Point
            Dim siz As New Size()
            pos = .GetColumnDisplayRectangle(1, False).Location
            pos.X += .Location.X
            pos.Y += .Location.Y + 2
            siz.Height = .Columns(1).HeaderCell.Size.Height - 4
            ' The column's own width: under Mono HeaderCell.Size is 100 wide whatever the column.
            siz.Width = .Columns(1).Width
            Me.CBtümünüSec.Location = pos
            Me.CBtümünüSec.Size = siz
        End With
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If (FolderBrowserDialog1.ShowDialog = DialogResult.OK) Then
            TxtKlasör.Text = FolderBrowserDialog1.SelectedPath
            If (FolderBrowserDialog1.SelectedPath.Length > 0) Then
                ' Only a non-empty path is loaded; cancelling the dialog leaves the list and the
                ' text box unchanged.
                ResimleriListVieweYukle(FolderBrowserDialog1.SelectedPath)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Each item's ImageIndex equals its position in the ImageList because index is incremented in
    ''' step with Images.Add; EslestirKaydet relies on this and on the full path kept in Tag. Files
    ''' are listed jpg first, then png, then bmp. A file that cannot be decoded throws out of the
    ''' loop and keeps the items added before it.
    ''' </summary>
    Private Sub ResimleriListVieweYukle(klasorYolu As String)

        ' Önceki resimleri temizle
        ListView1.Items.Clear()

        ' ImageList oluştur
        Dim resimListesi As New ImageList
        ListView1.View = View.LargeIcon
        ListView1.LargeImageList = resimListesi
        resimListesi.ImageSize = New Size(60, 66)
        resimListesi.ColorDepth = ColorDepth.Depth32Bit

        ' jpg, png ve bmp dosyalarını birleştir
        Dim jpgFiles() As String = Directory.GetFiles(klasorYolu, "*.jpg")
        Dim pngFiles() As String = Directory.GetFiles(klasorYolu, "*.png")
        Dim bmpFiles() As String = Directory.GetFiles(klasorYolu, "*.bmp")
        Dim imageFiles() As String = jpgFiles.Concat(pngFiles).Concat(bmpFiles).ToArray()

        ' ImageList'e resimleri ekle
        Dim index As Integer = 0
        For Each dosya As String In imageFiles
            ' Reading the bytes first and cloning the image means neither the file nor the stream
            ' is held once the Using blocks close.
            Dim imgBytes As Byte() = File.ReadAllBytes(dosya)
            Using ms As New MemoryStream(imgBytes)
                Using imgStream As Image = Image.FromStream(ms)
                    resimListesi.Images.Add(imgStream.Clone()) ' veri dosyaya bağlı değil
                    Dim item As New ListViewItem(Path.GetFileNameWithoutExtension(dosya), index)
                    item.Tag = dosya ' Tam dosya yolunu sakla
                    ListView1.Items.Add(item)
                    index += 1
                End Using
            End Using
        Next
    End Sub


    ''' <summary>
    ''' Sets the tick of every row to match the header box, then recomputes whether Sil may be used.
    ''' </summary>
    Private Sub CBtümünüSec_CheckedChanged(sender As Object, e As EventArgs) Handles CBtümünüSec.CheckedChanged
        Dim y As Integer
        With CBtümünüSec
            If .Checked = True Then
                For y = 0 To (GrdÖgrenci.Rows.Count - 1)
                    GrdÖgrenci.Rows(y).Cells(1).Value = True
                Next

            Else

                For y = 0 To (GrdÖgrenci.Rows.Count - 1)
                    GrdÖgrenci.Rows(y).Cells(1).Value = False
                Next
            End If
        End With

        GrdSecimKontrol()

    End Sub
    ''' <summary>
    ''' Sil is enabled only when at least one row has its column 1 value True; the scan stops at the
    ''' first such row, and an unset (Nothing) cell counts as False.
    ''' </summary>
    Sub GrdSecimKontrol()
        BtnSil.Enabled = False
        Dim a As Integer
        With GrdÖgrenci
            For a = 0 To (.Rows.Count - 1)
                If .Rows(a).Cells(1).Value = True Then
                    BtnSil.Enabled = True
                    Exit For
                End If
            Next
        End With
    End Sub

    Private Sub GrdÖgrenci_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdÖgrenci.CellContentClick

    End Sub

    ''' <summary>
    ''' Column 1 is toggled here by hand. Header clicks carry RowIndex -1 and are ignored, and
    ''' Convert.ToBoolean turns an unset cell into False, so the first click ticks it.
    ''' </summary>
    Private Sub GrdÖgrenci_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrdÖgrenci.CellClick
        With GrdÖgrenci
            If e.RowIndex < 0 Then Exit Sub
            If e.ColumnIndex = 1 Then
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then BtnSil.Enabled = True
                GrdSecimKontrol()

            End If
        End With
    End Sub

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        Kaydet()
    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value fits inside a quoted SQL literal, for example O'Brien
    ''' becomes O''Brien; Nothing becomes "" through &amp; "".
    ''' </summary>
    Private Function SqlMetin(ByVal deger As Object) As String
        Return CStr(deger & "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Sends one UPDATE per row that has a path in column 5, keyed by class, school number and
    ''' name. An empty path compares equal to Nothing, so that row is skipped and its stored path is
    ''' not cleared. With no rows, Maximum becomes -1, which ProgressBar rejects, and control goes
    ''' to 99. Any error stops the remaining rows and skips the success message.
    ''' </summary>
    Sub Kaydet()
        On Error GoTo 99
        Dim x As Integer
        Me.Cursor = Cursors.WaitCursor
        With GrdÖgrenci
            ProgressBar1.Maximum = .Rows.Count - 1
            ProgressBar1.Value = 0
            For x = 0 To .Rows.Count - 1
                If .Rows(x).Cells(5).Value <> Nothing Then
                    SQL = "update Ögrenciler set resimyolu='" & SqlMetin(.Rows(x).Cells(5).Value) & "' where Sınıf='" & SqlMetin(.Rows(x).Cells(2).Value) & "' and okulno='" & SqlMetin(.Rows(x).Cells(3).Value) & "' and adsoyad='" & SqlMetin(.Rows(x).Cells(4).Value) & "'"
                    rs = New ADODB.Recordset
                    rs.Open(SQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                End If
                ProgressBar1.Value = x
                Application.DoEvents()
            Next
        End With
100:
        MsgBox("Öğrenci resimleri kaydedildi.", vbInformation, "BİLGİ")
        Me.Cursor = Cursors.Default
        Exit Sub
99:
        Me.Cursor = Cursors.Default
        Me.Enabled = True
        RealHata(Err.Number, Err.Description)
    End Sub


    Private Sub BtnOtoEsleme_Click(sender As Object, e As EventArgs) Handles BtnOtoEsleme.Click
        ' Order matters: Kaydet reads the column 5 paths that EslestirKaydet fills. It runs even
        ' after matching has stopped on an error.
        EslestirKaydet()
        Kaydet()
    End Sub

    ''' <summary>
    ''' Matches every grid row to the first list item whose text, the file name without extension,
    ''' contains the key, ignoring case. OptEs0 uses name (4), OptEs1 school number (3), OptEs3 TC
    ''' number (7), and OptEs2 needs both 3 and 4. With no option set the key is column 0, the row
    ''' number. Because this is a substring test, school number 12 also matches a file named
    ''' 123_Ali, and an empty key matches the first item, since Contains("") is True.
    ''' </summary>
    Sub EslestirKaydet()
        Me.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Try
        ' One step per row, so the bar ends full after the last row.
        ProgressBar1.Maximum = (GrdÖgrenci.Rows.Count)
        ProgressBar1.Value = 0
        Dim klasorYolu As String = Me.TxtKlasör.Text + "\"

        ' --- öneri sunuyor ... NO ya göre, ad ya göre, no ve ad'a göre, TC no'ya göre bu seçenekler gelsin.
        Dim eşleşecekKolon As Integer = 0
        If OptEs0.Checked Then eşleşecekKolon = 4 Else If OptEs1.Checked Then eşleşecekKolon = 3 Else If OptEs3.Checked Then eşleşecekKolon = 7
        For Each drow As DataGridViewRow In GrdÖgrenci.Rows

            Dim grdNo As String = drow.Cells(3).Value
            Dim grdAd As String = drow.Cells(4).Value
            Dim bulunanbxResim As ListViewItem = Nothing
            If OptEs2.Checked Then    '' No ve Ad 'a göre eşleşecekse


                grdNo = drow.Cells(3).Value
                grdAd = drow.Cells(4).Value
            Else
                grdNo = drow.Cells(eşleşecekKolon).Value
            End If


            For Each it As ListViewItem In ListView1.Items

                If OptEs2.Checked Then    '' No ve Ad 'a göre eşleşecekse
                    grdNo = drow.Cells(3).Value
                    grdAd = drow.Cells(4).Value
                    If it.Text.ToLower.Contains(grdNo.ToLower) And it.Text.ToLower.Contains(grdAd.ToLower) Then
                        bulunanbxResim = it
                        Exit For
                    End If

                Else

                    If it.Text.ToLower.Contains(grdNo.ToLower) Then
                        bulunanbxResim = it
                        Exit For
                    End If

                End If

            Next

            Me.Cursor = Cursors.WaitCursor
            If Not bulunanbxResim Is Nothing Then
                ' eşleştirilen resim varsa, tıpkı aktar butonunda olduğu gibi kopyalayıp kaydedeceğiz.

                Dim i As Integer = bulunanbxResim.ImageIndex
                Dim resim As Image = ListView1.LargeImageList.Images(i)
                ' Path.Combine, not "\": Image.Save and Image.FromFile below take the path as given.
                Dim DosyaYolu As String = Path.Combine(Application.StartupPath, "Resimler")
                ' Kopyalanacak resim dosyasını belirtin
                If Not Directory.Exists(DosyaYolu) Then
                    Directory.CreateDirectory(DosyaYolu)
                End If

                ' **yeni eklendi..   sülün dosya isimleri birbirini eziyordu
                ' ***** AYRICA BU İSİM TİPİ DEĞİŞTİRİLSE BİLE DİĞER KOD BU İSİM TİPİNE GÖRE UYARLANMALI ÇÜNKÜ EŞLEME OLUYOR.
                Dim resimpath As String = Path.Combine(DosyaYolu, bulunanbxResim.Text & ".png")
                Dim l As Integer = 1
                Dim ilkOnaltıhane As String = resimpath
                While File.Exists(resimpath)
                    resimpath = Path.Combine(DosyaYolu, Path.GetFileNameWithoutExtension(ilkOnaltıhane) & "_" & l & ".png")
                    l += 1
                End While
                ' ***** AYRICA BU İSİM TİPİ DEĞİŞTİRİLSE BİLE DİĞER KOD BU İSİM TİPİNE GÖRE UYARLANMALI ÇÜNKÜ EŞLEME OLUYOR.


                FotoYolu = bulunanbxResim.Tag.ToString()


                ' The original file is stretched to exactly 56x66 without keeping its aspect ratio
                ' and is saved as PNG whatever its source format.
                ResmiKopyalaVeKucult(FotoYolu, resimpath, 56, 66)   '' bu kodla kopyalanıyor ve boyunu küçültüyor.

                ' Column 5 feeds Kaydet. Column 6 uses Image.FromFile, which keeps the file open
                ' while the image lives; that is why Button1 clears the rows and runs the
                ' finalizers before deleting the folder.
                drow.Cells(5).Value = resimpath
                drow.Cells(6).Value = Image.FromFile(drow.Cells(5).Value.ToString)
                Application.DoEvents()
            End If

            ProgressBar1.Value += 1
            Application.DoEvents()
        Next
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            Me.Enabled = True
            RealHata(Err.Number, Err.Description)
        End Try


        '----------------------------
        '   Eşleme işlemlerin sonu
        '----------------------------
        Me.Cursor = Cursors.Default
        Me.Enabled = True

    End Sub
    ''' <summary>
    ''' The whole file is read into memory first, so the source is not locked while the copy is
    ''' written; Save overwrites an existing target.
    ''' </summary>
    Private Sub ResmiKopyalaVeKucult(ByVal kaynakYol As String, ByVal hedefDosya As String, ByVal yeniGenislik As Integer, ByVal yeniYukseklik As Integer)
        Dim imgBytes As Byte() = File.ReadAllBytes(kaynakYol)
        Using ms As New MemoryStream(imgBytes)
            ' MemoryStream üzerinden Image nesnesini oluştur
            Using imgStream As Image = Image.FromStream(ms)
                ' Yeni boyutlarda bir bitmap oluştur
                Using yeniResim As Image = ResizeImage(imgStream, yeniGenislik, yeniYukseklik)
                    ' Yeni boyutlandırılmış resmi kaydet
                    yeniResim.Save(hedefDosya, ImageFormat.Png)
                End Using
            End Using
        End Using
    End Sub

    ''' <summary>
    ''' Draws the source stretched onto a new bitmap of the exact size with bicubic filtering; the
    ''' caller owns and disposes the result.
    ''' </summary>
    Private Function ResizeImage(ByVal img As Image, ByVal genislik As Integer, ByVal yukseklik As Integer) As Image
        Dim destImage As New Bitmap(genislik, yukseklik)
        Using grafik As Graphics = Graphics.FromImage(destImage)
            grafik.InterpolationMode = Drawing2D.InterpolationMode.HighQualityBicubic
            grafik.DrawImage(img, 0, 0, genislik, yukseklik)
        End Using
        Return destImage
    End Function

    ''' <summary>
    ''' For each ticked row, scans every record for the same class, school number and name, clears
    ''' resimyolu, saves, and unticks the row. Only the stored path is cleared; the PNG stays in
    ''' Resimler. Afterwards ResimYükle reloads columns 5 and 6 from the table. An empty table still
    ''' reaches 100 and shows the success message.
    ''' </summary>
    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        Dim x As Integer
        On Error GoTo 99
        If MsgBox("Seçili öğrencilerin Resimleri Silininecek. DEVAM EDELİM Mİ? ", vbQuestion + vbYesNo, "ONAYLA") <> vbYes Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        With GrdÖgrenci
            ProgressBar1.Maximum = (.Rows.Count - 1)
            ProgressBar1.Value = 0


            rs = New ADODB.Recordset
            rs.Open("select * from Ögrenciler", conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then GoTo 100
            For x = 0 To (.Rows.Count - 1)
                If .Rows(x).Cells(1).Value = True Then
                    rs.MoveFirst()
                    Do While Not rs.EOF

                        If .Rows(x).Cells(2).Value.ToString = rs.Fields("Sınıf").Value & "" And
                        .Rows(x).Cells(3).Value = rs.Fields("okulno").Value & "" And
                        .Rows(x).Cells(4).Value = rs.Fields("adsoyad").Value & "" Then
                            rs.Fields("resimyolu").Value = ""
                            rs.Update()
                            .Rows(x).Cells(1).Value = False
                        End If

                        rs.MoveNext()
                    Loop
                End If
                ProgressBar1.Value = x
                Application.DoEvents()
            Next
        End With
100:
        rs.Close()
        rs = Nothing
        ResimYükle()

        CBtümünüSec.Checked = False
        Me.Cursor = Cursors.Default
        MsgBox("Seçili öğrencilerin Resimleri Silindi. ", vbInformation, "BİLGİ")

        Exit Sub
99:
        Me.Cursor = Cursors.Default
        ' An error can occur between field assignment and Update, so a pending edit is cancelled
        ' before the recordset is closed.
        If rs IsNot Nothing AndAlso rs.State = ObjectStateEnum.adStateOpen Then
            If rs.EditMode <> EditModeEnum.adEditNone Then rs.CancelUpdate()
            rs.Close()
        End If
        rs = Nothing
        Me.Enabled = True
        RealHata(Err.Number, Err.Description)
    End Sub

    ''' <summary>
    ''' Clears columns 5 and 6, then for each record finds rows with the same three keys and
    ''' restores the path and picture. On Error Resume Next skips any failing statement, such as a
    ''' missing file in FromFile, and goes on. An empty path equals Nothing, so no load is tried for
    ''' it.
    ''' </summary>
    Sub ResimYükle()
        On Error Resume Next
        Dim x As Integer
        With GrdÖgrenci

            For x = 0 To (.Rows.Count - 1)
                .Rows(x).Cells(5).Value = Nothing
                .Rows(x).Cells(6).Value = Nothing
            Next

            rs = New ADODB.Recordset
            rs.Open("select * from Ögrenciler", conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then GoTo 100
            rs.MoveFirst()
            Do While Not rs.EOF
                For x = 0 To (.Rows.Count - 1)
                    If .Rows(x).Cells(2).Value = rs.Fields("Sınıf").Value & "" And
                       .Rows(x).Cells(3).Value = rs.Fields("okulno").Value & "" And
                       .Rows(x).Cells(4).Value = rs.Fields("adsoyad").Value & "" Then

                        .Rows(x).Cells(5).Value = rs.Fields("resimyolu").Value & ""

                        If .Rows(x).Cells(5).Value <> Nothing Then
                            .Rows(x).Cells(6).Value = Image.FromFile(.Rows(x).Cells(5).Value)
                        End If

                    End If
50:             Next
                rs.MoveNext()
            Loop
        End With
100:
        rs.Close()
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Runs on every cell paint, so the header checkbox follows column scrolling and resizing.
    ''' </summary>
    Private Sub GrdÖgrenci_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GrdÖgrenci.CellPainting
        CBoxGöster()
    End Sub


    ''' <summary>
    ''' Deletes the whole Resimler folder and then reloads the grid for the current combo entry.
    ''' Stored resimyolu values are not touched; the loaders' File.Exists check then leaves those
    ''' rows without a picture.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If MsgBox("Resimlerin kayıtlı olduğu Resimler klasörü silinecek. Bu işlem öğrencilerin tüm resimlerini siler. Devam edelim mi?", vbQuestion + vbYesNo, "KAYIT ONAYLA") <> vbYes Then Exit Sub
        Dim klasör As String = Application.StartupPath & "\Resimler\"

        If Directory.Exists(klasör) Then
            Try
                GrdÖgrenci.Rows.Clear() '' dosya kullanılıyor hatası veriyordu

                ' Forces release of images still held through Image.FromFile so Directory.Delete
                ' does not hit files in use.
                GC.Collect()
                GC.WaitForPendingFinalizers()
                Directory.Delete(klasör, True)

                MessageBox.Show("Klasör silindi: " & klasör)
            Catch ex As Exception
                MessageBox.Show("Klasör silinirken hata: " & ex.Message)
            End Try
        Else
            MessageBox.Show("Klasör bulunamadı.")
        End If

        SınıfAdı = ComboSinif.Text
        If SınıfAdı = "Tümü" Then
            ÖgrenciYükleTümü()
        Else
            ÖgrenciYükleSınıf()
        End If

    End Sub
    ''' <summary>
    ''' Both loaders clear the grid and read SınıfAdı, which must be set before they are called.
    ''' </summary>
    Private Sub ComboSinif_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboSinif.SelectedIndexChanged
        On Error GoTo 99

        SınıfAdı = ComboSinif.Text

        If SınıfAdı = "Tümü" Then
            ÖgrenciYükleTümü()
        Else
            ÖgrenciYükleSınıf()
        End If

        Exit Sub
99:
        Me.Enabled = True
        RealHata(Err.Number, Err.Description)
    End Sub

    ''' <summary>
    ''' Loads every record with no school-year filter, unlike ÖgrenciYükleSınıf. On Error Resume
    ''' Next skips a failing statement and continues with the next one.
    ''' </summary>
    Public Sub ÖgrenciYükleTümü()
        On Error Resume Next
        Dim varmi As Boolean = False
        Me.Cursor = Cursors.WaitCursor
        Say = 1
        With GrdÖgrenci
            .Rows.Clear()

            SQL = "select * from Ögrenciler"
            rs = New ADODB.Recordset
            rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then GoTo 100
            rs.MoveFirst()

            Do While Not rs.EOF

                ' Yeni bir satır oluşturup verileri yükle
                Dim newRow As String() = {Say.ToString()}
                ' A one-element array fills only column 0, the 1-based row number; the other cells
                ' are set by index below.
                .Rows.Add(newRow)

                .Rows(Say - 1).Cells(1).Value = False
                .Rows(Say - 1).Cells(2).Value = rs.Fields("Sınıf").Value & ""
                .Rows(Say - 1).Cells(3).Value = rs.Fields("okulno").Value & ""
                .Rows(Say - 1).Cells(4).Value = rs.Fields("adsoyad").Value & ""
                .Rows(Say - 1).Cells(5).Value = rs.Fields("resimyolu").Value & ""
                .Rows(Say - 1).Cells(7).Value = rs.Fields("tcno").Value & ""
                .Rows(Say - 1).Height = 100

                ' A stored path whose file is missing stays in column 5 without a picture, so
                ' Kaydet would write it back unchanged.
                If .Rows(Say - 1).Cells(5).Value <> Nothing Then
                    varmi = IO.File.Exists(.Rows(Say - 1).Cells(5).Value)
                    If varmi = True Then

                        ' MemoryStream ile deniyoruz, eğer yolu boş olursa da sorun çıkaramasın diye
                        Dim imgBytes As Byte() = File.ReadAllBytes(.Rows(Say - 1).Cells(5).Value.ToString)

                        ' Görüntüyü MemoryStream üzerinden yükleyin
                        Using ms As New MemoryStream(imgBytes)
                            Dim img As Image = Image.FromStream(ms)
                            ' Copying into a new Bitmap detaches the picture from the
                            ' MemoryStream, which is disposed at End Using.
                            .Rows(Say - 1).Cells(6).Value = New Bitmap(img)
                        End Using

                    End If
                End If

                Say += 1
50:
                rs.MoveNext()
            Loop
100:
            rs.Close()
            rs = Nothing
        End With

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Filters by the current ÖgretimYılı and SınıfAdı, both quoted through SqlMetin; rows are 80
    ''' high here against 100 in the all-students view.
    ''' </summary>
    Public Sub ÖgrenciYükleSınıf()
        On Error Resume Next
        Dim varmi As Boolean = False
        Me.Cursor = Cursors.WaitCursor
        Say = 1
        With GrdÖgrenci
            .Rows.Clear()

            'bu sorgu  sınıfadı nedeniyle , diğer sorgu ise tüm öğrenciler için
            Dim sorgu As String = "Select * from Ögrenciler where ögretimyılı='" & SqlMetin(dsp_Modül.ÖgretimYılı) & "' and Sınıf='" & SqlMetin(SınıfAdı) & "'"

            rs = New ADODB.Recordset
            rs.Open(sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then GoTo 100
            rs.MoveFirst()

            Do While Not rs.EOF
                ' Yeni bir satır oluşturup verileri yükle
                Dim newRow As String() = {Say.ToString()}
                .Rows.Add(newRow)

                .Rows(Say - 1).Cells(1).Value = False  ' okul hata veriyordu artık vermiyor dikkat edilmeli
                .Rows(Say - 1).Cells(2).Value = rs.Fields("Sınıf").Value & ""
                .Rows(Say - 1).Cells(3).Value = rs.Fields("okulno").Value & ""
                .Rows(Say - 1).Cells(4).Value = rs.Fields("adsoyad").Value & ""
                .Rows(Say - 1).Cells(5).Value = rs.Fields("resimyolu").Value & ""
                .Rows(Say - 1).Cells(7).Value = rs.Fields("tcno").Value & ""
                .Rows(Say - 1).Height = 80

                If .Rows(Say - 1).Cells(5).Value <> Nothing Then
                    varmi = IO.File.Exists(.Rows(Say - 1).Cells(5).Value)
                    If varmi = True Then
                        Dim imgBytes As Byte() = File.ReadAllBytes(.Rows(Say - 1).Cells(5).Value.ToString)

                        ' Görüntüyü MemoryStream üzerinden yükleyin
                        Using ms As New MemoryStream(imgBytes)
                            Dim img As Image = Image.FromStream(ms)
                            .Rows(Say - 1).Cells(6).Value = New Bitmap(img)
                        End Using

                    End If
                End If
                Say += 1
50:
                ' Lets the window repaint while a large class loads.
                Application.DoEvents()
                rs.MoveNext()
            Loop
100:
            rs.Close()
            rs = Nothing
        End With

        Me.Cursor = Cursors.Default
    End Sub


    Private Sub Frm02ÖgrenciResimEkle_Resize(sender As Object, e As EventArgs) Handles MyBase.Resize
        ' Keeps GroupBox4 at 3/5 of the form width; a 1680-wide form gives 1008.
        GroupBox4.Width = Me.Width * 3 / 5
    End Sub
End Class
