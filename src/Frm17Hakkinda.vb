Public Class Frm17Hakkinda
    ' The close button is the form's CancelButton, so it closes the dialog with no handler.
    Private Sub Frm17Hakkinda_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        LblBilgi.Text = "DİSİPLİN PROGRAMI" & vbNewLine & vbNewLine & OkulAdı & vbNewLine &
            "Öğretim Yılı: " & ÖgretimYılı & vbNewLine & vbNewLine &
            If(DemoBoolean, "LİSANSLI SÜRÜM", "DEMO SÜRÜM") & vbNewLine & vbNewLine & "www.vendor.example"
    End Sub
End Class
