' Builds a printable information-gathering form for students as a PDF and opens it, with one A4
' page for each checked row of GridÖgrenci. YazBilgiToplamaÖgrenci checks the selection first,
' then finds an output file name next to the executable that it can overwrite, lays out each form
' as a five-column iTextSharp table and closes the document. When DemoBoolean is False, it stamps
' img.jpg under every page into a second file, deletes the first file and opens the stamped copy.
' Otherwise it opens the first file directly. It reads the form-level values KurulAdı,
' KurulBaşkanı and TxtTarih, and it writes ÖgrenciSınıfNo, OlaydakiDurumu and ifadeMetni for each
' printed row.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    Sub YazBilgiToplamaÖgrenci()
        Dim I, i1, i2, i3 As Integer
        Dim kayityolu, Fileadı As String
        Dim seciliVar As Boolean = False
        ' The wait cursor is reset by hand before each early Return below and at the end of the
        ' method.
        Me.Cursor = Cursors.WaitCursor
        'Var olan dosyanın silinmesi gerek.
        For I = 0 To GridÖgrenci.Rows.Count - 1
            ' Column 1 is the selection checkbox and column 7 holds the statement text. Appending
            ' "" turns a Nothing value into an empty string, so a checked row with no text stops
            ' the whole run before any file is touched.
            If GridÖgrenci.Rows(I).Cells(1).Value = True And GridÖgrenci.Rows(I).Cells(7).Value & "" = "" Then MsgBox("Öğrenciye çift tıklatarak İfade metnini girip kaydeniz.", MsgBoxStyle.Critical, "UYARI") : Me.Cursor = Cursors.Default : Return
            If GridÖgrenci.Rows(I).Cells(1).Value = True Then seciliVar = True
        Next
        ' When no row is checked, the method returns without a message and without creating a
        ' file.
        If Not seciliVar Then Me.Cursor = Cursors.Default : Return
        I = 0
        Fileadı = "bilgitoplamaörenci-tutanagi"
        Do
