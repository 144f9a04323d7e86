' Manages the current school year's pupil list on one form. OgrenciYukle reads the Ögrenciler
' records for ÖgretimYılı into GridÖgrenci. ÖgrenciGöster copies a grid row into the edit boxes,
' loads its photo and lists the pupil's penalties, and BtnKaydet writes the boxes back, inserting
' or updating by school number, name and year. Every method indexes the grid's fixed columns: 0
' row number, 1 check box, 2 school, 3 class, 4 number, 5 name, 6 ID number, 7 birth date, 8
' father, 9 mother, 10 gender and 11 photo path. Checked rows drive bulk deletion of records and
' photo files, and three header boxes filter rows by prefix. Queries share conn and the recordsets
' rs, rs0 and rs1, so a recordset must be closed before another method reuses it.
Imports ADODB
Public Class Frm02Ögrenciler
    ''' <summary>
    ''' Working copies of the edit boxes, filled by BtnKaydet_Click just before saving;
    ''' BtnFotoSil_Click reuses Okulno and AdSoyad for its match.
    ''' </summary>
    Dim Okul As String = ""
    Dim SınıfAdı As String = ""
    Dim Okulno As String = ""
    Dim AdSoyad As String = ""
    Dim TcNo As String = ""
    Dim DogumTarihi As String = ""
    Dim BabaAdi As String = ""
    Dim Anneadi As String = ""
    Dim Cinsiyet As String = ""
    Dim ResimYolu As String = ""

    ''' <summary>
    ''' Order matters here: KurumBilgiAl runs before ÖgretimYılı is tested, and the grid is filled
    ''' only once a school year is known, because every query filters on it.
    ''' </summary>
    Private Sub Frm02Ögrenciler_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = AnaFrm.Icon

        Dim ScreenWidth As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim Screenheight As Integer = Screen.PrimaryScreen.Bounds.Height
        ' The form takes 90% of the screen width and 87.5% of its height, nearly centred. On a
        ' 1920×1080 screen that is 1920 − 192 = 1728 by 1080 − 135 = 945, placed at (96, 68),
        ' since 1080/16 = 67.5 rounds to even 68 when converted to Integer.
        Size = New Size(ScreenWidth - (ScreenWidth / 10), Screenheight - (Screenheight / 8))
        Location = New Point(ScreenWidth / 20, Screenheight / 16)
        ' Runs before any pupil is shown so the penalty button's state matches the edit boxes from
        ' the start.
        EnbTrue()
        KurumBilgiAl()

        ' Close does not leave this handler, so it exits here when the school year is empty.
        If ÖgretimYılı = "" Then
            MsgBox("Öğretim yılı girilmemiş. Genel bilgi girişinden öğretim yılını ve diğer bilgileri doldurun.", vbCritical, "UYARI")
            Close()
            Exit Sub
        End If

        OgrenciYukle()

        CBOXgöster()
    End Sub

    ''' <summary>
    ''' Lays the select-all check box and the three search boxes over the header cells of columns 1,
    ''' 3, 4 and 5. Column rectangles are relative to the grid, so the grid's Location is added to
    ''' place them in the grid's parent. The +2 offset and −4 height leave a 2-pixel margin above
    ''' and below inside the header.
    ''' </summary>
    Public Sub CBOXgöster()
        With GridÖgrenci
            Dim i As Integer = 1
            Dim rec As New Drawing.Point
            Dim siz As New Size

            '{'-------------ÖĞRENCİ SEÇİM-------------
            i = 1
            ' When the column is scrolled out of view the returned rectangle is empty, so the
            ' control lands at the grid's top-left corner.
            rec = .GetColumnDisplayRectangle(i, False).Location()
            rec.X += .Location.X
            rec.Y += .Location.Y + 2
            siz.Height = .Columns(i).HeaderCell.Size.Height - 4
            ' The column's own width: under Mono HeaderCell.Size is 100 wide whatever the column.
            siz.Width = .Columns(i).Width
            CBoxTümü.Location = rec
            CBoxTümü.Size = siz

            '{'-------------SINIF Text-------------
            i = 3
            rec = .GetColumnDisplayRectangle(i, False).Location()
            rec.X += .Location.X
            rec.Y += .Location.Y + 2
            siz.Height = .Columns(i).HeaderCell.Size.Height - 4
            siz.Width = .Columns(i).Width
            TxtAramaSınıf.Location = rec
            TxtAramaSınıf.Size = siz

            '{'-------------OKUL NO Text-------------
            i = 4
            rec = .GetColumnDisplayRectangle(i, False).Location()
            rec.X += .Location.X
            rec.Y += .Location.Y + 2
            siz.Height = .Columns(i).HeaderCell.Size.Height - 4
            siz.Width = .Columns(i).Width
            TxtAramaNo.Location = rec
            TxtAramaNo.Size = siz

            '{'-------------AD SOYAD Text-------------
            i = 5
            rec = .GetColumnDisplayRectangle(i, False).Location()
            rec.X += .Location.X
            rec.Y += .Location.Y + 2
            siz.Height = .Columns(i).HeaderCell.Size.Height - 4
            siz.Width = .Columns(i).Width
            TxtAramaAdSoyad.Location = rec
            TxtAramaAdSoyad.Size = siz
        End With
    End Sub

    Private Sub BtnYeni_Click(sender As Object, e As EventArgs) Handles BtnYeni.Click
        Temizle()
    End Sub

    ''' <summary>
    ''' Blanks the edit boxes and the penalty list but refills the school from OkulAdı, so a new
    ''' record defaults to that school. Blanking TxtFotoYolu fires TxtFotoYolu_TextChanged, which
    ''' disposes the shown photo when the path was not already blank. Focus then goes to the class
    ''' box.
    ''' </summary>
    Public Sub Temizle()

        TxtOkul.Text = OkulAdı
        TxtSınıf.Text = ""
        TxtOkulno.Text = ""
        TxtAdSoyad.Text = ""
        TxtTCNO.Text = ""
        TxtDogumTarihi.Text = ""
        TxtBabaAdi.Text = ""
        TxtAnneAdi.Text = ""
        CBoxCinsiyet.Text = ""
        TxtFotoYolu.Text = ""
        GridCezalar.Rows.Clear()
        TxtSınıf.Select()
    End Sub

    ''' <summary>
    ''' Saves the edit boxes as one Ögrenciler record of the current school year, keyed by school
    ''' number, name and ÖgretimYılı. Because the name is part of the key, editing the number or
    ''' name of a shown pupil and saving creates a new record and leaves the old one in place.
    ''' </summary>
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        Okul = TxtOkul.Text
        SınıfAdı = TxtSınıf.Text
        Okulno = TxtOkulno.Text
        AdSoyad = TxtAdSoyad.Text
        TcNo = TxtTCNO.Text
        BabaAdi = TxtBabaAdi.Text
        Anneadi = TxtAnneAdi.Text
        DogumTarihi = TxtDogumTarihi.Text
        Cinsiyet = CBoxCinsiyet.Text
        ResimYolu = TxtFotoYolu.Text

        ' Both key fields are required, but the other fields may be saved blank. For example,
        ' number '123' with an empty name stops here with a warning and writes nothing.
        If Okulno = "" Or AdSoyad = "" Then
            MsgBox("Okul No ve Ad Soyad alanları boş olamaz.", vbCritical, "UYARI") : Exit Sub
        End If

        ' Each value has its single quotes doubled, so a name containing an apostrophe stays
        ' inside the SQL string literal.
        Dim sql As String = "select * from ögrenciler where okulno='" & Replace(Okulno, "'", "''") & "' and adsoyad='" & Replace(AdSoyad, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ' EOF and BOF both true means the query returned no rows, so a new record is added.
        ' Otherwise the recordset sits on its first match and only that row is updated.
        If rs0.EOF And rs0.BOF Then
            'yok
            rs0.AddNew()
            rs0.Fields("okul").Value = Okul
            rs0.Fields("sınıf").Value = SınıfAdı
            rs0.Fields("okulno").Value = Okulno
            rs0.Fields("adsoyad").Value = AdSoyad
            rs0.Fields("tcno").Value = TcNo
            rs0.Fields("dogumtarihi").Value = DogumTarihi
            rs0.Fields("babaadı").Value = BabaAdi
            rs0.Fields("anneadı").Value = Anneadi
            rs0.Fields("cinsiyet").Value = Cinsiyet
            rs0.Fields("ögretimyılı").Value = ÖgretimYılı
            rs0.Fields("resimyolu").Value = ResimYolu
            rs0.Update()
            MsgBox("Yeni kayıt eklendi.", vbInformation, "BİLGİ")
        Else
            rs0.Fields("okul").Value = Okul
            rs0.Fields("sınıf").Value = SınıfAdı
            rs0.Fields("okulno").Value = Okulno
            rs0.Fields("adsoyad").Value = AdSoyad
            rs0.Fields("tcno").Value = TcNo
            rs0.Fields("dogumtarihi").Value = DogumTarihi
            rs0.Fields("babaadı").Value = BabaAdi
            rs0.Fields("anneadı").Value = Anneadi
            rs0.Fields("cinsiyet").Value = Cinsiyet
            rs0.Fields("ögretimyılı").Value = ÖgretimYılı
            rs0.Fields("resimyolu").Value = ResimYolu
            rs0.Update()
            MsgBox("Kayıt güncellendi.", vbInformation, "BİLGİ")
        End If
        rs0.Close()
        rs0 = Nothing
        ' Reloading clears all check marks and shows the first grid row, not the record just
        ' saved.
        OgrenciYukle()
    End Sub

    ''' <summary>
    ''' Refills GridÖgrenci with every Ögrenciler record of the current school year, with every
    ''' check box cleared. Null fields are joined with "" so cells hold empty strings, which the
    ''' prefix search and the delete methods compare against.
    ''' </summary>
    Public Sub OgrenciYukle()
        Cursor = Cursors.WaitCursor
        With GridÖgrenci
            .Rows.Clear()

            Dim sql As String = "Select * from Ögrenciler where ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()

                While Not rs.EOF
                    ' The new row's index is the current count, so i − 1 addresses it. The
                    ' one-element array puts the 1-based row number into column 0.
                    Dim i As Integer = .Rows.Count + 1
                    Dim xDizi() As String = {i.ToString}
                    .Rows.Add(xDizi)

                    .Rows(i - 1).Cells(1).Value = False
                    .Rows(i - 1).Cells(2).Value = rs.Fields("okul").Value & ""
                    .Rows(i - 1).Cells(3).Value = rs.Fields("sınıf").Value & ""
                    .Rows(i - 1).Cells(4).Value = rs.Fields("okulno").Value & ""
                    .Rows(i - 1).Cells(5).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(i - 1).Cells(6).Value = rs.Fields("tcno").Value & ""
                    .Rows(i - 1).Cells(7).Value = rs.Fields("dogumtarihi").Value & ""
                    .Rows(i - 1).Cells(8).Value = rs.Fields("babaadı").Value & ""
                    .Rows(i - 1).Cells(9).Value = rs.Fields("anneadı").Value & ""
                    .Rows(i - 1).Cells(10).Value = rs.Fields("cinsiyet").Value & ""
                    .Rows(i - 1).Cells(11).Value = rs.Fields("resimyolu").Value & ""
                    i += 1
                    rs.MoveNext()
                End While
            End If
            ' rs is closed here, before ÖgrenciGöster runs, because that call loads penalties
            ' through the same shared rs.
            rs.Close()
            rs = Nothing

            ' With rows present, the first row becomes current and is shown in the edit boxes;
            ' with none, the boxes keep whatever they held.
            If .Rows.Count > 0 Then '1. sıradaki kaydı göstersin seçili olsun
                .CurrentCell = .Rows(0).Cells(1)
                ÖgrenciGöster(.CurrentCell.RowIndex)
            End If
        End With
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The dialog is modal, and the grid is reloaded only when it returns OK, so a cancel leaves
    ''' the list as it was.
    ''' </summary>
    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click

        Dim frmobj As New Frm02Excel
        Dim sondeger As DialogResult

        sondeger = frmobj.ShowDialog()

        If sondeger = DialogResult.OK Then
            OgrenciYukle()
        End If
    End Sub

    Private Sub LVogrenciList_Click(sender As Object, e As EventArgs)
        On Error Resume Next
    End Sub

    ''' <summary>
    ''' After deletion the boxes are cleared and the grid is reloaded, which unchecks every row, so
    ''' the delete button is disabled to match.
    ''' </summary>
    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click

        If MsgBox("Seçili öğrenciler silinecek. Emin misiniz?", vbYesNo + vbQuestion, "Silme Onayı") = vbYes Then
            OgrenciSil()
            Temizle()
            OgrenciYukle()
            BtnSil.Enabled = False
            MsgBox("Seçili öğrenciler silindi.", vbInformation, "BİLGİ")

        End If
    End Sub

    ''' <summary>
    ''' Deletes every checked row, including rows hidden by the search filter. The key is okulno +
    ''' adsoyad in the current school year, so the pupil's records of other years stay. When both
    ''' fields are blank, every record of the year whose number and name are both null or blank is
    ''' deleted at once.
    ''' </summary>
    Public Sub OgrenciSil()
        Dim sql As String
        With GridÖgrenci
            Dim i As Integer = 0
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    ' A row with only one blank key field takes the second branch. So number ''
                    ' with a filled name matches only records whose number is exactly empty, not
                    ' null.
                    If .Rows(i).Cells(4).Value = "" And .Rows(i).Cells(5).Value = "" Then
                        sql = "DELETE FROM Ögrenciler WHERE (okulno IS NULL OR Trim(okulno) = '') AND   (adsoyad IS NULL OR Trim(adsoyad) = '') AND ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
                    Else
                        sql = "delete from Ögrenciler where okulno='" & Replace(.Rows(i).Cells(4).Value & "", "'", "''") & "' and adsoyad='" & Replace(.Rows(i).Cells(5).Value & "", "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
                    End If
                    rs = New ADODB.Recordset
                    ' Opening the recordset with the DELETE text executes the statement against
                    ' conn.
                    rs.Open(sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                    ' The photo file named in hidden column 11 is removed after its record; a
                    ' blank path or a missing file is skipped.
                    If .Rows(i).Cells(11).Value <> "" Then
                        If IO.File.Exists(.Rows(i).Cells(11).Value.ToString) Then
                            IO.File.Delete(.Rows(i).Cells(11).Value.ToString)
                        End If
                    End If
                End If
            Next
        End With
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Close()
    End Sub

    Private Sub TxtArama_TextChanged(sender As Object, e As EventArgs) Handles TxtAramaAdSoyad.TextChanged
        ÖgrenciAdıArama(GridÖgrenci)
    End Sub
    ''' <summary>
    ''' Shows a row only when its class, number and name each start with the matching search box
    ''' text, ignoring case in the invariant culture. An empty box matches every row, because
    ''' IndexOf of an empty string returns 0. For example, class '1' keeps '10-A' and '11-B' but
    ''' hides '9-A' and 'A-1'.
    ''' </summary>
    Public Sub ÖgrenciAdıArama(ByVal GridAdi As DataGridView)
        Try
            For Each r As DataGridViewRow In GridAdi.Rows
                ' Any exception, such as a cell holding Nothing, silently ends the loop and leaves
                ' the remaining rows at their previous visibility.
                Dim Value1 As String = r.Cells(3).Value 'sınıf
                Dim value2 As String = r.Cells(4).Value 'okul no
                Dim value3 As String = r.Cells(5).Value 'adsoyad

                If Value1.IndexOf(TxtAramaSınıf.Text, StringComparison.InvariantCultureIgnoreCase) = 0 AndAlso
                    value2.IndexOf(TxtAramaNo.Text, StringComparison.InvariantCultureIgnoreCase) = 0 AndAlso
                        value3.IndexOf(TxtAramaAdSoyad.Text, StringComparison.InvariantCultureIgnoreCase) = 0 Then
                    r.Visible = True
                Else
                    r.Visible = False
                End If
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridÖgrenci_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenci.CellContentClick

    End Sub

    ''' <summary>
    ''' Repositioning the header overlays on every cell paint keeps them aligned after scrolling or
    ''' column resizing.
    ''' </summary>
    Private Sub GridÖgrenci_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridÖgrenci.CellPainting
        CBOXgöster()
    End Sub

    ''' <summary>
    ''' Sets the check box of every row, including rows hidden by the search boxes, then recounts so
    ''' the label and the delete buttons match.
    ''' </summary>
    Private Sub CBoxTümü_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxTümü.CheckedChanged
        With GridÖgrenci
            If CBoxTümü.Checked Then
                Dim i As Integer
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = True
                Next
            Else
                Dim i As Integer
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = False
                Next
            End If
        End With
        SeçimKontrol()
    End Sub

    ''' <summary>
    ''' Counts checked rows, visible or not, and shows the count in LblSecilen. Both delete buttons
    ''' are enabled only when at least one row is checked.
    ''' </summary>
    Public Sub SeçimKontrol()
        Dim sonuc As Integer = 0

        BtnSil.Enabled = False
        BtnResimleriSil.Enabled = False

        With GridÖgrenci
            Dim i As Integer
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    sonuc += 1
                End If
            Next
        End With
        LblSecilen.Text = "Seçilen: " & sonuc
        If sonuc > 0 Then
            BtnSil.Enabled = True
            BtnResimleriSil.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Clicking column 1 toggles that row's check box in code; a click in any other column only
    ''' shows the row. Header clicks have RowIndex −1 and are ignored before any cell is touched.
    ''' </summary>
    Private Sub GridÖgrenci_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenci.CellClick
        With GridÖgrenci
            If e.RowIndex < 0 Then Exit Sub  'başlık satırına tıklanırsa işlem yapma

            If e.ColumnIndex = 1 Then
                .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                ' Convert.ToBoolean turns a Nothing value into False, so an unset cell becomes
                ' checked on the first click.
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) Then
                Else
                End If
            End If
            SeçimKontrol()
            ÖgrenciGöster(e.RowIndex)
        End With
    End Sub

    ''' <summary>
    ''' Fills the edit boxes from grid row xRwind, loads the photo, then lists that pupil's
    ''' penalties. Temizle runs first so fields and penalties from the previous pupil do not carry
    ''' over.
    ''' </summary>
    Public Sub ÖgrenciGöster(ByVal xRwind As Integer)
        Temizle()
        With GridÖgrenci
            TxtOkul.Text = .Rows(xRwind).Cells(2).Value.ToString
            TxtSınıf.Text = .Rows(xRwind).Cells(3).Value.ToString
            TxtOkulno.Text = .Rows(xRwind).Cells(4).Value.ToString
            TxtAdSoyad.Text = .Rows(xRwind).Cells(5).Value.ToString
            TxtTCNO.Text = .Rows(xRwind).Cells(6).Value.ToString
            TxtDogumTarihi.Text = .Rows(xRwind).Cells(7).Value.ToString
            TxtBabaAdi.Text = .Rows(xRwind).Cells(8).Value.ToString
            TxtAnneAdi.Text = .Rows(xRwind).Cells(9).Value.ToString
            CBoxCinsiyet.Text = .Rows(xRwind).Cells(10).Value.ToString
            TxtFotoYolu.Text = .Rows(xRwind).Cells(11).Value
            ' If the file is missing, the picture stays as Temizle left it, while the path is
            ' still shown in TxtFotoYolu.
            If IO.File.Exists(TxtFotoYolu.Text) Then
                Dim dosyaYol As String = TxtFotoYolu.Text
                ' The photo is read through a stream and copied into a new Bitmap, so closing the
                ' stream leaves the file unlocked and deletable later. The old image is disposed
                ' only after the new one is assigned, so the picture box never holds a disposed
                ' image.
                Using fstream As New IO.FileStream(dosyaYol, IO.FileMode.Open, IO.FileAccess.Read)
                    Dim eskiResim As Image = image1.Image
                    Using kaynak As Image = Image.FromStream(fstream)
                        image1.Image = New Bitmap(kaynak)
                    End Using
                    If eskiResim IsNot Nothing Then eskiResim.Dispose()
                End Using
            End If
        End With
        ÖgrencininAldigiCezalar(TxtOkulno.Text, TxtAdSoyad.Text)
    End Sub
    ''' <summary>
    ''' Lists the penalties of the pupil matched by number and name across all school years. A
    ''' written warning (yaziliuyari = 'ALDI') is shown only when it belongs to the current school
    ''' year. Any other record is shown for every year when verilenceza is not empty. Rows are then
    ''' sorted as strings by the year in column 0.
    ''' </summary>
    Public Sub ÖgrencininAldigiCezalar(ByVal xÖgrNo As String, ByVal xÖgrAdSoyad As String)
        With GridCezalar
            .Rows.Clear()
            ' Wrapping plus AllCells row sizing lets long penalty descriptions show in full over
            ' several lines.
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

            Dim sql As String = "Select * from OlayÖgrenciler where okulno='" & Replace(xÖgrNo, "'", "''") & "' and adsoyad='" & Replace(xÖgrAdSoyad, "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                While Not rs.EOF
                    If rs.Fields("yaziliuyari").Value & "" = "ALDI" Then
                        If rs.Fields("ögretimyılı").Value & "" = ÖgretimYılı Then
                            Dim i As Integer = .Rows.Count + 1
                            Dim xDizi() As String = {i.ToString}
                            .Rows.Add(xDizi)
                            .Rows(i - 1).Cells(0).Value = rs.Fields("ögretimyılı").Value & ""
                            ' Article 5, for instance, gives 'YAZILI UYARI - <date> - Madde: 5
                            ' (<description>)', with the description fetched by
                            ' CezaMaddeAçıklaması.
                            .Rows(i - 1).Cells(1).Value = "YAZILI UYARI - " & rs.Fields("yaziliuyaritarihi").Value & " - Madde: " & rs.Fields("yaziliuyarimadde").Value & " (" & CezaMaddeAçıklaması(rs.Fields("yaziliuyarimadde").Value & "") & ")"
                        End If
                    Else
                        If rs.Fields("verilenceza").Value & "" <> "" Then
                            Dim i As Integer = .Rows.Count + 1
                            Dim xDizi() As String = {i.ToString}
                            .Rows.Add(xDizi)
                            .Rows(i - 1).Cells(0).Value = rs.Fields("ögretimyılı").Value & ""
                            .Rows(i - 1).Cells(1).Value = rs.Fields("verilenceza").Value & " - Madde: " & rs.Fields("yönmaddesi").Value & " (" & CezaMaddeAçıklaması(rs.Fields("yönmaddesi").Value & "") & ")"
                        End If
                    End If
                    rs.MoveNext()
                End While
            End If
            rs.Close()
            rs = Nothing

            .Sort(.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        End With

    End Sub
    ''' <summary>
    ''' Returns the açıklama of the cezamaddeleri row whose madde equals xMaddeNo, or an empty
    ''' string when none matches. If several rows share the number, the loop keeps the last one
    ''' read.
    ''' </summary>
    Public Function CezaMaddeAçıklaması(ByVal xMaddeNo As String) As String
        CezaMaddeAçıklaması = ""

        Dim sql As String = "Select * from cezamaddeleri where madde='" & Replace(xMaddeNo, "'", "''") & "'"
        ' rs1 is used because the caller is still walking its open rs when this runs.
        rs1 = New ADODB.Recordset
        rs1.Open(sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs1.EOF And rs1.BOF Then
        Else
            rs1.MoveFirst()
            While Not rs1.EOF
                CezaMaddeAçıklaması = rs1.Fields("açıklama").Value & ""

                rs1.MoveNext()
            End While
        End If

        rs1.Close()
        rs1 = Nothing
    End Function
    Private Sub TxtAramaNo_TextChanged(sender As Object, e As EventArgs) Handles TxtAramaNo.TextChanged
        ÖgrenciAdıArama(GridÖgrenci)
    End Sub

    Private Sub TxtAramaSınıf_TextChanged(sender As Object, e As EventArgs) Handles TxtAramaSınıf.TextChanged
        ÖgrenciAdıArama(GridÖgrenci)
    End Sub

    ''' <summary>
    ''' Blanking the path, whether by Temizle or after a photo is removed, also drops and disposes
    ''' the shown image.
    ''' </summary>
    Private Sub TxtFotoYolu_TextChanged(sender As Object, e As EventArgs) Handles TxtFotoYolu.TextChanged
        If TxtFotoYolu.Text = "" Then
            Dim eskiResim As Image = image1.Image
            image1.Image = Nothing
            If eskiResim IsNot Nothing Then eskiResim.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Only picks and shows a file. The path reaches the database when Kaydet is pressed, and the
    ''' file is referenced where it lies, not copied.
    ''' </summary>
    Private Sub BtnFotoAc_Click(sender As Object, e As EventArgs) Handles BtnFotoAc.Click
        On Error GoTo L0
        Dim OpenFileDialog01 As New OpenFileDialog
        OpenFileDialog01.Title = "RESİM DOSYASI AÇ"
        OpenFileDialog01.Filter = "Resim dosyaları|*.jpg;*.bmp;*.png|Tüm dosyalar|*.*"
        OpenFileDialog01.FileName = ""
        OpenFileDialog01.ShowDialog()

        ' A cancelled dialog leaves FileName empty, so nothing changes.
        If OpenFileDialog01.FileName = "" Then Exit Sub

        TxtFotoYolu.Text = OpenFileDialog01.FileName
        Dim fselect As Boolean = False
        fselect = IO.File.Exists(TxtFotoYolu.Text)
        If fselect = True Then
            Dim dosyaYol As String = TxtFotoYolu.Text
            Using fstream As New IO.FileStream(dosyaYol, IO.FileMode.Open, IO.FileAccess.Read)
                Using kaynak As Image = Image.FromStream(fstream)
                    image1.Image = New Bitmap(kaynak)
                End Using
            End Using
        End If
        Exit Sub
' Any runtime error in this handler jumps here: the form is re-enabled and the error number and
' text are passed to RealHata.
L0:
        Enabled = True
        RealHata(Err.Number, Err.Description)
    End Sub

    ''' <summary>
    ''' Deletes the photo file first, then clears resimyolu on the pupil's record by scanning the
    ''' whole Ögrenciler table.
    ''' </summary>
    Private Sub BtnFotoSil_Click(sender As Object, e As EventArgs) Handles BtnFotoSil.Click

        Okulno = TxtOkulno.Text
        AdSoyad = TxtAdSoyad.Text

        ' 36 is vbYesNo (4) plus vbQuestion (32).
        If MsgBox("Öğrencinin fotoğrafı silinecek. Emin misiniz?" & vbCrLf &
               vbCrLf &
               "Öğrenci :" & Okulno & " - " & AdSoyad, 36, "UYARI") = vbYes Then
            image1.Image = Nothing
            If IO.File.Exists(TxtFotoYolu.Text) Then
                IO.File.Delete(TxtFotoYolu.Text)
            End If

            rs = New ADODB.Recordset
            Dim sql As String = "select * from Ögrenciler"
            rs.Open(sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                While Not rs.EOF

                    ' This is an exact, case-sensitive comparison on number and name in the
                    ' current school year. Only the first match is cleared. The grid is not
                    ' reloaded, so hidden column 11 keeps the old path.
                    If rs.Fields("adsoyad").Value & "" = AdSoyad And
                        rs.Fields("okulno").Value & "" = Okulno And rs.Fields("ögretimyılı").Value & "" = ÖgretimYılı Then
                        rs.Fields("resimyolu").Value = ""
                        rs.Update()
                        TxtFotoYolu.Text = ""
                        Exit While
                    End If
                    rs.MoveNext()
                End While
            End If
            rs.Close()
            rs = Nothing

        End If
    End Sub

    ''' <summary>
    ''' Reloading unchecks every row, so BtnSil is disabled to match.
    ''' </summary>
    Private Sub BtnResimleriSil_Click(sender As Object, e As EventArgs) Handles BtnResimleriSil.Click
        If MsgBox("Seçili öğrencilere ait resimler silinecek. Emin misiniz?", vbYesNo + vbQuestion, "Silme Onayı") = vbYes Then
            OgrenciResimleriSil()
            Temizle()
            OgrenciYukle()
            BtnSil.Enabled = False
            MsgBox("Seçili öğrencilerin resimleri silindi.", vbInformation, "BİLGİ")

        End If
    End Sub

    ''' <summary>
    ''' Unlike OgrenciSil, records are matched by number and name without the school year. So
    ''' resimyolu is set to null on that pupil's records in every year. The file at the path in
    ''' hidden column 11 is deleted afterwards; a blank path or a missing file is skipped.
    ''' </summary>
    Public Sub OgrenciResimleriSil()
        Dim sql As String
        With GridÖgrenci
            Dim i As Integer = 0
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    sql = "select * from Ögrenciler where okulno='" & Replace(.Rows(i).Cells(4).Value & "", "'", "''") &
                        "' and adsoyad='" & Replace(.Rows(i).Cells(5).Value & "", "'", "''") &
                        "'"

                    rs = New ADODB.Recordset
                    rs.Open(sql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                    If rs.EOF And rs.BOF Then
                    Else
                        rs.MoveFirst()
                        While Not rs.EOF
                            rs.Fields("resimyolu").Value = Nothing
                            rs.Update()
                            rs.MoveNext()
                        End While
                    End If
                    rs.Close()
                    rs = Nothing

                    If .Rows(i).Cells(11).Value <> "" Then
                        If IO.File.Exists(.Rows(i).Cells(11).Value.ToString) Then
                            IO.File.Delete(.Rows(i).Cells(11).Value.ToString)
                        End If
                    End If

                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Deletes the whole Resimler folder under the program's startup path, with everything in it.
    ''' Database paths are left unchanged; ÖgrenciGöster skips a path whose file no longer exists,
    ''' so those pupils show no photo.
    ''' </summary>
    Private Sub BtnResimKlasorBosalt_Click(sender As Object, e As EventArgs) Handles BtnResimKlasorBosalt.Click
        If MsgBox("Resimlerin kayıtlı olduğu Resimler klasörü silinecek. Bu işlem tüm öğrencilerin resimlerini siler. Devam edelim mi?", vbYesNo + vbQuestion, "KAYIT ONAYLA") <> MsgBoxResult.Yes Then Exit Sub
        Dim KlasorYolu As String = Application.StartupPath & "\Resimler\"

        If IO.Directory.Exists(KlasorYolu) Then
            Try
                ' Before the delete, the grid is emptied and the garbage collector runs with
                ' pending finalizers, so unreferenced images that may still hold a file open are
                ' released first.
                GridÖgrenci.Rows.Clear()
                GC.Collect()
                GC.WaitForPendingFinalizers()

                IO.Directory.Delete(KlasorYolu, True) ' True alt klasörleri de siler ...False olursa Klasör boş değilse silmez.
                MessageBox.Show("Klasör silindi: " & KlasorYolu)

            Catch ex As Exception
                MessageBox.Show("Klasör silinirken hata: " & ex.Message)
            End Try
        Else
            MessageBox.Show("Klasör bulunamadı.")
        End If
        ' Runs in every branch, so the edit boxes and the grid are rebuilt even after a failure or
        ' a missing folder.
        Temizle()
        OgrenciYukle()
    End Sub
    ''' <summary>
    ''' Frm02SinifAtlatma is shown modally, and the pupil list is reloaded only when it returns OK.
    ''' </summary>
    Private Sub BtnSinifAtlatma_Click(sender As Object, e As EventArgs) Handles BtnSinifAtlatma.Click
        Dim frmobj As New Frm02SinifAtlatma
        Dim sondeger As DialogResult

        sondeger = frmobj.ShowDialog()

        If sondeger = DialogResult.OK Then
            OgrenciYukle()
        End If
    End Sub

    ''' <summary>
    ''' Same pattern for Frm02ÖgrenciResimEkle: the list is reloaded only on OK.
    ''' </summary>
    Private Sub BtnTopluResimEkleme_Click(sender As Object, e As EventArgs) Handles BtnTopluResimEkleme.Click
        Dim frmobj As New Frm02ÖgrenciResimEkle
        Dim sondeger As DialogResult

        sondeger = frmobj.ShowDialog()

        If sondeger = DialogResult.OK Then
            OgrenciYukle()
        End If
    End Sub
    ''' <summary>
    ''' In full-row selection, the header's selection back colour is set to its normal back colour,
    ''' so a selected column header looks unchanged.
    ''' </summary>
    Private Sub GridÖgrenci_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridÖgrenci.ColumnStateChanged
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)

        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    Private Sub GridCezalar_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridCezalar.CellContentClick

    End Sub

    ''' <summary>
    ''' Same header colour rule as GridÖgrenci, applied to the penalty grid.
    ''' </summary>
    Private Sub GridCezalar_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridCezalar.ColumnStateChanged
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)

        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Seven buttons each get an eighth of the group box width. For example, a 900-pixel box gives
    ''' 112 pixels per button, since 112.5 rounds to even.
    ''' </summary>
    Private Sub GroupBox6_Resize(sender As Object, e As EventArgs) Handles GroupBox6.Resize
        Dim it As Integer = GroupBox6.Width / 8
        BtnExcel.Width = it
        BtnSil.Width = it
        BtnResimleriSil.Width = it
        BtnResimKlasorBosalt.Width = it
        BtnSinifAtlatma.Width = it
        BtnTopluResimEkleme.Width = it
        BtnKapat.Width = it
    End Sub

    ''' <summary>
    ''' Passes the shown pupil's school, name, class and number to the penalty form. On OK only the
    ''' penalty list is refreshed, not the pupil grid.
    ''' </summary>
    Private Sub BtnCezaGirisi_Click(sender As Object, e As EventArgs) Handles BtnCezaGirisi.Click
        Dim frmobj As New Frm02CezaGirisi(TxtOkul.Text, TxtAdSoyad.Text, TxtSınıf.Text, TxtOkulno.Text)
        Dim sondeger As DialogResult

        sondeger = frmobj.ShowDialog()

        If sondeger = DialogResult.OK Then
            ÖgrencininAldigiCezalar(TxtOkulno.Text, TxtAdSoyad.Text)
        End If
    End Sub

    ''' <summary>
    ''' Each of the four key boxes re-evaluates the penalty button on every change.
    ''' </summary>
    Private Sub TxtOkul_TextChanged(sender As Object, e As EventArgs) Handles TxtOkul.TextChanged
        EnbTrue()
    End Sub

    Private Sub TxtSınıf_TextChanged(sender As Object, e As EventArgs) Handles TxtSınıf.TextChanged
        EnbTrue()
    End Sub

    Private Sub TxtOkulno_TextChanged(sender As Object, e As EventArgs) Handles TxtOkulno.TextChanged
        EnbTrue()
    End Sub

    Private Sub TxtAdSoyad_TextChanged(sender As Object, e As EventArgs) Handles TxtAdSoyad.TextChanged
        EnbTrue()
    End Sub

    ''' <summary>
    ''' Enables the penalty button only when school, class, number and name are all filled; any
    ''' blank box disables it.
    ''' </summary>
    Public Sub EnbTrue()
        BtnCezaGirisi.Enabled = True
        If TxtOkul.Text = "" Then BtnCezaGirisi.Enabled = False
        If TxtSınıf.Text = "" Then BtnCezaGirisi.Enabled = False
        If TxtOkulno.Text = "" Then BtnCezaGirisi.Enabled = False
        If TxtAdSoyad.Text = "" Then BtnCezaGirisi.Enabled = False
    End Sub

End Class
