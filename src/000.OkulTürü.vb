''' <summary>
''' Form that records the school type and teaching year as the first row of the genelbilgiler table.
''' Loading fills the year list, and confirming writes both values and closes the form.
''' </summary>
Public Class Frm000OkulTürü

    Private Sub BtnOK_Click(sender As Object, e As EventArgs) Handles BtnOK.Click
        rs = New ADODB.Recordset
        Dim sorgu As String = "Select * from genelbilgiler"
        rs.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' An empty table gets a blank row first so MoveFirst and the field writes have a row to
        ' edit.
        If rs.EOF And rs.BOF Then
            rs.AddNew()
            rs.Update()
        End If
        rs.MoveFirst()
        If RBTNlise.Checked = True Then
            rs.Fields("okultürü").Value = "LİSE"
        Else
            rs.Fields("okultürü").Value = "ORTAOKUL"
        End If
        rs.Fields("ögretimyılı").Value = CboxÖgretimYılı.Text
        rs.Update()
        rs.Close()
        rs = Nothing
        Me.Close()
    End Sub

    Private Sub Frm000OkulTürü_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For i As Integer = 2016 To 2150 Step +1
            ' For example, 2016 yields "2016-2017".
            CboxÖgretimYılı.Items.Add(i & "-" & i + 1)
        Next
        CboxÖgretimYılı.SelectedIndex = 0
    End Sub

End Class
