' Builds printable PDF forms from the student grid: a statement form and a defence form, with one
' A4 page for each ticked row. Each page holds a title, the student's identity, the recorded
' incident text, instructions and ruled lines for handwriting. Both methods run the same sequence:
' check the ticked rows, find a free output file name in the application folder, build one
' iTextSharp table per student and close the document. They then either open the file or, when
' DemoBoolean is False, stamp img.jpg beneath every page into a separate file and open that. They
' overwrite the form fields ÖgrenciSınıfNo, OlaydakiDurumu and ifadeMetni for each row, and read
' board names from dsp_Modül and the date from TxtTarih.
Imports System.Drawing.Printing
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Data.OleDb

Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Produces the statement form. Grid column 1 is read as the tick box and column 7 as the
    ''' incident text, while columns 2 to 4 build the identity line. It returns without output when
    ''' no row is ticked or when a ticked row has no text.
    ''' </summary>
    Sub Yazifade()
        Dim seçiliVar As Boolean = False
        ' Every row is checked before any file work, so one ticked row with empty text stops the
        ' whole run with a message and nothing is written. Appending "" turns a Nothing cell value
        ' into an empty string, so blank cells and never-filled cells fail the same way.
        For kntrl = 0 To GridÖgrenci.Rows.Count - 1
            If GridÖgrenci.Rows(kntrl).Cells(1).Value = True Then seçiliVar = True
            If GridÖgrenci.Rows(kntrl).Cells(1).Value = True And GridÖgrenci.Rows(kntrl).Cells(7).Value & "" = "" Then
                MsgBox("Öğrenciye çift tıklatarak İfade metnini girip kaydeniz.", MsgBoxStyle.Critical, "UYARI")
                Exit Sub
            End If
        Next
        ' Reached with no message when the grid holds no ticked row.
        If Not seçiliVar Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim sıra As Integer = 0
        Dim Der As String = "ifade-tutanagi"
        Dim dosyaAdı As String
        ' Finds a usable file name, starting with ifade-tutanagi0.pdf. An existing file is opened
        ' with its associated program, that process is killed and the file is deleted. Any
        ' exception along that path, such as a locked file or no process being returned, moves on
        ' to the next suffix, e.g. ifade-tutanagi1.pdf. The loop ends at the first name that
        ' either does not exist or was deleted.
        Do
            dosyaAdı = Application.StartupPath & "\" & Der & sıra & ".pdf"
            Try
                If (File.Exists(dosyaAdı)) Then
                    Dim tmp As Process = Process.Start(dosyaAdı)
                    tmp.Kill()
                    File.Delete(dosyaAdı)
                End If
            Catch ex As Exception
                sıra = sıra + 1
                Continue Do
            End Try
            Exit Do
        Loop

        ' A4 with a left margin of 30 points and right, top and bottom margins of 20. A4 is 595
        ' points wide, so the tables below get 595 - 30 - 20 = 545 points.
        Dim doc As New Document(PageSize.A4, 30.0F, 20.0F, 20.0F, 20.0F)
        ' PdfWriter nesnesi oluştur ve dokumanı dosyaya yönlendir 
        Dim pdfYaz As PdfWriter = PdfWriter.GetInstance(doc, New FileStream(dosyaAdı.ToString(), FileMode.OpenOrCreate))
        ' The font is loaded from a fixed Windows fonts path. IDENTITY_H encoding with embedding
        ' lets Turkish letters such as ı, ş and ğ print in any viewer. CreateFont throws if the
        ' file is absent.
        Dim BF As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim ft As New Font(BF, 20, iTextSharp.text.Font.BOLD)
        Dim ft1 As New Font(BF, 9, iTextSharp.text.Font.BOLD)
        Dim ft3 As New Font(BF, 8, iTextSharp.text.Font.BOLD)
        Dim ft4 As New Font(BF, 7, iTextSharp.text.Font.BOLD)
        Dim ft5 As New Font(BF, 8, iTextSharp.text.Font.NORMAL)
        Dim ft6 As New Font(BF, 7, iTextSharp.text.Font.NORMAL)
        Dim ft7 As New Font(BF, 7, iTextSharp.text.Font.ITALIC)
        Dim ft8 As New Font(BF, 6, iTextSharp.text.Font.NORMAL)
        ' The document must be opened before any Add call.
        If Not doc.IsOpen Then doc.Open()
        With GridÖgrenci
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    ÖgrenciSınıfNo = .Rows(i).Cells(2).Value & " (" & .Rows(i).Cells(3).Value & "-" & .Rows(i).Cells(4).Value & ")"
                    OlaydakiDurumu = .Rows(i).Cells(5).Value
                    ifadeMetni = .Rows(i).Cells(7).Value
                    Dim metin As String = ""
                    ' Three equal columns of about 181.7 points each across the 545-point width.
                    ' Cells fill rows left to right, so each group of cells below must add up to a
                    ' colspan of 3, or the last row stays incomplete.
                    Dim tablo0 As New PdfPTable(3)
                    tablo0.SpacingAfter = 2
                    tablo0.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                    tablo0.LockedWidth = True
                    Dim widths0 As Single() = {1.0F, 1.0F, 1.0F}
                    tablo0.SetWidths(widths0)
                    Dim hucre0 As New PdfPCell(New Phrase("İFADE TUTANAĞI", ft))
                    hucre0.VerticalAlignment = Element.ALIGN_MIDDLE
                    hucre0.HorizontalAlignment = Element.ALIGN_CENTER
                    hucre0.Colspan = 3
                    hucre0.BorderWidth = 0
                    hucre0.MinimumHeight = 35
                    tablo0.AddCell(hucre0)

                    ' A one-column label followed by a two-column value cell makes up the identity
                    ' row.
                    hucre0 = New PdfPCell(New Phrase("Öğrencinin adı soyadı / sınıfı - numarası :", ft5))
                    hucre0.VerticalAlignment = Element.ALIGN_MIDDLE
                    hucre0.HorizontalAlignment = Element.ALIGN_LEFT
                    hucre0.BorderWidth = 0
                    hucre0.MinimumHeight = 22
                    tablo0.AddCell(hucre0)
                    metin = ÖgrenciSınıfNo
                    hucre0 = New PdfPCell(New Phrase(metin, ft3))
                    hucre0.VerticalAlignment = Element.ALIGN_MIDDLE
                    hucre0.HorizontalAlignment = Element.ALIGN_LEFT
                    hucre0.BorderWidth = 0
                    hucre0.Colspan = 2
                    tablo0.AddCell(hucre0)

                    metin = ifadeMetni
                    ' The incident text sits below an "OLAY:" heading on its own line. The minimum
                    ' height of 85 reserves room, and longer text makes the cell taller.
                    hucre0 = New PdfPCell(New Phrase("OLAY: " & vbCrLf & metin, ft5))
                    hucre0.VerticalAlignment = Element.ALIGN_BOTTOM
                    hucre0.HorizontalAlignment = Element.ALIGN_LEFT
                    hucre0.BorderWidth = 0
                    hucre0.Colspan = 3
                    hucre0.MinimumHeight = 85
                    tablo0.AddCell(hucre0)

                    ' The instruction cell (2 columns) and the date/chair cell (1 column) form one
                    ' row. Both carry a 2-point bottom border, so a heavy rule separates the
                    ' header from the writing area.
                    metin = "İfadenizi yazmaya buradan başlayınız. Ön sayfa yetmez ise arka sayfaya geçiniz."
                    metin = metin & vbCrLf & "İfadenizin sonuna -BU İFADE BANA AİTTİR- yazıp, adınızı ve soyadınızı yazarak imzalayınız."
                    hucre0 = New PdfPCell(New Phrase(metin, ft7))
                    hucre0.VerticalAlignment = Element.ALIGN_MIDDLE
                    hucre0.HorizontalAlignment = Element.ALIGN_LEFT
                    hucre0.BorderWidth = 0
                    hucre0.MinimumHeight = 45
                    hucre0.BorderWidthBottom = 2
                    hucre0.Colspan = 2
                    tablo0.AddCell(hucre0)

                    ' Converting the Date to a string gives only the date part because its time is
                    ' midnight. The chair's name and the board title follow on separate lines.
                    metin = TxtTarih.Value.Date
                    metin = metin & vbCrLf & dsp_Modül.KurulBaşkanı
                    metin = metin & vbCrLf & dsp_Modül.KurulAdı & " Kurulu Başkanı"
                    hucre0 = New PdfPCell(New Phrase(metin, ft3))
                    hucre0.VerticalAlignment = Element.ALIGN_BOTTOM
                    hucre0.HorizontalAlignment = Element.ALIGN_CENTER
                    hucre0.BorderWidth = 0
                    hucre0.BorderWidthBottom = 2
                    tablo0.AddCell(hucre0)

                    ' Adds 38 ruled writing lines, each a full-width cell 16 points high with a
                    ' hairline bottom border. Worked height: 35 + 22 + 85 + 45 + 38 × 16 = 795
                    ' points, against 842 - 20 - 20 = 802 available. The form therefore fits on
                    ' one page while the incident text and names stay within their minimum
                    ' heights; taller content pushes the last lines onto a following page.
                    For count = 1 To 38
                        metin = ""
                        hucre0 = New PdfPCell(New Phrase(metin, ft6))
                        hucre0.VerticalAlignment = Element.ALIGN_TOP
                        hucre0.HorizontalAlignment = Element.ALIGN_LEFT
                        hucre0.BorderWidth = 0
                        hucre0.MinimumHeight = 16
                        hucre0.BorderWidthBottom = 0.1
                        hucre0.Colspan = 3
                        tablo0.AddCell(hucre0)
                    Next
                    doc.Add(tablo0)
                    ' Starts each student on a fresh page. iText ignores a new-page request while
                    ' the current page is still empty, so the final call adds no blank page.
                    doc.NewPage()
                End If
            Next
        End With
        ' At least one row was ticked, so a page was added; iTextSharp raises an error on Close when
        ' the document has no pages.
        doc.Close()

        ' When DemoBoolean is False, the closed file is read back and stamped; otherwise the Else
        ' branch opens it unchanged.
        If DemoBoolean = False Then
            Dim pdfOku As PdfReader = Nothing
            Dim pdfİmza As PdfStamper = Nothing
            Dim img As iTextSharp.text.Image = Nothing
            Dim ContentByte As PdfContentByte = Nothing
            Dim RectangleM As Rectangle = Nothing
            Dim DönenDeğer As Single
            Dim DönenDeğer2 As Single
            Dim sayfasayisi As Integer = 0
            Dim imgYol As String = Application.StartupPath & "\img.jpg"
            Dim demoyol As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"
            ' The page 1 size, with rotation, is used to center the image on every page; this
            ' works because all pages here are A4.
            pdfOku = New PdfReader(dosyaAdı)
            RectangleM = pdfOku.GetPageSizeWithRotation(1)
            ' FileMode.Create overwrites any earlier DİSİPLİNdemorapor.pdf, and both methods write
            ' their stamped output under this same name.
            pdfİmza = New PdfStamper(pdfOku, New FileStream(demoyol, FileMode.Create))
            ' If img.jpg is missing, a message is shown, the generated file is deleted and nothing
            ' is opened.
            If (Not File.Exists(imgYol)) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If (File.Exists(dosyaAdı)) Then File.Delete(dosyaAdı)
            Else
                img = iTextSharp.text.Image.GetInstance(imgYol)
                ' The image is scaled only if it is larger than the page in either dimension, and
                ' ScaleToFit keeps its aspect ratio. Example: a 1000 × 500 image on a 595 × 842
                ' page scales by 0.595 to 595 × 297.5, giving x = 0 and y = (842 - 297.5) / 2 =
                ' 272.25. A smaller image keeps its size and is centered the same way from its
                ' unscaled width and height.
                If img.Width > RectangleM.Width OrElse img.Height > RectangleM.Height Then
                    img.ScaleToFit(RectangleM.Width, RectangleM.Height)
                    DönenDeğer = (RectangleM.Width - img.ScaledWidth) / 2
                    DönenDeğer2 = (RectangleM.Height - img.ScaledHeight) / 2

                Else
                    DönenDeğer = (RectangleM.Width - img.Width) / 2
                    DönenDeğer2 = (RectangleM.Height - img.Height) / 2
                End If
                img.SetAbsolutePosition(DönenDeğer, DönenDeğer2)
                sayfasayisi = pdfOku.NumberOfPages
                For i = 1 To sayfasayisi
                    ' Under-content draws the image beneath the existing text, so the form stays
                    ' readable on top of it. PdfReader page numbers start at 1.
                    ContentByte = pdfİmza.GetUnderContent(i)
                    ContentByte.AddImage(img)
                Next
                ' Closing the stamper writes out the stamped file. The source file is deleted only
                ' after the reader has also released it, and the stamped copy is then opened.
                pdfİmza.Close()
                pdfOku.Close()
                If (File.Exists(dosyaAdı)) Then File.Delete(dosyaAdı)
                Process.Start(demoyol)
            End If
        Else
            Process.Start(dosyaAdı)
        End If
        ' Reached only on paths that get to the end; the early validation exits return before the
        ' wait cursor is set.
        Me.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Produces the defence form. It uses the same validation, file naming and stamping steps as
    ''' Yazifade under savunma-tutanagi names, but with a five-column layout that adds a signature
    ''' row for the board chair and four members.
    ''' </summary>
    Sub YazSavunma()
        Dim seçiliVar As Boolean = False
        For kntrl = 0 To GridÖgrenci.Rows.Count - 1
            If GridÖgrenci.Rows(kntrl).Cells(1).Value = True Then seçiliVar = True
            ' Same pre-check as the statement form: column 7 must be filled for every ticked row,
            ' and the same message is shown otherwise.
            If GridÖgrenci.Rows(kntrl).Cells(1).Value = True And GridÖgrenci.Rows(kntrl).Cells(7).Value & "" = "" Then
                MsgBox("Öğrenciye çift tıklatarak İfade metnini girip kaydeniz.", MsgBoxStyle.Critical, "UYARI")
                Exit Sub
            End If
        Next
        If Not seçiliVar Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim sıra As Integer = 0
        Dim Der As String = "savunma-tutanagi"
        Dim dosyaAdı As String
        Do
            ' Same free-name search as the statement form, starting at savunma-tutanagi0.pdf, so
            ' the two forms never compete for one file name.
            dosyaAdı = Application.StartupPath & "\" & Der & sıra & ".pdf"
            Try
                If (File.Exists(dosyaAdı)) Then
                    Dim tmp As Process = Process.Start(dosyaAdı)
                    tmp.Kill()
                    File.Delete(dosyaAdı)
                End If
            Catch ex As Exception
                sıra = sıra + 1
                Continue Do
            End Try
            Exit Do
        Loop

        Dim doc As New Document(PageSize.A4, 30.0F, 20.0F, 20.0F, 20.0F)
        ' PdfWriter nesnesi oluştur ve dokumanı dosyaya yönlendir 
        Dim pdfYaz As PdfWriter = PdfWriter.GetInstance(doc, New FileStream(dosyaAdı.ToString(), FileMode.OpenOrCreate))
        Dim BF As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim ft As New Font(BF, 20, iTextSharp.text.Font.BOLD)
        Dim ft1 As New Font(BF, 9, iTextSharp.text.Font.BOLD)
        Dim ft3 As New Font(BF, 8, iTextSharp.text.Font.BOLD)
        Dim ft4 As New Font(BF, 7, iTextSharp.text.Font.BOLD)
        Dim ft5 As New Font(BF, 8, iTextSharp.text.Font.NORMAL)
        Dim ft6 As New Font(BF, 7, iTextSharp.text.Font.NORMAL)
        Dim ft7 As New Font(BF, 7, iTextSharp.text.Font.ITALIC)
        Dim ft8 As New Font(BF, 6, iTextSharp.text.Font.NORMAL)
        If Not doc.IsOpen Then doc.Open()
        With GridÖgrenci
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    ÖgrenciSınıfNo = .Rows(i).Cells(2).Value & " (" & .Rows(i).Cells(3).Value & "-" & .Rows(i).Cells(4).Value & ")"
                    OlaydakiDurumu = .Rows(i).Cells(5).Value
                    ifadeMetni = .Rows(i).Cells(7).Value
                    Dim metin As String = ""
                    ' Five equal columns of 109 points each. The identity row splits 2 + 3, and
                    ' the signature row below gives one column to the chair and one to each of
                    ' Üye1 to Üye4.
                    Dim tablo0 As New PdfPTable(5)
                    tablo0.SpacingAfter = 2
                    tablo0.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                    tablo0.LockedWidth = True
                    Dim widths0 As Single() = {1.0F, 1.0F, 1.0F, 1.0F, 1.0F}
                    tablo0.SetWidths(widths0)
                    Dim hucre0 As New PdfPCell(New Phrase("SAVUNMA TUTANAĞI", ft))
                    hucre0.VerticalAlignment = Element.ALIGN_MIDDLE
                    hucre0.HorizontalAlignment = Element.ALIGN_CENTER
                    hucre0.Colspan = 5
                    hucre0.BorderWidth = 0
                    hucre0.MinimumHeight = 35
                    tablo0.AddCell(hucre0)

                    hucre0 = New PdfPCell(New Phrase("Öğrencinin adı soyadı / sınıfı - numarası :", ft5))
                    hucre0.VerticalAlignment = Element.ALIGN_MIDDLE
                    hucre0.HorizontalAlignment = Element.ALIGN_LEFT
                    hucre0.BorderWidth = 0
                    hucre0.Colspan = 2
                    hucre0.MinimumHeight = 22
                    tablo0.AddCell(hucre0)
                    metin = ÖgrenciSınıfNo
                    hucre0 = New PdfPCell(New Phrase(metin, ft3))
                    hucre0.VerticalAlignment = Element.ALIGN_MIDDLE
                    hucre0.HorizontalAlignment = Element.ALIGN_LEFT
                    hucre0.BorderWidth = 0
                    hucre0.Colspan = 3
                    tablo0.AddCell(hucre0)

                    metin = ifadeMetni
                    hucre0 = New PdfPCell(New Phrase("OLAY: " & vbCrLf & metin, ft5))
                    hucre0.VerticalAlignment = Element.ALIGN_BOTTOM
                    hucre0.HorizontalAlignment = Element.ALIGN_LEFT
                    hucre0.BorderWidth = 0
                    hucre0.Colspan = 5
                    ' The minimum height here is 65, against 85 on the statement form, leaving
                    ' room for the members caption and the signature row.
                    hucre0.MinimumHeight = 65
                    tablo0.AddCell(hucre0)

                    metin = "Savunma alınırken bulunan " & dsp_Modül.KurulAdı & " Kurulu Üyeleri"
                    hucre0 = New PdfPCell(New Phrase(metin, ft4))
                    hucre0.VerticalAlignment = Element.ALIGN_TOP
                    hucre0.HorizontalAlignment = Element.ALIGN_LEFT
                    hucre0.BorderWidth = 0
                    hucre0.MinimumHeight = 45
                    hucre0.Colspan = 5
                    tablo0.AddCell(hucre0)

                    metin = TxtTarih.Value.Date
                    metin = metin & vbCrLf & dsp_Modül.KurulBaşkanı
                    metin = metin & vbCrLf & dsp_Modül.KurulAdı & " Kurulu Başkanı"
                    ' The chair cell sets the 45-point minimum for the whole signature row, since
                    ' a row takes the height of its tallest cell.
                    hucre0 = New PdfPCell(New Phrase(metin, ft6))
                    hucre0.VerticalAlignment = Element.ALIGN_MIDDLE
                    hucre0.HorizontalAlignment = Element.ALIGN_CENTER
                    hucre0.BorderWidth = 0
                    hucre0.MinimumHeight = 45
                    tablo0.AddCell(hucre0)

                    ' Each member cell puts the name from dsp_Modül above the caption "Üye"; an
                    ' empty name still prints the caption.
                    metin = dsp_Modül.Üye1 & vbCrLf & "Üye"
                    hucre0 = New PdfPCell(New Phrase(metin, ft6))
                    hucre0.VerticalAlignment = Element.ALIGN_MIDDLE
                    hucre0.HorizontalAlignment = Element.ALIGN_CENTER
                    hucre0.BorderWidth = 0
                    tablo0.AddCell(hucre0)

                    metin = dsp_Modül.Üye2 & vbCrLf & "Üye"
                    hucre0 = New PdfPCell(New Phrase(metin, ft6))
                    hucre0.VerticalAlignment = Element.ALIGN_MIDDLE
                    hucre0.HorizontalAlignment = Element.ALIGN_CENTER
                    hucre0.BorderWidth = 0
                    tablo0.AddCell(hucre0)

                    metin = dsp_Modül.Üye3 & vbCrLf & "Üye"
                    hucre0 = New PdfPCell(New Phrase(metin, ft6))
                    hucre0.VerticalAlignment = Element.ALIGN_MIDDLE
                    hucre0.HorizontalAlignment = Element.ALIGN_CENTER
                    hucre0.BorderWidth = 0
                    tablo0.AddCell(hucre0)

                    metin = dsp_Modül.Üye4 & vbCrLf & "Üye"
                    hucre0 = New PdfPCell(New Phrase(metin, ft6))
                    hucre0.VerticalAlignment = Element.ALIGN_MIDDLE
                    hucre0.HorizontalAlignment = Element.ALIGN_CENTER
                    hucre0.BorderWidth = 0
                    tablo0.AddCell(hucre0)

                    metin = "Savunmanızı yazmaya buradan başlayınız. Ön sayfa yetmez ise arka sayfaya geçiniz."
                    metin = metin & vbCrLf & "Savunmanızın sonuna -BU İFADE BANA AİTTİR- yazıp, adınızı ve soyadınızı yazarak imzalayınız."
                    hucre0 = New PdfPCell(New Phrase(metin, ft7))
                    hucre0.VerticalAlignment = Element.ALIGN_MIDDLE
                    hucre0.HorizontalAlignment = Element.ALIGN_LEFT
                    hucre0.BorderWidth = 0
                    hucre0.BorderWidthBottom = 2
                    hucre0.MinimumHeight = 25
                    hucre0.Colspan = 5
                    tablo0.AddCell(hucre0)

                    ' Adds 35 ruled lines. Worked height: 35 + 22 + 65 + 45 + 45 + 25 + 35 × 16 =
                    ' 797 of the 802 points available, so the defence form also fits one page
                    ' while its text stays within minimum heights.
                    For count = 1 To 35
                        metin = ""
                        hucre0 = New PdfPCell(New Phrase(metin, ft6))
                        hucre0.VerticalAlignment = Element.ALIGN_TOP
                        hucre0.HorizontalAlignment = Element.ALIGN_LEFT
                        hucre0.BorderWidth = 0
                        hucre0.BorderWidthBottom = 0.1
                        hucre0.MinimumHeight = 16
                        hucre0.Colspan = 5
                        tablo0.AddCell(hucre0)
                    Next
                    doc.Add(tablo0)
                    doc.NewPage()
                End If
            Next
        End With
        ' Closing writes the last page and releases the file stream, so the PdfReader below can
        ' open the file.
        doc.Close()

        ' Same stamping path as the statement form. The output overwrites whatever the previous
        ' run of either method left in DİSİPLİNdemorapor.pdf.
        If DemoBoolean = False Then
            Dim pdfOku As PdfReader = Nothing
            Dim pdfİmza As PdfStamper = Nothing
            Dim img As iTextSharp.text.Image = Nothing
            Dim ContentByte As PdfContentByte = Nothing
            Dim RectangleM As Rectangle = Nothing
            Dim DönenDeğer As Single
            Dim DönenDeğer2 As Single
            Dim sayfasayisi As Integer = 0
            Dim imgYol As String = Application.StartupPath & "\img.jpg"
            Dim demoyol As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"
            pdfOku = New PdfReader(dosyaAdı)
            RectangleM = pdfOku.GetPageSizeWithRotation(1)
            pdfİmza = New PdfStamper(pdfOku, New FileStream(demoyol, FileMode.Create))
            If (Not File.Exists(imgYol)) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If (File.Exists(dosyaAdı)) Then File.Delete(dosyaAdı)
            Else
                img = iTextSharp.text.Image.GetInstance(imgYol)
                If img.Width > RectangleM.Width OrElse img.Height > RectangleM.Height Then
                    img.ScaleToFit(RectangleM.Width, RectangleM.Height)
                    DönenDeğer = (RectangleM.Width - img.ScaledWidth) / 2
                    DönenDeğer2 = (RectangleM.Height - img.ScaledHeight) / 2

                Else
                    DönenDeğer = (RectangleM.Width - img.Width) / 2
                    DönenDeğer2 = (RectangleM.Height - img.Height) / 2
                End If
                img.SetAbsolutePosition(DönenDeğer, DönenDeğer2)
                sayfasayisi = pdfOku.NumberOfPages
                For i = 1 To sayfasayisi
                    ContentByte = pdfİmza.GetUnderContent(i)
                    ContentByte.AddImage(img)
                Next
                pdfİmza.Close()
                pdfOku.Close()
                ' The unstamped source is removed once its stamped copy has been written, so only
                ' DİSİPLİNdemorapor.pdf remains from this run.
                If (File.Exists(dosyaAdı)) Then File.Delete(dosyaAdı)
                Process.Start(demoyol)
            End If
        Else
            ' Opens the unstamped file with the program associated with PDF files.
            Process.Start(dosyaAdı)
        End If
        Me.Cursor = Cursors.Default

    End Sub

End Class
