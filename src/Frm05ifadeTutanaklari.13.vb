' Builds a PDF of letters to other schools asking for a student's disciplinary record, with one A4
' page for each row ticked in GridÖgrenci. YazDigerOkulBilgiTalebi first settles on an output file
' name in the startup folder, then lays out each letter as a stack of PdfPTables added to the
' document flow, plus a footer table drawn at a fixed spot on the page. Per-student values are
' copied from the grid row into form-level fields before the tables read them. The date, incident
' text and letterhead, address and signature values come from other form controls and fields.
' After the document closes, DemoBoolean decides whether the file is opened as written or first
' stamped with img.jpg behind every page into a second file.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports iTextSharp.text.xml
Imports System.IO

Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the wait cursor for the whole run; the Finally block at the end sets it back to the
    ''' default whether or not generation throws.
    ''' </summary>
    Public Sub YazDigerOkulBilgiTalebi()
        Me.Cursor = Cursors.WaitCursor
        Dim Say As Integer
        ' Numeric suffix added to the base file name; it only grows when an existing file of the
        ' current name cannot be cleared.
        Dim Sayı As Integer = 0
        Dim TuluAd As String = "diger-okul-bilgi-talebi"
' Retry point for choosing the name: each failure in the Try below jumps back here with Sayı one
' higher, so a locked diger-okul-bilgi-talebi0.pdf leads to trying diger-okul-bilgi-talebi1.pdf,
' and so on.
denetAra:
        Say = 10
        Dim RaporAdı As String
        RaporAdı = Application.StartupPath & "\" & TuluAd & Sayı & ".pdf"
        Try
            ' An earlier copy is cleared by killing the process that AçıkBelge returns for the
            ' path and then deleting the file; any exception on the way sends control to the Catch
            ' and on to the next name.
            If File.Exists(RaporAdı) = True Then
                Dim dosya_goster As System.Diagnostics.Process
                dosya_goster = AçıkBelge(RaporAdı)
                dosya_goster.Kill()
                File.Delete(RaporAdı)
            End If
        Catch ex As Exception
            Sayı = Sayı + 1
            GoTo denetAra
        End Try
        Say = 6

        ' A4 with 50-point margins on every side; A4 is 595 by 842 points, so each table below is
        ' locked to 595 - 50 - 50 = 495 points wide.
        Dim doc As Document = New Document(PageSize.A4, 50, 50, 50, 50)
        ' FileMode.Create overwrites any file left at this path; the stream is closed in the
        ' Finally block.
        Dim raporAkışı As FileStream = New FileStream(RaporAdı.ToString(), FileMode.Create)
        Try
        Dim write As PdfWriter = PdfWriter.GetInstance(doc, raporAkışı)

        ' Identity-H encoding with embedding lets Turkish letters such as ğ, ş and ı render from
        ' the Tahoma file in FontKlasörü; every font below is a size and style of this single base
        ' font.
        Dim bf As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", "Identity-H", True)

        Dim font10b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 12, iTextSharp.text.Font.BOLD)
        Dim font10sb As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 10, iTextSharp.text.Font.BOLD)

        Dim font10n As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 10, iTextSharp.text.Font.NORMAL)
        Dim font9b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim font9n As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.NORMAL)
        Dim font8b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim font7b As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim font8n As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim font7i As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLDITALIC)
        Dim font7 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim font7u As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.ITALIC)
        Dim font6 As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 6, iTextSharp.text.Font.NORMAL)
        ' Records whether any grid row was ticked; it drives the empty-document handling after the
        ' loop.
        Dim sayfaVar As Boolean = False
        If Not doc.IsOpen Then
            doc.Open()
        End If
        With GridÖgrenci
            For satır = 0 To .Rows.Count - 1
                ' Each row whose Cells(1) value is True becomes one page; unticked rows produce no
                ' output.
                If .Rows(satır).Cells(1).Value = True Then
                    ' Marks that at least one page will be written; the row values below overwrite
                    ' the form-level fields left by the previous ticked row, and the letter text
                    ' reads them back.
                    sayfaVar = True

                    ÖgrenciOkul = .Rows(satır).Cells(2).Value
                    ÖgrenciAdSoyad = .Rows(satır).Cells(3).Value
                    ÖgrenciSınıf = .Rows(satır).Cells(4).Value
                    ÖgrenciNo = .Rows(satır).Cells(5).Value

                    OlaydakiDurumu = .Rows(satır).Cells(6).Value
                    ifadeMetni = .Rows(satır).Cells(8).Value
                    SavunmaMetni = .Rows(satır).Cells(9).Value

                    Dim yazı As String = ""
                    Dim table As PdfPTable
                    Dim cell As PdfPCell
                    Dim ustBilgiwidths() As Single
                    ' Header table with relative widths 1:3:3:1, that is 61.875, 185.625, 185.625
                    ' and 61.875 points of the 495; its eight cells fill three rows: the Antet
                    ' line, then number and date, then subject.
                    table = New PdfPTable(4)
                    table.SpacingAfter = 2
                    table.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                    table.LockedWidth = True

                    ustBilgiwidths = {1, 3, 3, 1}
                    table.SetWidths(ustBilgiwidths)

                    yazı = Antet
                    cell = New PdfPCell(New Phrase(yazı, font10sb))
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    cell.HorizontalAlignment = Element.ALIGN_CENTER
                    ' Colspan 4 lets the Antet cell fill the first row by itself, so the next four
                    ' cells start a new row.
                    cell.Colspan = 4
                    cell.BorderWidth = 0
                    cell.MinimumHeight = 35
                    table.AddCell(cell)


                    yazı = "Sayı: "
                    cell = New PdfPCell(New Phrase(yazı, font10sb))
                    cell.VerticalAlignment = Element.ALIGN_LEFT
                    cell.HorizontalAlignment = Element.ALIGN_TOP
                    cell.BorderWidth = 0
                    table.AddCell(cell)

                    ' StrDup with a string argument repeats only its first character, so this
                    ' yields 25 dots, a blank line left for the reference number.
                    yazı = StrDup(25, ". ")
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.VerticalAlignment = Element.ALIGN_LEFT
                    cell.HorizontalAlignment = Element.ALIGN_TOP
                    cell.BorderWidth = 0
                    table.AddCell(cell)

                    yazı = ""
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.VerticalAlignment = Element.ALIGN_LEFT
                    cell.HorizontalAlignment = Element.ALIGN_TOP
                    cell.BorderWidth = 0
                    table.AddCell(cell)

                    ' Short date from TxtTarih in the current culture's format, right-aligned in
                    ' the last column of the number row.
                    yazı = TxtTarih.Value.ToShortDateString
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.VerticalAlignment = Element.ALIGN_TOP
                    cell.HorizontalAlignment = Element.ALIGN_RIGHT
                    cell.BorderWidth = 0
                    cell.MinimumHeight = 15
                    table.AddCell(cell)

                    yazı = "Konu: "
                    cell = New PdfPCell(New Phrase(yazı, font10sb))
                    cell.VerticalAlignment = Element.ALIGN_LEFT
                    cell.HorizontalAlignment = Element.ALIGN_TOP
                    cell.BorderWidth = 0
                    cell.MinimumHeight = 15
                    table.AddCell(cell)

                    yazı = "Öğrenci hakkında bilgi, belge ve görüş talebi"
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.VerticalAlignment = Element.ALIGN_LEFT
                    cell.HorizontalAlignment = Element.ALIGN_TOP
                    cell.BorderWidth = 0
                    cell.MinimumHeight = 15
                    table.AddCell(cell)

                    ' These two empty cells complete the subject row; PdfPTable renders only rows
                    ' that have a cell for every column.
                    yazı = ""
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.VerticalAlignment = Element.ALIGN_RIGHT
                    cell.HorizontalAlignment = Element.ALIGN_TOP
                    cell.BorderWidth = 0
                    cell.MinimumHeight = 15
                    table.AddCell(cell)

                    yazı = ""
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.VerticalAlignment = Element.ALIGN_RIGHT
                    cell.HorizontalAlignment = Element.ALIGN_TOP
                    cell.BorderWidth = 0
                    cell.MinimumHeight = 15
                    table.AddCell(cell)

                    doc.Add(table)

                    ' Single-column table that centres the addressee line built from ÖgrenciOkul.
                    table = New PdfPTable(1)
                    table.SpacingBefore = 5
                    table.SpacingAfter = 4
                    table.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                    table.LockedWidth = True

                    yazı = ÖgrenciOkul & " MÜDÜRLÜĞÜNE"
                    cell = New PdfPCell(New Phrase(yazı, font10sb))
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    cell.HorizontalAlignment = Element.ALIGN_CENTER
                    cell.BorderWidth = 0
                    cell.MinimumHeight = 15
                    table.AddCell(cell)

                    doc.Add(table)

                    ' Reference block in two columns weighted 1:8, that is 55 and 440 points; the
                    ' narrow column holds İlgi on the first row and stays blank on the rows after
                    ' it.
                    table = New PdfPTable(2)
                    table.SpacingBefore = 5
                    table.SpacingAfter = 4
                    table.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                    table.LockedWidth = True

                    Dim ifadeibaWidths() As Single
                    ifadeibaWidths = {1, 8}

                    table.SetWidths(ifadeibaWidths)

                    ' Ten leading spaces push the label to the right inside its cell; the body
                    ' paragraphs use the same ten-space indent.
                    yazı = StrDup(10, " ") & "İlgi: "
                    cell = New PdfPCell(New Phrase(yazı, font10sb))
                    cell.VerticalAlignment = Element.ALIGN_TOP
                    cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.BorderWidth = 0
                    table.AddCell(cell)

                    yazı = "a) MEB Ortaöğretim Kurumları Yönetmeliğinin 157’nci maddesinin yedinci fıkrası ile 164, 165, 168 ve 171’inci maddeleri."
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.VerticalAlignment = Element.ALIGN_TOP
                    cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.BorderWidth = 0
                    table.AddCell(cell)

                    yazı = ""
                    cell = New PdfPCell(New Phrase(yazı, font10sb))
                    cell.BorderWidth = 0
                    table.AddCell(cell)

                    ' TarihSayı is inserted as read, so its own text decides how the date and
                    ' number appear in reference b.
                    yazı = "b) " & TarihSayı & " tarih - sayılı olay tespit tutanağı."
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.VerticalAlignment = Element.ALIGN_TOP
                    cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.BorderWidth = 0
                    cell.MinimumHeight = 15
                    table.AddCell(cell)

                    ' Adds a third row of two blank cells under reference b, which leaves space
                    ' before the body text.
                    For ii = 1 To 2
                        yazı = ""
                        cell = New PdfPCell(New Phrase(yazı, font10n))
                        cell.BorderWidth = 0
                        table.AddCell(cell)
                    Next

                    doc.Add(table)

                    ' Body paragraphs in one full-width column; each cell holds one paragraph
                    ' whose first line is indented by ten spaces.
                    table = New PdfPTable(1)
                    table.SpacingBefore = 5
                    table.SpacingAfter = 4
                    table.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                    table.LockedWidth = True

                    Dim icerikwidths() As Single
                    icerikwidths = {1}

                    table.SetWidths(icerikwidths)


                    ' The incident text comes from TxtOlayMetni and is the same for every student
                    ' in the run, while class, number and name change with each ticked row.
                    yazı = StrDup(10, " ") & "Okulunuzun " & ÖgrenciSınıf & " sınıfı " & ÖgrenciNo & " numaralı öğrencisi " & ÖgrenciAdSoyad & "’nın, okulumuzda / okulumuz pansiyonunda " & TxtOlayMetni.Text & " olayına karıştığı iddiasına ilişkin Müdürlüğümüzce araştırma/inceleme/soruşturma işlemleri yürütülmektedir."
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.BorderWidth = 0
                    table.AddCell(cell)
                    yazı = StrDup(10, " ") & "MEB Ortaöğretim Kurumları Yönetmeliğinin 157’nci maddesinin yedinci fıkrası ve 165’inci maddesinin birinci fıkrası uyarınca aşağıdaki bilgi ve belgelerin gönderilmesi gerekmektedir."
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.BorderWidth = 0
                    table.AddCell(cell)

                    doc.Add(table)

                    ' Numbered requests and closing paragraphs, with 2 points of spacing before
                    ' and after the table and at least 15 points of height per cell.
                    table = New PdfPTable(1)
                    table.SpacingBefore = 2
                    table.SpacingAfter = 2
                    table.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                    table.LockedWidth = True

                    Dim madde6Widths() As Single
                    madde6Widths = {1}

                    table.SetWidths(madde6Widths)

                    yazı = StrDup(10, " ") & "1. Öğrencinin daha önce kınama veya başka bir disiplin cezası alıp almadığı, 171’inci maddenin üçüncü fıkrası gözetilerek bildirilecektir. Bildirilebilen cezanın türü, dayanak davranış ile karar tarihi ve sayısı belirtilecektir."
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.BorderWidth = 0
                    cell.MinimumHeight = 15
                    table.AddCell(cell)

                    yazı = StrDup(10, " ") & "2. Öğrenciye, kınama cezası kapsamındaki önceki bir davranışı nedeniyle 157/7’nin (a) bendi uyarınca yazılı uyarı yapılıp yapılmadığı, yapılmışsa davranışın ve uyarının tarihleri bildirilecektir. Mevzuata uygun olarak muhafaza edilen yazılı uyarının örneği eklenecektir."
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.BorderWidth = 0
                    cell.MinimumHeight = 15
                    table.AddCell(cell)

                    yazı = StrDup(10, " ") & "3. Olumsuz davranışların sürmesi üzerine 157/7’nin (b) bendi uyarınca velinin okula davet edilip edilmediği ve görüşmede veliye davranışlar ile uygulanabilecek yaptırımların bildirilip bildirilmediği belirtilecektir. Muhafaza edilen görüşme belgesi veya velinin toplantıya katılmaması hâlinde düzenlenen tutanak eklenecektir."
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.BorderWidth = 0
                    cell.MinimumHeight = 15
                    table.AddCell(cell)

                    yazı = StrDup(10, " ") & "Önceki yazılı uyarının tespit edilmesi veya mevcut olay nedeniyle disiplin işlemi yürütülmesinin gerekmesi hâlinde, 168’inci madde kapsamında öğrencinin kimlik, kayıt ve değerlendirmeye esas bilgilerini içeren form ile velinin, sınıf/şube rehber öğretmeninin ve rehber öğretmenin mevcut olaya ilişkin tarihli ve imzalı görüşlerinin de gönderilmesi gerekmektedir."
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.BorderWidth = 0
                    cell.MinimumHeight = 15
                    table.AddCell(cell)

                    yazı = StrDup(10, " ") & "Dosyanın kurulda görüşülmesi hâlinde, 165’inci maddenin üçüncü fıkrası uyarınca okulunuz öğrenci ödül ve disiplin kurulu başkanının toplantıya katılması ve karar için oy kullanması amacıyla toplantı bilgileri ayrıca bildirilecektir."
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.BorderWidth = 0
                    cell.MinimumHeight = 15
                    table.AddCell(cell)

                    yazı = StrDup(10, " ") & "İstenen bilgi, belge ve görüşlerin gizlilik ilkesi gözetilerek yazımız tarihinden itibaren 5(Beş) iş günü içinde resmî yazı ekinde Müdürlüğümüze gönderilmesi hususunda gereğini rica ederim."
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.BorderWidth = 0
                    cell.MinimumHeight = 15
                    table.AddCell(cell)

                    doc.Add(table)

                    ' Signature block in three equal 165-point columns over two rows: name and
                    ' title sit in the third column of the first row, and the attachment note sits
                    ' in the first column of the second row.
                    table = New PdfPTable(3)
                    table.SpacingBefore = 5
                    table.SpacingAfter = 10
                    table.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                    table.LockedWidth = True

                    Dim yonetmelikWidths() As Single
                    yonetmelikWidths = {1, 1, 1}

                    table.SetWidths(yonetmelikWidths)

                    yazı = ""
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.BorderWidth = 0
                    table.AddCell(cell)

                    yazı = ""
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.BorderWidth = 0
                    table.AddCell(cell)

                    ' vbCrLf splits the cell into two lines, name above title.
                    yazı = Müdüradı & vbCrLf & "Okul Müdürü"
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    cell.HorizontalAlignment = Element.ALIGN_CENTER
                    cell.BorderWidth = 0
                    cell.MinimumHeight = 25
                    table.AddCell(cell)

                    yazı = "Ek: Olay tespit tutanağı "
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE
                    cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.BorderWidth = 0
                    cell.MinimumHeight = 25
                    table.AddCell(cell)

                    yazı = ""
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.BorderWidth = 0
                    table.AddCell(cell)

                    yazı = ""
                    cell = New PdfPCell(New Phrase(yazı, font10n))
                    cell.BorderWidth = 0
                    table.AddCell(cell)

                    doc.Add(table)

                    ' Footer text of three lines built from Adres, TelNo and FaxNo, later set in
                    ' 7-point italic.
                    yazı = "ADRES: " & Adres & vbCrLf &
                        "TEL NO: " & TelNo & vbCrLf &
                        "FAX NO: " & FaxNo

                    ' This table is never added to the document flow; it is drawn at a fixed
                    ' position below, so its width comes only from TotalWidth.
                    table = New PdfPTable(1)
                    table.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                    table.DefaultCell.Border = 0
                    ' Blank rows before and after the address cell pad the footer; only the
                    ' address cell has a 2-point top border, which draws a rule above the text.
                    table.AddCell(New Paragraph())
                    table.AddCell(New Paragraph())

                    Dim Adreskisim As New PdfPCell(New Paragraph(New Chunk(yazı, font7u)))
                    Adreskisim.HorizontalAlignment = Element.ALIGN_LEFT
                    Adreskisim.VerticalAlignment = Element.ALIGN_BOTTOM
                    Adreskisim.Border = 0
                    Adreskisim.BorderWidthTop = 2
                    table.AddCell(Adreskisim)

                    table.AddCell(New Paragraph())
                    table.AddCell(New Paragraph())

                    ' Draws every row (0 to -1 runs through the last) onto the page's direct
                    ' content, with its top-left corner at the left margin and 50 + 30 = 80 points
                    ' above the page bottom, so the footer lands at the same spot however long the
                    ' letter runs.
                    table.WriteSelectedRows(0, -1, doc.LeftMargin, doc.PageSize.GetBottom(doc.BottomMargin + 30), write.DirectContent)

                    ' Ends this student's letter so the next ticked row starts on a fresh page.
                    doc.NewPage()
                End If
            Next
        End With
        ' With no ticked row nothing was added, and iText will not close a document that has no
        ' pages; marking the page as not empty lets Close finish with a single blank page.
        If Not sayfaVar Then write.PageEmpty = False
        doc.Close()

        ' When DemoBoolean is False, the closed report is read back and img.jpg is laid under
        ' every page into DİSİPLİNdemorapor.pdf; otherwise the report path goes straight to
        ' BelgeAç.
        If DemoBoolean = False Then
            Dim pdfreader As PdfReader = Nothing
            Dim pdfstamper As PdfStamper = Nothing
            Dim Resim As iTextSharp.text.Image = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim r As iTextSharp.text.Rectangle = Nothing
            Dim x, y As Single
            Dim ics As Integer = 0
            Dim i As Integer

            Dim ImzaDosyaAdı As String = Application.StartupPath & "\img.jpg"
            Dim DemoRapor As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"

            pdfreader = New PdfReader(RaporAdı)
            ' Size of page 1 with rotation applied; every page here uses the same A4 size, so one
            ' image position serves all of them.
            r = pdfreader.GetPageSizeWithRotation(1)
            pdfstamper = New PdfStamper(pdfreader, New FileStream(DemoRapor, FileMode.Create))

            ' Without img.jpg, a message is shown and the generated report is deleted, so no file
            ' is opened.
            If Not File.Exists(ImzaDosyaAdı) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If File.Exists(RaporAdı) Then
                    File.Delete(RaporAdı)
                End If
            Else
                Resim = iTextSharp.text.Image.GetInstance(ImzaDosyaAdı)

                ' An image larger than the page in either dimension is scaled to fit with its
                ' aspect ratio kept, then centred; for example, a 1000 x 500 image on 595 x 842
                ' becomes 595 x 297.5 at x = 0, y = 272.25, while a 300 x 200 image keeps its size
                ' at x = 147.5, y = 321.
                If (Resim.Width > r.Width OrElse Resim.Height > r.Height) Then
                    Resim.ScaleToFit(r.Width, r.Height)
                    x = (r.Width - Resim.ScaledWidth) / 2
                    y = (r.Height - Resim.ScaledHeight) / 2
                Else
                    x = (r.Width - Resim.Width) / 2
                    y = (r.Height - Resim.Height) / 2
                End If
                Resim.SetAbsolutePosition(x, y)
                ics = pdfreader.NumberOfPages

                For i = 1 To ics
                    ' GetUnderContent draws beneath the existing content, so the image sits behind
                    ' the letter text on each page.
                    cb = pdfstamper.GetUnderContent(i)
                    cb.AddImage(Resim)
                Next

                ' Closing the stamper writes the stamped copy; the source report is deleted only
                ' after the reader is closed, and the stamped file is the one passed to BelgeAç.
                pdfstamper.Close()
                pdfreader.Close()

                If File.Exists(RaporAdı) Then
                    File.Delete(RaporAdı)
                End If
                BelgeAç(DemoRapor)
            End If
        Else
            BelgeAç(RaporAdı)
        End If
        Say = 100
        Finally
            ' Runs whether or not any step above threw: the output stream is closed and the wait
            ' cursor from the start is removed.
            raporAkışı.Close()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

End Class
