''' <summary>
''' Saves the three licence codes typed on this form into uid.lsn, lsn1.lsn and lsn2.lsn in the
''' program folder. Each code is trimmed and overwrites the earlier file. The user is told they take
''' effect at the next start, and any write error goes to RealHata.
''' </summary>
Public Class Frm18Lisans
    ' Writes the codes, one line each, to the files AnaFrm's Load reads at start.
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        Try
            IO.File.WriteAllText(Application.StartupPath & "\uid.lsn", TxtUid.Text.Trim)
            IO.File.WriteAllText(Application.StartupPath & "\lsn1.lsn", TxtLisans1.Text.Trim)
            IO.File.WriteAllText(Application.StartupPath & "\lsn2.lsn", TxtLisans2.Text.Trim)
            MsgBox("LİSANS KODLARI KAYDEDİLDİ." & vbNewLine & "Kodlar programın bir sonraki açılışında geçerli olur.", vbInformation, "LİSANS GİRİŞİ")
            Me.Close()
        Catch ex As Exception
            Call RealHata(Err.Number, Err.Description)
        End Try
    End Sub
End Class
