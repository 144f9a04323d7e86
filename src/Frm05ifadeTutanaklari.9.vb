' Builds printable PDF forms for the students checked in GridÖgrenci: an oral warning record
' (YazSözlüUyariTutanagi) and a student pledge (YazSözlesme). Each method first picks an output
' path under the application folder, moving to a higher numeric suffix whenever an existing file
' cannot be cleared. It then lays out one A4 page per checked row as a four-column iTextSharp
' table, filled from grid cells, the event text box and the date picker. After the document is
' closed, a DemoBoolean of False stamps img.jpg beneath every page into a second file and deletes
' the first; otherwise the generated file is opened as is. Both methods overwrite the form's
' ÖgrenciOkul, ÖgrenciSınıfNo, OlaydakiDurumu, VeliAdi, ifadeMetni and SavunmaMetni fields for
' each checked row.
Imports System.Data.OleDb
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports System.IO
Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes one oral-warning page per checked student to a PDF, then opens either that file or an
    ''' image-stamped copy of it; the wait cursor set first is put back to the default only at the
    ''' very end.
    ''' </summary>
    Sub YazSözlüUyariTutanagi()

        Me.Cursor = Cursors.WaitCursor
        ' Sayac is the numeric suffix of the file name; it starts at 0 and grows by one each time
        ' clearing a candidate fails, e.g. sözlü-uyari-tutanagi0.pdf, then
        ' sözlü-uyari-tutanagi1.pdf.
        Dim Sayac As Integer = 0
        Dim Sayfakodu As String = "sözlü-uyari-tutanagi"
        Dim SayfaYolu As String

        '--------------------------------------------------------------------------------
        Do
            ' Any error raised while building or clearing the candidate path jumps to hata instead
            ' of stopping the method.
            On Error GoTo hata
            SayfaYolu = Application.StartupPath & "\" & Sayfakodu & Sayac & ".pdf"
            ' When the file exists, the process AçıkBelge returns for that path is killed before
            ' deleting, so the delete does not meet a file still held by that process.
            If System.IO.File.Exists(SayfaYolu) = True Then
                Dim myProcess As Process = AçıkBelge(SayfaYolu) '13.12.2012 windows update karşıtı denendi
                myProcess.Kill() '13.12.2012 windows update karşıtı denendi
                System.IO.File.Delete(SayfaYolu)
            End If
            ' Reached when the path was free or has just been cleared; leaves the loop with
            ' SayfaYolu fixed.
            GoTo sonrakiadım
hata:
            ' Clearing failed, so the next suffix is tried; the loop has no upper bound and ends
            ' only when some path can be used.
            Sayac = Sayac + 1
            ' Clears the pending error so the hata handler can fire again on the next pass; while
            ' a handler is active, a second error would not be caught by it.
            On Error GoTo -1
        Loop
sonrakiadım:
        ' Turns error trapping off so that failures in the PDF work below are raised normally
        ' rather than jumping back into the loop.
        On Error GoTo 0
        '--------------------------------------------------------------------------------

        Dim ImageScale As Integer = 6
        ' A4 is 595 x 842 points; the margins are 30 on the left and 20 on the other sides, and
        ' they set the table width below.
        Dim dizUst As New Document(PageSize.A4, 30, 20, 20, 20)
        ' The writer and its FileStream are not kept in variables; Document.Close closes them, so
        ' the file is complete before PdfReader reads it later. OpenOrCreate writes to the path
        ' the loop left absent.
        PdfWriter.GetInstance(dizUst, New FileStream(SayfaYolu.ToString, FileMode.OpenOrCreate))
        'Hücre ve Tablo Fontları
        Dim BF As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        ' Every font shares the Tahoma base font, loaded with Identity-H encoding and embedded, so
        ' Turkish letters such as ğ, ş and İ render the same in any viewer.
        Dim fontBaslik = New Font(BF, 20, iTextSharp.text.Font.BOLD)
        Dim fontNormal = New Font(BF, 9, iTextSharp.text.Font.NORMAL)
        Dim fontBold = New Font(BF, 9, iTextSharp.text.Font.BOLD)
        Dim fontNormal_arial7 = New Font(BF, 8, iTextSharp.text.Font.BOLD)
        Dim fontNormal_arial6 = New Font(BF, 7, iTextSharp.text.Font.BOLD)
        Dim fontNormal_8 = New Font(BF, 8, iTextSharp.text.Font.NORMAL)
        Dim fontNormal_7 = New Font(BF, 7, iTextSharp.text.Font.NORMAL)
        Dim fontNormal_8Italic = New Font(BF, 7, iTextSharp.text.Font.ITALIC)
        Dim fontNormal_6 = New Font(BF, 6, iTextSharp.text.Font.NORMAL)

        ' Open must happen before any Add call on the document.
        If dizUst.IsOpen = False Then
            dizUst.Open()
        End If
        '------------------------------ Grid Üzerinden Veriler Al ----------------------
        With GridÖgrenci
            ' Rows are read in grid order, and only those whose check cell (index 1) holds True
            ' produce a page. With no checked rows nothing is added, and iTextSharp then reports
            ' at Close that the document has no pages.
            For i = 0 To .Rows.Count - 1
                If GridÖgrenci.Rows(i).Cells(1).Value = True Then
                    ' Cells 3, 4 and 5 feed the three value rows of the table: cell 3 after the
                    ' name label, cell 4 after the class label and cell 5 after the number label.
                    Dim Adı As String = .Rows(i).Cells(3).Value
                    Dim Soyadı As String = .Rows(i).Cells(4).Value
                    Dim NO As String = .Rows(i).Cells(5).Value

                    ÖgrenciOkul = .Rows(i).Cells(2).Value
                    ÖgrenciSınıfNo = GridÖgrenci.Rows(i).Cells(3).Value & " (" & GridÖgrenci.Rows(i).Cells(4).Value & "-" & GridÖgrenci.Rows(i).Cells(5).Value & ")"

                    ' These form fields, like ÖgrenciOkul and ÖgrenciSınıfNo just above (built as
                    ' cell3 (cell4-cell5), e.g. "A (B-C)"), are overwritten for every checked row,
                    ' so after the loop they hold the last checked student's values.
                    OlaydakiDurumu = GridÖgrenci.Rows(i).Cells(6).Value
                    VeliAdi = GridÖgrenci.Rows(i).Cells(7).Value
                    ifadeMetni = GridÖgrenci.Rows(i).Cells(8).Value
                    SavunmaMetni = GridÖgrenci.Rows(i).Cells(9).Value

                    '----------------------------- Ön İfadeler ---------------------------
                    Dim str As String = ""
                    ' Each student gets a fresh four-column table. Labels take one column, values
                    ' take the other three (Colspan 3) and headings span all four, so every row
                    ' fills exactly four columns.
                    Dim tblPrefs As New PdfPTable(4)
                    tblPrefs.SpacingAfter = 2
                    ' The width is locked to the printable width: 595 - 30 - 20 = 545 points,
                    ' which the equal widths below split into four columns of about 136 points
                    ' each.
                    tblPrefs.TotalWidth = dizUst.PageSize.Width - dizUst.LeftMargin - dizUst.RightMargin ' document dizUst is your instance of Document
                    tblPrefs.LockedWidth = True
                    Dim widths As Single() = New Single() {1.0F, 1.0F, 1.0F, 1.0F}
                    tblPrefs.SetWidths(widths)

                    Dim PCL As PdfPCell

                    ' Two leading line breaks push the letterhead text from dsp_Modül.Antet down
                    ' inside its borderless cell, which is at least 55 points tall.
                    str = vbCrLf & vbCrLf & dsp_Modül.Antet
                    PCL = New PdfPCell(New Phrase(str, fontBold))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    PCL.Colspan = 4
                    PCL.BorderWidth = 0
                    PCL.MinimumHeight = 55
                    tblPrefs.AddCell(PCL)

                    ' Spaced capitals in the 20-point bold font form the page title; the 85-point
                    ' minimum height leaves space below the letterhead.
                    str = "S Ö Z L Ü   U Y A R I   T U T A N A Ğ I"
                    PCL = New PdfPCell(New Phrase(str, fontBaslik))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    PCL.Colspan = 4
                    PCL.BorderWidth = 0
                    PCL.MinimumHeight = 85
                    tblPrefs.AddCell(PCL)

                    str = "ÖĞRENCİNİN;"
                    PCL = New PdfPCell(New Phrase(str, fontNormal))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    ' Thin 0.2-point borders draw the grid of student details, while heading and
                    ' closing cells use 0 so they print without lines.
                    PCL.BorderWidth = 0.2
                    PCL.MinimumHeight = 25
                    PCL.Colspan = 4
                    tblPrefs.AddCell(PCL)

                    str = "Adı Soyadı :"
                    PCL = New PdfPCell(New Phrase(str, fontNormal))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0.2
                    PCL.MinimumHeight = 25
                    tblPrefs.AddCell(PCL)

                    str = Adı
                    PCL = New PdfPCell(New Phrase(str, fontBold))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0.2
                    PCL.MinimumHeight = 25
                    PCL.Colspan = 3
                    tblPrefs.AddCell(PCL)

                    str = "Sınıfı :"
                    PCL = New PdfPCell(New Phrase(str, fontNormal))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0.2
                    PCL.MinimumHeight = 25
                    tblPrefs.AddCell(PCL)

                    str = Soyadı
                    PCL = New PdfPCell(New Phrase(str, fontBold))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0.2
                    PCL.MinimumHeight = 25
                    PCL.Colspan = 3
                    tblPrefs.AddCell(PCL)

                    str = "Numarası :"
                    PCL = New PdfPCell(New Phrase(str, fontNormal))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0.2
                    PCL.MinimumHeight = 25
                    tblPrefs.AddCell(PCL)

                    str = NO
                    PCL = New PdfPCell(New Phrase(str, fontBold))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0.2
                    PCL.MinimumHeight = 25
                    PCL.Colspan = 3
                    tblPrefs.AddCell(PCL)

                    str = "Olay Açıklaması :"
                    PCL = New PdfPCell(New Phrase(str, fontNormal))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0.2
                    ' The event row has a minimum of 65 points because TxtOlayMetni can hold
                    ' several lines; the row grows further if the text needs more room.
                    PCL.MinimumHeight = 65
                    tblPrefs.AddCell(PCL)

                    ' The event text comes from the form's text box, not from the grid, so every
                    ' checked student's page shows the same event.
                    str = TxtOlayMetni.Text
                    PCL = New PdfPCell(New Phrase(str, fontBold))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0.2
                    PCL.MinimumHeight = 65
                    PCL.Colspan = 3
                    tblPrefs.AddCell(PCL)

                    '-------------------------------------------------------------------------
                    Dim Bosluk As String = StrDup(12, " ")
                    '-------------------------------------------------------------------------

                    str = Bosluk & "Yukarıda bilgileri yazılı okulumuz öğrencisi ....../....../20...... tarihinde  saat ......:...... da olay açıklamasında belirtilen  davranışda bulunmuş ve tarafımca sözlü olarak uyarılmış, İş bu tutanak imza altına alınmıştır." & TxtTarih.Value.ToShortDateString
                    ' The twelve leading spaces act as a first-line indent, and the dotted date
                    ' and time blanks are left for handwriting. The date picker's short date,
                    ' formatted by the current culture, is appended right after the last sentence.
                    Dim aciklama As New Paragraph(str, fontNormal)
                    aciklama.Leading = 20
                    ' AddElement switches the cell to composite mode: the empty Phrase is dropped
                    ' and the Paragraph's own 20-point leading sets the line spacing, giving the
                    ' handwritten blanks room.
                    PCL = New PdfPCell(New Phrase("", fontNormal))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0
                    PCL.MinimumHeight = 99
                    PCL.Colspan = 4
                    PCL.AddElement(aciklama)
                    tblPrefs.AddCell(PCL)

                    ' SNLR is a run of 20 dots used as a signature line.
                    Dim SNLR As String = StrDup(20, ".")
                    ' The left signature block is two columns wide: the cell 3 value, then cell 4
                    ' and cell 5 as "cell4 - cell5", then a blank line and a 20-dot line.
                    str = "" & Adı & vbCrLf & Soyadı & " - " & NO & vbCrLf & vbCrLf & "" & SNLR
                    PCL = New PdfPCell(New Phrase(str, fontNormal))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    PCL.BorderWidth = 0
                    PCL.MinimumHeight = 25
                    PCL.Colspan = 2
                    tblPrefs.AddCell(PCL)

                    ' The right block holds a 40-dot line (two copies of SNLR) above a 20-dot line
                    ' with the teacher caption, so the two blocks split the width evenly.
                    str = SNLR & SNLR & vbCrLf & vbCrLf & SNLR & " Öğretmeni"
                    PCL = New PdfPCell(New Phrase(str, fontNormal))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    PCL.BorderWidth = 0
                    PCL.MinimumHeight = 25
                    PCL.Colspan = 2
                    tblPrefs.AddCell(PCL)

                    ' The table is added whole, then NewPage starts a fresh page, so each
                    ' student's form sits on its own page.
                    dizUst.Add(tblPrefs)
                    '----------------------------- Ön İFDELER TAMAMLANDI -------------------------------
                    dizUst.NewPage()
                End If
            Next
        End With

        ' Closing flushes the writer and its stream; the file at SayfaYolu must be complete before
        ' the stamping step reads it back.
        dizUst.Close()

        ' When DemoBoolean is False, the generated pages are stamped with img.jpg into
        ' DİSİPLİNdemorapor.pdf; when it is True, the unstamped file is opened as is.
        If Module_Pasword.DemoBoolean = False Then
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim image As Image = Nothing
            Dim cB As PdfContentByte = Nothing
            Dim pageSize As Rectangle = Nothing
            Dim x As Single
            Dim y As Single
            Dim pagecount As Integer = 0
            Dim resim As String = Application.StartupPath & "\img.jpg"
            Dim resimliPDF As String
            Dim xxx As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"
            resimliPDF = xxx
            ' Only the size of page 1, rotation included, is used to place the image; every page
            ' here is A4, so one position suits them all.
            reader = New PdfReader(SayfaYolu)
            pageSize = reader.GetPageSizeWithRotation(1)
            ' FileMode.Create overwrites any earlier stamped output, so every run of either method
            ' shares this one file name, unlike the numbered source files.
            stamper = New PdfStamper(reader, New FileStream(xxx, FileMode.Create))
            ' Without img.jpg nothing is opened: a message box is shown and the generated file is
            ' deleted.
            If System.IO.File.Exists(resim) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If System.IO.File.Exists(SayfaYolu) = True Then
                    System.IO.File.Delete(SayfaYolu)
                End If
            Else
                image = Image.GetInstance(resim)
                ' An image larger than the page in either direction is shrunk with its aspect
                ' ratio kept; e.g. 1190 x 842 on A4 scales by min(595/1190, 842/842) = 0.5 to 595
                ' x 421, giving x = 0 and y = (842 - 421) / 2 = 210.5.
                If (image.Width > pageSize.Width) OrElse (image.Height > pageSize.Height) Then
                    image.ScaleToFit(pageSize.Width, pageSize.Height)
                    x = (pageSize.Width - image.ScaledWidth) / 2
                    y = (pageSize.Height - image.ScaledHeight) / 2
                Else
                    ' A smaller image keeps its size and is only centred, e.g. 400 x 300 on A4
                    ' gives x = (595 - 400) / 2 = 97.5 and y = (842 - 300) / 2 = 271.
                    x = (pageSize.Width - image.Width) / 2
                    y = (pageSize.Height - image.Height) / 2
                End If
                image.SetAbsolutePosition(x, y)

                pagecount = reader.NumberOfPages
                Dim LOOPTO As Integer = pagecount
                ' GetUnderContent draws beneath each page's existing content, so the image sits
                ' behind the table on pages 1 through NumberOfPages.
                For n = 1 To LOOPTO
                    cB = stamper.GetUnderContent(n)
                    cB.AddImage(image)
                Next
                ' The stamper is closed first so that the stamped file is written out. The source
                ' file is deleted only after the reader is closed too, leaving just the stamped
                ' copy.
                stamper.Close()
                reader.Close()
                If System.IO.File.Exists(SayfaYolu) = True Then
                    System.IO.File.Delete(SayfaYolu)
                End If
                ' The stamped copy, not the numbered source, is what gets passed to BelgeAç.
                BelgeAç(resimliPDF)
            End If
        Else
            ' The unstamped numbered file is passed straight to BelgeAç.
            BelgeAç(SayfaYolu)
        End If
        '-------------------------------------- DEMO Aşkısı Bitti --------------------------------------------------
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds the student pledge form the same way as YazSözlüUyariTutanagi, with the same path
    ''' search, header, detail rows, closing and stamping steps; only the title, body text and
    ''' signature area differ.
    ''' </summary>
    Sub YazSözlesme()

        Me.Cursor = Cursors.WaitCursor
        Dim Sayac As Integer = 0
        ' A separate file-name prefix keeps the pledge's numbered files apart from the warning's,
        ' though both stamp into the same DİSİPLİNdemorapor.pdf.
        Dim Sayfakodu As String = "ögrenci-sözlesmesi"
        Dim SayfaYolu As String

        '--------------------------------------------------------------------------------
        Do
            ' As in the warning form, an error while clearing the candidate path moves on to the
            ' next suffix, e.g. from ögrenci-sözlesmesi0.pdf to ögrenci-sözlesmesi1.pdf.
            On Error GoTo hata
            SayfaYolu = Application.StartupPath & "\" & Sayfakodu & Sayac & ".pdf"
            If System.IO.File.Exists(SayfaYolu) = True Then
                Dim myProcess As Process = AçıkBelge(SayfaYolu) '13.12.2012 windows update karşıtı denendi
                myProcess.Kill() '13.12.2012 windows update karşıtı denendi
                System.IO.File.Delete(SayfaYolu)
            End If
            GoTo sonrakiadım
