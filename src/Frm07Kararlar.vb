''' <summary>
''' Shows the current school year's recorded decisions in a grid, filters them by student name as
''' text is typed, and hands one chosen decision back to the form that opened it. The grid is filled
''' once on load. Double-clicking a row or pressing BtnSec copies that row's decision number,
''' decision date, student name and event code into the four public fields, then closes with
''' DialogResult.OK. BtnKapat closes with Cancel without setting them, so the caller should read the
''' fields only after an OK result.
''' </summary>
Public Class Frm07Kararlar

    Public FrmKararNo As String
    Public FrmKararTarihi As String
    Public FrmÖgrenciAdı As String
    Public FrmOlayKodu As String

    Private Sub Frm07Kararlar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        KararYükle()
    End Sub

    ''' <summary>
    ''' Lists the current school year's OlayÖgrenciler rows that carry a decision number.
    ''' Columns: 0 SIRA, 1 KARAR NO, 2 KARAR TARİHİ, 3 ÖĞRENCİ, 4 SINIF, 5 OLAY KODU, 6 VERİLEN CEZA.
    ''' </summary>
    Sub KararYükle()
        With GridKarar
            .Rows.Clear()
            rs = New ADODB.Recordset
            rs.Open(SorguKomutu("Select * from OlayÖgrenciler where ögretimyılı=? and kararno<>''", ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Do While Not rs.EOF
                .Rows.Add(New String() {(.Rows.Count + 1).ToString, rs.Fields("kararno").Value & "", rs.Fields("karartarihi").Value & "",
                          rs.Fields("adsoyad").Value & "", rs.Fields("sınıf").Value & "", rs.Fields("olaykodu").Value & "", rs.Fields("verilenceza").Value & ""})
                rs.MoveNext()
            Loop
            rs.Close()
            rs = Nothing
        End With
    End Sub

    Private Sub TxtAra_TextChanged(sender As Object, e As EventArgs) Handles TxtAra.TextChanged
        ' As in Frm04OgrenciAl: a row stays visible when its student name starts with the typed
        ' text, ignoring case.
        GridKarar.CurrentCell = Nothing
        For Each row As DataGridViewRow In GridKarar.Rows
            ' An empty search gives IndexOf 0 for every row, so all rows show again.
            row.Visible = (row.Cells(3).Value & "").IndexOf(TxtAra.Text, StringComparison.InvariantCultureIgnoreCase) = 0
        Next
    End Sub

    Sub KararSeç()
        With GridKarar
            ' With no current cell nothing happens and the form stays open.
            If .CurrentCell Is Nothing OrElse .CurrentCell.RowIndex < 0 Then Exit Sub
            Dim satır As DataGridViewRow = .Rows(.CurrentCell.RowIndex)
            FrmKararNo = satır.Cells(1).Value
            FrmKararTarihi = satır.Cells(2).Value
            FrmÖgrenciAdı = satır.Cells(3).Value
            FrmOlayKodu = satır.Cells(5).Value
        End With
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnSec_Click(sender As Object, e As EventArgs) Handles BtnSec.Click
        KararSeç()
    End Sub

    Private Sub GridKarar_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridKarar.CellDoubleClick
        ' RowIndex -1 is the header row, so double-clicking a header selects nothing.
        If e.RowIndex >= 0 Then KararSeç()
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
