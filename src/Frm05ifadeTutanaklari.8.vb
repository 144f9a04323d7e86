' Builds a one-page A4 complaint form as a PDF in the application folder with iTextSharp and then
' opens it. YazSikayetFormu first finds a file name it can write to, then lays out one four-column
' PdfPTable: framed label and blank rows, dotted writing lines and signature blocks. It then
' closes the document. When DemoBoolean is False the finished file is read back, and if img.jpg
' exists that image is stamped beneath every page into a second file. The first file is then
' deleted and the second is opened; otherwise the first file is opened directly.
Imports System.Data.OleDb
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.IO
Imports System.Net.Mail
Imports PswNET

Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    Sub YazSikayetFormu()
        ' The wait cursor stays on until the last line, through PDF writing, stamping and opening.
        Me.Cursor = Cursors.WaitCursor

        ' Number appended to the base name; it only grows when the current candidate file cannot
        ' be cleared.
        Dim say As Integer = 0
        Dim dosya_adi As String = "sikayet-form"
        Dim FileName As String

        ' Tries sikayet-form0.pdf, sikayet-form1.pdf and so on. An existing file has the process
        ' from AçıkBelge killed and is then deleted. If any of those steps throws, the next number
        ' is tried; for example, if sikayet-form0.pdf cannot be deleted, the form is written to
        ' sikayet-form1.pdf.
        Do
            FileName = Application.StartupPath & "\" & dosya_adi & say & ".pdf"
            Try
                If System.IO.File.Exists(FileName) = True Then
                    Dim process1 As Process = AçıkBelge(FileName)
                    process1.Kill()
                    System.IO.File.Delete(FileName)
                End If
            Catch ex As Exception
                ' Any exception, whether from AçıkBelge, Kill or Delete, moves on to the next
                ' candidate name rather than failing the method.
                say = say + 1
                Continue Do
            End Try
            ' Reached when the name is free or its old file was removed, so FileName is the path
            ' used below.
            Exit Do
        Loop

        Dim h As Integer = 6

        ' Margins in points are left 30, right 20, top 20, bottom 20.
        Dim belge As Document = New Document(PageSize.A4, 30, 20, 20, 20)
        ' The writer must be bound to the document before Open so that everything added afterwards
        ' goes into this file.
        PdfWriter.GetInstance(belge, New FileStream(FileName.ToString, FileMode.OpenOrCreate))

        ' Tahoma is embedded with Identity-H encoding so Turkish letters such as Ş and İ render.
        ' The font file is read from FontKlasörü.
        Dim bf1 As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        ' In iTextSharp the style argument is 0 normal, 1 bold, 2 italic and 3 bold italic. The
        ' names do not match the sizes: this one is 20 pt, the font_11 ones are 7 pt, and
        ' font_11_sıyahaltıkız2 (1+1=2) is italic, not bold.
        Dim font_16_siyahkalın As Font = New Font(bf1, 20, 1)
        Dim font_09_siyahkalın As Font = New Font(bf1, 9, 1)
        Dim font_08_siyahkalın As Font = New Font(bf1, 8, 1)
        Dim font_11_siyahkalın As Font = New Font(bf1, 7, 1)

        Dim font_08_siyah As Font = New Font(bf1, 8, 0)
        Dim font_08_siyahaltıtır As Font = New Font(bf1, 7, 1 + 2)

        Dim font_11_sıyah0 As Font = New Font(bf1, 7, 0)
        Dim font_11_sıyahaltıkız2 As Font = New Font(bf1, 7, 1 + 1)

        Dim font_06_sıyah0 As Font = New Font(bf1, 6, 0)


        ' Content can only be added to an open document.
        If belge.IsOpen = False Then

            belge.Open()
        End If

        Dim bosluk02 As String

        bosluk02 = ""

        Dim tablotuGUN3 As PdfPTable = New PdfPTable(4)
        tablotuGUN3.SpacingAfter = 2

        ' The table fills the width between the margins. For A4 that is 595 - 30 - 20 = 545 pt, so
        ' each of the four equal columns below is about 136 pt.
        tablotuGUN3.TotalWidth = belge.PageSize.Width - belge.LeftMargin - belge.RightMargin
        tablotuGUN3.LockedWidth = True

        ' Relative widths, so the four columns share the locked total width equally.
        Dim dfsa As Single() = New Single(3) {1, 1, 1, 1}
        tablotuGUN3.SetWidths(dfsa)

        Dim cell As PdfPCell

        ' The title spans all four columns and has no border, so it sits above the framed area.
        cell = New PdfPCell((New Phrase("Ş İ K A Y E T   F O R M U", font_16_siyahkalın)))
        ' In iTextSharp's Element constants 5 is middle vertical alignment, and 0 used below is
        ' left horizontal alignment.
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cell.Colspan = 4
        cell.BorderWidth = 0
        cell.MinimumHeight = 35
        tablotuGUN3.AddCell(cell)

        bosluk02 = "Şikayet Eden :"
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyah)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0
        ' BorderWidth sets all four sides, so it must come before the side overrides. Setting it
        ' afterwards would erase the 2 pt outer frame and leave only the 0.2 pt inner lines.
        cell.BorderWidth = 0.2
        cell.BorderWidthTop = 2
        cell.BorderWidthLeft = 2
        cell.MinimumHeight = 25
        tablotuGUN3.AddCell(cell)

        bosluk02 = ""
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyah)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0
        cell.BorderWidth = 0.2
        cell.BorderWidthTop = 2
        cell.BorderWidthRight = 2
        cell.MinimumHeight = 25
        ' Each label cell (span 1) is followed by a blank answer cell (span 3), so every row
        ' totals the table's four columns and is rendered.
        cell.Colspan = 3
        tablotuGUN3.AddCell(cell)

        bosluk02 = "Şikayet Edilen :"
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyah)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0
        cell.BorderWidth = 0.2
        cell.BorderWidthLeft = 2
        cell.MinimumHeight = 25
        tablotuGUN3.AddCell(cell)

        bosluk02 = ""
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyah)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0
        cell.BorderWidth = 0.2
        cell.BorderWidthRight = 2
        cell.MinimumHeight = 25
        cell.Colspan = 3
        tablotuGUN3.AddCell(cell)

        bosluk02 = "Tanıklar :"
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyah)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0
        cell.BorderWidth = 0.2
        cell.BorderWidthLeft = 2
        cell.MinimumHeight = 45
        cell.Colspan = 1
        tablotuGUN3.AddCell(cell)

        bosluk02 = ""
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyahkalın)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0
        cell.BorderWidth = 0.2
        cell.BorderWidthRight = 2
        cell.MinimumHeight = 45
        cell.Colspan = 3
        tablotuGUN3.AddCell(cell)

        bosluk02 = "Deliller :"
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyah)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0
        cell.BorderWidth = 0.2
        cell.BorderWidthLeft = 2
        cell.MinimumHeight = 45
        cell.Colspan = 1
        tablotuGUN3.AddCell(cell)

        bosluk02 = ""
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyahkalın)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0
        cell.BorderWidth = 0.2
        cell.BorderWidthRight = 2
        cell.MinimumHeight = 45
        cell.Colspan = 3
        tablotuGUN3.AddCell(cell)

        bosluk02 = "Olay Tarihi ve Saati :"
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyah)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0
        cell.BorderWidth = 0.2
        cell.BorderWidthLeft = 2
        cell.MinimumHeight = 25
        cell.Colspan = 1
        tablotuGUN3.AddCell(cell)

        bosluk02 = ""
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyahkalın)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0
        cell.BorderWidth = 0.2
        cell.BorderWidthRight = 2
        cell.MinimumHeight = 25
        cell.Colspan = 3
        tablotuGUN3.AddCell(cell)

        bosluk02 = "Olayın Konusu :"
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyah)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0
        cell.BorderWidth = 0.2
        cell.BorderWidthLeft = 2
        cell.MinimumHeight = 45
        cell.Colspan = 1
        tablotuGUN3.AddCell(cell)

        bosluk02 = ""
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyahkalın)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0
        cell.BorderWidth = 0.2
        cell.BorderWidthRight = 2
        cell.MinimumHeight = 45
        cell.Colspan = 3
        tablotuGUN3.AddCell(cell)

        ' Top vertical alignment (4). The top, left and right borders open the second framed box,
        ' which the dotted lines and signature row below close.
        bosluk02 = "OLAYIN AÇIKLAMASI:"
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyahkalın)))
        cell.VerticalAlignment = 4
        cell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        cell.BorderWidth = 0
        cell.BorderWidthLeft = 2
        cell.BorderWidthTop = 2
        cell.BorderWidthRight = 2
        cell.MinimumHeight = 14
        cell.Colspan = 4
        tablotuGUN3.AddCell(cell)

        ' Five full-width dotted writing lines of 210 dots each. Only their side borders are
        ' drawn, so they read as lines inside the box.
        For i As Integer = 1 To 5
            bosluk02 = StrDup(210, ".")
            cell = New PdfPCell((New Phrase(bosluk02, font_08_siyah)))
            cell.VerticalAlignment = 5
            cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            cell.BorderWidth = 0
            cell.MinimumHeight = 14
            cell.BorderWidthLeft = 2
            cell.BorderWidthRight = 2
            cell.Colspan = 4
            tablotuGUN3.AddCell(cell)
        Next
        ' Bottom row of the box: a span-3 blank cell plus the span-1 signature cell, both carrying
        ' the 2 pt bottom border that closes the frame.
        bosluk02 = ""
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyah)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0
        cell.BorderWidth = 0
        cell.MinimumHeight = 45
        cell.BorderWidthLeft = 2
        cell.BorderWidthBottom = 2
        cell.Colspan = 3
        tablotuGUN3.AddCell(cell)

        ' vbNewLine puts the caption under the dotted signature line inside one cell.
        bosluk02 = ".............................." & vbNewLine & "Şikayetçi Ad Soyad / İmza"
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyah)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cell.BorderWidth = 0
        cell.BorderWidthBottom = 2
        cell.BorderWidthRight = 2
        cell.MinimumHeight = 45
        cell.Colspan = 1
        tablotuGUN3.AddCell(cell)

        ' A borderless full-width spacer row that separates one framed box from the next.
        bosluk02 = ""
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyahkalın)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0
        cell.BorderWidth = 0
        cell.Colspan = 4
        cell.MinimumHeight = 10
        tablotuGUN3.AddCell(cell)

        ' The box heading is built from dsp_Modül.KurulAdı, so its text changes with that value.
        bosluk02 = "" & dsp_Modül.KurulAdı & " Kurulu / Rehberlik Servisi"
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyahkalın)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cell.BorderWidth = 0
        cell.BorderWidthRight = 2
        cell.BorderWidthLeft = 2
        cell.BorderWidthTop = 2
        cell.MinimumHeight = 25
        cell.Colspan = 4
        tablotuGUN3.AddCell(cell)

        bosluk02 = "           Gerekli araştırmanın yapılmasını sonuçtan bilgi verilmesini önemle rica ederim."
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyah)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0
        cell.BorderWidth = 0
        cell.BorderWidthRight = 2
        cell.BorderWidthLeft = 2
        cell.MinimumHeight = 25
        cell.Colspan = 4
        tablotuGUN3.AddCell(cell)

        ' Left three columns of this box's closing row; with the principal signature cell they
        ' complete four columns and draw the bottom border.
        bosluk02 = ""
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyahkalın)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0

        cell.BorderWidth = 0
        cell.MinimumHeight = 25
        cell.BorderWidthBottom = 2
        cell.BorderWidthLeft = 2
        cell.Colspan = 3
        tablotuGUN3.AddCell(cell)

        bosluk02 = ".............................." & vbNewLine & "Okul Müdürü"
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyah)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cell.BorderWidth = 0
        cell.BorderWidthBottom = 2
        cell.BorderWidthRight = 2
        cell.MinimumHeight = 45
        cell.Colspan = 1
        tablotuGUN3.AddCell(cell)

        bosluk02 = ""
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyah)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0
        cell.BorderWidth = 0
        cell.Colspan = 4
        cell.MinimumHeight = 10

        tablotuGUN3.AddCell(cell)

        ' Opens the third framed box with a top border, following the same pattern as the previous
        ' box.
        bosluk02 = "REHBERLİK SERVİSİNİN GÖRÜŞ VE ÖNERİSİ"
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyahkalın)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cell.BorderWidth = 0
        cell.BorderWidthRight = 2
        cell.BorderWidthLeft = 2
        cell.BorderWidthTop = 2
        cell.MinimumHeight = 15
        cell.Colspan = 4
        tablotuGUN3.AddCell(cell)

        ' Thirteen dotted lines at 18 pt minimum height give this box the most writing space on
        ' the page.
        For i As Integer = 1 To 13
            bosluk02 = StrDup(210, ".")
            cell = New PdfPCell((New Phrase(bosluk02, font_08_siyah)))
            cell.VerticalAlignment = 5
            cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            cell.BorderWidth = 0
            cell.BorderWidthRight = 2
            cell.BorderWidthLeft = 2
            cell.MinimumHeight = 18
            cell.Colspan = 4
            tablotuGUN3.AddCell(cell)
        Next

        ' Closing row of the third box: a span-3 blank cell and a span-1 signature cell, both with
        ' bottom borders.
        bosluk02 = ""
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyahkalın)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0
        cell.BorderWidth = 0
        cell.BorderWidthLeft = 2
        cell.BorderWidthBottom = 2
        cell.MinimumHeight = 15
        cell.Colspan = 3
        tablotuGUN3.AddCell(cell)

        bosluk02 = ".............................." & vbNewLine & "Rehberlik Servisi"
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyah)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        cell.BorderWidth = 0
        cell.BorderWidthRight = 2
        cell.BorderWidthBottom = 2
        cell.MinimumHeight = 35
        cell.Colspan = 1
        tablotuGUN3.AddCell(cell)
        ' A borderless footnote in the 7 pt bold italic font (style 1+2) placed below the last
        ' box.
        bosluk02 = "         NOT: Her olayın sonucu okul müdürüne bildirilir."
        cell = New PdfPCell((New Phrase(bosluk02, font_08_siyahaltıtır)))
        cell.VerticalAlignment = 5
        cell.HorizontalAlignment = 0
        cell.BorderWidth = 0
        cell.MinimumHeight = 10
        cell.Colspan = 4
        tablotuGUN3.AddCell(cell)

        ' The table is added once, after all its cells, so the whole layout goes onto the page
        ' together.
        belge.Add(tablotuGUN3)

        belge.NewPage()
        ' Closing the document finishes the file on disk; PdfReader below depends on that to read
        ' it back.
        belge.Close()
        ' Only when DemoBoolean is False is the output rewritten with an image under its content;
        ' otherwise the plain file is opened.
        If DemoBoolean = False Then
            'PARMAK İZİ-fotoğraf----------------------------------------
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing

            Dim img As Image = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim pSize As Rectangle = Nothing
            Dim w As Single
            Dim h2 As Single

            Dim s_ As Integer = 0
            ' img.jpg in the application folder is the image to stamp, and the stamped result
            ' always goes to DİSİPLİNdemorapor.pdf there.
            Dim buyuk_dosya_adi As String = Application.StartupPath & "\img.jpg"
            Dim dosya_demo As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"
            reader = New PdfReader(FileName)
            ' Page 1's size is used to place the image on every page. Here all pages are A4, since
            ' the document was created that way.
            pSize = reader.GetPageSizeWithRotation(1)
            ' FileMode.Create overwrites any earlier DİSİPLİNdemorapor.pdf.
            stamper = New PdfStamper(reader, New FileStream(dosya_demo, FileMode.Create))
            If File.Exists(buyuk_dosya_adi) = False Then
                ' Without img.jpg the user gets a critical warning and the generated form is
                ' deleted, so nothing is opened.
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If File.Exists(FileName) = True Then
                    File.Delete(FileName)
                End If
            Else
                img = Image.GetInstance(buyuk_dosya_adi)
                ' Only an image too big in either direction is shrunk, keeping its aspect ratio.
                ' For example, an 800x600 image on a 595x842 page scales by min(595/800, 842/600)
                ' ≈ 0.744 to 595x446.25, giving w = 0 and h2 = (842 - 446.25) / 2 ≈ 197.9.
                If img.Width > pSize.Width OrElse img.Height > pSize.Height Then
                    img.ScaleToFit(pSize.Width, pSize.Height)
                    w = (pSize.Width - img.ScaledWidth) / 2
                    h2 = (pSize.Height - img.ScaledHeight) / 2
                Else
                    ' A smaller image keeps its size and is centred by half the leftover space on
                    ' each axis.
                    w = (pSize.Width - img.Width) / 2
                    h2 = (pSize.Height - img.Height) / 2
                End If
                ' Absolute coordinates are measured from the page's lower-left corner.
                img.SetAbsolutePosition(w, h2)


                s_ = reader.NumberOfPages
                For i As Integer = 1 To s_
                    ' Under-content is drawn beneath the existing page content, so the table text
                    ' stays on top of the image.
                    cb = stamper.GetUnderContent(i)
                    cb.AddImage(img)
                Next
                ' Closing the stamper writes the complete output file; the reader is closed after
                ' it because the stamper reads pages from it.
                stamper.Close()
                reader.Close()
                'PARMAK İZİ-fotoğraf--------bitiş--------------------------------
                If File.Exists(FileName) = True Then
                    ' The unstamped form is removed so that only the stamped copy remains.
                    File.Delete(FileName)
                End If
                ' Opens the stamped copy instead of the original file name.
                BelgeAç(dosya_demo)
            End If
        Else
            ' With DemoBoolean True the form written above is opened as is.
            BelgeAç(FileName)
        End If

        ' Restores the normal cursor after the document has been handed to BelgeAç or the warning
        ' has been shown.
        Me.Cursor = Cursors.Default
    End Sub

End Class
