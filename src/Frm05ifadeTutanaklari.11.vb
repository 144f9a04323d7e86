' Builds a printable blank form as a PDF with iTextSharp and opens it for the user.
' YazVeliGörüsmeFormu picks a free numbered file name beside the executable, killing any viewer
' process that holds an older copy. It then lays out a two-column table of labels and dotted
' writing lines, followed by a three-column signature grid. Depending on
' Module_Pasword.DemoBoolean, the finished file is either opened as is, or copied with an image
' placed under every page and that copy opened instead. Button2's handler branches on the same
' flag, showing Frm17Hakkinda in one case and calling another form-writing method in the other.
Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the form, then shows it. The wait cursor set first is put back at the very end, after
    ''' every branch of the flag check.
    ''' </summary>
    Sub YazVeliGörüsmeFormu()
        Me.Cursor = Cursors.WaitCursor
        Dim DosyaAdNo As Integer = 0
        Dim DosyaAd As String = "veli-görüsme-form"
        Dim Yol As String
' The candidate path is StartupPath\veli-görüsme-form{N}.pdf, with N starting at 0. The label te
' lets the Catch block come back here with the next N.
te:     Yol = Application.StartupPath & "\" & DosyaAd & DosyaAdNo & ".pdf"
        Try
            ' An existing file is treated as one a viewer may still hold open. AçıkBelge supplies
            ' that process, which is killed so the file can then be deleted and written again.
            If System.IO.File.Exists(Yol) = True Then
                Dim Proses As Process = AçıkBelge(Yol)
                Proses.Kill()
                System.IO.File.Delete(Yol)
            End If

        Catch ex As Exception
            ' Any exception while finding, killing or deleting moves on to the next name. A stuck
            ' veli-görüsme-form0.pdf leads to ...form1.pdf, then ...form2.pdf, until a name is
            ' either absent or cleared without error.
            DosyaAdNo += 1
            GoTo te
        End Try
        Dim sutun As Integer = 6
        ' A4 page with a 30 pt left margin and 20 pt on the right, top and bottom. These margins
        ' feed the locked table widths below.
        Dim doc As New iTextSharp.text.Document(iTextSharp.text.PageSize.A4, 30, 20, 20, 20)
        Dim writer As iTextSharp.text.pdf.PdfWriter
        ' OpenOrCreate is enough here because the path was just found absent or deleted. The
        ' writer must be attached before doc.Open, or nothing is recorded to the stream.
        writer = iTextSharp.text.pdf.PdfWriter.GetInstance(doc, New System.IO.FileStream(Yol.ToString, IO.FileMode.OpenOrCreate))
        ' Tahoma is embedded with Identity-H encoding so that Turkish letters such as İ, Ş and Ğ
        ' in the labels render. CreateFont fails if tahoma.ttf is not in FontKlasörü.
        Dim temelfont As iTextSharp.text.pdf.BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, iTextSharp.text.pdf.BaseFont.EMBEDDED)
        Dim font20 As New iTextSharp.text.Font(temelfont, 20, iTextSharp.text.Font.BOLD)
        Dim font9 As New iTextSharp.text.Font(temelfont, 9, iTextSharp.text.Font.BOLD)
        Dim font8 As New iTextSharp.text.Font(temelfont, 8, iTextSharp.text.Font.BOLD)
        Dim font7 As New iTextSharp.text.Font(temelfont, 7, iTextSharp.text.Font.BOLD)
        Dim font8normal As New iTextSharp.text.Font(temelfont, 8, iTextSharp.text.Font.NORMAL)
        Dim font7bold_italik As New iTextSharp.text.Font(temelfont, 7, iTextSharp.text.Font.BOLDITALIC)
        Dim font7Normal As New iTextSharp.text.Font(temelfont, 7, iTextSharp.text.Font.NORMAL)
        Dim font7italik As New iTextSharp.text.Font(temelfont, 7, iTextSharp.text.Font.ITALIC)
        Dim font6Normal As New iTextSharp.text.Font(temelfont, 6, iTextSharp.text.Font.NORMAL)
        ' Opening is guarded so that a document already opened is not opened a second time. Cells
        ' can only be added after this point.
        If doc.IsOpen = False Then
            doc.Open()
        End If
        Dim yazilacak As String
        yazilacak = ""
        ' 120 dots fill the right-hand column beside a label. sutun is raised to 222 later for the
        ' lines that span both columns.
        sutun = 120
        Dim mainTablo As New iTextSharp.text.pdf.PdfPTable(2)
        mainTablo.SpacingAfter = 2
        ' The width is locked to the printable area: 595 − 30 − 20 = 545 pt. With the 1:3 relative
        ' widths, the label column gets 136.25 pt and the fill column gets 408.75 pt.
        mainTablo.TotalWidth = doc.PageSize.Width - doc.LeftMargin() - doc.RightMargin()
        mainTablo.LockedWidth = True
        Dim relativeWidths() As Single = {1.0F, 3.0F}
        mainTablo.SetWidths(relativeWidths)
        ' The borderless title takes a whole row, because Colspan 2 covers both columns.
        Dim hucre As New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase("V E L İ    G Ö R Ü Ş M E    F O R M U", font20))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_CENTER
        hucre.Colspan = 2
        hucre.BorderWidth = 0
        hucre.MinimumHeight = 35
        mainTablo.AddCell(hucre)
        yazilacak = "Hakkında Görüşme Yapılan Öğrencinin: "
        ' Colspan 2 again gives this heading a row of its own. From here on, each single-column
        ' label must be followed by exactly one partner cell, or every later row shifts by one
        ' column.
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0
        hucre.MinimumHeight = 25
        hucre.Colspan = 2
        mainTablo.AddCell(hucre)
        yazilacak = "Adı ve Soyadı		: "
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.MinimumHeight = 25
        hucre.BorderWidth = 0
        mainTablo.AddCell(hucre)
        ' Dotted line for the name, in normal weight, paired with the label in the previous cell.
        yazilacak = StrDup(sutun, ".")
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8normal))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.MinimumHeight = 25
        hucre.BorderWidth = 0
        mainTablo.AddCell(hucre)
        yazilacak = "Sınıfı ve Numarası	: "
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.MinimumHeight = 25
        hucre.BorderWidth = 0
        mainTablo.AddCell(hucre)
        yazilacak = StrDup(sutun, ".")
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8normal))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.MinimumHeight = 25
        hucre.BorderWidth = 0
        mainTablo.AddCell(hucre)
        yazilacak = "Görüşmenin Konusu : "
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0
        mainTablo.AddCell(hucre)
        ' Each section heading is paired with an empty cell. This closes its row so that the
        ' full-width writing lines start on a fresh row.
        yazilacak = ""
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8normal))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0
        mainTablo.AddCell(hucre)

        ' 222 dots in 8 pt text fill the full 545 pt width used by the Colspan 2 lines below.
        sutun = 222
        ' Four full-width lines for the topic section. Each is at least 18 pt high, giving room to
        ' write by hand.
        For basamak As Integer = 1 To 4
            yazilacak = StrDup(sutun, ".")
            hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8normal))
            hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
            hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
            hucre.BorderWidth = 0
            hucre.MinimumHeight = 18
            hucre.Colspan = 2
            mainTablo.AddCell(hucre)
        Next

        yazilacak = "Görüşmenin İçeriği : "
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0
        mainTablo.AddCell(hucre)
        yazilacak = ""
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0
        mainTablo.AddCell(hucre)

        ' Eight writing lines for the content section, built the same way as the topic lines.
        For basamak As Integer = 1 To 8
            yazilacak = StrDup(sutun, ".")
            hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8normal))
            hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
            hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
            hucre.BorderWidth = 0
            hucre.MinimumHeight = 18
            hucre.Colspan = 2
            mainTablo.AddCell(hucre)
        Next

        yazilacak = "Velinin Görüşü : "
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0
        mainTablo.AddCell(hucre)
        yazilacak = ""
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0
        mainTablo.AddCell(hucre)

        ' Nine writing lines for the parent's view. These use the bold font8, while the other line
        ' loops use font8normal.
        For basamak As Integer = 1 To 9
            yazilacak = StrDup(sutun, ".")
            hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
            hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
            hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
            hucre.BorderWidth = 0
            hucre.MinimumHeight = 18
            hucre.Colspan = 2
            mainTablo.AddCell(hucre)
        Next

        yazilacak = "Sonuç ve Öneriler : "
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0
        mainTablo.AddCell(hucre)
        yazilacak = ""
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0
        mainTablo.AddCell(hucre)

        ' Eight writing lines for results and suggestions. These end the first table.
        For basamak As Integer = 1 To 8
            yazilacak = StrDup(sutun, ".")
            hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8normal))
            hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
            hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
            hucre.BorderWidth = 0
            hucre.MinimumHeight = 18
            hucre.Colspan = 2
            mainTablo.AddCell(hucre)
        Next

        ' Adding the first table before building the second keeps the dotted sections above the
        ' signature grid on the page.
        doc.Add(mainTablo)
        '*************************************************************DİĞER TABLO********************************************************************
        Dim mainTablo1 As New iTextSharp.text.pdf.PdfPTable(3)
        ' The 5 pt gap separates the signature grid from the last dotted line.
        mainTablo1.SpacingBefore = 5
        mainTablo1.SpacingAfter = 2
        mainTablo1.TotalWidth = doc.PageSize.Width - doc.LeftMargin() - doc.RightMargin()
        mainTablo1.LockedWidth = True
        ' The ratio 1:3:3 splits 545 pt into about 77.9, 233.6 and 233.6 pt. The two wide columns
        ' are the boxes for the two signing parties.
        Dim diklikler() As Single = {1, 3, 3}
        mainTablo1.SetWidths(diklikler)
        ' The 15 cells that follow form five rows of three. The first row is an empty corner and
        ' the two party headings. Each of the other four rows is a label followed by two empty
        ' boxes. A row left short of three cells would not be drawn.
        yazilacak = ""
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8normal))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        ' A 0.2 pt border on every cell draws a thin grid, unlike the borderless first table.
        hucre.BorderWidth = 0.2
        mainTablo1.AddCell(hucre)
        yazilacak = "Öğrenci Velisi"
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_CENTER
        hucre.BorderWidth = 0.2
        hucre.MinimumHeight = 20
        mainTablo1.AddCell(hucre)
        yazilacak = "Görüşmeyi Yapan Öğretmen"
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_CENTER
        hucre.BorderWidth = 0.2
        hucre.MinimumHeight = 20
        mainTablo1.AddCell(hucre)
        yazilacak = "İmza :"
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0.2
        hucre.MinimumHeight = 20

        mainTablo1.AddCell(hucre)
        yazilacak = ""
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8normal))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0.2
        mainTablo1.AddCell(hucre)
        yazilacak = ""
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8normal))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0.2
        mainTablo1.AddCell(hucre)
        yazilacak = "Adı ve Soyadı :"
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0.2
        hucre.MinimumHeight = 20
        mainTablo1.AddCell(hucre)
        yazilacak = ""
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0.2
        mainTablo1.AddCell(hucre)
        yazilacak = ""
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0.2
        mainTablo1.AddCell(hucre)
        yazilacak = "T.C. Kimlik No :"
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0.2
        hucre.MinimumHeight = 20
        mainTablo1.AddCell(hucre)
        yazilacak = ""
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0.2
        mainTablo1.AddCell(hucre)
        yazilacak = ""
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0.2
        mainTablo1.AddCell(hucre)
        yazilacak = "Telefon No  :"
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0.2
        hucre.MinimumHeight = 20
        mainTablo1.AddCell(hucre)
        yazilacak = ""
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0.2
        mainTablo1.AddCell(hucre)
        yazilacak = ""
        hucre = New iTextSharp.text.pdf.PdfPCell(New iTextSharp.text.Phrase(yazilacak, font8))
        hucre.VerticalAlignment() = iTextSharp.text.Element.ALIGN_BOTTOM
        hucre.HorizontalAlignment() = iTextSharp.text.Element.ALIGN_LEFT
        hucre.BorderWidth = 0.2
        mainTablo1.AddCell(hucre)
        doc.Add(mainTablo1)
        ' Closing finishes the file on disk, so PdfReader can read it back below.
        doc.Close()
        ' When the flag is False, the generated file is not shown directly. It is re-read and
        ' copied with an image added, or deleted if the image file is absent.
        If Module_Pasword.DemoBoolean = False Then
            Dim pdfReader As iTextSharp.text.pdf.PdfReader = Nothing
            Dim pdfStamper As iTextSharp.text.pdf.PdfStamper = Nothing
            Dim img As iTextSharp.text.Image = Nothing
            Dim cb As iTextSharp.text.pdf.PdfContentByte = Nothing
            Dim rect As iTextSharp.text.Rectangle = Nothing
            Dim moveX, moveY As Single
            Dim sayi As Integer = 0
            ' Despite its name, pdfYolu holds the path of a JPEG image, not a PDF.
            Dim pdfYolu As String = Application.StartupPath & "\img.jpg"
            Dim kayitrapor = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"
            ' The page size comes from page 1 and is reused for every page. Every page of this
            ' document is A4, so one rectangle fits all.
            pdfReader = New iTextSharp.text.pdf.PdfReader(Yol)
            rect = pdfReader.GetPageSizeWithRotation(1)
            ' The stamper writes to the separate file kayitrapor, because the reader is still
            ' using Yol as its input.
            pdfStamper = New iTextSharp.text.pdf.PdfStamper(pdfReader, New System.IO.FileStream(kayitrapor, IO.FileMode.Create))
            ' If the image is missing, a warning is shown and the generated form is deleted.
            ' Nothing is opened in this case.
            If IO.File.Exists(pdfYolu) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If IO.File.Exists(Yol) Then
                    IO.File.Delete(Yol)
                End If
            Else
                img = iTextSharp.text.Image.GetInstance(pdfYolu)
                ' Larger images are shrunk with their aspect ratio kept, then centred. For
                ' example, an 800×600 image on a 595×842 page scales to 595×446.25, giving moveX 0
                ' and moveY (842 − 446.25) / 2 = 197.875.
                If (img.Width > rect.Width) OrElse (img.Height > rect.Height) Then
                    img.ScaleToFit(rect.Width, rect.Height)
                    moveX = (rect.Width - img.ScaledWidth) / 2
                    moveY = (rect.Height - img.ScaledHeight) / 2
                Else
                    moveX = (rect.Width - img.Width) / 2
                    moveY = (rect.Height - img.Height) / 2
                End If
                ' The position is set once, so the same placement is used on every page.
                img.SetAbsolutePosition(moveX, moveY)
                sayi = pdfReader.NumberOfPages
                For i As Integer = 1 To sayi
                    ' Under-content puts the image beneath the form's text and lines, so the table
                    ' stays readable on top of it.
                    cb = pdfStamper.GetUnderContent(i)
                    cb.AddImage(img)
                Next
                ' Closing the stamper completes kayitrapor before it is opened. Yol is then
                ' deleted, so only the stamped copy stays on disk.
                pdfStamper.Close()
                pdfReader.Close()
                If IO.File.Exists(Yol) Then
                    IO.File.Delete(Yol)
                End If
                BelgeAç(kayitrapor)
            End If
        Else
            ' With the flag True, no image step runs, and the freshly written numbered file is
            ' opened directly.
            BelgeAç(Yol)
        End If
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Branches on the same flag as the PDF step. False shows Frm17Hakkinda modally, while True
    ''' calls YazRehberÖgretmenGörüsFormu rather than YazVeliGörüsmeFormu.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If Module_Pasword.DemoBoolean = False Then
            Dim frm As New Frm17Hakkinda
            frm.ShowDialog()
        Else
            YazRehberÖgretmenGörüsFormu()
        End If
    End Sub

End Class
