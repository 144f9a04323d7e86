' Shows and edits one olayÖgrenciler record at a time in GridÖgrenciBilgileri, a grid whose column
' 1 holds one value per fixed row index from 0 to 20. Clicking a row in GridÖgrenciler stores the
' name and picture path in form-level fields and calls ÖgrenciBilgiYükleGrid, which clears the
' grid, reads the record matching the TXTolaykodu code, name and ÖgretimYılı, fills the rows and
' loads the picture. Cell edits are committed at once by CurrentCellDirtyStateChanged so that
' CellValueChanged can derive rows 16 to 19 from row 15 and call KurulKararı. KararNoAl writes the
' next number into row 0, and the save button runs ÖgrenciBilgiGüncelle only when that row is
' filled.
Imports ADODB
Imports System.IO

Partial Public Class Frm07KararLise2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the detail grid for one record. Because setting cells raises CellValueChanged, the
    ''' order of assignments matters: row 15 is written before rows 18 and 19, so the stored values
    ''' replace what the change handler computed.
    ''' </summary>
    Sub ÖgrenciBilgiYükleGrid(xOlayKodu As String, xÖgrenciAdı As String, xResimYolu As String)
        ' Clearing comes first, so a name with no matching record leaves an empty grid, no picture
        ' and no label text.
        Call GridÖgrenciBilgiTemizle()
        With GridÖgrenciBilgileri
            If .Rows.Count <= 0 Then Exit Sub
            LBLögrenci.Text = xÖgrenciAdı
            .Enabled = True
            Dim SQLEkle As String
            ' Single quotes in the code and the name are doubled so that they stay inside the SQL
            ' literal; for example, A'B becomes A''B.
            SQLEkle = "Select * from olayÖgrenciler where olaykodu='" & Replace(xOlayKodu, "'", "''") & "' and adsoyad='" & Replace(xÖgrenciAdı, "'", "''") &
                "' and ögretimyılı='" & ÖgretimYılı & "'"
            rs = New Recordset
            rs.Open(SQLEkle, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' When no record matches, nothing is loaded. The recordset is still closed below, and
            ' the buttons are still enabled for a non-empty name.
            If rs.EOF And rs.BOF Then 'ilk defa okunacak ise 
            Else
                ' Row 0 takes kararno in both branches. An empty kararno here is what selects the
                ' unsaved branch below.
                .Rows(0).Cells(1).Value = (rs.Fields("kararno").Value & "")
                If (rs.Fields("karartarihi").Value & "") = "" Then
                    ' A blank stored date shows the current date and time in the picker instead of
                    ' leaving it unset.
                    TxtKararTarihi.Value = Now
                Else
                    TxtKararTarihi.Value = Convert.ToDateTime(rs.Fields("karartarihi").Value & "")
                End If
                ' For an unsaved record, rows 2, 3, 5, 6, 8 and 11 get defaults first. Each stored
                ' field then overrides its row only when it is non-empty, so a blank field keeps
                ' the default.
                If (rs.Fields("kararno").Value & "") = "" Then ' kaydedilmemiş ise
                    .Rows(2).Cells(1).Value = OlayYer
                    .Rows(3).Cells(1).Value = OlayTarih
                    .Rows(5).Cells(1).Value = OlayÖzet
                    .Rows(8).Cells(1).Value = OlayKisi
                    .Rows(6).Cells(1).Value = "SUÇUNU KABUL EDİYOR"
                    .Rows(11).Cells(1).Value = "SUÇLU OLDUĞU YÖNÜNDE"
                    If (rs.Fields("karartarihi").Value & "") <> "" Then .Rows(1).Cells(1).Value = (rs.Fields("karartarihi").Value & "")
                    If (rs.Fields("cezayeri").Value & "") <> "" Then .Rows(2).Cells(1).Value = (rs.Fields("cezayeri").Value & "")
                    If (rs.Fields("cezatarihi").Value & "") <> "" Then .Rows(3).Cells(1).Value = (rs.Fields("cezatarihi").Value & "")
                    If (rs.Fields("cezacesidi").Value & "") <> "" Then .Rows(4).Cells(1).Value = (rs.Fields("cezacesidi").Value & "")
                    If (rs.Fields("cezanedeni").Value & "") <> "" Then .Rows(5).Cells(1).Value = (rs.Fields("cezanedeni").Value & "")
                    If (rs.Fields("olayözet").Value & "") <> "" Then .Rows(6).Cells(1).Value = (rs.Fields("olayözet").Value & "")
                    If (rs.Fields("tanıkifadesi").Value & "") <> "" Then .Rows(7).Cells(1).Value = (rs.Fields("tanıkifadesi").Value & "")
                    If (rs.Fields("deliller").Value & "") <> "" Then .Rows(8).Cells(1).Value = (rs.Fields("deliller").Value & "")
                    If (rs.Fields("hafifletennedenlar").Value & "") <> "" Then .Rows(9).Cells(1).Value = (rs.Fields("hafifletennedenlar").Value & "")
                    If (rs.Fields("siddetlendirennedenler").Value & "") <> "" Then
                        .Rows(10).Cells(1).Value = rs.Fields("siddetlendirennedenler").Value & ""
                    Else
                        ' With no stored value, row 10 is filled with the list of earlier
                        ' penalties that AldıgiCezalar builds from all of this name's records.
                        .Rows(10).Cells(1).Value = AldıgiCezalar(ÖgrenciAdı)
                    End If
                    If (rs.Fields("kurulkanaati").Value & "") <> "" Then .Rows(11).Cells(1).Value = (rs.Fields("kurulkanaati").Value & "")
                    If (rs.Fields("yönmaddesi").Value & "") <> "" Then .Rows(12).Cells(1).Value = (rs.Fields("yönmaddesi").Value & "")
                    If (rs.Fields("yönceza").Value & "") <> "" Then .Rows(13).Cells(1).Value = (rs.Fields("yönceza").Value & "")
                    If (rs.Fields("yönaçıklama").Value & "") <> "" Then .Rows(14).Cells(1).Value = (rs.Fields("yönaçıklama").Value & "")
                    If (rs.Fields("verilenceza").Value & "") <> "" Then .Rows(15).Cells(1).Value = (rs.Fields("verilenceza").Value & "")
                    If (rs.Fields("cezagünsayısı").Value & "") <> "" Then .Rows(16).Cells(1).Value = (rs.Fields("cezagünsayısı").Value & "")
                    If (rs.Fields("cezauygulamatarihi").Value & "") <> "" Then .Rows(17).Cells(1).Value = (rs.Fields("cezauygulamatarihi").Value & "")
                    If (rs.Fields("inddavranışpuanı").Value & "") <> "" Then .Rows(18).Cells(1).Value = (rs.Fields("inddavranışpuanı").Value & "")
                    ' Val of an empty field gives 0, and it reads only the leading number, so
                    ' "85x" becomes 85. DavPuanı is the base that later row 15 changes subtract
                    ' from.
                    DavPuanı = Val(rs.Fields("davranışpuanı").Value & "")
                    If (rs.Fields("davranışpuanı").Value & "") <> "" Then
                        .Rows(19).Cells(1).Value = (rs.Fields("davranışpuanı").Value & "")
                    End If
                    If (rs.Fields("karar").Value & "") <> "" Then .Rows(20).Cells(1).Value = (rs.Fields("karar").Value & "")
                Else
                    ' For a saved record, every row is overwritten, blanks included, so no event
                    ' default survives.
                    .Rows(1).Cells(1).Value = (rs.Fields("karartarihi").Value & "")
                    .Rows(2).Cells(1).Value = (rs.Fields("cezayeri").Value & "")
                    .Rows(3).Cells(1).Value = (rs.Fields("cezatarihi").Value & "")
                    .Rows(4).Cells(1).Value = (rs.Fields("cezacesidi").Value & "")
                    .Rows(5).Cells(1).Value = (rs.Fields("cezanedeni").Value & "")
                    .Rows(6).Cells(1).Value = (rs.Fields("olayözet").Value & "")
                    .Rows(7).Cells(1).Value = (rs.Fields("tanıkifadesi").Value & "")
                    .Rows(8).Cells(1).Value = (rs.Fields("deliller").Value & "")
                    .Rows(9).Cells(1).Value = (rs.Fields("hafifletennedenlar").Value & "")
                    .Rows(10).Cells(1).Value = (rs.Fields("siddetlendirennedenler").Value & "")
                    .Rows(11).Cells(1).Value = (rs.Fields("kurulkanaati").Value & "")
                    .Rows(12).Cells(1).Value = (rs.Fields("yönmaddesi").Value & "")
                    .Rows(13).Cells(1).Value = (rs.Fields("yönceza").Value & "")
                    .Rows(14).Cells(1).Value = (rs.Fields("yönaçıklama").Value & "")
                    .Rows(15).Cells(1).Value = (rs.Fields("verilenceza").Value & "")
                    .Rows(16).Cells(1).Value = (rs.Fields("cezagünsayısı").Value & "")
                    .Rows(17).Cells(1).Value = (rs.Fields("cezauygulamatarihi").Value & "")
                    .Rows(18).Cells(1).Value = (rs.Fields("inddavranışpuanı").Value & "")
                    .Rows(19).Cells(1).Value = (rs.Fields("davranışpuanı").Value & "")
                    DavPuanı = Val(rs.Fields("davranışpuanı").Value & "")
                    .Rows(20).Cells(1).Value = (rs.Fields("karar").Value & "")
                    DavPuanı = Val(rs.Fields("davranışpuanı").Value & "")
                End If
                If System.IO.File.Exists(xResimYolu) = True Then
                    ' Copying into a new Bitmap lets the file stream and the temporary image be
                    ' disposed at the end of the block while image1 keeps an independent picture,
                    ' so the file stays free.
                    Using stream As New FileStream(xResimYolu, FileMode.Open, FileAccess.Read), geciciResim As Image = Image.FromStream(stream)
                        image1.Image = New Bitmap(geciciResim)
                    End Using
                End If

            End If
            rs.Close()
            rs = Nothing
            If xÖgrenciAdı <> "" Then
                TxtKararTarihi.Enabled = True
                BtnKaydet.Enabled = True
                BtnYazdir.Enabled = True
                BtnKararNoAl.Enabled = True
            End If
            ' Only these rows are resized to fit their content after loading; the other rows keep
            ' their designed height.
            .AutoResizeRow(5, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(6, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(7, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(8, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(9, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(10, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(14, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(20, DataGridViewAutoSizeRowMode.AllCells)
        End With
    End Sub

    ''' <summary>
    ''' Builds one line for each olayÖgrenciler record of this name, across all codes and years,
    ''' that has a non-empty verilenceza. Lines are joined with new lines. For records (A, KINAMA)
    ''' and (B, blank), the result is "A Öğretim Yılı KINAMA Cezası ". The function returns "" when
    ''' there are none.
    ''' </summary>
    Function AldıgiCezalar(xÖgrAdSoyad As String) As String
        AldıgiCezalar = ""
        Dim SQLEkle As String
        SQLEkle = "Select * from olayÖgrenciler where adsoyad='" & Replace(xÖgrAdSoyad, "'", "''") & "'"
        rs0 = New Recordset
        rs0.Open(SQLEkle, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then 'ilk defa okunacak ise 
        Else
            rs0.MoveFirst()
            While rs0.EOF = False
                If (rs0.Fields("verilenceza").Value & "") <> "" Then
                    If AldıgiCezalar = "" Then
                        AldıgiCezalar = (rs0.Fields("ögretimyılı").Value &
                                         " Öğretim Yılı " & rs0.Fields("verilenceza").Value & " Cezası ")
                    Else
                        AldıgiCezalar = AldıgiCezalar & ControlChars.NewLine & rs0.Fields("ögretimyılı").Value &
                                         " Öğretim Yılı " & rs0.Fields("verilenceza").Value & " Cezası "
                    End If
                End If
                rs0.MoveNext()
            End While
        End If
        rs0.Close()
        rs0 = Nothing
    End Function

    Private Sub TxtKararTarihi_ValueChanged(sender As Object, e As EventArgs) Handles TxtKararTarihi.ValueChanged
    End Sub
    ''' <summary>
    ''' Empties column 1 of every row. Clearing row 15 raises the change handler, which writes rows
    ''' 18 and 19, but the loop reaches those rows afterwards and empties them again. With zero
    ''' rows, the label and picture are left as they are.
    ''' </summary>
    Sub GridÖgrenciBilgiTemizle()
        With GridÖgrenciBilgileri
            If .Rows.Count <= 0 Then Exit Sub
            Dim row As DataGridViewRow
            For Each row In .Rows
                row.Cells(1).Value = Nothing
            Next
            LBLögrenci.Text = ""
            image1.Image = Nothing
        End With
    End Sub

    Private Sub GridÖgrenciler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellContentClick

    End Sub
    ''' <summary>
    ''' Cells 1 and 2 of the clicked row supply the name and picture path. They are stored in
    ''' form-level fields so that other handlers use the same selection.
    ''' </summary>
    Private Sub GridÖgrenciler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellClick
        With GridÖgrenciler
            If .CurrentCell Is Nothing Then Exit Sub
            ÖgrenciAdı = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            ResimYolu = .Rows(.CurrentCell.RowIndex).Cells(2).Value
        End With
        Call ÖgrenciBilgiYükleGrid(TXTolaykodu.Text, ÖgrenciAdı, ResimYolu)
    End Sub
    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
    Private Sub GridÖgrenciBilgileri_Scroll(sender As Object, e As ScrollEventArgs) Handles GridÖgrenciBilgileri.Scroll
        Call BtnKararNoTarihDüzenle()
    End Sub
    ''' <summary>
    ''' In full-row-select mode, the header's selection colour is set to its normal background, so a
    ''' selected column header does not look highlighted.
    ''' </summary>
    Private Sub GridÖgrenciler_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridÖgrenciler.ColumnStateChanged
        Dim d As DataGridView = sender
        If d.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = d.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub
    Private Sub GridÖgrenciBilgileri_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridÖgrenciBilgileri.ColumnStateChanged
        Dim d As DataGridView = sender
        If d.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = d.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub
    Private Sub BtnKararNoAl_Click(sender As Object, e As EventArgs) Handles BtnKararNoAl.Click
        Call KararNoAl()
    End Sub
    ''' <summary>
    ''' Scans every record of the current ÖgretimYılı for the largest numeric kararno and puts the
    ''' next one in row 0. For example, values "3", "12" and "" give 3, 12 and 0, so the result is
    ''' "13". An empty year gives "1".
    ''' </summary>
    Sub KararNoAl()
        KararNo = "1"
        EnBüyük = 0
        Dim yYadAdS As String = "SUÇLANAN ÖĞRENCİ"
        Dim SQLEkle As String
        SQLEkle = "Select * from OlayÖgrenciler where ögretimyılı='" & ÖgretimYılı & "'"
        rs = New Recordset
        rs.Open(SQLEkle, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then 'ilk defa okunacak ise 
        Else
            While rs.EOF = False
                If Val(rs.Fields("kararno").Value & "") > EnBüyük Then EnBüyük = Val(rs.Fields("kararno").Value & "")
                rs.MoveNext()
            End While
        End If
        rs.Close()
        rs = Nothing
        KararNo = CStr(EnBüyük + 1)
        GridÖgrenciBilgileri.Rows(0).Cells(1).Value = KararNo
    End Sub

    Private Sub GridÖgrenciBilgileri_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciBilgileri.CellValueChanged
        With GridÖgrenciBilgileri
            ' Mono raises this while Rows.Add builds the 21 rows; nothing to do until they all exist.
            If .Rows.Count < 21 Then Exit Sub
            ' Only value-column edits matter. Rows 12, 15, 16 and 17 re-run KurulKararı so that
            ' its output follows the choices it depends on.
            If e.ColumnIndex = 1 Then
                If e.RowIndex = 12 Then
                    Call YönetmelikMaddesi(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                    Call KurulKararı()
                End If
                If e.RowIndex = 15 Then
                    Dim deger = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value
                    If deger IsNot Nothing AndAlso deger.ToString = "OKULDAN KISA SÜRELİ UZAKLAŞTIRMA" Then
                        ' Rows 16 and 17 are editable only for this value. For any other value
                        ' they are blanked and locked, and blanking them re-enters this handler,
                        ' which calls KurulKararı for each.
                        .Rows(16).Cells(e.ColumnIndex).ReadOnly = False
                        .Rows(17).Cells(e.ColumnIndex).ReadOnly = False
                    Else
                        .Rows(16).Cells(e.ColumnIndex).Value = vbNullString
                        .Rows(17).Cells(e.ColumnIndex).Value = vbNullString
                        .Rows(16).Cells(e.ColumnIndex).ReadOnly = True
                        .Rows(17).Cells(e.ColumnIndex).ReadOnly = True
                    End If
                    ' Each value sets a deduction in row 18, and row 19 becomes DavPuanı minus
                    ' that deduction. For example, with DavPuanı 100, KINAMA gives 10 and 90. An
                    ' empty or unlisted value deducts 0.
                    If deger = "KINAMA" Then
                        .Rows(18).Cells(e.ColumnIndex).Value = "10"
                        .Rows(19).Cells(e.ColumnIndex).Value = DavPuanı - Val(.Rows(18).Cells(e.ColumnIndex).Value)
                    ElseIf deger = "OKULDAN KISA SÜRELİ UZAKLAŞTIRMA" Then '30 Gün
                        .Rows(18).Cells(e.ColumnIndex).Value = "20"
                        .Rows(19).Cells(e.ColumnIndex).Value = DavPuanı - Val(.Rows(18).Cells(e.ColumnIndex).Value)
                    ElseIf deger = "OKUL DEĞİŞTİRME" Then
                        .Rows(18).Cells(e.ColumnIndex).Value = "40"
                        .Rows(19).Cells(e.ColumnIndex).Value = DavPuanı - Val(.Rows(18).Cells(e.ColumnIndex).Value)
                    ElseIf deger = "ÖRGÜN EĞİTİM DIŞINA ÇIKARMA" Then
                        .Rows(18).Cells(e.ColumnIndex).Value = "80"
                        .Rows(19).Cells(e.ColumnIndex).Value = DavPuanı - Val(.Rows(18).Cells(e.ColumnIndex).Value)
                    Else
                        .Rows(18).Cells(e.ColumnIndex).Value = "0"
                        .Rows(19).Cells(e.ColumnIndex).Value = DavPuanı - Val(.Rows(18).Cells(e.ColumnIndex).Value)
                    End If
                    ' A negative result is floored at zero. For example, DavPuanı 15 with OKUL
                    ' DEĞİŞTİRME gives 15 - 40 = -25, which is stored as "0".
                    If Val(.Rows(19).Cells(e.ColumnIndex).Value) < 0 Then .Rows(19).Cells(e.ColumnIndex).Value = "0"
                    Call KurulKararı()
                End If
                If e.RowIndex = 16 Or e.RowIndex = 17 Then
                    Call KurulKararı()
                End If
            End If
        End With

    End Sub
    Private Sub GridÖgrenciBilgileri_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles GridÖgrenciBilgileri.CurrentCellDirtyStateChanged
        ' Committing on the dirty flag makes CellValueChanged fire as soon as a selection changes,
        ' rather than only when the cell loses focus.
        If Not GridÖgrenciBilgileri.IsCurrentCellDirty Then Exit Sub
        GridÖgrenciBilgileri.CommitEdit(DataGridViewDataErrorContexts.Commit)
    End Sub


    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        Call ÖgrenciBilgiKaydet()
        ' ÖgrenciBilgiKaydet runs first, and the update for the name in LBLögrenci is skipped
        ' while row 0 has no number.
        If GridÖgrenciBilgileri.Rows(0).Cells(1).Value & "" = "" Then Exit Sub
        Call ÖgrenciBilgiGüncelle(LBLögrenci.Text)
    End Sub

End Class
