Imports System.ComponentModel
Imports System.Windows.Forms
Imports ADODB
Public Class Frm13YönetmelikMaddeleri
    Private Sub Frm13YönetmelikMaddeleri_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        Dim Ekran_Genişliği As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim Ekran_Yüksekliği As Integer = Screen.PrimaryScreen.Bounds.Height
        ' The form is sized to seven eighths of the primary screen in each direction and offset by
        ' one sixteenth, so it is centred; on a 1920-wide screen that gives a width of 1680 and a
        ' left edge of 120, leaving 120 on each side.
        Me.Size = New System.Drawing.Size(CInt(Ekran_Genişliği - Ekran_Genişliği / 8), CInt(Ekran_Yüksekliği - Ekran_Yüksekliği / 8)) 'boyut
        Me.Location = New System.Drawing.Point(CInt(Ekran_Genişliği / 16), CInt(Ekran_Yüksekliği / 16)) 'konum
        Call MaddeAl()
    End Sub

    ''' <summary>
    ''' Rebuilds the grid from every cezamaddeleri record, putting ceza, madde and açıklama in
    ''' columns 0 to 2; appending "" turns null fields into empty text.
    ''' </summary>
    Sub MaddeAl()
        With GridYönMadde
            .Rows.Clear()
            Dim Kayıt As Integer
            Dim Sınıf As String
            Dim SQL As String
            SQL = "Select * from cezamaddeleri"
            rs = New Recordset
            rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' When EOF and BOF are both true the recordset is empty, so no rows are added.
            If rs.EOF And rs.BOF Then
            Else
                Do While rs.EOF = False
                    ' The new row's number briefly fills the first cell until ceza overwrites it.
                    Kayıt = .Rows.Count + 1
                    .Rows.Add({Kayıt.ToString})
                    .Rows(Kayıt - 1).Cells(0).Value = rs.Fields("ceza").Value & ""
                    .Rows(Kayıt - 1).Cells(1).Value = rs.Fields("madde").Value & ""
                    .Rows(Kayıt - 1).Cells(2).Value = rs.Fields("açıklama").Value & ""
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            ' Rows are ordered by madde; the cells hold strings, so "10" sorts before "2".
            .Sort(.Columns(1), ListSortDirection.Ascending)
            With .DefaultCellStyle
                .WrapMode = DataGridViewTriState.True
            End With

        End With
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Close()
    End Sub

    Private Sub BtnStrEkle_Click(sender As Object, e As EventArgs) Handles BtnStrEkle.Click
        With GridYönMadde
            ' The blank row goes directly below the current row, or at the end when no cell is
            ' selected, and receives focus.
            Dim i As Integer = If(.CurrentCell Is Nothing, .Rows.Count, .CurrentCell.RowIndex + 1)
            .Rows.Insert(i)
            .Rows(i).Cells(0).Value = ""
            .CurrentCell = .Rows(i).Cells(0)
        End With
    End Sub

    Private Sub BtnStrSil_Click(sender As Object, e As EventArgs) Handles BtnStrSil.Click
        With GridYönMadde
            If .CurrentCell Is Nothing Then Exit Sub
            Dim Soru As String
            Soru = "Seçili satır silinecek. Emin misiniz?"

            If MsgBox(Soru, MsgBoxStyle.Question + vbYesNo, "SİLME ONAYI") = MsgBoxResult.Yes Then
                .Rows.RemoveAt(.CurrentCell.RowIndex)
            End If
        End With
    End Sub

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        ' These two calls run before anything is written; the grid is then written to
        ' cezamaddeleri row by row.
        TabloSil("cezamaddeleri")
        TablolarınKontrolü()
        With GridYönMadde
            Dim i As Integer
            i = 0
' Rows whose first cell is empty are dropped; after a removal i stays the same because the next
' row shifts into that index. For rows A, "", B, the row at 1 is removed and B is checked at 1.
L01:        If i < .Rows.Count Then
                If .Rows(i).Cells(0).Value = "" Then
                    .Rows.RemoveAt(i)
                    GoTo L01
                Else
                    i = i + 1
                    GoTo L01
                End If
            End If

            Dim SQL As String
            SQL = "Select * from cezamaddeleri"
            rs = New Recordset
            rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            For i = 0 To .Rows.Count - 1
                rs.AddNew()
                rs.Fields("ceza").Value = .Rows(i).Cells(0).Value & ""
                rs.Fields("madde").Value = .Rows(i).Cells(1).Value & ""
                rs.Fields("açıklama").Value = .Rows(i).Cells(2).Value & ""
                rs.Update()
            Next
            rs.Close()
            rs = Nothing
            MsgBox("Kayıt tamamlandı.", MsgBoxStyle.Information, "BİLGİ")
        End With
        ' Reloading shows the saved records in sorted order.
        Call MaddeAl()
    End Sub
End Class
