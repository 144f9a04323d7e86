''' <summary>
''' Lists, edits and deletes the student records of the current teaching year (ÖgretimYılı) held in
''' the Ögrenciler table, through the shared ADODB connection conn and the shared recordset
''' variables rs, rs0 and rs1. OgrenciYukle fills GridÖgrenci, where cell 0 is a row number, cell 1
''' a selection tick and cells 2 to 10 hold class, number, name, ID number, birth date, father,
''' mother, gender and photo path. Clicking a row runs ÖgrenciGöster, which copies the row into the
''' edit boxes, loads the photo and lists penalties through ÖgrencininAldigiCezalar and
''' CezaMaddeAçıklaması. Ticks in cell 1 drive SeçimKontrol and the bulk delete actions, and the
''' three header search boxes hide non-matching rows. Every write action ends by calling
''' OgrenciYukle again, so the grid is rebuilt from the database rather than patched in place.
''' </summary>
Public Class Frm02Ögrenciler
#Region "Değişkenler"

    ''' <summary>
    ''' Edit box values are copied into these fields by BtnKaydet_Click before they are written.
    ''' BtnFotoSil_Click also reuses Okulno and AdSoyad, so the values left here are those of the
    ''' last save or photo delete. The birth date is kept and stored as plain text.
    ''' </summary>
    Dim SınıfAdı As String = ""
    Dim Okulno As String = ""
    Dim AdSoyad As String = ""
    Dim TcNo As String = ""
    Dim DogumTarihi As String = ""
    Dim BabaAdi As String = ""
    Dim Anneadi As String = ""
    Dim Cinsiyet As String = ""
    Dim ResimYolu As String = ""
#End Region
    Private Sub Frm02Ögrenciler_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        Dim genislik As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim yükseklik As Integer = Screen.PrimaryScreen.Bounds.Height
        ' Sizes the form to 6/7 of the screen width and 4/5 of its height. Together with the next
        ' line this leaves equal margins on each side. On a 1920x1080 screen: width 1920-274.3
        ' rounds to 1646 and height is 864. The location is (137, 108), leaving 137 px on the left
        ' and right and 108 px above and below.
        Me.Size = New Size(genislik - genislik / 7, yükseklik - yükseklik / 5)
        Me.Location = New Point(genislik / 14, yükseklik / 10)
        ' The grid is filled first, then the search controls are laid over its header cells.
        Call OgrenciYukle()
        CBOXgöster()
    End Sub
