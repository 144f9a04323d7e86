''' <summary>
''' Window whose only code, on load, borrows AnaFrm's icon.
''' </summary>
Public Class Frm07AramaKararı

    Private Sub Frm07AramaKararı_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Reading My.Forms.AnaFrm creates that default instance if none exists yet.
        Me.Icon = My.Forms.AnaFrm.Icon
    End Sub
End Class
