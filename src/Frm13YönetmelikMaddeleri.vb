' Loads, edits and saves the rows of the cezamaddeleri table in two grids, one per okultürü value,
' "LİSE" and "ORTAOKUL". On load the form sizes itself to the primary screen, fills both grids
' through MaddeAl and opens the tab that matches dsp_Modül.OkulTürü. The add and delete buttons
' act on the grid of the selected tab, picked by tab name. Saving writes both grids back through
' MaddeKaydet and then reloads them. All database work shares dsp_Modül.rs and dsp_Modül.conn, so
' each method opens, uses and closes rs before the next one starts.
Imports System.ComponentModel

Public Class Frm13YönetmelikMaddeleri
    Private Sub Frm13YönetmelikMaddeleri_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Icon = AnaFrm.Icon
        Dim Genişlik As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim Yükseklik As Integer = Screen.PrimaryScreen.Bounds.Height
        ' The form takes 7/8 of the screen and is centred by a 1/16 margin on each side; for a
        ' 1920-pixel-wide screen it is 1680 wide at x = 120.
        Me.Size = New Size(Genişlik - Genişlik / 8, Yükseklik - Yükseklik / 8)
        Me.Location = New Point(Genişlik / 16, Yükseklik / 16)

        dsp_Modül.KurumBilgiAl()

        MaddeAl(GridYönMaddeLise, "LİSE")
        MaddeAl(GridYönMaddeOrta, "ORTAOKUL")

        ' For any other OkulTürü value the tab control keeps its designer default.
        If dsp_Modül.OkulTürü = "LİSE" Then
            TabControl1.SelectedIndex = 0
        ElseIf dsp_Modül.OkulTürü = "ORTAOKUL" Then
            TabControl1.SelectedIndex = 1
        End If

    End Sub

    Sub MaddeAl(xGridAdi As DataGridView, xOkulTürü As String)
        With xGridAdi

            ' Clearing first lets the save handler call this again without doubling the rows.
            .Rows.Clear()
            Dim MaddeSec As String = "Select * from cezamaddeleri where okultürü='" & xOkulTürü & "'"
            dsp_Modül.rs = New ADODB.Recordset
            dsp_Modül.rs.Open(MaddeSec, dsp_Modül.conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' EOF and BOF both true means the query returned no rows, so the grid stays empty.
            If dsp_Modül.rs.EOF = True And dsp_Modül.rs.BOF = True Then
            Else
                Dim K As Integer
                Do While dsp_Modül.rs.EOF = False

                    ' K is one past the current count, so the new row sits at index K - 1; with 2
                    ' rows loaded, K = 3 and the row lands at index 2. Its first cell briefly
                    ' holds K until ceza overwrites it.
                    K = .Rows.Count + 1
                    .Rows.Add({K.ToString})
                    ' Appending "" turns a null field into an empty string before it reaches the
                    ' grid.
                    .Rows(K - 1).Cells(0).Value = dsp_Modül.rs.Fields("ceza").Value & ""
                    .Rows(K - 1).Cells(1).Value = dsp_Modül.rs.Fields("madde").Value & ""
                    .Rows(K - 1).Cells(2).Value = dsp_Modül.rs.Fields("açıklama").Value & ""

                    dsp_Modül.rs.MoveNext()

                Loop
            End If
            dsp_Modül.rs.Close()
            dsp_Modül.rs = Nothing
            ' Sorting by column 1 orders the rules by their madde value.
            .Sort(.Columns.Item(1), System.ComponentModel.ListSortDirection.Ascending)
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
        End With

    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub BtnStrEkle_Click(sender As Object, e As EventArgs) Handles BtnStrEkle.Click

        ' Both branches do the same work and differ only in the grid they use.
        Select Case TabControl1.SelectedTab.Name

            Case "TabPage1"
                With GridYönMaddeLise
                    Dim y As Integer = 0
                    ' On an empty grid one row is added at index 0; otherwise the new row goes
                    ' just below the current cell's row and takes the focus.
                    If .Rows.Count <= 0 Then
                        y = 1
                        .Rows.Add(y)
                        .Rows(y - 1).Cells(0).Value = ""
                        .CurrentCell = .Rows(y - 1).Cells(0)
                    Else
                        y = .CurrentCell.RowIndex + 1
                        .Rows.Insert(y, {})
                        .Rows(y).Cells(0).Value = ""
                        .CurrentCell = .Rows(y).Cells(0)
                    End If
                End With
            Case "TabPage2"
                With GridYönMaddeOrta
                    Dim y As Integer = 0
                    If .Rows.Count <= 0 Then
                        y = 1
                        .Rows.Add(y)
                        .Rows(y - 1).Cells(0).Value = ""
                        .CurrentCell = .Rows(y - 1).Cells(0)
                    Else
                        y = .CurrentCell.RowIndex + 1
                        .Rows.Insert(y, {})
                        .Rows(y).Cells(0).Value = ""
                        .CurrentCell = .Rows(y).Cells(0)
                    End If
                End With

        End Select
    End Sub

    Private Sub BtnStrSil_Click(sender As Object, e As EventArgs) Handles BtnStrSil.Click

        Select Case TabControl1.SelectedTab.Name

            Case "TabPage1"

                With GridYönMaddeLise
                    ' Nothing to delete on an empty grid, so no confirmation is shown.
                    If .Rows.Count <= 0 Then Exit Sub
                    Dim xString As String = "Seçili satır silinecek. Emin misiniz?"
                    If MsgBox(xString, vbQuestion + vbYesNo, "SİLME ONAYI") = vbYes Then
                        .Rows.RemoveAt(.CurrentCell.RowIndex)
                    End If
                End With

            Case "TabPage2"

                With GridYönMaddeOrta
                    If .Rows.Count <= 0 Then Exit Sub
                    Dim xString As String = "Seçili satır silinecek. Emin misiniz?"
                    If MsgBox(xString, vbQuestion + vbYesNo, "SİLME ONAYI") = vbYes Then
                        .Rows.RemoveAt(.CurrentCell.RowIndex)
                    End If
                End With

        End Select
    End Sub

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click

        ' Order matters: these two calls run before any row is written, both grids are saved next,
        ' and the reload then shows exactly what is stored.
        dsp_Modül.TabloSil("cezamaddeleri")
        dsp_Modül.TablolarınKontrolü()
        MaddeKaydet(GridYönMaddeLise, "LİSE")
        MaddeKaydet(GridYönMaddeOrta, "ORTAOKUL")
        MaddeAl(GridYönMaddeLise, "LİSE")
        MaddeAl(GridYönMaddeOrta, "ORTAOKUL")
        MsgBox("Kayıt tamamlandı.", vbInformation, "BİLGİ")

    End Sub

    Sub MaddeKaydet(xGridAdı As DataGridView, xOkulTürü As String)
        With xGridAdı
            If .Rows.Count <= 0 Then Exit Sub
            Dim K As Integer = 0
' A row whose first cell is empty is dropped. K is not advanced after a removal, because the next
' row shifts into index K; for rows "", "", "A" index 0 is removed twice and "A" is kept.
AAA:        If K < .Rows.Count AndAlso .Rows(K).Cells(0).Value = "" Then
                .Rows.RemoveAt(K)
                GoTo AAA
            End If
            K = K + 1
            If K < .Rows.Count Then GoTo AAA
            ' The recordset is opened only to append rows, and okultürü is set on each row so that
            ' both grids share one table.
            Dim MaddeSec As String = "Select * from cezamaddeleri"
            dsp_Modül.rs = New ADODB.Recordset
            dsp_Modül.rs.Open(MaddeSec, dsp_Modül.conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Try
            For i As Integer = 0 To .Rows.Count - 1
                dsp_Modül.rs.AddNew()
                dsp_Modül.rs.Fields("okultürü").Value = xOkulTürü
                dsp_Modül.rs.Fields("ceza").Value = .Rows(i).Cells(0).Value & ""
                dsp_Modül.rs.Fields("madde").Value = .Rows(i).Cells(1).Value & ""
                dsp_Modül.rs.Fields("açıklama").Value = .Rows(i).Cells(2).Value & ""
                dsp_Modül.rs.Update()
            Next
            Finally
                ' If an error leaves an AddNew pending, it is cancelled so that Close does not
                ' fail on a half-written row.
                If dsp_Modül.rs.EditMode <> ADODB.EditModeEnum.adEditNone Then dsp_Modül.rs.CancelUpdate()
                dsp_Modül.rs.Close()
                dsp_Modül.rs = Nothing
            End Try
        End With
    End Sub

    ''' <summary>
    ''' The filter runs on both grids whichever tab is shown.
    ''' </summary>
    Private Sub TxtArama_TextChanged(sender As Object, e As EventArgs) Handles TxtArama.TextChanged
        Arama(GridYönMaddeLise)
        Arama(GridYönMaddeOrta)
    End Sub
    ''' <summary>
    ''' A row stays visible if any cell's text contains the search text, ignoring case; an empty
    ''' search text matches every row. An exception ends the pass and leaves the rows already set as
    ''' they are.
    ''' </summary>
    Sub Arama(GridAdi As DataGridView)
        Try
            For Each Row As DataGridViewRow In GridAdi.Rows
                Dim Bulundu As Boolean = False
                For Each cell As DataGridViewCell In Row.Cells
                    If cell.Value IsNot Nothing Then
                        If cell.Value.ToString().ToLower().Contains(TxtArama.Text.ToLower()) Then
                            Bulundu = True
                        End If
                    End If
                Next
                Row.Visible = Bulundu
            Next
        Catch ex As Exception
        End Try
    End Sub

    Private Sub GridYönMaddeLise_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridYönMaddeLise.CellContentClick
    End Sub

    Private Sub GridYönMaddeLise_ColumnStateChanged(ByVal sender As Object, ByVal e As DataGridViewColumnStateChangedEventArgs) Handles GridYönMaddeLise.ColumnStateChanged

        Dim dataGridView As DataGridView = DirectCast(sender, DataGridView)
        ' In full-row selection, the header's selection colour is set to its normal colour so that
        ' selected rows do not highlight the column headers.
        If dataGridView.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dataGridView.ColumnHeadersDefaultCellStyle.BackColor
        End If

    End Sub

    Private Sub GridYönMaddeOrta_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridYönMaddeOrta.CellContentClick
    End Sub

    ''' <summary>
    ''' Same header colour handling as the LİSE grid.
    ''' </summary>
    Private Sub GridYönMaddeOrta_ColumnStateChanged(ByVal sender As Object, ByVal e As DataGridViewColumnStateChangedEventArgs) Handles GridYönMaddeOrta.ColumnStateChanged

        Dim dataGridView As DataGridView = DirectCast(sender, DataGridView)
        If dataGridView.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dataGridView.ColumnHeadersDefaultCellStyle.BackColor
        End If

    End Sub

End Class