#Region "PUBLIC SUB"
    ''' <summary>
    ''' Lays CBoxTümü over the header of column 1 and the class, number and name search boxes over
    ''' the headers of columns 2, 3 and 4, so each filter sits directly above the column it filters.
    ''' </summary>
    Public Sub CBOXgöster()
        With GridÖgrenci
            Dim i As Integer = 1
            Dim Pozisyon As Point = New Point()
            Dim Boyut As Size = New Size()

            i = 1
            ' GetColumnDisplayRectangle is relative to the grid, so the grid's own Location is
            ' added to get coordinates in the grid's container. With cutOverflow False a partly
            ' visible column yields its full rectangle. A column scrolled fully out of view yields
            ' an empty rectangle, which puts the control at the grid's top-left corner.
            Pozisyon = .GetColumnDisplayRectangle(i, False).Location
            Pozisyon.X = Pozisyon.X + .Location.X
            Pozisyon.Y = Pozisyon.Y + .Location.Y + 2

            ' The overlay starts 2 px below the header top and is 4 px shorter, leaving a 2 px
            ' margin above and below. A 30 px header at grid Y 100 gives a control at Y 102 with
            ' height 26.
            Boyut.Height = .Columns(i).HeaderCell.Size.Height - 4
            Boyut.Width = .Columns(i).HeaderCell.Size.Width
            CBoxTümü.Location = Pozisyon
            CBoxTümü.Size = Boyut

            i = 2
            Pozisyon = .GetColumnDisplayRectangle(i, False).Location
            Pozisyon.X = Pozisyon.X + .Location.X
            Pozisyon.Y = Pozisyon.Y + .Location.Y + 2

            Boyut.Height = .Columns(i).HeaderCell.Size.Height - 4
            Boyut.Width = .Columns(i).HeaderCell.Size.Width
            TxtAramaSınıf.Location = Pozisyon
            TxtAramaSınıf.Size = Boyut

            i = 3
            Pozisyon = .GetColumnDisplayRectangle(i, False).Location
            Pozisyon.X = Pozisyon.X + .Location.X
            Pozisyon.Y = Pozisyon.Y + .Location.Y + 2

            Boyut.Height = .Columns(i).HeaderCell.Size.Height - 4
            Boyut.Width = .Columns(i).HeaderCell.Size.Width
            TxtAramaNo.Location = Pozisyon
            TxtAramaNo.Size = Boyut

            i = 4
            Pozisyon = .GetColumnDisplayRectangle(i, False).Location
            Pozisyon.X = Pozisyon.X + .Location.X
            Pozisyon.Y = Pozisyon.Y + .Location.Y + 2

            Boyut.Height = .Columns(i).HeaderCell.Size.Height - 4
            Boyut.Width = .Columns(i).HeaderCell.Size.Width
            TxtAramaAdSoyad.Location = Pozisyon
            TxtAramaAdSoyad.Size = Boyut
        End With
    End Sub
    Private Sub BtnYeni_Click(sender As Object, e As EventArgs) Handles BtnYeni.Click
        ' Only clears the boxes. A later save inserts a new record when no row of this year has
        ' the typed number and name.
        Call Temizle()
    End Sub
    ''' <summary>
    ''' Resets the edit panel and the penalty grid, then puts focus on the class box ready for
    ''' typing.
    ''' </summary>
    Public Sub Temizle()
        TxtSınıf.Text = ""
        TxtOkulno.Text = ""
        TxtAdSoyad.Text = ""
        TxtTCNO.Text = ""
        TxtDogumTarihi.Text = ""
        TxtBabaAdi.Text = ""
        TxtAnneAdi.Text = ""
        CBoxCinsiyet.Text = ""
        ' Emptying the path fires TxtFotoYolu_TextChanged, which is what drops the shown picture.
        ' No separate image reset is needed here.
        TxtFotoYolu.Text = ""
        GridCezalar.Rows.Clear()
        TxtSınıf.Select()
    End Sub
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        SınıfAdı = TxtSınıf.Text
        Okulno = TxtOkulno.Text
        AdSoyad = TxtAdSoyad.Text
        TcNo = TxtTCNO.Text
        BabaAdi = TxtBabaAdi.Text
        Anneadi = TxtAnneAdi.Text
        DogumTarihi = TxtDogumTarihi.Text
        Cinsiyet = CBoxCinsiyet.Text
        ResimYolu = TxtFotoYolu.Text
        ' Only the school number and the name are required, because together with the teaching
        ' year they form the lookup key below. Every other field may be saved empty.
        If Okulno = "" Or AdSoyad = "" Then
            MsgBox("Okul No ve Ad Soyad alanları boş olamaz.", vbCritical + vbOKOnly, "UYARI")
            Exit Sub
        End If

        ' Doubling single quotes keeps a value such as O'Neil inside the SQL literal as O''Neil.
        ' The key is number plus name plus year, so changing the number or the name in the boxes
        ' makes this a new record instead of altering the shown one.
        Dim Sql As String = "select * from ögrenciler where okulno='" & Replace(Okulno, "'", "''") & "' and " & "adsoyad='" & Replace(AdSoyad, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs0 = New ADODB.Recordset()
        rs0.Open(Sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' BOF and EOF both true means the query returned no rows, so a new record is added.
        ' Otherwise the current, first matching row is updated. If duplicates exist, only that one
        ' row changes.
        If rs0.EOF And rs0.BOF Then
            rs0.AddNew()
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
            MsgBox("Yeni kayıt eklendi.", vbInformation + vbOKOnly, "BİLGİ")
        Else
            ' Writes every column back, including the key columns, which here receive the same
            ' values they were matched on.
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
            MsgBox("Kayıt güncellendi.", vbInformation + vbOKOnly, "BİLGİ")
        End If
        rs0.Close()
        rs0 = Nothing
        ' The reload calls ÖgrenciGöster for row 0, so after saving, the edit boxes show the first
        ' student of the list rather than the one just saved.
        Call OgrenciYukle()
    End Sub
    ''' <summary>
    ''' Rebuilds GridÖgrenci from every Ögrenciler row whose ögretimyılı equals ÖgretimYılı. All
    ''' ticks start unchecked, and the first row is then shown in the edit panel.
    ''' </summary>
    Public Sub OgrenciYukle()
        Me.Cursor = Cursors.WaitCursor
        With GridÖgrenci
            Dim say As Integer
            Dim KayitNo As String
            Dim sql As String
            .Rows.Clear()
            rs = New ADODB.Recordset()
            sql = "Select * from Ögrenciler where ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
            rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' An empty year leaves the grid empty. The edit boxes keep whatever they held, because
            ' this method never calls Temizle itself.
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    ' The row number is one more than the current row count, so rows are numbered
                    ' 1, 2, 3 and so on. say - 1 is the index of the row just added.
                    say = .Rows.Count + 1
                    KayitNo = say.ToString
                    Dim Satir As String() = {KayitNo}
                    .Rows.Add(Satir)

                    .Rows(say - 1).Cells(1).Value = False
                    ' Appending "" turns a Null field into a String. ÖgrenciGöster, the search
                    ' filter and the delete routines all read these cells as text and would fail
                    ' on other values.
                    .Rows(say - 1).Cells(2).Value = rs.Fields("sınıf").Value & ""
                    .Rows(say - 1).Cells(3).Value = rs.Fields("okulno").Value & ""
                    .Rows(say - 1).Cells(4).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(say - 1).Cells(5).Value = rs.Fields("tcno").Value & ""
                    .Rows(say - 1).Cells(6).Value = rs.Fields("dogumtarihi").Value & ""
                    .Rows(say - 1).Cells(7).Value = rs.Fields("babaadı").Value & ""
                    .Rows(say - 1).Cells(8).Value = rs.Fields("anneadı").Value & ""
                    .Rows(say - 1).Cells(9).Value = rs.Fields("cinsiyet").Value & ""
                    .Rows(say - 1).Cells(10).Value = rs.Fields("resimyolu").Value & ""
                    say = say + 1
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            If .Rows.Count > 0 Then
                ' Setting CurrentCell on the tick column moves the grid focus to the first row
                ' before its details are shown.
                .CurrentCell = .Rows(0).Cells(1)
                Call ÖgrenciGöster(.CurrentCell.RowIndex)
            End If
        End With
        Me.Cursor = Cursors.Default
    End Sub
#End Region
    Private Sub BtnExcel_Click(sender As Object, e As EventArgs) Handles BtnExcel.Click
        Dim frm02Excel As New Frm02Excel
        Dim sonuc As DialogResult = frm02Excel.ShowDialog
        ' The grid is reloaded only when the dialog reports OK. Cancelling leaves it as it was.
        If sonuc = System.Windows.Forms.DialogResult.OK Then
            Call OgrenciYukle()
        End If
    End Sub
    Private Sub LVogrenciList_Click(sender As Object, e As EventArgs)
        On Error Resume Next
    End Sub
    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        If MsgBox("Seçili öğrenciler silinecek. Emin misiniz?", vbQuestion + vbYesNo, "Silme Onayı") = vbYes Then
            ' The order matters. Rows are deleted while the grid still holds the ticks and paths,
            ' then the panel is cleared and the grid is rebuilt. The rebuild unchecks every row,
            ' which is why the delete button is disabled afterwards.
            OgrenciSil()
            Temizle()
            OgrenciYukle()
            BtnSil.Enabled = False
            MsgBox("Seçili öğrenciler silindi.", vbInformation + vbOKOnly, "BİLGİ")
        End If
    End Sub
    ''' <summary>
    ''' For every ticked grid row, deletes the matching Ögrenciler records of the current year, then
    ''' deletes the photo file named in cell 10. The grid is not changed inside the loop, so the row
    ''' indexes stay valid until the caller reloads.
    ''' </summary>
    Public Sub OgrenciSil()
        Dim Sorgu As String
        Dim row As Integer = 0
        With GridÖgrenci
            Dim Sonrow As Integer = .Rows.Count - 1

            For row = 0 To Sonrow
                If .Rows(row).Cells(1).Value = True Then
                    ' Blank cells come from Null or empty fields, because OgrenciYukle appends "".
                    ' Such a row is matched by a query that removes every record of this year
                    ' whose number and name are both Null or blank, not just one.
                    If .Rows(row).Cells(3).Value = "" And .Rows(row).Cells(4).Value = "" Then
                        Sorgu = "DELETE FROM Ögrenciler WHERE (okulno IS NULL OR Trim(okulno) = '') AND " &
                                  "  (adsoyad IS NULL OR Trim(adsoyad) = '') AND ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
                    Else
                        Sorgu = "delete from Ögrenciler where okulno='" & Replace(CStr(.Rows(row).Cells(3).Value), "'", "''") & "' and adsoyad='" & Replace(CStr(.Rows(row).Cells(4).Value), "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
                    End If
                    rs = New ADODB.Recordset()
                    ' Opening the recordset with a DELETE statement runs it directly. No rows come
                    ' back to be read.
                    rs.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    ' The photo file is removed only after its database row has been deleted, and
                    ' only when a path was stored.
                    If .Rows(row).Cells(10).Value <> "" Then
                        If System.IO.File.Exists(.Rows(row).Cells(10).Value.ToString()) Then
                            System.IO.File.Delete(.Rows(row).Cells(10).Value.ToString())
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
    ''' Shows a row only when its class, number and name each begin with the text of their search
    ''' box, ignoring case under the invariant culture. An empty box matches everything, since
    ''' IndexOf of an empty string returns 0. Typing 9 in the number box keeps 912 and 95 but hides
    ''' 190, where the match is not at position 0.
    ''' </summary>
    Public Sub ÖgrenciAdıArama(GridAdi As DataGridView)
        Try
            For Each r As DataGridViewRow In GridAdi.Rows
                Dim Sınıf As String = r.Cells(2).Value
                Dim OkulNumarasi As String = r.Cells(3).Value
                Dim AdSoyad As String = r.Cells(4).Value
                ' Any exception, such as from a cell whose Value is Nothing, is swallowed by the
                ' empty Catch. It ends the loop, and the remaining rows keep their earlier
                ' visibility.
                If Sınıf.IndexOf(TxtAramaSınıf.Text, StringComparison.InvariantCultureIgnoreCase) = 0 AndAlso
                   OkulNumarasi.IndexOf(TxtAramaNo.Text, StringComparison.InvariantCultureIgnoreCase) = 0 AndAlso
                   AdSoyad.IndexOf(TxtAramaAdSoyad.Text, StringComparison.InvariantCultureIgnoreCase) = 0 Then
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
    Private Sub GridÖgrenci_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridÖgrenci.CellPainting
        ' Runs on every cell paint, so the header overlays follow column resizing and horizontal
        ' scrolling as the grid redraws.
        CBOXgöster()
    End Sub
    Private Sub CBoxTümü_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxTümü.CheckedChanged
        With GridÖgrenci
            Dim i As Integer
            ' Ticks or unticks every row, including rows hidden by the search filter. The bulk
            ' delete actions will therefore also act on hidden rows.
            If CBoxTümü.Checked Then
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = True
                Next
            Else
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = False
                Next
            End If
        End With
        Call SeçimKontrol()
    End Sub
    ''' <summary>
    ''' Counts ticked rows, shows the count in LblSecilen, for example "Seçilen: 3", and enables
    ''' both bulk delete buttons only when at least one row is ticked.
    ''' </summary>
    Public Sub SeçimKontrol()
        Dim sayac As Integer = 0
        Dim i As Integer
        BtnSil.Enabled = False
        BtnResimleriSil.Enabled = False
        With GridÖgrenci
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    sayac = sayac + 1
                End If
            Next
        End With
        LblSecilen.Text = "Seçilen: " & sayac
        If sayac > 0 Then
            BtnSil.Enabled = True
            BtnResimleriSil.Enabled = True
        End If
    End Sub
    Private Sub GridÖgrenci_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenci.CellClick
        With GridÖgrenci
            ' A header click gives RowIndex -1 and is ignored.
            If e.RowIndex >= 0 Then     ' Başlıklı satıra tıklandıysa işlem yapma
                If e.ColumnIndex = 1 Then  ' İkinci sütundaki hücreye tıklandıysa 
                    .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                    ' Convert.ToBoolean turns a Nothing value into False, so a never-set tick
                    ' becomes True on its first click.
                    .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                    If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) Then ' Value yerine EditedFormattedValue kullan
                    End If
                End If
                ' Any data cell click, not only on the tick column, recounts the selection and
                ' loads that row into the edit panel.
                Call SeçimKontrol()
                Call ÖgrenciGöster(e.RowIndex)
            End If
        End With
    End Sub
    ''' <summary>
    ''' Fills the edit panel from grid row xRwind, loads its photo and lists its penalties. ToString
    ''' on cells 2 to 9 expects the String values written by OgrenciYukle.
    ''' </summary>
    Public Sub ÖgrenciGöster(xRwind As Integer)
        ' Temizle empties TxtFotoYolu first, whose handler drops the previous picture. A student
        ' whose photo file is missing therefore shows no picture.
        Call Temizle()
        With GridÖgrenci
            TxtSınıf.Text = .Rows(xRwind).Cells(2).Value.ToString
            TxtOkulno.Text = .Rows(xRwind).Cells(3).Value.ToString
            TxtAdSoyad.Text = .Rows(xRwind).Cells(4).Value.ToString
            TxtTCNO.Text = .Rows(xRwind).Cells(5).Value.ToString
            TxtDogumTarihi.Text = .Rows(xRwind).Cells(6).Value.ToString
            TxtBabaAdi.Text = .Rows(xRwind).Cells(7).Value.ToString
            TxtAnneAdi.Text = .Rows(xRwind).Cells(8).Value.ToString
            CBoxCinsiyet.Text = .Rows(xRwind).Cells(9).Value.ToString
            TxtFotoYolu.Text = .Rows(xRwind).Cells(10).Value
            If System.IO.File.Exists(TxtFotoYolu.Text) Then
                Dim dosya As String = TxtFotoYolu.Text
                ' The image is copied into a new Bitmap before the stream and the decoded image
                ' are disposed. The picture box then does not rely on the file, which lets the
                ' photo delete actions remove it while it is shown.
                Using fs As New System.IO.FileStream(dosya, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                    Using img As Image = Image.FromStream(fs)
                        Me.image1.Image = New Bitmap(img)
                    End Using
                End Using
            End If
        End With
        ' The penalty lookup uses number and name only, so penalties from every teaching year are
        ' listed.
        Call ÖgrencininAldigiCezalar(TxtOkulno.Text, TxtAdSoyad.Text)
    End Sub
    ''' <summary>
    ''' Lists the penalties of one student from OlayÖgrenciler: year in column 0 and a text
    ''' description in column 1. Wrapped text and auto-sized rows let long descriptions show fully.
    ''' </summary>
    Public Sub ÖgrencininAldigiCezalar(xÖgrNo As String, xÖgrAdSoyad As String)
        Dim say As Integer
        Dim KayitNo As String
        Dim sql As String
        With GridCezalar
            .Rows.Clear()
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            sql = "Select * from OlayÖgrenciler where okulno='" & Replace(xÖgrNo, "'", "''") & "' and adsoyad='" & Replace(xÖgrAdSoyad, "'", "''") & "'"
            rs = New ADODB.Recordset()
            rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                Do While Not rs.EOF
                    ' A record marked ALDI becomes a written-warning line such as "YAZILI UYARI -
                    ' <date> - Madde: 5 (<description>)". Otherwise a line is added only when
                    ' verilenceza is filled. A record with both shows only the warning, and one
                    ' with neither is skipped.
                    If rs.Fields("yaziliuyari").Value & "" = "ALDI" Then
                        say = .Rows.Count + 1
                        KayitNo = say.ToString
                        Dim Satir As String() = {KayitNo}
                        .Rows.Add(Satir)
                        .Rows(say - 1).Cells(0).Value = rs.Fields("ögretimyılı").Value & ""
                        ' CezaMaddeAçıklaması opens its own recordset in rs1, so the loop's rs
                        ' keeps its position while the description is fetched.
                        .Rows(say - 1).Cells(1).Value = "YAZILI UYARI - " & rs.Fields("yaziliuyaritarihi").Value & " - Madde: " & rs.Fields("yaziliuyarimadde").Value & " (" & CezaMaddeAçıklaması(rs.Fields("yaziliuyarimadde").Value & "") & ")"
                    Else
                        If rs.Fields("verilenceza").Value & "" <> "" Then
                            say = .Rows.Count + 1
                            KayitNo = say.ToString
                            Dim Satir As String() = {KayitNo}
                            .Rows.Add(Satir)
                            .Rows(say - 1).Cells(0).Value = rs.Fields("ögretimyılı").Value & ""
                            .Rows(say - 1).Cells(1).Value = rs.Fields("verilenceza").Value & " - Madde: " & rs.Fields("yönmaddesi").Value & " (" & CezaMaddeAçıklaması(rs.Fields("yönmaddesi").Value & "") & ")"
                        End If
                    End If
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            ' Sorting by column 0 orders the lines by the year text ascending.
            .Sort(.Columns(0), System.ComponentModel.ListSortDirection.Ascending)
        End With
    End Sub
    ''' <summary>
    ''' Returns the açıklama of the cezamaddeleri row whose madde equals xMaddeNo. If several rows
    ''' match, the last one read wins, and with no match the result is "".
    ''' </summary>
    Public Function CezaMaddeAçıklaması(xMaddeNo As String) As String
        Dim Aciklama As String = ""
        Dim xsql As String
        xsql = "Select * from cezamaddeleri where madde='" & Replace(xMaddeNo, "'", "''") & "'"
        rs1 = New ADODB.Recordset()
        rs1.Open(xsql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs1.EOF And rs1.BOF Then
        Else
            rs1.MoveFirst()
            Do While Not rs1.EOF
                Aciklama = rs1.Fields("açıklama").Value & ""
                rs1.MoveNext()
            Loop
        End If
        rs1.Close()
        rs1 = Nothing
        Return Aciklama
    End Function

    Private Sub TxtAramaNo_TextChanged(sender As Object, e As EventArgs) Handles TxtAramaNo.TextChanged
        Call ÖgrenciAdıArama(GridÖgrenci)
    End Sub

    Private Sub TxtAramaSınıf_TextChanged(sender As Object, e As EventArgs) Handles TxtAramaSınıf.TextChanged
        Call ÖgrenciAdıArama(GridÖgrenci)
    End Sub
    Private Sub TxtFotoYolu_TextChanged(sender As Object, e As EventArgs) Handles TxtFotoYolu.TextChanged
        ' Only clearing is handled here. A non-empty path does not load a picture; ÖgrenciGöster
        ' and BtnFotoAc_Click load images themselves.
        If TxtFotoYolu.Text = "" Then
            Me.image1.Image = Nothing
        End If
    End Sub

    Private Sub BtnFotoAc_Click(sender As Object, e As EventArgs) Handles BtnFotoAc.Click
        On Error GoTo L0
        Dim openFileDialog1 As New OpenFileDialog
        openFileDialog1.Title = "RESİM DOSYASI AÇ"
        openFileDialog1.Filter = "Resim dosyaları|*.jpg;*.bmp;*.png|Tüm dosyalar|*.*"
        ' FileName is emptied before the dialog, so an empty name afterwards means the user
        ' cancelled. The ShowDialog result itself is not checked.
        openFileDialog1.FileName = ""
        openFileDialog1.ShowDialog()
        If openFileDialog1.FileName = "" Then
            Exit Sub
        End If
        ' The chosen path is only placed in the box. It reaches the database when the record is
        ' saved.
        TxtFotoYolu.Text = openFileDialog1.FileName

        Dim devam As Boolean = False
        devam = System.IO.File.Exists(TxtFotoYolu.Text)
        If devam = True Then
            Dim dosya As String = TxtFotoYolu.Text
            Using fs As New System.IO.FileStream(dosya, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                Me.image1.Image = Image.FromStream(fs)
            End Using
        End If
        Exit Sub
' Any error in the steps above lands here. The form is re-enabled, the error number and text are
' passed to RealHata, and whatever the two variables hold afterwards is written back into Err.
L0:
        Me.Enabled = True
        Dim AkımErr As Double
        Dim AncakErr As String
        With Err
            AkımErr = .Number
            AncakErr = .Description
            Call RealHata(AkımErr, AncakErr)
            .Description = AncakErr
            .Number = AkımErr
        End With
    End Sub

    Private Sub BtnFotoSil_Click(sender As Object, e As EventArgs) Handles BtnFotoSil.Click
        Okulno = TxtOkulno.Text
        AdSoyad = TxtAdSoyad.Text
        ' Acts on the number and name currently in the boxes, which may differ from the saved
        ' record if they were edited.
        If MsgBox("Öğrencinin fotoğrafı silinecek. Emin misiniz?" & vbCrLf & vbCrLf & "Öğrenci :" & Okulno & " - " & AdSoyad, vbQuestion + vbYesNo, "UYARI") = vbYes Then
            Me.image1.Image = Nothing
            If System.IO.File.Exists(TxtFotoYolu.Text) Then
                ' The file is deleted before the database path is cleared.
                System.IO.File.Delete(TxtFotoYolu.Text)
            End If
            rs = New ADODB.Recordset()
            rs.Open("select * from Ögrenciler", conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    ' Scans the whole table and clears the path only on the first row matching
                    ' name, number and the current teaching year.
                    If rs.Fields("adsoyad").Value & "" = AdSoyad And rs.Fields("okulno").Value & "" = Okulno And rs.Fields("ögretimyılı").Value & "" = ÖgretimYılı Then
                        rs.Fields("resimyolu").Value = ""
                        rs.Update()
                        ' Only the box is cleared. The grid's path cell keeps the old value until
                        ' the next OgrenciYukle.
                        TxtFotoYolu.Text = ""
                        Exit Do
                    End If
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
        End If
    End Sub
    Private Sub BtnResimleriSil_Click(sender As Object, e As EventArgs) Handles BtnResimleriSil.Click
        If MsgBox("Seçili öğrencilere ait resimler silinecek. Emin misiniz?", vbQuestion + vbYesNo, "Silme Onayı") = vbYes Then
            ' Same order as the student delete: act on the ticked rows, clear the panel, rebuild
            ' the grid, which leaves every row unticked.
            OgrenciResimleriSil()
            Temizle()
            OgrenciYukle()
            BtnSil.Enabled = False
            MsgBox("Seçili öğrencilerin resimleri silindi.", vbInformation + vbOKOnly, "BİLGİ")
        End If
    End Sub
    ''' <summary>
    ''' For each ticked row, clears resimyolu on every Ögrenciler record with that number and name,
    ''' then deletes the file named in grid cell 10.
    ''' </summary>
    Public Sub OgrenciResimleriSil()
        Dim Sorgu As String
        Dim row As Integer = 0
        With GridÖgrenci
            Dim Sonrow As Integer = .Rows.Count - 1
            For row = 0 To Sonrow
                If .Rows(row).Cells(1).Value = True Then
                    ' This query has no year condition, so records of the same student in other
                    ' teaching years also lose their photo path.
                    Sorgu = "select * from Ögrenciler where okulno='" & Replace(CStr(.Rows(row).Cells(3).Value), "'", "''") & "' and adsoyad='" & Replace(CStr(.Rows(row).Cells(4).Value), "'", "''") & "'"
                    rs = New ADODB.Recordset()
                    rs.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                    If rs.EOF And rs.BOF Then
                    Else
                        rs.MoveFirst()
                        Do While Not rs.EOF
                            rs.Fields("resimyolu").Value = Nothing
                            rs.Update()
                            rs.MoveNext()
                        Loop
                    End If
                    rs.Close()
                    rs = Nothing
                    If .Rows(row).Cells(10).Value <> "" Then
                        If System.IO.File.Exists(.Rows(row).Cells(10).Value.ToString()) Then
                            System.IO.File.Delete(.Rows(row).Cells(10).Value.ToString())
                        End If
                    End If
                End If
            Next
        End With
    End Sub

    Private Sub BtnResimKlasorBosalt_Click(sender As Object, e As EventArgs) Handles BtnResimKlasorBosalt.Click
        If MsgBox("Resimlerin kayıtlı olduğu Resimler klasörü silinecek. Bu işlem tüm öğrencilerin resimlerini siler. Devam edelim mi?", vbQuestion + vbYesNo, "KAYIT ONAYLA") = vbYes Then
            ' The folder is the Resimler subfolder beside the application executable.
            Dim dosyaYolu As String = Application.StartupPath & "\Resimler\"
            If System.IO.Directory.Exists(dosyaYolu) Then
                Try
                    ' Klasörü içi dolu bile olsa siler
                    GridÖgrenci.Rows.Clear()
                    ' Rows are cleared, then a collection and pending finalizers are forced, so
                    ' undisposed objects that may still hold files in the folder are finalized
                    ' before the recursive delete.
                    GC.Collect()
                    GC.WaitForPendingFinalizers()
                    ' Only the files are removed. The resimyolu values in the table stay, and
                    ' after the reload File.Exists fails for them, so no picture is shown.
                    IO.Directory.Delete(dosyaYolu, True)
                    MessageBox.Show("Klasör silindi: " & dosyaYolu)
                Catch ex As Exception
                    MessageBox.Show("Klasör silinirken hata: " & ex.Message)
                End Try
            Else
                MessageBox.Show("Klasör bulunamadı.")
            End If
            ' The panel is cleared and the grid rebuilt whether or not the folder existed or the
            ' delete failed.
            Call Temizle()
            Call OgrenciYukle()
        End If
    End Sub

    Private Sub BtnSinifAtlatma_Click(sender As Object, e As EventArgs) Handles BtnSinifAtlatma.Click
        Dim FrmSınıfAtlatma As New Frm02SinifAtlatma
        Dim sonuc As DialogResult = FrmSınıfAtlatma.ShowDialog
        ' The list is rebuilt only when the class promotion dialog returns OK.
        If sonuc = System.Windows.Forms.DialogResult.OK Then
            Call OgrenciYukle()
        End If
    End Sub
End Class
