' Reacts to events on a decision form: choosing a past decision in a modal dialog reloads its
' event and student, the date picker copies its date into the student-info grid, and grid data
' errors are swallowed. A chosen decision first resets and locks the form, then OlayBilgiYükle and
' OlayÖgrenciYükle refill it, so the student search runs on freshly loaded rows.
Partial Public Class Frm07KararLise2
    Inherits System.Windows.Forms.Form

    Private Sub TxtKararTarihi_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles TxtKararTarihi.CloseUp

        With GridÖgrenciBilgileri
            ' With two or fewer rows the date is not copied.
            If .Rows.Count > 2 Then
                .Rows(1).Cells(1).Value = TxtKararTarihi.Value.ToShortDateString
            End If
        End With
    End Sub

    Private Sub GridÖgrenciBilgileri_DataError(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles GridÖgrenciBilgileri.DataError
        ' The grid raises no exception for a bad cell value, and nothing else reports it.
        e.ThrowException = False
    End Sub

    Private Sub BtnKararlar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKararlar.Click
        Dim aKararlar As New Frm07Kararlar
        Dim sonuç As DialogResult
        sonuç = aKararlar.ShowDialog
        ' Cancel or close leaves the form unchanged.
        If sonuç = DialogResult.OK Then
            Dim FrmKararNo As String = aKararlar.FrmKararNo
            Dim FrmKararTarihi As String = aKararlar.FrmKararTarihi
            Dim FrmÖgrenciAdı As String = aKararlar.FrmÖgrenciAdı
            Dim FrmOlayKodu As String = aKararlar.FrmOlayKodu
            For i = 0 To ComboOlaylar.Items.Count - 1
                ' Combo items start with a 7-character event code, so "ABC1234 Name" matches code
                ' "ABC1234".
                If FrmOlayKodu = Mid(CStr(ComboOlaylar.Items.Item(i)), 1, 7) Then
                    ComboOlaylar.SelectedIndex = i
                    OlayKodu = FrmOlayKodu
                    ' Skips the code and one separator; for "ABC1234 Name" (length 12) this gives
                    ' Mid(text, 9, 4) = "Name".
                    OlayAdı = Mid(Me.ComboOlaylar.Text, 9, Len(Me.ComboOlaylar.Text) - 8)
                    TXTolaykodu.Text = FrmOlayKodu
                    TxtKararTarihi.Value = Now
                    GridÖgrenciBilgiTemizle()
                    GridÖgrenciler.Rows.Clear()
                    GridÖgrenciBilgileri.Enabled = False
                    TxtKararTarihi.Enabled = False
                    BtnKaydet.Enabled = False
                    BtnYazdir.Enabled = False
                    BtnKararNoAl.Enabled = False
                    OlayBilgiYükle()
                    ' Runs after the grids are cleared and before the search below, which scans
                    ' the rows it loads.
                    OlayÖgrenciYükle(OlayKodu)
                    With GridÖgrenciler
                        For satır = 0 To .Rows.Count - 1
                            ' Column 1 holds the student name and column 2 the image path; only
                            ' the first matching row is used.
                            If FrmÖgrenciAdı = .Rows.Item(satır).Cells(1).Value Then
                                .CurrentCell = .Rows(satır).Cells(1)
                                ÖgrenciAdı = .Rows(.CurrentCell.RowIndex).Cells(1).Value.ToString
                                ResimYolu = .Rows(.CurrentCell.RowIndex).Cells(2).Value.ToString
                                ÖgrenciBilgiYükleGrid(OlayKodu, ÖgrenciAdı, ResimYolu)
                                Exit For
                            End If
                        Next
                    End With
                    ' Stops at the first combo item whose code matches.
                    Exit For
                End If
            Next
        End If
    End Sub
End Class
