' Builds printable PDF forms, one set of pages for each grid row whose column 1 is True.
' YazSavunma makes a defence record from the row's column 9 text, with a committee signature row
' and ruled writing lines. YazBilgiToplamaOlay makes an information-gathering form around the
' event text from TxtOlayMetni. Both follow the same sequence: pick a usable file name in the
' startup folder, lay out tables in an embedded Tahoma font, close the document, then open it
' through BelgeAç. When Module_Pasword.DemoBoolean is False, they first stamp img.jpg under every
' page into a second file and open that instead.
Imports System.IO
Imports iTextSharp.text.pdf
Imports iTextSharp.text

Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

#Region "Rapor Yazdırma..."
    'SAVUNMA tutanağı
    Sub YazSavunma()

        ' Validation runs before any file work: every row with column 1 True must have a non-empty
        ' column 9, which later becomes SavunmaMetni. Appending "" turns a Nothing cell into an
        ' empty string, so the comparison does not fail on null. The first offending row stops the
        ' method before the wait cursor is set, so nothing needs restoring.
        For i = 0 To GridÖgrenci.Rows.Count - 1
            If GridÖgrenci.Rows(i).Cells(1).Value = True And GridÖgrenci.Rows(i).Cells(9).Value & "" = "" Then
                MsgBox("Öğrenciye çift tıklatarak Savunma metnini girip kaydeniz.", vbCritical, "UYARI")
                Exit Sub
            End If
        Next

        ' The wait cursor stays until the last line of the method; only the validation exit above
        ' leaves before it is set.
        Me.Cursor = Cursors.WaitCursor

        ' x is the numeric suffix of the output file name, starting at 0, so the first attempt is
        ' savunma-tutanagi0.pdf in the startup folder.
        Dim x = 0
        Dim dosyaAdi As String = "savunma-tutanagi"
