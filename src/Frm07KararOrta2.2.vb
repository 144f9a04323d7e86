' Builds a decision record for a student incident as a fixed 17-row, two-column grid, with labels
' in column 0 and values in column 1, and keeps two buttons and a date picker laid over the first
' two value cells. On load the form sizes itself from the primary screen and stops if ÖgretimYılı
' is empty after KurumBilgiAl runs. Otherwise it fills CMB3 with penalty articles and ComboOlaylar
' with incidents, then builds the grid. Clicks on some value cells turn them into combo-box cells,
' and a new article in row 12 is looked up to fill rows 13 and 14. All queries share conn and the
' module-level recordsets rs and rs1, and filter on ÖgretimYılı or OkulTürü.
Imports System.ComponentModel
Partial Public Class Frm07KararOrta2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Ctrl+Enter in a text cell under edit puts a line break at the caret instead of letting the
    ''' grid take the key. Returning True consumes the key; every other key, and any non-text
    ''' editor, goes to the base handler.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If keyData = (Keys.Control Or Keys.Enter) Then
            If GridÖgrenciBilgileri.IsCurrentCellInEditMode Then
                If TypeOf GridÖgrenciBilgileri.EditingControl Is DataGridViewTextBoxEditingControl Then
                    Dim tb As DataGridViewTextBoxEditingControl = DirectCast(GridÖgrenciBilgileri.EditingControl, DataGridViewTextBoxEditingControl)
                    Dim index As Integer = tb.SelectionStart
                    ' Replacing Text resets the selection, so the caret is put back just after the
                    ' inserted break. For example, a caret at 5 with a two-character newline ends
                    ' at 7.
                    tb.Text = tb.Text.Insert(index, Environment.NewLine)
                    tb.SelectionStart = index + Environment.NewLine.Length
                    ' Grows the row at once so the new line is visible while still editing.
                    GridÖgrenciBilgileri.AutoResizeRow(GridÖgrenciBilgileri.CurrentCell.RowIndex, DataGridViewAutoSizeRowMode.AllCells)
                    Return True
                End If
            End If
        End If

        'run parent the method and return based on what it returned
        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    Private Sub Frm07KararOrta2_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = AnaFrm.Icon

        Dim w As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim h As Integer = Screen.PrimaryScreen.Bounds.Height

        ' Clamping to at least 999x600 keeps the form at 666x450 or larger on small screens.
        If w < 999 Then w = 999
        If h < 600 Then h = 600

        ' The divisions are floating-point and are converted back to Integer. On a 1920x1080
        ' screen the form is 1280x810 at (320,135), which centres it horizontally.
        Me.Size = New Size(w - w / 3, h - h / 4)
        Me.Location = New Point(w / 6, h / 8)

        KurumBilgiAl()
        ' The teaching year filters the incident query below, so without it the form closes
        ' instead of loading.
        If ÖgretimYılı = "" Then
            MsgBox("Öğretim yılı girilmemiş. Genel bilgi girişinden öğretim yılını ve " &
                   "diğer bilgileri doldurun.", MsgBoxStyle.Critical, "UYARI")
            ' Close does not leave this method, so it exits here.
            Me.Close()
            Exit Sub
        End If

        ' CMB3 must be filled before any click on row 12, because that row's combo copies its
        ' items.
        CezaMaddeleriYükle()
        GridÖgrenciBilgileriDüzenle()
        ' Places the overlays once the rows exist, so their positions come from real cell
        ' rectangles.
        BtnKararNoTarihDüzenle()
        TxtKararTarihi.Value = Now
        Me.ComboOlaylar.Sorted = False

        OlayYükle()
        Me.BtnKararNoAl.Enabled = False

        ' After OlayYükle's descending sort, index 0 is the entry that sorts highest.
        If ComboOlaylar.Items.Count > 0 Then ComboOlaylar.SelectedIndex = 0
    End Sub
    ''' <summary>
    ''' Rebuilds the 17 rows in a fixed order. Other methods address rows by index (1, 4, 9–16), so
    ''' inserting or reordering labels shifts every one of those references. Rows.Clear makes a
    ''' repeated call rebuild instead of append. The loop runs to 20, but only k from 0 to 16 adds a
    ''' row.
    ''' </summary>
    Public Sub GridÖgrenciBilgileriDüzenle()

        Dim Grid As DataGridView = GridÖgrenciBilgileri
        Grid.Rows.Clear()

        Grid.DefaultCellStyle.WrapMode = DataGridViewTriState.[True] 'wordwrap =true
        Grid.RowTemplate.Height = 25

        For k As Integer = 0 To Grid.ColumnCount - 1
            ' With sorting disabled, a header click can never reorder rows away from the indices
            ' the handlers rely on.
            Grid.Columns(k).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Dim x As Integer = 0
        Dim BaşlıkDizi(0) As String
        BaşlıkDizi(0) = x.ToString
        Dim BaşlıkAdı As String = ""

        For k As Integer = 0 To 20

            If k = 0 Then
                BaşlıkAdı = "KARAR NO: "
                Grid.Rows.Add(BaşlıkAdı, "")
            End If
            If k = 1 Then
                BaşlıkAdı = "KARAR TARİHİ:"
                Grid.Rows.Add(BaşlıkAdı, "")
            End If
            If k = 2 Then
                BaşlıkAdı = "Yaptırımı gerektiren davranışın yapıldığı yer:"
                Grid.Rows.Add(BaşlıkAdı, "")
            End If
            If k = 3 Then
                BaşlıkAdı = "Yaptırımı gerektiren davranışın yapıldığı tarih:"
                Grid.Rows.Add(BaşlıkAdı, "")
            End If
            If k = 4 Then
                BaşlıkAdı = "Yaptırımı gerektiren davranışın çeşidi:"
                Grid.Rows.Add(BaşlıkAdı, "")
            End If
            If k = 5 Then
                BaşlıkAdı = "Yaptırımı gerektiren davranışın nedeni:"
                Grid.Rows.Add(BaşlıkAdı, "")
            End If

            If k = 6 Then
                ' Rows 6 to 8 share a two-line label joined by CR LF, which is why they are
                ' resized to fit below.
                BaşlıkAdı = "OLAYLA İLGİLİ OLARAK" + Chr(13) & Chr(10) +
                            "     a) Yaptırım uygulanacak öğrencinin ifadesinin özeti:"
                Grid.Rows.Add(BaşlıkAdı, "")
            End If

            If k = 7 Then
                BaşlıkAdı = "OLAYLA İLGİLİ OLARAK" + Chr(13) & Chr(10) +
                            "     b) Tanıkların ifadesinin özeti:"
                Grid.Rows.Add(BaşlıkAdı, "")
            End If
            If k = 8 Then
                BaşlıkAdı = "OLAYLA İLGİLİ OLARAK" + Chr(13) & Chr(10) +
                            "     c) Varsa yaptırım gerektiren davranışın tespitine yarayan diğer deliller:"
                Grid.Rows.Add(BaşlıkAdı, "")
            End If

            If k = 9 Then
                BaşlıkAdı = "Yaptırımı Hafifleten Nedenler:"
                Grid.Rows.Add(BaşlıkAdı, "")
            End If

            If k = 10 Then
                BaşlıkAdı = "Yaptırımı Şiddetlendiren Nedenler:"
                Grid.Rows.Add(BaşlıkAdı, "")
            End If

            If k = 11 Then
                BaşlıkAdı = "Öğrenci Davranışlarını Değerlendirme Kurulunun Kanaati :"
                Grid.Rows.Add(BaşlıkAdı, "")
            End If

            If k = 12 Then
                BaşlıkAdı = "Verilen Yaptırım Dayandığı Yönetmelik Maddesi:"
                Grid.Rows.Add(BaşlıkAdı, "")
            End If

            If k = 13 Then
                BaşlıkAdı = "Yönetmelikteki Yatırım Karşılığı:"
                Grid.Rows.Add(BaşlıkAdı, "")
            End If

            If k = 14 Then
                BaşlıkAdı = "Yönetmelik Madde Açıklaması:"
                Grid.Rows.Add(BaşlıkAdı, "")
            End If

            If k = 15 Then
                BaşlıkAdı = "Verilen Yatırımın Çeşidi:"
                Grid.Rows.Add(BaşlıkAdı, "")
            End If

            If k = 16 Then
                BaşlıkAdı = "KURUL KARARI:"
                Grid.Rows.Add(BaşlıkAdı, "")
            End If

        Next k

        ' Row 1's value cell is read-only because TxtKararTarihi sits on top of it and supplies
        ' the date.
        Grid.Rows(0).Height = 40 : Grid.Rows(1).Cells(1).ReadOnly = True

        Grid.Rows(0).Cells(0).Style.Font = New Font(Grid.Font.FontFamily, 11, FontStyle.Bold)
        Grid.Rows(0).Cells(1).Style.Font = New Font(Grid.Font.FontFamily, 11, FontStyle.Bold)

        Grid.Rows(1).Cells(0).Style.Font = New Font(Grid.Font.FontFamily, 11, FontStyle.Bold)

        Grid.Rows(12).Cells(0).Style.Font = New Font(Grid.Font.FontFamily, 8, FontStyle.Bold)
        Grid.Rows(12).Cells(1).Style.Font = New Font(Grid.Font.FontFamily, 8, FontStyle.Bold)

        Grid.Rows(15).Cells(0).Style.Font = New Font(Grid.Font.FontFamily, 8, FontStyle.Bold)
        Grid.Rows(15).Cells(1).Style.Font = New Font(Grid.Font.FontFamily, 8, FontStyle.Bold)

        Grid.Rows(16).Cells(0).Style.Font = New Font(Grid.Font.FontFamily, 8, FontStyle.Bold)
        Grid.Rows(16).Cells(1).Style.Font = New Font(Grid.Font.FontFamily, 8, FontStyle.Bold)

        ' Only the rows whose labels or values tend to wrap are auto-sized; the others keep the
        ' 25-pixel template height.
        Grid.AutoResizeRow(5, DataGridViewAutoSizeRowMode.AllCells)
        Grid.AutoResizeRow(6, DataGridViewAutoSizeRowMode.AllCells)
        Grid.AutoResizeRow(7, DataGridViewAutoSizeRowMode.AllCells)
        Grid.AutoResizeRow(8, DataGridViewAutoSizeRowMode.AllCells)
        Grid.AutoResizeRow(14, DataGridViewAutoSizeRowMode.AllCells)
        Grid.AutoResizeRow(16, DataGridViewAutoSizeRowMode.AllCells)
        Grid = Nothing
    End Sub
    ''' <summary>
    ''' Lists the incidents for the current teaching year as "code-name" strings, then reloads the
    ''' combo in reverse text order.
    ''' </summary>
    Sub OlayYükle()

        Dim Combo1 As ComboBox = ComboOlaylar
        Combo1.Items.Clear() : Combo1.Sorted = False

        'OLAY KODLARI
        Dim Sorgu As String ' SQL cümlecikleri
        ' Single quotes are doubled so a year containing an apostrophe still forms a valid string
        ' literal.
        Sorgu = "Select * from olaylar where ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' EOF and BOF together mean no rows, and the combo stays empty.
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While rs.EOF = False
                Combo1.Items.Add(rs.Fields("olaykodu").Value & "-" & rs.Fields("olayadı").Value & "")
                rs.MoveNext()
            Loop
        End If
        ' rs is shared with CezaMaddeleriYükle, so it is closed and released before another query
        ' reuses it.
        rs.Close() : rs = Nothing

        Dim sıralıkodındizi As New List(Of String)
        'veri tabanından yüklenenleri ComboBox'tan diziye alıyor
        For Each Veri As String In Combo1.Items
            sıralıkodındizi.Add(Veri)
        Next

        'diziyi büyükten küçüğe sıralıyor.
        sıralıkodındizi.Sort() : sıralıkodındizi.Reverse()

        'önceki öğelerini siliyor.
        Combo1.Items.Clear()

        'Sıralanmış diziyi comboboxa akatarıyor.
        Combo1.Items.AddRange(sıralıkodındizi.ToArray)
        Combo1 = Nothing
    End Sub
    ''' <summary>
    ''' Refills CMB3 with the article numbers for OkulTürü. Clearing first keeps repeated calls from
    ''' duplicating entries.
    ''' </summary>
    Public Sub CezaMaddeleriYükle()
        CMB3.Items.Clear()
        Dim Sorgu As String ' SQL cümlecikleri

        Sorgu = "Select * from cezamaddeleri where okultürü='" & Replace(OkulTürü, "'", "''") & "'"

        rs = New ADODB.Recordset
        rs.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While rs.EOF = False
                CMB3.Items.Add(rs.Fields("madde").Value & "")
                rs.MoveNext()
            Loop
        End If
        rs.Close() : rs = Nothing
    End Sub

    Private Sub GridÖgrenciBilgileri_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciBilgileri.CellContentClick

    End Sub

    ''' <summary>
    ''' Only column 1 is handled. Rows 4, 11, 12 and 15 have their value cell replaced by a fresh
    ''' combo-box cell on every click. Each new combo is seeded with the cell's previous value, so a
    ''' typed or earlier choice survives the swap.
    ''' </summary>
    Private Sub GridÖgrenciBilgileri_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciBilgileri.CellClick

        Dim Grid As DataGridView = GridÖgrenciBilgileri

        Dim CurCol As Integer = e.ColumnIndex
        Dim CurRow As Integer = e.RowIndex

        If CurCol = 1 Then

            'Yaptırımı gerektiren davranışın çeşidi:
            If CurRow = 4 Then
                ' The old value is read before the cell is replaced, since the new combo cell
                ' starts empty. Appending "" turns a missing value into an empty string.
                Dim DavranışÇeşidi As String = Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                Dim sec As New DataGridViewComboBoxCell
                sec.Items.AddRange({"UYARMA YAPTIRIMI GEREKTİREN DAVRANIŞ", "KINAMA YAPTIRIMI GEREKTİREN DAVRANIŞ", "OKUL DEĞİŞTİRME YAPTIRIMI GEREKTİREN DAVRANIŞ"})
                Grid.Rows(e.RowIndex).Cells(e.ColumnIndex) = sec
                If DavranışÇeşidi IsNot Nothing AndAlso DavranışÇeşidi <> "" Then
                    ' A combo cell's value must be one of its items, or the grid reports a data
                    ' error. Any old value that isn't listed is therefore added before it is
                    ' assigned.
                    If (Not sec.Items.Contains(DavranışÇeşidi)) Then
                        sec.Items.Add(DavranışÇeşidi)
                    End If
                End If
                sec.Value = DavranışÇeşidi
            End If

            'Öğrenci Davranışlarını Değerlendirme Kurulunun Kanaati
            If CurRow = 11 Then
                Dim DisiplinKanaati As String = Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                Dim sec As New DataGridViewComboBoxCell
                sec.Items.AddRange({"DAVRANIŞIN HATALI OLDUĞU YÖNÜNDE", "DAVRANIŞIN NORMAL OLDUĞU YÖNÜNDE"})
                Grid.Rows(e.RowIndex).Cells(e.ColumnIndex) = sec
                If DisiplinKanaati IsNot Nothing AndAlso DisiplinKanaati <> "" Then
                    If (Not sec.Items.Contains(DisiplinKanaati)) Then
                        sec.Items.Add(DisiplinKanaati)
                    End If
                End If
                sec.Value = DisiplinKanaati
            End If

            If CurRow = 12 Then
                Dim MaddeNo As String = Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                Dim sec As New DataGridViewComboBoxCell
                ' Copies the items of CMB3, so this list is only as complete as the last
                ' CezaMaddeleriYükle call.
                For Each XMADDE As Object In CMB3.Items
                    sec.Items.Add(XMADDE)
                Next
                Grid.Rows(e.RowIndex).Cells(e.ColumnIndex) = sec
                If MaddeNo IsNot Nothing AndAlso MaddeNo <> "" Then
                    If (Not sec.Items.Contains(MaddeNo)) Then
                        sec.Items.Add(MaddeNo)
                    End If
                End If
                sec.Value = MaddeNo
            End If

            If CurRow = 15 Then
                Dim YaptırımTürü As String = Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                Dim sec As New DataGridViewComboBoxCell
                sec.Items.AddRange({"UYARMA", "KINAMA", "OKUL DEĞİŞTİRME"})

                Grid.Rows(e.RowIndex).Cells(e.ColumnIndex) = sec
                If YaptırımTürü IsNot Nothing AndAlso YaptırımTürü <> "" Then
                    If (Not sec.Items.Contains(YaptırımTürü)) Then
                        sec.Items.Add(YaptırımTürü)
                    End If
                End If
                sec.Value = YaptırımTürü
            End If

            ' Mono keeps a replaced cell as CurrentCell, and editing it then throws.
            Grid.CurrentCell = Grid.Rows(CurRow).Cells(CurCol)
            ' Rows 9, 10 and 15 call KurulKararı on click; row 12 reaches it through
            ' CellValueChanged instead.
            If CurRow = 9 Or CurRow = 10 Or CurRow = 15 Then KurulKararı()
            ' Re-sizes the long rows after the swap or KurulKararı, since either may have changed
            ' their content.
            Grid.AutoResizeRow(5, DataGridViewAutoSizeRowMode.AllCells)
            Grid.AutoResizeRow(6, DataGridViewAutoSizeRowMode.AllCells)
            Grid.AutoResizeRow(7, DataGridViewAutoSizeRowMode.AllCells)
            Grid.AutoResizeRow(8, DataGridViewAutoSizeRowMode.AllCells)
            Grid.AutoResizeRow(14, DataGridViewAutoSizeRowMode.AllCells)
            Grid.AutoResizeRow(16, DataGridViewAutoSizeRowMode.AllCells)
        End If
        Grid = Nothing
    End Sub

    ''' <summary>
    ''' Runs on every cell paint, so the overlays follow scrolling and column resizing without any
    ''' separate scroll or resize handler.
    ''' </summary>
    Private Sub GridÖgrenciBilgileri_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridÖgrenciBilgileri.CellPainting

        BtnKararNoTarihDüzenle()

    End Sub
    ''' <summary>
    ''' Puts BtnKararNoAl over the middle third of row 0's value cell and BtnKararlar over its right
    ''' third, and fits TxtKararTarihi over row 1's value cell. Cell rectangles are relative to the
    ''' grid, so the grid's Location is added to place the controls in the grid's container.
    ''' </summary>
    Public Sub BtnKararNoTarihDüzenle()

        'vb.net datagridview kararno butonunu,kararını en üstte tutma.
        Dim Grid As DataGridView = GridÖgrenciBilgileri

        ' All three overlays are hidden when the grid has fewer than two rows or no columns, and
        ' only then: hiding and showing again on every CellPainting repaints without end under Mono.
        If Grid.Rows.Count <= 1 OrElse Grid.ColumnCount <= 0 Then
            BtnKararlar.Visible = False : BtnKararNoAl.Visible = False
            TxtKararTarihi.Visible = False
            Exit Sub
        End If

        ' bu grid kararnobtn kararno text kutu
        Dim Sütün As Integer = 1
        Dim konum As New Point
        Dim boyut As New Size

        Sütün = 1
        konum = Grid.GetCellDisplayRectangle(Sütün, 0, False).Location
        ' Example: with the cell at X=150 and 300 wide, and the grid at X=10, the button's left
        ' edge is 150+10+100=260 and its width is 100.
        konum.X = konum.X + Grid.Location.X + Grid.GetCellDisplayRectangle(Sütün, 0, False).Width * 1 / 3
        konum.Y = konum.Y + Grid.Location.Y
        boyut.Height = Grid.Rows(0).Cells(Sütün).Size.Height
        boyut.Width = Grid.Rows(0).Cells(Sütün).Size.Width / 3

        BtnKararNoAl.Location = konum : BtnKararNoAl.Size = boyut
        ' Shown only while row 0 is the first displayed row, because once it scrolls off there is
        ' no cell to sit on.
        BtnKararNoAl.Visible = Grid.FirstDisplayedScrollingRowIndex <= 0

        Sütün = 1
        konum = Grid.GetCellDisplayRectangle(Sütün, 0, False).Location
        konum.X = konum.X + Grid.Location.X + Grid.GetCellDisplayRectangle(Sütün, 0, False).Width * 2 / 3
        konum.Y = konum.Y + Grid.Location.Y
        boyut.Height = Grid.Rows(0).Cells(Sütün).Size.Height
        boyut.Width = Grid.Rows(0).Cells(Sütün).Size.Width / 3

        BtnKararlar.Location = konum : BtnKararlar.Size = boyut
        BtnKararlar.Visible = True

        Sütün = 1
        konum = Grid.GetCellDisplayRectangle(Sütün, 1, False).Location
        konum.X = konum.X + Grid.Location.X
        konum.Y = konum.Y + Grid.Location.Y
        boyut.Height = Grid.Rows(1).Cells(Sütün).Size.Height
        boyut.Width = Grid.Rows(1).Cells(Sütün).Size.Width

        TxtKararTarihi.Location = konum : TxtKararTarihi.Size = boyut
        ' The date picker stays visible while row 1 is still on screen, that is, with rows 0 or 1
        ' first displayed.
        TxtKararTarihi.Visible = Grid.FirstDisplayedScrollingRowIndex <= 1

        Grid = Nothing

    End Sub
    ''' <summary>
    ''' Looks up one article of OkulTürü and writes its penalty into row 13 and its description into
    ''' row 14. If several rows match, the last one read wins. If none match, both cells are set to
    ''' empty strings, which clears earlier values.
    ''' </summary>
    Public Sub YönetmelikMaddesi(xMaddeNo As String)
        Dim Grid As DataGridView = GridÖgrenciBilgileri
        Dim CezaNo As String = "" : Dim CezaAçıklama As String = ""
        Dim Sorgu As String ' SQL cümlecikleri
        ' Both values are quote-doubled so apostrophes cannot break the literal.
        Sorgu = "Select * from cezamaddeleri where okultürü='" & Replace(OkulTürü, "'", "''") & "' and madde='" & Replace(xMaddeNo, "'", "''") & "'"

        ' Uses rs1 rather than rs, so this lookup does not disturb the recordset used by the
        ' loaders.
        rs1 = New ADODB.Recordset
        rs1.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs1.EOF And rs1.BOF Then
        Else
            rs1.MoveFirst()
            Do While rs1.EOF = False
                CezaNo = rs1.Fields("ceza").Value & ""
                CezaAçıklama = rs1.Fields("açıklama").Value & ""
                rs1.MoveNext()
            Loop
        End If
        rs1.Close() : rs1 = Nothing
        Grid.Rows(13).Cells(1).Value = CezaNo : Grid.Rows(14).Cells(1).Value = CezaAçıklama
        Grid.AutoResizeRow(14, DataGridViewAutoSizeRowMode.AllCells)
        Grid.AutoResizeRow(16, DataGridViewAutoSizeRowMode.AllCells)

        Grid = Nothing
    End Sub

    ''' <summary>
    ''' Reacts only to value changes in column 1. A new article in row 12 refreshes rows 13 and 14
    ''' and then calls KurulKararı, while a change in row 15 calls KurulKararı alone.
    ''' </summary>
    Private Sub GridÖgrenciBilgileri_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciBilgileri.CellValueChanged

        Dim Grid As DataGridView = Me.GridÖgrenciBilgileri
        Dim CurCol As Integer = e.ColumnIndex : Dim CurRow As Integer = e.RowIndex
        ' Mono raises this while Rows.Add builds the 17 rows; nothing to do until they all exist.
        If Grid.Rows.Count < 17 Then Exit Sub

        ' Label cells and header events are ignored, so label edits trigger no lookup.
        If CurCol = 1 Then
            If CurRow = 12 Then
                YönetmelikMaddesi(CStr(Grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))
                Call KurulKararı()
            End If

            If CurRow = 15 Then Call KurulKararı()

        End If

        Grid = Nothing
    End Sub


End Class
