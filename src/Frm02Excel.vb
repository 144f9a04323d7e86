' Imports student records from an Excel workbook into the DGVresim grid, and from there into the
' Ögrenciler table through the shared `conn` connection. The user picks a workbook, and its sheet
' names fill ListBox1. Choosing a sheet puts its name in TXTfoto2 and enables the show button,
' which reopens Excel and runs one of three readers chosen by OkulTürü and the e-Okul/e-Mesem
' radio buttons. Every reader fills the same grid layout: 0 row number, 1 picture, 2 school
' number, 3 ID number, 4 class, 5 name, 6 and 7 parent names, 8 gender, 9 birth date, 10 selection
' flag. The transfer button then runs one of three writers picked by RadioButton1–3; each walks
' the checked rows, saves pictures as PNG files under Resimler where its mode does, and inserts or
' updates records matched by school number plus name. Each Excel session is opened and closed
' inside a single method, and ExcelKapat frees the COM objects on the error path.
Imports System.IO
Imports Excel = Microsoft.Office.Interop.Excel

Public Class Frm02Excel
    Dim ExDosya As String
    Dim ExSayfa, Veri As String
    ''' <summary>
    ''' Set from the selected sheet's UsedRange by the readers; myLastRow is the upper bound of the
    ''' row loops in the e-Mesem and block readers.
    ''' </summary>
    Dim myLastRow, myLastColumn As Long
    ''' <summary>
    ''' Per-row scratch values in the e-Mesem reader, reset to empty at the start of every row so a
    ''' blank cell never inherits the previous student's value.
    ''' </summary>
    Dim TCno, SınıfAdı, Okulno, AdSoyad As String
    Dim Seviye, DersAdı, SınavTürü, SınavAdı As String
    Dim Sayaç As Integer = 0


    ''' <summary>
    ''' The open handler and every reader declare locals with these same names, so those methods
    ''' open and close their own Excel objects rather than these members.
    ''' </summary>
    Private xlApp As Excel.Application
    Private xlWorkbook As Excel.Workbook
    Private xlSheet As Excel.Worksheet

    Private Sub BtnExcelDosyaAc_Click(sender As System.Object, e As System.EventArgs) Handles BtnExcelDosyaAc.Click
        ' Any error after this point jumps to Hata, which reports it through RealHata and closes
        ' whatever Excel objects were created.
        On Error GoTo Hata
        Dim BulunanDosya As New OpenFileDialog()
        BulunanDosya.Title = "EXCEL DOSYASI AÇ"
        BulunanDosya.Filter = "Excel Dosyası(*.xls;*.xls)|*.xl*|Tüm dosyalar|*.*"
        BulunanDosya.FileName = ""
        BulunanDosya.ShowDialog()
        ' The dialog result is not checked; Cancel leaves FileName empty, so this test is what
        ' stops the handler.
        If BulunanDosya.FileName = "" Then Exit Sub
        ListBox1.Items.Clear()
        TXTfoto1.Text = ""
        TXTfoto1.Text = BulunanDosya.FileName
        Dim ExcelDosya As String = TXTfoto1.Text
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        ' Excel is opened only to list the sheet names and is closed without saving right
        ' afterwards; the readers reopen the file from the path kept in TXTfoto1.
        Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Open(ExcelDosya)
        Dim sayfaSayısı As Integer = 0
        For Each Sheet As Excel.Worksheet In xlWorkbook.Worksheets
            ListBox1.Items.Add(Sheet.Name)
            sayfaSayısı = sayfaSayısı + 1
        Next Sheet
        xlWorkbook.Close(False)
        xlApp.Quit()
        ReleaseObject(xlWorkbook)
        ReleaseObject(xlApp)
        ' Selecting the first sheet fires ListBox1_SelectedIndexChanged, which copies the name
        ' into TXTfoto2 and so enables BtnGöster2.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
        Exit Sub
