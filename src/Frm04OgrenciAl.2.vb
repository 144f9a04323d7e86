' Loads the current teaching year's student records into a grid and lets the user narrow the rows
' by typing into filter boxes laid over the name, class and school-number column headers. The
' chosen row is handed back through the public fields. On load the grid is filled before the boxes
' are placed, because placing them needs the columns to exist. The boxes are placed again on every
' cell paint so they follow scrolling and resizing. Choosing a row by button or double-click fills
' the public fields and closes the form with OK, so a caller should check the dialog result before
' reading them.
Imports ADODB

Public Class Frm04OgrenciAl
    Dim ÖgrAdSoyad As String, ÖgrSınıf As String, ÖgrNo As String
    Dim AraAdSoyad As String, AraOkulNo As String, AraTcNo As String
    Dim AraUzunluk As Long


    ''' <summary>
    ''' Filled only by ÖgrenciSec. If the form closes without a selection, they keep whatever they
    ''' held before.
    ''' </summary>
    Public FrmÖgrenciAdı As String
    Public FrmOkulNo As String
    Public FrmTCNo As String
    Public FrmSınıf As String
    Public FrmOlay As String
    'Aranacak Kriterler
    Private Sub Frm04OgrenciAl_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        ÖgrenciYükle()
        TxtAramaDüzenle()
    End Sub
    Public Sub TxtAramaDüzenle()
        With GridÖgrenci
            ' With no columns there are no header cells to line up with, so no box is placed.
            If .ColumnCount <= 0 Then
                Exit Sub
            End If
            'Ad Soyad
            Dim n As Integer = 1
            Dim Pnt As New Point()
            Dim Sz As New Size()
            n = 1
            ' The display rectangle is measured from the grid's own corner. Adding the grid's
            ' Location moves it into the grid container's coordinates.
            Pnt = .GetColumnDisplayRectangle(n, False).Location
            Pnt.X += .Location.X
            ' The 2 pixel shift here and the 4 pixel cut in height keep the box inside the header
            ' cell. For example, a 24 pixel header gets a 20 pixel box starting 2 pixels below its
            ' top.
            Pnt.Y += .Location.Y + 2
            Sz.Height = .Columns(n).HeaderCell.Size.Height - 4
            Sz.Width = .Columns(n).HeaderCell.Size.Width
            TxtAdSoyad.Location = Pnt
            TxtAdSoyad.Size = Sz
            TxtAdSoyad.Visible = True
            'Sınıf
            n = 2
            Pnt = .GetColumnDisplayRectangle(n, False).Location
            Pnt.X += .Location.X
            Pnt.Y += .Location.Y + 2
            Sz.Height = .Columns(n).HeaderCell.Size.Height - 4
            Sz.Width = .Columns(n).HeaderCell.Size.Width
            TxtSınıf.Location = Pnt
            TxtSınıf.Size = Sz
            TxtSınıf.Visible = True
            'Okul No
            n = 3
            Pnt = .GetColumnDisplayRectangle(n, False).Location
            Pnt.X += .Location.X
            Pnt.Y += .Location.Y + 2
            Sz.Height = .Columns(n).HeaderCell.Size.Height - 4
            Sz.Width = .Columns(n).HeaderCell.Size.Width
            TxtOkulNo.Location = Pnt
            TxtOkulNo.Size = Sz
            TxtOkulNo.Visible = True
        End With
    End Sub
    Public Sub ÖgrenciYükle()
        With GridÖgrenci
            .Rows.Clear()
            Dim strSql As String
            ' Quotes are doubled so a year value containing an apostrophe stays inside the SQL
            ' literal; O'x becomes O''x.
            strSql = "Select * from Ögrenciler where ögretimyılı='" & Replace(dsp_Modül.ÖgretimYılı, "'", "''") & "'"
            rs = New Recordset
            rs.Open(strSql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            Dim basla As Integer
            ' EOF and BOF both true means the query returned no rows, and the grid is left empty.
            If Not (rs.EOF And rs.BOF) Then
                Do While rs.EOF = False
                    ' basla is the new row's 1-based number, stored in cell 0, so the row's index
                    ' is basla - 1.
                    basla = .Rows.Count + 1
                    .Rows.Add(New String() {basla.ToString})
                    ' Appending "" turns a database Null into an empty string, so the filter
                    ' always compares text.
                    .Rows(basla - 1).Cells.Item(1).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(basla - 1).Cells.Item(2).Value = rs.Fields("sınıf").Value & ""
                    .Rows(basla - 1).Cells.Item(3).Value = rs.Fields("okulno").Value & ""
                    .Rows(basla - 1).Cells.Item(4).Value = rs.Fields("tcno").Value & ""
                    .Rows(basla - 1).Cells.Item(5).Value = rs.Fields("olayadı").Value & ""
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            'Sıralamak
            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            'Sira numaraları ekleniyor!

            Dim sayi As Integer
            ' Sorting by name scrambles the numbers given while loading, so column 0 is renumbered
            ' 1 to n in display order.
            For sayi = 0 To GridÖgrenci.Rows.Count - 1
                GridÖgrenci.Rows(sayi).Cells(0).Value = sayi + 1
            Next

        End With
    End Sub
    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub BtnSec_Click(sender As Object, e As EventArgs) Handles BtnSec.Click
        ÖgrenciSec()
    End Sub

    Public Sub ÖgrenciSec()
        With GridÖgrenci
            ' With no current row, the method returns without setting a DialogResult and the form
            ' stays open.
            If .CurrentCell Is Nothing OrElse .CurrentCell.RowIndex < 0 Then Exit Sub
            FrmÖgrenciAdı = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            FrmSınıf = .Rows(.CurrentCell.RowIndex).Cells(2).Value
            FrmOkulNo = .Rows(.CurrentCell.RowIndex).Cells(3).Value
            FrmTCNo = .Rows(.CurrentCell.RowIndex).Cells(4).Value
            ' Only the first 7 characters of the event-name column are passed back.
            FrmOlay = Mid(.Rows(.CurrentCell.RowIndex).Cells(5).Value, 1, 7)

        End With
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub GridÖgrenci_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenci.CellContentClick
    End Sub

    Private Sub GridÖgrenci_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenci.CellDoubleClick
        ÖgrenciSec()
    End Sub

    Private Sub GridÖgrenci_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridÖgrenci.CellPainting
        TxtAramaDüzenle()
    End Sub

    Private Sub TxtAdSoyad_TextChanged(sender As Object, e As EventArgs) Handles TxtAdSoyad.TextChanged
        ÖgrenciArama(GridÖgrenci, 1, TxtAdSoyad)
    End Sub
    Private Sub TxtSınıf_TextChanged(sender As Object, e As EventArgs) Handles TxtSınıf.TextChanged
        ÖgrenciArama(GridÖgrenci, 2, TxtSınıf)
    End Sub
    Private Sub TxtOkulNo_TextChanged(sender As Object, e As EventArgs) Handles TxtOkulNo.TextChanged
        ÖgrenciArama(GridÖgrenci, 3, TxtOkulNo)
    End Sub
    ''' <summary>
    ''' Prefix match that ignores case: "ay" shows "Ayşe" but hides "Maya". Empty text matches at
    ''' index 0, so every row is shown again. Each box resets every row's visibility from its own
    ''' column alone, which overrides what another box had hidden.
    ''' </summary>
    Public Sub ÖgrenciArama(ByVal GridAdi As DataGridView, xSütunno As Integer, ByVal Txtbox As TextBox)
        Try
            For Each foundrow As DataGridViewRow In GridAdi.Rows
                Dim cValue As String = CType(foundrow.Cells(xSütunno).Value, String)
                If cValue.IndexOf(Txtbox.Text, StringComparison.InvariantCultureIgnoreCase) = 0 Then
                    foundrow.Visible = True
                Else
                    foundrow.Visible = False
                End If
            Next

        Catch ex As Exception
        End Try
    End Sub
End Class
