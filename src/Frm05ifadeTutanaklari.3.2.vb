' Builds printable A4 PDF forms with one form per GridÖgrenci row whose column 1 checkbox is
' ticked. YazBilgiToplamaOlay lays out a form asking about the event in TxtOlayMetni, and
' YazBilgiToplamaÖgretmen lays out one asking a teacher about a student. Both follow the same
' path: stop if a ticked row lacks column 7 text, find a deletable or free file name in the
' startup folder, draw each form as one five-column PdfPTable, then close the document. When
' DemoBoolean is False, the finished file is reread, img.jpg is drawn under every page into
' DİSİPLİNdemorapor.pdf, and that copy is opened; otherwise the first file is opened directly.
Imports System.Data.OleDb
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Printing
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.IO


Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form


#Region "PDF Yaz Bilgi Toplama Muhatap"
    ''' <summary>
    ''' Writes the event form. TxtOlayMetni, TxtTarih, KurulAdı and KurulBaşkanı are read again for
    ''' every ticked row, so every form carries the same event text and signature block; only the
    ''' number of ticked rows changes the page count.
    ''' </summary>
    Public Sub YazBilgiToplamaOlay()
        Dim i As Integer
        Dim sayac As Integer = 0
        Dim MDosyaİsmi As String = "bilgitoplamaolay-tutanagi"
        Dim SonDosyaİsmi As String
        Dim PDFYAPRAPOR As Document
        Dim kalinlik As Integer
        Dim bf As BaseFont
        Dim baslik As Font, alt As Font
        Dim baslik1 As Font, baslik2 As Font, baslik3 As Font, baslik4 As Font, baslik5 As Font, baslik6 As Font, baslik7 As Font, baslik8 As Font
        Dim hata As Exception
        '*******************************************************************************************
        For i = 0 To GridÖgrenci.Rows.Count - 1
            ' A ticked row whose column 7 is Nothing or empty stops the whole method before any
            ' file is touched, because appending "" turns Nothing into an empty string. The
            ' non-short-circuit And evaluates both sides on every row.
            If (GridÖgrenci.Rows(i).Cells(1).Value = True) And GridÖgrenci.Rows(i).Cells(7).Value & "" = "" Then
                MsgBox("Öğrenciye çift tıklatarak İfade metnini girip kaydeniz.", vbCritical, "UYARI")
                Exit Sub
            End If
        Next
        ' Set only after validation, so the early Exit Sub above never needs the reset at
        ' sonrakialan.
        Me.Cursor = Cursors.WaitCursor
' Retry point for the output name. If the existing file cannot be deleted, for example while a PDF
' viewer holds it open, sayac goes up and the next name is tried. A locked
' bilgitoplamaolay-tutanagi0.pdf leads to bilgitoplamaolay-tutanagi1.pdf, and a name with no file
' behind it is accepted at once.
dosyadanilkalanoku:
10:     SonDosyaİsmi = Application.StartupPath & "\" & MDosyaİsmi & sayac & ".pdf"
        Try
            If IO.File.Exists(SonDosyaİsmi) = True Then
                IO.File.Delete(SonDosyaİsmi)
            End If
        Catch ex As Exception
            hata = ex
            ' Counting up from 0 means the lowest-numbered name that can be cleared wins, so old
            ' numbered files are reused once they are released.
            sayac = sayac + 1
            GoTo dosyadanilkalanoku
        End Try
        '################################################################################
        kalinlik = 6 'tablolarin çizgi kalinligi
        ' iTextSharp takes margins in the order left, right, top, bottom, in points, so the left
        ' edge gets 30 and the others 20. A4 is 595 by 842 points, which leaves 802 points of
        ' writable height.
        PDFYAPRAPOR = New Document(PageSize.A4, 30, 20, 20, 20) ' Rapor boyutu 
        ' The file was deleted just above, so OpenOrCreate starts a new file. The writer keeps
        ' this stream until PDFYAPRAPOR.Close, which the PdfReader further down depends on.
        PdfWriter.GetInstance(PDFYAPRAPOR, New FileStream(SonDosyaİsmi.ToString, FileMode.OpenOrCreate)) 'açilmasini istedigimiz PDF dosyasini belirtmek ve olusturdugumuz raponun dosyaya aktarilmasini saglamak için kullanilan kod blogumuz. 
        ' IDENTITY_H with an embedded font lets Turkish letters such as ş, ğ and ı print whatever
        ' fonts the reader has installed. The font is loaded from this fixed Windows path.
        bf = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED) 'kendi fontumu kendim yükleyecegim
        ' The third Font argument is the iTextSharp style: 0 normal, 1 bold, 2 italic. Sizes are
        ' in points.
        baslik = New Font(bf, 16, 1)
        baslik1 = New Font(bf, 9, 1)
        baslik2 = New Font(bf, 8, 1)
        baslik4 = New Font(bf, 7, 1)
        baslik5 = New Font(bf, 8, 0)
        baslik6 = New Font(bf, 7, 0)
        baslik7 = New Font(bf, 7, 2)
        baslik8 = New Font(bf, 6, 0)
        '#################################################################################################################################
        If Not PDFYAPRAPOR.IsOpen Then PDFYAPRAPOR.Open()


        ' Second pass over the same rows. Each ticked row produces one table followed by a page
        ' break, so three ticked rows give at least three pages.
        For i = 0 To GridÖgrenci.Rows.Count - 1
            ' For a ticked row, cells 2, 3 and 4 are combined as "c2 (c3-c4)". For example, A, 9
            ' and 15 become "A (9-15)". Cells 5 and 7 are copied into OlaydakiDurumu and
            ' ifadeMetni.
            If GridÖgrenci.Rows(i).Cells(1).Value = True Then
                ÖgrenciSınıfNo = GridÖgrenci.Rows(i).Cells(2).Value & " (" & GridÖgrenci.Rows(i).Cells(3).Value & "-" & GridÖgrenci.Rows(i).Cells(4).Value & ")"
                OlaydakiDurumu = GridÖgrenci.Rows(i).Cells(5).Value
                ifadeMetni = GridÖgrenci.Rows(i).Cells(7).Value
                Dim ifade As String = ""
                'Tüm kağıt                ************************************************************************************************************
                Dim TumKagit As New PdfPTable(5)
                TumKagit.SpacingAfter = 2
                ' The table spans exactly the writable width: 595 - 30 - 20 = 545 points.
                ' LockedWidth makes iTextSharp use this absolute width, and five equal relative
                ' widths give 109 points per column.
                TumKagit.TotalWidth = PDFYAPRAPOR.PageSize.Width - PDFYAPRAPOR.LeftMargin - PDFYAPRAPOR.RightMargin
                TumKagit.LockedWidth = True
                Dim tumkagitgenislik As Single() = {1.0F, 1.0F, 1.0F, 1.0F, 1.0F}
                ' Five columns let one row split into a four-column event cell and a one-column
                ' signature cell. Every other cell on this form spans all five.
                TumKagit.SetWidths(tumkagitgenislik)

                'Kurum adı
                Dim kurumAdi As New PdfPCell(New Phrase(TurkceYap(KurulAdı) & " KURULU BİLGİ TOPLAMA FORMU - Olay", baslik))
                kurumAdi.VerticalAlignment = Element.ALIGN_MIDDLE : kurumAdi.HorizontalAlignment = Element.ALIGN_CENTER
                kurumAdi.Colspan = 5 : kurumAdi.BorderWidth = 0.0F : kurumAdi.MinimumHeight = 35.0F
                TumKagit.AddCell(kurumAdi)


                '----------Özet Bilgiler-------------------
                ifade = "          " & KurulAdı & " kurulunda görüşülmesi için gönderilen aşağıda açıklaması bulunan olayla ilgili olarak sizden bilgi almamız gerekmektedir. Olayla ilgili bilgi ve görüşlerinizi, adı geçen öğrenciler hakkındaki düşüncelerinizi aşağıya yazmanızı rica ederim."
                ' The ten leading spaces in ifade act as a first-line indent for the request
                ' paragraph.
                Dim noktasizadi1 As New PdfPCell(New Phrase(ifade, baslik5))
                noktasizadi1.VerticalAlignment = Element.ALIGN_MIDDLE : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT
                noktasizadi1.BorderWidth = 0.0F : noktasizadi1.Colspan = 5 : noktasizadi1.MinimumHeight = 22
                TumKagit.AddCell(noktasizadi1)

                noktasizadi1 = New PdfPCell(New Phrase("OLAY: ", baslik2))
                noktasizadi1.VerticalAlignment = Element.ALIGN_TOP : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT
                noktasizadi1.BorderWidth = 0.0F : noktasizadi1.Colspan = 5
                TumKagit.AddCell(noktasizadi1)


                ifade = TxtOlayMetni.Text
                noktasizadi1 = New PdfPCell(New Phrase(ifade, baslik5))
                noktasizadi1.VerticalAlignment = Element.ALIGN_TOP : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT : noktasizadi1.BorderWidth = 0.0F
                ' This span of 4 and the single-column date-and-chair cell that follows together
                ' fill one row of five. Changing either span shifts every later cell out of its
                ' row.
                noktasizadi1.Colspan = 4 : noktasizadi1.MinimumHeight = 65
                TumKagit.AddCell(noktasizadi1)

                ' Converting a Date whose time part is midnight gives only the date, in the
                ' current culture's short date format. The chair's name and title are then stacked
                ' beneath it on separate lines.
                ifade = CType(TxtTarih.Value.Date, String)
                ifade = ifade & ControlChars.NewLine & KurulBaşkanı
                ifade = ifade & ControlChars.NewLine & KurulAdı & " Kurulu Başkanı"
                noktasizadi1 = New PdfPCell(New Phrase(ifade, baslik6))
                noktasizadi1.VerticalAlignment = Element.ALIGN_MIDDLE : noktasizadi1.HorizontalAlignment = Element.ALIGN_CENTER : noktasizadi1.BorderWidth = 0.0F
                noktasizadi1.MinimumHeight = 45
                TumKagit.AddCell(noktasizadi1)

                'Öğrenciler
                ifade = "Adınız ve Soyadınız:................................................" & ControlChars.NewLine & ControlChars.NewLine
                ifade = ifade & "Sınıfınız ve Numaranız: ....................................."
                ' The dotted runs and blank lines leave room for the student to write in name,
                ' class and number by hand.
                noktasizadi1 = New PdfPCell(New Phrase(ifade, baslik6))
                noktasizadi1.VerticalAlignment = Element.ALIGN_MIDDLE : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT : noktasizadi1.BorderWidth = 0.0F
                noktasizadi1.Colspan = 5
                TumKagit.AddCell(noktasizadi1)

                ifade = "Olayla İlgili Bilgilerim:"
                noktasizadi1 = New PdfPCell(New Phrase(ifade, baslik2))
                noktasizadi1.VerticalAlignment = Element.ALIGN_MIDDLE : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT : noktasizadi1.BorderWidth = 0.0F
                ' With BorderWidth at 0, BorderWidthBottom changes only the lower edge, drawing a
                ' 2-point rule under the heading and no frame around it.
                noktasizadi1.BorderWidthBottom = 2 : noktasizadi1.MinimumHeight = 25 : noktasizadi1.Colspan = 5
                TumKagit.AddCell(noktasizadi1)
                ' Sixteen empty cells form ruled writing lines. Each has only a 0.1-point bottom
                ' border and relies on MinimumHeight 16 for its height, giving 16 × 16 = 256
                ' points of writing space.
                For y = 1 To 16
                    ifade = ""
                    noktasizadi1 = New PdfPCell(New Phrase(ifade, baslik6))
                    noktasizadi1.VerticalAlignment = Element.ALIGN_BOTTOM : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT : noktasizadi1.BorderWidth = 0.0F : noktasizadi1.BorderWidthBottom = 0.1F
                    noktasizadi1.MinimumHeight = 16 : noktasizadi1.Colspan = 5
                    TumKagit.AddCell(noktasizadi1)
                Next y
                ifade = "Arkadaşım Hakkındaki Görüşlerim:"
                noktasizadi1 = New PdfPCell(New Phrase(ifade, baslik2))
                noktasizadi1.VerticalAlignment = Element.ALIGN_MIDDLE : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT : noktasizadi1.BorderWidth = 0.0F
                noktasizadi1.BorderWidthBottom = 2 : noktasizadi1.MinimumHeight = 25 : noktasizadi1.Colspan = 5
                TumKagit.AddCell(noktasizadi1)
                ' The second block uses 17-point lines, so it gives 16 × 17 = 272 points, slightly
                ' more than the block above.
                For y = 1 To 16
                    ifade = ""
                    noktasizadi1 = New PdfPCell(New Phrase(ifade, baslik6))
                    noktasizadi1.VerticalAlignment = Element.ALIGN_BOTTOM : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT : noktasizadi1.BorderWidth = 0.0F : noktasizadi1.BorderWidthBottom = 0.1F
                    noktasizadi1.MinimumHeight = 17 : noktasizadi1.Colspan = 5
                    TumKagit.AddCell(noktasizadi1)
                Next y

                'imzalar
                ifade = "Tarih: ....../ ....../ 20......" & ControlChars.NewLine & ControlChars.NewLine
                ifade = ifade & "İmza: ............................."
                ' The date here is left as dotted blanks for handwriting, unlike the TxtTarih date
                ' in the header cell.
                noktasizadi1 = New PdfPCell(New Phrase(ifade, baslik5))
                noktasizadi1.VerticalAlignment = Element.ALIGN_BOTTOM : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT : noktasizadi1.BorderWidth = 0.0F
                noktasizadi1.MinimumHeight = 30 : noktasizadi1.Colspan = 5
                TumKagit.AddCell(noktasizadi1)

                ' The finished table is added in one piece. If it is taller than the space left on
                ' the page, iTextSharp carries its remaining rows onto the next page.
                PDFYAPRAPOR.Add(TumKagit)
                ' Starts the next student's form on a fresh page. iTextSharp ignores NewPage on a
                ' page that holds nothing, so the last call leaves no trailing blank page.
                PDFYAPRAPOR.NewPage()
                'Tüm kağıt*****************************************************************************************
            End If
        Next
        ' Closing writes the PDF and releases the FileStream. The PdfReader below opens this same
        ' file, so that step must come after this one.
        PDFYAPRAPOR.Close()
        '#######################################################################################################
        '###############################################################################################################
        ' PDF BELGESİ EKLEME KODLARI
        ' PDF BELGESİ EKLEME KODLARI
        ' PDF BELGESİ EKLEME KODLARI
        ' PDF BELGESİ EKLEME KODLARI
        '###############################################################################################################
        If DemoBoolean = False Then
            ' Runs when DemoBoolean is False. The just-written file is the source and the output
            ' goes to a second file, so the source stays readable until it is deleted after
            ' stamping.
            Dim ReadProtectedPdf As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim Resim As iTextSharp.text.Image
            Dim CB As PdfContentByte = Nothing
            Dim sayfaRectangle As Rectangle = Nothing
            Dim posX As Single, posY As Single
            Dim PageCount As Integer = 0
            Dim DosyaYolu As String = Application.StartupPath & "\img.jpg"
            Dim ProtectedPdfFileName As String = Application.StartupPath & "\" & "DİSİPLİNdemorapor.pdf"
            ReadProtectedPdf = New PdfReader(SonDosyaİsmi)
            ' Only page 1's size is read. Every page was created as A4 by the Document
            ' constructor, so the centering worked out from it suits all pages.
            sayfaRectangle = ReadProtectedPdf.GetPageSizeWithRotation(1)
            Try
                ' FileMode.Create empties any existing DİSİPLİNdemorapor.pdf. If that file is
                ' locked, the IOException lands in the Catch below, the reader is closed and
                ' control jumps to the cursor reset, leaving the first file in place.
                stamper = New PdfStamper(ReadProtectedPdf, New FileStream(ProtectedPdfFileName, FileMode.Create))
            Catch ex As IOException
                ReadProtectedPdf.Close()
                MsgBox("Rapor dosyası başka bir programda açık. Dosyayı kapatıp tekrar deneyin.", vbCritical, "UYARI")
                GoTo sonrakialan
            End Try
            ' If img.jpg is missing, a message is shown, the first file is deleted and nothing is
            ' opened.
            If File.Exists(DosyaYolu) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", 16, "UYARI")
                If File.Exists(SonDosyaİsmi) = True Then File.Delete(SonDosyaİsmi)
                GoTo sonrakialan
            End If
            Resim = Image.GetInstance(DosyaYolu)
            ' An image larger than the page in either direction is shrunk with ScaleToFit, which
            ' keeps its aspect ratio, and then centered. On a 595×842 page, a 1190×842 image
            ' becomes 595×421, giving posX 0 and posY 210.5.
            If Resim.Width > sayfaRectangle.Width OrElse Resim.Height > sayfaRectangle.Height Then
                Resim.ScaleToFit(sayfaRectangle.Width, sayfaRectangle.Height)
                posX = (sayfaRectangle.Width - Resim.ScaledWidth) / 2
                posY = (sayfaRectangle.Height - Resim.ScaledHeight) / 2
            Else
                ' A smaller image keeps its native size and is only centered. A 300×200 image
                ' gives posX (595 - 300) / 2 = 147.5 and posY (842 - 200) / 2 = 321.
                posX = (sayfaRectangle.Width - Resim.Width) / 2
                posY = (sayfaRectangle.Height - Resim.Height) / 2
            End If
            ' PdfContentByte.AddImage needs an absolute position, and this one Image object with
            ' its position is reused on every page.
            Resim.SetAbsolutePosition(posX, posY)
            PageCount = ReadProtectedPdf.NumberOfPages
            For pName As Integer = 1 To PageCount
                ' GetUnderContent draws beneath each page's existing content, so the form's text
                ' and lines stay visible on top of the picture.
                CB = stamper.GetUnderContent(pName)
                CB.AddImage(Resim)
            Next pName
            ' The stamper is closed before the reader so the stamped file is fully written. Only
            ' then is the first file deleted and the stamped copy opened with the system's default
            ' PDF handler.
            stamper.Close()
            ReadProtectedPdf.Close()
            If File.Exists(SonDosyaİsmi) = True Then File.Delete(SonDosyaİsmi)
            System.Diagnostics.Process.Start(ProtectedPdfFileName)
        Else
            ' With DemoBoolean True, the first file is opened as written, with no image added.
            System.Diagnostics.Process.Start(SonDosyaİsmi)
        End If
' Both GoTo jumps above end here, so the wait cursor is restored on the locked-file and
' missing-image paths as well as on the normal one.
sonrakialan:
100:    Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same flow as YazBilgiToplamaOlay, but it writes numbered bilgitoplamaögretmen-tutanagi files
    ''' and lays out a teacher's questionnaire. ÖgrenciSınıfNo from each ticked row is placed in the
    ''' request paragraph, so each form names its own student.
    ''' </summary>
    Public Sub YazBilgiToplamaÖgretmen()
        Dim i As Integer
        Dim sayac As Integer = 0
        Dim MDosyaİsmi As String = "bilgitoplamaögretmen-tutanagi"
        Dim SonDosyaİsmi As String
        Dim PDFYAPRAPOR As Document
        Dim kalinlik As Integer
        Dim bf As BaseFont
        Dim baslik As Font, alt As Font
        Dim baslik1 As Font, baslik2 As Font, baslik3 As Font, baslik4 As Font, baslik5 As Font, baslik6 As Font, baslik7 As Font, baslik8 As Font
        Dim hata As Exception
        '*******************************************************************************************
        For i = 0 To GridÖgrenci.Rows.Count - 1
            ' Same gate as the event form: any ticked row with an empty column 7 cancels the whole
            ' run before the cursor changes or any file is created.
            If (GridÖgrenci.Rows(i).Cells(1).Value = True) And GridÖgrenci.Rows(i).Cells(7).Value & "" = "" Then
                MsgBox("Öğrenciye çift tıklatarak İfade metnini girip kaydeniz.", vbCritical, "UYARI")
                Exit Sub
            End If
        Next
        Me.Cursor = Cursors.WaitCursor