' This is the retry target; the path is rebuilt from the current x on every jump back here.
Bastan:
        Dim pdfDosya = Application.StartupPath & "\" & dosyaAdi & x & ".pdf"

        'PDF dosyası açık ise kapatıp siliyoruz...
        Try
            ' An existing copy has the process found by AçıkBelge killed and is then deleted, so
            ' it can be rewritten. Any exception in these steps increments x and retries with the
            ' next name, e.g. a stuck savunma-tutanagi0.pdf leads to savunma-tutanagi1.pdf. The
            ' loop ends at the first name that does not exist or is removed.
            If File.Exists(pdfDosya) Then
                Dim cprocess = AçıkBelge(pdfDosya)
                cprocess.Kill()
                File.Delete(pdfDosya)
            End If
        Catch ex As Exception
            x = x + 1
            GoTo Bastan
        End Try

        'pdf ilk oluştuğunda kenar boşlukları 
        Const kGenislik = 30.0F   'sol = 30 mm
        Const kYükseklik = 20.0F  'üst = 20 mm
        Const kSağ = 20.0F      'sağ  = 20 mm
        Const kaltilk = 20.0F      'alt = 20 mm

        ' The Document arguments are page size, then left, right, top and bottom margins. The
        ' usable width is A4's 595 points minus 30 and 20, i.e. 545 points, which every table
        ' below takes as TotalWidth.
        Dim doc As New Document(PageSize.A4, kGenislik, kSağ, kYükseklik, kaltilk)

        'Font işlemleri..
        PdfWriter.GetInstance(doc, New FileStream(pdfDosya.ToString, FileMode.OpenOrCreate))
        ' Tahoma is loaded from FontKlasörü with Identity-H encoding and embedding on, so Turkish
        ' letters such as ğ, ş and ı render; all fonts below share this BaseFont and differ only
        ' in size and style.
        Dim bf As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", "Identity-H", True)
        Dim f20Sıra As Font = New Font(bf, 20, iTextSharp.text.Font.BOLD)
        Dim f9Sıra As Font = New Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim f8Sıra As Font = New Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim f7Sıra As Font = New Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim f8Adi As Font = New Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim f7Adi As Font = New Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim f7Italik As Font = New Font(bf, 7, iTextSharp.text.Font.ITALIC)
        Dim f6Adi As Font = New Font(bf, 6, iTextSharp.text.Font.NORMAL)

        'Açılış sayfa yapısı için işlemler yapılıyor..
        If Not doc.IsOpen() Then
            ' Content can only be added after Open; the IsOpen guard avoids opening twice.
            doc.Open()
        End If

        Dim AdSoyad As String

        For i = 0 To GridÖgrenci.Rows.Count - 1
            ' For each such row, columns 2 to 9 are copied into form-level fields. Columns 3, 4
            ' and 5 are joined as "c3 (c4-c5)", e.g. 12, 9 and B give "12 (9-B)". These fields
            ' keep the last processed row's values after the loop ends.
            If GridÖgrenci.Rows(i).Cells(1).Value = True Then

                ÖgrenciOkul = GridÖgrenci.Rows(i).Cells(2).Value
                ÖgrenciSınıfNo = GridÖgrenci.Rows(i).Cells(3).Value & " (" & GridÖgrenci.Rows(i).Cells(4).Value & "-" & GridÖgrenci.Rows(i).Cells(5).Value & ")"
                OlaydakiDurumu = GridÖgrenci.Rows(i).Cells(6).Value
                VeliAdi = GridÖgrenci.Rows(i).Cells(7).Value
                ifadeMetni = GridÖgrenci.Rows(i).Cells(8).Value
                SavunmaMetni = GridÖgrenci.Rows(i).Cells(9).Value

                AdSoyad = ""
                ' The title table has five equal columns with one cell spanning all five, so the
                ' heading is centred across the full 545-point width.
                Dim pdfTable As PdfPTable = New PdfPTable(5)
                pdfTable.SpacingAfter = 2.0F
                Dim cell As PdfPCell

                pdfTable.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                ' LockedWidth makes iText use TotalWidth in points rather than a percentage of the
                ' page width.
                pdfTable.LockedWidth = True
                Dim widths = New Single() {1.0F, 1.0F, 1.0F, 1.0F, 1.0F}
                pdfTable.SetWidths(widths)

                cell = New PdfPCell(New Phrase("SAVUNMA TUTANAĞI", f20Sıra))
                ' 5 is Element.ALIGN_MIDDLE and horizontal 1 is ALIGN_CENTER; horizontal 0, used
                ' elsewhere, is ALIGN_LEFT.
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 1
                cell.Colspan = 5
                cell.BorderWidth = 0.0F
                cell.MinimumHeight = 35
                pdfTable.AddCell(cell)
                ' Each table is added as soon as it is complete, so the blocks stack in this
                ' order: title, student line, text block, then the signature and writing area.
                doc.Add(pdfTable)

                'Tablonun ölçüleri ve sütunların genişliği 
                pdfTable = New PdfPTable(2)
                'Sütunları sabitlemek istersek kullanmalyız..
                pdfTable.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                pdfTable.LockedWidth = True
                ' Relative widths 3:7 split the 545 points into 163.5 for the label and 381.5 for
                ' the value.
                Dim widths2 = New Single() {3.0F, 7.0F}
                pdfTable.SetWidths(widths2)
                'Sütunları sabitlemek istersek kullanmalyız..
                cell = New PdfPCell(New Phrase("Öğrencinin adı soyadı / sınıfı - numarası :", f8Adi))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0.0F
                cell.MinimumHeight = 22
                pdfTable.AddCell(cell)

                ' AdSoyad is a scratch string reused for every cell's text; here it holds
                ' ÖgrenciSınıfNo followed by ÖgrenciOkul.
                AdSoyad = ÖgrenciSınıfNo & " - " & ÖgrenciOkul
                cell = New PdfPCell(New Phrase(AdSoyad, f8Sıra))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0.0F
                cell.Colspan = 3
                pdfTable.AddCell(cell)
                doc.Add(pdfTable)

                ' A single-column block holds the row's column 9 text under the "OLAY:" label.
                ' MinimumHeight 85 reserves space even for a short text, and a longer one makes
                ' the cell grow.
                pdfTable = New PdfPTable(1)
                pdfTable.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                pdfTable.LockedWidth = True
                AdSoyad = SavunmaMetni
                cell = New PdfPCell(New Phrase("OLAY: " & vbCrLf & AdSoyad, f8Adi))
                cell.VerticalAlignment = Element.ALIGN_TOP
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0
                cell.MinimumHeight = 85
                pdfTable.AddCell(cell)
                doc.Add(pdfTable)

                ' The signature and writing area is one five-column table: a heading row, one row
                ' of five signature cells, the instruction row, then the ruled lines.
                pdfTable = New PdfPTable(5)
                pdfTable.SpacingAfter = 2.0F
                pdfTable.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                pdfTable.LockedWidth = True
                Dim widths5 = New Single() {1.0F, 1.0F, 1.0F, 1.0F, 1.0F}
                pdfTable.SetWidths(widths5)

                ' KurulAdı appears twice in this block, here and in the chair's title, so it must
                ' be set before printing.
                AdSoyad = "Savunma alınırken bulunan " & KurulAdı & " Kurulu Üyeleri"
                cell = New PdfPCell(New Phrase(AdSoyad, f7Sıra))
                cell.VerticalAlignment = Element.ALIGN_BOTTOM
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0
                cell.MinimumHeight = 15
                cell.Colspan = 5
                pdfTable.AddCell(cell)

                ' Assigning the date to a string uses the current culture's date format.
                ' KurulBaşkanı and the committee title follow, each on its own line.
                AdSoyad = TxtTarih.Value.Date
                AdSoyad = AdSoyad & vbCrLf & KurulBaşkanı
                AdSoyad = AdSoyad & vbCrLf & KurulAdı & " Kurulu Başkanı"

                cell = New PdfPCell(New Phrase(AdSoyad, f7Adi))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 1
                cell.BorderWidth = 0
                ' A row takes the height of its tallest cell, so MinimumHeight 45 on this first
                ' cell sets the whole signature row; the four member cells below set none.
                cell.MinimumHeight = 45

                pdfTable.AddCell(cell)
                ' The chair cell plus the members Üye1 to Üye4 fill exactly five columns; an
                ' incomplete row would not be drawn by PdfPTable.
                AdSoyad = Üye1 & vbCrLf & "Üye"
                cell = New PdfPCell(New Phrase(AdSoyad, f7Adi))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 1
                cell.BorderWidth = 0
                pdfTable.AddCell(cell)

                AdSoyad = Üye2 & vbCrLf & "Üye"
                cell = New PdfPCell(New Phrase(AdSoyad, f7Adi))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 1
                cell.BorderWidth = 0
                pdfTable.AddCell(cell)

                AdSoyad = Üye3 & vbCrLf & "Üye"
                cell = New PdfPCell(New Phrase(AdSoyad, f7Adi))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 1
                cell.BorderWidth = 0
                pdfTable.AddCell(cell)

                AdSoyad = Üye4 & vbCrLf & "Üye"
                cell = New PdfPCell(New Phrase(AdSoyad, f7Adi))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 1
                cell.BorderWidth = 0
                pdfTable.AddCell(cell)

                ' This instruction row is italic; its 2-point bottom border separates the header
                ' part from the ruled writing lines.
                AdSoyad = "Savunmanızı yazmaya buradan başlayınız. Ön sayfa yetmez ise arka sayfaya geçiniz."
                AdSoyad = AdSoyad & vbCrLf & "Savunmanızın sonuna -BU İFADE BANA AİTTİR- yazıp, adınızı ve soyadınızı yazarak imzalayınız."

                cell = New PdfPCell(New Phrase(AdSoyad, f7Italik))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0
                cell.BorderWidthBottom = 2.0F
                cell.MinimumHeight = 25
                cell.Colspan = 5
                pdfTable.AddCell(cell)

                ' These 35 empty cells show only a 0.1-point bottom border, so they act as ruled
                ' lines. Each is at least 16 points tall, 560 points in total, so the table can
                ' continue onto the next page when the space left is not enough.
                For a = 1 To 35

                    AdSoyad = ""
                    cell = New PdfPCell(New Phrase(AdSoyad, f7Adi))
                    cell.VerticalAlignment = Element.ALIGN_BOTTOM
                    cell.HorizontalAlignment = 0
                    cell.BorderWidth = 0
                    cell.BorderWidthBottom = 0.1F
                    cell.MinimumHeight = 16
                    cell.Colspan = 5
                    pdfTable.AddCell(cell)

                Next

                doc.Add(pdfTable)
                ' NewPage makes the next selected row start on a fresh page.
                doc.NewPage()
            End If
        Next

        ' Closing finishes writing the file; the stamping step below reads it back from disk, so
        ' this must come first.
        doc.Close()


        ' With DemoBoolean False, the finished file is copied through a stamper into
        ' DİSİPLİNdemorapor.pdf with img.jpg behind each page, and that copy is opened. Otherwise
        ' the generated file is opened as it is.
        If Module_Pasword.DemoBoolean = False Then

            Dim imageStartY As Single
            Dim imageEndX As Single
            Dim pdfReader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim image As iTextSharp.text.Image = Nothing
            Dim pdfContentByte As PdfContentByte = Nothing
            Dim pagesize As iTextSharp.text.Rectangle = Nothing
            Dim filepath As String = Application.StartupPath & "\" & "img.jpg"

            Dim pdfPath As String = Application.StartupPath & "\" & "DİSİPLİNdemorapor.pdf"
            Dim pageCount As Int32 = 0

            pdfReader = New PdfReader(pdfDosya)
            ' The first page's size, with rotation applied, is the frame used for centring the
            ' image.
            pagesize = pdfReader.GetPageSizeWithRotation(1)
            stamper = New PdfStamper(pdfReader, New FileStream(pdfPath, FileMode.Create))

            ' When img.jpg is missing, a message is shown, the generated file is deleted and
            ' nothing is opened.
            If Not File.Exists(filepath) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If File.Exists(pdfDosya) Then
                    'DEMO dosyasını siliyoruz.
                    File.Delete(pdfDosya)
                End If
            Else

                image = iTextSharp.text.Image.GetInstance(filepath)

                ' An image larger than the page in either direction is scaled to fit, keeping its
                ' aspect ratio, and its scaled size is used for centring. A 400 by 300 image on a
                ' 595 by 842 page lands at (97.5, 271).
                If image.Width > pagesize.Width OrElse image.Height > pagesize.Height Then
                    image.ScaleToFit(pagesize.Width, pagesize.Height)
                    imageStartY = (pagesize.Width - image.ScaledWidth) / 2.0F
                    imageEndX = (pagesize.Height - image.ScaledHeight) / 2.0F
                Else
                    imageStartY = (pagesize.Width - image.Width) / 2.0F
                    imageEndX = (pagesize.Height - image.Height) / 2.0F
                End If

                ' The position is measured in points from the page's lower-left corner:
                ' imageStartY is used as x and imageEndX as y.
                image.SetAbsolutePosition(imageStartY, imageEndX)

                pageCount = pdfReader.NumberOfPages

                ' GetUnderContent draws beneath the existing text, so the image appears as a
                ' background on every page from 1 to NumberOfPages.
                For i As Int32 = 1 To pageCount
                    pdfContentByte = stamper.GetUnderContent(i)
                    pdfContentByte.AddImage(image)
                Next

                ' Closing the stamper writes the output file. The reader is closed after it, then
                ' the unstamped source is deleted, since only the stamped copy is opened.
                stamper.Close()
                pdfReader.Close()

                If File.Exists(pdfDosya) Then
                    'TAM GEÇİCİ RAPOR dosyasını siliyoruz.
                    File.Delete(pdfDosya)
                End If

                BelgeAç(pdfPath)
            End If
        Else
            BelgeAç(pdfDosya)
        End If

        ' Restores the normal cursor after either branch.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Produces the information-gathering form for each row whose column 1 is True, with the same
    ''' file naming, font setup and closing steps as YazSavunma. It does not require column 9 to be
    ''' filled, and it prints the shared TxtOlayMetni text rather than per-row text.
    ''' </summary>
    Sub YazBilgiToplamaOlay()

        ' The wait cursor is set before the file-name search here, so it stays on until the final
        ' line.
        Me.Cursor = Cursors.WaitCursor


        Dim x = 0
        Dim dosyaAdi As String = "bilgitoplamaolay-tutanagi"
Bastan:
        ' Uses the same retry scheme with the base name bilgitoplamaolay-tutanagi: first
        ' bilgitoplamaolay-tutanagi0.pdf, then 1, 2 and so on while an existing copy cannot be
        ' removed.
        Dim pdfDosya = Application.StartupPath & "\" & dosyaAdi & x & ".pdf"

        'PDF dosyası açık ise kapatıp siliyoruz...
        Try
            If File.Exists(pdfDosya) Then
                Dim cprocess = AçıkBelge(pdfDosya)
                cprocess.Kill()
                File.Delete(pdfDosya)
            End If
        Catch ex As Exception
            x = x + 1
            GoTo Bastan
        End Try

        'pdf ilk oluştuğunda kenar boşlukları 
        Const kGenislik = 30.0F   'sol = 30 mm
        Const kYükseklik = 20.0F  'üst = 20 mm
        Const kSağ = 20.0F      'sağ  = 20 mm
        Const kaltilk = 20.0F      'alt = 20 mm

        ' Uses the same margins, and so the same 545-point table width, as the defence form.
        Dim doc As New Document(PageSize.A4, kGenislik, kSağ, kYükseklik, kaltilk)

        'Font işlemleri..
        PdfWriter.GetInstance(doc, New FileStream(pdfDosya.ToString, FileMode.OpenOrCreate))
        Dim bf As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", "Identity-H", True)
        Dim f16Sıra As Font = New Font(bf, 16, iTextSharp.text.Font.BOLD)
        Dim f9Sıra As Font = New Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim f8Sıra As Font = New Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim f7Sıra As Font = New Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim f8Adi As Font = New Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim f7Adi As Font = New Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim f7Italik As Font = New Font(bf, 7, iTextSharp.text.Font.ITALIC)
        Dim f6Adi As Font = New Font(bf, 6, iTextSharp.text.Font.NORMAL)

        'Açılış sayfa yapısı için işlemler yapılıyor..
        If Not doc.IsOpen() Then
            doc.Open()
        End If

        Dim AdSoyad As String

        ' Row values are copied into the same form-level fields, but the layout below reads only
        ' KurulAdı, TxtOlayMetni, TxtTarih and KurulBaşkanı, so each selected row yields an
        ' identical form.
        For i = 0 To GridÖgrenci.Rows.Count - 1
            If GridÖgrenci.Rows(i).Cells(1).Value = True Then


                ÖgrenciOkul = GridÖgrenci.Rows(i).Cells(2).Value
                ÖgrenciSınıfNo = GridÖgrenci.Rows(i).Cells(3).Value & " (" & GridÖgrenci.Rows(i).Cells(4).Value & "-" & GridÖgrenci.Rows(i).Cells(5).Value & ")"
                OlaydakiDurumu = GridÖgrenci.Rows(i).Cells(6).Value
                VeliAdi = GridÖgrenci.Rows(i).Cells(7).Value
                ifadeMetni = GridÖgrenci.Rows(i).Cells(8).Value
                SavunmaMetni = GridÖgrenci.Rows(i).Cells(9).Value

                AdSoyad = ""
                ' The whole form is a single five-column table added once at the end, unlike
                ' YazSavunma, which adds several tables.
                Dim pdfTable As PdfPTable = New PdfPTable(5)
                pdfTable.SpacingAfter = 2.0F
                Dim cell As PdfPCell

                pdfTable.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                pdfTable.LockedWidth = True
                Dim widths = New Single() {1.0F, 1.0F, 1.0F, 1.0F, 1.0F}
                pdfTable.SetWidths(widths)

                ' The title uses TurkceYap's result for KurulAdı, while the paragraph below uses
                ' KurulAdı unchanged.
                cell = New PdfPCell(New Phrase(TurkceYap(KurulAdı) & " KURULU BİLGİ TOPLAMA FORMU - Olay", f16Sıra))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 1
                cell.Colspan = 5
                cell.BorderWidth = 0.0F
                cell.MinimumHeight = 35
                pdfTable.AddCell(cell)

                ' The leading spaces give the paragraph a visual first-line indent.
                AdSoyad = "          " & KurulAdı & " Kurulunda görüşülmesi için gönderilen aşağıda açıklaması bulunan olayla ilgili olarak sizden bilgi almamız gerekmektedir. Olayla ilgili bilgi ve görüşlerinizi, adı geçen öğrenciler hakkındaki düşüncelerinizi aşağıya yazmanızı rica ederim."
                cell = New PdfPCell(New Phrase(AdSoyad, f8Adi))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0
                cell.Colspan = 5
                cell.MinimumHeight = 22
                pdfTable.AddCell(cell)

                cell = New PdfPCell(New Phrase("OLAY: ", f8Sıra))
                cell.VerticalAlignment = Element.ALIGN_TOP
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0
                cell.Colspan = 5
                pdfTable.AddCell(cell)

                ' The event text spans four columns and the date and chair cell after it takes the
                ' fifth, so both share one row at least 65 points tall.
                AdSoyad = TxtOlayMetni.Text
                cell = New PdfPCell(New Phrase(AdSoyad, f8Adi))
                cell.VerticalAlignment = Element.ALIGN_TOP
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0
                cell.Colspan = 4
                cell.MinimumHeight = 65
                pdfTable.AddCell(cell)

                AdSoyad = TxtTarih.Value.Date
                AdSoyad = AdSoyad & vbCrLf & KurulBaşkanı
                AdSoyad = AdSoyad & vbCrLf & KurulAdı & " Kurulu Başkanı"

                cell = New PdfPCell(New Phrase(AdSoyad, f7Adi))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 1
                cell.BorderWidth = 0
                cell.MinimumHeight = 45
                pdfTable.AddCell(cell)

                ' Name, class and number are left as dotted blanks to be filled in by hand.
                AdSoyad = "Adınız ve Soyadınız:................................................" & vbCrLf & vbCrLf & "Sınıfınız ve Numaranız: ....................................."
                cell = New PdfPCell(New Phrase(AdSoyad, f7Adi))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0
                cell.Colspan = 5
                pdfTable.AddCell(cell)

                AdSoyad = "Olayla İlgili Bilgilerim:"
                cell = New PdfPCell(New Phrase(AdSoyad, f8Sıra))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0
                ' The thick 2-point bottom border marks the start of a writing section; the second
                ' heading below repeats it.
                cell.BorderWidthBottom = 2.0F
                cell.MinimumHeight = 25
                cell.Colspan = 5
                pdfTable.AddCell(cell)

                ' The first section gets 16 ruled lines of at least 16 points each; the second
                ' section's lines are 17 points.
                For a = 1 To 16

                    AdSoyad = ""
                    cell = New PdfPCell(New Phrase(AdSoyad, f7Adi))
                    cell.VerticalAlignment = Element.ALIGN_BOTTOM
                    cell.HorizontalAlignment = 0
                    cell.BorderWidth = 0
                    cell.BorderWidthBottom = 0.1F
                    cell.MinimumHeight = 16
                    cell.Colspan = 5
                    pdfTable.AddCell(cell)

                Next


                AdSoyad = "Arkadaşım Hakkındaki Görüşlerim:"
                cell = New PdfPCell(New Phrase(AdSoyad, f8Sıra))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0
                cell.BorderWidthBottom = 2.0F
                cell.MinimumHeight = 25
                cell.Colspan = 5
                pdfTable.AddCell(cell)

                For a = 1 To 16

                    AdSoyad = ""
                    cell = New PdfPCell(New Phrase(AdSoyad, f7Adi))
                    cell.VerticalAlignment = Element.ALIGN_BOTTOM
                    cell.HorizontalAlignment = 0
                    cell.BorderWidth = 0
                    cell.BorderWidthBottom = 0.1F
                    cell.MinimumHeight = 17
                    cell.Colspan = 5
                    pdfTable.AddCell(cell)

                Next

                ' Date and signature blanks close the form; "20......" leaves the year to be
                ' completed by hand.
                AdSoyad = "Tarih: ....../ ....../ 20......" & vbCrLf & vbCrLf & "İmza: ............................."
                cell = New PdfPCell(New Phrase(AdSoyad, f8Adi))
                cell.VerticalAlignment = Element.ALIGN_BOTTOM
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0
                cell.MinimumHeight = 30
                cell.Colspan = 5
                pdfTable.AddCell(cell)


                doc.Add(pdfTable)
                ' Each selected row's form starts on its own page.
                doc.NewPage()


            End If
        Next


        ' The file must be closed before the stamping step reads it back.
        doc.Close()

        ' Stamping works as in YazSavunma. Both methods write to the same DİSİPLİNdemorapor.pdf,
        ' and FileMode.Create replaces whatever the other produced before.
        If Module_Pasword.DemoBoolean = False Then

            Dim imageStartY As Single
            Dim imageEndX As Single
            Dim pdfReader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim image As iTextSharp.text.Image = Nothing
            Dim pdfContentByte As PdfContentByte = Nothing
            Dim pagesize As iTextSharp.text.Rectangle = Nothing
            Dim filepath As String = Application.StartupPath & "\" & "img.jpg"

            Dim pdfPath As String = Application.StartupPath & "\" & "DİSİPLİNdemorapor.pdf"
            Dim pageCount As Int32 = 0

            pdfReader = New PdfReader(pdfDosya)
            pagesize = pdfReader.GetPageSizeWithRotation(1)
            stamper = New PdfStamper(pdfReader, New FileStream(pdfPath, FileMode.Create))

            If Not File.Exists(filepath) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If File.Exists(pdfDosya) Then
                    'DEMO dosyasını siliyoruz.
                    File.Delete(pdfDosya)
                End If
            Else

                image = iTextSharp.text.Image.GetInstance(filepath)

                ' Same centring rule: oversized images are fitted to the first page's size, and
                ' smaller ones keep their own size.
                If image.Width > pagesize.Width OrElse image.Height > pagesize.Height Then
                    image.ScaleToFit(pagesize.Width, pagesize.Height)
                    imageStartY = (pagesize.Width - image.ScaledWidth) / 2.0F
                    imageEndX = (pagesize.Height - image.ScaledHeight) / 2.0F
                Else
                    imageStartY = (pagesize.Width - image.Width) / 2.0F
                    imageEndX = (pagesize.Height - image.Height) / 2.0F
                End If

                image.SetAbsolutePosition(imageStartY, imageEndX)

                pageCount = pdfReader.NumberOfPages

                ' The image goes under the content of every page, so the text stays readable on
                ' top of it.
                For i As Int32 = 1 To pageCount
                    pdfContentByte = stamper.GetUnderContent(i)
                    pdfContentByte.AddImage(image)
                Next

                stamper.Close()
                pdfReader.Close()

                If File.Exists(pdfDosya) Then
                    'TAM GEÇİCİ RAPOR dosyasını siliyoruz.
                    File.Delete(pdfDosya)
                End If

                BelgeAç(pdfPath)
            End If
        Else
            ' With DemoBoolean True, the generated file is opened directly without stamping.
            BelgeAç(pdfDosya)
        End If

        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
