' Lets the user pick an Excel workbook, read the pictures on one sheet together with the student
' fields laid out beside each picture, and write those students into the Ögrenciler table through
' ADODB. Opening a file lists its sheet names in ListBox1. Selecting a name copies it into
' TXTfoto2, which enables BtnGöster2. That button fills the DGVresim grid, and a filled grid
' enables BtnDatayaAktar2, which runs one of three transfer methods chosen by radio button.
' Columns 1 to 9 of DGVresim are the shared layout that reading and transfer both rely on, with
' the shared rs recordset and conn connection used for every database call.
Imports ADODB
Imports Microsoft.Office
Imports Excel = Microsoft.Office.Interop.Excel

Public Class Frm02Excel
    Dim ExDosya As String
    Dim ExSayfa As String
    Dim Veri As String
    Dim myLastRow As Long
    Dim myLastColumn As Long
    Dim SınıfAdı As String
    Dim Okulno As String
    Dim AdSoyad As String
    Dim Seviye As String
    Dim DersAdı As String
    Dim SınavTürü As String
    Dim SınavAdı As String
    Dim Sayaç As Integer = 0
    Dim xlApp As Microsoft.Office.Interop.Excel.Application
    Dim xlWorkbook As Microsoft.Office.Interop.Excel.Workbook
    Dim xlSheet As Microsoft.Office.Interop.Excel.Worksheet

    Private Sub BtnExcelDosyaAc_Click(sender As Object, e As EventArgs) Handles BtnExcelDosyaAc.Click
        ' Any failure jumps to L0, which reports the error and shuts down the Excel instance
        ' opened here.
        On Error GoTo L0


        Dim dlg As New OpenFileDialog()
        dlg.Title = "EXCEL DOSYASI AÇ"
        ' The *.xl* pattern matches every Excel extension, such as .xls, .xlsx and .xlsm.
        dlg.Filter = "Excel Dosyası(*.xls;*.xls)|*.xl*|Tüm dosyalar|*.*"
        dlg.FileName = ""
        dlg.ShowDialog()

        ' Cancelling the dialog leaves FileName empty, so the current list and path stay
        ' untouched.
        If dlg.FileName = "" Then Exit Sub
        ListBox1.Items.Clear()
        TXTfoto1.Text = ""
        TXTfoto1.Text = dlg.FileName
        Dim dosyay As String = TXTfoto1.Text

        ' A separate Excel process is started only to read sheet names and is quit before
        ' returning.
        Dim uyg As New Microsoft.Office.Interop.Excel.Application
        Dim wb As Excel.Workbook
        Dim WS As Excel.Worksheet

        wb = uyg.Workbooks.Open(dosyay)

        Dim a1 As Integer = 0

        For Each WS In wb.Worksheets
            ListBox1.Items.Add(WS.Name)
            a1 = a1 + 1
        Next

        ' Close(False) discards any changes, and releasing the COM references lets the Excel
        ' process end.
        wb.Close(False)
        uyg.Quit()
        ReleaseObject(wb)
        ReleaseObject(uyg)

        ' Setting SelectedIndex raises SelectedIndexChanged, which puts the first sheet name into
        ' TXTfoto2 and so enables BtnGöster2.
        If ListBox1.Items.Count > 0 Then ListBox1.SelectedIndex = 0
        Exit Sub
