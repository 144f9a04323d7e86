' A student-picker dialog. On load it sizes itself to the primary screen and fills GridÖgrenci
' with every student record of the current teaching year, read over the shared conn connection. It
' then sorts the rows by school and renumbers them. Three textboxes sit over the header cells of
' columns 2 to 4 and filter rows by prefix as the user types. Picking a row, by button or
' double-click, copies its cells into the public Frm fields, sets DialogResult to OK and closes,
' so a caller reads those fields after an OK result.
Imports System.ComponentModel

Public Class Frm04OgrenciAl

    Dim ÖgrOkul As String
    Dim ÖgrSınıf As String
    Dim ÖgrNo As String
    Dim ÖgrAdSoyad As String
    Dim AraAdSoyad As String
    Dim AraOkulNo As String
    Dim AraTcNo As String
    Dim AraUzunluk As Long

    Public FrmOkulAdı As String
    Public FrmÖgrenciAdı As String
    Public FrmOkulNo As String
    Public FrmTCNo As String
    Public FrmSınıf As String
    Public FrmOlay As String



    Private Sub Frm04OgrenciAl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        Dim FrmGenişlik, FrmYükseklik As Integer
        FrmGenişlik = Screen.PrimaryScreen.Bounds.Width
        FrmYükseklik = Screen.PrimaryScreen.Bounds.Height
        ' Takes a tenth off the width and an eighth off the height, then offsets by half of each
        ' margin to centre the form. For example, at 1920x1080 the size is 1728x945 and the
        ' location is (96, 68), with CInt rounding 67.5 to even.
        Me.Size = New Size(CInt(FrmGenişlik - FrmGenişlik / 10), CInt(FrmYükseklik - FrmYükseklik / 8))
        Me.Location = New Point(CInt(FrmGenişlik / 20), CInt(FrmYükseklik / 16))
        ÖgrenciYükle()
        TxtAramaDüzenle()

    End Sub

    ''' <summary>
    ''' Places each search box over its header. It takes the column's display rectangle, which is
    ''' relative to the grid, adds the grid's own location to get form coordinates, then moves the
    ''' box 2 pixels down and makes it 4 pixels shorter so it sits inside the header. A column
    ''' scrolled out of view gives an empty rectangle, which puts its box at the grid's corner.
    ''' </summary>
    Sub TxtAramaDüzenle()
        With GridÖgrenci
            If .ColumnCount <= 0 Then Exit Sub
            Dim xYer As Integer = 1
            Dim Txt As New System.Drawing.Point
            Dim Ölçü As New System.Drawing.Size

            xYer = 2
            Txt = .GetColumnDisplayRectangle(xYer, False).Location
            Txt.X = Txt.X + GridÖgrenci.Location.X
            Txt.Y = Txt.Y + GridÖgrenci.Location.Y + 2

            Ölçü.Height = .Columns(xYer).HeaderCell.Size.Height - 4
            ' The column's own width: under Mono HeaderCell.Size is 100 wide whatever the column.
            Ölçü.Width = .Columns(xYer).Width

            TxtAdSoyad.Location = Txt
            TxtAdSoyad.Size = Ölçü
            TxtAdSoyad.Visible = True

            xYer = 3
            Txt = .GetColumnDisplayRectangle(xYer, False).Location
            Txt.X = Txt.X + GridÖgrenci.Location.X
            Txt.Y = Txt.Y + GridÖgrenci.Location.Y + 2

            Ölçü.Height = .Columns(xYer).HeaderCell.Size.Height - 4
            Ölçü.Width = .Columns(xYer).Width

            TxtSınıf.Location = Txt
            TxtSınıf.Size = Ölçü
            TxtSınıf.Visible = True

            xYer = 4
            Txt = .GetColumnDisplayRectangle(xYer, False).Location
            Txt.X = Txt.X + GridÖgrenci.Location.X
            Txt.Y = Txt.Y + GridÖgrenci.Location.Y + 2

            Ölçü.Height = .Columns(xYer).HeaderCell.Size.Height - 4
            Ölçü.Width = .Columns(xYer).Width

            TxtOkulNo.Location = Txt
            TxtOkulNo.Size = Ölçü
            TxtOkulNo.Visible = True

        End With
    End Sub

    Sub ÖgrenciYükle()
        With GridÖgrenci
            .Rows.Clear()

            Dim yaz As String
            ' Doubling single quotes keeps the year inside the SQL string literal. Appending ""
            ' turns Nothing into an empty string.
            yaz = "Select * from Ögrenciler where ögretimyılı='" & Replace(ÖgretimYılı & "", "'", "''") & "'"

            rs = New ADODB.Recordset
            rs.Open(yaz, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Dim sıra As Integer
            Dim Dizi As String()
            ' BOF and EOF both true means no records, so the grid stays empty.
            If rs.EOF And rs.BOF Then
            Else
                Do While Not rs.EOF = True
                    ' sıra is the 1-based number shown in column 0, and the new row's index is
                    ' sıra - 1.
                    sıra = .Rows.Count + 1
                    Dizi = New String() {sıra.ToString}
                    .Rows.Add(Dizi)

                    ' Appending "" makes null database fields empty strings, so cells hold text.
                    .Rows(sıra - 1).Cells(1).Value = rs.Fields("okul").Value & ""
                    .Rows(sıra - 1).Cells(2).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(sıra - 1).Cells(3).Value = rs.Fields("sınıf").Value & ""
                    .Rows(sıra - 1).Cells(4).Value = rs.Fields("okulno").Value & ""
                    .Rows(sıra - 1).Cells(5).Value = rs.Fields("tcno").Value & ""
                    .Rows(sıra - 1).Cells(6).Value = rs.Fields("olayadı").Value & ""
                    rs.MoveNext()
                Loop
            End If
            ' Releases the shared rs recordset once all records are copied into the grid.
            rs.Close()
            rs = Nothing
            ' Sorting by school scrambles the load-order numbers. If rows load as B, A, C numbered
            ' 1, 2, 3, they show 2, 1, 3 after the sort, so the loop below renumbers them 1 to n
            ' in display order.
            .Sort(.Columns(1), ListSortDirection.Ascending)
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next
        End With
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub BtnSec_Click(sender As Object, e As EventArgs) Handles BtnSec.Click
        ÖgrenciSec()
    End Sub

    Sub ÖgrenciSec()
        With GridÖgrenci
            ' With no current cell the method returns before DialogResult is set, so the dialog
            ' stays open.
            If .CurrentCell Is Nothing OrElse .CurrentCell.RowIndex < 0 Then Exit Sub
            FrmOkulAdı = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            FrmÖgrenciAdı = .Rows(.CurrentCell.RowIndex).Cells(2).Value
            FrmSınıf = .Rows(.CurrentCell.RowIndex).Cells(3).Value
            FrmOkulNo = .Rows(.CurrentCell.RowIndex).Cells(4).Value
            FrmTCNo = .Rows(.CurrentCell.RowIndex).Cells(5).Value
            ' Only the first 7 characters of the event column are returned, for example
            ' "ABCDEFGHI" gives "ABCDEFG". Shorter values pass through whole.
            FrmOlay = Mid(.Rows(.CurrentCell.RowIndex).Cells(6).Value, 1, 7)
        End With
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub GridÖgrenci_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenci.CellContentClick

    End Sub

    Private Sub GridÖgrenci_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenci.CellDoubleClick
        ÖgrenciSec()
    End Sub

    Private Sub GridÖgrenci_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridÖgrenci.CellPainting
        ' Repositioning on every cell paint keeps the search boxes aligned after columns are
        ' resized or the grid scrolls.
        TxtAramaDüzenle()
    End Sub

    Private Sub TxtAdSoyad_TextChanged(sender As Object, e As EventArgs) Handles TxtAdSoyad.TextChanged
        ÖgrenciArama(GridÖgrenci, 2, TxtAdSoyad)
    End Sub

    Private Sub TxtSınıf_TextChanged(sender As Object, e As EventArgs) Handles TxtSınıf.TextChanged
        ÖgrenciArama(GridÖgrenci, 3, TxtSınıf)
    End Sub

    Private Sub TxtOkulNo_TextChanged(sender As Object, e As EventArgs) Handles TxtOkulNo.TextChanged
        ÖgrenciArama(GridÖgrenci, 4, TxtOkulNo)
    End Sub

    ''' <summary>
    ''' A row stays visible only when its cell starts with the typed text, compared
    ''' case-insensitively. For example, "ay" keeps "Ayşe" (index 0) but hides "Kaya" (index 1).
    ''' Empty text matches at index 0, so clearing a box shows all rows. Each box resets visibility
    ''' over every row, ignoring the other boxes.
    ''' </summary>
    Sub ÖgrenciArama(GridAdi As DataGridView, xSütunno As Integer, Txtbox As System.Windows.Forms.TextBox)
        Try
            For Each row As DataGridViewRow In GridAdi.Rows
                Dim search As String = row.Cells(xSütunno).Value & ""
                Dim i As Int32 = search.IndexOf(Txtbox.Text, StringComparison.InvariantCultureIgnoreCase)
                ' A failure to change one row's visibility is swallowed so the remaining rows are
                ' still filtered.
                Try
                    If i = 0 Then
                        row.Visible = True
                    Else
                        row.Visible = False
                    End If
                Catch ex As InvalidOperationException
                End Try

            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridÖgrenci_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridÖgrenci.ColumnStateChanged
        Dim gridView As DataGridView = CType(sender, DataGridView)
        ' In full-row selection, the header's selection colour is set to its normal colour so a
        ' selected column header does not look highlighted.
        If gridView.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = gridView.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

End Class