10:
            ' If File.Delete throws, for example because a viewer still holds the file open, the
            ' Catch moves to the next suffix. So if ...tutanagi0.pdf is locked, the method tries
            ' ...tutanagi1.pdf. The loop ends at the first name that either did not exist or was
            ' deleted, and kayityolu keeps that path for the rest of the method.
            kayityolu = Application.StartupPath & "\" & Fileadı & I & ".pdf"
            Try

                If File.Exists(kayityolu) = True Then
                    File.Delete(kayityolu)
                End If

            Catch ex As Exception
                I = I + 1
                Continue Do
            End Try
            Exit Do
        Loop

        Dim document As Document
        Dim k1 As Integer = 6
        'Rapor ekliyoruz.

        Dim myFont, myGaramondFont9, myGaramondFont8, myGaramondFont7, myGaramondFont8D, myGaramondFont7D, Myfontkalınaltıçizili, Myfontkalınaltıçizili2 As iTextSharp.text.Font

        Dim bfTurkish As BaseFont
        'Create document 
        document = New Document(PageSize.A4, 30.0F, 20.0F, 20.0F, 20.0F)
        ' The chosen path was just deleted or never existed, so OpenOrCreate creates a new file
        ' here.
        PdfWriter.GetInstance(document, New FileStream(kayityolu.ToString, FileMode.OpenOrCreate))

        ' windows\font klasörüne tahoma fontları yükleniyor
        bfTurkish = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        ' Create fonts for use in the document 
        myFont = New iTextSharp.text.Font(bfTurkish, 16, iTextSharp.text.Font.BOLD)
        myGaramondFont9 = New iTextSharp.text.Font(bfTurkish, 9, iTextSharp.text.Font.BOLD)
        myGaramondFont8 = New iTextSharp.text.Font(bfTurkish, 8, iTextSharp.text.Font.BOLD)
        myGaramondFont7 = New iTextSharp.text.Font(bfTurkish, 7, iTextSharp.text.Font.BOLD)
        myGaramondFont8D = New iTextSharp.text.Font(bfTurkish, 8, iTextSharp.text.Font.NORMAL)
        myGaramondFont7D = New iTextSharp.text.Font(bfTurkish, 7, iTextSharp.text.Font.NORMAL)
        Myfontkalınaltıçizili = New iTextSharp.text.Font(bfTurkish, 7, iTextSharp.text.Font.ITALIC)
        Myfontkalınaltıçizili2 = New iTextSharp.text.Font(bfTurkish, 6, iTextSharp.text.Font.NORMAL)
        ' Execute 
        If Not document.IsOpen() Then
            document.Open()
        End If
        For I = 0 To GridÖgrenci.Rows.Count - 1
            If GridÖgrenci.Rows(I).Cells(1).Value = True Then
                ÖgrenciSınıfNo = GridÖgrenci.Rows(I).Cells(2).Value & " (" & GridÖgrenci.Rows(I).Cells(3).Value & "-" & GridÖgrenci.Rows(I).Cells(4).Value & ")"
                OlaydakiDurumu = GridÖgrenci.Rows(I).Cells(5).Value
                ifadeMetni = GridÖgrenci.Rows(I).Cells(7).Value
                Dim TürkceMetin As String
                TürkceMetin = ""
                ' There are five equal columns across the usable width: 595 − 30 − 20 = 545 points
                ' on A4, so each column is 109 points wide. Most cells span all five columns. Only
                ' the name/class row splits into 4 + 1.
                Dim pdftable As PdfPTable = New PdfPTable(5)
                pdftable.SpacingAfter = 2.0F
                ' LockedWidth makes iTextSharp use TotalWidth as an absolute size instead of a
                ' percentage of the page.
                pdftable.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
                pdftable.LockedWidth = True
                Dim widths() As Single = {1.0F, 1.0F, 1.0F, 1.0F, 1.0F}
                pdftable.SetWidths(widths)

                ' The title cell is borderless with a fixed 35-point minimum height. Its text is
                ' KurulAdı passed through TurkceYap, while the intro sentence below uses KurulAdı
                ' unchanged.
                Dim celldetay As PdfPCell = New PdfPCell(New Phrase(TurkceYap(KurulAdı) & " KURULU BİLGİ TOPLAMA FORMU - Öğrenci", myFont))

                celldetay.VerticalAlignment = Element.ALIGN_MIDDLE
                celldetay.HorizontalAlignment = Element.ALIGN_CENTER
                celldetay.Colspan = 5

                celldetay.BorderWidth = 0
                celldetay.MinimumHeight = 35.0F
                pdftable.AddCell(celldetay)

                TürkceMetin = "          " & KurulAdı & " Kurulunda görüşülmesi için gönderilen " & ÖgrenciSınıfNo & "' a dosya ile ilgili olarak adı geçen öğrenci hakkında sizden bilgi almamız gerekmektedir. Arkadaşınız hakkındaki görüşlerinizi aşağıya yazmanızı rica ederim."

                celldetay = New PdfPCell(New Phrase(TürkceMetin, myGaramondFont8D))

                celldetay.VerticalAlignment = Element.ALIGN_MIDDLE
                celldetay.HorizontalAlignment = Element.ALIGN_LEFT
                celldetay.BorderWidth = 0
                celldetay.Colspan = 5
                celldetay.MinimumHeight = 22.0F
                pdftable.AddCell(celldetay)

                TürkceMetin = "Adınız ve Soyadınız:................................................" & vbNewLine & vbNewLine & "Sınıfınız ve Numaranız: ....................................."
                celldetay = New PdfPCell(New Phrase(TürkceMetin, myGaramondFont8D))

                celldetay.VerticalAlignment = Element.ALIGN_BOTTOM
                celldetay.HorizontalAlignment = Element.ALIGN_LEFT

                celldetay.BorderWidth = 0
                ' This four-column cell and the one-column date/chairman cell after it fill one
                ' table row together. That row takes the larger minimum height, 65 points.
                celldetay.Colspan = 4
                celldetay.MinimumHeight = 65.0F
                pdftable.AddCell(celldetay)

                ' Assigning the Date to a String converts it with the current culture's date
                ' format.
                TürkceMetin = TxtTarih.Value.Date
                TürkceMetin = TürkceMetin & vbNewLine & KurulBaşkanı
                TürkceMetin = TürkceMetin & vbNewLine & KurulAdı & " Kurulu Başkanı"
                celldetay = New PdfPCell(New Phrase(TürkceMetin, myGaramondFont7D))

                celldetay.VerticalAlignment = Element.ALIGN_MIDDLE
                celldetay.HorizontalAlignment = Element.ALIGN_CENTER

                celldetay.BorderWidth = 0
                celldetay.MinimumHeight = 45.0F
                pdftable.AddCell(celldetay)

                TürkceMetin = "Arkadaşım Hakkındaki Görüşlerim:"
                celldetay = New PdfPCell(New Phrase(TürkceMetin, myGaramondFont8))

                celldetay.VerticalAlignment = Element.ALIGN_MIDDLE
                celldetay.HorizontalAlignment = Element.ALIGN_LEFT
                celldetay.BorderWidth = 0
                ' A 2-point bottom rule sets the main heading apart from the thinner 0.1-point
                ' ruled lines used for the three sections.
                celldetay.BorderWidthBottom = 2
                celldetay.MinimumHeight = 15.0F
                celldetay.Colspan = 5
                pdftable.AddCell(celldetay)
                TürkceMetin = "Dersteki Davranışları: "
                celldetay = New PdfPCell(New Phrase(TürkceMetin, myGaramondFont8))

                celldetay.VerticalAlignment = Element.ALIGN_MIDDLE
                celldetay.HorizontalAlignment = Element.ALIGN_LEFT
                celldetay.BorderWidth = 0
                celldetay.BorderWidthBottom = 0.1
                celldetay.MinimumHeight = 16.0F
                celldetay.Colspan = 5
                pdftable.AddCell(celldetay)

                ' Each of the three sections is a heading plus 12 empty cells with only a bottom
                ' border, which gives blank ruled lines to write on. Each section is 13 × 16 = 208
                ' points high. Added to the title, intro, name, heading and signature rows, the
                ' minimum heights come to 791 points, against the 802 points of usable A4 height.
                For i1 = 1 To 12

                    TürkceMetin = ""
                    celldetay = New PdfPCell(New Phrase(TürkceMetin, myGaramondFont7D))

                    celldetay.VerticalAlignment = Element.ALIGN_BOTTOM
                    celldetay.HorizontalAlignment = Element.ALIGN_LEFT
                    celldetay.BorderWidth = 0
                    celldetay.BorderWidthBottom = 0.1
                    celldetay.MinimumHeight = 16.0F
                    celldetay.Colspan = 5
                    pdftable.AddCell(celldetay)
                Next
                TürkceMetin = "Teneffüslerdeki Davranışları: "
                celldetay = New PdfPCell(New Phrase(TürkceMetin, myGaramondFont8))

                celldetay.VerticalAlignment = Element.ALIGN_MIDDLE
                celldetay.HorizontalAlignment = Element.ALIGN_LEFT
                celldetay.BorderWidth = 0
                celldetay.BorderWidthBottom = 0.1
                celldetay.MinimumHeight = 16.0F
                celldetay.Colspan = 5
                pdftable.AddCell(celldetay)

                For i2 = 1 To 12

                    TürkceMetin = ""
                    celldetay = New PdfPCell(New Phrase(TürkceMetin, myGaramondFont7D))

                    celldetay.VerticalAlignment = Element.ALIGN_BOTTOM
                    celldetay.HorizontalAlignment = Element.ALIGN_LEFT
                    celldetay.BorderWidth = 0
                    celldetay.BorderWidthBottom = 0.1
                    celldetay.MinimumHeight = 16.0F
                    celldetay.Colspan = 5
                    pdftable.AddCell(celldetay)
                Next
                TürkceMetin = "Okul Dışındaki Davranışları: "
                celldetay = New PdfPCell(New Phrase(TürkceMetin, myGaramondFont8))

                celldetay.VerticalAlignment = Element.ALIGN_MIDDLE
                celldetay.HorizontalAlignment = Element.ALIGN_LEFT
                celldetay.BorderWidth = 0
                celldetay.BorderWidthBottom = 0.1
                celldetay.MinimumHeight = 16.0F
                celldetay.Colspan = 5
                pdftable.AddCell(celldetay)

                For i3 = 1 To 12

                    TürkceMetin = ""
                    celldetay = New PdfPCell(New Phrase(TürkceMetin, myGaramondFont7D))

                    celldetay.VerticalAlignment = Element.ALIGN_BOTTOM
                    celldetay.HorizontalAlignment = Element.ALIGN_LEFT
                    celldetay.BorderWidth = 0
                    celldetay.BorderWidthBottom = 0.1
                    celldetay.MinimumHeight = 16.0F
                    celldetay.Colspan = 5
                    pdftable.AddCell(celldetay)
                Next
                TürkceMetin = "Tarih: ....../ ....../ 20......" & vbNewLine & vbNewLine & "İmza: ............................."
                celldetay = New PdfPCell(New Phrase(TürkceMetin, myGaramondFont8D))
                celldetay.VerticalAlignment = Element.ALIGN_BOTTOM
                celldetay.HorizontalAlignment = Element.ALIGN_LEFT
                celldetay.BorderWidth = 0

                celldetay.MinimumHeight = 30.0F
                celldetay.Colspan = 5
                pdftable.AddCell(celldetay)


                ' document.NewPage() starts the next checked student's form on a fresh page.
                document.Add(pdftable)
                document.NewPage()
            End If
        Next
        ' The document must be closed before PdfReader reopens the file below, because Close
        ' writes out the finished file.
        document.Close()
        If DemoBoolean = False Then


            'dosyayı filigrenleyerek başka bir ada kaydediyor
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim img As iTextSharp.text.Image = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim rectangle As iTextSharp.text.Rectangle = Nothing
            Dim x, y As Single
            Dim numberOfPages As Integer = 0
            Dim resimyol, pdfyol As String
            Dim n As Integer
            ' resim dosyası uygulama dizinine img.jpg ismiyle kaydedilmeli.
            resimyol = Application.StartupPath + "\img.jpg"
            ' The stamped output always goes to this one fixed name, so each run overwrites the
            ' previous stamped file.
            pdfyol = Application.StartupPath + "\" + "DİSİPLİNdemorapor.pdf"
            reader = New PdfReader(kayityolu)
            ' The size of page 1 is used to position the image on every page. All pages here are
            ' A4.
            rectangle = reader.GetPageSizeWithRotation(1)
            stamper = New PdfStamper(reader, New FileStream(pdfyol, FileMode.Create))

            ' resim dosyası kontrol ediliyor

            If System.IO.File.Exists(resimyol) = False Then
                'resim dosyası yoksa diğer kodlar çalışmıyor ve dosya başka klasörde sakladığından
                'orijinal dosya siliniyor 
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                ' If img.jpg is missing, the message is shown and the unstamped file is deleted.
                ' No file is opened in this case.
                If System.IO.File.Exists(kayityolu) = True Then
                    System.IO.File.Delete(kayityolu)
                End If

            Else
                ' img fotoğrafı ekleniyor
                img = iTextSharp.text.Image.GetInstance(resimyol)

                ' An image larger than the page in either dimension is scaled down, keeping its
                ' aspect ratio, and then centred. For example, an 800×600 image on a 595×842 page
                ' scales by 595/800 to 595×446.25, which gives x = 0 and y = (842 − 446.25) / 2 =
                ' 197.875.
                If img.Width > rectangle.Width OrElse img.Height > rectangle.Height Then
                    'resmi boyutlandırır
                    img.ScaleToFit(rectangle.Width, rectangle.Height)
                    'x ve y ye orta konumu atama işlemi
                    x = (rectangle.Width - img.ScaledWidth) / 2
                    y = (rectangle.Height - img.ScaledHeight) / 2
                Else
                    ' normal boyuttaki resim pdf sayfasının ortasına yerleştirmek için x ve y konum değerleri yazılıyor
                    x = (rectangle.Width - img.Width) / 2
                    ' A smaller image is centred at its natural size. For example, a 400×300 image
                    ' gives x = 97.5 and y = 271.
                    y = (rectangle.Height - img.Height) / 2

                End If

                img.SetAbsolutePosition(x, y)

                numberOfPages = reader.NumberOfPages
                ' pdfin her sayfasına resim ekleniyor
                For n = 1 To numberOfPages  'pdf total page

                    ' The under-content layer is drawn beneath the existing page content, so the
                    ' form text stays readable on top of the image.
                    cb = stamper.GetUnderContent(n)

                    cb.AddImage(img)
                Next

                ' Closing the stamper writes the stamped file. The reader is closed after it
                ' because the stamper reads from the reader while writing.
                stamper.Close()

                reader.Close()
                'oluşturulan ve filigrenlenen pdf dosya açılıyor
                If System.IO.File.Exists(kayityolu) = True Then
                    ' Only the stamped copy is kept. The intermediate numbered file is removed
                    ' before the stamped copy is opened.
                    System.IO.File.Delete(kayityolu)
                End If
                ' Process.Start on a .pdf path opens it with the program associated with PDF
                ' files.
                Process.Start(pdfyol)
            End If

        Else
            Process.Start(kayityolu)
        End If

100:
        ' This restores the cursor after either branch finishes.
        Me.Cursor = Cursors.Default
    End Sub
End Class
