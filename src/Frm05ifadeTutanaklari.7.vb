' Builds an A4 extra-time request form as a PDF, with one page for each student row ticked in
' GridÖgrenci. Each page is filled from that row and from values shared across the form, such as
' KurulAdı, OkulAdı and the signatory names. The method first picks an output file next to the
' executable, killing any viewer that holds an older copy, then writes one table per selected
' student. When DemoBoolean is False, the finished file is reopened, img.jpg is drawn under every
' page into a second PDF, the first file is deleted and the second is shown; otherwise the first
' file is shown directly.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads ComboOlaylar, TxtOlayMetni, TxtSüre0, TxtSüre1 and TxtTarih for every selected row, so
    ''' all pages share the incident, extra time and date while only the student fields change.
    ''' </summary>
    Public Sub YazEksüreTalep()


        Cursor = Cursors.WaitCursor
        Dim i As Integer = 0
        Dim DosyaAdı As String = "eksüretalep-form"
        Dim DosyaYolu As String

hata0:
        ' Candidate path is StartupPath\eksüretalep-form{i}.pdf, starting at suffix 0; the hata0
        ' label lets the Catch below retry with the next suffix.
        DosyaYolu = Application.StartupPath & "\" & DosyaAdı & i & ".pdf"

        Try
            ' If a file from an earlier run exists, the viewer process returned by AçıkBelge is
            ' killed so the file is released, then the file is deleted and the new PDF reuses the
            ' name.
            If File.Exists(DosyaYolu) Then
                Dim görüntüleyici As Process = AçıkBelge(DosyaYolu)
                görüntüleyici.Kill()
                File.Delete(DosyaYolu)
            End If
        Catch ex As Exception
            ' Any exception in the block moves on to the next name, for example from
            ' eksüretalep-form0.pdf to eksüretalep-form1.pdf, and the existence check runs again.
            i += 1
            GoTo hata0
        End Try

        ' A4 with a left margin of 30 and other margins of 20 points; A4 is 595 points wide, so
        ' the usable width is 595 - 30 - 20 = 545.
        Dim doc As New iTextSharp.text.Document(iTextSharp.text.PageSize.A4, 30, 20, 20, 20)
        PdfWriter.GetInstance(doc, New FileStream(DosyaYolu.ToString, FileMode.OpenOrCreate))

        ' Tahoma is embedded with IDENTITY_H encoding so Turkish letters such as Ğ, İ and Ş
        ' render; FontKlasörü must name a folder holding tahoma.ttf or CreateFont throws.
        Dim bf As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, True)

        ' The title uses 16 pt bold, field values 8 pt bold (FontB) and labels and body text 8 pt
        ' normal (FontC).
        Dim BaslikFont As Font = New Font(bf, 16, iTextSharp.text.Font.BOLD)
        Dim FontB1 As Font = New Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim FontB As Font = New Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim Font As Font = New Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim FontC As Font = New Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim FontC1 As Font = New Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim FontC3 As Font = New Font(bf, 7, iTextSharp.text.Font.ITALIC)
        Dim Fontİmza As Font = New Font(bf, 6, iTextSharp.text.Font.NORMAL)

        If doc.IsOpen = False Then doc.Open()

        With GridÖgrenci

            ' i is reused as the row index; the output path was already fixed above, so its suffix
            ' value is no longer needed.
            For i = 0 To .Rows.Count - 1
                ' Only rows whose column 1 is True produce a page; cells 2 to 9 are copied into
                ' form-level variables that are overwritten for each selected row.
                If .Rows(i).Cells(1).Value = True Then
                    ÖgrenciOkul = .Rows(i).Cells(2).Value
                    ÖgrenciSınıfNo = .Rows(i).Cells(3).Value & " (" & .Rows(i).Cells(4).Value & "-" & .Rows(i).Cells(5).Value & ")"
                    OlaydakiDurumu = .Rows(i).Cells(6).Value
                    VeliAdi = .Rows(i).Cells(7).Value
                    ifadeMetni = .Rows(i).Cells(8).Value
                    SavunmaMetni = .Rows(i).Cells(9).Value


                    Dim yaz As String = ""
                    Dim Table1 As New iTextSharp.text.pdf.PdfPTable(5)
                    Table1.SpacingAfter = 2

                    ' Five equal columns of 545 / 5 = 109 points each; labels span two columns
                    ' (218 points) and values three (327 points). LockedWidth makes iText use this
                    ' absolute width.
                    Table1.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                    Table1.LockedWidth = True


                    Dim hücreler1(4) As Single
                    hücreler1(0) = 1.0F
                    hücreler1(1) = 1.0F
                    hücreler1(2) = 1.0F
                    hücreler1(3) = 1.0F
                    hücreler1(4) = 1.0F
                    Table1.SetWidths(hücreler1)

                    Dim hücre As New iTextSharp.text.pdf.PdfPCell(New Phrase(TurkceYap(KurulAdı) & " KURULU" & vbNewLine & "OLAY EK SÜRE TALEP FORMU", BaslikFont))
                    ' In iText's Element constants, vertical 5 is middle and horizontal 1 is
                    ' centre; the borderless title spans all five columns.
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 1
                    hücre.Colspan = 5
                    hücre.BorderWidth = 0.0
                    hücre.MinimumHeight = 65
                    Table1.AddCell(hücre)

                    yaz = "OLAY:"
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontC))
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 0
                    hücre.BorderWidth = 0.2
                    hücre.MinimumHeight = 25
                    hücre.Colspan = 2
                    Table1.AddCell(hücre)

                    yaz = ComboOlaylar.Text
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontB))
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 0
                    hücre.BorderWidth = 0.2
                    hücre.MinimumHeight = 25
                    hücre.Colspan = 3
                    Table1.AddCell(hücre)

                    yaz = "OLAY AÇIKLAMASI :"
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontC))
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 0
                    hücre.BorderWidth = 0.2
                    hücre.MinimumHeight = 45
                    hücre.Colspan = 2
                    Table1.AddCell(hücre)

                    yaz = TxtOlayMetni.Text
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontB))
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 0
                    hücre.BorderWidth = 0.2
                    hücre.MinimumHeight = 45
                    hücre.Colspan = 3
                    Table1.AddCell(hücre)

                    yaz = "ÖĞRENCİ ADI SOYADI :"
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontC))
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 0
                    hücre.BorderWidth = 0.2
                    hücre.MinimumHeight = 25
                    hücre.Colspan = 2
                    Table1.AddCell(hücre)

                    yaz = ÖgrenciSınıfNo & " - " & ÖgrenciOkul
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontB))
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 0
                    hücre.BorderWidth = 0.2
                    hücre.MinimumHeight = 25
                    hücre.Colspan = 3
                    Table1.AddCell(hücre)

                    yaz = "ÖĞRENCİNİN OLAYDAKİ DURUMU :"
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontC))
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 0
                    hücre.BorderWidth = 0.2
                    hücre.MinimumHeight = 25
                    hücre.Colspan = 2
                    Table1.AddCell(hücre)

                    yaz = OlaydakiDurumu
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontB))
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 0
                    hücre.BorderWidth = 0.2
                    hücre.MinimumHeight = 25
                    hücre.Colspan = 3
                    Table1.AddCell(hücre)

                    yaz = "EK SÜRE :"
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontC))
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 0
                    hücre.BorderWidth = 0.2
                    hücre.MinimumHeight = 25
                    hücre.Colspan = 2
                    Table1.AddCell(hücre)

                    ' The day count is printed as typed, followed by GÜN, so an entry of 5 shows
                    ' as "5 GÜN".
                    yaz = TxtSüre0.Text & " GÜN"
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontB))
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 0
                    hücre.BorderWidth = 0.2
                    hücre.MinimumHeight = 25
                    hücre.Colspan = 3
                    Table1.AddCell(hücre)

                    yaz = "EK SÜRE NEDENİ :"
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontC))
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 0
                    hücre.BorderWidth = 0.2
                    hücre.MinimumHeight = 45
                    hücre.Colspan = 2
                    Table1.AddCell(hücre)

                    yaz = TxtSüre1.Text
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontB))
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 0
                    hücre.BorderWidth = 0.2
                    hücre.MinimumHeight = 45
                    hücre.Colspan = 3
                    Table1.AddCell(hücre)

                    yaz = "TARİH:"
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontC))
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 0
                    hücre.BorderWidth = 0.2
                    hücre.MinimumHeight = 25
                    hücre.Colspan = 2
                    Table1.AddCell(hücre)

                    ' Date drops the time of day, and VB's conversion of a midnight Date to String
                    ' then shows only the date, in the current culture's format.
                    yaz = TxtTarih.Value.Date
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontB))
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 0
                    hücre.BorderWidth = 0.2
                    hücre.MinimumHeight = 25
                    hücre.Colspan = 3
                    Table1.AddCell(hücre)

                    yaz = OkulAdı & " MÜDÜRLÜĞÜNE"
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontB))
                    ' Vertical 6 is bottom, so the addressee line sits at the foot of its 65-point
                    ' borderless cell, leaving space above it.
                    hücre.VerticalAlignment = 6
                    hücre.HorizontalAlignment = 1
                    hücre.Colspan = 5
                    hücre.BorderWidth = 0
                    hücre.MinimumHeight = 65
                    Table1.AddCell(hücre)


                    ' The leading spaces indent the paragraph, and the blank lines separate the
                    ' request from the closing sentence.
                    yaz = "          Yukarıda açıklaması belirtilen olayda adı geçen öğrencinin " & KurulAdı & " soruşturmasında "
                    yaz = yaz & "belirtilen nedenlerden ötürü ek süreye ihtiyaç duyulmuştur." & vbNewLine & vbNewLine
                    yaz = yaz & "          Makamınızca da uygun ise olurlarınıza arz ederim."
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontC))
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 0
                    hücre.BorderWidth = 0
                    hücre.MinimumHeight = 65
                    hücre.Colspan = 5
                    Table1.AddCell(hücre)

                    yaz = ""
                    ' An empty three-column cell fills the left of the row so the chair's
                    ' signature block lands in the right two columns.
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontC))
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 0
                    hücre.BorderWidth = 0
                    hücre.MinimumHeight = 65
                    hücre.Colspan = 3
                    Table1.AddCell(hücre)

                    yaz = KurulBaşkanı & vbNewLine & KurulBaşkanıünvan & vbNewLine & KurulAdı & " Kurulu Başkanı"
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontC))
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 1
                    hücre.BorderWidth = 0
                    hücre.MinimumHeight = 45
                    hücre.Colspan = 2
                    Table1.AddCell(hücre)

                    ' Full-width, centred approval block with a blank date to be filled in by
                    ' hand, followed by the principal's name.
                    yaz = "O L U R" & vbNewLine & vbNewLine & "....../....../20......" & vbNewLine & vbNewLine & Müdüradı & vbNewLine & "Okul Müdürü"
                    hücre = New iTextSharp.text.pdf.PdfPCell(New Phrase(yaz, FontC))
                    hücre.VerticalAlignment = 5
                    hücre.HorizontalAlignment = 1
                    hücre.BorderWidth = 0
                    hücre.MinimumHeight = 105
                    hücre.Colspan = 5
                    Table1.AddCell(hücre)

                    doc.Add(Table1)
                    ' Each student's table is followed by a page break, so every selected student
                    ' starts on a new page.
                    doc.NewPage()
                End If
            Next
        End With

        ' The document must be closed before PdfReader opens the same file below, because the PDF
        ' is only complete once it is closed.
        doc.Close()

        'DEMO

        If DemoBoolean = False Then
            Dim reader As iTextSharp.text.pdf.PdfReader = Nothing
            Dim stamper As iTextSharp.text.pdf.PdfStamper = Nothing
            Dim img As Image = Nothing
            Dim cb As iTextSharp.text.pdf.PdfContentByte = Nothing
            Dim r As Rectangle = Nothing
            Dim x, y As Single
            Dim n As Integer = 0
            ' The image comes from the executable's folder, and the stamped copy is written to a
            ' separate file there.
            Dim ImagePath As String = Application.StartupPath & "\img.jpg"
            Dim tubitakPath As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"

            reader = New iTextSharp.text.pdf.PdfReader(DosyaYolu)
            ' The size of page 1, with rotation applied, is used to place the image on every page;
            ' every page built above is A4.
            r = reader.GetPageSizeWithRotation(1)
            ' The stamper copies the reader's pages into the second file, so the first file stays
            ' unchanged until it is deleted.
            stamper = New iTextSharp.text.pdf.PdfStamper(reader, New FileStream(tubitakPath, FileMode.Create))

            ' Without img.jpg, a warning is shown and the generated form is deleted, so no
            ' document is opened.
            If (Not System.IO.File.Exists(ImagePath)) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If File.Exists(DosyaYolu) Then File.Delete(DosyaYolu)
            Else
                img = Image.GetInstance(ImagePath)

                ' An oversized image is scaled to fit with its aspect ratio kept, then centred.
                ' For example, 1000x500 on a 595x842 page becomes 595x297.5, placed at x = 0 and y
                ' = (842 - 297.5) / 2 = 272.25.
                If (img.Width > r.Width) OrElse (img.Height > r.Height) Then
                    img.ScaleToFit(r.Width, r.Height)
                    x = (r.Width - img.ScaledWidth) / 2
                    y = (r.Height - img.ScaledHeight) / 2
                Else
                    ' A smaller image keeps its natural size and is centred the same way.
                    x = (r.Width - img.Width) / 2
                    y = (r.Height - img.Height) / 2
                End If

                img.SetAbsolutePosition(x, y)

                n = reader.NumberOfPages

                For page As Integer = 1 To n
                    ' GetUnderContent draws beneath the existing page content, so the image sits
                    ' behind the table text on each page.
                    cb = stamper.GetUnderContent(page)
                    cb.AddImage(img)
                Next

                ' The stamper is closed first so the stamped copy is written; only then is the
                ' reader released and the intermediate file removed.
                stamper.Close()
                reader.Close()

                If File.Exists(DosyaYolu) Then File.Delete(DosyaYolu)

                ' Only the stamped copy is opened, because the unstamped file has just been
                ' deleted.
                BelgeAç(tubitakPath)
            End If
        Else
            ' On this branch the generated file is opened directly, with no image added.
            BelgeAç(DosyaYolu)
        End If
        'DEMO

        Cursor = Cursors.Default

    End Sub
End Class
