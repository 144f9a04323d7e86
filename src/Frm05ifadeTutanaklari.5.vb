' Builds printable PDF information-request forms for a disciplinary board: one page per ticked row
' of GridÖgrenci, either for a subject teacher or for the class guidance teacher. Each method
' picks an output name in the startup folder, draws each form as a single five-column iTextSharp
' table, and closes the document. It then either opens the file as written or reopens it to stamp
' img.jpg under every page into a second file, depending on DemoBoolean. Both methods read the
' form's KurulAdı, KurulBaşkanı, TxtTarih and FontKlasörü and overwrite shared student fields for
' each ticked row.
Imports System.IO
Imports System.Data.OleDb
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

#Region "BİLGİ TOPLAMA - ÖĞRETMEN"
    ''' <summary>
    ''' Builds the subject-teacher form: one page per ticked grid row, with three lined writing
    ''' sections of twelve lines each, then opens the result. The wait cursor set here stays until
    ''' the last line of the method.
    ''' </summary>
    Public Sub YazBilgiToplamaÖgretmen()
        Cursor = Cursors.WaitCursor
        Dim i As Integer = 0
        ' Base name only; the loop below appends a counter and .pdf, giving names such as
        ' bilgitoplamaögretmen-tutanagi0.pdf in the startup folder.
        Dim dosyaAdı As String = "bilgitoplamaögretmen-tutanagi"
        ' Set once any row produces a form; it decides whether a placeholder paragraph is needed
        ' before closing.
        Dim formYazıldı As Boolean = False
        Dim dosyaYolu As String
        Dim Sntr As Integer
        Dim d As Document
        Dim x As Integer
        Dim baseFont As BaseFont
        Dim fn0 As Font
        Dim font1 As Font
        Dim font2 As Font
        Dim font3 As Font
        Dim font4 As Font
        Dim font5 As Font
        Dim font6 As Font
        Dim font7 As Font
        ' Finds a usable output path. If the candidate exists, the process returned by AçıkBelge
        ' is killed and the file deleted. Any exception in that attempt moves to the next counter,
        ' so if ...tutanagi0.pdf cannot be removed, ...tutanagi1.pdf is tried, and so on until a
        ' name is free or deletable.
        Do
10:         dosyaYolu = Application.StartupPath & "\" & dosyaAdı & i & ".pdf"
            Try
                If File.Exists(dosyaYolu) Then
                    Dim ckontrol As Process = AçıkBelge(dosyaYolu)
                    ckontrol.Kill()
                    File.Delete(dosyaYolu)
                End If
                ' Reached only when the path did not exist or was just deleted, so OpenOrCreate
                ' below starts a new file.
                Exit Do
            Catch ex As Exception
                i = i + 1
            End Try
        Loop
        Sntr = 6
        ' A4 is 595 by 842 points; iTextSharp takes the margins in the order left 30, right 20,
        ' top 20, bottom 20.
        d = New Document(PageSize.A4, 30, 20, 20, 20)
        ' Binds a writer to the document; nothing is written until Open, and closing the document
        ' finishes the file.
        PdfWriter.GetInstance(d, New FileStream(dosyaYolu.ToString(), FileMode.OpenOrCreate))
        ' IDENTITY_H encoding with embedding lets Turkish letters such as ğ, ş, ı and İ render
        ' from the Tahoma file.
        baseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf",
       BaseFont.IDENTITY_H, True)
        ' fn0 sets the title, font5 the body text, font6 the chair block and writing lines, and
        ' font3 the section labels.
        fn0 = New Font(baseFont, 16, iTextSharp.text.Font.BOLD)
        font1 = New Font(baseFont, 9, iTextSharp.text.Font.BOLD)
        font3 = New Font(baseFont, 8, iTextSharp.text.Font.BOLD)
        font4 = New Font(baseFont, 7, iTextSharp.text.Font.BOLD)
        font5 = New Font(baseFont, 8, iTextSharp.text.Font.NORMAL)
        font6 = New Font(baseFont, 7, iTextSharp.text.Font.NORMAL)
        font7 = New Font(baseFont, 7, iTextSharp.text.Font.ITALIC)
        font2 = New Font(baseFont, 6, iTextSharp.text.Font.NORMAL)

        If d.IsOpen = False Then
            d.Open()
        End If
        With GridÖgrenci
            ' Walks every grid row; each ticked row appends one table and a page break.
            For x = 0 To .Rows.Count - 1
                ' Only rows whose check column is ticked produce a form. If no row is ticked, the
                ' document gets only a blank paragraph before closing.
                If .Rows(x).Cells(1).Value = True Then
                    ÖgrenciOkul = .Rows(x).Cells(2).Value
                    ÖgrenciSınıfNo = .Rows(x).Cells(3).Value & " (" & .Rows(x).Cells(4).Value & "-" & .Rows(x).Cells(5).Value & ")"
                    ' These fields are shared with the class and replaced row by row. In this
                    ' method only ÖgrenciSınıfNo, built as cell 3 followed by "(cell 4-cell 5)",
                    ' appears in the form text.
                    OlaydakiDurumu = .Rows(x).Cells(6).Value
                    VeliAdi = .Rows(x).Cells(7).Value
                    ifadeMetni = .Rows(x).Cells(8).Value
                    SavunmaMetni = .Rows(x).Cells(9).Value

                    Dim icerik As String = ""
                    ' Five columns let the name cell and the chair block share one row in a
                    ' four-to-one split.
                    Dim table7 As New PdfPTable(5)
                    table7.SpacingAfter = 2
                    ' The width is locked to the text area: 595 - 30 - 20 = 545 points. With five
                    ' equal weights, each column is 109 points wide.
                    table7.TotalWidth = d.PageSize.Width - d.LeftMargin - d.RightMargin
                    table7.LockedWidth = True
                    Dim mColWidth7(4) As Single
                    mColWidth7(0) = 1
                    mColWidth7(1) = 1
                    mColWidth7(2) = 1
                    mColWidth7(3) = 1
                    mColWidth7(4) = 1
                    table7.SetWidths(mColWidth7)

                    ' The title spans all five columns. TurkceYap is applied to KurulAdı here,
                    ' while the body text below uses KurulAdı unchanged.
                    Dim cell70 As New PdfPCell(New Phrase(dsp_Modül.TurkceYap(KurulAdı) & " KURULU BİLGİ TOPLAMA FORMU - Öğretmen", fn0))
                    cell70.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cell70.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                    cell70.Colspan = 5
                    cell70.BorderWidth = 0
                    cell70.MinimumHeight = 35
                    table7.AddCell(cell70)

                    ' The leading spaces indent the first line of the paragraph.
                    icerik = "          " & KurulAdı & " Kurulunda görüşülmesi için gönderilen " & ÖgrenciSınıfNo & "' a ait dosya ile ilgili olarak adı geçen öğrenci hakkında sizden bilgi almamız gerekmektedir. Öğrenci hakkındaki görüşlerinizi (dersinizdeki tutumu, ders dışı faaliyetleri ve arkadaşları ile ilişkileri) aşağıya yazmanızı rica ederim."

                    Dim cll70 As New PdfPCell(New Phrase(icerik, font5))
                    cll70.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cll70.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cll70.Colspan = 5
                    cll70.BorderWidth = 0
                    cll70.MinimumHeight = 22
                    table7.AddCell(cll70)
                    ' The name and branch cell spans four columns (436 points), and the chair
                    ' block takes the fifth (109 points). The two colspans must total five to stay
                    ' on one row.
                    icerik = "Adınız ve Soyadınız:................................................" & vbCrLf & vbCrLf &
                        "Branşınız: ....................................."
                    cll70 = New PdfPCell(New Phrase(icerik, font5))
                    cll70.VerticalAlignment = PdfPCell.ALIGN_BOTTOM
                    cll70.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cll70.Colspan = 4
                    cll70.BorderWidth = 0
                    cll70.MinimumHeight = 65
                    table7.AddCell(cll70)

                    ' .Date zeroes the time, so VB's string conversion writes only the date. The
                    ' chair's name and board title are then stacked beneath it in the single
                    ' column.
                    icerik = TxtTarih.Value.Date
                    icerik = icerik & vbCrLf & KurulBaşkanı
                    icerik = icerik & vbCrLf & KurulAdı & " Kurulu Başkanı"
                    cll70 = New PdfPCell(New Phrase(icerik, font6))
                    cll70.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cll70.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                    cll70.BorderWidth = 0
                    cll70.MinimumHeight = 45
                    table7.AddCell(cll70)

                    icerik = "Öğrenci Hakkındaki Görüşlerim:"
                    cll70 = New PdfPCell(New Phrase(icerik, font3))
                    cll70.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cll70.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cll70.BorderWidth = 0
                    ' The 2-point bottom rule sets this heading apart from the 0.1-point hairlines
                    ' of the writing lines below.
                    cll70.BorderWidthBottom = 2
                    cll70.MinimumHeight = 15
                    cll70.Colspan = 5
                    table7.AddCell(cll70)

                    icerik = "Dersimdeki Tutumu: "
                    cll70 = New PdfPCell(New Phrase(icerik, font3))
                    cll70.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cll70.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cll70.BorderWidth = 0
                    cll70.BorderWidthBottom = 0.1
                    cll70.MinimumHeight = 16
                    cll70.Colspan = 5
                    table7.AddCell(cll70)
                    ' The empty cells with only a bottom hairline act as ruled writing lines. At a
                    ' 16-point minimum each, a section takes at least 12 × 16 = 192 points plus
                    ' its 16-point label.
                    For xx = 1 To 12
                        icerik = ""
                        cll70 = New PdfPCell(New Phrase(icerik, font6))
                        cll70.VerticalAlignment = PdfPCell.ALIGN_BOTTOM
                        cll70.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                        cll70.BorderWidth = 0
                        cll70.BorderWidthBottom = 0.1
                        cll70.MinimumHeight = 16
                        cll70.Colspan = 5
                        table7.AddCell(cll70)
                    Next

                    icerik = "Ders Dışı Faaliyetleri: "
                    cll70 = New PdfPCell(New Phrase(icerik, font3))
                    cll70.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cll70.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cll70.BorderWidth = 0
                    cll70.BorderWidthBottom = 0.1
                    cll70.MinimumHeight = 16
                    cll70.Colspan = 5
                    table7.AddCell(cll70)
                    ' The second section uses the same twelve ruled lines.
                    For xx = 1 To 12
                        icerik = ""
                        cll70 = New PdfPCell(New Phrase(icerik, font6))
                        cll70.VerticalAlignment = PdfPCell.ALIGN_BOTTOM
                        cll70.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                        cll70.BorderWidth = 0
                        cll70.BorderWidthBottom = 0.1
                        cll70.MinimumHeight = 16
                        cll70.Colspan = 5
                        table7.AddCell(cll70)
                    Next

                    icerik = "Arkadaşları İle İlişkisi: "
                    cll70 = New PdfPCell(New Phrase(icerik, font3))
                    cll70.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cll70.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cll70.BorderWidth = 0
                    cll70.BorderWidthBottom = 0.1
                    cll70.MinimumHeight = 16
                    cll70.Colspan = 5
                    table7.AddCell(cll70)
                    ' The third section uses the same twelve ruled lines.
                    For xx = 1 To 12
                        icerik = ""
                        cll70 = New PdfPCell(New Phrase(icerik, font6))
                        cll70.VerticalAlignment = PdfPCell.ALIGN_BOTTOM
                        cll70.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                        cll70.BorderWidth = 0
                        cll70.BorderWidthBottom = 0.1
                        cll70.MinimumHeight = 16
                        cll70.Colspan = 5
                        table7.AddCell(cll70)
                    Next

                    ' The dotted date and signature lines are left for the teacher to fill in by
                    ' hand.
                    icerik = "Tarih: ....../ ....../ 20......" & vbCrLf & vbCrLf &
                        "İmza: ............................."
                    cll70 = New PdfPCell(New Phrase(icerik, font5))
                    cll70.VerticalAlignment = PdfPCell.ALIGN_BOTTOM
                    cll70.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cll70.BorderWidth = 0
                    cll70.MinimumHeight = 30
                    cll70.Colspan = 5
                    table7.AddCell(cll70)
                    ' The minimum row heights add up to 35 + 22 + 65 + 15 + 3 × 208 + 30 = 791
                    ' points against 802 points of usable A4 height. A title or intro that wraps
                    ' to more lines can therefore push the last rows onto the next page.
                    d.Add(table7)

                    formYazıldı = True
                    ' Each form starts on its own page. iTextSharp ignores NewPage on a page with
                    ' no content, so the final call adds no trailing blank page.
                    d.NewPage()
                End If
            Next
        End With

        ' iTextSharp will not close a document that has no pages, so a blank paragraph supplies
        ' one when no row was ticked.
        If Not formYazıldı Then d.Add(New Paragraph(" "))
        d.Close()
        ' When DemoBoolean is False, the finished file is reopened and img.jpg is drawn under
        ' every page into DİSİPLİNdemorapor.pdf. When it is True, the file opens as written.
        If DemoBoolean = False Then
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim img As iTextSharp.text.Image = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim pagesize As Rectangle = Nothing
            Dim x1 As Single
            Dim y1 As Single
            Dim TotalPagesCount As Integer = 0
            Dim DemoImgYeri As String = Application.StartupPath & "\img.jpg"
            Dim DemoRaporYeri As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"

            reader = New PdfReader(dosyaYolu)
            ' The page size is read from page 1 and used for every page, which holds here because
            ' every page is A4.
            pagesize = reader.GetPageSizeWithRotation(1)
            stamper = New PdfStamper(reader, New FileStream(DemoRaporYeri, FileMode.Create))

            ' Without img.jpg, a message is shown, the generated file is deleted, and nothing is
            ' opened.
            If Not File.Exists(DemoImgYeri) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If File.Exists(dosyaYolu) Then
                    File.Delete(dosyaYolu)
                End If
            Else
                img = iTextSharp.text.Image.GetInstance(DemoImgYeri)
                ' An image larger than the page in either direction is scaled to fit with its
                ' aspect ratio kept. For example, 800 × 600 on 595 × 842 scales by 595/800 to 595
                ' × 446.25, so x1 = 0 and y1 = (842 - 446.25) / 2 = 197.875.
                If img.Width > pagesize.Width OrElse img.Height > pagesize.Height Then
                    img.ScaleToFit(pagesize.Width, pagesize.Height)
                    x1 = (pagesize.Width - img.ScaledWidth) / 2
                    y1 = (pagesize.Height - img.ScaledHeight) / 2
                Else
                    ' A smaller image keeps its size and is centred. For example, 400 × 300 gives
                    ' x1 = (595 - 400) / 2 = 97.5 and y1 = (842 - 300) / 2 = 271.
                    x1 = (pagesize.Width - img.Width) / 2
                    y1 = (pagesize.Height - img.Height) / 2
                End If
                img.SetAbsolutePosition(x1, y1)
                TotalPagesCount = reader.NumberOfPages
                For sayfaNo As Integer = 1 To TotalPagesCount
                    ' The under-content layer is drawn beneath the page's existing content, so the
                    ' form text stays on top of the image.
                    cb = stamper.GetUnderContent(sayfaNo)
                    cb.AddImage(img)
                Next
                stamper.Close()
                reader.Close()
                ' Only the stamped copy remains; the intermediate file is removed after the reader
                ' is closed.
                If File.Exists(dosyaYolu) Then
                    File.Delete(dosyaYolu)
                End If
                BelgeAç(DemoRaporYeri)
            End If
        Else
            ' The unstamped file is opened directly from its counter-based path.
            BelgeAç(dosyaYolu)
        End If

100:    Cursor = Cursors.Default
    End Sub
#End Region

#Region "BİLGİ TOPLAMA - SINIF ÖĞRETMENİ"
    ''' <summary>
    ''' Follows the same flow as YazBilgiToplamaÖgretmen, with a different file name, title and
    ''' intro wording. It has two writing sections of eighteen lines instead of three of twelve.
    ''' </summary>
    Public Sub YazBilgiToplamaSınıfÖgretmen()
        Cursor = Cursors.WaitCursor
        Dim i As Integer = 0
        Dim dosyaAdı As String = "bilgitoplamasınıfögretmen-tutanagi"
        Dim formYazıldı As Boolean = False
        Dim dosyaYolu As String
        Dim Sntr As Integer
        Dim d As Document
        Dim x As Integer
        Dim baseFont As BaseFont
        Dim fn0 As Font
        Dim font1 As Font
        Dim font2 As Font
        Dim font3 As Font
        Dim font4 As Font
        Dim font5 As Font
        Dim font6 As Font
        Dim font7 As Font
        ' Uses the same free-name search as the subject-teacher form, with this method's own base
        ' name.
        Do
10:         dosyaYolu = Application.StartupPath & "\" & dosyaAdı & i & ".pdf"
            Try
                If File.Exists(dosyaYolu) Then
                    Dim ckontrol As Process = AçıkBelge(dosyaYolu)
                    ckontrol.Kill()
                    File.Delete(dosyaYolu)
                End If
                Exit Do
            Catch ex As Exception
                i = i + 1
            End Try
        Loop
        Sntr = 6
        d = New Document(PageSize.A4, 30, 20, 20, 20)
        PdfWriter.GetInstance(d, New FileStream(dosyaYolu.ToString(), FileMode.OpenOrCreate))
        baseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf",
       BaseFont.IDENTITY_H, True)
        fn0 = New Font(baseFont, 16, iTextSharp.text.Font.BOLD)
        font1 = New Font(baseFont, 9, iTextSharp.text.Font.BOLD)
        font3 = New Font(baseFont, 8, iTextSharp.text.Font.BOLD)
        font4 = New Font(baseFont, 7, iTextSharp.text.Font.BOLD)
        font5 = New Font(baseFont, 8, iTextSharp.text.Font.NORMAL)
        font6 = New Font(baseFont, 7, iTextSharp.text.Font.NORMAL)
        font7 = New Font(baseFont, 7, iTextSharp.text.Font.ITALIC)
        font2 = New Font(baseFont, 6, iTextSharp.text.Font.NORMAL)

        If d.IsOpen = False Then
            d.Open()
        End If
        With GridÖgrenci
            For x = 0 To .Rows.Count - 1
                ' Cell 1 holds the tick, and cells 2 to 9 are read with the same layout as in
                ' YazBilgiToplamaÖgretmen.
                If .Rows(x).Cells(1).Value = True Then
                    ÖgrenciOkul = .Rows(x).Cells(2).Value
                    ÖgrenciSınıfNo = .Rows(x).Cells(3).Value & " (" & .Rows(x).Cells(4).Value & "-" & .Rows(x).Cells(5).Value & ")"
                    OlaydakiDurumu = .Rows(x).Cells(6).Value
                    VeliAdi = .Rows(x).Cells(7).Value
                    ifadeMetni = .Rows(x).Cells(8).Value
                    SavunmaMetni = .Rows(x).Cells(9).Value

                    Dim icerik As String = ""
                    Dim table7 As New PdfPTable(5)
                    table7.SpacingAfter = 2
                    table7.TotalWidth = d.PageSize.Width - d.LeftMargin - d.RightMargin
                    table7.LockedWidth = True
                    Dim mColWidth7(4) As Single
                    mColWidth7(0) = 1
                    mColWidth7(1) = 1
                    mColWidth7(2) = 1
                    mColWidth7(3) = 1
                    mColWidth7(4) = 1
                    table7.SetWidths(mColWidth7)

                    ' Only the title suffix and the intro sentence below distinguish this form
                    ' from the subject-teacher version.
                    Dim cell70 As New PdfPCell(New Phrase(dsp_Modül.TurkceYap(KurulAdı) & " KURULU BİLGİ TOPLAMA FORMU - Sınıf Rehber Öğretmeni", fn0))
                    cell70.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cell70.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                    cell70.Colspan = 5
                    cell70.BorderWidth = 0
                    cell70.MinimumHeight = 35
                    table7.AddCell(cell70)

                    icerik = "          " & KurulAdı & " Kurulunda görüşülmesi için gönderilen " & ÖgrenciSınıfNo & "' a ait dosya ile ilgili olarak adı geçen öğrenci hakkında sizden bilgi almamız gerekmektedir. Öğrenci hakkındaki görüşlerinizi (kişisel - sosyal) aşağıya yazmanızı rica ederim."

                    Dim cll70 As New PdfPCell(New Phrase(icerik, font5))
                    cll70.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cll70.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cll70.Colspan = 5
                    cll70.BorderWidth = 0
                    cll70.MinimumHeight = 22
                    table7.AddCell(cll70)
                    ' Uses the same four-to-one split of the row as the other form, so the chair
                    ' block below still fits in the fifth column.
                    icerik = "Adınız ve Soyadınız:................................................" & vbCrLf & vbCrLf &
                        "Branşınız: ....................................."
                    cll70 = New PdfPCell(New Phrase(icerik, font5))
                    cll70.VerticalAlignment = PdfPCell.ALIGN_BOTTOM
                    cll70.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cll70.Colspan = 4
                    cll70.BorderWidth = 0
                    cll70.MinimumHeight = 65
                    table7.AddCell(cll70)

                    icerik = TxtTarih.Value.Date
                    icerik = icerik & vbCrLf & KurulBaşkanı
                    icerik = icerik & vbCrLf & KurulAdı & " Kurulu Başkanı"
                    cll70 = New PdfPCell(New Phrase(icerik, font6))
                    cll70.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cll70.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                    cll70.BorderWidth = 0
                    cll70.MinimumHeight = 45
                    table7.AddCell(cll70)

                    icerik = "Öğrenci Hakkındaki Görüşlerim:"
                    cll70 = New PdfPCell(New Phrase(icerik, font3))
                    cll70.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cll70.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cll70.BorderWidth = 0
                    cll70.BorderWidthBottom = 2
                    cll70.MinimumHeight = 15
                    cll70.Colspan = 5
                    table7.AddCell(cll70)

                    icerik = "Kişisel Özellikleri: "
                    cll70 = New PdfPCell(New Phrase(icerik, font3))
                    cll70.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cll70.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cll70.BorderWidth = 0
                    cll70.BorderWidthBottom = 0.1
                    cll70.MinimumHeight = 16
                    cll70.Colspan = 5
                    table7.AddCell(cll70)
                    ' Each section has 18 × 16 = 288 points of writing lines, so the two sections
                    ' with their labels need at least 2 × 304 = 608 points. The full form's
                    ' minimum comes to 35 + 22 + 65 + 15 + 608 + 30 = 775 points.
                    For xx = 1 To 18
                        icerik = ""
                        cll70 = New PdfPCell(New Phrase(icerik, font6))
                        cll70.VerticalAlignment = PdfPCell.ALIGN_BOTTOM
                        cll70.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                        cll70.BorderWidth = 0
                        cll70.BorderWidthBottom = 0.1
                        cll70.MinimumHeight = 16
                        cll70.Colspan = 5
                        table7.AddCell(cll70)
                    Next

                    icerik = "Sosyal Özellikleri: "
                    cll70 = New PdfPCell(New Phrase(icerik, font3))
                    cll70.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    cll70.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cll70.BorderWidth = 0
                    cll70.BorderWidthBottom = 0.1
                    cll70.MinimumHeight = 16
                    cll70.Colspan = 5
                    table7.AddCell(cll70)
                    For xx = 1 To 18
                        icerik = ""
                        cll70 = New PdfPCell(New Phrase(icerik, font6))
                        cll70.VerticalAlignment = PdfPCell.ALIGN_BOTTOM
                        cll70.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                        cll70.BorderWidth = 0
                        cll70.BorderWidthBottom = 0.1
                        cll70.MinimumHeight = 16
                        cll70.Colspan = 5
                        table7.AddCell(cll70)
                    Next

                    icerik = "Tarih: ....../ ....../ 20......" & vbCrLf & vbCrLf &
                        "İmza: ............................."
                    cll70 = New PdfPCell(New Phrase(icerik, font5))
                    cll70.VerticalAlignment = PdfPCell.ALIGN_BOTTOM
                    cll70.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    cll70.BorderWidth = 0
                    cll70.MinimumHeight = 30
                    cll70.Colspan = 5
                    table7.AddCell(cll70)
                    ' The whole form is added as one table, as in the other method.
                    d.Add(table7)

                    formYazıldı = True
                    ' Forces the next ticked student onto a fresh page.
                    d.NewPage()
                End If
            Next
        End With

        ' Gives an empty document a page so that Close succeeds.
        If Not formYazıldı Then d.Add(New Paragraph(" "))
        d.Close()
        ' Uses the same DemoBoolean choice between stamping img.jpg and opening the file directly.
        If DemoBoolean = False Then
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim img As iTextSharp.text.Image = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim pagesize As Rectangle = Nothing
            Dim x1 As Single
            Dim y1 As Single
            Dim TotalPagesCount As Integer = 0
            Dim DemoImgYeri As String = Application.StartupPath & "\img.jpg"
            Dim DemoRaporYeri As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"

            reader = New PdfReader(dosyaYolu)
            pagesize = reader.GetPageSizeWithRotation(1)
            stamper = New PdfStamper(reader, New FileStream(DemoRaporYeri, FileMode.Create))
            ' When img.jpg is missing, a warning is shown and the generated file is removed
            ' without opening anything.
            If Not File.Exists(DemoImgYeri) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If File.Exists(dosyaYolu) Then
                    File.Delete(dosyaYolu)
                End If
            Else

                img = iTextSharp.text.Image.GetInstance(DemoImgYeri)
                ' Uses the same fit-and-centre placement as in the other method.
                If img.Width > pagesize.Width OrElse img.Height > pagesize.Height Then
                    img.ScaleToFit(pagesize.Width, pagesize.Height)
                    x1 = (pagesize.Width - img.ScaledWidth) / 2
                    y1 = (pagesize.Height - img.ScaledHeight) / 2
                Else
                    x1 = (pagesize.Width - img.Width) / 2
                    y1 = (pagesize.Height - img.Height) / 2
                End If
                img.SetAbsolutePosition(x1, y1)
                TotalPagesCount = reader.NumberOfPages
                ' Stamps every page, counted from 1 as iTextSharp numbers pages.
                For sayfaNo As Integer = 1 To TotalPagesCount
                    cb = stamper.GetUnderContent(sayfaNo)
                    cb.AddImage(img)
                Next
                stamper.Close()
                reader.Close()
                ' Deletes the unstamped file so that only DİSİPLİNdemorapor.pdf remains.
                If File.Exists(dosyaYolu) Then
                    File.Delete(dosyaYolu)
                End If
                BelgeAç(DemoRaporYeri)

            End If


        Else
            ' Opens the generated file directly.
            BelgeAç(dosyaYolu)
        End If

100:    Cursor = Cursors.Default

    End Sub
#End Region


End Class
