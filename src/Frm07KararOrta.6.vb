' Closes the form from the close button and reruns KurulKararı whenever the text in TXT6, TXT7 or
' TXT9 changes.
Partial Public Class Frm07KararOrta
    Inherits Form

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' TextChanged fires on every keystroke and on any assignment to Text, so KurulKararı runs on
    ''' partly typed or empty text too.
    ''' </summary>
    Private Sub TXT6_TextChanged(sender As Object, e As EventArgs) Handles TXT6.TextChanged
        KurulKararı()
    End Sub

    Private Sub TXT7_TextChanged(sender As Object, e As EventArgs) Handles TXT7.TextChanged
        KurulKararı()
    End Sub

    Private Sub TXT9_TextChanged(sender As Object, e As EventArgs) Handles TXT9.TextChanged
        KurulKararı()
    End Sub

End Class
