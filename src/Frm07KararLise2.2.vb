' Fills in a school disciplinary board decision in a two-column grid, with fixed labels in column
' 0 and values in column 1, opened from a main form. On load the form sizes itself to the primary
' screen and stops if no academic year is set. It then loads the regulation articles into CMB3,
' builds the 21 fixed rows, lays buttons and a date picker over grid cells, and loads the
' incidents for the year into ComboOlaylar. Every query goes through KomutHazırla on the shared
' connection conn and reads into the shared recordsets rs or rs1, which each loader closes and
' clears before returning. Clicking certain value cells swaps them for combo cells of fixed
' choices, and Ctrl+Enter adds line breaks while a text cell is being edited.
Partial Public Class Frm07KararLise2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Keys.Control and Keys.Enter are separate flag bits, so their sum is exactly the Ctrl+Enter
    ''' chord. Returning True consumes the key so the grid does not commit the edit or move to the
    ''' next row.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As Message, keyData As Keys) As Boolean
        If Keys.Control + Keys.Enter = keyData Then
            If GridÖgrenciBilgileri.IsCurrentCellInEditMode Then
                ' TryCast gives Nothing when the editor is a combo box, as in the rows CellClick
                ' swaps, so those cells fall through to the base handling.
                Dim tb As DataGridViewTextBoxEditingControl = TryCast(GridÖgrenciBilgileri.EditingControl, DataGridViewTextBoxEditingControl)
                If tb IsNot Nothing Then

                    Dim selIndex As Integer = tb.SelectionStart
                    ' The newline goes in at the caret and any selected text is kept after it.
                    ' Assigning Text moves the caret, so the next line restores it just past the
                    ' break: caret 5 with a two-character newline ends at 7.
                    tb.Text = tb.Text.Insert(selIndex, Environment.NewLine)
                    tb.SelectionStart = selIndex + Environment.NewLine.Length
                    ' Wrapping is on for the grid, so the row is regrown at once to show the new
                    ' line.
                    GridÖgrenciBilgileri.AutoResizeRow(GridÖgrenciBilgileri.CurrentCell.RowIndex, DataGridViewAutoSizeRowMode.AllCells)
                    Return True
                End If
            End If
        End If

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function
    ''' <summary>
    ''' The form takes five sixths of the screen width and seven eighths of its height, offset by a
    ''' twelfth and a sixteenth. On a 1920×1080 screen that gives 1600×945 at (160, 68), since the
    ''' Double 67.5 rounds to the even 68 when stored as an Integer.
    ''' </summary>
    Private Sub Frm07KararLise2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        Dim ekranGenişliği As Integer
        Dim ekranYüksekliği As Integer
        ekranGenişliği = Screen.PrimaryScreen.Bounds.Width
        ekranYüksekliği = Screen.PrimaryScreen.Bounds.Height
        ' Smaller screens are treated as 999×600, so the form never drops below about 832×525 even
        ' if it then overflows the screen.
        If ekranGenişliği < 999 Then ekranGenişliği = 999
        If ekranYüksekliği < 600 Then ekranYüksekliği = 600
        Me.Size = New Size(ekranGenişliği - ekranGenişliği / 6, ekranYüksekliği - ekranYüksekliği / 8)
        Me.Location = New Point(ekranGenişliği / 12, ekranYüksekliği / 16)
        KurumBilgiAl()
        ' The incident query filters on the academic year, so with none set the form closes before
        ' touching the database.
        If ÖgretimYılı = "" Then
            MsgBox("Öğretim yılı girilmemiş. Genel bilgi girişinden öğretim yılını ve diğer bilgileri doldurun.", MsgBoxStyle.Critical, "UYARI")
            Close()
            Exit Sub
        End If
        ' CMB3 must be filled before any click on row 12, which copies its items. The grid rows
        ' must exist before BtnKararNoTarihDüzenle, which reads rows 0 and 1.
        CezaMaddeleriYükle()
        GridÖgrenciBilgileriDüzenle()
        BtnKararNoTarihDüzenle()
        TxtKararTarihi.Value = Now
        ' Sorting stays off so the descending order that OlayYükle builds is not re-sorted
        ' ascending.
        ComboOlaylar.Sorted = False
        OlayYükle()

        BtnKararNoAl.Enabled = False
        ' After OlayYükle this selects the entry that sorts last as a string, and does nothing
        ' when the year has no incidents.
        If ComboOlaylar.Items.Count > 0 Then ComboOlaylar.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Positions are the cell display rectangle plus the grid's Location, which puts them in the
    ''' grid's parent coordinates. Each control is shown only while its row is the first one or
    ''' above the first one displayed. Call this again whenever the grid scrolls or resizes, or the
    ''' controls drift off their cells.
    ''' </summary>
    Public Sub BtnKararNoTarihDüzenle()
        ' BtnKararNoAl, BtnKararlar ve TxtKararTarihi gridin sağdaki sütununa yerleştirilir
        With GridÖgrenciBilgileri

            ' Row 1 is needed for the date picker, so at least two rows are required. Hidden only
            ' then: hiding and showing again on every CellPainting repaints without end under Mono.
            If .Rows.Count <= 1 OrElse .ColumnCount <= 0 Then
                BtnKararlar.Visible = False : BtnKararNoAl.Visible = False : TxtKararTarihi.Visible = False
                Exit Sub
            End If

            Dim sütunIndex As Integer = 1
            Dim yer As New Point
            Dim büyüklük As New Size


            ' BtnKararNoAl KARARNO için   1. satýr 1.sütun  
            sütunIndex = 1
            ' Cell (1,0) is split in thirds: the value text keeps the left third, BtnKararNoAl
            ' covers the middle third and BtnKararlar the right third.
            yer = .GetCellDisplayRectangle(sütunIndex, 0, False).Location
            ' The Double offset is rounded on assignment, so a 200-pixel cell puts the button 67
            ' pixels in and makes it 67 pixels wide.
            yer.X = yer.X + .Location.X + .GetCellDisplayRectangle(sütunIndex, 0, False).Width * 1 / 3
            yer.Y = yer.Y + .Location.Y
            büyüklük.Height = .Rows(0).Cells(sütunIndex).Size.Height
            büyüklük.Width = .Rows(0).Cells(sütunIndex).Size.Width / 3

            BtnKararNoAl.Location = yer
            BtnKararNoAl.Size = büyüklük
            BtnKararNoAl.Visible = .FirstDisplayedScrollingRowIndex <= 0


            sütunIndex = 1
            yer = .GetCellDisplayRectangle(sütunIndex, 0, False).Location
            yer.X = yer.X + .Location.X + .GetCellDisplayRectangle(sütunIndex, 0, False).Width * 2 / 3
            yer.Y = yer.Y + .Location.Y
            büyüklük.Height = .Rows(0).Cells(sütunIndex).Size.Height
            büyüklük.Width = .Rows(0).Cells(sütunIndex).Size.Width / 3

            BtnKararlar.Location = yer
            BtnKararlar.Size = büyüklük
            BtnKararlar.Visible = .FirstDisplayedScrollingRowIndex <= 0

            ' TxtKararTarihi KARAR TARİHÝ  1.satýr 2.sütun 
            sütunIndex = 1
            ' The date picker covers the whole of cell (1,1), which GridÖgrenciBilgileriDüzenle
            ' makes read-only so the picker is the only way to set it.
            yer = .GetCellDisplayRectangle(sütunIndex, 1, False).Location
            yer.X = yer.X + .Location.X
            yer.Y = yer.Y + .Location.Y
            büyüklük.Height = .Rows(1).Cells(sütunIndex).Size.Height
            büyüklük.Width = .Rows(1).Cells(sütunIndex).Size.Width

            TxtKararTarihi.Location = yer
            TxtKararTarihi.Size = büyüklük
            ' Row 1 stays on screen while the first displayed row is 0 or 1, which is why this
            ' limit is one higher than for the buttons.
            TxtKararTarihi.Visible = .FirstDisplayedScrollingRowIndex <= 1


        End With
    End Sub

    ''' <summary>
    ''' Rebuilds the 21 label rows from scratch, clearing any values already entered. Row indices
    ''' are fixed by the order added here, and CellClick (4, 11, 12, 15, 16) and YönetmelikMaddesi
    ''' (13, 14) write to them by number, so inserting or reordering a row breaks both. Each
    ''' Rows.Add passes two values, so the grid needs at least two columns.
    ''' </summary>
    Public Sub GridÖgrenciBilgileriDüzenle()
        With GridÖgrenciBilgileri
            .Rows.Clear()
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .RowTemplate.Height = 25
            ' Column sorting is disabled because a header click would reorder rows that other
            ' methods address by index.
            For i As Integer = 0 To .ColumnCount - 1
                .Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            Dim x As Integer = 0
            Dim s() As String = {x.ToString}
            Dim txt As String = ""

            ' Each pass adds exactly one row, so i equals the index of the row it creates.
            For i As Integer = 0 To 20
                If i = 0 Then
                    txt = "KARAR NO: "
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 1 Then
                    txt = "KARAR TARİHİ:"
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 2 Then
                    txt = "Cezayı gerektiren davranışın yapıldığı yer:"
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 3 Then
                    txt = "Cezayı gerektiren davranışın yapıldığı tarih:"
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 4 Then
                    txt = "Cezayı gerektiren davranışın çeşidi:"
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 5 Then
                    txt = "Cezayı gerektiren davranışın nedeni:"
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 6 Then
                    txt = "OLAYLA İLGİLİ OLARAK" & vbCrLf & "     a) Cezalandırılan öğrencinin ifadesinin özeti:"
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 7 Then
                    txt = "OLAYLA İLGİLİ OLARAK" & vbCrLf & "     b) Tanıkların ifadesinin özeti:"
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 8 Then
                    txt = "OLAYLA İLGİLİ OLARAK" & vbCrLf & "     c) Varsa cezayı gerektiren davranışın tespitine yarayan diğer deliller:"
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 9 Then
                    txt = "Cezayı Hafifleten Nedenler:"
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 10 Then
                    txt = "Cezayı Şiddetlendiren Nedenler:"
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 11 Then
                    txt = "Disiplin Kurulunun Kanaati :"
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 12 Then
                    txt = "Cezanın Dayandığı Yönetmelik Maddesi:"
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 13 Then
                    txt = "Yönetmelikteki Ceza Karşılığı:"
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 14 Then
                    txt = "Yönetmelik Madde Açıklaması:"
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 15 Then
                    txt = "Verilen Cezanın Çeşidi:"
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 16 Then
                    txt = "Uzaklaştırma Cezasının Süresi:"
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 17 Then
                    txt = "Cezanın Uygulanacağı Tarih:"
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 18 Then
                    txt = "İndirilen Davranış Puanı:"
                    .Rows.Add(New Object() {txt, ""})
                End If
                If i = 19 Then
                    txt = "Kalan Davranış Puanı:"
                    .Rows.Add(New Object() {txt, ""})
                End If

                If i = 20 Then
                    txt = "KURUL KARARI:"
                    .Rows.Add(New Object() {txt, ""})
                End If
            Next
            ' The taller, larger-font first row gives room for the two buttons laid over its value
            ' cell.
            .Rows(0).Height = 40
            .Rows(1).Cells(1).ReadOnly = True
            .Rows(0).Cells(0).Style.Font = New System.Drawing.Font(.Font.FontFamily, 11, FontStyle.Bold)
            .Rows(0).Cells(1).Style.Font = New System.Drawing.Font(.Font.FontFamily, 11, FontStyle.Bold)
            .Rows(1).Cells(0).Style.Font = New System.Drawing.Font(.Font.FontFamily, 11, FontStyle.Bold)

            .Rows(12).Cells(0).Style.Font = New System.Drawing.Font(.Font.FontFamily, 8, FontStyle.Bold)
            .Rows(12).Cells(1).Style.Font = New System.Drawing.Font(.Font.FontFamily, 8, FontStyle.Bold)
            .Rows(15).Cells(0).Style.Font = New System.Drawing.Font(.Font.FontFamily, 8, FontStyle.Bold)
            .Rows(15).Cells(1).Style.Font = New System.Drawing.Font(.Font.FontFamily, 8, FontStyle.Bold)
            .Rows(20).Cells(0).Style.Font = New System.Drawing.Font(.Font.FontFamily, 8, FontStyle.Bold)
            .Rows(20).Cells(1).Style.Font = New System.Drawing.Font(.Font.FontFamily, 8, FontStyle.Bold)

            ' Rows 6 to 8 have two-line labels and rows 5, 14 and 20 can hold long wrapped text,
            ' so only these are fitted to content.
            .AutoResizeRow(5, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(6, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(7, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(8, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(14, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(20, DataGridViewAutoSizeRowMode.AllCells)
        End With
    End Sub
    ''' <summary>
    ''' Loads the incidents of the current academic year as "code-name" strings, then orders them in
    ''' descending string order. The comparison is on text, not on the number, so "9-A" comes before
    ''' "10-B" because '9' sorts after '1'.
    ''' </summary>
    Public Sub OlayYükle()
        With ComboOlaylar
            .Items.Clear()
            .Sorted = False
            Dim SQL As String = "Select * from olaylar where ögretimyılı=?"
            rs = New ADODB.Recordset
            rs.Open(KomutHazırla(SQL, dsp_Modül.ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' A recordset that is both at EOF and at BOF is empty, so nothing is added.
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    ' Concatenating with an empty string turns a DBNull name into empty text
                    ' instead of failing.
                    .Items.Add(rs.Fields("olaykodu").Value & "-" & rs.Fields("olayadı").Value & "")
                    rs.MoveNext()
                Loop
            End If
            ' rs is shared with the other loaders, so it is closed and cleared before the next
            ' query reuses it.
            rs.Close() : rs = Nothing
            Dim list As New List(Of String)
            ' The combo's item collection cannot be sorted in reverse on its own, so it is copied
            ' to a list, sorted, reversed and written back.
            For Each item In .Items
                Dim s As String
                s = item
                list.Add(s)
            Next
            list.Sort()
            list.Reverse()
            .Items.Clear()
            .Items.AddRange(list.ToArray)
        End With
    End Sub


    Private Sub GridÖgrenciBilgileri_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridÖgrenciBilgileri.CellContentClick
    End Sub
    ''' <summary>
    ''' Fills CMB3 with the article numbers for the school type in the order the recordset returns
    ''' them. Row 12 of the grid takes its choices from these items.
    ''' </summary>
    Public Sub CezaMaddeleriYükle()
        With CMB3
            .Items.Clear()
            Dim SQL As String = "Select * from cezamaddeleri where okultürü=?"
            rs = New ADODB.Recordset
            rs.Open(KomutHazırla(SQL, OkulTürü), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    .Items.Add(rs.Fields("madde").Value & "")
                    rs.MoveNext()
                Loop
            End If
            rs.Close() : rs = Nothing
        End With
    End Sub



    ''' <summary>
    ''' Clicking one of rows 4, 11, 12, 15 or 16 in the value column swaps that cell for a freshly
    ''' built combo cell on every click. The current text is carried over, and if it is not among
    ''' the fixed choices it is added to them. A combo cell whose value is missing from its items
    ''' raises a DataError when painted, so this keeps earlier free text or loaded values valid.
    ''' </summary>
    Private Sub GridÖgrenciBilgileri_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridÖgrenciBilgileri.CellClick
        With GridÖgrenciBilgileri
            If e.ColumnIndex = 1 Then
                '###############  CEZAYI GEREKTİREN DAVRANIŞIN ÇEŞİDİ ##################################

                If e.RowIndex = 4 Then
                    Dim deðer As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim hücre As DataGridViewComboBoxCell = New DataGridViewComboBoxCell()
                    hücre.Items.AddRange(New Object() {"KINAMA CEZASINI GEREKTİREN DAVRANIŞ",
                                                       "OKULDAN KISA SÜRELİ UZAKLAŞTIRMA CEZASINI GEREKTİREN DAVRANIŞ",
                                                       "OKUL DEĞİŞTİRME CEZASINI GEREKTİREN DAVRANIŞ",
                                                       "ÖRGÜN EĞİTİM DIŞINA ÇIKARMA CEZASINI GEREKTİREN DAVRANIŞ"})
                    ' The old cell is replaced before its value is assigned, so the value lands on
                    ' the new combo cell and never on the detached text cell.
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = hücre
                    If deðer IsNot Nothing Then
                        If deðer <> "" Then
                            If Not hücre.Items.Contains(deðer) Then
                                hücre.Items.Add(deðer)
                            End If
                        End If
                    End If
                    hücre.Value = deðer
                End If

                '###############  CEZAYI GEREKTİREN DAVRANIŞIN KURUL KARARI 1 FORUMD ÜYELERİNİN  KANAATI  ##################################   
                If e.RowIndex = 11 Then
                    Dim deðer As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim hücre As DataGridViewComboBoxCell = New DataGridViewComboBoxCell()
                    hücre.Items.AddRange(New Object() {"SUÇLU OLDUĞU YÖNÜNDE",
                                                       "SUÇSUZ OLDUĞU YÖNÜNDE"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = hücre
                    If deðer IsNot Nothing Then
                        If deðer <> "" Then
                            If Not hücre.Items.Contains(deðer) Then
                                hücre.Items.Add(deðer)
                            End If
                        End If
                    End If
                    hücre.Value = deðer
                End If
                '###############  CEZANIN DAYANDIĞI YÖNETMELİK MADDESİNİ  ##################################   
                If e.RowIndex = 12 Then
                    Dim deðer As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim hücre As DataGridViewComboBoxCell = New DataGridViewComboBoxCell()
                    ' The choices are copied from CMB3 on each click, so they match whatever
                    ' CezaMaddeleriYükle last loaded.
                    For Each OKM In CMB3.Items
                        hücre.Items.Add(OKM)
                    Next
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = hücre
                    If deðer IsNot Nothing Then
                        If deðer <> "" Then
                            If Not hücre.Items.Contains(deðer) Then
                                hücre.Items.Add(deðer)
                            End If
                        End If
                    End If
                    hücre.Value = deðer
                End If
                '###############  UYGULANAN CEZANIN ADI    ##################################   
                If e.RowIndex = 15 Then
                    Dim deðer As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim hücre As DataGridViewComboBoxCell = New DataGridViewComboBoxCell()
                    hücre.Items.AddRange(New Object() {"SÖZLÜ OLARAK UYARMA",
                                                       "YAZILI OLARAK UYARMA",
                                                       "TOPLUM HİZMETİ",
                                                       "KINAMA",
                                                       "OKULDAN KISA SÜRELİ UZAKLAŞTIRMA",
                                                       "OKUL DEĞİŞTİRME",
                                                       "ÖRGÜN EĞİTİM DIŞINA ÇIKARMA"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = hücre
                    If deðer IsNot Nothing Then
                        If deðer <> "" Then
                            If Not hücre.Items.Contains(deðer) Then
                                hücre.Items.Add(deðer)
                            End If
                        End If
                    End If
                    hücre.Value = deðer
                End If




                '###############  UYGULANAN UZAKLAŞTIRMA CEZANIN SÜRESİ    ##################################   
                If e.RowIndex = 16 Then
                    Dim deðer As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim hücre As DataGridViewComboBoxCell = New DataGridViewComboBoxCell()
                    hücre.Items.AddRange(New Object() {"1 GÜN",
                                                       "2 GÜN",
                                                       "3 GÜN",
                                                       "4 GÜN",
                                                       "5 GÜN"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = hücre
                    If deðer IsNot Nothing Then
                        If deðer <> "" Then
                            If Not hücre.Items.Contains(deðer) Then
                                hücre.Items.Add(deðer)
                            End If
                        End If
                    End If
                    hücre.Value = deðer
                End If

                ' Mono keeps a replaced cell as CurrentCell, and editing it then throws.
                .CurrentCell = .Rows(e.RowIndex).Cells(e.ColumnIndex)
                ' This runs on the click itself, before any edit of the clicked cell is committed,
                ' so KurulKararı sees the values as they stood before this click.
                If e.RowIndex = 9 Or e.RowIndex = 10 Or e.RowIndex = 15 Or e.RowIndex = 16 Or e.RowIndex = 17 Then
                    Call KurulKararı()
                End If
                ' The swap or KurulKararı may have changed cell contents, so the wrapped rows are
                ' fitted again.
                .AutoResizeRow(5, DataGridViewAutoSizeRowMode.AllCells)
                .AutoResizeRow(6, DataGridViewAutoSizeRowMode.AllCells)
                .AutoResizeRow(7, DataGridViewAutoSizeRowMode.AllCells)
                .AutoResizeRow(8, DataGridViewAutoSizeRowMode.AllCells)
                .AutoResizeRow(14, DataGridViewAutoSizeRowMode.AllCells)
                .AutoResizeRow(20, DataGridViewAutoSizeRowMode.AllCells)

            End If
        End With

    End Sub

    ''' <summary>
    ''' Looks up one regulation article for the school type and writes its penalty to row 13 and its
    ''' description to row 14. If several records match, the last one read wins. If none match, both
    ''' cells are set to empty text.
    ''' </summary>
    Public Sub YönetmelikMaddesi(ByVal xMaddeNo As String)
        With GridÖgrenciBilgileri
            Dim ceza As String = ""
            Dim açıklama As String = ""
            Dim SQL As String = "Select * from cezamaddeleri where okultürü=? and madde=?"
            ' rs1 is used here instead of rs.
            rs1 = New ADODB.Recordset
            rs1.Open(KomutHazırla(SQL, OkulTürü, xMaddeNo), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs1.EOF And rs1.BOF Then
            Else
                rs1.MoveFirst()
                Do While Not rs1.EOF
                    ceza = rs1.Fields("ceza").Value & ""
                    açıklama = rs1.Fields("açıklama").Value & ""
                    rs1.MoveNext()
                Loop
            End If
            rs1.Close() : rs1 = Nothing

            ' Both cells are written even when nothing matched, so a stale penalty from an earlier
            ' article does not remain.
            .Rows(13).Cells(1).Value = ceza
            .Rows(14).Cells(1).Value = açıklama

            .AutoResizeRow(14, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(20, DataGridViewAutoSizeRowMode.AllCells)
        End With
    End Sub

    ''' <summary>
    ''' Builds a command on conn whose '?' placeholders are bound in order to the given strings as
    ''' Unicode text input parameters, so values never become part of the SQL text. The number of
    ''' values passed must match the number of placeholders.
    ''' </summary>
    Private Function KomutHazırla(ByVal sql As String, ByVal ParamArray değerler() As String) As ADODB.Command
        Dim komut As New ADODB.Command
        komut.ActiveConnection = conn
        komut.CommandText = sql
        For Each değer As String In değerler
            ' A Nothing value becomes empty text. Its parameter size is then floored at 1, so an
            ' empty value gets size 1 and a five-character value gets size 5.
            Dim metin As String = değer & ""
            komut.Parameters.Append(komut.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, metin.Length), metin))
        Next
        Return komut
    End Function

End Class