Hata:
        RealHata(Err.Number, Err.Description)
        ExcelKapat(xlWorkbook, xlApp)
    End Sub


    Private Sub BtnGöster2_Click(sender As System.Object, e As System.EventArgs) Handles BtnGöster2.Click
        ' A LİSE school with neither radio button checked returns silently; only an OkulTürü that
        ' is neither LİSE nor ORTAOKUL gets the warning.
        If OkulTürü = "LİSE" Then

            If RBtnEokul.Checked Then
                GösterLiseEokul()
                Exit Sub
            End If
            If RBtnEmesem.Checked Then
                GösterLiseEmesem()
                Exit Sub
            End If
            Exit Sub
        End If
        If OkulTürü = "ORTAOKUL" Then
            GösterOrta()
            Exit Sub
        End If
        MsgBox("Okul Türü Belli değildi.", vbCritical, "UYARI")
    End Sub

    ''' <summary>
    ''' Reads an e-Mesem style list with one student per row starting at row 3. Column 2 decides
    ''' whether a row holds a student, and columns 3, 4, 5, 6, 8, 9 and 10 supply the values. No
    ''' pictures are read, so grid column 1 stays empty for these rows.
    ''' </summary>
    Sub GösterLiseEmesem()
        Dim ExcelDosya As String = TXTfoto1.Text
        Dim SayfaAdı As String = TXTfoto2.Text
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Open(ExcelDosya)
        Try
        Dim xlWorksheet As Microsoft.Office.Interop.Excel.Worksheet = xlWorkbook.Sheets(SayfaAdı)
        Dim xlRange As Microsoft.Office.Interop.Excel.Range = xlWorksheet.UsedRange
        myLastRow = xlRange.Rows.Count
        myLastColumn = xlRange.Columns.Count
        ' Progress is measured in sheet rows here, because the loop sets the bar to the current
        ' row number.
        CircleBar2.Maximum = myLastRow
        CircleBar2.Value = 0
        Dim kimlikno As String = ""
        Dim ogrno As String = ""
        Dim adsoyadi As String = ""
        Dim cinsiyet As String = ""
        Dim dogumtarihi As String = ""
        Dim babaadi As String = ""
        Dim anneadi As String = ""
        Dim sinif As String = ""
        Dim baslangic As Integer = 4

        CBoxTümü.Checked = True
        Dim sayı As Integer = 0

        Me.Cursor = Cursors.WaitCursor
        adsoyadi = ""
        baslangic = 3
        ' The grid is emptied so a second show replaces the previous list instead of appending to
        ' it.
        With DGVresim
            .Rows.Clear()
        End With
        Do
            Dim xlRGR As Excel.Range = xlWorksheet.Cells(baslangic, 2)
            Okulno = ""
            TCno = ""
            AdSoyad = ""
            SınıfAdı = ""
            ' A row whose column 2 is empty is skipped but does not end the loop, so blank rows
            ' inside the list are tolerated; only passing myLastRow stops it.
            If xlRGR.Value2 Is Nothing Then
                GoTo AtlaSonra
            End If

            'NUMARA'yı al
            babaadi = ""
            anneadi = ""
            cinsiyet = ""
            xlRGR = xlWorksheet.Cells(baslangic, 3)
            If xlRGR.Value2 IsNot Nothing Then Okulno = xlRGR.Value2.ToString.Trim 'NUMARAyı al
            xlRGR = xlWorksheet.Cells(baslangic, 4)
            If xlRGR.Value2 IsNot Nothing Then TCno = xlRGR.Value2.ToString.Trim 'T.C. Kimlik NUMARASı al
            xlRGR = xlWorksheet.Cells(baslangic, 5)
            If xlRGR.Value2 IsNot Nothing Then AdSoyad = xlRGR.Value2.ToString.Trim 'ADI-SOYADI al
            xlRGR = xlWorksheet.Cells(baslangic, 6)
            If xlRGR.Value2 IsNot Nothing Then babaadi = xlRGR.Value2.ToString.Trim 'baba adı al
            xlRGR = xlWorksheet.Cells(baslangic, 8)
            If xlRGR.Value2 IsNot Nothing Then cinsiyet = xlRGR.Value2.ToString.Trim 'CİNSİYET AL
            xlRGR = xlWorksheet.Cells(baslangic, 9)
            If xlRGR.Value2 IsNot Nothing Then SınıfAdı = xlRGR.Value2.ToString.Trim 'SINIFI AL
            xlRGR = xlWorksheet.Cells(baslangic, 10)
            If xlRGR.Value2 IsNot Nothing Then anneadi = xlRGR.Value2.ToString.Trim

            ' The class cell holds a combined text built from four cells. For example, column 9
            ' "9A", column 10 "B", column 8 "K" and column 6 "C" give "9A-B-K (C)".
            SınıfAdı = SınıfAdı & "-" & anneadi & "-" & cinsiyet & " (" & babaadi & ")"
            With DGVresim
                ' Column 0 gets the 1-based row number, and the new row sits at index Satır - 1;
                ' with two rows already present, Satır is 3 and the row is written at index 2.
                Dim Satır As Integer = .Rows.Count + 1
                Dim Dizi() As String = {Satır.ToString}
                .Rows.Add(Dizi)
                .Rows(Satır - 1).Cells(2).Value = Okulno
                .Rows(Satır - 1).Cells(3).Value = TCno
                .Rows(Satır - 1).Cells(4).Value = SınıfAdı
                .Rows(Satır - 1).Cells(5).Value = AdSoyad
                ' Every imported row starts selected, matching CBoxTümü having been set to checked
                ' above.
                .Rows(Satır - 1).Cells(10).Value = True
            End With

AtlaSonra:
            baslangic = baslangic + 1
            ' The exit test comes before the progress update, so CircleBar2 never receives a value
            ' above myLastRow.
            If baslangic > myLastRow Then Exit Do
            CircleBar2.Value = baslangic
            System.Windows.Forms.Application.DoEvents()

        Loop

        If DGVresim.Rows.Count > 0 Then BtnDatayaAktar2.Enabled = True
        ' The workbook is closed without saving, and only then are the worksheet, workbook and
        ' application released.
        xlWorkbook.Close(False)
        xlApp.Quit()
        ReleaseObject(xlWorksheet)
        ReleaseObject(xlWorkbook)
        ReleaseObject(xlApp)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            RealHata(Err.Number, Err.Description)
            ExcelKapat(xlWorkbook, xlApp)
            Exit Sub
        End Try
        ' Runs only on the success path because the Catch exits first; it sets BtnDatayaAktar2
        ' from the current selection count.
        SeçimKontrol()
        Me.Cursor = Cursors.Default
        Dim s2 As String = "DATAYA AKTAR butonuna tıklatarak verileri Dataya aktarınız."
        MsgBox("VERİLER ALINDI..." & vbNewLine & vbNewLine & s2, vbInformation, "BİLGİ")
        Exit Sub
    End Sub
    ''' <summary>
    ''' Reads an e-Okul export in one of two ways. With RadioButton1 or RadioButton2 checked, it
    ''' walks the picture shapes and reads each student's fields from cells at fixed offsets beside
    ''' the picture. With RadioButton3 checked, it reads fixed 21-row blocks without pictures. The
    ''' same radio buttons later decide which writer BtnDatayaAktar2 runs.
    ''' </summary>
    Sub GösterLiseEokul()
        Dim ExcelDosya As String = TXTfoto1.Text
        Dim SayfaAdı As String = TXTfoto2.Text
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Open(ExcelDosya)
        Try
        Dim xlWorksheet As Microsoft.Office.Interop.Excel.Worksheet = xlWorkbook.Sheets(SayfaAdı)
        ' A second reference to the same sheet; its UsedRange sets myLastRow, and the RadioButton3
        ' branch reads through it.
        Dim xlRGW As Microsoft.Office.Interop.Excel.Worksheet = xlWorkbook.Sheets(SayfaAdı)
        Dim xlRange As Microsoft.Office.Interop.Excel.Range = xlRGW.UsedRange
        Dim sayı As Integer = 0
        ' Pictures are counted first so the progress bar's maximum equals the number of pictures
        ' the shape loop will process.
        For Each xlshape As Microsoft.Office.Interop.Excel.Shape In xlWorksheet.Shapes
            If xlshape.Type = Microsoft.Office.Core.MsoShapeType.msoPicture Then sayı = sayı + 1
        Next

        myLastRow = xlRange.Rows.Count
        myLastColumn = xlRange.Columns.Count
        CircleBar2.Maximum = sayı
        CircleBar2.Value = 0
        Dim kimlikno As String = ""
        Dim ogrno As String = ""
        Dim adsoyadi As String = ""
        Dim cinsiyet As String = ""
        Dim dogumtarihi As String = ""
        Dim babaadi As String = ""
        Dim anneadi As String = ""
        Dim sinif As String = ""

        Dim ImageList As New ImageList
        Dim imagecoll As New List(Of String)
        Dim imageTypeCol As New List(Of String)
        ' CBoxBekleme holds seconds and is parsed with the current culture; the default "0,6"
        ' gives 0.6 under a comma-decimal culture, so the wait is 600 ms.
        Dim yeniboyut As Double = Convert.ToDouble(CBoxBekleme.Text) * 1000


        CBoxTümü.Checked = True
        ImageList.Images.Clear()
        DGVresim.Rows.Clear()
        imagecoll.Clear()
        imageTypeCol.Clear()
        Dim sayı1 As Integer = 0


        Me.Cursor = Cursors.WaitCursor

        ' Cell A2 must hold text: an empty cell makes Value2 Nothing, and the ToString call throws
        ' into the Catch.
        Dim xlRGR As Microsoft.Office.Interop.Excel.Range = xlWorksheet.Cells(2, 1)
        sinif = ""

        ' Takes up to two characters before ". Sınıf". For "10. Sınıf A" the match is at X = 3,
        ' giving start 1 and length 2, so the class is "10". For "9. Sınıf" X = 2 gives start 1
        ' and length 1, so it is "9". If the text matches more than once, the last match wins.
        For X As Integer = 1 To xlRGR.Value2.ToString.Length
            If Mid(xlRGR.Value2.ToString, X, 7) = ". Sınıf" Then sinif = Mid(xlRGR.Value2.ToString, Math.Max(1, X - 2), Math.Min(2, X - 1))
        Next
        sinif = sinif.ToString.Trim

        If RadioButton1.Checked Or RadioButton2.Checked Then
            ' XLSHAPE
            For Each xlshape As Microsoft.Office.Interop.Excel.Shape In xlWorksheet.Shapes
                If xlshape.Type = Microsoft.Office.Core.MsoShapeType.msoPicture Then
                    Me.Cursor = Cursors.WaitCursor
                    ' The picture's outline is hidden so it is not part of the copied image; the
                    ' change is discarded because the workbook is closed without saving.
                    xlshape.Line.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                    xlshape.Copy()
                    ' The pause gives the copy time to reach the clipboard. If GetImage still
                    ' returns Nothing, the picture is skipped with no grid row and no progress
                    ' step.
                    System.Threading.Thread.Sleep(Val(yeniboyut))
                    Dim bmp As Image = Clipboard.GetImage()
                    If bmp Is Nothing Then GoTo AtlaSonra
                    ' The fields sit six columns right of the picture's top-left cell, at fixed
                    ' row offsets. A picture anchored at B5 gives the name from H5, the number
                    ' from H7, gender H12, the two parent names H14 and H17, ID H19 and birth date
                    ' H24.
                    xlRGR = xlWorksheet.Cells(xlshape.TopLeftCell.Row, xlshape.TopLeftCell.Column + 6)
                    adsoyadi = xlRGR.Value
                    xlRGR = xlWorksheet.Cells(xlshape.TopLeftCell.Row + 2, xlshape.TopLeftCell.Column + 6)
                    ogrno = xlRGR.Value
                    xlRGR = xlWorksheet.Cells(xlshape.TopLeftCell.Row + 7, xlshape.TopLeftCell.Column + 6)
                    cinsiyet = xlRGR.Value
                    xlRGR = xlWorksheet.Cells(xlshape.TopLeftCell.Row + 9, xlshape.TopLeftCell.Column + 6)
                    babaadi = xlRGR.Value
                    xlRGR = xlWorksheet.Cells(xlshape.TopLeftCell.Row + 12, xlshape.TopLeftCell.Column + 6)
                    anneadi = xlRGR.Value
                    xlRGR = xlWorksheet.Cells(xlshape.TopLeftCell.Row + 14, xlshape.TopLeftCell.Column + 6)
                    kimlikno = xlRGR.Value
                    xlRGR = xlWorksheet.Cells(xlshape.TopLeftCell.Row + 17, xlshape.TopLeftCell.Column + 6)
                    dogumtarihi = xlRGR.Value
                    ' An empty name cell yields a Nothing string, which VB treats as equal to "",
                    ' so pictures without a name beside them add no row but still advance the
                    ' progress bar.
                    If adsoyadi <> "" Then
                        With DGVresim
                            Dim Satır As Integer = .Rows.Count + 1
                            Dim Dizi() As String = {Satır.ToString}
                            .Rows.Add(Dizi)
                            .Rows(Satır - 1).Cells(1).Value = bmp
                            .Rows(Satır - 1).Cells(2).Value = ogrno
                            .Rows(Satır - 1).Cells(3).Value = kimlikno
                            .Rows(Satır - 1).Cells(4).Value = sinif
                            .Rows(Satır - 1).Cells(5).Value = adsoyadi
                            .Rows(Satır - 1).Cells(6).Value = babaadi
                            .Rows(Satır - 1).Cells(7).Value = anneadi
                            .Rows(Satır - 1).Cells(8).Value = cinsiyet
                            .Rows(Satır - 1).Cells(9).Value = dogumtarihi
                            .Rows(Satır - 1).Cells(10).Value = True
                        End With
                    End If
                    CircleBar2.Value = CircleBar2.Value + 1
                    System.Windows.Forms.Application.DoEvents()
                End If
AtlaSonra:
            Next
        ElseIf RadioButton3.Checked Then
            ' Block mode: each student takes 21 rows and all values are in column 8. The first
            ' block reads the name at row 7, number 9, gender 14, the two parent names 16 and 19,
            ' ID 21 and birth date 24; the next block starts at 22, so its name is at row 28.
            Dim baslangic As Integer = 1
            ' Progress switches from the picture count to sheet rows, because the loop sets the
            ' bar to the block's start row.
            CircleBar2.Maximum = myLastRow

            CircleBar2.Value = 0
            DGVresim.Rows.Clear()
            Do
                adsoyadi = ""
                ogrno = ""
                cinsiyet = ""
                babaadi = ""
                anneadi = ""
                kimlikno = ""
                dogumtarihi = ""
                'SINIF BUL
                xlRGR = xlRGW.Cells(baslangic + 6, 8)
                ' A block with no name is skipped, but the stride still advances, so empty blocks
                ' do not stop the scan.
                If xlRGR.Value Is Nothing Then GoTo AtlaSonra2
                xlRGR = xlRGW.Cells(baslangic + 6, 8)
                If xlRGR.Value IsNot Nothing Then
                    adsoyadi = xlRGR.Value.ToString.Trim
                End If

                xlRGR = xlRGW.Cells(baslangic + 8, 8)
                If xlRGR.Value IsNot Nothing Then ogrno = xlRGR.Value.ToString.Trim
                xlRGR = xlRGW.Cells(baslangic + 13, 8)
                If xlRGR.Value IsNot Nothing Then cinsiyet = xlRGR.Value.ToString.Trim
                xlRGR = xlRGW.Cells(baslangic + 15, 8)
                If xlRGR.Value IsNot Nothing Then babaadi = xlRGR.Value.ToString.Trim
                xlRGR = xlRGW.Cells(baslangic + 18, 8)
                If xlRGR.Value IsNot Nothing Then anneadi = xlRGR.Value.ToString.Trim
                xlRGR = xlRGW.Cells(baslangic + 20, 8)
                If xlRGR.Value IsNot Nothing Then kimlikno = xlRGR.Value.ToString.Trim
                xlRGR = xlRGW.Cells(baslangic + 23, 8)
                If xlRGR.Value IsNot Nothing Then dogumtarihi = xlRGR.Value.ToString.Trim
                With DGVresim
                    Dim Satır As Integer = .Rows.Count + 1
                    Dim Dizi() As String = {Satır.ToString}
                    .Rows.Add(Dizi)

                    .Rows(Satır - 1).Cells(2).Value = ogrno
                    .Rows(Satır - 1).Cells(3).Value = kimlikno
                    ' Every block gets the class taken from A2 above, since this layout has no
                    ' per-student class cell.
                    .Rows(Satır - 1).Cells(4).Value = sinif
                    .Rows(Satır - 1).Cells(5).Value = adsoyadi
                    .Rows(Satır - 1).Cells(6).Value = babaadi
                    .Rows(Satır - 1).Cells(7).Value = anneadi
                    .Rows(Satır - 1).Cells(8).Value = cinsiyet
                    ' Only the first 10 characters of the birth-date text are kept, so a
                    ' 19-character date-and-time text keeps just its leading 10.
                    .Rows(Satır - 1).Cells(9).Value = Mid(dogumtarihi, 1, 10)
                    .Rows(Satır - 1).Cells(10).Value = True
                End With

AtlaSonra2:
                baslangic = baslangic + 21
                If baslangic > myLastRow Then Exit Do
                CircleBar2.Value = baslangic
                System.Windows.Forms.Application.DoEvents()
            Loop
            If DGVresim.Rows.Count > 0 Then BtnDatayaAktar2.Enabled = True
        End If


        xlWorkbook.Close(False)
        xlApp.Quit()

        ReleaseObject(xlWorksheet)
        ReleaseObject(xlWorkbook)
        ReleaseObject(xlApp)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            RealHata(Err.Number, Err.Description)
            ExcelKapat(xlWorkbook, xlApp)
            Exit Sub
        End Try

        SeçimKontrol()
        Me.Cursor = Cursors.Default
        Dim s2 As String = "DATAYA AKTAR butonuna tıklatarak verileri Dataya aktarınız."
        MsgBox("VERİLER ALINDI..." & vbNewLine & vbNewLine & s2, vbInformation, "BİLGİ")

    End Sub

    ''' <summary>
    ''' Reads an ortaokul sheet only by picture shape, whatever radio button is checked. Each
    ''' student's seven fields come from the seven consecutive rows starting at the picture's
    ''' top-left row, six columns to the right. The school number is always left empty, and the
    ''' writer chosen later still follows RadioButton1–3.
    ''' </summary>
    Sub GösterOrta()
        Dim ExcelDosya As String = TXTfoto1.Text
        Dim SayfaAdı As String = TXTfoto2.Text
        Dim xlApp As New Microsoft.Office.Interop.Excel.Application
        Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook = xlApp.Workbooks.Open(ExcelDosya)
        Try
        Dim xlWorksheet As Microsoft.Office.Interop.Excel.Worksheet = xlWorkbook.Sheets(SayfaAdı)
        Dim sayı As Integer = 0
        For Each xlshape As Microsoft.Office.Interop.Excel.Shape In xlWorksheet.Shapes
            If xlshape.Type = Microsoft.Office.Core.MsoShapeType.msoPicture Then sayı = sayı + 1
        Next

        CircleBar2.Maximum = sayı
        CircleBar2.Value = 0
        Dim kimlikno As String = ""
        Dim ogrno As String = ""
        Dim adsoyadi As String = ""
        Dim cinsiyet As String = ""
        Dim dogumtarihi As String = ""
        Dim babaadi As String = ""
        Dim anneadi As String = ""
        Dim sinif As String = ""

        Dim ImageList As New ImageList
        Dim imagecoll As New List(Of String)
        Dim imageTypeCol As New List(Of String)
        ' The clipboard wait here is fixed at 500 ms and does not use CBoxBekleme.
        Dim yeniboyut As Double = 500


        CBoxTümü.Checked = True
        ImageList.Images.Clear()
        DGVresim.Rows.Clear()
        imagecoll.Clear()
        imageTypeCol.Clear()
        Dim sayı1 As Integer = 0


        Me.Cursor = Cursors.WaitCursor

        ' The class parsed from A2 is overwritten for each picture by the cell one row below the
        ' name, so it only matters if that loop never assigns it.
        Dim xlRGR As Microsoft.Office.Interop.Excel.Range = xlWorksheet.Cells(2, 1)
        sinif = ""
        For X As Integer = 1 To xlRGR.Value2.ToString.Length
            If Mid(xlRGR.Value2.ToString, X, 7) = ". Sınıf" Then sinif = Mid(xlRGR.Value2.ToString, Math.Max(1, X - 2), Math.Min(2, X - 1))
        Next
        sinif = sinif.ToString.Trim

        ' XLSHAPE
        For Each xlshape As Microsoft.Office.Interop.Excel.Shape In xlWorksheet.Shapes
            If xlshape.Type = Microsoft.Office.Core.MsoShapeType.msoPicture Then
                Me.Cursor = Cursors.WaitCursor
                xlshape.Line.Visible = Microsoft.Office.Core.MsoTriState.msoFalse
                xlshape.Copy()
                System.Threading.Thread.Sleep(Val(yeniboyut))
                Dim bmp As Image = Clipboard.GetImage()
                If bmp Is Nothing Then GoTo AtlaSonra
                ogrno = ""
                ' Rows r to r+6 at column c+6 hold, in order, name, class, gender, the two parent
                ' names, ID and birth date; a picture at B5 reads H5 to H11.
                xlRGR = xlWorksheet.Cells(xlshape.TopLeftCell.Row, xlshape.TopLeftCell.Column + 6)
                adsoyadi = xlRGR.Value
                xlRGR = xlWorksheet.Cells(xlshape.TopLeftCell.Row + 1, xlshape.TopLeftCell.Column + 6)
                sinif = xlRGR.Value
                xlRGR = xlWorksheet.Cells(xlshape.TopLeftCell.Row + 2, xlshape.TopLeftCell.Column + 6)
                cinsiyet = xlRGR.Value
                xlRGR = xlWorksheet.Cells(xlshape.TopLeftCell.Row + 3, xlshape.TopLeftCell.Column + 6)
                babaadi = xlRGR.Value
                xlRGR = xlWorksheet.Cells(xlshape.TopLeftCell.Row + 4, xlshape.TopLeftCell.Column + 6)
                anneadi = xlRGR.Value
                xlRGR = xlWorksheet.Cells(xlshape.TopLeftCell.Row + 5, xlshape.TopLeftCell.Column + 6)
                kimlikno = xlRGR.Value
                xlRGR = xlWorksheet.Cells(xlshape.TopLeftCell.Row + 6, xlshape.TopLeftCell.Column + 6)
                dogumtarihi = xlRGR.Value
                If adsoyadi <> "" Then
                    With DGVresim
                        Dim Satır As Integer = .Rows.Count + 1
                        Dim Dizi() As String = {Satır.ToString}
                        .Rows.Add(Dizi)
                        .Rows(Satır - 1).Cells(1).Value = bmp
                        .Rows(Satır - 1).Cells(2).Value = ogrno
                        .Rows(Satır - 1).Cells(3).Value = kimlikno
                        .Rows(Satır - 1).Cells(4).Value = sinif
                        .Rows(Satır - 1).Cells(5).Value = adsoyadi
                        .Rows(Satır - 1).Cells(6).Value = babaadi
                        .Rows(Satır - 1).Cells(7).Value = anneadi
                        .Rows(Satır - 1).Cells(8).Value = cinsiyet
                        .Rows(Satır - 1).Cells(9).Value = dogumtarihi
                        .Rows(Satır - 1).Cells(10).Value = True
                    End With
                End If
                CircleBar2.Value = CircleBar2.Value + 1
                System.Windows.Forms.Application.DoEvents()
            End If

AtlaSonra:
        Next

        xlWorkbook.Close(False)
        xlApp.Quit()

        ReleaseObject(xlWorksheet)
        ReleaseObject(xlWorkbook)
        ReleaseObject(xlApp)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            RealHata(Err.Number, Err.Description)
            ExcelKapat(xlWorkbook, xlApp)
            Exit Sub
        End Try

        SeçimKontrol()
        Me.Cursor = Cursors.Default
        Dim s2 As String = "DATAYA AKTAR butonuna tıklatarak verileri Dataya aktarınız."
        MsgBox("VERİLER ALINDI..." & vbNewLine & vbNewLine & s2, vbInformation, "BİLGİ")

    End Sub

    Private Sub Btniptal_Click(sender As System.Object, e As System.EventArgs) Handles Btniptal.Click
        Me.Close()
    End Sub


    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        TXTfoto2.Text = ListBox1.SelectedItem
    End Sub

    Private Sub BtnDatayaAktar2_Click(sender As System.Object, e As System.EventArgs) Handles BtnDatayaAktar2.Click
        ' The single-line If makes both the warning and Exit Sub conditional, so nothing is
        ' written without a school year.
        If ÖgretimYılı = "" Then MsgBox("Öğretim yılı belli değil. Lütfen Genel Bilgiler bölümünden Öğretim Yılını giriniz. Sonra tekrar deneyiniz.", vbCritical, "UYARI") : Exit Sub


        CircleBar2.Maximum = DGVresim.Rows.Count - 1
        CircleBar2.Value = 0
        ' Separate Ifs rather than ElseIf; the radio buttons normally allow only one to be
        ' checked, so one writer runs and the form then closes.
        If RadioButton1.Checked Then TümVerileriAl()
        If RadioButton2.Checked Then ResimleriAl()
        If RadioButton3.Checked Then ResimlerHaricAl()
        MsgBox("Aktarma işlemi tamamlandı...", vbInformation, "BİLGİ")
        Me.Close()
    End Sub


    ''' <summary>
    ''' Writes every checked row as a full record. It saves the row's picture as a PNG when there is
    ''' one, then updates the first record matching school number plus name or adds a new one. It
    ''' stores the picture path, school year, school name and a behaviour score of "100".
    ''' </summary>
    Sub TümVerileriAl()
        Me.Cursor = Cursors.WaitCursor
        ' Pictures go to a Resimler folder next to the executable, created on first use.
        Dim klasorYolu As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "Resimler")
        Dim yeniTamYolu As String = ""
        Dim yeniDosyaAdi As String = ""

        ' Klasörü oluştur
        If Not Directory.Exists(klasorYolu) Then Directory.CreateDirectory(klasorYolu)

        For Each satir As DataGridViewRow In DGVresim.Rows
            If satir.Cells(10).Value = True Then ' CheckBox işaretli mi?
                Dim kisiAdi As String = satir.Cells(2).Value.ToString() & "_" & satir.Cells(5).Value.ToString()
                Dim resim As Image = TryCast(satir.Cells(1).Value, Image)
                ' Single quotes are doubled so names such as O'Neil stay inside the SQL literal as
                ' O''Neil; the match is on both school number and name.
                Dim Ara As String = "Select * from Ögrenciler where okulno='" & satir.Cells(2).Value.ToString().Replace("'", "''") & "' and adsoyad='" & satir.Cells(5).Value.ToString().Replace("'", "''") & "'"
                rs = New ADODB.Recordset
                rs.Open(Ara, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' Kişiye ait resmi kaydet
                If resim IsNot Nothing Then
                    ' The file name is school number and name joined by "_", for example "123_Ali
                    ' Veli", with characters illegal in file names replaced by TemizDosyaAdi.
                    yeniDosyaAdi = TemizDosyaAdi(kisiAdi) ' Geçersiz karakterleri temizle
                    yeniTamYolu = Path.Combine(klasorYolu, yeniDosyaAdi & ".png") ' .png uzantısı ile kaydedilecek dosya yolu

                    ' Eğer dosya aynı isimde varsa, dosya adının sonuna sayı ekleyerek farklı bir isim oluştur
                    Dim sayac As Integer = 1
                    Dim temelDosyaYolu As String = yeniTamYolu
                    ' The first free name is found by appending _1, _2 and so on. If "123_Ali
                    ' Veli.png" exists and "_1" does not, the picture is saved as "123_Ali
                    ' Veli_1.png" and the unnumbered file is deleted below, so the next import can
                    ' reuse the plain name.
                    While System.IO.File.Exists(yeniTamYolu)
                        yeniTamYolu = Path.Combine(klasorYolu, Path.GetFileNameWithoutExtension(temelDosyaYolu) & "_" & sayac & ".png")
                        sayac += 1
                    End While

                    ' Dosya zaten varsa, onu silerek tekrar kaydedebilirsiniz (isteğe bağlı)
                    If System.IO.File.Exists(temelDosyaYolu) Then
                        System.IO.File.Delete(temelDosyaYolu)
                    End If

                    ' Resmi .png formatında kaydet
                    resim.Save(yeniTamYolu, System.Drawing.Imaging.ImageFormat.Png)
                End If


                ' BOF and EOF both true means no matching record, so a new one is added; otherwise
                ' the first matching record is overwritten field by field.
                If rs.EOF And rs.BOF Then rs.AddNew()
                rs.Fields("okulno").Value = satir.Cells(2).Value
                rs.Fields("tcno").Value = satir.Cells(3).Value
                rs.Fields("sınıf").Value = satir.Cells(4).Value
                rs.Fields("adsoyad").Value = satir.Cells(5).Value
                rs.Fields("babaadı").Value = satir.Cells(6).Value
                rs.Fields("anneadı").Value = satir.Cells(7).Value
                rs.Fields("cinsiyet").Value = satir.Cells(8).Value
                rs.Fields("dogumtarihi").Value = satir.Cells(9).Value
                rs.Fields("ögretimyılı").Value = ÖgretimYılı
                ' The behaviour score is reset to "100" on updates as well as inserts.
                rs.Fields("davranışpuanı").Value = "100"
                rs.Fields("resimyolu").Value = yeniTamYolu
                rs.Fields("okul").Value = OkulAdı
                rs.Update()
                rs.Close()
                rs = Nothing
            End If
            CircleBar2.Value = CircleBar2.Value + 1
            System.Windows.Forms.Application.DoEvents()


        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Saves pictures the same way as TümVerileriAl but writes only the picture path, and writes it
    ''' to every record matching school number plus name. Rows with no matching record still get
    ''' their file saved, but no record is added.
    ''' </summary>
    Sub ResimleriAl()
        Me.Cursor = Cursors.WaitCursor

        Dim klasorYolu As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "Resimler")
        Dim yeniTamYolu As String = ""
        Dim yeniDosyaAdi As String = ""

        ' Klasörü oluştur
        If Not Directory.Exists(klasorYolu) Then Directory.CreateDirectory(klasorYolu)

        For Each satir As DataGridViewRow In DGVresim.Rows
            If satir.Cells(10).Value = True Then ' CheckBox işaretli mi?
                Dim kisiAdi As String = satir.Cells(2).Value.ToString() & "_" & satir.Cells(5).Value.ToString()
                Dim resim As Image = TryCast(satir.Cells(1).Value, Image)
                Dim Ara As String = "Select * from Ögrenciler where okulno='" & satir.Cells(2).Value.ToString().Replace("'", "''") & "' and adsoyad='" & satir.Cells(5).Value.ToString().Replace("'", "''") & "'"

                ' Kişiye ait resmi kaydet
                If resim IsNot Nothing Then
                    yeniDosyaAdi = TemizDosyaAdi(kisiAdi) ' Geçersiz karakterleri temizle
                    yeniTamYolu = Path.Combine(klasorYolu, yeniDosyaAdi & ".png") ' .png uzantısı ile kaydedilecek dosya yolu

                    ' Eğer dosya aynı isimde varsa, dosya adının sonuna sayı ekleyerek farklı bir isim oluştur
                    Dim sayac As Integer = 1
                    Dim temelDosyaYolu As String = yeniTamYolu
                    While System.IO.File.Exists(yeniTamYolu)
                        yeniTamYolu = Path.Combine(klasorYolu, Path.GetFileNameWithoutExtension(temelDosyaYolu) & "_" & sayac & ".png")
                        sayac += 1
                    End While

                    ' Dosya zaten varsa, onu silerek tekrar kaydedebilirsiniz (isteğe bağlı)
                    If System.IO.File.Exists(temelDosyaYolu) Then
                        System.IO.File.Delete(temelDosyaYolu)
                    End If

                    ' Resmi .png formatında kaydet
                    resim.Save(yeniTamYolu, System.Drawing.Imaging.ImageFormat.Png)
                End If


                rs = New ADODB.Recordset
                rs.Open(Ara, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                ' The explicit empty check avoids calling MoveFirst on an empty recordset.
                If Not (rs.EOF And rs.BOF) Then
                    rs.MoveFirst()
                    While Not rs.EOF
                        rs.Fields("resimyolu").Value = yeniTamYolu
                        rs.Update()
                        rs.MoveNext()
                    End While
                End If
                rs.Close()
                rs = Nothing
            End If
            CircleBar2.Value = CircleBar2.Value + 1
            System.Windows.Forms.Application.DoEvents()

        Next
        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Writes the same fields as TümVerileriAl except the picture path, and saves no files, so an
    ''' existing record keeps its resimyolu.
    ''' </summary>
    Sub ResimlerHaricAl()
        Me.Cursor = Cursors.WaitCursor

        Dim klasorYolu As String = Path.Combine(System.Windows.Forms.Application.StartupPath, "Resimler")
        Dim yeniTamYolu As String = ""
        Dim yeniDosyaAdi As String = ""

        ' Klasörü oluştur
        If Not Directory.Exists(klasorYolu) Then Directory.CreateDirectory(klasorYolu)

        For Each satir As DataGridViewRow In DGVresim.Rows
            If satir.Cells(10).Value = True Then ' CheckBox işaretli mi?
                Dim kisiAdi As String = satir.Cells(2).Value.ToString() & "_" & satir.Cells(5).Value.ToString()
                Dim resim As Image = TryCast(satir.Cells(1).Value, Image)
                Dim Ara As String = "Select * from Ögrenciler where okulno='" & satir.Cells(2).Value.ToString().Replace("'", "''") & "' and adsoyad='" & satir.Cells(5).Value.ToString().Replace("'", "''") & "'"

                rs = New ADODB.Recordset
                rs.Open(Ara, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If rs.EOF And rs.BOF Then rs.AddNew()

                rs.Fields("okulno").Value = satir.Cells(2).Value
                rs.Fields("tcno").Value = satir.Cells(3).Value
                rs.Fields("sınıf").Value = satir.Cells(4).Value
                rs.Fields("adsoyad").Value = satir.Cells(5).Value
                rs.Fields("babaadı").Value = satir.Cells(6).Value
                rs.Fields("anneadı").Value = satir.Cells(7).Value
                rs.Fields("cinsiyet").Value = satir.Cells(8).Value
                rs.Fields("dogumtarihi").Value = satir.Cells(9).Value
                rs.Fields("ögretimyılı").Value = ÖgretimYılı
                rs.Fields("davranışpuanı").Value = "100"
                rs.Fields("okul").Value = OkulAdı
                rs.Update()
                rs.Close()
                rs = Nothing
            End If
            CircleBar2.Value = CircleBar2.Value + 1
            System.Windows.Forms.Application.DoEvents()

        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Replaces every character that Path.GetInvalidFileNameChars lists with "_" and trims the
    ''' ends. For example, "12/A Ali " becomes "12_A Ali".
    ''' </summary>
    Private Function TemizDosyaAdi(ByVal text As String) As String
        Dim gecersizKarakterler As Char() = System.IO.Path.GetInvalidFileNameChars()
        For Each karakter As Char In gecersizKarakterler
            text = text.Replace(karakter, "_"c) ' Geçersiz karakterleri "_" karakteri ile değiştir
        Next
        Return text.Trim()
    End Function


    ''' <summary>
    ''' The show button stays disabled until a sheet name is present.
    ''' </summary>
    Private Sub TXTfoto2_TextChanged(sender As System.Object, e As System.EventArgs) Handles TXTfoto2.TextChanged
        BtnGöster2.Enabled = False

        If TXTfoto2.Text = "" Then Exit Sub
        BtnGöster2.Enabled = True
    End Sub

    ''' <summary>
    ''' Close and Quit each have their own Try, so a failure closing the workbook still lets Excel
    ''' quit; both references are released afterwards.
    ''' </summary>
    Private Sub ExcelKapat(ByVal wb As Excel.Workbook, ByVal uyg As Excel.Application)
        Try
            If wb IsNot Nothing Then wb.Close(False)
        Catch
        End Try
        Try
            If uyg IsNot Nothing Then uyg.Quit()
        Catch
        End Try
        If wb IsNot Nothing Then ReleaseObject(wb)
        If uyg IsNot Nothing Then ReleaseObject(uyg)
    End Sub

    ''' <summary>
    ''' Decrements the COM reference count and then forces a garbage collection on every call,
    ''' success or failure.
    ''' </summary>
    Private Sub ReleaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

    Private Sub DGVresim_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVresim.CellContentClick
    End Sub

    Private Sub Frm02Excel_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        Dim G As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim Yuk As Integer = Screen.PrimaryScreen.Bounds.Height
        ' The form takes 90% of the primary screen and is centred by a 5% offset; on 1920×1080 it
        ' is 1728×972 at 96,54.
        Me.Size = New Size(G - G / 10, Yuk - Yuk / 10)
        Me.Location = New Point(G / 20, Yuk / 20)

        CBoxBekleme.Text = "0,6"
        ' KurumBilgiAl runs before OkulTürü is tested, so that test sees the value it loads.
        KurumBilgiAl()
        ' Without a school type, the form warns and closes, because the show button depends on
        ' OkulTürü.
        If OkulTürü = "" Then MsgBox("Genel Bilgiler Bölümünden Okul Türünü belirleyiniz.", vbCritical, "UYARI") : Me.Close()
        LBLokultürü.Text = OkulTürü
        BtnGöster2.Enabled = False
        BtnDatayaAktar2.Enabled = False
        CBOXgöster()
    End Sub

    ''' <summary>
    ''' Sets or clears the selection flag in column 10 for every row, then refreshes the transfer
    ''' button.
    ''' </summary>
    Private Sub CBoxTümü_CheckedChanged(sender As Object, e As System.EventArgs) Handles CBoxTümü.CheckedChanged
        With DGVresim
            If CBoxTümü.Checked Then
                For X As Integer = 0 To .Rows.Count - 1
                    .Rows(X).Cells(10).Value = True
                Next
            Else
                For X As Integer = 0 To .Rows.Count - 1
                    .Rows(X).Cells(10).Value = False
                Next
            End If
        End With
        SeçimKontrol()
    End Sub
    ''' <summary>
    ''' The transfer button is enabled exactly when at least one row has its column-10 flag set to
    ''' True.
    ''' </summary>
    Sub SeçimKontrol()
        Dim sayı As Integer = 0
        BtnDatayaAktar2.Enabled = False
        With DGVresim
            For X As Integer = 0 To .Rows.Count - 1
                If .Rows(X).Cells(10).Value = True Then sayı = sayı + 1
            Next
        End With
        If sayı > 0 Then BtnDatayaAktar2.Enabled = True
    End Sub
    ''' <summary>
    ''' Lays CBoxTümü over the header of column 10 so it works as a select-all box. The location is
    ''' converted from grid coordinates to the parent's by adding the grid's position.
    ''' </summary>
    Sub CBOXgöster()
        With DGVresim
            Dim öndex As Integer = 1
            Dim p As New Point()
            Dim size As New Size()
            öndex = 10
            p = .GetColumnDisplayRectangle(öndex, False).Location
            p.X += .Location.X
            ' Moving down 2 and shrinking the height by 4 leaves a 2-pixel margin above and below
            ' inside the header.
            p.Y += .Location.Y + 2
            size.Height = .Columns(öndex).HeaderCell.Size.Height - 4
            ' The column's own width: under Mono HeaderCell.Size is 100 wide whatever the column.
            size.Width = .Columns(öndex).Width
            CBoxTümü.Location = p
            CBoxTümü.Size = size
        End With
    End Sub
    Private Sub RBtnEokul_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBtnEokul.CheckedChanged
        If RBtnEokul.Checked Then
            GroupBox9.Visible = True
        Else
            GroupBox9.Visible = False
        End If
    End Sub

    Private Sub RBtnEmesem_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RBtnEmesem.CheckedChanged
        If RBtnEmesem.Checked Then
            GroupBox9.Visible = False
        Else
            GroupBox9.Visible = True
        End If
    End Sub

    Private Sub DGVresim_CellPainting(sender As Object, e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles DGVresim.CellPainting
        ' Repositioning on every cell paint keeps the header checkbox aligned after scrolling or
        ' column resizing; this runs often.
        CBOXgöster()
    End Sub

    Private Sub DGVresim_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DGVresim.CellClick
        With DGVresim
            ' Header clicks have a negative row index and are ignored.
            If e.RowIndex < 0 Then Exit Sub
            If e.ColumnIndex = 10 Then ' SEÇ
                ' Column 10's back colour is copied from the picture column's style so the clicked
                ' cell matches the row. Convert.ToBoolean turns an empty cell into False, so the
                ' first click sets it to True.
                .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            End If
            SeçimKontrol()
        End With
    End Sub

    Private Sub DGVresim_ColumnStateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnStateChangedEventArgs) Handles DGVresim.ColumnStateChanged
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        ' With full-row selection the header's selection back colour is set to the normal header
        ' colour, so headers do not look highlighted.
        If dgv.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dgv.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

End Class
