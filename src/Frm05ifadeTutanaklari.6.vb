' Builds printable information-gathering forms as PDFs with iTextSharp, one page for each student
' row ticked in GridÖgrenci. One form is addressed to a parent and the other to a fellow student.
' Both methods take the same path: find a free numbered file name next to the executable, lay out
' a five-column borderless table for each selected row followed by a page break, and close the
' document. Then, depending on DemoBoolean, they either stamp an image under every page into a
' second file with a fixed name or open the numbered file directly. Both methods write the same
' stamped output path, so a later run overwrites an earlier result.
Imports iTextSharp
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.IO
Imports System.Diagnostics
Imports PswNET
Imports System.Drawing.Text

Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the parent form. Each ticked grid row gets one page with a title, a paragraph naming
    ''' the student, blanks for the parent's name and relation, the date and board chair, 34 ruled
    ''' lines for free text, and a date and signature block.
    ''' </summary>
    Sub YazBilgiToplamaVeli()
        ' The normal cursor is restored only at the very end of the method.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Dim Sayfa As Integer = 0
        Dim PDFDosyaAdı As String = "bilgitoplamaveli-tutanagi"
        Dim PDFAdı As String
        Dim DosyaVarsaSoncuNo As Integer
        Dim DocumentNesnesi As Document
        Dim FontAyarlamaNesnesi As BaseFont
        Dim BslkFontNesnesi As iTextSharp.text.Font
        Dim BaslikFont11, BaslikFont10, BaslikFont85, BaslikFont8, DetayFont, AciklamaFont, ImzaFont6 As iTextSharp.text.Font

        ' Searches for a usable file name, starting at 0 and appending the number to the base
        ' name. If a file of that name exists, the process returned by AçıkBelge is killed and the
        ' file is deleted. Any exception in that attempt moves on to the next number. For example,
        ' if bilgitoplamaveli-tutanagi0.pdf cannot be removed, bilgitoplamaveli-tutanagi1.pdf is
        ' tried next.
        Do While 1 = 1
            DosyaVarsaSoncuNo = 10
            PDFAdı = Application.StartupPath & "\" & PDFDosyaAdı & Sayfa & ".pdf"
            Try
                If File.Exists(PDFAdı) Then
                    Dim görüntüleyici As Process = AçıkBelge(PDFAdı)
                    görüntüleyici.Kill()
                    File.Delete(PDFAdı)
                End If

            Catch ex As Exception
                Sayfa = Sayfa + 1
                Continue Do
            End Try
            ' Reached when the current name is free or has just been deleted, which ends the
            ' search with PDFAdı set.
            Exit Do
        Loop


        Dim sonsutun As Integer = 6
        ' A4 page with margins of 30 points on the left and 20 points on the right, top and
        ' bottom.
        DocumentNesnesi = New Document(PageSize.A4, 30.0F, 20.0F, 20.0F, 20.0F)
        ' The writer must be bound to the document before Open. The search loop leaves no file at
        ' this path, so OpenOrCreate produces a new file.
        PdfWriter.GetInstance(DocumentNesnesi, New FileStream(PDFAdı.ToString(), FileMode.OpenOrCreate))
        ' Tahoma is embedded with Identity-H encoding, so Turkish letters such as ş, ğ and İ are
        ' drawn from the font's full Unicode range rather than a single-byte code page.
        FontAyarlamaNesnesi = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        BslkFontNesnesi = New iTextSharp.text.Font(FontAyarlamaNesnesi, 16, iTextSharp.text.Font.BOLD)
        ' Sizes do not follow the names: BaslikFont11 is 9 pt bold, BaslikFont10 is 8 pt bold,
        ' BaslikFont8 is 8 pt normal and DetayFont is 7 pt normal.
        BaslikFont11 = New iTextSharp.text.Font(FontAyarlamaNesnesi, 9, iTextSharp.text.Font.BOLD)
        BaslikFont10 = New iTextSharp.text.Font(FontAyarlamaNesnesi, 8, iTextSharp.text.Font.BOLD)
        BaslikFont85 = New iTextSharp.text.Font(FontAyarlamaNesnesi, 7, iTextSharp.text.Font.BOLD)
        BaslikFont8 = New iTextSharp.text.Font(FontAyarlamaNesnesi, 8, iTextSharp.text.Font.NORMAL)
        DetayFont = New iTextSharp.text.Font(FontAyarlamaNesnesi, 7, iTextSharp.text.Font.NORMAL)
        AciklamaFont = New iTextSharp.text.Font(FontAyarlamaNesnesi, 7, iTextSharp.text.Font.ITALIC)
        ImzaFont6 = New iTextSharp.text.Font(FontAyarlamaNesnesi, 6, iTextSharp.text.Font.NORMAL)

        ' Content can only be added once the document is open; the IsOpen check avoids a second
        ' Open.
        If Not DocumentNesnesi.IsOpen Then
            DocumentNesnesi.Open()
        End If

        With GridÖgrenci

            ' Last valid row index. With an empty grid the loop below does not run.
            Dim AdetÖğrenci As Integer = .Rows.Count - 1


            Dim ÖğrenciSırası As Integer
            For ÖğrenciSırası = 0 To AdetÖğrenci

                ' Column 1 holds the selection tick. Only rows whose value equals True get a page;
                ' every other row produces no output.
                If .Rows(ÖğrenciSırası).Cells(1).Value = True Then ' doğru olanı seçili demektir.

                    ÖgrenciOkul = .Rows(ÖğrenciSırası).Cells(2).Value
                    ÖgrenciSınıfNo = .Rows(ÖğrenciSırası).Cells(3).Value & " (" & .Rows(ÖğrenciSırası).Cells(4).Value & "-" & .Rows(ÖğrenciSırası).Cells(5).Value & ")"
                    ' With the lines around it, copies columns 2 to 9 of the ticked row into class
                    ' members, overwritten for each ticked row, so afterwards they hold the last
                    ' one. Only ÖgrenciSınıfNo is printed here, built from column 3 with columns 4
                    ' and 5 in parentheses: "X", "9" and "A" give "X (9-A)".
                    OlaydakiDurumu = .Rows(ÖğrenciSırası).Cells(6).Value
                    VeliAdi = .Rows(ÖğrenciSırası).Cells(7).Value
                    ifadeMetni = .Rows(ÖğrenciSırası).Cells(8).Value
                    SavunmaMetni = .Rows(ÖğrenciSırası).Cells(9).Value


                    Dim SımkiYazıyıAL As String = ""
                    ' A fresh table for each student. Every relative width is 1, so the five
                    ' columns get equal shares.
                    Dim GenelTablo As PdfPTable = New PdfPTable(5) ' Sütun sayısı == 5
                    GenelTablo.SpacingAfter = 2
                    ' Locking the width makes the table page width minus margins: 595 − 30 − 20 =
                    ' 545 points on A4, so each column is 109 points wide.
                    GenelTablo.TotalWidth = DocumentNesnesi.PageSize.Width - DocumentNesnesi.LeftMargin - DocumentNesnesi.RightMargin
                    GenelTablo.LockedWidth = True

                    Dim SütunGnşlklr(4) As Single
                    SütunGnşlklr(0) = 1
                    SütunGnşlklr(1) = 1
                    SütunGnşlklr(2) = 1
                    SütunGnşlklr(3) = 1
                    SütunGnşlklr(4) = 1
                    GenelTablo.SetWidths(SütunGnşlklr)

                    Dim SimkiHcr As PdfPCell

                    ' Title row spanning all five columns. Only this heading passes KurulAdı
                    ' through TurkceYap; the body text below uses KurulAdı unchanged.
                    SimkiHcr = New PdfPCell(New Phrase(TurkceYap(KurulAdı) & " KURULU VELİ BİLGİ TOPLAMA FORMU", BslkFontNesnesi))
                    SimkiHcr.VerticalAlignment = (Element.ALIGN_MIDDLE)
                    SimkiHcr.HorizontalAlignment = (Element.ALIGN_CENTER)
                    SimkiHcr.Colspan = 5
                    SimkiHcr.BorderWidth = 0
                    SimkiHcr.MinimumHeight = 35.0F
                    GenelTablo.AddCell(SimkiHcr)

                    ' The run of leading spaces indents the paragraph's first line. The student's
                    ' name and class string built above are embedded in the sentence.
                    SımkiYazıyıAL = "          " & KurulAdı & " Kurulunda görüşülmesi için gönderilen " & ÖgrenciSınıfNo & "' a ait dosya ile ilgili olarak adı geçen öğrenci hakkında velisi olarak sizden bilgi almamız gerekmektedir. Öğrencinin yaşadığı çevresiyle, annesi, babası, kardeşleri ve diğer aile büyükleiyle olan ilişkilerinin nasıl olduğunu; ayrıca öğrenci hakkında belirtmek istediğniz başka konular varsa aşağıya yazmanızı rica ederim."

                    SimkiHcr = New PdfPCell(New Phrase(SımkiYazıyıAL, BaslikFont8))
                    SimkiHcr.VerticalAlignment = (Element.ALIGN_MIDDLE)
                    SimkiHcr.HorizontalAlignment = (Element.ALIGN_LEFT)
                    SimkiHcr.BorderWidth = 0
                    SimkiHcr.Colspan = 5
                    SimkiHcr.MinimumHeight = 22.0F
                    GenelTablo.AddCell(SimkiHcr)


                    ' This cell spans four columns and the next cell takes the fifth, so they
                    ' share one row. That gives 436 points for the parent's blanks and 109 for the
                    ' date and chair. The row is at least 65 points tall, the larger of the two
                    ' minimums.
                    SımkiYazıyıAL = "Adınız ve Soyadınız:................................................" & vbNewLine & vbNewLine & "Yakınlığınız: ....................................."
                    SimkiHcr = New PdfPCell(New Phrase(SımkiYazıyıAL, BaslikFont8))
                    SimkiHcr.VerticalAlignment = (Element.ALIGN_BOTTOM)
                    SimkiHcr.HorizontalAlignment = (Element.ALIGN_LEFT)
                    SimkiHcr.BorderWidth = 0
                    SimkiHcr.Colspan = 4
                    SimkiHcr.MinimumHeight = 65.0F
                    GenelTablo.AddCell(SimkiHcr)


                    ' The fifth cell of that row holds the date picked in TxtTarih, formatted by
                    ' CStr in the current culture. The chair's name and title follow on separate
                    ' lines.
                    SımkiYazıyıAL = CStr(TxtTarih.Value.Date)
                    SımkiYazıyıAL = SımkiYazıyıAL & vbNewLine & KurulBaşkanı
                    SımkiYazıyıAL = SımkiYazıyıAL & vbNewLine & KurulAdı & " Kurulu Başkanı"
                    SimkiHcr = New PdfPCell(New Phrase(SımkiYazıyıAL, DetayFont))  'Nereden
                    SimkiHcr.VerticalAlignment = Element.ALIGN_MIDDLE
                    SimkiHcr.HorizontalAlignment = Element.ALIGN_CENTER
                    SimkiHcr.BorderWidth = 0
                    SimkiHcr.MinimumHeight = 45.0F
                    GenelTablo.AddCell(SimkiHcr)

                    ' Heading with a 2-point rule below it, which opens the free-text area.
                    SımkiYazıyıAL = "Öğrenci Hakkındaki Görüşlerim:"
                    SimkiHcr = New PdfPCell(New Phrase(SımkiYazıyıAL, BaslikFont10))  'Konu baslık
                    SimkiHcr.VerticalAlignment = Element.ALIGN_MIDDLE
                    SimkiHcr.HorizontalAlignment = Element.ALIGN_LEFT
                    SimkiHcr.BorderWidth = 0
                    SimkiHcr.BorderWidthBottom = 2
                    SimkiHcr.MinimumHeight = 15.0F
                    SimkiHcr.Colspan = 5
                    GenelTablo.AddCell(SimkiHcr)

                    ' 34 empty full-width rows, each at least 16 points tall with a 0.1-point
                    ' bottom border, give about 544 points of writing lines. The minimum heights
                    ' of the whole form add up to 711 of the 802 printable points (842 − 20 − 20).
                    ' Raising the count can push the signature block onto a second page.
                    For SimkiSıra As Integer = 1 To 34 'Metinin olduğu yerler
                        SımkiYazıyıAL = ""
                        SimkiHcr = New PdfPCell(New Phrase(SımkiYazıyıAL, DetayFont))
                        SimkiHcr.VerticalAlignment = Element.ALIGN_BOTTOM
                        SimkiHcr.HorizontalAlignment = Element.ALIGN_LEFT
                        SimkiHcr.BorderWidth = 0
                        SimkiHcr.BorderWidthBottom = 0.1
                        SimkiHcr.MinimumHeight = 16.0F
                        SimkiHcr.Colspan = 5
                        GenelTablo.AddCell(SimkiHcr)
                    Next


                    ' Date and signature blanks for the parent to fill in by hand.
                    SımkiYazıyıAL = "Tarih: ....../ ....../ 20......" & vbNewLine & vbNewLine & "İmza: ............................."
                    SimkiHcr = New PdfPCell(New Phrase(SımkiYazıyıAL, BaslikFont8))
                    SimkiHcr.VerticalAlignment = (Element.ALIGN_BOTTOM)
                    SimkiHcr.HorizontalAlignment = (Element.ALIGN_LEFT)
                    SimkiHcr.BorderWidth = 0
                    SimkiHcr.MinimumHeight = 30.0F
                    SimkiHcr.Colspan = 5
                    GenelTablo.AddCell(SimkiHcr)

                    ' The finished table is added in one go. NewPage then starts the next
                    ' student's form on a fresh page.
                    DocumentNesnesi.Add(GenelTablo)

                    DocumentNesnesi.NewPage()

                End If


            Next

        End With


        ' Closing finishes the numbered PDF. This must happen before the file is read back below.
        DocumentNesnesi.Close()


        ' When DemoBoolean is False, the numbered file serves as a template and is copied to a
        ' second file with an image under each page. Otherwise the numbered file is opened as it
        ' is.
        If DemoBoolean = False Then


            Dim pdfTemplate As String = PDFAdı


            Dim pdfReader As PdfReader = Nothing
            Dim pdfStamper As PdfStamper = Nothing
            Dim pdfImage As iTextSharp.text.Image = Nothing
            Dim pdfContentByte As PdfContentByte = Nothing
            Dim rect As iTextSharp.text.Rectangle = Nothing
            Dim xPosition As Single
            Dim yPosition As Single
            Dim pageCount As Integer = 0

            ' Both paths sit in the executable's folder. FileMode.Create overwrites the stamped
            ' output on every run.
            Dim imagePath As String = Application.StartupPath & "\img.jpg"  ' Buraya dikkat watermark img yolu
            Dim pdfOutputPath As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"


            pdfReader = New PdfReader(pdfTemplate) 'pdftemplate olacak şablon dosyası imagepath görsel yolu/
            ' The first page's size, including rotation, is used to centre the image on every
            ' page. Every page of this document is A4.
            rect = pdfReader.GetPageSizeWithRotation(1)
            pdfStamper = New PdfStamper(pdfReader, New FileStream(pdfOutputPath, FileMode.Create))

            ' If the image file is missing, a message is shown and the numbered file is deleted,
            ' so no PDF is opened.
            If Not System.IO.File.Exists(imagePath) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If System.IO.File.Exists(PDFAdı) Then
                    System.IO.File.Delete(PDFAdı)
                End If

            Else
                pdfImage = iTextSharp.text.Image.GetInstance(imagePath)
                ' An image larger than the page in either dimension is shrunk proportionally and
                ' then centred by its scaled size. For example, a 1190 × 842 image on a 595 × 842
                ' page becomes 595 × 421 at x = 0, y = (842 − 421) / 2 = 210.5.
                If pdfImage.Width > rect.Width OrElse pdfImage.Height > rect.Height Then
                    pdfImage.ScaleToFit(rect.Width, rect.Height)
                    xPosition = ((rect.Width - pdfImage.ScaledWidth) / 2)
                    yPosition = ((rect.Height - pdfImage.ScaledHeight) / 2)
                Else
                    ' A smaller image keeps its natural size and is only centred. A 300 × 200
                    ' image gives x = (595 − 300) / 2 = 147.5 and y = (842 − 200) / 2 = 321.
                    xPosition = ((rect.Width - pdfImage.Width) / 2)
                    yPosition = ((rect.Height - pdfImage.Height) / 2)
                End If
                ' Coordinates are in points from the page's lower-left corner, because PDF y
                ' values grow upward.
                pdfImage.SetAbsolutePosition(xPosition, yPosition)

                pageCount = pdfReader.NumberOfPages

                ' GetUnderContent draws beneath the existing page content, so the form's text and
                ' lines stay on top of the image. The same positioned image is placed on pages 1
                ' to NumberOfPages.
                For i As Integer = 1 To pageCount
                    pdfContentByte = pdfStamper.GetUnderContent(i)
                    pdfContentByte.AddImage(pdfImage)
                Next i

                ' Closing the stamper writes the output file. Closing the reader afterwards
                ' releases the numbered file so it can be deleted.
                pdfStamper.Close()
                pdfReader.Close()

                ' Only the stamped copy is kept; the numbered intermediate file is removed.
                If System.IO.File.Exists(PDFAdı) Then
                    System.IO.File.Delete(PDFAdı)
                End If


                ' BelgeAç receives the stamped file rather than the numbered one.
                BelgeAç(pdfOutputPath) 'rapor açılacak


            End If

        Else

            ' When DemoBoolean is True, the numbered file itself is opened and stays on disk. The
            ' next run's search loop then finds it and tries to close its viewer and delete it.
            BelgeAç(PDFAdı) ' PDFRaporu Açıyor.

        End If

        DosyaVarsaSoncuNo = 100
        ' Restores the normal cursor after all output has been handled.
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Writes the classmate form. It uses the same file search, layout steps and stamping as
    ''' YazBilgiToplamaVeli, with its own base name, title and paragraph addressed to a student. It
    ''' asks for name and class, and has three headed sections of 12 ruled lines each: lessons,
    ''' break times and outside school.
    ''' </summary>
    Sub YazBilgiToplamaÖgrenci()

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        Dim Sayfa As Integer = 0
        Dim PDFDosyaAdı As String = "bilgitoplamaörenci-tutanagi"
        Dim PDFAdı As String
        Dim DosyaVarsaSoncuNo As Integer
        Dim DocumentNesnesi As Document
        Dim FontAyarlamaNesnesi As BaseFont
        Dim BslkFontNesnesi As iTextSharp.text.Font
        Dim BaslikFont11, BaslikFont10, BaslikFont85, BaslikFont8, DetayFont, AciklamaFont, ImzaFont6 As iTextSharp.text.Font

        ' Same free-name search as in the parent form, under this base name. The number goes right
        ' before .pdf, so a name ending in 0.pdf is tried first, then one ending in 1.pdf if that
        ' cannot be removed.
        Do While 1 = 1
            DosyaVarsaSoncuNo = 10
            PDFAdı = Application.StartupPath & "\" & PDFDosyaAdı & Sayfa & ".pdf"
            Try
                If File.Exists(PDFAdı) Then
                    Dim görüntüleyici As Process = AçıkBelge(PDFAdı)
                    görüntüleyici.Kill()
                    File.Delete(PDFAdı)
                End If

            Catch ex As Exception
                Sayfa = Sayfa + 1
                Continue Do
            End Try
            Exit Do
        Loop


        Dim sonsutun As Integer = 6
        DocumentNesnesi = New Document(PageSize.A4, 30.0F, 20.0F, 20.0F, 20.0F)
        ' Bound before Open; the search loop guarantees nothing exists at this path.
        PdfWriter.GetInstance(DocumentNesnesi, New FileStream(PDFAdı.ToString(), FileMode.OpenOrCreate))
        ' Identity-H embedding keeps Turkish letters in the headings and blanks, such as ş, ğ and
        ' ı, printable.
        FontAyarlamaNesnesi = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        BslkFontNesnesi = New iTextSharp.text.Font(FontAyarlamaNesnesi, 16, iTextSharp.text.Font.BOLD)
        BaslikFont11 = New iTextSharp.text.Font(FontAyarlamaNesnesi, 9, iTextSharp.text.Font.BOLD)
        BaslikFont10 = New iTextSharp.text.Font(FontAyarlamaNesnesi, 8, iTextSharp.text.Font.BOLD)
        BaslikFont85 = New iTextSharp.text.Font(FontAyarlamaNesnesi, 7, iTextSharp.text.Font.BOLD)
        BaslikFont8 = New iTextSharp.text.Font(FontAyarlamaNesnesi, 8, iTextSharp.text.Font.NORMAL)
        DetayFont = New iTextSharp.text.Font(FontAyarlamaNesnesi, 7, iTextSharp.text.Font.NORMAL)
        AciklamaFont = New iTextSharp.text.Font(FontAyarlamaNesnesi, 7, iTextSharp.text.Font.ITALIC)
        ImzaFont6 = New iTextSharp.text.Font(FontAyarlamaNesnesi, 6, iTextSharp.text.Font.NORMAL)

        If Not DocumentNesnesi.IsOpen Then
            DocumentNesnesi.Open()
        End If

        With GridÖgrenci

            ' Last valid row index; an empty grid skips the loop.
            Dim AdetÖğrenci As Integer = .Rows.Count - 1


            Dim ÖğrenciSırası As Integer
            For ÖğrenciSırası = 0 To AdetÖğrenci

                ' Only ticked rows produce a page.
                If .Rows(ÖğrenciSırası).Cells(1).Value = True Then ' doğru olanı seçili demektir.

                    ÖgrenciOkul = .Rows(ÖğrenciSırası).Cells(2).Value
                    ÖgrenciSınıfNo = .Rows(ÖğrenciSırası).Cells(3).Value & " (" & .Rows(ÖğrenciSırası).Cells(4).Value & "-" & .Rows(ÖğrenciSırası).Cells(5).Value & ")"
                    ' Columns 2 to 9 go into class members as in the parent form; only
                    ' ÖgrenciSınıfNo appears on this form.
                    OlaydakiDurumu = .Rows(ÖğrenciSırası).Cells(6).Value
                    VeliAdi = .Rows(ÖğrenciSırası).Cells(7).Value
                    ifadeMetni = .Rows(ÖğrenciSırası).Cells(8).Value
                    SavunmaMetni = .Rows(ÖğrenciSırası).Cells(9).Value


                    Dim SımkiYazıyıAL As String = ""
                    Dim GenelTablo As PdfPTable = New PdfPTable(5) ' Sütun sayısı == 5
                    GenelTablo.SpacingAfter = 2
                    ' A 545-point table, 109 points for each equal column, as in the parent form.
                    GenelTablo.TotalWidth = DocumentNesnesi.PageSize.Width - DocumentNesnesi.LeftMargin - DocumentNesnesi.RightMargin
                    GenelTablo.LockedWidth = True

                    Dim SütunGnşlklr(4) As Single
                    SütunGnşlklr(0) = 1
                    SütunGnşlklr(1) = 1
                    SütunGnşlklr(2) = 1
                    SütunGnşlklr(3) = 1
                    SütunGnşlklr(4) = 1
                    GenelTablo.SetWidths(SütunGnşlklr)

                    Dim SimkiHcr As PdfPCell

                    ' Only the title passes KurulAdı through TurkceYap.
                    SimkiHcr = New PdfPCell(New Phrase(TurkceYap(KurulAdı) & " KURULU BİLGİ TOPLAMA FORMU - Öğrenci", BslkFontNesnesi))
                    SimkiHcr.VerticalAlignment = (Element.ALIGN_MIDDLE)
                    SimkiHcr.HorizontalAlignment = (Element.ALIGN_CENTER)
                    SimkiHcr.Colspan = 5
                    SimkiHcr.BorderWidth = 0
                    SimkiHcr.MinimumHeight = 35.0F
                    GenelTablo.AddCell(SimkiHcr)

                    SımkiYazıyıAL = "          " & KurulAdı & " Kurulunda görüşülmesi için gönderilen " & ÖgrenciSınıfNo & "' a dosya ile ilgili olarak adı geçen öğrenci hakkında sizden bilgi almamız gerekmektedir. Arkadaşınız hakkındaki görüşlerinizi aşağıya yazmanızı rica ederim."

                    SimkiHcr = New PdfPCell(New Phrase(SımkiYazıyıAL, BaslikFont8))
                    SimkiHcr.VerticalAlignment = (Element.ALIGN_MIDDLE)
                    SimkiHcr.HorizontalAlignment = (Element.ALIGN_LEFT)
                    SimkiHcr.BorderWidth = 0
                    SimkiHcr.Colspan = 5
                    SimkiHcr.MinimumHeight = 22.0F
                    GenelTablo.AddCell(SimkiHcr)





                    ' This four-column cell and the one-column date and chair cell form one row at
                    ' least 65 points tall.
                    SımkiYazıyıAL = "Adınız ve Soyadınız:................................................" & vbNewLine & vbNewLine & "Sınıfınız ve Numaranız: ....................................."
                    SimkiHcr = New PdfPCell(New Phrase(SımkiYazıyıAL, BaslikFont8))
                    SimkiHcr.VerticalAlignment = (Element.ALIGN_BOTTOM)
                    SimkiHcr.HorizontalAlignment = (Element.ALIGN_LEFT)
                    SimkiHcr.BorderWidth = 0
                    SimkiHcr.Colspan = 4
                    SimkiHcr.MinimumHeight = 65.0F
                    GenelTablo.AddCell(SimkiHcr)


                    SımkiYazıyıAL = CStr(TxtTarih.Value.Date)
                    SımkiYazıyıAL = SımkiYazıyıAL & vbNewLine & KurulBaşkanı
                    SımkiYazıyıAL = SımkiYazıyıAL & vbNewLine & KurulAdı & " Kurulu Başkanı"
                    SimkiHcr = New PdfPCell(New Phrase(SımkiYazıyıAL, DetayFont))  'Nereden
                    SimkiHcr.VerticalAlignment = Element.ALIGN_MIDDLE
                    SimkiHcr.HorizontalAlignment = Element.ALIGN_CENTER
                    SimkiHcr.BorderWidth = 0
                    SimkiHcr.MinimumHeight = 45.0F
                    GenelTablo.AddCell(SimkiHcr)

                    ' Heading with a 2-point rule. The three sections follow, each a heading row
                    ' with a thin bottom border and 12 blank ruled rows.
                    SımkiYazıyıAL = "Arkadaşım Hakkındaki Görüşlerim:"
                    SimkiHcr = New PdfPCell(New Phrase(SımkiYazıyıAL, BaslikFont10))  'Konu baslık
                    SimkiHcr.VerticalAlignment = Element.ALIGN_MIDDLE
                    SimkiHcr.HorizontalAlignment = Element.ALIGN_LEFT
                    SimkiHcr.BorderWidth = 0
                    SimkiHcr.BorderWidthBottom = 2
                    SimkiHcr.MinimumHeight = 15.0F
                    SimkiHcr.Colspan = 5
                    GenelTablo.AddCell(SimkiHcr)

                    SımkiYazıyıAL = "Dersteki Davranışları: "
                    SimkiHcr = New PdfPCell(New Phrase(SımkiYazıyıAL, BaslikFont10))  'Konu baslık
                    SimkiHcr.VerticalAlignment = Element.ALIGN_MIDDLE
                    SimkiHcr.HorizontalAlignment = Element.ALIGN_LEFT
                    SimkiHcr.BorderWidth = 0
                    SimkiHcr.BorderWidthBottom = 0.1
                    SimkiHcr.MinimumHeight = 16.0F
                    SimkiHcr.Colspan = 5
                    GenelTablo.AddCell(SimkiHcr)

                    ' Each section needs at least 16 + 12 × 16 = 208 points, so the three take
                    ' 624. With the other rows the minimum heights reach 791 of the 802 printable
                    ' points. Any wrapping beyond a row's minimum can push the signature block
                    ' onto a second page.
                    For SimkiSıra As Integer = 1 To 12
                        SımkiYazıyıAL = ""
                        SimkiHcr = New PdfPCell(New Phrase(SımkiYazıyıAL, DetayFont))
                        SimkiHcr.VerticalAlignment = Element.ALIGN_BOTTOM
                        SimkiHcr.HorizontalAlignment = Element.ALIGN_LEFT
                        SimkiHcr.BorderWidth = 0
                        SimkiHcr.BorderWidthBottom = 0.1
                        SimkiHcr.MinimumHeight = 16.0F
                        SimkiHcr.Colspan = 5
                        GenelTablo.AddCell(SimkiHcr)
                    Next

                    ' Second section heading, styled like the first so the heading reads as one
                    ' more ruled line.
                    SımkiYazıyıAL = "Teneffüslerdeki Davranışları: "
                    SimkiHcr = New PdfPCell(New Phrase(SımkiYazıyıAL, BaslikFont10))  'Konu baslık
                    SimkiHcr.VerticalAlignment = Element.ALIGN_MIDDLE
                    SimkiHcr.HorizontalAlignment = Element.ALIGN_LEFT
                    SimkiHcr.BorderWidth = 0
                    SimkiHcr.BorderWidthBottom = 0.1
                    SimkiHcr.MinimumHeight = 16.0F
                    SimkiHcr.Colspan = 5
                    GenelTablo.AddCell(SimkiHcr)

                    ' Twelve blank writing lines for the break-time section.
                    For SimkiSıra As Integer = 1 To 12
                        SımkiYazıyıAL = ""
                        SimkiHcr = New PdfPCell(New Phrase(SımkiYazıyıAL, DetayFont))
                        SimkiHcr.VerticalAlignment = Element.ALIGN_BOTTOM
                        SimkiHcr.HorizontalAlignment = Element.ALIGN_LEFT
                        SimkiHcr.BorderWidth = 0
                        SimkiHcr.BorderWidthBottom = 0.1
                        SimkiHcr.MinimumHeight = 16.0F
                        SimkiHcr.Colspan = 5
                        GenelTablo.AddCell(SimkiHcr)
                    Next


                    ' Third section heading.
                    SımkiYazıyıAL = "Okul Dışındaki Davranışları: "
                    SimkiHcr = New PdfPCell(New Phrase(SımkiYazıyıAL, BaslikFont10))  'Konu baslık
                    SimkiHcr.VerticalAlignment = Element.ALIGN_MIDDLE
                    SimkiHcr.HorizontalAlignment = Element.ALIGN_LEFT
                    SimkiHcr.BorderWidth = 0
                    SimkiHcr.BorderWidthBottom = 0.1
                    SimkiHcr.MinimumHeight = 16.0F
                    SimkiHcr.Colspan = 5
                    GenelTablo.AddCell(SimkiHcr)

                    ' Twelve blank writing lines for the outside-school section.
                    For SimkiSıra As Integer = 1 To 12
                        SımkiYazıyıAL = ""
                        SimkiHcr = New PdfPCell(New Phrase(SımkiYazıyıAL, DetayFont))
                        SimkiHcr.VerticalAlignment = Element.ALIGN_BOTTOM
                        SimkiHcr.HorizontalAlignment = Element.ALIGN_LEFT
                        SimkiHcr.BorderWidth = 0
                        SimkiHcr.BorderWidthBottom = 0.1
                        SimkiHcr.MinimumHeight = 16.0F
                        SimkiHcr.Colspan = 5
                        GenelTablo.AddCell(SimkiHcr)
                    Next

                    ' Date and signature blanks filled in by hand.
                    SımkiYazıyıAL = "Tarih: ....../ ....../ 20......" & vbNewLine & vbNewLine & "İmza: ............................."
                    SimkiHcr = New PdfPCell(New Phrase(SımkiYazıyıAL, BaslikFont8))
                    SimkiHcr.VerticalAlignment = (Element.ALIGN_BOTTOM)
                    SimkiHcr.HorizontalAlignment = (Element.ALIGN_LEFT)
                    SimkiHcr.BorderWidth = 0
                    SimkiHcr.MinimumHeight = 30.0F
                    SimkiHcr.Colspan = 5
                    GenelTablo.AddCell(SimkiHcr)

                    ' Adds the table, then starts the next student's form on a new page.
                    DocumentNesnesi.Add(GenelTablo)

                    DocumentNesnesi.NewPage()

                End If


            Next

        End With


        ' The document must be closed before the reader opens the file below.
        DocumentNesnesi.Close()


        ' Same DemoBoolean branch as the parent form. The stamped result goes to the same
        ' DİSİPLİNdemorapor.pdf, replacing any parent form written there.
        If DemoBoolean = False Then


            Dim pdfTemplate As String = PDFAdı


            Dim pdfReader As PdfReader = Nothing
            Dim pdfStamper As PdfStamper = Nothing
            Dim pdfImage As iTextSharp.text.Image = Nothing
            Dim pdfContentByte As PdfContentByte = Nothing
            Dim rect As iTextSharp.text.Rectangle = Nothing
            Dim xPosition As Single
            Dim yPosition As Single
            Dim pageCount As Integer = 0

            Dim imagePath As String = Application.StartupPath & "\img.jpg"  ' Buraya dikkat watermark img yolu
            Dim pdfOutputPath As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"


            pdfReader = New PdfReader(pdfTemplate) 'pdftemplate olacak şablon dosyası imagepath görsel yolu/
            rect = pdfReader.GetPageSizeWithRotation(1)
            pdfStamper = New PdfStamper(pdfReader, New FileStream(pdfOutputPath, FileMode.Create))

            ' If the image is missing, a message is shown and the numbered file is deleted, so
            ' nothing is opened.
            If Not System.IO.File.Exists(imagePath) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If System.IO.File.Exists(PDFAdı) Then
                    System.IO.File.Delete(PDFAdı)
                End If

            Else
                pdfImage = iTextSharp.text.Image.GetInstance(imagePath)
                ' Oversized images are scaled to fit and centred, as in the parent form; smaller
                ' ones keep their size.
                If pdfImage.Width > rect.Width OrElse pdfImage.Height > rect.Height Then
                    pdfImage.ScaleToFit(rect.Width, rect.Height)
                    xPosition = ((rect.Width - pdfImage.ScaledWidth) / 2)
                    yPosition = ((rect.Height - pdfImage.ScaledHeight) / 2)
                Else
                    xPosition = ((rect.Width - pdfImage.Width) / 2)
                    yPosition = ((rect.Height - pdfImage.Height) / 2)
                End If
                pdfImage.SetAbsolutePosition(xPosition, yPosition)

                pageCount = pdfReader.NumberOfPages

                ' The image goes under every page's content, pages 1 to NumberOfPages.
                For i As Integer = 1 To pageCount
                    pdfContentByte = pdfStamper.GetUnderContent(i)
                    pdfContentByte.AddImage(pdfImage)
                Next i

                ' Closing the stamper writes the output; closing the reader releases the numbered
                ' file.
                pdfStamper.Close()
                pdfReader.Close()

                ' Removes the intermediate numbered file so only the stamped copy remains.
                If System.IO.File.Exists(PDFAdı) Then
                    System.IO.File.Delete(PDFAdı)
                End If


                ' Opens the stamped copy.
                BelgeAç(pdfOutputPath) 'rapor açılacak


            End If

        Else

            ' When DemoBoolean is True, the numbered file is opened and left for the next run's
            ' search loop to clear.
            BelgeAç(PDFAdı) ' PDFRaporu Açıyor.

        End If


        DosyaVarsaSoncuNo = 100
        ' Restores the normal cursor after all output has been handled.
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

End Class