' wb or uyg may still be Nothing if the failure came early; ExcelKapat checks both before using
' them.
L0:         RealHata(Err.Number, Err.Description)
        ExcelKapat(wb, uyg)
    End Sub

    Private Sub BtnGöster2_Click(sender As Object, e As EventArgs) Handles BtnGöster2.Click
        Dim dosyay As String = TXTfoto1.Text
        Dim sayfa As String = TXTfoto2.Text

        Dim uyg As New Microsoft.Office.Interop.Excel.Application
        Dim wb As Excel.Workbook
        Dim wsx As Excel.Range

        Try
        wb = uyg.Workbooks.Open(dosyay)
        ' The sheet is looked up by the name in TXTfoto2; a name that does not exist throws and
        ' lands in the Catch below.
        Dim WS As Microsoft.Office.Interop.Excel.Worksheet = wb.Sheets(sayfa)
        Dim a1 As Integer = 0

        'Resim sayısı saptanıyor.
        For Each shape As Excel.Shape In WS.Shapes
            ' Counting the pictures first sets the progress bar maximum, so each handled picture
            ' advances it by one step.
            If shape.Type = Core.MsoShapeType.msoPicture Then a1 = a1 + 1
        Next
        With CircleBar2
            .Maximum = a1
            .Value = 0
        End With


        Dim myData = ""
        Dim SINIFADI = ""
        Dim SINAVADI = ""
        Dim SINAVDURUMU = ""
        Dim NO = ""
        Dim TCNO = ""
        Dim ADSOYADI = ""
        Dim ANNEADI = ""
        Dim BABAADI = ""
        Dim CİNSİYET = ""
        Dim DOGUMTARİHİ = ""
        Dim ImageList As New ImageList
        Dim listimg As New List(Of String)
        Dim paths As New List(Of String)


        Dim Bekle As Double = 500

        ImageList.Images.Clear()
        DGVresim.Rows.Clear()
        listimg.Clear()
        paths.Clear()

        Dim sayac As Integer = 0

        ' Sınıf aranıyor...
        Me.Cursor = Cursors.WaitCursor

        ' The class name comes from cell A2: up to two characters before the last ". Sınıf" found.
        ' For example, in "Okul 10. Sınıf" the dot is at i=8, so Mid(text,6,2) gives "10". In "A
        ' 9. Sınıf", i=4 and Mid gives " 9", which Trim turns into "9". An empty A2 makes Value2
        ' Nothing, ToString then throws, and control goes to the Catch.
        wsx = WS.Cells(2, 1)
        SINIFADI = ""

        For i As Integer = 1 To wsx.Value2.ToString.Length
            If Mid(wsx.Value2.ToString, i, 7) = ". Sınıf" Then
                SINIFADI = Mid(wsx.Value2.ToString, Math.Max(1, i - 2), Math.Min(2, i - 1))
            End If
        Next
        SINIFADI = SINIFADI.ToString.Trim


        For Each shape As Excel.Shape In WS.Shapes
            If shape.Type = Core.MsoShapeType.msoPicture Then

                'Sonraki öğrenciye geçmek için...
                '******************************************************************
                Me.Cursor = Cursors.WaitCursor
                ' Hiding the outline keeps a border out of the copied bitmap; the workbook is
                ' closed unsaved, so the change is not kept.
                shape.Line.Visible = Core.MsoTriState.msoFalse
                shape.Copy()
                ' The 500 ms pause gives Excel time to place the picture on the clipboard. If no
                ' image arrives, the picture is skipped without advancing the progress bar.
                System.Threading.Thread.Sleep(Val(Bekle))
                Dim bmp As Image = Clipboard.GetImage()
                If bmp Is Nothing Then Continue For

                ' Fields are read six columns to the right of the picture's top-left cell, at row
                ' offsets 0, 2, 7, 9, 12, 14 and 17. For a picture anchored at B5, the number
                ' comes from H5, TC number H7, name H12, mother H14, father H17, gender H19 and
                ' birth date H22.
                wsx = WS.Cells(shape.TopLeftCell.Row, shape.TopLeftCell.Column + 6)
                NO = wsx.Value

                wsx = WS.Cells(shape.TopLeftCell.Row + 2, shape.TopLeftCell.Column + 6)
                TCNO = wsx.Value

                wsx = WS.Cells(shape.TopLeftCell.Row + 7, shape.TopLeftCell.Column + 6)
                ADSOYADI = wsx.Value

                wsx = WS.Cells(shape.TopLeftCell.Row + 9, shape.TopLeftCell.Column + 6)
                ANNEADI = wsx.Value

                wsx = WS.Cells(shape.TopLeftCell.Row + 12, shape.TopLeftCell.Column + 6)
                BABAADI = wsx.Value

                wsx = WS.Cells(shape.TopLeftCell.Row + 14, shape.TopLeftCell.Column + 6)
                CİNSİYET = wsx.Value

                wsx = WS.Cells(shape.TopLeftCell.Row + 17, shape.TopLeftCell.Column + 6)
                DOGUMTARİHİ = wsx.Value

                ' An empty number cell gives Nothing, which VB treats as equal to "", so that
                ' picture adds no grid row.
                If NO <> "" Then
                    ' Column 0 gets a running 1-based number, and the new row is addressed as
                    ' satirindex - 1.
                    Dim satirindex As Integer = DGVresim.Rows.Count + 1
                    DGVresim.Rows.Add(satirindex.ToString)
                    DGVresim.Rows(satirindex - 1).Cells(1).Value = bmp
                    DGVresim.Rows(satirindex - 1).Cells(2).Value = NO
                    DGVresim.Rows(satirindex - 1).Cells(3).Value = TCNO
                    DGVresim.Rows(satirindex - 1).Cells(4).Value = SINIFADI
                    DGVresim.Rows(satirindex - 1).Cells(5).Value = ADSOYADI
                    DGVresim.Rows(satirindex - 1).Cells(6).Value = ANNEADI
                    DGVresim.Rows(satirindex - 1).Cells(7).Value = BABAADI
                    DGVresim.Rows(satirindex - 1).Cells(8).Value = CİNSİYET
                    DGVresim.Rows(satirindex - 1).Cells(9).Value = DOGUMTARİHİ
                End If

                CircleBar2.Value = CircleBar2.Value + 1
                ' DoEvents lets the progress bar repaint during the long loop.
                Application.DoEvents()
            End If

        Next

        wb.Close(False)
        uyg.Quit()
        ReleaseObject(WS)
        ReleaseObject(wb)
        ReleaseObject(uyg)
        Catch ex As Exception
            Me.Cursor = Cursors.Default
            RealHata(Err.Number, Err.Description)
            ExcelKapat(wb, uyg)
            Exit Sub
        End Try


        If DGVresim.Rows.Count > 0 Then
            BtnDatayaAktar2.Enabled = True
        End If

        Me.Cursor = Cursors.Default

        '******************************************************************************
        Dim Mesaj2 = "DATAYA AKTAR butonuna tıklatarak verileri Dataya aktarınız."
        MsgBox("VERİLER ALINDI..." & vbCrLf & vbCrLf & Mesaj2, MsgBoxStyle.Information + vbOKOnly, "BİLGİ")
    End Sub

    Private Sub Btniptal_Click(sender As Object, e As EventArgs) Handles Btniptal.Click
        Me.Close()
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox1.SelectedIndexChanged
        TXTfoto2.Text = ListBox1.SelectedItem
    End Sub

    Private Sub BtnDatayaAktar2_Click(sender As Object, e As EventArgs) Handles BtnDatayaAktar2.Click
        ' Every inserted or updated student records ÖgretimYılı, so transfer is refused until it
        ' is set.
        If ÖgretimYılı = "" Then
            MsgBox("Öğretim yılı belli değil. Lütfen Genel Bilgiler bölümünden Öğretim Yılını giriniz. Sonra tekrar deneyiniz.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "UYARI")
            Exit Sub
        End If
        ' Each checked radio button runs its own method, and the form closes after the transfer.
        If RadioButton1.Checked = True Then TümVerileriAl()
        If RadioButton2.Checked = True Then ResimleriAl()
        If RadioButton3.Checked = True Then ResimlerHaricAl()
        MsgBox("Aktarma işlemi tamamlandı...", MsgBoxStyle.OkOnly + MsgBoxStyle.Information, "BİLGİ")
        Me.Close()
    End Sub
    ''' <summary>
    ''' For each grid row, finds students matching okulno and adsoyad, saves the picture as PNG
    ''' under Resimler in the startup folder, and writes every field. A new record is added when
    ''' none match; otherwise the fields of the first matched record are overwritten.
    ''' </summary>
    Public Sub TümVerileriAl()
        Me.Cursor = Cursors.WaitCursor

        Dim klasorYolu As String = Application.StartupPath & "\Resimler"
        Dim TemizAdı As String = ""
        Dim dosyamTamaYolu As String = ""
        If Not System.IO.Directory.Exists(klasorYolu) Then
            System.IO.Directory.CreateDirectory(klasorYolu)
        End If

        For Each satir As DataGridViewRow In DGVresim.Rows
            ' "number_name" is used only for the file name, and ToString throws if either cell is
            ' empty.
            Dim adsoyadi As String = satir.Cells(2).Value.ToString & "_" & satir.Cells(5).Value.ToString
            Dim resimobject As Image = TryCast(satir.Cells(1).Value, Image)
            Dim sqlsorgu As String = "Select * from Ögrenciler where okulno=? and adsoyad=?"

            rs = New Recordset
            ' A dynamic cursor with optimistic locking gives a recordset that can be edited and
            ' updated in place.
            rs.Open(OgrenciKomutu(sqlsorgu, satir.Cells(2).Value.ToString, satir.Cells(5).Value.ToString), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If Not resimobject Is Nothing Then
                'Dosya ismi için öğrenci bilgileri kullanılıyor.
                TemizAdı = TemizDosyaAdi(adsoyadi) 'Geçersiz karakterleri temizledikten sonra . . .
                dosyamTamaYolu = System.IO.Path.Combine(klasorYolu, TemizAdı & ".png") 'PNG olarak kaydediyoruz.

                'Aynı isimde dosya varsa kontrol ediyoruz._^_ Varsa sona _1 , _2 ,_3 . . . gibi numaralar ekliyoruz.
                Dim sayac As Integer = 1
                Dim dosya As String = dosyamTamaYolu
                ' If "12_Ali.png" exists, the loop tries "12_Ali_1.png", then "12_Ali_2.png", and
                ' so on until a free name is found; dosya keeps the unnumbered path.
                Do While System.IO.File.Exists(dosyamTamaYolu)
                    dosyamTamaYolu = System.IO.Path.Combine(klasorYolu, System.IO.Path.GetFileNameWithoutExtension(dosya) & "_" & sayac & ".png")
                    sayac += 1
                Loop

                'Başlıca - Aynı isimde dosya varsa sil . . .
                If System.IO.File.Exists(dosya) Then
                    System.IO.File.Delete(dosya)
                End If

                resimobject.Save(dosyamTamaYolu, System.Drawing.Imaging.ImageFormat.Png)

            End If
            ' EOF and BOF are both true only on an empty result, so AddNew runs only when no
            ' student matched.
            If rs.EOF And rs.BOF Then
                rs.AddNew()
            End If
            rs.Fields("okulno").Value = satir.Cells(2).Value
            rs.Fields("tcno").Value = satir.Cells(3).Value
            rs.Fields("sınıf").Value = satir.Cells(4).Value
            rs.Fields("adsoyad").Value = satir.Cells(5).Value
            rs.Fields("babaadı").Value = satir.Cells(6).Value
            rs.Fields("anneadı").Value = satir.Cells(7).Value
            rs.Fields("cinsiyet").Value = satir.Cells(8).Value
            rs.Fields("dogumtarihi").Value = satir.Cells(9).Value
            rs.Fields("ögretimyılı").Value = ÖgretimYılı
            ' The behaviour score is set to "100" on every record written.
            rs.Fields("davranışpuanı").Value = "100"
            rs.Fields("resimyolu").Value = dosyamTamaYolu
            rs.Update()
            rs.Close()
            rs = Nothing
        Next

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Saves each row's picture the same way but changes only resimyolu, on every matching record.
    ''' Students with no match are not added.
    ''' </summary>
    Public Sub ResimleriAl()
        Me.Cursor = Cursors.WaitCursor

        Dim klasorYolu As String = Application.StartupPath & "\Resimler"
        Dim TemizAdı As String = ""
        Dim dosyamTamaYolu As String = ""
        If Not System.IO.Directory.Exists(klasorYolu) Then
            System.IO.Directory.CreateDirectory(klasorYolu)
        End If

        For Each satir As DataGridViewRow In DGVresim.Rows
            Dim adsoyadi As String = satir.Cells(2).Value.ToString & "_" & satir.Cells(5).Value.ToString
            Dim resimobject As Image = TryCast(satir.Cells(1).Value, Image)
            Dim sqlsorgu As String = "Select * from Ögrenciler where okulno=? and adsoyad=?"

            If Not resimobject Is Nothing Then
                'Dosya ismi için öğrenci bilgileri kullanılıyor.
                TemizAdı = TemizDosyaAdi(adsoyadi) 'Geçersiz karakterleri temizledikten sonra . . .
                dosyamTamaYolu = System.IO.Path.Combine(klasorYolu, TemizAdı & ".png") 'PNG olarak kaydediyoruz.

                'Aynı isimde dosya varsa kontrol ediyoruz._^_ Varsa sona _1 , _2 ,_3 . . . gibi numaralar ekliyoruz.
                Dim sayac As Integer = 1
                Dim dosya As String = dosyamTamaYolu
                Do While System.IO.File.Exists(dosyamTamaYolu)
                    dosyamTamaYolu = System.IO.Path.Combine(klasorYolu, System.IO.Path.GetFileNameWithoutExtension(dosya) & "_" & sayac & ".png")
                    sayac += 1
                Loop

                'Başlıca - Aynı isimde dosya varsa sil . . .
                If System.IO.File.Exists(dosya) Then
                    System.IO.File.Delete(dosya)
                End If

                resimobject.Save(dosyamTamaYolu, System.Drawing.Imaging.ImageFormat.Png)

            End If

            rs = New Recordset
            rs.Open(OgrenciKomutu(sqlsorgu, satir.Cells(2).Value.ToString, satir.Cells(5).Value.ToString), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' Unlike the full transfer, this updates every matching record, not just the first
            ' one.
            If Not (rs.EOF And rs.BOF) Then
                rs.MoveFirst()
                While Not rs.EOF
                    rs.Fields("resimyolu").Value = dosyamTamaYolu
                    rs.Update()
                    rs.MoveNext()
                End While
            End If
            rs.Close()
            rs = Nothing
        Next

        Me.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Adds or overwrites student fields like TümVerileriAl but saves no picture and leaves
    ''' resimyolu unchanged.
    ''' </summary>
    Public Sub ResimlerHaricAl()
        Me.Cursor = Cursors.WaitCursor

        Dim klasorYolu As String = Application.StartupPath & "\Resimler"
        Dim TemizAdı As String = ""
        Dim dosyamTamaYolu As String = ""
        If Not System.IO.Directory.Exists(klasorYolu) Then
            System.IO.Directory.CreateDirectory(klasorYolu)
        End If
        For Each satir As DataGridViewRow In DGVresim.Rows
            Dim adsoyadi As String = satir.Cells(2).Value.ToString & "_" & satir.Cells(5).Value.ToString
            Dim resimobject As Image = TryCast(satir.Cells(1).Value, Image)
            Dim sqlsorgu As String = "Select * from Ögrenciler where okulno=? and adsoyad=?"

            rs = New Recordset
            rs.Open(OgrenciKomutu(sqlsorgu, satir.Cells(2).Value.ToString, satir.Cells(5).Value.ToString), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
                rs.AddNew()
            End If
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
            rs.Update()
            rs.Close()
            rs = Nothing
        Next
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The ? placeholders are bound by position, so okulno must be appended before adsoyad. The
    ''' size uses Math.Max(1, …) so an empty value still gets a size of at least one. The command
    ''' runs on the shared conn.
    ''' </summary>
    Private Function OgrenciKomutu(ByVal sorgu As String, ByVal ogrNo As String, ByVal ogrAdSoyad As String) As Command
        Dim cmd As New Command
        cmd.ActiveConnection = conn
        cmd.CommandText = sorgu
        cmd.Parameters.Append(cmd.CreateParameter("okulno", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(ogrNo)), ogrNo))
        cmd.Parameters.Append(cmd.CreateParameter("adsoyad", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, Len(ogrAdSoyad)), ogrAdSoyad))
        Return cmd
    End Function

    Private Function TemizDosyaAdi(ByVal text As String) As String
        ' Each character not allowed in file names is replaced with "_". For example, "12/A Ali"
        ' becomes "12_A Ali".
        Dim gecersizKarakterler() As Char = IO.Path.GetInvalidFileNameChars()
        For Each karakter As Char In gecersizKarakterler
            text = text.Replace(karakter, "_"c) ' Karakteri "_" ile değiştiriyoruz.
        Next
        Return text.Trim() ' Başta ve sonda boşluk varsa temizliyoruz.
    End Function
    Private Sub TXTfoto2_TextChanged(sender As Object, e As EventArgs) Handles TXTfoto2.TextChanged
        ' BtnGöster2 is usable only while a sheet name is present.
        BtnGöster2.Enabled = False
        If TXTfoto2.Text <> "" Then BtnGöster2.Enabled = True
    End Sub

    ''' <summary>
    ''' Decrements the COM reference count of obj. Setting obj to Nothing clears only the local
    ''' ByVal copy, not the caller's variable. GC.Collect in Finally runs whether or not the release
    ''' failed.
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

    ''' <summary>
    ''' Each shutdown step has its own Try, so a failed workbook close still lets Excel quit and
    ''' both references be released.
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

    Private Sub Frm02Excel_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon

        Dim genişlik As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim yükseklik As Integer = Screen.PrimaryScreen.Bounds.Height

        ' The form takes 90% of the primary screen and is offset by 5% on each side. On a
        ' 1920x1080 screen this gives a size of 1728x972 at (96,54).
        Me.Size = New Size(genişlik - genişlik / 10, yükseklik - yükseklik / 10)
        Me.Location = New Point(genişlik / 20, yükseklik / 20)
        ' Both action buttons start disabled until a sheet is chosen and the grid is filled.
        BtnGöster2.Enabled = False
        BtnDatayaAktar2.Enabled = False
    End Sub
End Class
