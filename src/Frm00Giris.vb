Public Class Frm00Giris
    ' The administrator password (YöneticiSifre, set by Baglan) closes the dialog and the main
    ' window goes on; a wrong one is refused and the dialog stays open.
    Private Sub BtnGiris_Click(sender As Object, e As EventArgs) Handles BtnGiris.Click
        If TxtSifre.Text = YöneticiSifre Then
            DialogResult = DialogResult.OK
        Else
            MsgBox("ŞİFRE YANLIŞ.", vbCritical, "UYARI")
            TxtSifre.Clear()
        End If
    End Sub

    ' AnaFrm's Load does not look at the result, so İptal or closing the window ends the program here.
    Private Sub Frm00Giris_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If DialogResult <> DialogResult.OK Then End
    End Sub
End Class