' Retries with a higher suffix until a name can be cleared. This numbering runs separately from
' the event form's because the base name differs.
dosyadanilkalanoku:
10:     SonDosyaİsmi = Application.StartupPath & "\" & MDosyaİsmi & sayac & ".pdf"
        Try
            If IO.File.Exists(SonDosyaİsmi) = True Then
                IO.File.Delete(SonDosyaİsmi)
            End If
        Catch ex As Exception
            hata = ex
            sayac = sayac + 1
            GoTo dosyadanilkalanoku
        End Try
        '################################################################################
        kalinlik = 6 'tablolarin çizgi kalinligi
        PDFYAPRAPOR = New Document(PageSize.A4, 30, 20, 20, 20) ' Rapor boyutu 
        ' The old file was removed just above, so OpenOrCreate starts from an empty file here too.
        PdfWriter.GetInstance(PDFYAPRAPOR, New FileStream(SonDosyaİsmi.ToString, FileMode.OpenOrCreate)) 'açilmasini istedigimiz PDF dosyasini belirtmek ve olusturdugumuz raponun dosyaya aktarilmasini saglamak için kullanilan kod blogumuz. 
        bf = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED) 'kendi fontumu kendim yükleyecegim
        baslik = New Font(bf, 16, 1)
        baslik1 = New Font(bf, 9, 1)
        baslik2 = New Font(bf, 8, 1)
        baslik4 = New Font(bf, 7, 1)
        baslik5 = New Font(bf, 8, 0)
        baslik6 = New Font(bf, 7, 0)
        baslik7 = New Font(bf, 7, 2)
        baslik8 = New Font(bf, 6, 0)
        '#################################################################################################################################
        If Not PDFYAPRAPOR.IsOpen Then PDFYAPRAPOR.Open()


        For i = 0 To GridÖgrenci.Rows.Count - 1
            ' ÖgrenciSınıfNo is filled before the table is built because the paragraph below
            ' embeds it. For cells A, 9 and 15, the paragraph names "A (9-15)".
            If GridÖgrenci.Rows(i).Cells(1).Value = True Then
                ÖgrenciSınıfNo = GridÖgrenci.Rows(i).Cells(2).Value & " (" & GridÖgrenci.Rows(i).Cells(3).Value & "-" & GridÖgrenci.Rows(i).Cells(4).Value & ")"
                OlaydakiDurumu = GridÖgrenci.Rows(i).Cells(5).Value
                ifadeMetni = GridÖgrenci.Rows(i).Cells(7).Value
                Dim ifade As String = ""
                'Tüm kağıt                ************************************************************************************************************
                Dim TumKagit As New PdfPTable(5)
                TumKagit.SpacingAfter = 2
                TumKagit.TotalWidth = PDFYAPRAPOR.PageSize.Width - PDFYAPRAPOR.LeftMargin - PDFYAPRAPOR.RightMargin
                TumKagit.LockedWidth = True
                Dim tumkagitgenislik As Single() = {1.0F, 1.0F, 1.0F, 1.0F, 1.0F}
                TumKagit.SetWidths(tumkagitgenislik)

                'Kurum adı
                Dim kurumAdi As New PdfPCell(New Phrase(TurkceYap(KurulAdı) & " KURULU BİLGİ TOPLAMA FORMU - Öğretmen", baslik))
                kurumAdi.VerticalAlignment = Element.ALIGN_MIDDLE : kurumAdi.HorizontalAlignment = Element.ALIGN_CENTER
                kurumAdi.Colspan = 5 : kurumAdi.BorderWidth = 0.0F : kurumAdi.MinimumHeight = 35.0F
                TumKagit.AddCell(kurumAdi)


                '----------Özet Bilgiler-------------------
                ifade = "          " & KurulAdı & " Kurulunda görüşülmesi için gönderilen " & ÖgrenciSınıfNo & "' a ait dosya ile ilgili olarak adı geçen öğrenci hakkında sizden bilgi almamız gerekmektedir. Öğrenci hakkındaki görüşlerinizi (dersinizdeki tutumu, ders dışı faaliyetleri ve arkadaşları ile ilişkileri) aşağıya yazmanızı rica ederim."
                ' Unlike the event form, the request paragraph is followed directly by the name
                ' and branch cell; there is no event text block.
                Dim noktasizadi1 As New PdfPCell(New Phrase(ifade, baslik5))
                noktasizadi1.VerticalAlignment = Element.ALIGN_MIDDLE : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT
                noktasizadi1.BorderWidth = 0.0F : noktasizadi1.Colspan = 5 : noktasizadi1.MinimumHeight = 22
                TumKagit.AddCell(noktasizadi1)

                'Öğretmen
                ifade = "Adınız ve Soyadınız:................................................" & ControlChars.NewLine & ControlChars.NewLine
                ifade = ifade & "Branşınız: ....................................."
                noktasizadi1 = New PdfPCell(New Phrase(ifade, baslik5))
                noktasizadi1.VerticalAlignment = Element.ALIGN_BOTTOM : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT : noktasizadi1.BorderWidth = 0.0F
                ' This four-column name and branch cell shares a row with the one-column
                ' date-and-chair cell below, and MinimumHeight 65 sets that row's height.
                noktasizadi1.MinimumHeight = 65 : noktasizadi1.Colspan = 4
                TumKagit.AddCell(noktasizadi1)

                ' Same date-and-chair block as on the event form, at 7-point normal type.
                ifade = CType(TxtTarih.Value.Date, String)
                ifade = ifade & ControlChars.NewLine & KurulBaşkanı
                ifade = ifade & ControlChars.NewLine & KurulAdı & " Kurulu Başkanı"
                noktasizadi1 = New PdfPCell(New Phrase(ifade, baslik6))
                noktasizadi1.VerticalAlignment = Element.ALIGN_MIDDLE : noktasizadi1.HorizontalAlignment = Element.ALIGN_CENTER : noktasizadi1.BorderWidth = 0.0F
                noktasizadi1.MinimumHeight = 45
                TumKagit.AddCell(noktasizadi1)

                'sorun
                ifade = "Öğrenci Hakkındaki Görüşlerim:"
                noktasizadi1 = New PdfPCell(New Phrase(ifade, baslik2))
                noktasizadi1.VerticalAlignment = Element.ALIGN_MIDDLE : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT : noktasizadi1.BorderWidth = 0.0F
                ' The main heading keeps a 2-point bottom rule, while the three subheadings below
                ' use the thin 0.1-point rule of the writing lines.
                noktasizadi1.BorderWidthBottom = 2 : noktasizadi1.MinimumHeight = 15 : noktasizadi1.Colspan = 5
                TumKagit.AddCell(noktasizadi1)
                ifade = "Dersimdeki Tutumu: "
                noktasizadi1 = New PdfPCell(New Phrase(ifade, baslik2))
                noktasizadi1.VerticalAlignment = Element.ALIGN_MIDDLE : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT : noktasizadi1.BorderWidth = 0.0F : noktasizadi1.BorderWidthBottom = 0.1F
                noktasizadi1.MinimumHeight = 16 : noktasizadi1.Colspan = 5
                TumKagit.AddCell(noktasizadi1)
                ' Each of the three topics gets twelve 16-point lines, 3 × 12 × 16 = 576 points in
                ' all, plus a 16-point subheading.
                For y = 1 To 12
                    ifade = ""
                    noktasizadi1 = New PdfPCell(New Phrase(ifade, baslik6))
                    noktasizadi1.VerticalAlignment = Element.ALIGN_BOTTOM : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT : noktasizadi1.BorderWidth = 0.0F : noktasizadi1.BorderWidthBottom = 0.1F
                    noktasizadi1.MinimumHeight = 16 : noktasizadi1.Colspan = 5
                    TumKagit.AddCell(noktasizadi1)
                Next y
                ifade = "Ders Dışı Faaliyetleri: "
                noktasizadi1 = New PdfPCell(New Phrase(ifade, baslik2))
                noktasizadi1.VerticalAlignment = Element.ALIGN_MIDDLE : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT : noktasizadi1.BorderWidth = 0.0F : noktasizadi1.BorderWidthBottom = 0.1F
                noktasizadi1.MinimumHeight = 16 : noktasizadi1.Colspan = 5
                TumKagit.AddCell(noktasizadi1)
                ' Second topic block, laid out the same way as the first so the three sections
                ' line up.
                For y = 1 To 12
                    ifade = ""
                    noktasizadi1 = New PdfPCell(New Phrase(ifade, baslik6))
                    noktasizadi1.VerticalAlignment = Element.ALIGN_BOTTOM : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT : noktasizadi1.BorderWidth = 0.0F : noktasizadi1.BorderWidthBottom = 0.1F
                    noktasizadi1.MinimumHeight = 16 : noktasizadi1.Colspan = 5
                    TumKagit.AddCell(noktasizadi1)
                Next y
                ifade = "Arkadaşları İle İlişkisi: "
                noktasizadi1 = New PdfPCell(New Phrase(ifade, baslik2))
                noktasizadi1.VerticalAlignment = Element.ALIGN_MIDDLE : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT : noktasizadi1.BorderWidth = 0.0F : noktasizadi1.BorderWidthBottom = 0.1F
                noktasizadi1.MinimumHeight = 16 : noktasizadi1.Colspan = 5
                TumKagit.AddCell(noktasizadi1)
                ' Third topic block. Its twelve lines complete the 576 points of writing space
                ' before the signature cell.
                For y = 1 To 12
                    ifade = ""
                    noktasizadi1 = New PdfPCell(New Phrase(ifade, baslik6))
                    noktasizadi1.VerticalAlignment = Element.ALIGN_BOTTOM : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT : noktasizadi1.BorderWidth = 0.0F : noktasizadi1.BorderWidthBottom = 0.1F
                    noktasizadi1.MinimumHeight = 16 : noktasizadi1.Colspan = 5
                    TumKagit.AddCell(noktasizadi1)
                Next y
                'imzalar
                ifade = "Tarih: ....../ ....../ 20......" & ControlChars.NewLine & ControlChars.NewLine
                ifade = ifade & "İmza: ............................."
                ' The dotted date and signature lines close the form at the bottom, with
                ' MinimumHeight 30 keeping them clear of the last ruled line.
                noktasizadi1 = New PdfPCell(New Phrase(ifade, baslik5))
                noktasizadi1.VerticalAlignment = Element.ALIGN_BOTTOM : noktasizadi1.HorizontalAlignment = Element.ALIGN_LEFT : noktasizadi1.BorderWidth = 0.0F
                noktasizadi1.MinimumHeight = 30 : noktasizadi1.Colspan = 5
                TumKagit.AddCell(noktasizadi1)

                ' The table is added whole; if the three topic blocks push it past the page's
                ' writable height, iTextSharp carries the rest onto the next page.
                PDFYAPRAPOR.Add(TumKagit)
                ' Each teacher form starts on a fresh page. The final call adds no empty page
                ' because nothing follows it.
                PDFYAPRAPOR.NewPage()
                'Tüm kağıt*****************************************************************************************
            End If
        Next
        ' Must come before the PdfReader below opens this file, since closing is what finishes
        ' writing it.
        PDFYAPRAPOR.Close()
        '#######################################################################################################
        '###############################################################################################################
        ' PDF BELGESİ EKLEME KODLARI
        ' PDF BELGESİ EKLEME KODLARI
        ' PDF BELGESİ EKLEME KODLARI
        ' PDF BELGESİ EKLEME KODLARI
        '###############################################################################################################
        If DemoBoolean = False Then
            ' Identical stamping step to the event form, using the same fixed output name
            ' DİSİPLİNdemorapor.pdf, so one form's stamped copy replaces the other's.
            Dim ReadProtectedPdf As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim Resim As iTextSharp.text.Image
            Dim CB As PdfContentByte = Nothing
            Dim sayfaRectangle As Rectangle = Nothing
            Dim posX As Single, posY As Single
            Dim PageCount As Integer = 0
            Dim DosyaYolu As String = Application.StartupPath & "\img.jpg"
            Dim ProtectedPdfFileName As String = Application.StartupPath & "\" & "DİSİPLİNdemorapor.pdf"
            ReadProtectedPdf = New PdfReader(SonDosyaİsmi)
            ' Page 1's rotated size is used for centering; all pages share the A4 size set when
            ' the document was created.
            sayfaRectangle = ReadProtectedPdf.GetPageSizeWithRotation(1)
            Try
                ' A locked DİSİPLİNdemorapor.pdf raises IOException here; the reader is closed and
                ' the method jumps to the cursor reset.
                stamper = New PdfStamper(ReadProtectedPdf, New FileStream(ProtectedPdfFileName, FileMode.Create))
            Catch ex As IOException
                ReadProtectedPdf.Close()
                MsgBox("Rapor dosyası başka bir programda açık. Dosyayı kapatıp tekrar deneyin.", vbCritical, "UYARI")
                GoTo sonrakialan
            End Try
            ' Without img.jpg, the first file is deleted and the method ends after the message.
            If File.Exists(DosyaYolu) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", 16, "UYARI")
                If File.Exists(SonDosyaİsmi) = True Then File.Delete(SonDosyaİsmi)
                GoTo sonrakialan
            End If
            Resim = Image.GetInstance(DosyaYolu)
            ' Same fit-and-center rule as on the event form: only an image larger than the page is
            ' scaled down, and both cases are centered on the page.
            If Resim.Width > sayfaRectangle.Width OrElse Resim.Height > sayfaRectangle.Height Then
                Resim.ScaleToFit(sayfaRectangle.Width, sayfaRectangle.Height)
                posX = (sayfaRectangle.Width - Resim.ScaledWidth) / 2
                posY = (sayfaRectangle.Height - Resim.ScaledHeight) / 2
            Else
                posX = (sayfaRectangle.Width - Resim.Width) / 2
                posY = (sayfaRectangle.Height - Resim.Height) / 2
            End If
            Resim.SetAbsolutePosition(posX, posY)
            PageCount = ReadProtectedPdf.NumberOfPages
            For pName As Integer = 1 To PageCount
                ' The picture goes under the content of every page from 1 to NumberOfPages,
                ' including any page a split table continued onto.
                CB = stamper.GetUnderContent(pName)
                CB.AddImage(Resim)
            Next pName
            ' Stamper before reader, then the first file is removed so only the stamped copy
            ' remains to be opened.
            stamper.Close()
            ReadProtectedPdf.Close()
            If File.Exists(SonDosyaİsmi) = True Then File.Delete(SonDosyaİsmi)
            System.Diagnostics.Process.Start(ProtectedPdfFileName)
        Else
            ' With DemoBoolean True, the unstamped teacher form is opened directly.
            System.Diagnostics.Process.Start(SonDosyaİsmi)
        End If
' Reached on the normal path and from both GoTo jumps, restoring the cursor that was set after
' validation.
sonrakialan:
100:    Me.Cursor = Cursors.Default
    End Sub
#End Region

End Class
