' Lets the user attach students to an incident of the current school year, edit each student's
' detail sheet and print that sheet as a PDF form. Choosing an incident in ComboOlaylar fills its
' description and the student list GridÖgrenciler. Clicking a student fills the 21-row detail grid
' GridÖgrenciBilgileri from the Ögrenciler table, takes the incident role from OlayÖgrenciler, and
' builds an empty penalty row from past incident records. Saving writes the detail grid back in
' three ordered steps: make sure a Ögrenciler row exists, update it, then insert or update the
' OlayÖgrenciler link. The fixed row order of the detail grid is the contract shared by loading,
' saving and printing, and the class fields carry the current incident and student between event
' handlers.
Imports System
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports ADODB

Public Class Frm04OlayögrenciEkle

    ''' <summary>
    ''' Incident name and code split from the ComboOlaylar text in
    ''' ComboOlaylar_SelectedIndexChanged; OlayKodu is later overwritten from TXTolaykodu and is the
    ''' key used to load, save and delete student links.
    ''' </summary>
    Dim OlayAdı As String
    Dim OlayKodu As String
    ''' <summary>
    ''' School name of the student on screen. It comes from the student's Ögrenciler row, or from
    ''' OkulAdı for a name typed in by hand, and is printed in the PDF header.
    ''' </summary>
    Dim ÖgrenciOkulAdı As String
    ''' <summary>
    ''' Name of the selected student. ÖgrenciBilgiYükleGrid enables the save and delete buttons only
    ''' when this is not empty, so it must be set before that call when the buttons are wanted.
    ''' </summary>
    Dim ÖgrenciAdı As String
    ''' <summary>
    ''' School number read from detail row 2 on save, or from the picker dialog; with the name and
    ''' school year it forms the key of the Ögrenciler and OlayÖgrenciler rows.
    ''' </summary>
    Dim OkulNo As String
    Dim TCNo As String
    Dim Sınıf As String
    ''' <summary>
    ''' School written into new Ögrenciler and OlayÖgrenciler rows. BtnYeniÖgrenci clears it so
    ''' BtnKaydet falls back to OkulAdı, while BtnÖgrAl copies it from the picker.
    ''' </summary>
    Dim Okul As String
    ''' <summary>
    ''' Photo path of the selected student, kept per row in column 2 of GridÖgrenciler.
    ''' </summary>
    Dim ResimYolu As String

    ''' <summary>
    ''' Prepares a value for a single-quoted SQL literal by doubling each quote, so O'Neil becomes
    ''' O''Neil. Concatenating with "" first turns Nothing into an empty string, so Replace never
    ''' runs on Nothing.
    ''' </summary>
    Private Function Tırnak(ByVal xDeger As String) As String
        Return (xDeger & "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Makes Ctrl+Enter add a line break inside a detail cell that is being typed in, instead of
    ''' letting the grid treat Enter as end of edit and move to the next row.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        If keyData = (Keys.Control Or Keys.Enter) Then
            If GridÖgrenciBilgileri.IsCurrentCellInEditMode Then
                If TypeOf GridÖgrenciBilgileri.EditingControl Is DataGridViewTextBoxEditingControl Then
                    Dim textBox As DataGridViewTextBoxEditingControl = CType(GridÖgrenciBilgileri.EditingControl, DataGridViewTextBoxEditingControl)
                    ' The caret position is saved before Text is replaced, because setting Text
                    ' moves the caret; it is then put back just after the inserted break.
                    Dim pos As Integer = textBox.SelectionStart
                    textBox.Text = textBox.Text.Insert(pos, Environment.NewLine)
                    textBox.SelectionStart = pos + Environment.NewLine.Length
                    ' Grows the row to fit the new line count, since rows start at the 25-pixel
                    ' template height.
                    GridÖgrenciBilgileri.AutoResizeRow(GridÖgrenciBilgileri.CurrentCell.RowIndex, DataGridViewAutoSizeRowMode.AllCells)
                    ' Returning True marks the key as handled so the grid does not also process
                    ' it; every other key, or Ctrl+Enter outside a text cell being edited, falls
                    ' through to the base class.
                    Return True
                End If
            End If
        End If
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Sizes the form, checks that a school year is set, builds the empty detail grid and loads the
    ''' incident list, selecting the first incident so its students appear at once.
    ''' </summary>
    Private Sub Frm04OlayögrenciEkle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = AnaFrm.Icon
        Dim screenWidth As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim screenHeight As Integer = Screen.PrimaryScreen.Bounds.Height
        ' With a 1920x1080 screen the form becomes 1280x864 and is placed at 320,108, leaving a
        ' sixth of the width and a tenth of the height on each side so it is centred.
        Me.Size = New System.Drawing.Size(screenWidth - (screenWidth / 3), screenHeight - (screenHeight / 5))
        Me.Location = New System.Drawing.Point(screenWidth / 6, screenHeight / 10)

        ' Runs before the empty-year check below, which reads dsp_Modül.ÖgretimYılı.
        dsp_Modül.KurumBilgiAl()
        ' Close does not end this handler, so it exits here.
        If dsp_Modül.ÖgretimYılı = "" Then
            MsgBox("Öğretim yılı girilmemiş. Genel bilgi girişinden öğretim yılını ve diğer bilgileri doldurun.", MsgBoxStyle.Critical, "UYARI")
            Me.Close()
            Exit Sub
        End If

        ' The detail rows must exist before an incident is selected, because selecting one loads
        ' students straight into rows 0 to 20.
        GridÖgrenciBilgileriDüzenle()

        ' Turning off sorting keeps the order that OlayYükle puts in place, with the entry that
        ' sorts highest first.
        Me.ComboOlaylar.Sorted = False
        OlayYükle()

        ' Every edit button starts disabled. OlayÖgrenciYükle enables BtnYeniÖgrenci once an
        ' incident's students are loaded, and the other two follow when a student is shown.
        BtnYeniÖgrenci.Enabled = False
        BtnKaydet.Enabled = False
        BtnÖgrenciSil.Enabled = False

        ' Setting SelectedIndex raises SelectedIndexChanged, which loads the description and
        ' student list. With no incidents nothing is loaded and the buttons stay disabled.
        If ComboOlaylar.Items.Count > 0 Then
            ComboOlaylar.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Turns some value cells into drop-down cells when they are clicked: row 0 gets the role list,
    ''' and rows 10 to 18 get fixed answer lists. The other rows stay free-text cells. A new combo
    ''' cell is built on every click.
    ''' </summary>
    Private Sub GridÖgrenciBilgileri_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciBilgileri.CellClick
        With GridÖgrenciBilgileri
            If e.ColumnIndex = 1 Then
                If e.RowIndex = 0 Then
                    ' The current text is read before the cell is replaced, so a value loaded from
                    ' the database survives the swap.
                    Dim selectedValue As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim cmb As New DataGridViewComboBoxCell
                    cmb.Items.AddRange(New String() {"SUÇLANAN ÖĞRENCİ", "TANIK", "MÜŞTEKİ"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = cmb

                    If selectedValue IsNot Nothing AndAlso selectedValue <> "" Then
                        ' A stored value that is not one of the fixed answers is added as an extra
                        ' item, so the combo can still show it; a combo cell value outside its
                        ' items would otherwise raise a data error.
                        If Not cmb.Items.Contains(selectedValue) Then
                            ' eğer listede (items) yoksa ekle
                            cmb.Items.Add(selectedValue)
                        End If
                    End If
                    cmb.Value = selectedValue
                End If
                ' Rows 10 to 18 follow the same pattern as row 0; only the answer list differs,
                ' and its order is the order shown in the drop-down.
                If e.RowIndex = 10 Then
                    Dim selectedValue As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim cmb As New DataGridViewComboBoxCell
                    cmb.Items.AddRange(New String() {"PARALI", "PARASIZ YATILI", "GÜNDÜZLÜ"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = cmb

                    If selectedValue IsNot Nothing AndAlso selectedValue <> "" Then
                        If Not cmb.Items.Contains(selectedValue) Then
                            ' eğer listede (items) yoksa ekle
                            cmb.Items.Add(selectedValue)
                        End If
                    End If
                    cmb.Value = selectedValue
                End If
                If e.RowIndex = 11 Then
                    Dim selectedValue As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim cmb As New DataGridViewComboBoxCell
                    cmb.Items.AddRange(New String() {"İYİ", "ORTA", "ZAYIF"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = cmb

                    If selectedValue IsNot Nothing AndAlso selectedValue <> "" Then
                        If Not cmb.Items.Contains(selectedValue) Then
                            ' eğer listede (items) yoksa ekle
                            cmb.Items.Add(selectedValue)
                        End If
                    End If
                    cmb.Value = selectedValue
                End If
                If e.RowIndex = 12 Then
                    Dim selectedValue As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim cmb As New DataGridViewComboBoxCell
                    cmb.Items.AddRange(New String() {"İYİ", "KÖTÜ"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = cmb

                    If selectedValue IsNot Nothing AndAlso selectedValue <> "" Then
                        If Not cmb.Items.Contains(selectedValue) Then
                            ' eğer listede (items) yoksa ekle
                            cmb.Items.Add(selectedValue)
                        End If
                    End If
                    cmb.Value = selectedValue
                End If
                If e.RowIndex = 13 Then
                    Dim selectedValue As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim cmb As New DataGridViewComboBoxCell
                    cmb.Items.AddRange(New String() {"İYİ", "ORTA", "ZAYIF"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = cmb

                    If selectedValue IsNot Nothing AndAlso selectedValue <> "" Then
                        If Not cmb.Items.Contains(selectedValue) Then
                            ' eğer listede (items) yoksa ekle
                            cmb.Items.Add(selectedValue)
                        End If
                    End If
                    cmb.Value = selectedValue
                End If
                If e.RowIndex = 14 Then
                    Dim selectedValue As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim cmb As New DataGridViewComboBoxCell
                    cmb.Items.AddRange(New String() {"AİLESİYLE BİRLİKTE OTURUYOR", "ANNESİYLE BİRLİKTE OTURUYOR",
                                               "BABASIYLA BİRLİKTE OTURUYOR", "AKRABASIYLA BİRLİKTE OTURUYOR"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = cmb

                    If selectedValue IsNot Nothing AndAlso selectedValue <> "" Then
                        If Not cmb.Items.Contains(selectedValue) Then
                            ' eğer listede (items) yoksa ekle
                            cmb.Items.Add(selectedValue)
                        End If
                    End If
                    cmb.Value = selectedValue
                End If
                If e.RowIndex = 15 Then
                    Dim selectedValue As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim cmb As New DataGridViewComboBoxCell
                    cmb.Items.AddRange(New String() {"ANNE/BABA SAĞ", "ANNE SAĞ/BABA ÖLÜ", "ANNE ÖLÜ/BABA SAĞ", "ANNE/BABA ÖLÜ"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = cmb

                    If selectedValue IsNot Nothing AndAlso selectedValue <> "" Then
                        If Not cmb.Items.Contains(selectedValue) Then
                            ' eğer listede (items) yoksa ekle
                            cmb.Items.Add(selectedValue)
                        End If
                    End If
                    cmb.Value = selectedValue
                End If
                If e.RowIndex = 16 Then
                    Dim selectedValue As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim cmb As New DataGridViewComboBoxCell
                    cmb.Items.AddRange(New String() {"ÖZ", "ANNE ÜVEY", "BABA ÜVEY"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = cmb

                    If selectedValue IsNot Nothing AndAlso selectedValue <> "" Then
                        If Not cmb.Items.Contains(selectedValue) Then
                            ' eğer listede (items) yoksa ekle
                            cmb.Items.Add(selectedValue)
                        End If
                    End If
                    cmb.Value = selectedValue
                End If
                If e.RowIndex = 17 Then
                    Dim selectedValue As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim cmb As New DataGridViewComboBoxCell
                    cmb.Items.AddRange(New String() {"AİLESİNİN YANINDA OKUYOR", "PANSİYONDA KALIYOR", "DİĞER"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = cmb

                    If selectedValue IsNot Nothing AndAlso selectedValue <> "" Then
                        If Not cmb.Items.Contains(selectedValue) Then
                            ' eğer listede (items) yoksa ekle
                            cmb.Items.Add(selectedValue)
                        End If
                    End If
                    cmb.Value = selectedValue
                End If
                If e.RowIndex = 18 Then
                    Dim selectedValue As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim cmb As New DataGridViewComboBoxCell
                    cmb.Items.AddRange(New String() {"İL MERKEZİ", "İLÇE MERKEZİ", "KASABA", "KÖY", "MEZRA"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = cmb

                    If selectedValue IsNot Nothing AndAlso selectedValue <> "" Then
                        If Not cmb.Items.Contains(selectedValue) Then
                            ' eğer listede (items) yoksa ekle
                            cmb.Items.Add(selectedValue)
                        End If
                    End If
                    cmb.Value = selectedValue
                End If
                If e.RowIndex >= 0 AndAlso .Rows(e.RowIndex).Cells.Count > .ColumnCount Then
                    ' Mono's Cells(i) = cell inserts instead of replacing. The old cell, pushed to i + 1,
                    ' is taken out from index i, where Mono's mouse tracking still looks for it.
                    Dim yeni As DataGridViewCell = .Rows(e.RowIndex).Cells(e.ColumnIndex)
                    .Rows(e.RowIndex).Cells.RemoveAt(e.ColumnIndex)
                    .Rows(e.RowIndex).Cells.Insert(e.ColumnIndex + 1, yeni)
                    .Rows(e.RowIndex).Cells.RemoveAt(e.ColumnIndex)
                    .CurrentCell = yeni
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Resets the detail grid to 21 empty rows, 0 to 20, with the question in column 0 and the
    ''' answer in column 1. Loading, saving and printing all address answers by these row numbers,
    ''' so a row added or moved here must also change in ÖgrenciBilgiYükleGrid, ÖgrenciBilgiYükle2,
    ''' ÖgrenciOlayKaydet, ÖgrenciBilgiGüncelle and Yazdir.
    ''' </summary>
    Sub GridÖgrenciBilgileriDüzenle()
        With GridÖgrenciBilgileri
            'GRİD ÖZELLİKLERİ DÜZENLEME
            .Rows.Clear()
            ' Wrapping, together with AutoResizeRow, lets long answers such as addresses and
            ' penalty lists show on several lines.
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .RowTemplate.Height = 25
            'Grid Sıralama Özelliğini Kaldır
            For i As Integer = 0 To .ColumnCount - 1
                ' Sorting is blocked because a header click would reorder the rows and break the
                ' fixed row-number mapping.
                .Columns.Item(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next
            Dim sayi As Integer = 0
            Dim sp() As String = {sayi.ToString}
            Dim Grid_Satir As String = ""
            ' Each pass adds exactly one row, so after the loop row z holds question z.
            For z As Integer = 0 To 20
                If z = 0 Then Grid_Satir = "Olaydaki Durumu: " : .Rows.Add(Grid_Satir, "")
                If z = 1 Then Grid_Satir = "TC NO:" : .Rows.Add(Grid_Satir, "")
                If z = 2 Then Grid_Satir = "Okul NO:" : .Rows.Add(Grid_Satir, "")
                If z = 3 Then Grid_Satir = "Sınıfı:" : .Rows.Add(Grid_Satir, "")
                If z = 4 Then Grid_Satir = "Doğum Tarihi:" : .Rows.Add(Grid_Satir, "")
                If z = 5 Then Grid_Satir = "Doğum Yeri:" : .Rows.Add(Grid_Satir, "")
                If z = 6 Then Grid_Satir = "Baba Adı:" : .Rows.Add(Grid_Satir, "")
                If z = 7 Then Grid_Satir = "Veli Adı Soyadı:" : .Rows.Add(Grid_Satir, "")
                If z = 8 Then Grid_Satir = "Veli Telefon No:" : .Rows.Add(Grid_Satir, "")
                If z = 9 Then Grid_Satir = "Ailesinin / velisinin oturduğu yer ve açık adresi :" : .Rows.Add(Grid_Satir, "")
                If z = 10 Then Grid_Satir = "Paralı / parasız yatılı / gündüzlü olduğu :" : .Rows.Add(Grid_Satir, "")
                If z = 11 Then Grid_Satir = "Başarı durumu :" : .Rows.Add(Grid_Satir, "")
                If z = 12 Then Grid_Satir = "Sağlık durumu :" : .Rows.Add(Grid_Satir, "")
                If z = 13 Then Grid_Satir = "Ailesinin ekonomik durumu :" : .Rows.Add(Grid_Satir, "")
                If z = 14 Then Grid_Satir = "Ailesi ile birlikte oturup oturmadığı :" : .Rows.Add(Grid_Satir, "")
                If z = 15 Then Grid_Satir = "Anne-babanın sağ olup olmadığı :" : .Rows.Add(Grid_Satir, "")
                If z = 16 Then Grid_Satir = "Anne-babanın öz olup olmadığı :" : .Rows.Add(Grid_Satir, "")
                If z = 17 Then Grid_Satir = "Ailesinin yanında okuyup okumadığı :" : .Rows.Add(Grid_Satir, "")
                If z = 18 Then Grid_Satir = "Büyüyüp yetiştiği çevre :" : .Rows.Add(Grid_Satir, "")
                If z = 19 Then Grid_Satir = "Şimdiye kadar aldığı cezalar ve genel durumu :" : .Rows.Add(Grid_Satir, "")
                If z = 20 Then Grid_Satir = "Davranış Puanı:" : .Rows.Add(Grid_Satir, "")

            Next
            'çift satırlı yazılar otomatik olarak düzenle
            .AutoResizeRow(5, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(15, DataGridViewAutoSizeRowMode.AllCells)
        End With
    End Sub

    ''' <summary>
    ''' Fills ComboOlaylar with one "code-name" entry per incident of the current school year,
    ''' ordered from highest to lowest.
    ''' </summary>
    Sub OlayYükle()
        With ComboOlaylar
            .Items.Clear()
            .Sorted = False
            Dim sorgu As String = "Select * from olaylar where ögretimyılı='" & Tırnak(ÖgretimYılı) & "'"
            rs = New ADODB.Recordset
            rs.Open(sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' EOF and BOF both true means the query returned no rows, and the list stays empty.
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While rs.EOF = False
                    .Items.Add(rs.Fields("olaykodu").Value & "-" & rs.Fields("olayadı").Value & "")
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing

            ' The entries are sorted as strings and then reversed, so codes 0000012 and 0000009
            ' come out as 0000012 first. Load then selects this top entry.
            Dim Liste As New List(Of String)
            For Each Item As Object In .Items
                Liste.Add(CType(Item, String))
            Next
            Liste.Sort()
            Liste.Reverse()
            .Items.Clear()
            .Items.AddRange(Liste.ToArray)
        End With
    End Sub

    ''' <summary>
    ''' Splits the chosen entry back into code and name, then loads the description before the
    ''' students.
    ''' </summary>
    Private Sub ComboOlaylar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboOlaylar.SelectedIndexChanged
        'Combodaki o an seçili olan OlayKodu ve Olayadını belirleyen kodlar
        OlayKodu = Mid(Me.ComboOlaylar.Text, 1, 7)
        OlayAdı = Mid(Me.ComboOlaylar.Text, 9, Len(Me.ComboOlaylar.Text) - 8)

        ' Order matters: OlayAçıklamaYükle writes the code into TXTolaykodu, and OlayÖgrenciYükle
        ' reads OlayKodu back from that text box.
        OlayAçıklamaYükle(OlayKodu, OlayAdı)
        OlayÖgrenciYükle(OlayKodu)
    End Sub

    ''' <summary>
    ''' Builds the incident description from the olaylar rows that match name, code and year. Each
    ''' row overwrites the label, so with duplicates the last row read is the one shown.
    ''' </summary>
    Sub OlayAçıklamaYükle(ByVal xOlayKodu As String, ByVal xOlayAdı As String)
        ' The text box gets the OlayKodu field rather than the xOlayKodu parameter; the two are
        ' the same only when called from the selection handler.
        TXTolaykodu.Text = OlayKodu
        With LBLolayaçıklama
            .Text = ""
            Dim sorgu As String = "Select * from olaylar where olayadı='" & Tırnak(xOlayAdı) & "' and olaykodu='" & Tırnak(xOlayKodu) & "' and ögretimyılı='" & Tırnak(ÖgretimYılı) & "'"
            rs = New ADODB.Recordset
            rs.Open(sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While rs.EOF = False
                    ' When dvgizle is "ok", the sentence about the petition's sender, date and
                    ' number is left out.
                    If rs.Fields("dvgizle").Value & "" = "ok" Then
                        .Text = rs.Fields("tarih").Value & " tarihinde saat " & rs.Fields("saat").Value & " da "
                        .Text = .Text & rs.Fields("yer").Value & " da "
                        .Text = .Text & rs.Fields("özet").Value & vbNewLine
                    Else
                        .Text = rs.Fields("tarih").Value & " tarihinde saat " & rs.Fields("saat").Value & " da "
                        .Text = .Text & rs.Fields("yer").Value & " da "
                        .Text = .Text & rs.Fields("özet").Value & vbNewLine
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
    ''' Reloads GridÖgrenciler with the students linked to the incident in the current year, then
    ''' shows the first one. Column 0 holds a running number, column 1 the name and column 2 the
    ''' photo path.
    ''' </summary>
    Sub OlayÖgrenciYükle(ByVal xOlayKodu As String)
        ' Save and delete stay off until ÖgrenciBilgiYükleGrid confirms a student is shown, so an
        ' empty incident leaves only BtnYeniÖgrenci usable.
        BtnKaydet.Enabled = False
        BtnÖgrenciSil.Enabled = False
        OlayKodu = TXTolaykodu.Text
        Dim Sorgu As String
        With GridÖgrenciler
            .Rows.Clear()
            Sorgu = "Select * from OlayÖgrenciler where olaykodu='" & Tırnak(xOlayKodu) & "' and ögretimyılı='" & Tırnak(ÖgretimYılı) & "'"
            rs = New ADODB.Recordset
            rs.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                Do While rs.EOF = False
                    ' The new row's index is Rows.Count before the add, so the running number is
                    ' index + 1: the third student gets 3.
                    Dim sayi As Integer = .Rows.Count + 1
                    Dim sp() As String = {sayi.ToString}
                    .Rows.Add(sp)
                    .Rows(sayi - 1).Cells(1).Value = rs.Fields("adsoyad").Value & ""
                    ' ResimYoluAl opens its own recordset in rs1, because reusing rs here would
                    ' replace the recordset this loop is still reading.
                    .Rows(sayi - 1).Cells(2).Value = ResimYoluAl(rs.Fields("adsoyad").Value & "")
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            BtnYeniÖgrenci.Enabled = True
            ' The details are cleared first, so an incident with no students does not keep showing
            ' the previous student.
            GridÖgrenciBilgiTemizle()
            If .Rows.Count > 0 Then
                ' The first row is selected, and its name and photo path are copied into the class
                ' fields before loading, so ÖgrenciAdı is not empty and the buttons get enabled.
                .CurrentCell = .Rows(0).Cells(1)
                ÖgrenciAdı = .Rows(.CurrentCell.RowIndex).Cells(1).Value.ToString
                ResimYolu = .Rows(.CurrentCell.RowIndex).Cells(2).Value.ToString
                ÖgrenciBilgiYükleGrid(ÖgrenciAdı, ResimYolu)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Looks up the photo path of a student by name and year. It returns "" when there is no match,
    ''' and the value from the last row read when several rows match.
    ''' </summary>
    Function ResimYoluAl(ByVal xÖgrAd As String) As String
        ResimYoluAl = ""
        Dim sorgu As String = "Select * from Ögrenciler where adsoyad='" & Tırnak(xÖgrAd) & "' and ögretimyılı='" & Tırnak(ÖgretimYılı) & "'"
        rs1 = New ADODB.Recordset
        rs1.Open(sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs1.EOF And rs1.BOF Then
        Else
            rs1.MoveFirst()
            Do While rs1.EOF = False
                ResimYoluAl = rs1.Fields("resimyolu").Value & ""
                rs1.MoveNext()
            Loop
        End If
        rs1.Close()
        rs1 = Nothing
    End Function

    ''' <summary>
    ''' Returns the role stored for the student in this incident and year, or "" when there is no
    ''' link row. With several matching rows, the first row read is used.
    ''' </summary>
    Function OlaydakiDurumu(ByVal xOlaykodu As String, ByVal xAdSoyad As String) As String
        ' Uses rs1 so it can run inside ÖgrenciBilgiYükleGrid while that method still holds rs
        ' open.
        OlaydakiDurumu = ""
        Dim sorgu As String = "Select * from OlayÖgrenciler where adsoyad='" & Tırnak(xAdSoyad) & "' and olaykodu='" & Tırnak(xOlaykodu) & "' and ögretimyılı='" & Tırnak(ÖgretimYılı) & "'"
        rs1 = New ADODB.Recordset
        rs1.Open(sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs1.EOF And rs1.BOF Then
        Else
            OlaydakiDurumu = rs1.Fields("durumu").Value & ""
        End If
        rs1.Close()
        rs1 = Nothing
    End Function

    ''' <summary>
    ''' Empties every answer cell and the student name and photo. With no rows it returns early and
    ''' leaves the label and image untouched.
    ''' </summary>
    Sub GridÖgrenciBilgiTemizle()
        With GridÖgrenciBilgileri
            If .Rows.Count > 0 Then
                For Each satır As DataGridViewRow In .Rows
                    satır.Cells(1).Value = Nothing
                Next
            Else
                Exit Sub
            End If
            LBLögrenci.Text = ""
            image1.Image = Nothing
        End With
    End Sub

    ''' <summary>
    ''' Shows one student: clears the grid, then fills rows 0 to 20 from the first Ögrenciler row
    ''' matching the name and year. Row 0 comes from OlayÖgrenciler for the current OlayKodu, and an
    ''' empty penalty row is rebuilt from past incidents. If no row matches, the grid stays empty
    ''' apart from the name label.
    ''' </summary>
    Sub ÖgrenciBilgiYükleGrid(ByVal xÖgrenciAdı As String, ByVal xResimYolu As String)
        GridÖgrenciBilgiTemizle()
        With GridÖgrenciBilgileri
            If .Rows.Count > 0 Then
            Else
                Exit Sub
            End If


            LBLögrenci.Text = xÖgrenciAdı
            ' Only name and year are matched here, so two students with the same name in one year
            ' show whichever row the query returns first.
            Dim sorgu As String = "Select * from Ögrenciler where adsoyad='" & Tırnak(xÖgrenciAdı) & "' and ögretimyılı='" & Tırnak(ÖgretimYılı) & "'"
            rs = New ADODB.Recordset
            rs.Open(sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                ÖgrenciOkulAdı = rs.Fields("okul").Value & ""
                ' The role lookup uses the class field OlayKodu, not a parameter, so the incident
                ' must be selected before this runs.
                .Rows(0).Cells(1).Value = OlaydakiDurumu(OlayKodu, xÖgrenciAdı)
                .Rows(1).Cells(1).Value = rs.Fields("tcno").Value & ""
                .Rows(2).Cells(1).Value = rs.Fields("okulno").Value & ""
                .Rows(3).Cells(1).Value = rs.Fields("sınıf").Value & ""
                .Rows(4).Cells(1).Value = rs.Fields("dogumtarihi").Value & ""
                .Rows(5).Cells(1).Value = rs.Fields("dogumyeri").Value & ""
                .Rows(6).Cells(1).Value = rs.Fields("babaadı").Value & ""
                .Rows(7).Cells(1).Value = rs.Fields("veliadı").Value & ""
                .Rows(8).Cells(1).Value = rs.Fields("velitelno").Value & ""
                .Rows(9).Cells(1).Value = rs.Fields("veliadres").Value & ""
                .Rows(10).Cells(1).Value = rs.Fields("gündüzlü").Value & ""
                .Rows(11).Cells(1).Value = rs.Fields("basaridurumu").Value & ""
                .Rows(12).Cells(1).Value = rs.Fields("saglıkdurumu").Value & ""
                .Rows(13).Cells(1).Value = rs.Fields("ekonomikdurum").Value & ""
                .Rows(14).Cells(1).Value = rs.Fields("nerdekalıyor").Value & ""
                .Rows(15).Cells(1).Value = rs.Fields("annebabasag").Value & ""
                .Rows(16).Cells(1).Value = rs.Fields("annebabaöz").Value & ""
                .Rows(17).Cells(1).Value = rs.Fields("nerdeokuyor").Value & ""
                .Rows(18).Cells(1).Value = rs.Fields("büyüdügücevre").Value & ""
                .Rows(19).Cells(1).Value = rs.Fields("cezaaldımı").Value & ""
                .Rows(20).Cells(1).Value = rs.Fields("davranışpuanı").Value & ""
                ' An empty penalty answer is filled from the student's incident history. A value
                ' typed in by hand is kept as it is.
                If .Rows(19).Cells(1).Value = "" Then
                    .Rows(19).Cells(1).Value = ÖgrencininAldigiCezalar(rs.Fields("okulno").Value & "", xÖgrenciAdı)
                End If
                ' A missing or empty path skips the photo, and the picture box stays empty from
                ' the earlier clear.
                If System.IO.File.Exists(xResimYolu) Then
                    Dim photoPath As String = xResimYolu
                    Using stream As New FileStream(photoPath, FileMode.Open, FileAccess.Read)
                        ' The picture is copied into a new Bitmap so the file stream can close at
                        ' the end of the Using blocks; FromStream images need their stream for as
                        ' long as they live, and copying avoids keeping the file open.
                        Using img As System.Drawing.Image = System.Drawing.Image.FromStream(stream)
                            image1.Image = New System.Drawing.Bitmap(img)
                        End Using
                    End Using
                Else
                End If
            End If
            rs.Close()
            rs = Nothing

            ' This checks the class field, not the parameter, so callers that set ÖgrenciAdı only
            ' after this call must enable the buttons themselves.
            If ÖgrenciAdı <> "" Then
                BtnYeniÖgrenci.Enabled = True
                BtnKaydet.Enabled = True
                BtnÖgrenciSil.Enabled = True
            End If
            ' Rows that usually hold long text are resized to fit their content after loading.
            .AutoResizeRow(9, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(10, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(14, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(19, DataGridViewAutoSizeRowMode.AllCells)
        End With

    End Sub

    ''' <summary>
    ''' Builds the penalty history shown in detail row 19. It lists one line per OlayÖgrenciler
    ''' record of the student, matched by school number and name across all school years, and joins
    ''' the lines with line breaks.
    ''' </summary>
    Function ÖgrencininAldigiCezalar(ByVal xÖgrNo As String, ByVal xÖgrAdSoyad As String) As String
        ÖgrencininAldigiCezalar = ""
        Dim sorgu As String = "Select * from OlayÖgrenciler where okulno='" & Tırnak(xÖgrNo) & "' and adsoyad='" & Tırnak(xÖgrAdSoyad) & "'"
        rs0 = New ADODB.Recordset
        ' Uses rs0 because CezaMaddeAçıklaması, called in the loop, uses rs1, and the caller may
        ' still be holding rs.
        rs0.Open(sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            'CEZALARIN OLAYLARDAKİ ÖĞRENCİ BİLGİLERİNE GÖRE GETİRİLMESİ
            Do While rs0.EOF = False
                ' A record whose written-warning field is ALDI gives a line like "year -  YAZILI
                ' UYARI - warning date - Madde: 5 (rule text)", with rule 5 looked up in
                ' cezamaddeleri. A record with no warning but a non-empty verilenceza gives "year
                ' - penalty - Madde: n (text)". Any other record adds nothing.
                If rs0.Fields("yaziliuyari").Value & "" = "ALDI" Then
                    If ÖgrencininAldigiCezalar = "" Then
                        ÖgrencininAldigiCezalar = rs0.Fields("ögretimyılı").Value & " - " &
                        " YAZILI UYARI - " &
                        rs0.Fields("yaziliuyaritarihi").Value & " - " &
                        "Madde: " & rs0.Fields("yaziliuyarimadde").Value &
                        " (" & CezaMaddeAçıklaması(rs0.Fields("yaziliuyarimadde").Value & "") & ")"
                    Else
                        ÖgrencininAldigiCezalar = ÖgrencininAldigiCezalar & vbNewLine &
                        rs0.Fields("ögretimyılı").Value & " - " &
                        " YAZILI UYARI - " &
                        rs0.Fields("yaziliuyaritarihi").Value & " - " &
                        "Madde: " & rs0.Fields("yaziliuyarimadde").Value &
                        " (" & CezaMaddeAçıklaması(rs0.Fields("yaziliuyarimadde").Value & "") & ")"
                    End If
                Else
                    If rs0.Fields("verilenceza").Value & "" <> "" Then
                        If ÖgrencininAldigiCezalar = "" Then
                            ÖgrencininAldigiCezalar = rs0.Fields("ögretimyılı").Value & " - " &
                            rs0.Fields("verilenceza").Value & " - " &
                            "Madde: " & rs0.Fields("yönmaddesi").Value &
                            " (" & CezaMaddeAçıklaması(rs0.Fields("yönmaddesi").Value & "") & ")"
                        Else
                            ÖgrencininAldigiCezalar = ÖgrencininAldigiCezalar & vbNewLine &
                            rs0.Fields("ögretimyılı").Value & " - " &
                            rs0.Fields("verilenceza").Value & " - " &
                            "Madde: " & rs0.Fields("yönmaddesi").Value &
                            " (" & CezaMaddeAçıklaması(rs0.Fields("yönmaddesi").Value & "") & ")"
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
    ''' Returns the açıklama text for a rule number from cezamaddeleri. It returns "" when the rule
    ''' is unknown, and the last row read when there are duplicates.
    ''' </summary>
    Function CezaMaddeAçıklaması(ByVal xMaddeNo As String) As String
        CezaMaddeAçıklaması = ""
        Dim sorgu As String
        sorgu = "Select * from cezamaddeleri where madde='" & Tırnak(xMaddeNo) & "'"
        rs1 = New ADODB.Recordset
        rs1.Open(sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs1.EOF And rs1.BOF Then
        Else
            rs1.MoveFirst()
            Do While rs1.EOF = False
                CezaMaddeAçıklaması = rs1.Fields("açıklama").Value & ""
                rs1.MoveNext()
            Loop
        End If
        rs1.Close()
        rs1 = Nothing
    End Function

    ''' <summary>
    ''' Adds a student typed in by name to the list, for filling in by hand. Nothing is written to
    ''' the database until BtnKaydet.
    ''' </summary>
    Private Sub BtnYeniÖgrenci_Click(sender As Object, e As EventArgs) Handles BtnYeniÖgrenci.Click
        Dim xAdSoyad As String
        xAdSoyad = InputBox("Öğrencinin Adını soyadını girin:", "Bilgi")
        ' InputBox returns "" both for Cancel and for an empty entry, and either one ends the
        ' handler.
        If xAdSoyad = "" Then Exit Sub
        With GridÖgrenciler
            For Each sira As DataGridViewRow In .Rows
                ' The duplicate check compares names exactly against column 1, so names differing
                ' only in case or spacing are treated as different students.
                If xAdSoyad = sira.Cells(1).Value.ToString Then
                    MessageBox.Show("Bu öğrenci bu olayda Kayıtlı. " & vbNewLine & vbNewLine & "Öğrenci: " & xAdSoyad)
                    Exit Sub
                End If
            Next
            Dim sayi As Integer = .Rows.Count + 1
            Dim sp() As String = {sayi.ToString}
            .Rows.Add(sp)
            .Rows(sayi - 1).Cells(1).Value = xAdSoyad
            .CurrentCell = .Rows(sayi - 1).Cells(1)
            ' Clearing Okul makes BtnKaydet write OkulAdı as the school of this student.
            Okul = ""
            ÖgrenciOkulAdı = OkulAdı
            ÖgrenciBilgiYükleGrid(xAdSoyad, "")
            ÖgrenciAdı = xAdSoyad
            ' Save is enabled here because ÖgrenciBilgiYükleGrid saw ÖgrenciAdı before it was set
            ' to the new name on the line above.
            BtnKaydet.Enabled = True
        End With
    End Sub

    ''' <summary>
    ''' Saves the selected student from the detail grid. The school number in row 2 and the role in
    ''' row 0 are required. The Ögrenciler row is made and updated first, then the incident link,
    ''' and then the list is reloaded.
    ''' </summary>
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click

        With GridÖgrenciler
            ÖgrenciAdı = .Rows(.CurrentCell.RowIndex).Cells(1).Value & ""
            ResimYolu = .Rows(.CurrentCell.RowIndex).Cells(2).Value & ""
            ' The school number is part of every key used below, so without it the Ögrenciler and
            ' OlayÖgrenciler rows could not be found again.
            OkulNo = GridÖgrenciBilgileri.Rows(2).Cells(1).Value & ""
            If OkulNo = "" Then
                MsgBox("Öğrencinin okul numarasını giriniz.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "UYARI")
                Exit Sub
            Else
                If GridÖgrenciBilgileri.Rows(0).Cells(1).Value & "" = "" Then
                    MsgBox("Öğrencinin olaydaki durumunu giriniz.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "UYARI")
                    Exit Sub
                End If

                ' An empty Okul, as left by BtnYeniÖgrenci, falls back to OkulAdı.
                If Okul = "" Then Okul = OkulAdı
                ' YeniÖgrenciEkle must run before ÖgrenciBilgiGüncelle, because the UPDATE only
                ' changes a row that already has this name, number and year.
                YeniÖgrenciEkle(ÖgrenciAdı, OkulNo)
                ÖgrenciBilgiGüncelle(ÖgrenciAdı, OkulNo)
                ÖgrenciOlayKaydet(ÖgrenciAdı, OkulNo, OlayKodu, OlayAdı)
                MsgBox("Kayıt tamamlandı.", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "BİLGİ")
                ' Reloading moves the list's current cell back to the first row, so the saved
                ' student is selected and shown again.
                Dim kayıtAdı As String = ÖgrenciAdı
                OlayÖgrenciYükle(OlayKodu)
                For Each r As DataGridViewRow In .Rows
                    If r.Cells(1).Value & "" = kayıtAdı Then .CurrentCell = r.Cells(1) : ÖgrenciAdı = kayıtAdı : ResimYolu = r.Cells(2).Value & ""
                Next
                ÖgrenciBilgiYükleGrid(ÖgrenciAdı, ResimYolu)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Writes the link between a student and an incident, keyed on name, school number, incident
    ''' code and year. A new link is inserted. An existing link is overwritten only after the user
    ''' answers Yes, and No leaves it unchanged.
    ''' </summary>
    Public Sub ÖgrenciOlayKaydet(ByVal xAdSoyad As String, ByVal xOkulNo As String, ByVal xOlayKodu As String, ByVal xOlayAdı As String)
        Dim sorgu As String = "Select * from OlayÖgrenciler where adsoyad='" & Tırnak(xAdSoyad) & "' and okulno='" & Tırnak(xOkulNo) & "' and olaykodu='" & Tırnak(xOlayKodu) & "' and ögretimyılı='" & Tırnak(ÖgretimYılı) & "'"
        rs = New ADODB.Recordset
        rs.Open(sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
            ' Only rows 0 to 5 and row 7 of the detail grid are copied into the link row; the
            ' other answers live in Ögrenciler alone.
            rs.AddNew()
            rs.Fields("okul").Value = Okul      'Okul : Ögrenciler tablosundan geliyor
            rs.Fields("ögretimyılı").Value = ÖgretimYılı
            rs.Fields("olaykodu").Value = TXTolaykodu.Text & ""
            ' olaykodu comes from TXTolaykodu rather than xOlayKodu.
            rs.Fields("olayadı").Value = xOlayAdı
            rs.Fields("adsoyad").Value = xAdSoyad
            rs.Fields("durumu").Value = GridÖgrenciBilgileri.Rows(0).Cells(1).Value & ""
            rs.Fields("tcno").Value = GridÖgrenciBilgileri.Rows(1).Cells(1).Value & ""
            rs.Fields("okulno").Value = GridÖgrenciBilgileri.Rows(2).Cells(1).Value & ""
            rs.Fields("sınıf").Value = GridÖgrenciBilgileri.Rows(3).Cells(1).Value & ""
            rs.Fields("dogumtarihi").Value = GridÖgrenciBilgileri.Rows(4).Cells(1).Value & ""
            rs.Fields("dogumyeri").Value = GridÖgrenciBilgileri.Rows(5).Cells(1).Value & ""
            rs.Fields("veliadı").Value = GridÖgrenciBilgileri.Rows(7).Cells(1).Value & ""
            rs.Update()
        Else
            ' The year is not rewritten on update, because it is part of the lookup that found
            ' this row.
            If MsgBox("Bu olayda " & xOkulNo & " - " & xAdSoyad & " adlı bir öğrenci kayıtlı. DEĞİŞTİRİLSİN Mİ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "UYARI") = MsgBoxResult.Yes Then
                rs.Fields("okul").Value = Okul
                rs.Fields("olaykodu").Value = TXTolaykodu.Text & ""
                rs.Fields("olayadı").Value = xOlayAdı
                rs.Fields("adsoyad").Value = xAdSoyad
                rs.Fields("durumu").Value = GridÖgrenciBilgileri.Rows(0).Cells(1).Value & ""
                rs.Fields("tcno").Value = GridÖgrenciBilgileri.Rows(1).Cells(1).Value & ""
                rs.Fields("okulno").Value = GridÖgrenciBilgileri.Rows(2).Cells(1).Value & ""
                rs.Fields("sınıf").Value = GridÖgrenciBilgileri.Rows(3).Cells(1).Value & ""
                rs.Fields("dogumtarihi").Value = GridÖgrenciBilgileri.Rows(4).Cells(1).Value & ""
                rs.Fields("dogumyeri").Value = GridÖgrenciBilgileri.Rows(5).Cells(1).Value & ""
                rs.Fields("veliadı").Value = GridÖgrenciBilgileri.Rows(7).Cells(1).Value & ""
                rs.Update()
            End If
        End If
        rs.Close()
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Inserts a minimal Ögrenciler row with school, number, name and year when none matches. An
    ''' existing row is left for ÖgrenciBilgiGüncelle to update.
    ''' </summary>
    Sub YeniÖgrenciEkle(ByVal xAdSoyad As String, ByVal xOkulNo As String)
        'öğrenciler tablosunda kayıtlı değilse yeni öğrenci olarak ekle
        Dim Sorgu As String
        Sorgu = "select * from ögrenciler where okulno='" & Tırnak(xOkulNo) & "' and adsoyad='" & Tırnak(xAdSoyad) & "' and ögretimyılı='" & Tırnak(ÖgretimYılı) & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
            rs0.AddNew()
            rs0.Fields("okul").Value = Okul
            rs0.Fields("okulno").Value = xOkulNo
            rs0.Fields("adsoyad").Value = xAdSoyad
            rs0.Fields("ögretimyılı").Value = ÖgretimYılı
            rs0.Update()
        End If
        rs0.Close()
        rs0 = Nothing
    End Sub

    ''' <summary>
    ''' Writes every answer in rows 1 to 20 to the Ögrenciler row matched by name, school number and
    ''' year. Row 0, the incident role, is not stored here.
    ''' </summary>
    Sub ÖgrenciBilgiGüncelle(ByVal xAdSoyad As String, ByVal xOkulNo As String)

        ' Each value goes through Tırnak so quotes inside answers do not end the SQL string. The
        ' new okulno comes from row 2, which is also where BtnKaydet took xOkulNo, so the key
        ' stays the same.
        Dim Sorgu As String = "update Ögrenciler set adsoyad='" & Tırnak(xAdSoyad) & "', tcno='" & Tırnak(GridÖgrenciBilgileri.Rows(1).Cells(1).Value & "") & "', okulno='" & Tırnak(GridÖgrenciBilgileri.Rows(2).Cells(1).Value & "") & "', sınıf='" & Tırnak(GridÖgrenciBilgileri.Rows(3).Cells(1).Value & "") & "', dogumtarihi='" & Tırnak(GridÖgrenciBilgileri.Rows(4).Cells(1).Value & "") & "', dogumyeri='" & Tırnak(GridÖgrenciBilgileri.Rows(5).Cells(1).Value & "") & "', babaadı='" & Tırnak(GridÖgrenciBilgileri.Rows(6).Cells(1).Value & "") & "', veliadı='" & Tırnak(GridÖgrenciBilgileri.Rows(7).Cells(1).Value & "") & "', velitelno='" & Tırnak(GridÖgrenciBilgileri.Rows(8).Cells(1).Value & "") & "', veliadres='" & Tırnak(GridÖgrenciBilgileri.Rows(9).Cells(1).Value & "") & "', gündüzlü='" & Tırnak(GridÖgrenciBilgileri.Rows(10).Cells(1).Value & "") & "', basaridurumu='" & Tırnak(GridÖgrenciBilgileri.Rows(11).Cells(1).Value & "") & "', saglıkdurumu='" & Tırnak(GridÖgrenciBilgileri.Rows(12).Cells(1).Value & "") & "', ekonomikdurum='" & Tırnak(GridÖgrenciBilgileri.Rows(13).Cells(1).Value & "") & "', nerdekalıyor='" & Tırnak(GridÖgrenciBilgileri.Rows(14).Cells(1).Value & "") & "', annebabasag='" & Tırnak(GridÖgrenciBilgileri.Rows(15).Cells(1).Value & "") & "', annebabaöz='" & Tırnak(GridÖgrenciBilgileri.Rows(16).Cells(1).Value & "") & "', nerdeokuyor='" & Tırnak(GridÖgrenciBilgileri.Rows(17).Cells(1).Value & "") & "', büyüdügücevre='" & Tırnak(GridÖgrenciBilgileri.Rows(18).Cells(1).Value & "") & "', cezaaldımı='" & Tırnak(GridÖgrenciBilgileri.Rows(19).Cells(1).Value & "") & "', davranışpuanı='" & Tırnak(GridÖgrenciBilgileri.Rows(20).Cells(1).Value & "") & "' where adsoyad='" & Tırnak(xAdSoyad) & "' and okulno='" & Tırnak(xOkulNo) & "' and ögretimyılı='" & Tırnak(ÖgretimYılı) & "'"
        rs0 = New ADODB.Recordset
        ' The UPDATE is run through Recordset.Open, which executes the statement; it returns no
        ' rows to read.
        rs0.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
    End Sub

    ''' <summary>
    ''' Removes the selected student from the current incident after confirmation, then reloads the
    ''' list. The student's Ögrenciler row is kept.
    ''' </summary>
    Private Sub BtnÖgrenciSil_Click(sender As Object, e As EventArgs) Handles BtnÖgrenciSil.Click
        ÖgrenciAdı = GridÖgrenciler.Rows(GridÖgrenciler.CurrentCell.RowIndex).Cells(1).Value.ToString
        If MsgBox(ÖgrenciAdı & " adlı öğrenci " & OlayKodu & "-" & OlayAdı & " olayından silinecek. Emin misiniz?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SİLME İŞLEMİNİ ONAYLA") = MsgBoxResult.Yes Then
            OlayÖgrenciSil(OlayKodu, ÖgrenciAdı)
            OlayÖgrenciYükle(OlayKodu)
        End If
    End Sub

    ''' <summary>
    ''' Deletes every link of that name to the incident in the current year, whatever the school
    ''' number.
    ''' </summary>
    Sub OlayÖgrenciSil(ByVal xOlaykodu As String, ByVal xAdSoyad As String)
        Dim sorgu As String
        sorgu = "delete from olayögrenciler where olaykodu='" & Tırnak(xOlaykodu) & "' and adsoyad='" & Tırnak(xAdSoyad) & "' and ögretimyılı='" & Tırnak(ÖgretimYılı) & "'"
        rs1 = New ADODB.Recordset
        rs1.Open(sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
    End Sub

    ''' <summary>
    ''' Lets the user pick an existing student in Frm04OgrenciAl. Only an OK result copies the
    ''' chosen values into the class fields and adds the student to the list.
    ''' </summary>
    Private Sub BtnÖgrAl_Click(sender As Object, e As EventArgs) Handles BtnÖgrAl.Click
        Dim Frm As Frm04OgrenciAl
        Frm = New Frm04OgrenciAl

        Dim result As DialogResult = Frm.ShowDialog()
        If result = DialogResult.OK Then
            Okul = Frm.FrmOkulAdı
            ÖgrenciAdı = Frm.FrmÖgrenciAdı
            OkulNo = Frm.FrmOkulNo
            TCNo = Frm.FrmTCNo
            Sınıf = Frm.FrmSınıf
            ÖgrenciBilgiYükle2(Frm.FrmÖgrenciAdı, Frm.FrmOkulNo)
        End If
    End Sub

    ''' <summary>
    ''' Adds a picked student to the list and fills the grid from the Ögrenciler row matched by
    ''' name, school number and year. It does not save anything.
    ''' </summary>
    Sub ÖgrenciBilgiYükle2(ByVal xAdSoyad As String, ByVal xOkulNo As String)
        ' The grid is cleared before the duplicate check, so a rejected duplicate leaves the
        ' detail grid empty.
        GridÖgrenciBilgiTemizle()
        Dim xResimYolu As String = ResimYoluAl(xAdSoyad)
        With GridÖgrenciler
            For Each sira As DataGridViewRow In .Rows
                If xAdSoyad = sira.Cells(1).Value.ToString Then
                    MessageBox.Show("Bu öğrenci bu olayda Kayıtlı. " & vbNewLine & vbNewLine & "Öğrenci: " & xAdSoyad)
                    Exit Sub
                End If
            Next
            Dim sayi As Integer = .Rows.Count + 1
            Dim sp() As String = {sayi.ToString}
            .Rows.Add(sp)
            .Rows(sayi - 1).Cells(1).Value = xAdSoyad
            .Rows(sayi - 1).Cells(2).Value = xResimYolu
            .CurrentCell = .Rows(sayi - 1).Cells(1)
        End With

        Dim Sorgu As String = "Select * from Ögrenciler where adsoyad='" & Tırnak(xAdSoyad) & "' and okulno='" & Tırnak(xOkulNo) & "' and ögretimyılı='" & Tırnak(ÖgretimYılı) & "'"
        rs = New ADODB.Recordset
        rs.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            ÖgrenciOkulAdı = rs.Fields("okul").Value & ""
            With GridÖgrenciBilgileri
                ' A picked student is given the first role of the row-0 drop-down by default, and
                ' the user can change it before saving.
                .Rows(0).Cells(1).Value = "SUÇLANAN ÖĞRENCİ"
                .Rows(1).Cells(1).Value = rs.Fields("tcno").Value & ""
                .Rows(2).Cells(1).Value = rs.Fields("okulno").Value & ""
                .Rows(3).Cells(1).Value = rs.Fields("sınıf").Value & ""
                .Rows(4).Cells(1).Value = rs.Fields("dogumtarihi").Value & ""
                .Rows(5).Cells(1).Value = rs.Fields("dogumyeri").Value & ""
                .Rows(6).Cells(1).Value = rs.Fields("babaadı").Value & ""
                .Rows(7).Cells(1).Value = rs.Fields("veliadı").Value & ""
                .Rows(8).Cells(1).Value = rs.Fields("velitelno").Value & ""
                .Rows(9).Cells(1).Value = rs.Fields("veliadres").Value & ""
                .Rows(10).Cells(1).Value = rs.Fields("gündüzlü").Value & ""
                .Rows(11).Cells(1).Value = rs.Fields("basaridurumu").Value & ""
                .Rows(12).Cells(1).Value = rs.Fields("saglıkdurumu").Value & ""
                .Rows(13).Cells(1).Value = rs.Fields("ekonomikdurum").Value & ""
                .Rows(14).Cells(1).Value = rs.Fields("nerdekalıyor").Value & ""
                .Rows(15).Cells(1).Value = rs.Fields("annebabasag").Value & ""
                .Rows(16).Cells(1).Value = rs.Fields("annebabaöz").Value & ""
                .Rows(17).Cells(1).Value = rs.Fields("nerdeokuyor").Value & ""
                .Rows(18).Cells(1).Value = rs.Fields("büyüdügücevre").Value & ""
                .Rows(19).Cells(1).Value = rs.Fields("cezaaldımı").Value & ""
                .Rows(20).Cells(1).Value = rs.Fields("davranışpuanı").Value & ""
                ' As in ÖgrenciBilgiYükleGrid, an empty penalty answer is rebuilt from the
                ' incident history, here using the picked school number.
                If .Rows(19).Cells(1).Value = "" Then
                    .Rows(19).Cells(1).Value = ÖgrencininAldigiCezalar(xOkulNo, xAdSoyad)
                End If
            End With

            LBLögrenci.Text = xAdSoyad
            If System.IO.File.Exists(xResimYolu) Then
                Dim photoPath As String = xResimYolu
                Using stream As New FileStream(photoPath, FileMode.Open, FileAccess.Read)
                    Using img As System.Drawing.Image = System.Drawing.Image.FromStream(stream)
                        image1.Image = New System.Drawing.Bitmap(img)
                    End Using
                End Using
            Else
            End If

        End If
        rs.Close()
        rs = Nothing
        ' The buttons are enabled whenever a name was picked, even when no Ögrenciler row matched
        ' and the grid stayed empty.
        If xAdSoyad <> "" Then
            BtnYeniÖgrenci.Enabled = True
            BtnKaydet.Enabled = True
            BtnÖgrenciSil.Enabled = True
        End If
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub GroupBox5_Enter(sender As Object, e As EventArgs)

    End Sub

    Private Sub GridÖgrenciler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellContentClick

    End Sub

    ''' <summary>
    ''' Shows the student of the current row on any click in the list. The row is read from
    ''' CurrentCell rather than from the event arguments.
    ''' </summary>
    Private Sub GridÖgrenciler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellClick
        With GridÖgrenciler
            If .Rows.Count > 0 Then
            Else
                Exit Sub
            End If
            ÖgrenciAdı = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            ' Rows added by BtnYeniÖgrenci have no path in column 2. ResimYolu is then Nothing,
            ' File.Exists returns False, and no photo is shown.
            ResimYolu = .Rows(.CurrentCell.RowIndex).Cells(2).Value
            ÖgrenciBilgiYükleGrid(ÖgrenciAdı, ResimYolu)
        End With
    End Sub

    ''' <summary>
    ''' With full-row selection, a selected column header would be drawn highlighted; giving it the
    ''' normal header background keeps headers looking unselected.
    ''' </summary>
    Private Sub GridÖgrenciler_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridÖgrenciler.ColumnStateChanged
        Dim dgv As DataGridView = CType(sender, DataGridView)
        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    ''' <summary>
    ''' Combo cells change their value only when the edit is committed. Committing on every dirty
    ''' change makes a drop-down choice reach Cells(1).Value at once, so saving or printing right
    ''' after picking sees it.
    ''' </summary>
    Private Sub GridÖgrenciBilgileri_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles GridÖgrenciBilgileri.CurrentCellDirtyStateChanged
        'Hücre değiştirildiyse (kirli ise) değişikliği hemen işle
        If GridÖgrenciBilgileri.IsCurrentCellDirty Then
            ' değişiklikleri değerlendirin
            GridÖgrenciBilgileri.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub


    ''' <summary>
    ''' Hides the grid's default error dialog, for example when a combo cell holds a value that is
    ''' not in its items.
    ''' </summary>
    Private Sub GridÖgrenciBilgileri_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles GridÖgrenciBilgileri.DataError
        e.ThrowException = False
    End Sub

    ''' <summary>
    ''' When DemoBoolean is False, the about form is shown and no PDF is made.
    ''' </summary>
    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        If DemoBoolean = False Then
            Dim frm As New Frm17Hakkinda
            frm.ShowDialog() : Exit Sub
        End If
        Yazdir()
    End Sub

    ''' <summary>
    ''' Writes the detail grid to a one-page A4 form PDF in the startup folder and opens it. The
    ''' form has a title, a school and year header, a 25-row question table and a signature block.
    ''' </summary>
    Sub Yazdir()
        Me.Cursor = Cursors.WaitCursor
        Dim sayi As Integer = 0
        Dim xPdfDosyaAdı As String = "Ögrenci-bilgi-formu"
        Dim xPdfDosyaYolu As String
        Dim XR As Integer
        Dim Hata As Integer
        ' Finds a file name to write. It starts with Ögrenci-bilgi-formu0.pdf, and if that file
        ' exists it stops the process AçıkBelge returns for it and deletes it. Any failure moves
        ' on to the next number, so with file 0 locked and no file 1, the form is written to
        ' Ögrenci-bilgi-formu1.pdf.
        Do 'ÖNCE PDF DOSYASINI SİL
            Hata = 10
            xPdfDosyaYolu = Application.StartupPath & "\" & xPdfDosyaAdı & sayi & ".pdf"
            Try
                If System.IO.File.Exists(xPdfDosyaYolu) = True Then
                    Dim proc1 As System.Diagnostics.Process = AçıkBelge(xPdfDosyaYolu)
                    proc1.Kill()
                    System.IO.File.Delete(xPdfDosyaYolu)
                End If
            Catch ex As Exception
                sayi = sayi + 1 : Continue Do
            End Try : Exit Do
        Loop

        XR = 6
        Dim doc As New Document(PageSize.A4, 30, 20, 20, 20)
        ' The chosen file either did not exist or was just deleted, so OpenOrCreate starts from an
        ' empty file.
        PdfWriter.GetInstance(doc, New FileStream(xPdfDosyaYolu.ToString(), FileMode.OpenOrCreate))
        ' Tahoma is embedded with IDENTITY_H encoding so Turkish letters such as ğ, ş and İ appear
        ' correctly in the PDF.
        Dim baseTahoma As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf",
                                                       BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        '--------------------------------------------------------------------------------------------
        Dim fntBaligdr As Font = New Font(baseTahoma, 16, iTextSharp.text.Font.BOLD)
        Dim fntHead1 As Font = New Font(baseTahoma, 11, iTextSharp.text.Font.BOLD)
        Dim fntHead2 As Font = New Font(baseTahoma, 10, iTextSharp.text.Font.BOLD)
        Dim fntHead3 As Font = New Font(baseTahoma, 9, iTextSharp.text.Font.BOLD)
        Dim fntHead4 As Font = New Font(baseTahoma, 8, iTextSharp.text.Font.BOLD)
        '---------------------------------------------------------------------------------------------
        Dim fntT1 As Font = New Font(baseTahoma, 11, iTextSharp.text.Font.NORMAL)
        Dim fntT2 As Font = New Font(baseTahoma, 10, iTextSharp.text.Font.NORMAL)
        Dim fntT3 As Font = New Font(baseTahoma, 9, iTextSharp.text.Font.NORMAL)
        Dim fntT4 As Font = New Font(baseTahoma, 8, iTextSharp.text.Font.NORMAL)

        Dim basliq As String
        If Not doc.IsOpen Then doc.Open()
        Dim EnMaxSatir As Integer = 120
        '---------------------------------------------------------------------------------
        Dim metinkutusu1 As PdfPTable = New PdfPTable(1)
        metinkutusu1.SpacingAfter = 5
        ' A4 is 595 points wide, so with 30 and 20 point margins every table spans 545 points.
        metinkutusu1.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        metinkutusu1.LockedWidth = True
        Dim col1width() As Single = {1}
        metinkutusu1.SetWidths(col1width)
        '---------------------------------------------------------------------------------------------------------
        basliq = "Ö Ğ R E N C İ   B İ L G İ   F O R M U"
        Dim cell As PdfPCell = New PdfPCell(New Phrase(basliq, fntBaligdr))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cell.BorderWidth = 0
        cell.MinimumHeight = 25
        metinkutusu1.AddCell(cell)
        doc.Add(metinkutusu1)

        '-------------------------BAŞLIK SONU TABLO 1-----------------------------------------------------------------------
        Dim metinkutusu2 As PdfPTable = New PdfPTable(2)
        metinkutusu2.SpacingAfter = 5
        metinkutusu2.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        metinkutusu2.LockedWidth = True
        ' Weights 1 and 5 split the 545 points into about 91 for the label and 454 for the value.
        Dim col2width() As Single = {1, 5}
        metinkutusu2.SetWidths(col2width)
        '---------------------------------------------------------------------------------
        '---------------------------------------------------------------------------------------------------------
        basliq = "OKUL ADI"
        cell = New PdfPCell(New Phrase(basliq, fntT2))
        cell.VerticalAlignment = PdfPCell.ALIGN_TOP
        cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        cell.BorderWidth = 0
        cell.MinimumHeight = 15
        metinkutusu2.AddCell(cell)
        basliq = ": " & ÖgrenciOkulAdı
        cell = New PdfPCell(New Phrase(basliq, fntHead2))
        cell.VerticalAlignment = PdfPCell.ALIGN_TOP
        cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        cell.BorderWidth = 0
        cell.MinimumHeight = 15
        metinkutusu2.AddCell(cell)
        '-----------
        basliq = "ÖĞRETİM YILI"
        cell = New PdfPCell(New Phrase(basliq, fntT2))
        cell.VerticalAlignment = PdfPCell.ALIGN_TOP
        cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        cell.BorderWidth = 0
        cell.MinimumHeight = 15
        metinkutusu2.AddCell(cell)
        basliq = ": " & ÖgretimYılı
        cell = New PdfPCell(New Phrase(basliq, fntHead2))
        cell.VerticalAlignment = PdfPCell.ALIGN_TOP
        cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        cell.BorderWidth = 0
        cell.MinimumHeight = 15
        metinkutusu2.AddCell(cell)
        '-----------
        doc.Add(metinkutusu2)
        '-----------------------------------------------------------------------------------------------------------

        Dim metinkutusu5 As PdfPTable = New PdfPTable(3)
        metinkutusu5.SpacingAfter = 5
        metinkutusu5.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        metinkutusu5.LockedWidth = True
        ' Weights 10, 1 and 30 give the question, colon and answer columns about 133, 13 and 399
        ' points.
        Dim col5width() As Single = {10, 1, 30}
        metinkutusu5.SetWidths(col5width)
        '---------------------------------------------------------------------------------
        Dim TabloSatır As String = ""
        With GridÖgrenciBilgileri
            ' The printed table has 25 rows: 0 to 20 mirror the detail grid, and 21 to 24 are
            ' extra questions with blank answers to be filled on paper.
            For z As Integer = 0 To 24
                If z = 0 Then TabloSatır = "Adı Soyadı"
                If z = 1 Then TabloSatır = "TC NO"
                If z = 2 Then TabloSatır = "Okul NO"
                If z = 3 Then TabloSatır = "Sınıfı"
                If z = 4 Then TabloSatır = "Doğum Tarihi"
                If z = 5 Then TabloSatır = "Doğum Yeri"
                If z = 6 Then TabloSatır = "Baba Adı"
                If z = 7 Then TabloSatır = "Veli Adı Soyadı"
                If z = 8 Then TabloSatır = "Veli Telefon No"
                If z = 9 Then TabloSatır = "Ailesinin / velisinin oturduğu yer ve açık adresi"
                If z = 10 Then TabloSatır = "Paralı / parasız yatılı / gündüzlü olduğu"
                If z = 11 Then TabloSatır = "Başarı durumu"
                If z = 12 Then TabloSatır = "Sağlık durumu"
                If z = 13 Then TabloSatır = "Ailesinin ekonomik durumu"
                If z = 14 Then TabloSatır = "Ailesi ile birlikte oturup oturmadığı"
                If z = 15 Then TabloSatır = "Anne-babanın sağ olup olmadığı"
                If z = 16 Then TabloSatır = "Anne-babanın öz olup olmadığı"
                If z = 17 Then TabloSatır = "Ailesinin yanında okuyup okumadığı"
                If z = 18 Then TabloSatır = "Büyüyüp yetiştiği çevre"
                If z = 19 Then TabloSatır = "Şimdiye kadar aldığı cezalar ve genel durumu"
                If z = 20 Then TabloSatır = "Davranış Puanı"
                If z = 21 Then TabloSatır = "Özürlü - Özürsüz Toplam Devamsızlığı kaç gün?"
                If z = 22 Then TabloSatır = "Okuldaki öğretmen ve arkadaşlarına karşı davranışları nasıldır?"
                If z = 23 Then TabloSatır = "Kardeş Sayısı"
                If z = 24 Then TabloSatır = "Okuyan kardeş sayısı kaç?"

                cell = New PdfPCell(New Phrase(TabloSatır, fntT4))
                cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                cell.BorderWidth = 0.2
                cell.BorderWidthRight = 0
                ' The address, penalty and behaviour rows get 60 points of height for long or
                ' handwritten answers; the others get 18.
                If z = 9 Or z = 19 Or z = 22 Then
                    cell.MinimumHeight = 60
                Else
                    cell.MinimumHeight = 18
                End If
                metinkutusu5.AddCell(cell)

                cell = New PdfPCell(New Phrase(":", fntT4))
                cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                cell.BorderWidth = 0.2
                ' The label cell has no right border, the colon cell no side borders and the
                ' answer cell no left border, so the three cells read as one boxed line.
                cell.BorderWidthRight = 0
                cell.BorderWidthLeft = 0
                metinkutusu5.AddCell(cell)

                ' Only rows 0 to 20 exist in the grid; from row 21 on, the answer is left blank.
                If z <= .Rows.Count - 1 Then
                    TabloSatır = .Rows(z).Cells(1).Value
                Else
                    TabloSatır = ""
                End If
                ' Grid row 0 holds the incident role, but the form's first line is the student
                ' name, so the role is not printed.
                If z = 0 Then
                    TabloSatır = ÖgrenciAdı
                End If
                cell = New PdfPCell(New Phrase(TabloSatır, fntHead4))
                cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                cell.BorderWidth = 0.2
                cell.BorderWidthLeft = 0
                metinkutusu5.AddCell(cell)
            Next
        End With
        doc.Add(metinkutusu5)
        '-------------------------------------------------------------------------
        Dim metinkutusu6 As PdfPTable = New PdfPTable(3)
        metinkutusu6.SpacingAfter = 5
        metinkutusu6.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        metinkutusu6.LockedWidth = True
        ' Three equal columns; the signature text sits in the third, right-hand one, and the first
        ' cell's 30-point height sets the space above it.
        Dim col6width() As Single = {1, 1, 1}
        metinkutusu6.SetWidths(col6width)
        basliq = ""
        cell = New PdfPCell(New Phrase(basliq, fntT4))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cell.BorderWidth = 0
        cell.MinimumHeight = 30
        metinkutusu6.AddCell(cell)
        basliq = ""
        cell = New PdfPCell(New Phrase(basliq, fntT4))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cell.BorderWidth = 0
        metinkutusu6.AddCell(cell)
        basliq = "Formu Dolduran Kişinin" & vbNewLine &
                  "Adı Soyadı / Ünvanı / İmzası" & vbNewLine &
                  "............................." & vbNewLine &
                  "............................."
        cell = New PdfPCell(New Phrase(basliq, fntT4))
        cell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cell.BorderWidth = 0
        metinkutusu6.AddCell(cell)

        doc.Add(metinkutusu6)
        doc.Close()

        ' When DemoBoolean is False, the finished PDF is copied to DİSİPLİNdemorapor.pdf with
        ' img.jpg drawn under each page. Without img.jpg, a message is shown and the generated
        ' form is deleted.
        If DemoBoolean = False Then
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim word As Image = Nothing
            Dim canvas As PdfContentByte = Nothing
            Dim rect As Rectangle = Nothing
            Dim toplamsayfa As Integer = 0
            Dim xlogo As String = Application.StartupPath & "\img.jpg"
            Dim demopdfdosyaadı As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"
            reader = New PdfReader(xPdfDosyaYolu)
            rect = reader.GetPageSizeWithRotation(1)
            stamper = New PdfStamper(reader, New FileStream(demopdfdosyaadı, FileMode.Create))
            If Not System.IO.File.Exists(xlogo) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If System.IO.File.Exists(xPdfDosyaYolu) Then System.IO.File.Delete(xPdfDosyaYolu)
            Else
                word = Image.GetInstance(xlogo)
                Dim newWidth As Single
                Dim newHeight As Single
                ' An image larger than the page is scaled to fit and then centred. For a 595x842
                ' page and a 300x200 image, no scaling happens and it is placed at 147.5, 321.
                If word.Width > rect.Width OrElse word.Height > rect.Height Then
                    word.ScaleToFit(rect.Width, rect.Height)
                    newWidth = (rect.Width - word.ScaledWidth) / 2
                    newHeight = (rect.Height - word.ScaledHeight) / 2
                Else
                    newWidth = (rect.Width - word.Width) / 2
                    newHeight = (rect.Height - word.Height) / 2
                End If
                word.SetAbsolutePosition(newWidth, newHeight)
                toplamsayfa = reader.NumberOfPages
                For i As Integer = 1 To toplamsayfa
                    canvas = stamper.GetUnderContent(i)   'YAZININ ALTINDA KALMASI İÇİN
                    canvas.AddImage(word)
                Next
                stamper.Close()
                reader.Close()
                ' Only the stamped copy is kept and opened; the plain form is deleted.
                If System.IO.File.Exists(xPdfDosyaYolu) = True Then System.IO.File.Delete(xPdfDosyaYolu)
                BelgeAç(demopdfdosyaadı)
            End If
        Else
            ' In the other case the plain form is opened directly.
            BelgeAç(xPdfDosyaYolu)
        End If

        Hata = 100
        Me.Cursor = Cursors.Default
    End Sub

End Class
