' Lets the user pick an event from ComboOlaylar, lists the event's students having the Aranan
' status, and prepares a decision number and date for the selected student. Choosing an event,
' either directly or through the Frm07Kararlar dialog, clears both grids and disables the editing
' controls. It then loads the event's details into shared variables and fills GridÖgrenciler,
' which finally loads the first or the requested student into GridÖgrenciBilgileri. All queries
' share the form-level conn and the rs/rs1 recordsets, and are filtered by the global ÖgretimYılı.
Imports System.ComponentModel
Imports ADODB


Partial Public Class Frm07KararOrta2
    Inherits System.Windows.Forms.Form

    Private Sub TxtKararTarihi_ValueChanged(sender As Object, e As EventArgs) Handles TxtKararTarihi.ValueChanged

    End Sub

    Private Sub GridÖgrenciler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellContentClick

    End Sub

    ''' <summary>
    ''' Reads the student name from column 1 and the picture path from column 2 of the current row.
    ''' It passes them, with the event code in TXTolaykodu, to ÖgrenciBilgiYükleGrid.
    ''' </summary>
    Private Sub GridÖgrenciler_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridÖgrenciler.CellClick


        With GridÖgrenciler
            ' A click can arrive with no current cell, for example on a header, so nothing is
            ' loaded then.
            If .CurrentCell Is Nothing Then Exit Sub
            ÖgrenciAdı = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            ResimYolu = .Rows(.CurrentCell.RowIndex).Cells(2).Value
        End With

        ÖgrenciBilgiYükleGrid(TXTolaykodu.Text, ÖgrenciAdı, ResimYolu)

    End Sub

    Private Sub BtnKapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub GridÖgrenciBilgileri_Scroll(ByVal sender As Object, ByVal e As System.Windows.Forms.ScrollEventArgs) Handles GridÖgrenciBilgileri.Scroll

        ' BtnKararNoTarihDüzenle runs again on every scroll of the info grid.
        BtnKararNoTarihDüzenle()

    End Sub

    Private Sub GridÖgrenciler_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridÖgrenciler.ColumnStateChanged
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        If (dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect) Then
            ' In full-row-select mode, the header's selection colour is set equal to its normal
            ' colour, so a selected column header shows no highlight.
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    Private Sub GridÖgrenciBilgileri_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridÖgrenciBilgileri.ColumnStateChanged
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        If (dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect) Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    Private Sub BtnKararNoAl_Click(sender As Object, e As EventArgs) Handles BtnKararNoAl.Click

        KararNoAl()

    End Sub

    ''' <summary>
    ''' Builds the next decision number as the largest kararno in OlayÖgrenciler for the whole
    ''' school year, not only this event, plus one. For example, stored values 3, empty and 7 give
    ''' 8, and an empty table gives 1. The result is written to row 0, column 1 of
    ''' GridÖgrenciBilgileri, so that grid must already have a row.
    ''' </summary>
    Sub KararNoAl()

        KararNo = "1"

        EnBüyük = 0

        Dim SQLCümle, Aranan As String

        Aranan = "SUÇLANAN ÖĞRENCİ"

        ' Single quotes are doubled so that names containing an apostrophe stay inside the SQL
        ' string literal.
        SQLCümle = "Select * from OlayÖgrenciler where ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs = New Recordset
        rs.Open(SQLCümle, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If rs.EOF = True And rs.BOF = True Then
        Else
            Do While Not rs.EOF
                ' Appending "" turns a DBNull into an empty string, and Val returns 0 for empty or
                ' non-numeric text, so such rows never raise the maximum.
                If Val(rs("kararno").Value & "") > EnBüyük Then EnBüyük = Val(rs("kararno").Value & "")
                rs.MoveNext()
            Loop
        End If
        rs.Close() : rs = Nothing

        KararNo = EnBüyük + 1

        GridÖgrenciBilgileri.Rows(0).Cells(1).Value = KararNo

    End Sub

    Private Sub ComboOlaylar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboOlaylar.SelectedIndexChanged
        ' The combo text is expected as a 7-character code, one separator character, then the name
        ' from position 9. The text must be at least 8 characters, or the length passed to Mid
        ' becomes negative.
        OlayKodu = Mid(ComboOlaylar.Text, 1, 7)
        OlayAdı = Mid(ComboOlaylar.Text, 9, Len(ComboOlaylar.Text) - 8)

        TXTolaykodu.Text = OlayKodu
        TxtKararTarihi.Value = Now

        GridÖgrenciBilgiTemizle()
        GridÖgrenciler.Rows.Clear()

        ' The editing controls are switched off on every event change, so values from the previous
        ' event can't be edited or saved against the new one.
        GridÖgrenciBilgileri.Enabled = False
        TxtKararTarihi.Enabled = False
        BtnKaydet.Enabled = False
        BtnYazdir.Enabled = False

        ' Event details and member substitutions are loaded before the student list, because
        ' loading the list immediately loads the first student's information.
        OlayBilgiYükle()

        OlayÖgrenciYükle(OlayKodu)


    End Sub

    ''' <summary>
    ''' Returns early unless the info grid has at least 2 columns and 2 rows. Otherwise it reads the
    ''' matching olaylar row into the shared Olay* variables; if several rows match, the last one
    ''' wins.
    ''' </summary>
    Sub OlayBilgiYükle()

        If GridÖgrenciBilgileri.ColumnCount < 2 Then Exit Sub
        If GridÖgrenciBilgileri.Rows.Count < 2 Then Exit Sub

        OlayKodu = Mid(ComboOlaylar.Text, 1, 7)
        OlayAdı = Mid(ComboOlaylar.Text, 9, Len(ComboOlaylar.Text) - 8)

        Dim SQLCümle As String

        SQLCümle = "Select * from olaylar where olaykodu='" & Replace(OlayKodu, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"

        rs = New Recordset
        rs.Open(SQLCümle, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If rs.EOF = True And rs.BOF = True Then

        Else
            rs.MoveFirst()

            Do While Not rs.EOF

                OlayYer = rs("yer").Value & ""
                OlayTarih = rs("tarih").Value & " - " & rs("saat").Value & ""
                OlayÖzet = rs("özet").Value & ""
                ' Builds a sentence from the person and the date/number fields, using fixed
                ' Turkish connecting words.
                OlayKisi = rs("kişi").Value & " nın " & rs("tarihsayı").Value & " tarih ve sayılı dilekçesi"

                ' A board member whose trimmed name equals DilekçeyiVeren is replaced by the
                ' matching substitute and title. The replacement overwrites the shared variable,
                ' so it stays in effect for later calls.
                If Trim(DilekçeyiVeren) = Trim(KurulBaşkanı) Then
                    KurulBaşkanı = YedekKurulBaşkanı
                    KurulBaşkanıünvan = YedekKurulBaşkanıünvan
                End If

                If Trim(DilekçeyiVeren) = Trim(Üye1) Then
                    Üye1 = YedekÜye1
                    Üye1ünvan = YedekÜye1ünvan
                End If

                If Trim(DilekçeyiVeren) = Trim(Üye2) Then
                    Üye2 = YedekÜye2
                    Üye2ünvan = YedekÜye2ünvan
                End If

                If Trim(DilekçeyiVeren) = Trim(Üye3) Then
                    Üye3 = YedekÜye3
                    Üye3ünvan = YedekÜye3ünvan
                End If

                If Trim(DilekçeyiVeren) = Trim(Üye4) Then
                    Üye4 = YedekÜye4
                    Üye4ünvan = YedekÜye4ünvan
                End If

                rs.MoveNext()
            Loop
        End If

        rs.Close() : rs = Nothing

    End Sub

    ''' <summary>
    ''' Queries with the xOlayKodu argument, but also resets the shared OlayKodu from the text box.
    ''' Each matching row adds a grid row holding a number, the name and the picture path.
    ''' </summary>
    Sub OlayÖgrenciYükle(xOlayKodu As String)
        Dim SQLCümle, Aranan As String

        BtnKaydet.Enabled = False

        OlayKodu = TXTolaykodu.Text

        With GridÖgrenciler
            .Rows.Clear()

            Aranan = "SUÇLANAN ÖĞRENCİ"

            SQLCümle = "Select * from OlayÖgrenciler where olaykodu='" & Replace(xOlayKodu, "'", "''") & "' and durumu='" & Aranan & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
            rs = New Recordset
            rs.Open(SQLCümle, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If rs.EOF = True And rs.BOF = True Then
            Else
                Dim i As Integer
                Dim SatırDizi() As String
                Do While Not rs.EOF
                    ' Rows.Count + 1 is the number shown for the new row, so i - 1 is the index
                    ' the row just added is expected to have.
                    i = GridÖgrenciler.Rows.Count + 1
                    SatırDizi = New String() {i.ToString}
                    .Rows.Add(SatırDizi)

                    .Rows.Item(i - 1).Cells(1).Value = rs("adsoyad").Value & ""
                    ' ResimYoluAl uses rs1, so it does not disturb rs, which this loop is still
                    ' walking.
                    .Rows.Item(i - 1).Cells(2).Value = ResimYoluAl(rs("adsoyad").Value & "")

                    rs.MoveNext()
                Loop
            End If
            rs.Close() : rs = Nothing
            ' Sorting by name scrambles the numbers given during loading, so the loop below
            ' renumbers the rows 1 to n in display order.
            .Sort(.Columns(1), ListSortDirection.Ascending)

            For i As Integer = 0 To .Rows.Count - 1 : .Rows(i).Cells(0).Value = i + 1 : Next

            GridÖgrenciBilgiTemizle()

            ' When at least one student exists, the first row is selected and loaded, just as a
            ' click on it would do.
            If .Rows.Count > 0 Then
                .CurrentCell = .Rows(0).Cells(1)

                ÖgrenciAdı = .Rows(.CurrentCell.RowIndex).Cells(1).Value.ToString
                ResimYolu = .Rows(.CurrentCell.RowIndex).Cells(2).Value.ToString

                ÖgrenciBilgiYükleGrid(TXTolaykodu.Text, ÖgrenciAdı, ResimYolu)

            End If
        End With

    End Sub

    ''' <summary>
    ''' Returns the resimyolu of the last Ögrenciler row matching the name and school year, or an
    ''' empty string when there is no match.
    ''' </summary>
    Function ResimYoluAl(xÖgrAd As String) As String
        Dim SQLCümle As String
        Dim Dyl As String = ""

        SQLCümle = "Select * from Ögrenciler where adsoyad='" & Replace(xÖgrAd, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs1 = New Recordset
        rs1.Open(SQLCümle, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If rs1.EOF = True And rs1.BOF = True Then

        Else
            rs1.MoveFirst()

            Do While Not rs1.EOF
                Dyl = rs1("resimyolu").Value & ""

                rs1.MoveNext()
            Loop
        End If
        rs1.Close() : rs1 = Nothing

        ResimYoluAl = Dyl


    End Function

    Private Sub TxtKararTarihi_CloseUp(sender As Object, e As EventArgs) Handles TxtKararTarihi.CloseUp
        With GridÖgrenciBilgileri
            ' Writes the chosen date as a short date into row 1, column 1, and only when the grid
            ' has more than 2 rows.
            If .Rows.Count > 2 Then .Rows(1).Cells(1).Value = TxtKararTarihi.Value.ToShortDateString
        End With
    End Sub

    Private Sub GridÖgrenciBilgileri_DataError(sender As Object, e As DataGridViewDataErrorEventArgs) Handles GridÖgrenciBilgileri.DataError
        ' Conversion and formatting errors in the info grid are swallowed instead of showing the
        ' default error dialog.
        e.ThrowException = False
    End Sub

    Private Sub BtnKararlar_Click(sender As Object, e As EventArgs) Handles BtnKararlar.Click
        Dim YeniForm As Frm07Kararlar
        YeniForm = New Frm07Kararlar
        Dim result As DialogResult

        result = YeniForm.ShowDialog()

        ' Only an OK result reopens the chosen decision; any other result leaves the form as it
        ' was.
        If result = DialogResult.OK Then

            Dim xFrmKararNo As String = YeniForm.FrmKararNo
            Dim xFrmKararTarihi As String = YeniForm.FrmKararTarihi
            Dim xFrmÖgrenciAdı As String = YeniForm.FrmÖgrenciAdı
            Dim xFrmOlayKodu As String = YeniForm.FrmOlayKodu

            For i As Integer = 0 To ComboOlaylar.Items.Count - 1
                ' Finds the combo item whose first 7 characters equal the dialog's event code.
                ' Setting SelectedIndex raises SelectedIndexChanged when the index changes, and
                ' the steps below then repeat that loading sequence and also disable BtnKararNoAl.
                If xFrmOlayKodu = Mid(ComboOlaylar.Items(i), 1, 7) Then
                    ComboOlaylar.SelectedIndex = i

                    OlayKodu = xFrmOlayKodu
                    OlayAdı = Mid(ComboOlaylar.Text, 9, Len(ComboOlaylar.Text) - 8)

                    TXTolaykodu.Text = xFrmOlayKodu
                    TxtKararTarihi.Value = Now

                    GridÖgrenciBilgiTemizle()
                    GridÖgrenciler.Rows.Clear()

                    GridÖgrenciBilgileri.Enabled = False
                    TxtKararTarihi.Enabled = False
                    BtnKaydet.Enabled = False
                    BtnYazdir.Enabled = False
                    BtnKararNoAl.Enabled = False

                    OlayBilgiYükle()

                    OlayÖgrenciYükle(OlayKodu)

                    With GridÖgrenciler

                        For j As Integer = 0 To .Rows.Count - 1
                            ' Selects and loads the first row whose name equals the dialog's
                            ' student. If no row matches, the first row chosen by OlayÖgrenciYükle
                            ' stays loaded.
                            If xFrmÖgrenciAdı = .Rows(j).Cells(1).Value Then
                                .CurrentCell = .Rows(j).Cells(1)

                                ÖgrenciAdı = .Rows(.CurrentCell.RowIndex).Cells(1).Value.ToString
                                ResimYolu = .Rows(.CurrentCell.RowIndex).Cells(2).Value.ToString

                                ÖgrenciBilgiYükleGrid(OlayKodu, ÖgrenciAdı, ResimYolu)
                                Exit For
                            End If
                        Next
                    End With


                    ' Stops at the first matching event. If no item matches, nothing is reloaded.
                    Exit For
                End If

            Next
        End If

    End Sub

End Class
