''' <summary>
''' Attaches students to a disciplinary event of the current school year and edits each student's
''' details in a 25-row grid. Loading fills the event combo from the olaylar table with the highest
''' codes first. Picking an event loads its description and its linked students from OlayÖgrenciler,
''' and clicking a student fills the detail grid from Ögrenciler. Saving runs in a fixed order: make
''' sure an Ögrenciler row exists, update it from the grid, then insert or overwrite the event link.
''' The fields OlayKodu, OlayAdı, ÖgrenciAdı and ResimYolu carry the current selection between
''' handlers; ÖgretimYılı, conn and the recordsets rs, rs0 and rs1 are declared outside this class
''' and shared with it.
''' </summary>
Public Class Frm04OlayÖgrenciEkleOrta
    ''' <summary>
    ''' The selected event and student, filled by the handlers and read by later ones, so each value
    ''' is only as fresh as the last handler that set it; TCNo and Sınıf are only set from the
    ''' picker dialog.
    ''' </summary>
    Dim OlayAdı, OlayKodu, ÖgrenciAdı, OkulNo, TCNo, Sınıf, ResimYolu As String

    ''' <summary>
    ''' While a text cell of the detail grid is in edit mode, Ctrl+Enter inserts a line break at the
    ''' caret instead of letting the grid commit the edit or move to another row.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, ByVal keyData As Keys) As Boolean
        ' Keys.Control Or Keys.Return matches Ctrl+Enter only, with no Shift or Alt, because
        ' keyData carries the modifier bits.
        If keyData = (Keys.Control Or Keys.[Return]) Then
            If GridÖgrenciBilgileri.IsCurrentCellInEditMode Then
                ' Only text editing controls have a caret to insert at; combo cells placed by
                ' CellClick fall through to the default handling.
                If TypeOf GridÖgrenciBilgileri.EditingControl Is DataGridViewTextBoxEditingControl Then
                    Dim tb As DataGridViewTextBoxEditingControl = CType(GridÖgrenciBilgileri.EditingControl, DataGridViewTextBoxEditingControl)
                    Dim iStart As Integer = tb.SelectionStart
                    ' Example: text "ab" with the caret at 1 becomes "a", a CR LF pair, then "b",
                    ' and the caret moves to 3, just after the break.
                    tb.Text = tb.Text.Insert(iStart, Environment.NewLine)
                    tb.SelectionStart = iStart + Environment.NewLine.Length
                    ' The row grows to fit the added line, which works because
                    ' GridÖgrenciBilgileriDüzenle turns on cell wrapping.
                    GridÖgrenciBilgileri.AutoResizeRow(GridÖgrenciBilgileri.CurrentCell.RowIndex, DataGridViewAutoSizeRowMode.AllCells)
                    ' Returning True marks the key as handled, so the grid never sees the Enter.
                    Return True
                End If
            End If
        End If
        ' All other keys, and Ctrl+Enter outside a text edit, get the normal form handling.
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function


    ''' <summary>
    ''' Sizes and places the form, stops if no school year is set, then builds the detail grid and
    ''' the event list.
    ''' </summary>
    Private Sub Frm04OlayÖgrenciEkleOrta_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


        Me.Icon = AnaFrm.Icon
        Dim EkranGenişliği = Screen.PrimaryScreen.Bounds.Width
        Dim EkranYüksekliği = Screen.PrimaryScreen.Bounds.Height
        ' Example: on a 1920x1080 screen the form is 1280x864 and, with the location below, sits
        ' at (320,108), leaving equal margins of 320 left and right and 108 top and bottom.
        Me.Size = New Size(EkranGenişliği - (EkranGenişliği / 3), EkranYüksekliği - (EkranYüksekliği / 5))
        Me.Location = New Point(EkranGenişliği / 6, EkranYüksekliği / 10)

        ' Must run before the year check, because every query on this form filters on ÖgretimYılı.
        KurumBilgiAl()
        ' Closing here leaves the grid and combo unbuilt, so nothing else on the form runs.
        If ÖgretimYılı = "" Then : MsgBox("Öğretim yılı girilmemiş. Genel bilgi girişinden öğretim yılını ve diğer bilgileri doldurun.", vbCritical, "UYARI") : Me.Close() : Exit Sub : End If


        GridÖgrenciBilgileriDüzenle()
        ' Turns off the combo's own sorting so the descending order built by OlayYükle is kept.
        ComboOlaylar.Sorted = False
        OlayYükle()
        ' The buttons stay off until an event is chosen; OlayÖgrenciYükle turns on BtnYeniÖgrenci
        ' and loading a student turns on the rest.
        BtnYeniÖgrenci.Enabled = False
        BtnKaydet.Enabled = False
        BtnÖgrenciSil.Enabled = False
        ' Setting SelectedIndex fires ComboOlaylar_SelectedIndexChanged, which loads the first
        ' event's students; with no events nothing loads and the buttons stay off.
        If ComboOlaylar.Items.Count > 0 Then ComboOlaylar.SelectedIndex = 0

    End Sub

    Private Sub GridÖgrenciBilgileri_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridÖgrenciBilgileri.CellContentClick

    End Sub

    ''' <summary>
    ''' A click in the value column swaps that cell for a drop-down holding the fixed choices for
    ''' its row; rows not listed below keep their free-text cell.
    ''' </summary>
    Private Sub GridÖgrenciBilgileri_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridÖgrenciBilgileri.CellClick
        ' Any error in the swap goes to dsp_Modül.RealHata below instead of being thrown.
        On Error GoTo L0

        With GridÖgrenciBilgileri
            ' Column 0 holds the labels, so only column 1 gets drop-downs.
            If e.ColumnIndex = 1 Then
                If e.RowIndex = 0 Then
                    ' Appending "" turns a Nothing value into an empty string, so strTarget is
                    ' never Nothing and the Nothing test below always passes.
                    Dim strTarget As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim cmbColumn1 As New DataGridViewComboBoxCell()

                    cmbColumn1.Items.AddRange("SUÇLANAN ÖĞRENCİ", "TANIK", "MÜŞTEKİ")
                    ' The old cell and its value are dropped here; the value is put back from
                    ' strTarget.
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = cmbColumn1

                    If strTarget IsNot Nothing Then
                        If strTarget <> "" Then
                            ' A stored value outside the list is added as an extra choice so it
                            ' can be set without a data error; for example a saved "KISMEN" in row
                            ' 0 becomes a fourth item.
                            If Not cmbColumn1.Items.Contains(strTarget) Then cmbColumn1.Items.Add(strTarget)
                        End If
                    End If
                    cmbColumn1.Value = strTarget
                End If

                ' Row 2 is the gender row.
                If e.RowIndex = 2 Then
                    Dim strTarget As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim cmbColumn1 As New DataGridViewComboBoxCell()

                    cmbColumn1.Items.AddRange("Erkek", "Kız")
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = cmbColumn1

                    If strTarget IsNot Nothing Then
                        If strTarget <> "" Then
                            If Not cmbColumn1.Items.Contains(strTarget) Then cmbColumn1.Items.Add(strTarget)
                        End If
                    End If
                    cmbColumn1.Value = strTarget
                End If

                ' Rows 8 and 21, school success and family income, share the same three grades.
                If e.RowIndex = 8 Or e.RowIndex = 21 Then
                    Dim strTarget As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim cmbColumn1 As New DataGridViewComboBoxCell()

                    cmbColumn1.Items.AddRange("İYİ", "ORTA", "ZAYIF")
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = cmbColumn1

                    If strTarget IsNot Nothing Then
                        If strTarget <> "" Then
                            If Not cmbColumn1.Items.Contains(strTarget) Then cmbColumn1.Items.Add(strTarget)
                        End If
                    End If
                    cmbColumn1.Value = strTarget
                End If

                ' Row 9 is the health row, with two grades.
                If e.RowIndex = 9 Then
                    Dim strTarget As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim cmbColumn1 As New DataGridViewComboBoxCell()

                    cmbColumn1.Items.AddRange("İYİ", "KÖTÜ")
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = cmbColumn1

                    If strTarget IsNot Nothing Then
                        If strTarget <> "" Then
                            If Not cmbColumn1.Items.Contains(strTarget) Then cmbColumn1.Items.Add(strTarget)
                        End If
                    End If
                    cmbColumn1.Value = strTarget
                End If

                ' Rows 12 and 17 are the mother's and father's education.
                If e.RowIndex = 12 Or e.RowIndex = 17 Then
                    Dim strTarget As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim cmbColumn1 As New DataGridViewComboBoxCell()

                    cmbColumn1.Items.AddRange("OKUMA YAZMA BİLMİYOR", "OKUMA YAZMA BİLİYOR", "İLKOKUL", "ORTAOKUL", "LİSE", "YÜKSEKOKUL", "ÜNİVERSİTE", "YÜKSEK LİSANS", "DOKTORA")
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = cmbColumn1

                    If strTarget IsNot Nothing Then
                        If strTarget <> "" Then
                            If Not cmbColumn1.Items.Contains(strTarget) Then cmbColumn1.Items.Add(strTarget)
                        End If
                    End If
                    cmbColumn1.Value = strTarget
                End If


                ' The yes/no rows: mother alive, own mother, living together, and the same three
                ' for the father.
                If e.RowIndex = 13 Or e.RowIndex = 14 Or e.RowIndex = 15 Or e.RowIndex = 18 Or e.RowIndex = 19 Or e.RowIndex = 20 Then
                    Dim strTarget As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim cmbColumn1 As New DataGridViewComboBoxCell()

                    cmbColumn1.Items.AddRange("EVET", "HAYIR")
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = cmbColumn1

                    If strTarget IsNot Nothing Then
                        If strTarget <> "" Then
                            If Not cmbColumn1.Items.Contains(strTarget) Then cmbColumn1.Items.Add(strTarget)
                        End If
                    End If
                    cmbColumn1.Value = strTarget
                End If
                ' A cell count above ColumnCount means the assignment inserted rather than
                ' replaced; after a normal replacement the counts match and this block is skipped.
                If e.RowIndex >= 0 AndAlso .Rows(e.RowIndex).Cells.Count > .ColumnCount Then
                    ' Mono's Cells(i) = cell inserts instead of replacing. The old cell, pushed to i + 1,
                    ' is taken out from index i, where Mono's mouse tracking still looks for it.
                    Dim yeni As DataGridViewCell = .Rows(e.RowIndex).Cells(e.ColumnIndex)
                    ' Trace for column 1: cells [label, new, old] become [label, old], then
                    ' [label, old, new] after the insert, then [label, new] after the second
                    ' removal.
                    .Rows(e.RowIndex).Cells.RemoveAt(e.ColumnIndex)
                    .Rows(e.RowIndex).Cells.Insert(e.ColumnIndex + 1, yeni)
                    .Rows(e.RowIndex).Cells.RemoveAt(e.ColumnIndex)
                    ' Making the new drop-down current lets the user open it at once.
                    .CurrentCell = yeni
                End If
            End If
        End With

        ' Keeps the normal path out of the error handler.
        Exit Sub