hata:
            Sayac = Sayac + 1
            ' Resets the error state so a later failure in the loop is caught by hata again.
            On Error GoTo -1
        Loop
sonrakiadım:
        ' From here on, errors are no longer diverted to hata.
        On Error GoTo 0
        '--------------------------------------------------------------------------------

        Dim ImageScale As Integer = 6
        Dim dizUst As New Document(PageSize.A4, 30, 20, 20, 20)
        ' As before, Document.Close releases this unnamed writer and stream, completing the file
        ' before it is read back.
        PdfWriter.GetInstance(dizUst, New FileStream(SayfaYolu.ToString, FileMode.OpenOrCreate))
        'Hücre ve Tablo Fontları
        Dim BF As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim fontBaslik = New Font(BF, 20, iTextSharp.text.Font.BOLD)
        Dim fontNormal = New Font(BF, 9, iTextSharp.text.Font.NORMAL)
        Dim fontBold = New Font(BF, 9, iTextSharp.text.Font.BOLD)
        Dim fontNormal_arial7 = New Font(BF, 8, iTextSharp.text.Font.BOLD)
        Dim fontNormal_arial6 = New Font(BF, 7, iTextSharp.text.Font.BOLD)
        Dim fontNormal_8 = New Font(BF, 8, iTextSharp.text.Font.NORMAL)
        Dim fontNormal_7 = New Font(BF, 7, iTextSharp.text.Font.NORMAL)
        ' fontNormal_8Italic is 8 points here and is used for the footnote at the bottom of each
        ' page.
        Dim fontNormal_8Italic = New Font(BF, 8, iTextSharp.text.Font.ITALIC)
        Dim fontNormal_6 = New Font(BF, 6, iTextSharp.text.Font.NORMAL)

        If dizUst.IsOpen = False Then
            dizUst.Open()
        End If
        '------------------------------ Grid Üzerinden Veriler Al ----------------------
        With GridÖgrenci
            For i = 0 To .Rows.Count - 1
                ' Only rows whose check cell is True get a page, one per student in grid order.
                If GridÖgrenci.Rows(i).Cells(1).Value = True Then
                    Dim Adı As String = .Rows(i).Cells(3).Value
                    Dim Soyadı As String = .Rows(i).Cells(4).Value
                    Dim NO As String = .Rows(i).Cells(5).Value
                    ÖgrenciOkul = .Rows(i).Cells(2).Value
                    ÖgrenciSınıfNo = GridÖgrenci.Rows(i).Cells(3).Value & " (" & GridÖgrenci.Rows(i).Cells(4).Value & "-" & GridÖgrenci.Rows(i).Cells(5).Value & ")"

                    ' As in the warning form, these form fields end up holding the last checked
                    ' row's values.
                    OlaydakiDurumu = GridÖgrenci.Rows(i).Cells(6).Value
                    VeliAdi = GridÖgrenci.Rows(i).Cells(7).Value
                    ifadeMetni = GridÖgrenci.Rows(i).Cells(8).Value
                    SavunmaMetni = GridÖgrenci.Rows(i).Cells(9).Value

                    '----------------------------- Ön İfadeler ---------------------------
                    Dim str As String = ""
                    Dim tblPrefs As New PdfPTable(4)
                    tblPrefs.SpacingAfter = 2
                    tblPrefs.TotalWidth = dizUst.PageSize.Width - dizUst.LeftMargin - dizUst.RightMargin ' document dizUst is your instance of Document
                    tblPrefs.LockedWidth = True
                    Dim widths As Single() = New Single() {1.0F, 1.0F, 1.0F, 1.0F}
                    tblPrefs.SetWidths(widths)

                    Dim PCL As PdfPCell

                    str = vbCrLf & vbCrLf & dsp_Modül.Antet
                    PCL = New PdfPCell(New Phrase(str, fontBold))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    PCL.Colspan = 4
                    PCL.BorderWidth = 0
                    PCL.MinimumHeight = 55
                    tblPrefs.AddCell(PCL)

                    ' Title row for the pledge; the letterhead above and the detail rows below
                    ' match the warning form cell for cell.
                    str = "Ö Ğ R E N C İ    S Ö Z L E Ş M E S İ"
                    PCL = New PdfPCell(New Phrase(str, fontBaslik))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    PCL.Colspan = 4
                    PCL.BorderWidth = 0
                    PCL.MinimumHeight = 85
                    tblPrefs.AddCell(PCL)

                    str = "ÖĞRENCİNİN;"
                    PCL = New PdfPCell(New Phrase(str, fontNormal))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0.2
                    PCL.MinimumHeight = 25
                    PCL.Colspan = 4
                    tblPrefs.AddCell(PCL)

                    str = "Adı Soyadı :"
                    PCL = New PdfPCell(New Phrase(str, fontNormal))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0.2
                    PCL.MinimumHeight = 25
                    tblPrefs.AddCell(PCL)

                    str = Adı
                    PCL = New PdfPCell(New Phrase(str, fontBold))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0.2
                    PCL.MinimumHeight = 25
                    PCL.Colspan = 3
                    tblPrefs.AddCell(PCL)

                    str = "Sınıfı :"
                    PCL = New PdfPCell(New Phrase(str, fontNormal))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0.2
                    PCL.MinimumHeight = 25
                    tblPrefs.AddCell(PCL)

                    str = Soyadı
                    PCL = New PdfPCell(New Phrase(str, fontBold))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0.2
                    PCL.MinimumHeight = 25
                    PCL.Colspan = 3
                    tblPrefs.AddCell(PCL)

                    str = "Numarası :"
                    PCL = New PdfPCell(New Phrase(str, fontNormal))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0.2
                    PCL.MinimumHeight = 25
                    tblPrefs.AddCell(PCL)

                    str = NO
                    PCL = New PdfPCell(New Phrase(str, fontBold))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0.2
                    PCL.MinimumHeight = 25
                    PCL.Colspan = 3
                    tblPrefs.AddCell(PCL)

                    str = "Olay Açıklaması :"
                    PCL = New PdfPCell(New Phrase(str, fontNormal))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0.2
                    PCL.MinimumHeight = 65
                    tblPrefs.AddCell(PCL)

                    ' The event text again comes from TxtOlayMetni and is shared by all pages.
                    str = TxtOlayMetni.Text
                    PCL = New PdfPCell(New Phrase(str, fontBold))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0.2
                    PCL.MinimumHeight = 65
                    PCL.Colspan = 3
                    tblPrefs.AddCell(PCL)

                    Dim Bosluk As String = StrDup(12, " ")
                    ' Ünlem is 20 dots, and joined copies make blanks of fixed length: six copies
                    ' (120 dots) for the teacher's name in the body and four (80 dots) for each
                    ' signature line.
                    Dim Ünlem As String = StrDup(20, ".")

                    ' The body, in the student's first person and with handwritten date blanks,
                    ' ends with the date picker's short date, formatted by the current culture.
                    str = Bosluk & "Ben ....../....../20...... tarihinde  yukarıda açıklaması bulunan davranışta bulundum.  ....../....../20......  tarihinde " & Ünlem & Ünlem & Ünlem & Ünlem & Ünlem & Ünlem & " öğretmenim tarafından uyarıldım ve hatalı olduğumu anladım.  Olumsuz davranışın yinelenmesi durumunda uygulanabilecek yaptırımlar  konusunda bilgilendirildim. Aynı tür davranışı bir kez daha  yapmayacağıma söz veriyorum. " & TxtTarih.Value.ToShortDateString
                    Dim aciklama As New Paragraph(str, fontNormal)
                    aciklama.Leading = 20
                    ' As before, AddElement puts the cell in composite mode, so the Paragraph's
                    ' 20-point leading spaces the lines.
                    PCL = New PdfPCell(New Phrase("", fontNormal))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0
                    PCL.MinimumHeight = 99
                    PCL.Colspan = 4
                    PCL.AddElement(aciklama)
                    tblPrefs.AddCell(PCL)

                    ' An empty two-column cell pushes the signature line into the right half while
                    ' the row still totals four columns.
                    str = ""
                    PCL = New PdfPCell(New Phrase(str, fontNormal))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    PCL.BorderWidth = 0
                    PCL.MinimumHeight = 25
                    PCL.Colspan = 2
                    tblPrefs.AddCell(PCL)

                    ' Signature line for the student, 80 dots long.
                    str = "İmza      :" & Ünlem & Ünlem & Ünlem & Ünlem
                    PCL = New PdfPCell(New Phrase(str, fontNormal))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0
                    PCL.MinimumHeight = 25
                    PCL.Colspan = 2
                    tblPrefs.AddCell(PCL)

                    ' A second empty half-width cell does the same for the name line below.
                    str = ""
                    PCL = New PdfPCell(New Phrase(str, fontNormal))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    PCL.BorderWidth = 0
                    PCL.MinimumHeight = 25
                    PCL.Colspan = 2
                    tblPrefs.AddCell(PCL)

                    ' The name line under the signature is also 80 dots; the student fills in both
                    ' by hand.
                    str = "Ad Soyad :" & Ünlem & Ünlem & Ünlem & Ünlem
                    PCL = New PdfPCell(New Phrase(str, fontNormal))
                    PCL.VerticalAlignment = Element.ALIGN_MIDDLE
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0
                    PCL.MinimumHeight = 25
                    PCL.Colspan = 2
                    tblPrefs.AddCell(PCL)

                    ' The footnote is in 8-point italic and bottom-aligned in a cell at least 66
                    ' points tall, so it sits a little below the signature lines.
                    str = "*Öğrenci tarafından doldurulacaktır."
                    PCL = New PdfPCell(New Phrase(str, fontNormal_8Italic))
                    PCL.VerticalAlignment = Element.ALIGN_BOTTOM
                    PCL.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    PCL.BorderWidth = 0
                    PCL.MinimumHeight = 66
                    PCL.Colspan = 4
                    tblPrefs.AddCell(PCL)

                    ' One table per student, followed by a page break.
                    dizUst.Add(tblPrefs)
                    '----------------------------- Ön İFDELER TAMAMLANDI -------------------------------
                    dizUst.NewPage()
                End If
            Next
        End With

        ' Close must complete the file before the stamping step below reads it.
        dizUst.Close()

        ' The stamping rule is the same as in the warning form: a DemoBoolean of False stamps
        ' img.jpg under every page into DİSİPLİNdemorapor.pdf, and True opens the unstamped file.
        If Module_Pasword.DemoBoolean = False Then
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim image As Image = Nothing
            Dim cB As PdfContentByte = Nothing
            Dim pageSize As Rectangle = Nothing
            Dim x As Single
            Dim y As Single
            Dim pagecount As Integer = 0
            Dim resim As String = Application.StartupPath & "\img.jpg"
            Dim resimliPDF As String
            Dim xxx As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"
            resimliPDF = xxx
            reader = New PdfReader(SayfaYolu)
            ' The size of page 1, rotation included, places the image on every page.
            pageSize = reader.GetPageSizeWithRotation(1)
            ' Created with FileMode.Create, so it replaces any stamped output from either method.
            stamper = New PdfStamper(reader, New FileStream(xxx, FileMode.Create))
            ' With img.jpg missing, a message box is shown, the generated file is deleted and
            ' nothing is opened.
            If System.IO.File.Exists(resim) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If System.IO.File.Exists(SayfaYolu) = True Then
                    System.IO.File.Delete(SayfaYolu)
                End If
            Else
                image = Image.GetInstance(resim)
                ' Same fit-and-centre rule: only an image larger than the page is scaled, keeping
                ' its aspect ratio, and both cases centre it.
                If (image.Width > pageSize.Width) OrElse (image.Height > pageSize.Height) Then
                    image.ScaleToFit(pageSize.Width, pageSize.Height)
                    x = (pageSize.Width - image.ScaledWidth) / 2
                    y = (pageSize.Height - image.ScaledHeight) / 2
                Else
                    x = (pageSize.Width - image.Width) / 2
                    y = (pageSize.Height - image.Height) / 2
                End If
                image.SetAbsolutePosition(x, y)

                pagecount = reader.NumberOfPages
                Dim LOOPTO As Integer = pagecount
                ' Every page, 1 through NumberOfPages, gets the image under its content.
                For n = 1 To LOOPTO
                    cB = stamper.GetUnderContent(n)
                    cB.AddImage(image)
                Next
                ' The stamper and then the reader are closed before the source file is deleted and
                ' the stamped copy is opened.
                stamper.Close()
                reader.Close()
                If System.IO.File.Exists(SayfaYolu) = True Then
                    System.IO.File.Delete(SayfaYolu)
                End If
                BelgeAç(resimliPDF)
            End If
        Else
            ' The unstamped numbered file is opened directly.
            BelgeAç(SayfaYolu)
        End If
        '-------------------------------------- DEMO Aşkısı Bitti --------------------------------------------------
        Me.Cursor = Cursors.Default
    End Sub

End Class
