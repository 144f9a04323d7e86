Public Class Frm07Yazdir
    ''' <summary>
    ''' Filled only by the print button, so a caller should read these names only after the dialog
    ''' returns OK. Cancelling leaves them unchanged.
    ''' </summary>
    Public yBaskan, yÜye1, yÜye2, yÜye3, yÜye4 As String

    Private Sub Btniptal_Click(sender As Object, e As EventArgs) Handles Btniptal.Click
        Me.Close()
    End Sub

    Private Sub Frm07KararYazdir_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Runs before the captions below are copied from the shared values, so whatever it loads
        ' is already in place.
        KurumBilgiAl()
        RBbaskan.Text = KurulBaşkanı
        RBüye1.Text = Üye1
        RBüye2.Text = Üye2
        RBüye3.Text = Üye3
        RBüye4.Text = Üye4
        ' If a substitute's value is empty and this changes the caption to empty, that button's
        ' TextChanged handler disables it.
        RBbaskanyedek.Text = YedekKurulBaşkanı
        RBüye1yedek.Text = YedekÜye1
        RBüye2yedek.Text = YedekÜye2
        RBüye3yedek.Text = YedekÜye3
        RBüye4yedek.Text = YedekÜye4
    End Sub

    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        ' Each seat starts with the principal's name and is then replaced by the substitute's name
        ' if that substitute's button is checked. For example, with RBüye2yedek checked, yÜye2
        ' becomes RBüye2yedek.Text.
        yBaskan = RBbaskan.Text
        yÜye1 = RBüye1.Text
        yÜye2 = RBüye2.Text
        yÜye3 = RBüye3.Text
        yÜye4 = RBüye4.Text

        If RBbaskanyedek.Checked = True Then
            yBaskan = RBbaskanyedek.Text
        End If
        If RBüye1yedek.Checked = True Then
            yÜye1 = RBüye1yedek.Text
        End If
        If RBüye2yedek.Checked = True Then
            yÜye2 = RBüye2yedek.Text
        End If
        If RBüye3yedek.Checked = True Then
            yÜye3 = RBüye3yedek.Text
        End If
        If RBüye4yedek.Checked = True Then
            yÜye4 = RBüye4yedek.Text
        End If
        ' This lets the caller's ShowDialog see OK. The cancel button closes without setting it.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub RBbaskanyedek_TextChanged(sender As Object, e As EventArgs) Handles RBbaskanyedek.TextChanged
        ' Disabling an empty substitute stops the user from choosing it, so a blank name cannot
        ' replace a principal. Nothing here re-enables the button.
        If RBbaskanyedek.Text = "" Then
            RBbaskanyedek.Enabled = False
        End If
    End Sub

    Private Sub RBüye1yedek_TextChanged(sender As Object, e As EventArgs) Handles RBüye1yedek.TextChanged
        If RBüye1yedek.Text = "" Then
            RBüye1yedek.Enabled = False
        End If
    End Sub

    Private Sub RBüye2yedek_TextChanged(sender As Object, e As EventArgs) Handles RBüye2yedek.TextChanged
        If RBüye2yedek.Text = "" Then
            RBüye2yedek.Enabled = False
        End If
    End Sub

    Private Sub RBüye3yedek_TextChanged(sender As Object, e As EventArgs) Handles RBüye3yedek.TextChanged
        If RBüye3yedek.Text = "" Then
            RBüye3yedek.Enabled = False
        End If
    End Sub

    Private Sub RBüye4yedek_TextChanged(sender As Object, e As EventArgs) Handles RBüye4yedek.TextChanged
        If RBüye4yedek.Text = "" Then
            RBüye4yedek.Enabled = False
        End If
    End Sub
End Class