L0:
        ' Reports the error number and text; the swap is abandoned with the grid as it was left.
        dsp_Modül.RealHata(Err.Number, Err.Description)
    End Sub

    ''' <summary>
    ''' Rebuilds the 25 fixed rows; every loader, saver and CellClick addresses them by index, so
    ''' adding or moving a row means changing all of those together.
    ''' </summary>
    Public Sub GridÖgrenciBilgileriDüzenle()

        With GridÖgrenciBilgileri
            ' Clearing first keeps repeated calls from appending a second set of rows.
            .Rows.Clear()


            ' Wrapping lets multi-line values entered with Ctrl+Enter show in full.
            .DefaultCellStyle.WrapMode = DataGridViewTriState.[True]
            .RowTemplate.Height = 25

            For n As Integer = 0 To .ColumnCount - 1
                ' Sorting would shuffle the rows and break the fixed index-to-field mapping.
                .Columns(n).SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
            Next


            Dim s As Integer = 0
            Dim R As String() = New String() {s.ToString()}
            Dim Ocm As String = ""

            ' Each pass adds one row with the label in column 0 and an empty value in column 1, so
            ' the grid needs at least two columns.
            For n As Integer = 0 To 24
                If n = 0 Then Ocm = "Olaydaki Durumu: " : .Rows.Add(Ocm, "")
                If n = 1 Then Ocm = "Adı Soyadı:" : .Rows.Add(Ocm, "")
                If n = 2 Then Ocm = "Cinsiyeti:" : .Rows.Add(Ocm, "")
                If n = 3 Then Ocm = "Okulu:" : .Rows.Add(Ocm, "")
                If n = 4 Then Ocm = "Okul Numarası:" : .Rows.Add(Ocm, "")
                If n = 5 Then Ocm = "Sınıfı:" : .Rows.Add(Ocm, "")
                If n = 6 Then Ocm = "Doğum Tarihi:" : .Rows.Add(Ocm, "")
                If n = 7 Then Ocm = "Öğretim Yılı:" : .Rows.Add(Ocm, "")
                If n = 8 Then Ocm = "Başarı durumu :" : .Rows.Add(Ocm, "")
                If n = 9 Then Ocm = "Sağlık durumu :" : .Rows.Add(Ocm, "")
                If n = 10 Then Ocm = "Veli Adı Soyad:" : .Rows.Add(Ocm, "")
                If n = 11 Then Ocm = "Annenin yaşı:" : .Rows.Add(Ocm, "")
                If n = 12 Then Ocm = "Annenin eğitimi:" : .Rows.Add(Ocm, "")
                If n = 13 Then Ocm = "Anne hayatta mı:" : .Rows.Add(Ocm, "")
                If n = 14 Then Ocm = "Anne öz mü:" : .Rows.Add(Ocm, "")
                If n = 15 Then Ocm = "Annenin birlikte mi:" : .Rows.Add(Ocm, "")
                If n = 16 Then Ocm = "Babanın yaşı:" : .Rows.Add(Ocm, "")
                If n = 17 Then Ocm = "Babanın eğitimi:" : .Rows.Add(Ocm, "")
                If n = 18 Then Ocm = "Baba hayatta mı:" : .Rows.Add(Ocm, "")
                If n = 19 Then Ocm = "Baba öz mü:" : .Rows.Add(Ocm, "")
                If n = 20 Then Ocm = "Baba birlikte mi:" : .Rows.Add(Ocm, "")
                If n = 21 Then Ocm = "Ailesinin ekonomik durumu :" : .Rows.Add(Ocm, "")
                If n = 22 Then Ocm = "Kardeş sayısı ve yaşları:" : .Rows.Add(Ocm, "")
                If n = 23 Then Ocm = "Ailesinin oturduğu yer ve açık adresi:" : .Rows.Add(Ocm, "")
                If n = 24 Then Ocm = "Şimdiye kadar aldığı yaptırımlar ve genel durumu :" : .Rows.Add(Ocm, "")
            Next

            ' Row 23 holds the address, so it starts taller than the 25-pixel template.
            .Rows(23).Height = 50

        End With

    End Sub

    ''' <summary>
    ''' Fills the combo with "code-name" for every event of the current year, ordered from the
    ''' highest code down.
    ''' </summary>
    Public Sub OlayYükle()
        With ComboOlaylar
            .Items.Clear()
            .Sorted = False
            ' SqlMetin doubles any single quote in the year so it stays inside the string literal.
            Dim sql As String = "Select * from olaylar where ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"
            ' rs is the shared recordset; it is replaced and closed here, so no caller may be
            ' reading rs while this runs.
            rs = New ADODB.Recordset
            rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' EOF and BOF are both true only for an empty result.
            If Not (rs.EOF And rs.BOF) Then
                rs.MoveFirst()
                Do While Not rs.EOF
                    ' The combo text is later cut at fixed positions, so the code is expected to
                    ' be seven characters long.
                    .Items.Add(rs.Fields("olaykodu").Value & "-" & rs.Fields("olayadı").Value & "")
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing

            Dim newList As New List(Of String)

            For Each item As String In .Items
                newList.Add(item)
            Next

            ' Ascending sort followed by Reverse gives descending order: "0000002-A" and
            ' "0000010-B" end up with "0000010-B" first.
            newList.Sort()
            newList.Reverse()

            ' Clearing and refilling replaces the unsorted entries; Sorted is False, so the new
            ' order is kept.
            .Items.Clear()
            .Items.AddRange(newList.ToArray())

        End With
    End Sub

    ''' <summary>
    ''' Splits the combo text at fixed positions: characters 1 to 7 are the code, character 8 is the
    ''' dash and the rest is the name. For "0000010-ABC", the length 11 minus 8 gives a 3-character
    ''' name, "ABC".
    ''' </summary>
    Private Sub ComboOlaylar_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboOlaylar.SelectedIndexChanged
        OlayKodu = Mid(ComboOlaylar.Text, 1, 7)
        OlayAdı = Mid(ComboOlaylar.Text, 9, Len(ComboOlaylar.Text) - 8)
        ' The description is loaded first because it writes TXTolaykodu, which OlayÖgrenciYükle
        ' then reads back into OlayKodu.
        OlayAçıklamaYükle(OlayKodu, OlayAdı)
        OlayÖgrenciYükle(OlayKodu)
    End Sub

    ''' <summary>
    ''' Writes the event's date, time, place and summary into the label, and for events without the
    ''' "ok" flag also the person and the petition reference.
    ''' </summary>
    Public Sub OlayAçıklamaYükle(ByVal xOlayKodu As String, ByVal xOlayAdı As String)
        ' Uses the field OlayKodu, not xOlayKodu; the two match when called from the combo
        ' handler.
        TXTolaykodu.Text = OlayKodu
        With LBLolayaçıklama
            ' Each matching row overwrites the text, so when several rows match the label shows
            ' the last one.
            .Text = ""
            Dim sql As String = "Select * from olaylar where olayadı='" & SqlMetin(xOlayAdı) & "' and olaykodu='" & SqlMetin(xOlayKodu) & "' and ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"
            rs = New ADODB.Recordset
            rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If Not (rs.EOF And rs.BOF) Then

                rs.MoveFirst()
                Do While Not rs.EOF
                    ' When dvgizle is "ok" the petition line is left out.
                    If rs.Fields("dvgizle").Value & "" = "ok" Then
                        .Text = rs.Fields("tarih").Value & " tarihinde saat " & rs.Fields("saat").Value & " da "

                        .Text = .Text & rs.Fields("yer").Value & " da "

                        .Text = .Text & rs.Fields("özet").Value & vbCrLf

                    Else

                        .Text = rs.Fields("tarih").Value & " tarihinde saat " & rs.Fields("saat").Value & " da "

                        .Text = .Text & rs.Fields("yer").Value & " da "

                        .Text = .Text & rs.Fields("özet").Value & vbCrLf


                        .Text = .Text & rs.Fields("kişi").Value & " nın " & rs.Fields("tarihsayı").Value & " tarih ve sayılı dilekçesi"

                    End If

                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
        End With
    End Sub

    ''' <summary>
    ''' Reloads the student list of an event, then selects and shows the first student; Save and
    ''' Delete stay off until a student is loaded.
    ''' </summary>
    Public Sub OlayÖgrenciYükle(ByVal xOlayKodu As String)
        BtnKaydet.Enabled = False
        BtnÖgrenciSil.Enabled = False

        ' The text box value replaces the field, so later saves and deletes use what TXTolaykodu
        ' shows.
        OlayKodu = TXTolaykodu.Text

        With GridÖgrenciler
            .Rows.Clear()
            ' Filters on the parameter xOlayKodu, not on the field just set.
            Dim sql As String = "Select * from OlayÖgrenciler where olaykodu='" & SqlMetin(xOlayKodu) & "' and ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"

            rs = New ADODB.Recordset
            rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            If Not (rs.EOF And rs.BOF) Then
                Dim S As Integer
                Dim R As String()
                Do While Not rs.EOF
                    ' S is the 1-based number shown in column 0; the new row's index is S - 1.
                    S = .Rows.Count + 1
                    R = New String() {S.ToString()}
                    .Rows.Add(R)
                    .Rows(S - 1).Cells(1).Value = rs.Fields("adsoyad").Value & ""
                    ' ResimYoluAl works on rs1, so it does not disturb rs, which this loop is
                    ' still walking.
                    .Rows(S - 1).Cells(2).Value = ResimYoluAl(rs.Fields("adsoyad").Value & "")
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing

            BtnYeniÖgrenci.Enabled = True

            ' The detail grid is emptied first, so an event with no students leaves it blank.
            GridÖgrenciBilgiTemizle()
            If .Rows.Count > 0 Then
                ' Selects the first student and loads that student's details and picture path.
                .CurrentCell = .Rows(0).Cells(1)
                ÖgrenciAdı = .Rows(.CurrentCell.RowIndex).Cells(1).Value.ToString
                ResimYolu = .Rows(.CurrentCell.RowIndex).Cells(2).Value.ToString
                ÖgrenciBilgiYükleGrid(ÖgrenciAdı, ResimYolu)
            End If

        End With
    End Sub

    ''' <summary>
    ''' Returns the picture path of the last Ögrenciler row with this name in the current year, or
    ''' "" when there is none.
    ''' </summary>
    Public Function ResimYoluAl(ByVal xÖgrAd As String) As String
        ResimYoluAl = ""
        Dim sql As String = "Select * from Ögrenciler where adsoyad='" & SqlMetin(xÖgrAd) & "' and ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"
        rs1 = New ADODB.Recordset
        ' Uses rs1 so callers walking rs can call it inside their loops.
        rs1.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Not (rs1.EOF And rs1.BOF) Then
            rs1.MoveFirst()
            Do While Not rs1.EOF
                ResimYoluAl = rs1.Fields("resimyolu").Value & ""
                rs1.MoveNext()
            Loop
        End If
        rs1.Close()
        rs1 = Nothing
    End Function

    ''' <summary>
    ''' Returns the student's role in the given event from the first matching OlayÖgrenciler row, or
    ''' "" when the student is not linked.
    ''' </summary>
    Public Function OlaydakiDurumu(ByVal xOlaykodu As String, ByVal xAdSoyad As String) As String
        OlaydakiDurumu = ""
        Dim sql As String = "Select * from OlayÖgrenciler where adsoyad='" & SqlMetin(xAdSoyad) & "' and olaykodu='" & SqlMetin(xOlaykodu) & "' and ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"
        ' Uses rs1, leaving the caller's rs open.
        rs1 = New ADODB.Recordset
        rs1.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Not (rs1.EOF And rs1.BOF) Then

            OlaydakiDurumu = rs1.Fields("durumu").Value & ""
        End If

        rs1.Close()
        rs1 = Nothing
    End Function

    ''' <summary>
    ''' Clears only the value column and keeps the labels; also clears the name label and the
    ''' picture. Nothing happens when the grid has no rows.
    ''' </summary>
    Public Sub GridÖgrenciBilgiTemizle()
        With GridÖgrenciBilgileri
            If .Rows.Count > 0 Then
                For Each row As DataGridViewRow In .Rows
                    row.Cells(1).Value = Nothing
                Next
                LBLögrenci.Text = ""
                image1.Image = Nothing
            End If
        End With
    End Sub

    ''' <summary>
    ''' Loads one student's current-year record into the detail rows. If no record matches, only the
    ''' name and year rows are filled, and the buttons are still enabled for a non-empty name.
    ''' </summary>
    Public Sub ÖgrenciBilgiYükleGrid(ByVal xÖgrenciAdı As String, ByVal xResimYolu As String)
        ' Clearing first stops fields of the previous student from showing through when this
        ' record is missing or partly empty.
        GridÖgrenciBilgiTemizle()

        With GridÖgrenciBilgileri
            If .Rows.Count > 0 Then
                LBLögrenci.Text = xÖgrenciAdı
                ' Matches on name and year only, so of two students with the same name in a year,
                ' the first row is shown.
                Dim sql As String = "Select * from Ögrenciler where adsoyad='" & SqlMetin(xÖgrenciAdı) & "' and ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"
                rs = New ADODB.Recordset
                rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If Not (rs.EOF And rs.BOF) Then
                    ' The role comes from OlayÖgrenciler, not from Ögrenciler; OlaydakiDurumu uses
                    ' rs1, so rs stays open here.
                    .Rows(0).Cells(1).Value = OlaydakiDurumu(OlayKodu, xÖgrenciAdı)
                    .Rows(1).Cells(1).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(2).Cells(1).Value = rs.Fields("cinsiyet").Value & ""
                    .Rows(3).Cells(1).Value = rs.Fields("okul").Value & ""
                    .Rows(4).Cells(1).Value = rs.Fields("okulno").Value & ""
                    .Rows(5).Cells(1).Value = rs.Fields("sınıf").Value & ""
                    .Rows(6).Cells(1).Value = rs.Fields("dogumtarihi").Value & ""
                    .Rows(7).Cells(1).Value = rs.Fields("ögretimyılı").Value & ""
                    .Rows(8).Cells(1).Value = rs.Fields("basaridurumu").Value & ""
                    .Rows(9).Cells(1).Value = rs.Fields("saglıkdurumu").Value & ""
                    .Rows(10).Cells(1).Value = rs.Fields("veliadı").Value & ""
                    .Rows(11).Cells(1).Value = rs.Fields("anneyas").Value & ""
                    .Rows(12).Cells(1).Value = rs.Fields("anneegitim").Value & ""
                    .Rows(13).Cells(1).Value = rs.Fields("annehayatta").Value & ""
                    .Rows(14).Cells(1).Value = rs.Fields("anneöz").Value & ""
                    .Rows(15).Cells(1).Value = rs.Fields("annebirlikte").Value & ""
                    .Rows(16).Cells(1).Value = rs.Fields("babayas").Value & ""
                    .Rows(17).Cells(1).Value = rs.Fields("babaegitim").Value & ""
                    .Rows(18).Cells(1).Value = rs.Fields("babahayatta").Value & ""
                    .Rows(19).Cells(1).Value = rs.Fields("babaöz").Value & ""
                    .Rows(20).Cells(1).Value = rs.Fields("bababirlikte").Value & ""
                    .Rows(21).Cells(1).Value = rs.Fields("ekonomikdurum").Value & ""
                    .Rows(22).Cells(1).Value = rs.Fields("kardes").Value & ""
                    .Rows(23).Cells(1).Value = rs.Fields("veliadres").Value & ""
                    .Rows(24).Cells(1).Value = rs.Fields("cezaaldımı").Value & ""
                    ' When the stored summary is empty, it is built from the student's event
                    ' history in every year, since ÖgrencininAldigiCezalar does not filter on
                    ' year.
                    If .Rows(24).Cells(1).Value = "" Then .Rows(24).Cells(1).Value = ÖgrencininAldigiCezalar(rs.Fields("okulno").Value & "", xÖgrenciAdı)

                    ' The image is copied into a new Bitmap while the stream is open; an image
                    ' from FromStream needs its stream, and the copy keeps the picture after both
                    ' Using blocks close the file.
                    If System.IO.File.Exists(xResimYolu) Then
                        Dim dosyaYolu As String = xResimYolu
                        Using fs As New System.IO.FileStream(dosyaYolu, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                            Using img As System.Drawing.Image = System.Drawing.Image.FromStream(fs)
                                image1.Image = New System.Drawing.Bitmap(img)
                            End Using
                        End Using
                    End If
                Else
                    ' With no record, only the name and the current year are shown, so a new
                    ' student can be typed in and saved.
                    .Rows(1).Cells(1).Value = xÖgrenciAdı : .Rows(7).Cells(1).Value = ÖgretimYılı
                End If

                rs.Close()
                rs = Nothing

                ' Checks the form field ÖgrenciAdı, not the parameter, so the buttons follow what
                ' the caller stored there.
                If ÖgrenciAdı <> "" Then
                    BtnYeniÖgrenci.Enabled = True
                    BtnKaydet.Enabled = True
                    BtnÖgrenciSil.Enabled = True
                End If

            End If
        End With
    End Sub

    ''' <summary>
    ''' Lists every past event penalty of a student across all years, one line each, joined with
    ''' line breaks. A written warning line reads "year -  YAZILI UYARI - date - Madde: article
    ''' (explanation)"; other penalties read "year - penalty - Madde: article (explanation)".
    ''' Returns "" when there are none.
    ''' </summary>
    Public Function ÖgrencininAldigiCezalar(ByVal xÖgrNo As String, ByVal xÖgrAdSoyad As String) As String
        ÖgrencininAldigiCezalar = ""
        Dim sql As String = "Select * from OlayÖgrenciler where okulno='" & SqlMetin(xÖgrNo) & "' and adsoyad='" & SqlMetin(xÖgrAdSoyad) & "'"
        ' Uses rs0; ÖgrenciBilgiYükle2 keeps its own rs0 reference around this call because it is
        ' replaced and set to Nothing here.
        rs0 = New ADODB.Recordset
        rs0.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Not (rs0.EOF And rs0.BOF) Then

            Do While Not rs0.EOF
                ' A written warning wins: when yaziliuyari is "ALDI", the row's verilenceza is not
                ' listed.
                If rs0.Fields("yaziliuyari").Value & "" = "ALDI" Then
                    If ÖgrencininAldigiCezalar = "" Then
                        ÖgrencininAldigiCezalar = rs0.Fields("ögretimyılı").Value & " - " & " YAZILI UYARI - " & rs0.Fields("yaziliuyaritarihi").Value & " - Madde: " & rs0.Fields("yaziliuyarimadde").Value & " (" & CezaMaddeAçıklaması(rs0.Fields("yaziliuyarimadde").Value & "") & ")"
                    Else
                        ÖgrencininAldigiCezalar = ÖgrencininAldigiCezalar & vbNewLine & rs0.Fields("ögretimyılı").Value & " - " & " YAZILI UYARI - " & rs0.Fields("yaziliuyaritarihi").Value & " - Madde: " & rs0.Fields("yaziliuyarimadde").Value & " (" & CezaMaddeAçıklaması(rs0.Fields("yaziliuyarimadde").Value & "") & ")"
                    End If

                Else
                    ' Rows with no warning and no penalty add nothing.
                    If rs0.Fields("verilenceza").Value & "" <> "" Then
                        If ÖgrencininAldigiCezalar = "" Then
                            ÖgrencininAldigiCezalar = rs0.Fields("ögretimyılı").Value & " - " & rs0.Fields("verilenceza").Value & " - Madde: " & rs0.Fields("yönmaddesi").Value & " (" & CezaMaddeAçıklaması(rs0.Fields("yönmaddesi").Value & "") & ")"
                        Else
                            ÖgrencininAldigiCezalar = ÖgrencininAldigiCezalar & vbNewLine & rs0.Fields("ögretimyılı").Value & " - " & rs0.Fields("verilenceza").Value & " - Madde: " & rs0.Fields("yönmaddesi").Value & " (" & CezaMaddeAçıklaması(rs0.Fields("yönmaddesi").Value & "") & ")"
                        End If
                    End If

                End If
                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing
    End Function

    ''' <summary>
    ''' Returns the explanation of a regulation article from the last matching cezamaddeleri row, or
    ''' "" when the article is unknown or empty.
    ''' </summary>
    Public Function CezaMaddeAçıklaması(ByVal xMaddeNo As String) As String
        CezaMaddeAçıklaması = ""
        Dim sql As String = "Select * from cezamaddeleri where madde='" & SqlMetin(xMaddeNo) & "'"
        ' Uses rs1, so it can be called inside the rs0 loop of ÖgrencininAldigiCezalar.
        rs1 = New ADODB.Recordset
        rs1.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Not (rs1.EOF And rs1.BOF) Then
            rs1.MoveFirst()
            Do While Not rs1.EOF
                CezaMaddeAçıklaması = rs1.Fields("açıklama").Value & ""
                rs1.MoveNext()
            Loop
        End If
        rs1.Close()
        rs1 = Nothing

    End Function

    ''' <summary>
    ''' Adds a typed name to the event's list and loads any record with that name; nothing is
    ''' written to the database until Save.
    ''' </summary>
    Private Sub BtnYeniÖgrenci_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnYeniÖgrenci.Click

        Dim öad As String = InputBox("Öğrencinin Adını soyadını girin:", "Bilgi")
        ' Cancel also returns "", so both end here.
        If öad = "" Then Exit Sub


        With GridÖgrenciler

            ' The duplicate test is an exact, case-sensitive match on the name column.
            For Each row As DataGridViewRow In .Rows
                If öad = row.Cells(1).Value.ToString Then
                    MessageBox.Show("Bu öğrenci bu olayda Kayıtlı. " & vbCrLf & vbCrLf & "Öğrenci: " & öad)
                    Exit Sub
                End If
            Next

            ' S is the 1-based number shown in column 0; the new row is at index S - 1.
            Dim S As Integer = .Rows.Count + 1
            Dim R As String() = New String() {S.ToString()}
            .Rows.Add(R)

            ' The picture column stays empty, so no picture is shown for this row until the list
            ' is reloaded.
            .Rows(S - 1).Cells(1).Value = öad
            .CurrentCell = .Rows(S - 1).Cells(1)

            ÖgrenciBilgiYükleGrid(öad, "")

            ' Enabled here as well, since ÖgrenciBilgiYükleGrid tests the ÖgrenciAdı field rather
            ' than the typed name.
            BtnKaydet.Enabled = True

        End With


    End Sub

    ''' <summary>
    ''' Saves the current student in three steps whose order matters: YeniÖgrenciEkle makes sure an
    ''' Ögrenciler row exists so the update has a target, ÖgrenciBilgiGüncelle writes all 25 values,
    ''' and ÖgrenciOlayKaydet links the student to the event.
    ''' </summary>
    Private Sub BtnKaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKaydet.Click
        ÖgrenciAdı = GridÖgrenciler.Rows(GridÖgrenciler.CurrentCell.RowIndex).Cells(1).Value & ""
        ResimYolu = GridÖgrenciler.Rows(GridÖgrenciler.CurrentCell.RowIndex).Cells(2).Value & ""
        ' The school number is read from grid row 4, not from the list, and becomes part of every
        ' lookup below.
        OkulNo = GridÖgrenciBilgileri.Rows(4).Cells(1).Value & ""
        If OkulNo = "" Then : MsgBox("Öğrencinin okul numarasını giriniz.", vbInformation, "UYARI") : Exit Sub : End If
        ' The role in row 0 is required because it is stored as the link's durumu.
        If GridÖgrenciBilgileri.Rows(0).Cells(1).Value & "" = "" Then : MsgBox("Öğrencinin olaydaki durumunu giriniz.", vbInformation, "UYARI") : Exit Sub : End If

        YeniÖgrenciEkle(ÖgrenciAdı, OkulNo)

        ÖgrenciBilgiGüncelle(ÖgrenciAdı, OkulNo)

        ÖgrenciOlayKaydet(ÖgrenciAdı, OkulNo, OlayKodu, OlayAdı)

        ' Shown even when the overwrite question in ÖgrenciOlayKaydet was answered No.
        MsgBox("Kayıt tamamlandı.", vbInformation, "BİLGİ")
        ' Kept because OlayÖgrenciYükle resets ÖgrenciAdı to the first student of the list.
        Dim kayıtAdı As String = ÖgrenciAdı
        OlayÖgrenciYükle(OlayKodu)
        ' Reselects the saved student by list name; if the name in grid row 1 was changed, the
        ' reloaded list shows the new name, no row matches, and the first student stays selected.
        For Each r As DataGridViewRow In GridÖgrenciler.Rows
            If r.Cells(1).Value & "" = kayıtAdı Then GridÖgrenciler.CurrentCell = r.Cells(1) : ÖgrenciAdı = kayıtAdı : ResimYolu = r.Cells(2).Value & ""
        Next

        ÖgrenciBilgiYükleGrid(ÖgrenciAdı, ResimYolu)
    End Sub

    ''' <summary>
    ''' Finds the link by name, school number, event and year; inserts it when missing, otherwise
    ''' asks before overwriting. Only the role, identity, parent name and address are stored on the
    ''' link; the other values live only in Ögrenciler.
    ''' </summary>
    Public Sub ÖgrenciOlayKaydet(ByVal xAdSoyad As String, ByVal xOkulNo As String, ByVal xOlayKodu As String, ByVal xOlayAdı As String)
        Dim sql As String = "Select * from OlayÖgrenciler where adsoyad='" & SqlMetin(xAdSoyad) & "' and okulno='" & SqlMetin(xOkulNo) & "' and olaykodu='" & SqlMetin(xOlayKodu) & "' and ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"
        rs = New ADODB.Recordset
        rs.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
            rs.AddNew()
            rs.Fields("ögretimyılı").Value = ÖgretimYılı
            ' The code comes from TXTolaykodu rather than xOlayKodu; both hold the selected
            ' event's code.
            rs.Fields("olaykodu").Value = TXTolaykodu.Text & ""
            rs.Fields("olayadı").Value = xOlayAdı
            rs.Fields("durumu").Value = GridÖgrenciBilgileri.Rows(0).Cells(1).Value & ""
            rs.Fields("adsoyad").Value = GridÖgrenciBilgileri.Rows(1).Cells(1).Value & ""
            rs.Fields("cinsiyet").Value = GridÖgrenciBilgileri.Rows(2).Cells(1).Value & ""
            rs.Fields("okul").Value = GridÖgrenciBilgileri.Rows(3).Cells(1).Value & ""
            rs.Fields("okulno").Value = GridÖgrenciBilgileri.Rows(4).Cells(1).Value & ""
            rs.Fields("sınıf").Value = GridÖgrenciBilgileri.Rows(5).Cells(1).Value & ""
            rs.Fields("dogumtarihi").Value = GridÖgrenciBilgileri.Rows(6).Cells(1).Value & ""
            rs.Fields("veliadı").Value = GridÖgrenciBilgileri.Rows(10).Cells(1).Value & ""
            rs.Fields("veliadres").Value = GridÖgrenciBilgileri.Rows(23).Cells(1).Value & ""
            rs.Update()
        Else
            ' Answering No leaves the existing link unchanged.
            If MsgBox("Bu olayda " & xOkulNo & " - " & xAdSoyad & " adlı bir öğrenci kayıtlı. DEĞİŞTİRİLSİN Mİ?", vbQuestion + vbYesNo, "UYARI") = vbYes Then
                rs.Fields("olaykodu").Value = TXTolaykodu.Text & ""
                rs.Fields("olayadı").Value = xOlayAdı
                rs.Fields("durumu").Value = GridÖgrenciBilgileri.Rows(0).Cells(1).Value & ""
                rs.Fields("adsoyad").Value = GridÖgrenciBilgileri.Rows(1).Cells(1).Value & ""
                rs.Fields("cinsiyet").Value = GridÖgrenciBilgileri.Rows(2).Cells(1).Value & ""
                rs.Fields("okul").Value = GridÖgrenciBilgileri.Rows(3).Cells(1).Value & ""
                rs.Fields("okulno").Value = GridÖgrenciBilgileri.Rows(4).Cells(1).Value & ""
                rs.Fields("sınıf").Value = GridÖgrenciBilgileri.Rows(5).Cells(1).Value & ""
                rs.Fields("dogumtarihi").Value = GridÖgrenciBilgileri.Rows(6).Cells(1).Value & ""
                rs.Fields("veliadı").Value = GridÖgrenciBilgileri.Rows(10).Cells(1).Value & ""
                rs.Fields("veliadres").Value = GridÖgrenciBilgileri.Rows(23).Cells(1).Value & ""
                rs.Update()
            End If
        End If
        rs.Close()
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Inserts a bare Ögrenciler row with school number, name and year when none matches all three;
    ''' an existing row is left untouched.
    ''' </summary>
    Public Sub YeniÖgrenciEkle(ByVal xAdSoyad As String, ByVal xOkulNo As String)
        Dim sql As String = "select * from ögrenciler where okulno='" & SqlMetin(xOkulNo) & "' and adsoyad='" & SqlMetin(xAdSoyad) & "' and ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
            rs0.AddNew()
            rs0.Fields("okulno").Value = xOkulNo
            rs0.Fields("adsoyad").Value = xAdSoyad
            rs0.Fields("ögretimyılı").Value = ÖgretimYılı
            rs0.Update()
        End If
        rs0.Close()
        rs0 = Nothing
    End Sub

    ''' <summary>
    ''' Writes all 25 grid values into the Ögrenciler row found by the old name, school number and
    ''' current year. Name, school number and year are among the values written, so editing grid
    ''' rows 1, 4 or 7 renames the row or moves it to another year.
    ''' </summary>
    Public Sub ÖgrenciBilgiGüncelle(ByVal xAdSoyad As String, ByVal xOkulNo As String)
        Dim sql As String

        sql = "update Ögrenciler set " &
              "durumu='" & SqlMetin(GridÖgrenciBilgileri.Rows(0).Cells(1).Value) &
              "', adsoyad='" & SqlMetin(GridÖgrenciBilgileri.Rows(1).Cells(1).Value) &
              "', cinsiyet='" & SqlMetin(GridÖgrenciBilgileri.Rows(2).Cells(1).Value) &
              "', okul='" & SqlMetin(GridÖgrenciBilgileri.Rows(3).Cells(1).Value) &
              "', okulno='" & SqlMetin(GridÖgrenciBilgileri.Rows(4).Cells(1).Value) &
              "', sınıf='" & SqlMetin(GridÖgrenciBilgileri.Rows(5).Cells(1).Value) &
              "', dogumtarihi='" & SqlMetin(GridÖgrenciBilgileri.Rows(6).Cells(1).Value) &
              "', ögretimyılı='" & SqlMetin(GridÖgrenciBilgileri.Rows(7).Cells(1).Value) &
              "', basaridurumu='" & SqlMetin(GridÖgrenciBilgileri.Rows(8).Cells(1).Value) &
              "', saglıkdurumu='" & SqlMetin(GridÖgrenciBilgileri.Rows(9).Cells(1).Value) &
              "', veliadı='" & SqlMetin(GridÖgrenciBilgileri.Rows(10).Cells(1).Value) &
              "', anneyas='" & SqlMetin(GridÖgrenciBilgileri.Rows(11).Cells(1).Value) &
              "', anneegitim='" & SqlMetin(GridÖgrenciBilgileri.Rows(12).Cells(1).Value) &
              "', annehayatta='" & SqlMetin(GridÖgrenciBilgileri.Rows(13).Cells(1).Value) &
              "', anneöz='" & SqlMetin(GridÖgrenciBilgileri.Rows(14).Cells(1).Value) &
              "', annebirlikte='" & SqlMetin(GridÖgrenciBilgileri.Rows(15).Cells(1).Value) &
              "', babayas='" & SqlMetin(GridÖgrenciBilgileri.Rows(16).Cells(1).Value) &
              "', babaegitim='" & SqlMetin(GridÖgrenciBilgileri.Rows(17).Cells(1).Value) &
              "', babahayatta='" & SqlMetin(GridÖgrenciBilgileri.Rows(18).Cells(1).Value) &
              "', babaöz='" & SqlMetin(GridÖgrenciBilgileri.Rows(19).Cells(1).Value) &
              "', bababirlikte='" & SqlMetin(GridÖgrenciBilgileri.Rows(20).Cells(1).Value) &
              "', ekonomikdurum='" & SqlMetin(GridÖgrenciBilgileri.Rows(21).Cells(1).Value) &
              "', kardes='" & SqlMetin(GridÖgrenciBilgileri.Rows(22).Cells(1).Value) &
              "', veliadres='" & SqlMetin(GridÖgrenciBilgileri.Rows(23).Cells(1).Value) &
              "', cezaaldımı='" & SqlMetin(GridÖgrenciBilgileri.Rows(24).Cells(1).Value) &
              "' where " &
              "adsoyad='" & SqlMetin(xAdSoyad) & "' and okulno='" & SqlMetin(xOkulNo) & "' and ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"

        ' Open runs the UPDATE statement directly; no rows come back.
        rs0 = New ADODB.Recordset
        rs0.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

    End Sub

    ''' <summary>
    ''' Asks for confirmation, removes the current student from the event and reloads the list; the
    ''' student's Ögrenciler row is kept.
    ''' </summary>
    Private Sub BtnÖgrenciSil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnÖgrenciSil.Click
        ÖgrenciAdı = GridÖgrenciler.Rows(GridÖgrenciler.CurrentCell.RowIndex).Cells(1).Value.ToString
        If MsgBox(ÖgrenciAdı & " adlı öğrenci " & OlayKodu & "-" & OlayAdı & " olayından silinecek. Emin misiniz?", vbQuestion + vbYesNo, "SİLME İŞLEMİNİ ONAYLA") = vbYes Then
            OlayÖgrenciSil(OlayKodu, ÖgrenciAdı)
            OlayÖgrenciYükle(OlayKodu)
        End If
    End Sub

    ''' <summary>
    ''' Deletes every link with this event, name and year, whatever the school number.
    ''' </summary>
    Public Sub OlayÖgrenciSil(ByVal xOlaykodu As String, ByVal xAdSoyad As String)
        Dim sql As String = "delete from olayögrenciler where olaykodu='" & SqlMetin(xOlaykodu) & "' and adsoyad='" & SqlMetin(xAdSoyad) & "' and ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"
        rs1 = New ADODB.Recordset
        rs1.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    ''' <summary>
    ''' Opens the student picker as a modal dialog and, on OK, copies the chosen student's values
    ''' and loads that student.
    ''' </summary>
    Private Sub BtnÖgrAl_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnÖgrAl.Click
        Dim frm04 As New Frm04OgrenciAl
        Dim rlt As DialogResult
        rlt = frm04.ShowDialog

        If rlt = Windows.Forms.DialogResult.OK Then
            ÖgrenciAdı = frm04.FrmÖgrenciAdı
            OkulNo = frm04.FrmOkulNo
            TCNo = frm04.FrmTCNo
            Sınıf = frm04.FrmSınıf

            ÖgrenciBilgiYükle2(ÖgrenciAdı, OkulNo)
        End If

    End Sub

    ''' <summary>
    ''' Adds a picked student to the event's list unless already there, then fills the detail grid
    ''' from the Ögrenciler row matching name, school number and year.
    ''' </summary>
    Public Sub ÖgrenciBilgiYükle2(ByVal xAdSoyad As String, ByVal xOkulNo As String)
        ' The details are cleared before the duplicate check, so a duplicate leaves the grid
        ' empty.
        GridÖgrenciBilgiTemizle()
        Dim resimyolu As String = ResimYoluAl(xAdSoyad)

        With GridÖgrenciler
            For Each row As DataGridViewRow In .Rows


                ' Exact, case-sensitive match, as in BtnYeniÖgrenci_Click.
                If xAdSoyad = row.Cells(1).Value.ToString Then
                    MessageBox.Show("Bu öğrenci bu olayda Kayıtlı. " & vbCrLf & vbCrLf & "Öğrenci: " & xAdSoyad)
                    Exit Sub
                End If
            Next

            Dim S As Integer = .Rows.Count + 1
            Dim R As String() = New String() {S.ToString()}
            .Rows.Add(R)

            .Rows(S - 1).Cells(1).Value = xAdSoyad
            .Rows(S - 1).Cells(2).Value = resimyolu
            .CurrentCell = .Rows(S - 1).Cells(1)

        End With

        Dim sql As String = "Select * from Ögrenciler where adsoyad='" & SqlMetin(xAdSoyad) & "' and okulno='" & SqlMetin(xOkulNo) & "' and ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If Not (rs0.EOF And rs0.BOF) Then
            With GridÖgrenciBilgileri
                ' A picked student starts as the accused, which the user can change before saving.
                .Rows(0).Cells(1).Value = "SUÇLANAN ÖĞRENCİ"
                .Rows(1).Cells(1).Value = rs0.Fields("adsoyad").Value & ""
                .Rows(2).Cells(1).Value = rs0.Fields("cinsiyet").Value & ""
                ' The school comes from OkulAdı, not from the student's stored record.
                .Rows(3).Cells(1).Value = OkulAdı
                .Rows(4).Cells(1).Value = rs0.Fields("okulno").Value & ""
                .Rows(5).Cells(1).Value = rs0.Fields("sınıf").Value & ""
                .Rows(6).Cells(1).Value = rs0.Fields("dogumtarihi").Value & ""
                .Rows(7).Cells(1).Value = rs0.Fields("ögretimyılı").Value & ""
                .Rows(8).Cells(1).Value = rs0.Fields("basaridurumu").Value & ""
                .Rows(9).Cells(1).Value = rs0.Fields("saglıkdurumu").Value & ""
                .Rows(10).Cells(1).Value = rs0.Fields("veliadı").Value & ""
                .Rows(11).Cells(1).Value = rs0.Fields("anneyas").Value & ""
                .Rows(12).Cells(1).Value = rs0.Fields("anneegitim").Value & ""
                .Rows(13).Cells(1).Value = rs0.Fields("annehayatta").Value & ""
                .Rows(14).Cells(1).Value = rs0.Fields("anneöz").Value & ""
                .Rows(15).Cells(1).Value = rs0.Fields("annebirlikte").Value & ""
                .Rows(16).Cells(1).Value = rs0.Fields("babayas").Value & ""
                .Rows(17).Cells(1).Value = rs0.Fields("babaegitim").Value & ""
                .Rows(18).Cells(1).Value = rs0.Fields("babahayatta").Value & ""
                .Rows(19).Cells(1).Value = rs0.Fields("babaöz").Value & ""
                .Rows(20).Cells(1).Value = rs0.Fields("bababirlikte").Value & ""
                .Rows(21).Cells(1).Value = rs0.Fields("ekonomikdurum").Value & ""
                .Rows(22).Cells(1).Value = rs0.Fields("kardes").Value & ""
                .Rows(23).Cells(1).Value = rs0.Fields("veliadres").Value & ""
                .Rows(24).Cells(1).Value = rs0.Fields("cezaaldımı").Value & ""
                If .Rows(24).Cells(1).Value = "" Then
                    ' ÖgrencininAldigiCezalar replaces rs0 and sets it to Nothing; keeping and
                    ' restoring the reference lets the Close below close this method's recordset.
                    Dim rsÖgrenci As ADODB.Recordset = rs0
                    .Rows(24).Cells(1).Value = ÖgrencininAldigiCezalar(xOkulNo, xAdSoyad)
                    rs0 = rsÖgrenci
                End If

                LBLögrenci.Text = xAdSoyad

                ' Same stream-and-copy load as in ÖgrenciBilgiYükleGrid, so the picture file is
                ' not left open.
                If System.IO.File.Exists(resimyolu) Then
                    Dim dosyaYolu As String = resimyolu
                    Using fs As New System.IO.FileStream(dosyaYolu, System.IO.FileMode.Open, System.IO.FileAccess.Read)
                        Using img As System.Drawing.Image = System.Drawing.Image.FromStream(fs)
                            image1.Image = New System.Drawing.Bitmap(img)
                        End Using
                    End Using
                End If

            End With
        End If

        rs0.Close()
        rs0 = Nothing

        ' Buttons are turned on even when no record was found, so a new student can be saved.
        If xAdSoyad <> "" Then
            BtnYeniÖgrenci.Enabled = True
            BtnKaydet.Enabled = True
            BtnÖgrenciSil.Enabled = True
        End If

    End Sub

    Private Sub BtnKapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub GridÖgrenciler_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridÖgrenciler.CellContentClick

    End Sub

    ''' <summary>
    ''' Loads the clicked student's details and picture path into the detail grid.
    ''' </summary>
    Private Sub GridÖgrenciler_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridÖgrenciler.CellClick
        With GridÖgrenciler
            ' CurrentCell is Nothing when the list has no rows.
            If .CurrentCell Is Nothing Then Exit Sub
            ÖgrenciAdı = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            ResimYolu = .Rows(.CurrentCell.RowIndex).Cells(2).Value
            ÖgrenciBilgiYükleGrid(ÖgrenciAdı, ResimYolu)
        End With
    End Sub

    ''' <summary>
    ''' Under full-row select, the header's selection color is set to its normal back color, so
    ''' selecting a row does not tint the headers.
    ''' </summary>
    Private Sub GridÖgrenciler_ColumnStateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnStateChangedEventArgs) Handles GridÖgrenciler.ColumnStateChanged
        Dim senderMap As DataGridView = CType(sender, DataGridView)
        If senderMap.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = senderMap.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Commits each change at once, so a choice in a drop-down from CellClick is the cell value
    ''' right away and Save reads it without the user leaving the cell.
    ''' </summary>
    Private Sub GridÖgrenciBilgileri_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GridÖgrenciBilgileri.CurrentCellDirtyStateChanged
        If GridÖgrenciBilgileri.IsCurrentCellDirty Then
            GridÖgrenciBilgileri.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    ''' <summary>
    ''' Suppresses the exception dialog for data errors, such as a drop-down value that is not among
    ''' its items.
    ''' </summary>
    Private Sub GridÖgrenciBilgileri_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles GridÖgrenciBilgileri.DataError
        e.ThrowException = False
    End Sub

    ''' <summary>
    ''' Turns any value into text, with Nothing giving "", and doubles single quotes so the text
    ''' stays inside a SQL string literal: "a'b" becomes "a''b".
    ''' </summary>
    Private Function SqlMetin(ByVal deger As Object) As String
        Return CStr(deger & "").Replace("'", "''")
    End Function

End Class
