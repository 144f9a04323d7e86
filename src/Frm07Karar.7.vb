' Closes the form on request and re-runs KurulKararı whenever TXT7, TXT8 or TXT9 changes, so its
' result follows every edit to those three boxes.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO.Directory

Partial Public Class Frm07Karar
    Inherits Form

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' TextChanged also fires when code assigns Text, so filling these boxes programmatically
    ''' re-runs KurulKararı too.
    ''' </summary>
    Private Sub TXT8_TextChanged(sender As Object, e As EventArgs) Handles TXT8.TextChanged
        KurulKararı()
    End Sub

    Private Sub TXT7_TextChanged(sender As Object, e As EventArgs) Handles TXT7.TextChanged
        KurulKararı()
    End Sub

    Private Sub TXT9_TextChanged(sender As Object, e As EventArgs) Handles TXT9.TextChanged
        KurulKararı()
    End Sub
End Class
