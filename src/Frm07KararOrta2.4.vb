' Loads one student's disciplinary-decision record for an incident and the current academic year
' into a two-column grid, fills in missing values, and prints the decision. ÖgrenciBilgiYükleGrid
' first clears the grid through GridÖgrenciBilgiTemizle, then reads the olayÖgrenciler row into
' column 1 of fixed rows 0 to 16 and loads the student's photo. AldıgiCezalar and ÖgrenciBilgiAl
' read further records through rs0, so they can run while rs is still open in the caller.
' BtnYazdir_Click collects board member names from a dialog before calling YazKarar, and
' PDFHücreYüksekligi measures how tall a PDF cell will be at a given width.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Imports ADODB

Partial Public Class Frm07KararOrta2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row numbers are fixed positions in the grid, so it must already have at least 17 rows. If no
    ''' record matches, the grid stays cleared, but the buttons are still enabled whenever a student
    ''' name is given.
    ''' </summary>
    Sub ÖgrenciBilgiYükleGrid(xOlayKodu As String, xÖgrenciAdı As String, xResimYolu As String)
        GridÖgrenciBilgiTemizle()
        With GridÖgrenciBilgileri
            ' An empty grid means the form has not set up its rows yet, so the method stops before
            ' writing to any row.
            If .Rows.Count = 0 Then Exit Sub
            LBLögrenci.Text = xÖgrenciAdı
            .Enabled = True
            Dim YeniSQL As String
            ' Single quotes are doubled so that names containing an apostrophe keep the SQL
            ' literal valid. Appending "" turns a Nothing value into an empty string before
            ' Replace runs.
            YeniSQL = "Select * from olayÖgrenciler where olaykodu='" & Replace(xOlayKodu & "", "'", "''") & "' and adsoyad='" & Replace(xÖgrenciAdı & "", "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı & "", "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(YeniSQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' EOF and BOF are both true only when the query returned no rows.
            If rs.EOF And rs.BOF Then
            Else
                .Rows(0).Cells(1).Value = rs.Fields("kararno").Value & ""
                ' An empty decision date shows the current time. Otherwise Convert.ToDateTime
                ' parses the stored text and throws if that text is not a valid date.
                If rs.Fields("karartarihi").Value & "" = "" Then
                    TxtKararTarihi.Value = Now()
                Else
                    TxtKararTarihi.Value = Convert.ToDateTime(rs.Fields("karartarihi").Value & "")
                End If
                If (rs.Fields("kararno").Value & "") = "" Then 'İlk defa açılıyorsa
                    ' Incident-level values go in first as defaults for place, date, summary and
                    ' people. Each stored field that is not empty then overwrites its row, so
                    ' saved data takes priority over these defaults.
                    .Rows(2).Cells(1).Value = OlayYer
                    .Rows(3).Cells(1).Value = OlayTarih
                    .Rows(5).Cells(1).Value = OlayÖzet
                    .Rows(8).Cells(1).Value = OlayKisi
                    If (rs.Fields("karartarihi").Value & "") <> "" Then .Rows(1).Cells(1).Value = rs.Fields("karartarihi").Value & ""
                    If (rs.Fields("cezayeri").Value & "") <> "" Then .Rows(2).Cells(1).Value = rs.Fields("cezayeri").Value & ""
                    If (rs.Fields("cezatarihi").Value & "") <> "" Then .Rows(3).Cells(1).Value = rs.Fields("cezatarihi").Value & ""
                    If (rs.Fields("cezacesidi").Value & "") <> "" Then .Rows(4).Cells(1).Value = rs.Fields("cezacesidi").Value & ""
                    If (rs.Fields("cezanedeni").Value & "") <> "" Then .Rows(5).Cells(1).Value = rs.Fields("cezanedeni").Value & ""
                    If (rs.Fields("olayözet").Value & "") <> "" Then .Rows(6).Cells(1).Value = rs.Fields("olayözet").Value & ""
                    If (rs.Fields("tanıkifadesi").Value & "") <> "" Then .Rows(7).Cells(1).Value = rs.Fields("tanıkifadesi").Value & ""
                    If (rs.Fields("deliller").Value & "") <> "" Then .Rows(8).Cells(1).Value = rs.Fields("deliller").Value & ""
                    If (rs.Fields("hafifletennedenlar").Value & "") <> "" Then .Rows(9).Cells(1).Value = rs.Fields("hafifletennedenlar").Value & ""
                    If (rs.Fields("siddetlendirennedenler").Value & "") <> "" Then
                        ' When no aggravating reasons are stored, row 10 is filled with the
                        ' penalties the student has received in any year.
                        .Rows(10).Cells(1).Value = rs.Fields("siddetlendirennedenler").Value & ""
                    Else
                        .Rows(10).Cells(1).Value = AldıgiCezalar(ÖgrenciAdı)
                    End If

                    If (rs.Fields("kurulkanaati").Value & "") <> "" Then .Rows(11).Cells(1).Value = rs.Fields("kurulkanaati").Value & ""
                    If (rs.Fields("yönmaddesi").Value & "") <> "" Then .Rows(12).Cells(1).Value = rs.Fields("yönmaddesi").Value & ""
                    If (rs.Fields("yönceza").Value & "") <> "" Then .Rows(13).Cells(1).Value = rs.Fields("yönceza").Value & ""
                    If (rs.Fields("yönaçıklama").Value & "") <> "" Then .Rows(14).Cells(1).Value = rs.Fields("yönaçıklama").Value & ""
                    If (rs.Fields("verilenceza").Value & "") <> "" Then .Rows(15).Cells(1).Value = rs.Fields("verilenceza").Value & ""
                    If (rs.Fields("karar").Value & "") <> "" Then .Rows(16).Cells(1).Value = rs.Fields("karar").Value & ""
                Else
                    ' Once a decision number exists, every row shows exactly what is stored,
                    ' including empty values, and no defaults are applied.
                    .Rows(1).Cells(1).Value = rs.Fields("karartarihi").Value & ""
                    .Rows(2).Cells(1).Value = rs.Fields("cezayeri").Value & ""
                    .Rows(3).Cells(1).Value = rs.Fields("cezatarihi").Value & ""
                    .Rows(4).Cells(1).Value = rs.Fields("cezacesidi").Value & ""
                    .Rows(5).Cells(1).Value = rs.Fields("cezanedeni").Value & ""
                    .Rows(6).Cells(1).Value = rs.Fields("olayözet").Value & ""
                    .Rows(7).Cells(1).Value = rs.Fields("tanıkifadesi").Value & ""
                    .Rows(8).Cells(1).Value = rs.Fields("deliller").Value & ""
                    .Rows(9).Cells(1).Value = rs.Fields("hafifletennedenlar").Value & ""
                    .Rows(10).Cells(1).Value = rs.Fields("siddetlendirennedenler").Value & ""
                    .Rows(11).Cells(1).Value = rs.Fields("kurulkanaati").Value & ""
                    .Rows(12).Cells(1).Value = rs.Fields("yönmaddesi").Value & ""
                    .Rows(13).Cells(1).Value = rs.Fields("yönceza").Value & ""
                    .Rows(14).Cells(1).Value = rs.Fields("yönaçıklama").Value & ""
                    .Rows(15).Cells(1).Value = rs.Fields("verilenceza").Value & ""
                    .Rows(16).Cells(1).Value = rs.Fields("karar").Value & ""
                End If
                If System.IO.File.Exists(xResimYolu) Then
                    Dim xPath = xResimYolu
                    ' The file is copied into a MemoryStream so the file handle closes at End
                    ' Using. The MemoryStream is left open because Image.FromStream needs its
                    ' stream for as long as the image is in use.
                    Using fs = New FileStream(xPath, FileMode.Open, FileAccess.Read)
                        Dim ms As New MemoryStream()
                        fs.CopyTo(ms)
                        ms.Position = 0
                        image1.Image = System.Drawing.Image.FromStream(ms)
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
            ' Only the rows that hold long free text are resized to fit their content.
            .AutoResizeRow(5, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(6, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(7, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(8, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(9, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(10, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(14, DataGridViewAutoSizeRowMode.AllCells)
            .AutoResizeRow(16, DataGridViewAutoSizeRowMode.AllCells)
        End With
    End Sub
    ''' <summary>
    ''' Only column 1, the value column, is cleared, so the labels in column 0 stay in place.
    ''' </summary>
    Sub GridÖgrenciBilgiTemizle()
        With GridÖgrenciBilgileri
            If .Rows.Count = 0 Then Exit Sub
            For Each R As DataGridViewRow In .Rows
                R.Cells(1).Value = Nothing
            Next
            LBLögrenci.Text = ""
            image1.Image = Nothing
        End With
    End Sub
    ''' <summary>
    ''' Lists the penalties given to a student across all academic years, because the query has no
    ''' year filter. Each record with a non-empty penalty adds one line, and lines are joined with
    ''' CRLF. For example, year Y with penalty P gives "Y Öğretim Yılı P Cezası ". The result is an
    ''' empty string when nothing is found.
    ''' </summary>
    Function AldıgiCezalar(xÖgrAdSoyad As String) As String
        AldıgiCezalar = ""
        Dim YeniSQL As String
        YeniSQL = "Select * from olayÖgrenciler where adsoyad='" & Replace(xÖgrAdSoyad & "", "'", "''") & "'"
        ' This uses rs0 rather than rs because the caller is still reading from rs when it calls
        ' this function.
        rs0 = New ADODB.Recordset
        rs0.Open(YeniSQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            Do While Not rs0.EOF
                If (rs0.Fields("verilenceza").Value & "") <> "" Then
                    If AldıgiCezalar = "" Then
                        AldıgiCezalar = rs0.Fields("ögretimyılı").Value & " Öğretim Yılı " & rs0.Fields("verilenceza").Value & " Cezası "
                    Else
                        AldıgiCezalar = AldıgiCezalar & vbCrLf & rs0.Fields("ögretimyılı").Value & " Öğretim Yılı " & rs0.Fields("verilenceza").Value & " Cezası "
                    End If
                End If
                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing
    End Function

    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        ' When DemoBoolean is False, only the Frm17Hakkinda dialog is shown and no printing
        ' happens.
        If DemoBoolean = False Then
            Dim NewFrm As New Frm17Hakkinda
            NewFrm.ShowDialog()
            NewFrm.Dispose()
            Exit Sub
        End If
        Dim NewFrm1 As New Frm07Yazdir
        Dim Dmsonuc As DialogResult
        Dmsonuc = NewFrm1.ShowDialog
        ' The board member names are copied only when the dialog returns OK. YazKarar runs after
        ' that, so it sees the names just chosen.
        If Dmsonuc = DialogResult.OK Then
            KurulBaşkanı = NewFrm1.yBaskan
            Üye1 = NewFrm1.yÜye1
            Üye2 = NewFrm1.yÜye2
            Üye3 = NewFrm1.yÜye3
            Üye4 = NewFrm1.yÜye4
            YazKarar()
        End If
        ' The dialog is disposed here, after its properties have been read, and not before.
        NewFrm1.Dispose()
    End Sub
    ''' <summary>
    ''' Copies the student's row for the current academic year into outside variables. If several
    ''' rows match, the last row's values are kept. If none match, the variables keep whatever
    ''' values they had before.
    ''' </summary>
    Sub ÖgrenciBilgiAl(xAdSoyad As String)
        Dim YeniSQL As String
        YeniSQL = "Select * from Ögrenciler where adsoyad='" & Replace(xAdSoyad & "", "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı & "", "'", "''") & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(YeniSQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            Do While Not rs0.EOF
                adsoyad = rs0.Fields("adsoyad").Value & ""
                cinsiyet = rs0.Fields("cinsiyet").Value & ""
                okul = rs0.Fields("okul").Value & ""
                okulno = rs0.Fields("okulno").Value & ""
                sınıf = rs0.Fields("sınıf").Value & ""
                dogumtarihi = rs0.Fields("dogumtarihi").Value & ""
                YarıYıl = rs0.Fields("ögretimyılı").Value & ""
                basaridurumu = rs0.Fields("basaridurumu").Value & ""
                saglıkdurumu = rs0.Fields("saglıkdurumu").Value & ""
                anneadı = rs0.Fields("anneadı").Value & ""
                anneyas = rs0.Fields("anneyas").Value & ""
                anneegitim = rs0.Fields("anneegitim").Value & ""
                annehayatta = rs0.Fields("annehayatta").Value & ""
                anneöz = rs0.Fields("anneöz").Value & ""
                annebirlikte = rs0.Fields("annebirlikte").Value & ""
                babaadı = rs0.Fields("babaadı").Value & ""
                babayas = rs0.Fields("babayas").Value & ""
                babaegitim = rs0.Fields("babaegitim").Value & ""
                babahayatta = rs0.Fields("babahayatta").Value & ""
                babaöz = rs0.Fields("babaöz").Value & ""
                bababirlikte = rs0.Fields("bababirlikte").Value & ""
                ekonomikdurum = rs0.Fields("ekonomikdurum").Value & ""
                kardes = rs0.Fields("kardes").Value & ""
                veliadres = rs0.Fields("veliadres").Value & ""
                cezaaldımı = rs0.Fields("cezaaldımı").Value & ""
                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing
    End Sub
    ''' <summary>
    ''' Finds the height a cell will take when laid out at a given column width. The cell is placed
    ''' alone in a one-column table with a locked total width, which lets TotalHeight be worked out
    ''' without rendering to a document.
    ''' </summary>
    Function PDFHücreYüksekligi(xCell As PdfPCell, xColWidth As Single) As Single
        Dim TempTable As New PdfPTable(1)
        TempTable.TotalWidth = xColWidth
        ' Without LockedWidth, the table's width is not fixed, so TotalHeight would not reflect
        ' the width passed in.
        TempTable.LockedWidth = True
        TempTable.AddCell(xCell)
        ' CompleteRow finishes the single row so that its height is counted in TotalHeight.
        TempTable.CompleteRow()
        PDFHücreYüksekligi = TempTable.TotalHeight
    End Function
End Class
