' Loads an event record and its students from the database into the form, then writes a PDF with
' one A4 statement sheet for each ticked student. OlayAçıklamaYükle fills the event text box and
' shared fields such as DvGizle. OlayÖgrenciYükle reads DvGizle when it fills GridÖgrenci, so the
' description loader must run first for the hide flag to take effect. Yazifade reads the grid's
' tick column and text columns, may stamp an image beneath every page, and opens the result. Both
' loaders reuse the shared rs recordset on conn, opening and closing it within each call.
Option Explicit On
Imports System.Data.OleDb
Imports ADODB
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one sentence from the event's date, time, place and summary, and copies the hide flag
    ''' and other event fields into shared form state. Single quotes are doubled so that a code or
    ''' year containing an apostrophe stays inside its SQL literal.
    ''' </summary>
    Sub OlayAçıklamaYükle(xOlayKodu As String)
        ' These two are cleared first so that an event code with no matching row leaves them empty
        ' instead of holding the previous event's values.
        TarihSayı = ""
        DvGizle = ""
        With TxtOlayMetni
            .Text = ""
            Dim SQLveri As String = "Select * from olaylar where olaykodu='" & Replace(xOlayKodu, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(SQLveri, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' On an empty recordset the text box stays blank and the two cleared fields stay
            ' empty.
            If rs.EOF And rs.BOF Then

            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    ' Each pass assigns the text afresh, so if several rows match the code and
                    ' year, the last row read wins.
                    .Text = rs.Fields("tarih").Value & " tarihinde saat " & rs.Fields("saat").Value & " da "
                    .Text = .Text & rs.Fields("yer").Value & " da "
                    .Text = .Text & rs.Fields("özet").Value & ""
                    TarihSayı = rs.Fields("tarihsayı").Value & ""
                    DilekçeVerenKişi = rs.Fields("kişi").Value & ""
                    DvGizle = rs.Fields("dvgizle").Value & ""
                    OlayTarihi = rs.Fields("tarih").Value & ""

                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
        End With
        ' When the event's dvgizle column holds "ok", any statement and defence texts already held
        ' are blanked; OlayÖgrenciYükle repeats this check after it reloads them.
        If DvGizle = "ok" Then
            ifadeMetni = ""
            SavunmaMetni = ""
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds GridÖgrenci from the students linked to the event and year, then primes the shared
    ''' fields from the first student.
    ''' </summary>
    Sub OlayÖgrenciYükle(xOlayKodu As String)
        With GridÖgrenci
            ' Clearing matters because row numbers are taken from the current row count as rows
            ' are appended.
            .Rows.Clear()
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            ifadeMetni = ""
            SavunmaMetni = ""

            Dim SQLveri As String = "Select * from OlayÖgrenciler where olaykodu='" & Replace(xOlayKodu, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(SQLveri, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then

            Else
                Do While Not rs.EOF
                    ' The row number is one-based for display in column 0, while SatırNo - 1
                    ' addresses the new row; the third student gets 3 and index 2.
                    Dim SatırNo As Integer = .Rows.Count + 1
                    Dim n As String() = New String() {SatırNo.ToString}
                    .Rows.Add(n)
                    ' Column 1 is the tick column that Yazifade reads, and every loaded student
                    ' starts unticked; columns 8 and 9 carry the stored statement and defence
                    ' texts.
                    .Rows(SatırNo - 1).Cells(1).Value = False
                    .Rows(SatırNo - 1).Cells(2).Value = rs.Fields("okul").Value & ""
                    .Rows(SatırNo - 1).Cells(3).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(SatırNo - 1).Cells(4).Value = rs.Fields("sınıf").Value & ""
                    .Rows(SatırNo - 1).Cells(5).Value = rs.Fields("okulno").Value & ""
                    .Rows(SatırNo - 1).Cells(6).Value = rs.Fields("durumu").Value & ""
                    .Rows(SatırNo - 1).Cells(7).Value = rs.Fields("veliadı").Value & ""
                    .Rows(SatırNo - 1).Cells(8).Value = rs.Fields("ifademetni").Value & ""
                    .Rows(SatırNo - 1).Cells(9).Value = rs.Fields("savunmametni").Value & ""
                    rs.MoveNext()
                Loop

            End If
            rs.Close()
            rs = Nothing
        End With

        With GridÖgrenci
            ' Only the first row feeds the shared fields; with no students, the statement texts
            ' keep the blanks set above.
            If .Rows.Count > 0 Then
                ÖgrenciOkul = .Rows(0).Cells(2).Value
                ÖgrenciSınıfNo = .Rows(0).Cells(3).Value & " (" & .Rows(0).Cells(4).Value & " - " & .Rows(0).Cells(5).Value & ")"
                OlaydakiDurumu = .Rows(0).Cells(6).Value
                VeliAdi = .Rows(0).Cells(7).Value
                ifadeMetni = .Rows(0).Cells(8).Value
                SavunmaMetni = .Rows(0).Cells(9).Value
                ' This relies on the DvGizle value left by OlayAçıklamaYükle, so the call order
                ' matters.
                If DvGizle = "ok" Then
                    ifadeMetni = ""
                    SavunmaMetni = ""
                End If
            End If
            SeçimKontrol()
        End With

    End Sub

    ''' <summary>
    ''' Writes one statement sheet page for each ticked student into a PDF in the application folder
    ''' and opens it.
    ''' </summary>
    Sub Yazifade()

        Dim satır As Integer
        With GridÖgrenci
            ' Validation runs before any file work: a ticked student with an empty statement
            ' column stops everything with a warning, and the cursor has not been changed yet.
            For satır = 0 To (.Rows.Count - 1)
                If .Rows(satır).Cells(1).Value = True And (.Rows(satır).Cells(8).Value & "") = "" Then
                    MsgBox("Öğrenciye çift tıklatarak İfade metnini girip kaydeniz.", vbCritical, "UYARI")
                    Exit Sub
                End If
            Next
        End With

        Me.Cursor = Cursors.WaitCursor

        Dim İfadeDosya As Integer = 0
        Dim dosyayolu As String = "ifade-tutanagi"

        Dim hatadurumu As Integer
        Dim dosya_isim As String = ""

' Tries ifade-tutanagi0.pdf first; if an existing copy cannot be removed, the suffix grows and the
' step retries, for example with ifade-tutanagi1.pdf, until a name is free or deletable.
do_sil:
10:     dosya_isim = Application.StartupPath & "\" & dosyayolu & İfadeDosya & ".pdf"

        Try
            If File.Exists(dosya_isim) Then
                ' The process returned by AçıkBelge is killed before the delete; any exception in
                ' this step, not only a locked file, moves on to the next suffix.
                Dim pr As Process = AçıkBelge(dosya_isim)
                pr.Kill()
                System.IO.File.Delete(dosya_isim)
            End If
        Catch ex As Exception
            İfadeDosya = İfadeDosya + 1
            GoTo do_sil
        End Try
        hatadurumu = 6

        ' A4 with a 30-point left margin and 20 points on the other sides leaves 545 by 802 points
        ' of writing area.
        Dim riskpdf As New Document(PageSize.A4, 30.0F, 20.0F, 20.0F, 20.0F)
        Dim yazı As PdfWriter = PdfWriter.GetInstance(riskpdf, New FileStream(dosya_isim.ToString, FileMode.OpenOrCreate))

        ' Tahoma with Identity-H encoding, embedded, so that Turkish letters in names and texts
        ' render in the file.
        Dim bf = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim dizayn As New iTextSharp.text.Font(bf, 20, iTextSharp.text.Font.BOLD)
        Dim dizayn2 As New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim dizayn4 As New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim dizayn5 As New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim d3 As New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim d4 As New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim d5 As New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.ITALIC)
        Dim d6 As New iTextSharp.text.Font(bf, 6, iTextSharp.text.Font.NORMAL)

        If riskpdf.IsOpen() = False Then riskpdf.Open()
        Dim Metin As String
        With GridÖgrenci
            For satır = 0 To (.Rows.Count - 1)
                ' The shared fields are overwritten for each ticked row, so after the loop they
                ' hold the last ticked student.
                If .Rows(satır).Cells(1).Value = True Then
                    ÖgrenciOkul = .Rows(satır).Cells(2).Value
                    ÖgrenciSınıfNo = .Rows(satır).Cells(3).Value & " (" & .Rows(satır).Cells(4).Value & "-" & .Rows(satır).Cells(5).Value & ")"
                    OlaydakiDurumu = .Rows(satır).Cells(6).Value
                    VeliAdi = .Rows(satır).Cells(7).Value
                    ifadeMetni = .Rows(satır).Cells(8).Value
                    SavunmaMetni = .Rows(satır).Cells(9).Value

                    Metin = ""
                    ' Three equal columns span the full writing width, and LockedWidth makes
                    ' TotalWidth binding.
                    Dim tablo7 As New iTextSharp.text.pdf.PdfPTable(3)
                    tablo7.SpacingAfter = 2.0F
                    tablo7.TotalWidth = riskpdf.PageSize.Width - riskpdf.LeftMargin - riskpdf.RightMargin
                    tablo7.LockedWidth = True
                    Dim sizeTablo7 As Single() = New Single(2) {1.0F, 1.0F, 1.0F}
                    tablo7.SetWidths(sizeTablo7)
                    '1.satır
                    Dim headerCell As New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("İFADE TUTANAĞI", dizayn))
                    headerCell.VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE
                    headerCell.HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER
                    headerCell.Colspan = 3
                    headerCell.BorderWidth = 0.0F
                    headerCell.MinimumHeight = 35.0F
                    tablo7.AddCell(headerCell)
                    '2.satır
                    headerCell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("Öğrencinin adı soyadı / sınıfı - numarası :", d3))
                    headerCell.VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE
                    headerCell.HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_LEFT
                    headerCell.BorderWidth = 0.0F
                    headerCell.MinimumHeight = 22.0F
                    tablo7.AddCell(headerCell)
                    ' Shows the name with class and number, followed by the school.
                    Metin = ÖgrenciSınıfNo & " - " & ÖgrenciOkul
                    headerCell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Metin, dizayn4))
                    headerCell.VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE
                    headerCell.HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_LEFT
                    headerCell.BorderWidth = 0.0F
                    headerCell.Colspan = 2
                    tablo7.AddCell(headerCell)
                    '3.satır
                    Metin = ifadeMetni
                    ' The cell labelled OLAY shows the student's statement text from column 8; its
                    ' 85-point minimum height grows with longer text.
                    headerCell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("OLAY: " & vbNewLine & Metin, d3))
                    headerCell.VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_TOP
                    headerCell.HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_LEFT
                    headerCell.BorderWidth = 0.0F
                    headerCell.Colspan = 3
                    headerCell.MinimumHeight = 85.0F
                    tablo7.AddCell(headerCell)
                    '4.satır
                    Metin = "İfadenizi yazmaya buradan başlayınız. Ön sayfa yetmez ise arka sayfaya geçiniz."
                    Metin = Metin & vbNewLine & "İfadenizin sonuna -BU İFADE BANA AİTTİR- yazıp, adınızı ve soyadınızı yazarak imzalayınız."
                    headerCell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Metin, d5))
                    headerCell.VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_MIDDLE
                    headerCell.HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_LEFT
                    headerCell.BorderWidth = 0.0F
                    headerCell.MinimumHeight = 45.0F
                    headerCell.BorderWidthBottom = 2.0F
                    headerCell.Colspan = 2
                    tablo7.AddCell(headerCell)
                    '5.satır imza
                    Metin = TxtTarih.Value.Date
                    Metin = Metin & vbNewLine & KurulBaşkanı
                    Metin = Metin & vbNewLine & KurulAdı & " Kurulu Başkanı"
                    headerCell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Metin, dizayn4))
                    headerCell.VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_TOP
                    headerCell.HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_CENTER
                    headerCell.BorderWidth = 0.0F
                    headerCell.BorderWidthBottom = 2.0F
                    tablo7.AddCell(headerCell)

                    ' 38 ruled blank lines of 16 points give 608 points for handwriting. With the
                    ' fixed rows (35, 22, 85, 45) and 2 points of spacing, the sheet needs about
                    ' 797 of the 802 points, so a long statement text pushes lines onto a second
                    ' page.
                    For X = 1 To 38
                        Metin = ""
                        headerCell = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(Metin, d4))
                        headerCell.VerticalAlignment = iTextSharp.text.Rectangle.ALIGN_BOTTOM
                        headerCell.HorizontalAlignment = iTextSharp.text.Rectangle.ALIGN_LEFT
                        headerCell.BorderWidth = 0.0F
                        headerCell.MinimumHeight = 16.0F
                        headerCell.BorderWidthBottom = 0.1F
                        headerCell.Colspan = 3
                        tablo7.AddCell(headerCell)
                    Next
                    riskpdf.Add(tablo7)
                    ' Each student's sheet starts on its own page.
                    riskpdf.NewPage()

                End If
            Next
        End With

        riskpdf.Close()
        ' When DemoBoolean is False, the generated file is copied through a stamper into
        ' DİSİPLİNdemorapor.pdf with img.jpg beneath every page; otherwise the generated file is
        ' opened as it is.
        If DemoBoolean = False Then
            Dim myReader As iTextSharp.text.pdf.PdfReader = Nothing
            Dim myStamper As iTextSharp.text.pdf.PdfStamper = Nothing
            Dim myImage As iTextSharp.text.Image = Nothing
            Dim myContent As iTextSharp.text.pdf.PdfContentByte = Nothing
            Dim sayfaBoyutu As iTextSharp.text.Rectangle = Nothing
            Dim i_x As Single
            Dim i_y As Single
            Dim i_page As Integer = 0
            Dim imageFile As String = Application.StartupPath & "\img.jpg"
            Dim outputFile As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"

            myReader = New iTextSharp.text.pdf.PdfReader(dosya_isim)
            ' Page 1's size places the image on every page, and every page here is A4.
            sayfaBoyutu = myReader.GetPageSizeWithRotation(1)
            myStamper = New iTextSharp.text.pdf.PdfStamper(myReader, New FileStream(outputFile, FileMode.Create))
            ' Without img.jpg, the generated sheet is deleted and nothing is opened.
            If System.IO.File.Exists(imageFile) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", vbCritical, "UYARI")
                If System.IO.File.Exists(dosya_isim) Then System.IO.File.Delete(dosya_isim)
            Else
                myImage = iTextSharp.text.Image.GetInstance(imageFile)

                ' Oversized images are scaled to fit and then centred; a 400 by 300 image on a 595
                ' by 842 page sits at x 97.5 and y 271.
                If myImage.Width > sayfaBoyutu.Width OrElse myImage.Height > sayfaBoyutu.Height Then
                    myImage.ScaleToFit(sayfaBoyutu.Width, sayfaBoyutu.Height)
                    i_x = (sayfaBoyutu.Width - myImage.ScaledWidth) / 2
                    i_y = (sayfaBoyutu.Height - myImage.ScaledHeight) / 2
                Else
                    i_x = (sayfaBoyutu.Width - myImage.Width) / 2
                    i_y = (sayfaBoyutu.Height - myImage.Height) / 2
                End If
                myImage.SetAbsolutePosition(i_x, i_y)
                i_page = myReader.NumberOfPages
                For y As Integer = 1 To i_page
                    ' Under-content puts the image behind the table text.
                    myContent = myStamper.GetUnderContent(y)
                    myContent.AddImage(myImage)
                Next
                myStamper.Close()
                myReader.Close()
                ' Only the stamped copy remains, and it is the one opened.
                If System.IO.File.Exists(dosya_isim) Then System.IO.File.Delete(dosya_isim)
                BelgeAç(outputFile)
            End If
        Else
            BelgeAç(dosya_isim)
        End If

100:    Me.Cursor = Cursors.Default
    End Sub

End Class
