' Builds printable PDF forms from the checked rows of GridÖgrenci, one page per checked student.
' One routine builds a form for the class guidance teacher and the other a form for the parent.
' Each routine first checks that every checked row has text in column 7, then picks a free
' numbered file path in the startup folder and writes a five-column A4 table per student, using an
' embedded Tahoma font. When DemoBoolean is False, the finished file is read back, img.jpg is
' drawn beneath every page into DİSİPLİNdemorapor.pdf, the intermediate file is deleted and the
' result is opened; otherwise the intermediate file itself is opened.
Imports System.IO
Imports System.Data.OleDb
Imports iTextSharp
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the teacher form. It needs at least one row whose column 1 is checked, and every
    ''' checked row must have a non-empty column 7, or the routine returns before any file is
    ''' touched.
    ''' </summary>
    Sub YazBilgiToplamaSınıfÖgretmen()
        Dim SeçiliVar As Boolean = False
        With GridÖgrenci
            ' Every row is checked before anything is written, so one checked row with empty text
            ' cancels the whole run, even when the other rows are complete.
            For Say = 0 To .Rows.Count - 1
                If .Rows(Say).Cells(1).Value = True Then SeçiliVar = True
                ' Appending "" turns a Nothing cell value into an empty string, so an unfilled
                ' cell and an empty one fail the check in the same way.
                If .Rows(Say).Cells(1).Value = True And .Rows(Say).Cells(7).Value & "" = "" Then
                    MsgBox("Öğrenciye çift tıklatarak İfade metnini girip kaydeniz.", MsgBoxStyle.Critical, "UYARI") : Exit Sub
                End If
            Next
        End With
        ' Nothing is checked, so the routine returns silently, with no message and no file.
        If Not SeçiliVar Then Exit Sub
        ' The wait cursor is set only after validation, so the early exits above never leave it
        ' behind; it is reset at the very end.
        Me.Cursor = Cursors.WaitCursor
        '---------------------
        Dim DosyaSay As Integer = 0
        Dim DosyaAdı As String = "bilgitoplamasınıfögretmen-tutanagi"
        Dim DosyaYolu As String
        ' Finds a usable file name by counting upward, for example
        ' bilgitoplamasınıfögretmen-tutanagi0.pdf, then ...1.pdf. An existing file is opened with
        ' its associated program, any new process this starts is killed, and the file is deleted.
        ' Any exception on the way moves to the next number.
        Do
            DosyaYolu = Application.StartupPath & "\" & DosyaAdı & DosyaSay & ".pdf"
            Try
                If File.Exists(DosyaYolu) = True Then
                    Dim p As Process = Process.Start(DosyaYolu)
                    If p IsNot Nothing Then p.Kill()
                    File.Delete(DosyaYolu)
                End If
            Catch ex As Exception
                DosyaSay += 1
                Continue Do
            End Try
            ' Reached only when no exception was raised, so DosyaYolu now names a path that either
            ' did not exist or was just deleted.
            Exit Do
        Loop
        '-------------
        Dim satirSayisi As Int32 = 6 '6 satır
        Dim pdfBelge = New Document(PageSize.A4, 30, 20, 20, 20) 'SOL/SAĞ/YUKARI/AŞAĞI BOŞLUKLARINI GİRİN
        ' The writer must be attached before the document is opened, so that everything added
        ' later goes into this stream; OpenOrCreate creates the file, which the loop above has
        ' just cleared.
        PdfWriter.GetInstance(pdfBelge, New FileStream(DosyaYolu.ToString, FileMode.OpenOrCreate))
        ' IDENTITY_H with EMBEDDED stores the glyphs in the PDF, so characters such as ı, ş and ğ
        ' print correctly; CreateFont throws if the font file is missing at this fixed path.
        Dim bf As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)

        Dim yaziFont16Kalın As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 16, iTextSharp.text.Font.BOLD)
        Dim yaziFont9Kalın As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim yaziFont8Kalın As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim yaziFont7Kalın As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim yaziFont8düz As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim yaziFont7düz As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim yaziFont7Altcizgili As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.ITALIC)
        Dim yaziFont6düz As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 6, iTextSharp.text.Font.NORMAL)
        If Not pdfBelge.IsOpen Then : pdfBelge.Open() : End If
        With GridÖgrenci

            ' Each checked row gets its own table followed by a page break, so the page count of
            ' the output equals the number of checked rows.
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    ÖgrenciSınıfNo = .Rows(i).Cells(2).Value & " (" & .Rows(i).Cells(3).Value & "-" & .Rows(i).Cells(4).Value & ")"
                    ' These shared fields are overwritten on each checked row, so after the loop
                    ' they hold the values of the last checked row.
                    OlaydakiDurumu = .Rows(i).Cells(5).Value : ifadeMetni = .Rows(i).Cells(7).Value
                    '----Pdf aktar------------------------
                    Dim KATIL As String = ""
                    ' Five equal columns spanning the space between the margins: A4 width 595
                    ' minus 30 and 20 gives 545 points, so each column is 109 points wide.
                    Dim table As PdfPTable = New PdfPTable(5)
                    table.SpacingAfter = 2
                    table.TotalWidth = pdfBelge.PageSize.Width - pdfBelge.LeftMargin - pdfBelge.RightMargin
                    ' LockedWidth makes TotalWidth an absolute size rather than a percentage of
                    ' the page.
                    table.LockedWidth = True
                    Dim iArray As Single() = {1.0F, 1.0F, 1.0F, 1.0F, 1.0F}
                    table.SetWidths(iArray)
                    ' The title row spans all five columns and has no border.
                    Dim cell As PdfPCell = New PdfPCell(New Phrase(TurkceYap(KurulAdı) & " KURULU BİLGİ TOPLAMA FORMU - Sınıf Rehber Öğretmeni", yaziFont16Kalın))
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE : cell.HorizontalAlignment = Element.ALIGN_CENTER : cell.Colspan = 5
                    cell.BorderWidth = 0 : cell.MinimumHeight = 35
                    table.AddCell(cell)

                    ' The leading spaces indent the first line of the paragraph. If cells 2, 3 and
                    ' 4 hold X, Y and Z, the inserted student text reads "X (Y-Z)".
                    KATIL = "          " & KurulAdı & " Kurulunda görüşülmesi için gönderilen " & ÖgrenciSınıfNo & "' a ait dosya ile ilgili olarak adı geçen öğrenci hakkında sizden bilgi almamız gerekmektedir. Öğrenci hakkındaki görüşlerinizi (kişisel - sosyal) aşağıya yazmanızı rica ederim."
                    cell = New PdfPCell(New Phrase(KATIL, yaziFont8düz))
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE : cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.BorderWidth = 0 : cell.Colspan = 5 : cell.MinimumHeight = 22
                    table.AddCell(cell)

                    ' This cell spans four columns (436 points) and the date cell below takes the
                    ' fifth (109 points), so together they fill exactly one row.
                    KATIL = "Adınız ve Soyadınız:................................................" & vbNewLine & vbNewLine & "Branşınız: ....................................."
                    cell = New PdfPCell(New Phrase(KATIL, yaziFont8düz))
                    cell.VerticalAlignment = Element.ALIGN_BOTTOM : cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.BorderWidth = 0 : cell.Colspan = 4 : cell.MinimumHeight = 65
                    table.AddCell(cell)

                    ' The Date value becomes a string through implicit conversion, so its format
                    ' follows the current culture; the board head's name and title follow it on
                    ' separate lines.
                    KATIL = TxtTarih.Value.Date
                    KATIL &= vbNewLine & KurulBaşkanı
                    KATIL &= vbNewLine & "" & KurulAdı & " Kurulu Başkanı"
                    cell = New PdfPCell(New Phrase(KATIL, yaziFont7düz))
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE : cell.HorizontalAlignment = Element.ALIGN_CENTER
                    cell.BorderWidth = 0 : cell.MinimumHeight = 45
                    table.AddCell(cell)

                    KATIL = "Öğrenci Hakkındaki Görüşlerim:"
                    cell = New PdfPCell(New Phrase(KATIL, yaziFont8Kalın))
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE : cell.HorizontalAlignment = Element.ALIGN_LEFT
                    ' The 2-point bottom border draws a heavy rule under the heading, while the
                    ' rows below use 0.1-point borders as thin writing lines.
                    cell.BorderWidth = 0 : cell.BorderWidthBottom = 2 : cell.MinimumHeight = 15 : cell.Colspan = 5
                    table.AddCell(cell)

                    KATIL = "Kişisel Özellikleri: "
                    cell = New PdfPCell(New Phrase(KATIL, yaziFont8Kalın))
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE : cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.BorderWidth = 0 : cell.BorderWidthBottom = 0.1 : cell.MinimumHeight = 16 : cell.Colspan = 5
                    table.AddCell(cell)

                    ' Eighteen empty rows, each 16 points high with a thin bottom border, act as
                    ' ruled writing lines: 18 × 16 = 288 points per block. With both blocks, the
                    ' minimum heights add up to 775 of the 802 points between the top and bottom
                    ' margins.
                    For h = 1 To 18
                        KATIL = ""
                        ' The phrase is empty, but MinimumHeight keeps the row visible, so its
                        ' bottom border still draws a line.
                        cell = New PdfPCell(New Phrase(KATIL, yaziFont7düz))
                        cell.VerticalAlignment = Element.ALIGN_BOTTOM : cell.HorizontalAlignment = Element.ALIGN_LEFT
                        cell.BorderWidth = 0 : cell.BorderWidthBottom = 0.1 : cell.MinimumHeight = 16 : cell.Colspan = 5
                        table.AddCell(cell)
                    Next

                    KATIL = "Sosyal Özellikleri: "
                    cell = New PdfPCell(New Phrase(KATIL, yaziFont8Kalın))
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE : cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.BorderWidth = 0 : cell.BorderWidthBottom = 0.1 : cell.MinimumHeight = 16 : cell.Colspan = 5
                    table.AddCell(cell)

                    ' The second block of 18 ruled lines, for social traits, repeats the layout of
                    ' the first block.
                    For h = 1 To 18
                        KATIL = ""
                        cell = New PdfPCell(New Phrase(KATIL, yaziFont7düz))
                        cell.VerticalAlignment = Element.ALIGN_BOTTOM : cell.HorizontalAlignment = Element.ALIGN_LEFT
                        cell.BorderWidth = 0 : cell.BorderWidthBottom = 0.1 : cell.MinimumHeight = 16 : cell.Colspan = 5
                        table.AddCell(cell)
                    Next

                    ' The date and signature lines are left blank for handwriting; only "20" is
                    ' printed as the start of the year.
                    KATIL = "Tarih: ....../ ....../ 20......" & vbNewLine & vbNewLine & "İmza: ............................."
                    cell = New PdfPCell(New Phrase(KATIL, yaziFont8düz))
                    cell.VerticalAlignment = Element.ALIGN_BOTTOM : cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.BorderWidth = 0 : cell.MinimumHeight = 30 : cell.Colspan = 5
                    table.AddCell(cell)

                    pdfBelge.Add(table)
                    ' NewPage after the last student adds no blank page, because iText skips a
                    ' page that has no content.
                    pdfBelge.NewPage()
                    '----------------------------
                End If
            Next
        End With
        ' The document must be closed, which finishes the file, before PdfReader reads it back
        ' below.
        pdfBelge.Close()
        'Demo kullanıcıları bu bölümü kullanamaz-----
        If DemoBoolean = False Then
            ' This branch overlays img.jpg onto every page; the other branch opens the plain file
            ' unchanged.
            Dim reader As PdfReader = Nothing
            Dim damga As PdfStamper = Nothing
            Dim img As iTextSharp.text.Image = Nothing  ' Image nesnesi
            Dim cb As PdfContentByte = Nothing ' İçerik yazmak için PdfContentByte nesnesi
            Dim sayfaBoyutu As iTextSharp.text.Rectangle = Nothing ' Sayfa boyutu
            Dim x, y As Single ' Görselin konumu
            Dim SayfaSayısı = 0
            Dim ImageYeri As String = Application.StartupPath & "\img.jpg"
            ' The output name is fixed and opened with FileMode.Create, so each run overwrites the
            ' previous stamped file; the parent routine writes the same file.
            Dim OutputFile As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"
            reader = New PdfReader(DosyaYolu)
            ' Only page 1 is measured, which is enough here because every page comes from the same
            ' A4 Document.
            sayfaBoyutu = reader.GetPageSizeWithRotation(1)
            damga = New PdfStamper(reader, New FileStream(OutputFile, FileMode.Create))
            ' Without img.jpg, a message is shown, the intermediate PDF is removed and no file is
            ' opened.
            If File.Exists(ImageYeri) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If File.Exists(DosyaYolu) = True Then File.Delete(DosyaYolu)
            Else
                img = iTextSharp.text.Image.GetInstance(ImageYeri)
                ' Görselin sayfaya sığması için boyutlandır
                If img.Width > sayfaBoyutu.Width OrElse img.Height > sayfaBoyutu.Height Then
                    ' ScaleToFit keeps the aspect ratio. A 1190×842 image on a 595×842 page scales
                    ' by 0.5 to 595×421, giving x = 0 and y = (842 − 421) / 2 = 210.5.
                    img.ScaleToFit(sayfaBoyutu.Width, sayfaBoyutu.Height)
                    ' Ortalamak için X ve Y konumunu hesapla
                    x = (sayfaBoyutu.Width - img.ScaledWidth) / 2
                    y = (sayfaBoyutu.Height - img.ScaledHeight) / 2
                Else
                    ' Görsel sayfadan küçükse ortalamak için konumu hesapla
                    x = (sayfaBoyutu.Width - img.Width) / 2
                    ' An image already smaller than the page keeps its size. A 300×200 image gives
                    ' x = (595 − 300) / 2 = 147.5 and y = (842 − 200) / 2 = 321.
                    y = (sayfaBoyutu.Height - img.Height) / 2
                End If
                ' Görseli sayfanın üzerine yerleştir
                img.SetAbsolutePosition(x, y)
                ' Stamper page numbers start at 1, so the loop runs from 1 to NumberOfPages
                ' inclusive.
                SayfaSayısı = reader.NumberOfPages
                ' Görseli her sayfaya ekle
                For i As Integer = 1 To SayfaSayısı
                    ' GetUnderContent draws beneath the existing page content, so the form text
                    ' stays readable on top of the image.
                    cb = damga.GetUnderContent(i) ' İçeriği yazmak için içerik yöneticisi
                    cb.AddImage(img)  ' Görseli ekle
                Next
                ' Closing the stamper writes DİSİPLİNdemorapor.pdf; the reader is closed after it,
                ' which releases the intermediate file so it can be deleted.
                damga.Close()
                reader.Close()
                ' Only the stamped copy remains, so the numbered file name is free for the next
                ' run.
                If File.Exists(DosyaYolu) = True Then File.Delete(DosyaYolu)
                ' Opens the result in the program associated with PDF files.
                Process.Start(OutputFile)
            End If
        Else
            ' The unstamped file stays on disk and is opened as it is; the next run's search loop
            ' deletes it or moves on to a higher number.
            Process.Start(DosyaYolu)
        End If
        '------------------
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Builds the parent form with the same validation, file handling and stamping as the teacher
    ''' routine. It differs in the file prefix, the title, the intro text, a relationship field in
    ''' place of a subject field, and one block of 34 ruled lines instead of two labelled blocks.
    ''' </summary>
    Sub YazBilgiToplamaVeli()
        Dim SeçiliVar As Boolean = False
        With GridÖgrenci
            For Say = 0 To .Rows.Count - 1
                If .Rows(Say).Cells(1).Value = True Then SeçiliVar = True
                ' The same check as in the teacher routine applies: one checked row with an empty
                ' column 7 stops the whole run.
                If .Rows(Say).Cells(1).Value = True And .Rows(Say).Cells(7).Value & "" = "" Then
                    MsgBox("Öğrenciye çift tıklatarak İfade metnini girip kaydeniz.", MsgBoxStyle.Critical, "UYARI") : Exit Sub
                End If
            Next
        End With
        If Not SeçiliVar Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        '---------------------
        Dim DosyaSay As Integer = 0
        Dim DosyaAdı As String = "bilgitoplamaveli-tutanagi"
        Dim DosyaYolu As String
        ' Same numbered-path search as the teacher routine; the different prefix keeps the two
        ' routines' intermediate files apart.
        Do
            DosyaYolu = Application.StartupPath & "\" & DosyaAdı & DosyaSay & ".pdf"
            Try
                If File.Exists(DosyaYolu) = True Then
                    Dim p As Process = Process.Start(DosyaYolu)
                    If p IsNot Nothing Then p.Kill()
                    File.Delete(DosyaYolu)
                End If
            Catch ex As Exception
                DosyaSay += 1
                Continue Do
            End Try
            Exit Do
        Loop
        '-------------
        Dim satirSayisi As Int32 = 6 '6 satır
        Dim pdfBelge = New Document(PageSize.A4, 30, 20, 20, 20) 'SOL/SAĞ/YUKARI/AŞAĞI BOŞLUKLARINI GİRİN
        PdfWriter.GetInstance(pdfBelge, New FileStream(DosyaYolu.ToString, FileMode.OpenOrCreate))
        Dim bf As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)

        Dim yaziFont16Kalın As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 16, iTextSharp.text.Font.BOLD)
        Dim yaziFont9Kalın As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 9, iTextSharp.text.Font.BOLD)
        Dim yaziFont8Kalın As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim yaziFont7Kalın As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim yaziFont8düz As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim yaziFont7düz As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim yaziFont7Altcizgili As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.ITALIC)
        Dim yaziFont6düz As iTextSharp.text.Font = New iTextSharp.text.Font(bf, 6, iTextSharp.text.Font.NORMAL)
        If Not pdfBelge.IsOpen Then : pdfBelge.Open() : End If
        With GridÖgrenci

            For i = 0 To .Rows.Count - 1
                ' As in the teacher routine, each checked row produces one page, and the shared
                ' fields end up holding the last checked row's values.
                If .Rows(i).Cells(1).Value = True Then
                    ÖgrenciSınıfNo = .Rows(i).Cells(2).Value & " (" & .Rows(i).Cells(3).Value & "-" & .Rows(i).Cells(4).Value & ")"
                    OlaydakiDurumu = .Rows(i).Cells(5).Value : ifadeMetni = .Rows(i).Cells(7).Value
                    '----Pdf aktar------------------------
                    Dim KATIL As String = ""
                    Dim table As PdfPTable = New PdfPTable(5)
                    table.SpacingAfter = 2
                    ' Same width as the teacher form: 595 − 30 − 20 = 545 points, split into five
                    ' columns of 109 points.
                    table.TotalWidth = pdfBelge.PageSize.Width - pdfBelge.LeftMargin - pdfBelge.RightMargin
                    table.LockedWidth = True
                    Dim iArray As Single() = {1.0F, 1.0F, 1.0F, 1.0F, 1.0F}
                    table.SetWidths(iArray)
                    Dim cell As PdfPCell = New PdfPCell(New Phrase(TurkceYap(KurulAdı) & " KURULU VELİ BİLGİ TOPLAMA FORMU", yaziFont16Kalın))
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE : cell.HorizontalAlignment = Element.ALIGN_CENTER : cell.Colspan = 5
                    cell.BorderWidth = 0 : cell.MinimumHeight = 35
                    table.AddCell(cell)

                    ' The intro asks the parent about the student's relationships at home and with
                    ' their surroundings; the student text is built the same way, "X (Y-Z)" from
                    ' cells 2, 3 and 4.
                    KATIL = "          " & KurulAdı & " Kurulunda görüşülmesi için gönderilen " & ÖgrenciSınıfNo & "' a ait dosya ile ilgili olarak adı geçen öğrenci hakkında velisi olarak sizden bilgi almamız gerekmektedir. Öğrencinin yaşadığı çevresiyle, annesi, babası, kardeşleri ve diğer aile büyükleiyle olan ilişkilerinin nasıl olduğunu; ayrıca öğrenci hakkında belirtmek istediğniz başka konular varsa aşağıya yazmanızı rica ederim."
                    cell = New PdfPCell(New Phrase(KATIL, yaziFont8düz))
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE : cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.BorderWidth = 0 : cell.Colspan = 5 : cell.MinimumHeight = 22
                    table.AddCell(cell)

                    ' The four-column name block pairs with the one-column date cell below to fill
                    ' a row of five columns.
                    KATIL = "Adınız ve Soyadınız:................................................" & vbNewLine & vbNewLine & "Yakınlığınız: ....................................."
                    cell = New PdfPCell(New Phrase(KATIL, yaziFont8düz))
                    cell.VerticalAlignment = Element.ALIGN_BOTTOM : cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.BorderWidth = 0 : cell.Colspan = 4 : cell.MinimumHeight = 65
                    table.AddCell(cell)

                    KATIL = TxtTarih.Value.Date
                    KATIL &= vbNewLine & KurulBaşkanı
                    KATIL &= vbNewLine & "" & KurulAdı & " Kurulu Başkanı"
                    cell = New PdfPCell(New Phrase(KATIL, yaziFont7düz))
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE : cell.HorizontalAlignment = Element.ALIGN_CENTER
                    cell.BorderWidth = 0 : cell.MinimumHeight = 45
                    table.AddCell(cell)

                    KATIL = "Öğrenci Hakkındaki Görüşlerim:"
                    cell = New PdfPCell(New Phrase(KATIL, yaziFont8Kalın))
                    cell.VerticalAlignment = Element.ALIGN_MIDDLE : cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.BorderWidth = 0 : cell.BorderWidthBottom = 2 : cell.MinimumHeight = 15 : cell.Colspan = 5
                    table.AddCell(cell)

                    ' One block of 34 lines at 16 points each takes 544 points; the teacher form's
                    ' two 18-line blocks plus their labels take 608.
                    For h = 1 To 34
                        KATIL = ""
                        cell = New PdfPCell(New Phrase(KATIL, yaziFont7düz))
                        cell.VerticalAlignment = Element.ALIGN_BOTTOM : cell.HorizontalAlignment = Element.ALIGN_LEFT
                        cell.BorderWidth = 0 : cell.BorderWidthBottom = 0.1 : cell.MinimumHeight = 16 : cell.Colspan = 5
                        table.AddCell(cell)
                    Next

                    KATIL = "Tarih: ....../ ....../ 20......" & vbNewLine & vbNewLine & "İmza: ............................."
                    cell = New PdfPCell(New Phrase(KATIL, yaziFont8düz))
                    cell.VerticalAlignment = Element.ALIGN_BOTTOM : cell.HorizontalAlignment = Element.ALIGN_LEFT
                    cell.BorderWidth = 0 : cell.MinimumHeight = 30 : cell.Colspan = 5
                    table.AddCell(cell)

                    pdfBelge.Add(table)
                    ' As before, the page break after the last table does not add an empty
                    ' trailing page.
                    pdfBelge.NewPage()
                    '----------------------------
                End If
            Next
        End With
        ' The document must be closed before PdfReader opens the same path below.
        pdfBelge.Close()
        'Demo kullanıcıları bu bölümü kullanamaz-----
        If DemoBoolean = False Then
            Dim reader As PdfReader = Nothing
            Dim damga As PdfStamper = Nothing
            Dim img As iTextSharp.text.Image = Nothing  ' Image nesnesi
            Dim cb As PdfContentByte = Nothing ' İçerik yazmak için PdfContentByte nesnesi
            Dim sayfaBoyutu As iTextSharp.text.Rectangle = Nothing ' Sayfa boyutu
            Dim x, y As Single ' Görselin konumu
            Dim SayfaSayısı = 0
            Dim ImageYeri As String = Application.StartupPath & "\img.jpg"
            ' This is the same output path as in the teacher routine, so whichever routine runs
            ' last leaves its form in this file.
            Dim OutputFile As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"
            reader = New PdfReader(DosyaYolu)
            sayfaBoyutu = reader.GetPageSizeWithRotation(1)
            ' The stamper reads pages from the intermediate file and writes the overlaid copy to
            ' OutputFile.
            damga = New PdfStamper(reader, New FileStream(OutputFile, FileMode.Create))
            If File.Exists(ImageYeri) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If File.Exists(DosyaYolu) = True Then File.Delete(DosyaYolu)
            Else
                img = iTextSharp.text.Image.GetInstance(ImageYeri)
                ' Görselin sayfaya sığması için boyutlandır
                If img.Width > sayfaBoyutu.Width OrElse img.Height > sayfaBoyutu.Height Then
                    img.ScaleToFit(sayfaBoyutu.Width, sayfaBoyutu.Height)
                    ' Ortalamak için X ve Y konumunu hesapla
                    x = (sayfaBoyutu.Width - img.ScaledWidth) / 2
                    y = (sayfaBoyutu.Height - img.ScaledHeight) / 2
                Else
                    ' Görsel sayfadan küçükse ortalamak için konumu hesapla
                    x = (sayfaBoyutu.Width - img.Width) / 2
                    y = (sayfaBoyutu.Height - img.Height) / 2
                End If
                ' Görseli sayfanın üzerine yerleştir
                img.SetAbsolutePosition(x, y)
                ' The page count equals the number of checked students, so each student's page
                ' receives the image.
                SayfaSayısı = reader.NumberOfPages
                ' Görseli her sayfaya ekle
                For i As Integer = 1 To SayfaSayısı
                    ' Drawn under the page content, as in the teacher routine, so the text stays
                    ' above the image.
                    cb = damga.GetUnderContent(i) ' İçeriği yazmak için içerik yöneticisi
                    cb.AddImage(img)  ' Görseli ekle
                Next
                damga.Close()
                reader.Close()
                ' The intermediate file is deleted only after the stamper and reader are closed.
                If File.Exists(DosyaYolu) = True Then File.Delete(DosyaYolu)
                Process.Start(OutputFile)
            End If
        Else
            ' In this branch the plain file is opened directly and left in place for the next
            ' run's search loop to handle.
            Process.Start(DosyaYolu)
        End If
        '------------------
        Me.Cursor = Cursors.Default
    End Sub

End Class
