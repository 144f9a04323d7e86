' Builds one PDF extra-time request form per checked student row in GridÖgrenci using iTextSharp,
' one A4 page each, then opens the result with the system's default viewer. It first checks that
' every checked row has statement text in cell 7 and that at least one row is checked, then finds
' a free output file name in the startup folder. For each checked row it sets the shared fields
' ÖgrenciSınıfNo, OlaydakiDurumu and ifadeMetni and lays out a five-column table from form
' controls and form-level values. When DemoBoolean is False, the finished file is stamped page by
' page with img.jpg into a fixed second file and the first file is deleted.
Imports System.Data.OleDb
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO

Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    Public Sub YazEksüreTalep()
        'eksüretalep-form
        Dim seçiliVar As Boolean = False
        ' Validation runs before anything is created, so no file is touched when it fails.
        ' Appending "" turns a Nothing cell into an empty string, so a checked row with a null
        ' cell 7 also stops the method.
        For i As Integer = 0 To GridÖgrenci.Rows.Count - 1
            If GridÖgrenci.Rows(i).Cells(1).Value = True And GridÖgrenci.Rows(i).Cells(7).Value & "" = "" Then
                MsgBox("Öğrenciye çift tıklatarak İfade metnini girip kaydeniz.", MsgBoxStyle.Critical, "UYARI")
                Exit Sub
            End If
            If GridÖgrenci.Rows(i).Cells(1).Value = True Then
                seçiliVar = True
            End If
        Next
        ' Reached only when no row is checked; nothing has been created yet.
        If Not seçiliVar Then
            MsgBox("Lütfen en az bir öğrenci seçiniz.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim eksayi As Integer = 0
        Dim sonek As String = "eksüretalep-form"
        Dim dosyadı As String
        Dim hata_kodu As Integer
        ' Picks the output name, starting at eksayi 0 ("eksüretalep-form0.pdf"). If the existing
        ' file cannot be cleared, for example because deletion throws while it is open elsewhere,
        ' eksayi rises and the next name is tried ("...form1.pdf"). The loop ends through Exit Do,
        ' not through the Until test, because hata_kodu is reset to 10 on every pass.
        Do
            hata_kodu = 10
            dosyadı = Application.StartupPath & "\" & sonek & eksayi & ".pdf"
            Try
                If File.Exists(dosyadı) Then
                    ' Starting a document file launches its associated program. The result can be
                    ' Nothing when no new process is created, in which case only the delete runs.
                    Dim pro As Process = System.Diagnostics.Process.Start(dosyadı)
                    If pro IsNot Nothing Then
                        pro.Kill()
                        pro.WaitForExit()
                    End If
                    File.Delete(dosyadı)
                End If
            Catch ex As Exception
                eksayi += 1
                Continue Do
            End Try
            ' Reached only when the name is free or its old file was deleted without an exception.
            Exit Do
        Loop Until hata_kodu <> 10

        hata_kodu = 6
        ' A4 with margins in points: left 30, right 20, top 20, bottom 20.
        Dim doc As New Document(PageSize.A4, 30, 20, 20, 20)
        PdfWriter.GetInstance(doc, New FileStream(dosyadı.ToString, FileMode.OpenOrCreate))
        ' Tahoma with Identity-H encoding, embedded, so the Turkish characters in labels and data
        ' are drawn with the font inside the PDF. In the Font constructors below the style
        ' argument 1 is bold, 0 normal and 2 italic.
        Dim binabasefont As BaseFont = BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim arial16B As New iTextSharp.text.Font(binabasefont, 16, 1)
        Dim arial9B As New iTextSharp.text.Font(binabasefont, 9, 1)
        Dim arial8B As New iTextSharp.text.Font(binabasefont, 8, 1)
        Dim arial7B As New iTextSharp.text.Font(binabasefont, 7, 1)

        Dim arial8 As New iTextSharp.text.Font(binabasefont, 8, 0)
        Dim arial7 As New iTextSharp.text.Font(binabasefont, 7, 0)
        Dim arial7u As New iTextSharp.text.Font(binabasefont, 7, 2)
        Dim arial6 As New iTextSharp.text.Font(binabasefont, 6, 0)
        ' The document must be open before tables can be added to it.
        If Not doc.IsOpen Then
            doc.Open()
        End If
        ' Each checked row becomes one page. ÖgrenciSınıfNo joins cells 2, 3 and 4, so the values
        ' "X", "9" and "A" give "X (9-A)".
        For i As Integer = 0 To GridÖgrenci.Rows.Count - 1
            If GridÖgrenci.Rows(i).Cells(1).Value = True Then
                ÖgrenciSınıfNo = GridÖgrenci.Rows(i).Cells(2).Value & " (" & GridÖgrenci.Rows(i).Cells(3).Value & "-" & GridÖgrenci.Rows(i).Cells(4).Value & ")"
                OlaydakiDurumu = GridÖgrenci.Rows(i).Cells(5).Value
                ifadeMetni = GridÖgrenci.Rows(i).Cells(7).Value

                Dim text As String = ""
                ' The relative widths {1,1,1,1,1} make the columns equal. On A4 (595 points wide)
                ' the locked width is 595 - 30 - 20 = 545, so each column is 109 points.
                Dim tableFont As New PdfPTable(5)
                tableFont.SpacingAfter = 2
                tableFont.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                tableFont.LockedWidth = True
                Dim IsGenSutunlar As Single() = {1, 1, 1, 1, 1}
                tableFont.SetWidths(IsGenSutunlar)


                ' The title cell spans all five columns. VerticalAlignment 5 is middle and
                ' HorizontalAlignment 1 is centre. Only here is KurulAdı passed through TurkceYap.
                Dim cell As New PdfPCell(New Phrase(TurkceYap(KurulAdı) & " KURULU" & vbNewLine & "OLAY EK SÜRE TALEP FORMU", arial16B))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 1
                cell.Colspan = 5
                cell.BorderWidth = 0
                cell.MinimumHeight = 65
                tableFont.AddCell(cell)

                ' Each label/value pair takes 2 + 3 columns, which fills exactly one row of five.
                ' Changing either Colspan would shift every later cell out of its row.
                text = "OLAY:"
                cell = New PdfPCell(New Phrase(text, arial8))

                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0.2
                cell.MinimumHeight = 25
                cell.Colspan = 2
                tableFont.AddCell(cell)

                text = ComboOlaylar.Text
                cell = New PdfPCell(New Phrase(text, arial8B))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0.2
                cell.MinimumHeight = 25
                cell.Colspan = 3
                tableFont.AddCell(cell)

                text = "OLAY AÇIKLAMASI :"
                cell = New PdfPCell(New Phrase(text, arial8))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0.2
                cell.MinimumHeight = 45
                cell.Colspan = 2
                tableFont.AddCell(cell)

                text = TxtOlayMetni.Text
                cell = New PdfPCell(New Phrase(text, arial8B))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0.2
                cell.MinimumHeight = 45
                cell.Colspan = 3
                tableFont.AddCell(cell)

                text = "ÖĞRENCİ ADI SOYADI :"
                cell = New PdfPCell(New Phrase(text, arial8))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0.2
                cell.MinimumHeight = 25
                cell.Colspan = 2
                tableFont.AddCell(cell)

                text = ÖgrenciSınıfNo
                cell = New PdfPCell(New Phrase(text, arial8B))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0.2
                cell.MinimumHeight = 25
                cell.Colspan = 3
                tableFont.AddCell(cell)

                text = "ÖĞRENCİNİN OLAYDAKİ DURUMU :"
                cell = New PdfPCell(New Phrase(text, arial8))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0.2
                cell.MinimumHeight = 25
                cell.Colspan = 2
                tableFont.AddCell(cell)

                text = OlaydakiDurumu
                cell = New PdfPCell(New Phrase(text, arial8B))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0.2
                cell.MinimumHeight = 25
                cell.Colspan = 3
                tableFont.AddCell(cell)


                text = "EK SÜRE :"
                cell = New PdfPCell(New Phrase(text, arial8))

                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0.2
                cell.MinimumHeight = 25
                cell.Colspan = 2
                tableFont.AddCell(cell)

                ' The value of TxtSüre0 is printed as entered, followed by " GÜN".
                text = TxtSüre0.Text & " GÜN"
                cell = New PdfPCell(New Phrase(text, arial8B))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0.2
                cell.MinimumHeight = 25
                cell.Colspan = 3
                tableFont.AddCell(cell)

                text = "EK SÜRE NEDENİ :"
                cell = New PdfPCell(New Phrase(text, arial8))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0.2
                cell.MinimumHeight = 45
                cell.Colspan = 2
                tableFont.AddCell(cell)

                text = TxtSüre1.Text
                cell = New PdfPCell(New Phrase(text, arial8B))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0.2
                cell.MinimumHeight = 45
                cell.Colspan = 3
                tableFont.AddCell(cell)

                text = "TARİH:"
                cell = New PdfPCell(New Phrase(text, arial8))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0.2
                cell.MinimumHeight = 25
                cell.Colspan = 2
                tableFont.AddCell(cell)

                ' Assigning the Date to a String uses VB's implicit conversion. Because .Date has
                ' a midnight time, only the date part appears, in the current culture's short
                ' format.
                text = TxtTarih.Value.Date
                cell = New PdfPCell(New Phrase(text, arial8B))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0.2
                cell.MinimumHeight = 25
                cell.Colspan = 3
                tableFont.AddCell(cell)

                ' VerticalAlignment 6 puts the addressee line at the bottom of its 65-point-high
                ' cell, with left-aligned body text following below it.
                text = OkulAdı & " MÜDÜRLÜĞÜNE"
                cell = New PdfPCell(New Phrase(text, arial8B))
                cell.VerticalAlignment = 6
                cell.HorizontalAlignment = 1
                cell.BorderWidth = 0
                cell.MinimumHeight = 65
                cell.Colspan = 5
                tableFont.AddCell(cell)


                text = "          Yukarıda açıklaması belirtilen olayda adı geçen öğrencinin " & KurulAdı & " soruşturmasında "
                text &= "belirtilen nedenlerden ötürü ek süreye ihtiyaç duyulmuştur." & vbNewLine & vbNewLine
                text &= "          Makamınızca da uygun ise olurlarınıza arz ederim."
                cell = New PdfPCell(New Phrase(text, arial8))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0
                cell.MinimumHeight = 65
                cell.Colspan = 5
                tableFont.AddCell(cell)

                ' The empty three-column cell pushes the board chair's signature block into the
                ' last two columns.
                text = ""
                cell = New PdfPCell(New Phrase(text, arial8))

                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 0
                cell.BorderWidth = 0
                cell.MinimumHeight = 65
                cell.Colspan = 3
                tableFont.AddCell(cell)

                text = KurulBaşkanı & vbNewLine & KurulBaşkanıünvan & vbNewLine & KurulAdı & " Kurulu Başkanı"
                cell = New PdfPCell(New Phrase(text, arial8))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 1
                cell.BorderWidth = 0
                cell.MinimumHeight = 45
                cell.Colspan = 2
                tableFont.AddCell(cell)

                ' The approval block spans the full width, with a blank date line left for manual
                ' entry above the principal's name.
                text = "O L U R" & vbNewLine & vbNewLine & "....../....../20......" & vbNewLine & vbNewLine & Müdüradı & vbNewLine & "Okul Müdürü"
                cell = New PdfPCell(New Phrase(text, arial8))
                cell.VerticalAlignment = 5
                cell.HorizontalAlignment = 1
                cell.BorderWidth = 0
                cell.MinimumHeight = 105
                cell.Colspan = 5
                tableFont.AddCell(cell)

                ' NewPage after each table starts the next student's form on a fresh page.
                doc.Add(tableFont)
                doc.NewPage()
            End If
        Next

        ' Closing writes the finished file to disk. It must come before the file is read again at
        ' the PdfReader line below.
        doc.Close()
        ' When DemoBoolean is False, the generated file is not shown directly; it is first copied
        ' with an image laid under every page.
        If DemoBoolean = False Then

            '--------------------- DEMO raporu ---------------------'
            Dim pdfReader As PdfReader = Nothing
            Dim pdfStamper As PdfStamper = Nothing
            Dim image As iTextSharp.text.Image = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim pdfRec As iTextSharp.text.Rectangle = Nothing
            Dim image_xImage_yImage_x As Single
            Dim image_xImage_yImage_y As Single
            Dim numberOfPages As Integer = 0
            Dim imagefile = Application.StartupPath & "\img.jpg"
            Dim DemoDosyayolu = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"
            ' The size of page 1 is used to place the image on every page, which holds because
            ' every page is A4. FileMode.Create overwrites DİSİPLİNdemorapor.pdf on each run.
            pdfReader = New PdfReader(dosyadı)
            pdfRec = pdfReader.GetPageSizeWithRotation(1)
            pdfStamper = New PdfStamper(pdfReader, New FileStream(DemoDosyayolu, FileMode.Create))
            ' Without img.jpg, a warning is shown and the generated file is deleted, so no form is
            ' opened.
            If Not System.IO.File.Exists(imagefile) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If File.Exists(dosyadı) Then
                    System.IO.File.Delete(dosyadı)
                End If
            Else
                image = iTextSharp.text.Image.GetInstance(imagefile)
                ' Only oversized images are scaled. For example, an 800x600 image on a 595x842
                ' page scales to 595x446.25 and sits at x 0, y 197.875. A 400x300 image keeps its
                ' size and sits at x 97.5, y 271.
                If image.Width > pdfRec.Width OrElse image.Height > pdfRec.Height Then
                    image.ScaleToFit(pdfRec.Width, pdfRec.Height) ' Resmi sayfaya sığdır
                    image_xImage_yImage_x = (pdfRec.Width - image.ScaledWidth) / 2 ' Resmi yatayda ortala
                    image_xImage_yImage_y = (pdfRec.Height - image.ScaledHeight) / 2 ' Resmi dikeyde ortala
                Else
                    image_xImage_yImage_x = (pdfRec.Width - image.Width) / 2 ' Resmi yatayda ortala
                    image_xImage_yImage_y = (pdfRec.Height - image.Height) / 2 ' Resmi dikeyde ortala
                End If
                image.SetAbsolutePosition(image_xImage_yImage_x, image_xImage_yImage_y) ' Resmin konumunu ayarla

                numberOfPages = pdfReader.NumberOfPages()
                For i As Integer = 1 To numberOfPages
                    ' Under-content is drawn beneath the existing page content, so the table text
                    ' stays visible on top of the image.
                    cb = pdfStamper.GetUnderContent(i) ' Resmi altında birleştir
                    cb.AddImage(image)
                Next i
                ' The stamper is closed first so the output is complete, and the reader is closed
                ' before the source file is deleted.
                pdfStamper.Close()
                pdfReader.Close()
                If File.Exists(dosyadı) Then
                    System.IO.File.Delete(dosyadı)
                End If
                Process.Start(DemoDosyayolu)
                '-----------------------------------------------------------'
            End If
        Else
            ' When DemoBoolean is True, the generated file is opened as it is.
            Process.Start(dosyadı)
        End If
        hata_kodu = 100

        ' The default cursor comes back only when the method reaches its end. Both early exits
        ' happen before the wait cursor is set.
        Me.Cursor = Cursors.Default
    End Sub

End Class
