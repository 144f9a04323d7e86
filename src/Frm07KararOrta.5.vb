' Builds an A4 PDF of a student behaviour board decision (the "EK-10" form) from the
' OlayÖgrenciler record that matches the entered decision number, decision date, selected student
' and teaching year, then opens it. YazKarar first frees a numbered output file name next to the
' executable. It then adds three iText tables to the document in order: a title, a framed
' three-column label, colon and value form with a fourth table for the parents nested inside it,
' and a signature block. Student, family and board values come from class-level fields that are
' read after ÖgrenciBilgiAl runs. Incident and decision text comes from the class-level rs, opened
' on the class-level conn. Depending on DemoBoolean, the finished file is either opened directly
' or copied with img.jpg drawn beneath every page into a second file, after which the first file
' is deleted.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Partial Public Class Frm07KararOrta
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Does the whole report in one pass: validate, pick a file name, query, write the PDF,
    ''' optionally stamp it, then open it. It reads many class-level values (conn, FontKlasörü,
    ''' ÖgretimYılı, the student, family and board fields), so these must be set before this is
    ''' called. It returns nothing and reports problems only through message boxes.
    ''' </summary>
    Public Sub YazKarar()

        ' Or, unlike OrElse, evaluates both tests. In VB a string compared with = Nothing is true
        ' when the string is empty, so the date test only fails the check for an empty text. If
        ' either test is true, only the message is shown and nothing else happens; the cursor is
        ' not changed.
        If TxtKararNo.Text = "" Or TxtKararTarihi.Value.ToString = Nothing Then
            MsgBox("Karar No ve Karar Tarihi Boş olamaz.", MsgBoxStyle.Critical, "UYARI")
        Else

            ' The wait cursor is set back to the default only at the very end of this Else branch,
            ' after the PDF has been opened or the missing-image message has been shown.
            Cursor = Cursors.WaitCursor

            ' ayni dosyadan varsa kapatalım ve silelim
            Dim i As Integer
            ' i is the numeric suffix of the output file name. It starts at 0, so the first name
            ' tried is karar-tutanak0.pdf in the program folder.
            i = 0

            ' This is the base name only; the loop appends the number and the .pdf extension.
            Dim dosyaadı As String = "karar-tutanak"
            ' Declared outside the loop because the chosen path is used afterwards for writing,
            ' reading back, deleting and opening.
            Dim dosya As String

            ' The loop settles on the first numbered name that can be used. If a candidate file
            ' exists, the process that AçıkBelge returns for it is killed and the file is deleted.
            ' Any exception in that step moves on to the next number, so if karar-tutanak0.pdf
            ' cannot be freed the next try is karar-tutanak1.pdf. There is no upper bound: the
            ' loop ends at the first name that either does not exist or is freed without an
            ' exception.
            Do
10:             dosya = Application.StartupPath & "\" & dosyaadı & CStr(i) & ".pdf"
                Try
                    ' When the file does not exist, nothing is killed or deleted and the name is
                    ' used as it is.
                    Dim varmı As Boolean = File.Exists(dosya)
                    If varmı Then
                        ' AçıkBelge receives the full path. Its result is used straight away, so
                        ' it must support Kill for the delete to be reached.
                        Dim süreç As Process = AçıkBelge(dosya)
                        ' The kill comes before the delete because File.Delete throws on a file
                        ' that another process still holds open. That exception would land in the
                        ' Catch and skip to the next name.
                        süreç.Kill()
                        ' Deleting the old file means the PDF is written to a fresh file under
                        ' this name.
                        File.Delete(dosya)
                    End If
                Catch ex As Exception
                    ' The failure on this name is not reported to the user; the next numbered name
                    ' is tried instead.
                    i += 1
                    Continue Do
                End Try
                ' Reached only when the Try block finished without an exception, so dosya now
                ' names a file that is absent or has just been removed.
                Exit Do
            Loop

            ' yeni dosya

            Dim d As Integer = 6
            ' The margins are in points, in the order left, right, top, bottom: 30, 20, 20, 20. A4
            ' is 595 points wide, so the usable width is 595 − 30 − 20 = 545 points. Every table
            ' below locks itself to that width.
            Dim doc As Document = New Document(PageSize.A4, 30, 20, 20, 20)

            ' FileMode.Create makes a new file or empties an existing one. The stream is closed in
            ' the Finally block, so the handle is released even when building the PDF throws.
            Dim akış As New FileStream(dosya.ToString, FileMode.Create)
            ' Everything from creating the writer to closing the document runs inside this Try, so
            ' the Finally always closes the stream.
            Try
            ' The writer binds the document to the stream. It must exist before doc.Open;
            ' otherwise content added to the document is not written to the file.
            Dim writer As PdfWriter = PdfWriter.GetInstance(doc, akış)

            Dim bfArialUnicode As BaseFont
            ' The font file is loaded from the folder held in FontKlasörü. IDENTITY_H encoding
            ' lets Turkish letters such as ğ, ş and İ be written as Unicode glyphs. EMBEDDED
            ' stores the font inside the PDF, so the file shows the same text on machines that
            ' lack the font.
            bfArialUnicode = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", _
                                                 BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
            ' All the fonts share one base font and differ only in size and style. f is 16-point
            ' bold for the title, f5 is 7-point bold for section headings and the decision row, f6
            ' is 8-point normal for signatures, f7 is 7-point normal for most cells, and f9 is
            ' 6-point normal for the form code and long summaries. f3 is used for the no-data
            ' paragraph.
            Dim f As New Font(bfArialUnicode, 16, iTextSharp.text.Font.BOLD)
            Dim f3 As New Font(bfArialUnicode, 9, iTextSharp.text.Font.BOLD)
            Dim f4 As New Font(bfArialUnicode, 8, iTextSharp.text.Font.BOLD)
            Dim f5 As New Font(bfArialUnicode, 7, iTextSharp.text.Font.BOLD)
            Dim f6 As New Font(bfArialUnicode, 8, iTextSharp.text.Font.NORMAL)
            Dim f7 As New Font(bfArialUnicode, 7, iTextSharp.text.Font.NORMAL)
            Dim f8 As New Font(bfArialUnicode, 7, iTextSharp.text.Font.ITALIC)
            Dim f9 As New Font(bfArialUnicode, 6, iTextSharp.text.Font.NORMAL)

            ' Content can only be added after the document is open; the check avoids opening it a
            ' second time.
            If Not doc.IsOpen Then doc.Open()

            ' Assumes the combo text is a 7-character event code, one separator character, then
            ' the event name. For a 20-character text the name is characters 9 to 20 (12
            ' characters). With fewer than 9 characters the name is empty.
            OlayKodu = Mid(ComboOlaylar.Text, 1, 7)
            ' Mid without a length argument returns everything from the start position to the end
            ' of the string.
            OlayAdı = Mid(ComboOlaylar.Text, 9)

            ÖgrenciAdı = ComboÖgrenciler.Text

            ÖgrenciBilgiAl(ÖgrenciAdı)

            ' The query text is built by concatenation. Single quotes in the decision number,
            ' student name and teaching year are doubled, so a name typed as O'Neil becomes
            ' O''Neil and stays inside its string literal. The date is written with
            ' ToShortDateString, which follows the current culture, so a row only matches if its
            ' karartarihi compares equal to that text.
            Dim sqlstring As String = "Select * from OlayÖgrenciler where kararno='" & Replace(TxtKararNo.Text, "'", "''") & _
                         "' and karartarihi='" & TxtKararTarihi.Value.ToShortDateString & _
                         "' and adsoyad='" & Replace(ÖgrenciAdı, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"

            ' rs is a class-level recordset and conn a class-level connection. A new recordset is
            ' made on each call and is closed again once the PDF content is built.
            rs = New ADODB.Recordset
            ' Only the current, first record of the result is read below; any further matching
            ' rows are ignored.
            rs.Open(sqlstring, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

            ' A recordset that is at both EOF and BOF has no rows. In that case the user is warned
            ' and the PDF gets a single line saying there is no data. The close, stamp and open
            ' steps that follow still run as usual.
            If (rs.EOF And rs.BOF) Then
                MsgBox("Kayıtlı veri yok.", MsgBoxStyle.Critical, "UYARI")
                ' This paragraph gives the document its only content when no record matched.
                doc.Add(New Paragraph("Kayıtlı veri yok.", f3))
            Else

                ' satır is reused as the text of every cell below.
                Dim satır As String = ""

                ' A one-column table holds the form code and the title, so both span the full
                ' locked width.
                Dim tablo As New PdfPTable(1)
                tablo.SpacingAfter = 2.0F
                ' The same 545-point width as the other tables, so the edges of all the tables
                ' line up.
                tablo.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                ' 10 points of space above the title table; the signature block below uses 22.
                tablo.SpacingBefore = 10
                ' LockedWidth makes TotalWidth the real width, instead of the default percentage
                ' of the page.
                tablo.LockedWidth = True

                ' genişlik tayini
                Dim widths(0) As Single

                ' With a single column the relative width value does not matter; any positive
                ' number gives that column the full 545 points.
                widths(0) = 1

                tablo.SetWidths(widths)

                ' The form code, placed at the top right in the smallest font.
                satır = ("EK-10")
                ' A new PdfPCell is created for every cell before it is styled, so cells that are
                ' already added keep their own settings even though the variable is reused.
                Dim hucre As New PdfPCell(New Phrase(satır, f9))

                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_RIGHT
                ' A border width of 0 removes the frame from both header cells.
                hucre.BorderWidth = 0

                tablo.AddCell(hucre)

                ' The same heading text appears again as the label of the final decision row.
                satır = ("ÖĞRENCİ DAVRANIŞLARINI DEĞERLENDİRME KURULU KARARI")
                hucre = New PdfPCell(New Phrase(satır, f))

                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_CENTER
                hucre.BorderWidth = 0

                tablo.AddCell(hucre)

                ' The title table is added before the main table is built, so it prints first.
                doc.Add(tablo)

                ' The main form. Each row is a label, a colon and a value; section headings and
                ' the parents table each span all three columns.
                Dim tablo1 As New PdfPTable(3)
                tablo1.SpacingAfter = 2.0F
                tablo1.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                tablo1.LockedWidth = True

                ' genişlik tayini
                Dim genişlik1(2) As Single
                ' The relative widths 12 : 1 : 19 split the 545 points into 32 parts of about
                ' 17.03 points each. That gives about 204.4 points for labels, 17.0 for the colon
                ' and 323.6 for values.
                genişlik1(0) = 12
                genişlik1(1) = 1
                genişlik1(2) = 19
                tablo1.SetWidths(genişlik1)

                ' 1. satır
                satır = ("Karar No")
                ' Every row of this table follows the same frame pattern. The label cell has a
                ' 2-point left edge, the value cell a 2-point right edge, inner lines are 0.2
                ' points, and the first row also has a 2-point top edge. Together they make the
                ' table read as one box with a thick frame.
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                ' BorderWidth sets all four sides to 0.2; the per-side settings that follow change
                ' only the sides they name.
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 2
                hucre.BorderWidthLeft = 2
                ' The label has no right edge and the colon cell no left edge, so the label and
                ' colon look like one cell.
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                ' The colon cell carries the minimum height. A row is as tall as its tallest cell,
                ' so every label row is at least 15 points high.
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                ' Appending "" turns the field value into a string. In VB a DBNull joined to a
                ' string with & counts as empty, so a null field prints as a blank cell.
                satır = (rs.Fields("kararno").Value & "")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                satır = ("Karar Tarihi")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                ' The date printed here comes from the record, not from the date control, so it
                ' shows the stored value as text in the culture's default format.
                satır = (rs.Fields("karartarihi").Value & "")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                ' The leading spaces indent the section heading inside its cell.
                satır = ("       ÖĞRENCİNİN;")
                hucre = New PdfPCell(New Phrase(satır, f5))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 2
                ' Spanning all three columns lets this cell fill a whole row on its own, so the
                ' three-cells-per-row count stays intact.
                hucre.Colspan = 3
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                ' 13.
                satır = ("Adı Soyadı")
                ' The student rows print class-level values (adsoyad, cinsiyet, okul, okulno,
                ' sınıf, dogumtarihi, basaridurumu, saglıkdurumu) that this method does not set.
                ' They are used as they stand after ÖgrenciBilgiAl was called with the student
                ' name from the combo.
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                ' The name comes from the class-level value, not from the combo text used in the
                ' query.
                satır = (adsoyad)
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                ' 14.
                satır = ("Cinsiyeti")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                ' Like the other student values, this is printed exactly as held, with no default
                ' text for an empty value.
                satır = (cinsiyet)
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                ' 15.
                satır = ("Okulu")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                satır = (okul)
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                ' 16.
                satır = ("Okul Numarası")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                satır = (okulno)
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                ' 19.
                satır = ("Sınıfı")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                satır = (sınıf)
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                ' 22.
                satır = ("Doğum Tarihi")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                satır = (dogumtarihi)
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                ' 25.
                satır = ("Yarı Yıl")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                ' The "Yarı Yıl" row shows ÖgretimYılı, the same value used in the query's
                ' ögretimyılı filter.
                satır = (ÖgretimYılı)
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                ' 28.
                satır = ("Başarı durumu")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                ' Success status and health status come from class-level values, just like the
                ' rows above them.
                satır = (basaridurumu)
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                ' 30.
                satır = ("Sağlık durumu")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                satır = (saglıkdurumu)
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                ' A nested three-column table for mother and father details, placed inside one
                ' spanning cell of the main table.
                Dim tablo2 As New PdfPTable(3)
                tablo2.SpacingAfter = 2.0F
                ' LockedWidth is set just below, so the fixed TotalWidth is used and the 80
                ' percent setting does not decide the width.
                tablo2.WidthPercentage = 80
                tablo2.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                tablo2.LockedWidth = True

                ' 37.  genişlik tayini
                Dim genişlik2(2) As Single
                ' 12 : 10 : 10 over 545 points gives about 204.4 points for the row labels and
                ' 170.3 points for each parent column.
                genişlik2(0) = 12
                genişlik2(1) = 10
                genişlik2(2) = 10
                tablo2.SetWidths(genişlik2)

                ' 13.
                satır = ("")
                ' This first cell object is replaced before it is used. Only the second empty cell
                ' is added, as the blank top-left corner above the row labels.
                Dim hucre2 As New PdfPCell(New Phrase(satır, f7))
                satır = ("")
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_LEFT
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                ' ANNE heads the middle column and BABA the right one, so each later row gives the
                ' mother's value before the father's.
                satır = ("ANNE")
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_CENTER
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                satır = ("BABA")
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_CENTER
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                satır = ("Adı")
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_LEFT
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                ' From here on each row adds exactly three cells: a label, the mother's value and
                ' the father's value, all from class-level values that this method does not set.
                satır = (anneadı)
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_CENTER
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                satır = (babaadı)
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_CENTER
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                satır = ("Yaşı")
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_LEFT
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                satır = (anneyas)
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_CENTER
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                satır = (babayas)
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_CENTER
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                satır = ("Eğitimi")
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_LEFT
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                satır = (anneegitim)
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_CENTER
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                satır = (babaegitim)
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_CENTER
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                satır = ("Hayatta mı")
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_LEFT
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                satır = (annehayatta)
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_CENTER
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                satır = (babahayatta)
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_CENTER
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                satır = ("Öz mü")
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_LEFT
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                satır = (anneöz)
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_CENTER
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                satır = (babaöz)
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_CENTER
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                satır = ("Birlikte mi")
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_LEFT
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                satır = (annebirlikte)
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_CENTER
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                satır = (bababirlikte)
                hucre2 = New PdfPCell(New Phrase(satır, f7))
                hucre2.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre2.HorizontalAlignment = Element.ALIGN_CENTER
                hucre2.BorderWidth = 0.2
                tablo2.AddCell(hucre2)

                ' The parents table goes inside a cell, not straight into the document, so it
                ' stays within the thick frame of the main table.
                Dim yarimhucre As New PdfPCell()

                ' A column span of 3 lets this cell take a whole row of the main table.
                yarimhucre.Colspan = 3
                yarimhucre.BorderWidth = 0.2
                yarimhucre.BorderWidthTop = 0.2
                yarimhucre.BorderWidthBottom = 0.2
                ' The 2-point left and right edges carry the outer frame past the nested table.
                yarimhucre.BorderWidthRight = 2
                yarimhucre.BorderWidthLeft = 2
                ' AddElement puts the table into the cell's own content, so the row grows to the
                ' height of the nested table.
                yarimhucre.AddElement(tablo2)
                tablo1.AddCell(yarimhucre)

                'Ailesinin ekonomik durumu
                satır = ("Ailesinin ekonomik durumu")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                ' ekonomikdurum, kardes, veliadres and cezaaldımı are class-level values like the
                ' student fields. From the incident rows onward, the values come from the
                ' recordset again.
                satır = (ekonomikdurum)
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                'Kardeş sayısı ve yaşları
                satır = ("Kardeş sayısı ve yaşları")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                satır = (kardes)
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                'Ailesinin oturduğu yer ve açık adresi
                satır = ("Ailesinin oturduğu yer ve açık adresi")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                satır = (veliadres)
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                ' Şimdiye kadar aldığı yaptırımlar ve genel durumu
                satır = ("Şimdiye kadar aldığı yaptırımlar ve genel durumu")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                satır = (cezaaldımı)
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                ' Yaptırımı gerektiren davranışının yapıldığı yer ve tarihi
                satır = ("Yaptırımı gerektiren davranışının yapıldığı yer ve tarihi")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                ' The place and the date are joined with " / ". For a place of "Bahçe" the cell
                ' reads "Bahçe / " followed by the date text. The separator is printed even when
                ' both fields are empty.
                satır = (rs.Fields("cezayeri").Value & " / " & rs.Fields("cezatarihi").Value & "")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                'Yaptırımı gerektiren davranışının çeşidi
                satır = ("Yaptırımı gerektiren davranışının çeşidi")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                ' cezacesidi, cezanedeni and the later fields come straight from the first record.
                satır = (rs.Fields("cezacesidi").Value & "")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                'Yaptırımı gerektiren davranışının nedeni
                satır = ("Yaptırımı gerektiren davranışının nedeni")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                satır = (rs.Fields("cezanedeni").Value & "")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                ' A bold section heading spanning all three columns, like the student heading
                ' above it.
                satır = ("     Olayla ilgili olarak;")
                hucre = New PdfPCell(New Phrase(satır, f5))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 2
                hucre.Colspan = 3
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                'a) Yaptırım uygulanacak öğrencinin ifadesinin özeti
                satır = ("     a) Yaptırım uygulanacak öğrencinin ifadesinin özeti")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                ' The summary chooses its font by length: more than 180 characters is set in
                ' 6-point f9, otherwise in 7-point f7. A 200-character summary prints in 6 point;
                ' one of exactly 180 characters stays at 7 point.
                satır = (rs.Fields("olayözet").Value & "")
                ' Len counts characters. A null field has already become "" here, so its length is
                ' 0.
                If Len(satır) > 180 Then
                    hucre = New PdfPCell(New Phrase(satır, f9))
                Else
                    hucre = New PdfPCell(New Phrase(satır, f7))
                End If

                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                'b) Tanıkların ifadesinin özeti
                satır = ("     b) Tanıkların ifadesinin özeti")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                ' Witness statements always use 7 point whatever their length; the cell grows to
                ' fit the wrapped lines.
                satır = (rs.Fields("tanıkifadesi").Value & "")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                'c) Varsa yaptırım gerektiren davranışının tespitine yarayan diğer deliller
                satır = ("     c) Varsa yaptırım gerektiren davranışının tespitine yarayan diğer deliller")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                ' Evidence text is printed as stored, with a null value shown as blank.
                satır = (rs.Fields("deliller").Value & "")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                'Yaptırımı hafifleten veya şiddetlendiren nedenler
                satır = ("Yaptırımı hafifleten veya şiddetlendiren nedenler")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                ' The mitigating and aggravating reasons are joined with one space into a single
                ' cell. The field names are used exactly as written, hafifletennedenlar included.
                satır = (rs.Fields("hafifletennedenlar").Value & " " & rs.Fields("siddetlendirennedenler").Value & "")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                'Verilen yaptırımın çeşidi ve dayandığı yönetmelik maddesi
                satır = ("Verilen yaptırımın çeşidi ve dayandığı yönetmelik maddesi")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                ' vbCrLf puts the penalty on one line and the regulation article on the next, as
                ' "article (explanation)". The parentheses around yönaçıklama are printed even
                ' when it is empty.
                satır = (rs.Fields("yönceza").Value & "" & vbCrLf & rs.Fields("yönmaddesi").Value & " (" & rs.Fields("yönaçıklama").Value & ")")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                ' This value cell also has the 15-point minimum height that the row already gets
                ' from its colon cell.
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                'Öğrenci Davranışlarını Değerlendirme Kurulunun kanaati
                satır = ("Öğrenci Davranışlarını Değerlendirme Kurulunun kanaati")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 0.2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                ' The board's opinion is printed as stored.
                satır = (rs.Fields("kurulkanaati").Value & "")
                hucre = New PdfPCell(New Phrase(satır, f7))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 0.2
                tablo1.AddCell(hucre)

                ' en sondaki satır
                satır = ("ÖĞRENCİ DAVRANIŞLARINI DEĞERLENDİRME KURULU KARARI")
                ' The last row of the frame. All three cells use bold f5, and each has a 2-point
                ' bottom edge that closes the box.
                hucre = New PdfPCell(New Phrase(satır, f5))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthLeft = 2
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 2
                tablo1.AddCell(hucre)

                satır = (":")
                hucre = New PdfPCell(New Phrase(satır, f5))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 0
                hucre.BorderWidthBottom = 2
                hucre.MinimumHeight = 15
                tablo1.AddCell(hucre)

                ' The decision text itself, in bold.
                satır = (rs.Fields("karar").Value & "")
                hucre = New PdfPCell(New Phrase(satır, f5))
                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_LEFT
                hucre.BorderWidth = 0.2
                hucre.BorderWidthTop = 0.2
                hucre.BorderWidthLeft = 0
                hucre.BorderWidthRight = 2
                hucre.BorderWidthBottom = 2
                tablo1.AddCell(hucre)

                ' The main table is added only after all its rows are built. Every row received
                ' three cells or one cell spanning three columns, so every row is complete.
                doc.Add(tablo1)


                ' The signature block: five equal columns of 545 / 5 = 109 points each, with 22
                ' points of space above.
                Dim tablo4 As New PdfPTable(5)
                tablo4.SpacingAfter = 2.0F
                tablo4.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                tablo4.SpacingBefore = 22
                tablo4.LockedWidth = True

                ' genişlik tayini
                Dim genişlik4(4) As Single
                ' Equal weights give equal columns; changing one weight changes only the
                ' proportions, not the 545-point total.
                genişlik4(0) = 1
                genişlik4(1) = 1
                genişlik4(2) = 1
                genişlik4(3) = 1
                genişlik4(4) = 1

                tablo4.SetWidths(genişlik4)

                ' 1. satır
                satır = (KurulBaşkanı & vbCrLf & KurulAdı & " Kurulu Başkanı" & vbCrLf & KurulBaşkanıünvan)
                ' The chairman cell stacks three lines: the chairman's name, KurulAdı followed by
                ' " Kurulu Başkanı", and the title.
                hucre = New PdfPCell(New Phrase(satır, f6))

                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_CENTER

                hucre.BorderWidth = 0
                ' The 55-point minimum makes the first row at least 55 points tall, leaving room
                ' for signatures. The members' 22-point minimum does not lower it, because the
                ' tallest cell sets the row height.
                hucre.MinimumHeight = 55
                tablo4.AddCell(hucre)

                ' 1. satır
                satır = (Üye1 & vbCrLf & "Üye")
                ' Each member cell shows the member's name above the word "Üye". Üye1 to Üye4 are
                ' class-level values that this method does not set.
                hucre = New PdfPCell(New Phrase(satır, f6))

                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_CENTER
                hucre.MinimumHeight = 22
                hucre.BorderWidth = 0

                tablo4.AddCell(hucre)

                ' 1. satır
                satır = (Üye2 & vbCrLf & "Üye")
                hucre = New PdfPCell(New Phrase(satır, f6))

                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_CENTER
                hucre.MinimumHeight = 22
                hucre.BorderWidth = 0
                tablo4.AddCell(hucre)

                ' 1. satır
                satır = (Üye3 & vbCrLf & "Üye")
                hucre = New PdfPCell(New Phrase(satır, f6))

                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_CENTER
                hucre.MinimumHeight = 22
                hucre.BorderWidth = 0
                tablo4.AddCell(hucre)

                ' 1. satır
                satır = (Üye4 & vbCrLf & "Üye")
                hucre = New PdfPCell(New Phrase(satır, f6))

                hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                hucre.HorizontalAlignment = Element.ALIGN_CENTER
                hucre.MinimumHeight = 22
                hucre.BorderWidth = 0
                tablo4.AddCell(hucre)

                ' 2. satır
                satır = ("....../....../20......" & vbCrLf & vbCrLf & Müdüradı & vbCrLf & "Okul Müdürü")
                ' The second row spans all five columns. It holds a blank date line to be filled
                ' in by hand, an empty line, the principal's name and "Okul Müdürü".
                hucre = New PdfPCell(New Phrase(satır, f6))

                ' Bottom alignment keeps the principal's lines at the foot of the row.
                hucre.VerticalAlignment = Element.ALIGN_BOTTOM
                hucre.HorizontalAlignment = Element.ALIGN_CENTER
                hucre.BorderWidth = 0
                hucre.Colspan = 5
                tablo4.AddCell(hucre)

                ' The signature block is the last element added; after this the recordset and the
                ' document are closed.
                doc.Add(tablo4)

            End If

40:         rs.Close()
            ' This runs for both the empty and the filled result, before the document is closed.
            rs = Nothing

            ' Closing the document finishes the PDF in the stream. Reading the file back below
            ' only works after this.
            doc.Close()
            Finally
                ' Runs whether or not building the PDF threw, so this stream does not leave the
                ' output file open.
                akış.Close()
            End Try

            ' When DemoBoolean is False, the written file is read back, img.jpg from the program
            ' folder is drawn beneath every page into DİSİPLİNdemorapor.pdf, and the first file is
            ' deleted. When it is True, the first file is opened directly and nothing is stamped.
            If DemoBoolean = False Then


                'Open the  existing PDF with iTextSharp PDF reader
                'Create iTextSharp PDF stamper object with file stream mode Create
                Dim pdfOkuyucu As PdfReader = Nothing
                ' The stamper copies the reader's pages into a new file and lets extra content be
                ' drawn on each page.
                Dim pdfDamga As PdfStamper = Nothing
                ' The same image object is drawn on every page.
                Dim resim As iTextSharp.text.Image = Nothing
                Dim cb As PdfContentByte = Nothing
                Dim pagerect As Rectangle = Nothing
                Dim x As Single
                Dim y As Single
                ' The page count, read from the reader, is the upper bound of the page loop, which
                ' starts at 1.
                Dim pagenumber As Integer = 0
                Dim resimkonum As String
                Dim yenidosya As String
                ' Both paths are fixed and point into the program folder, so each run writes the
                ' same stamped file name again.
                resimkonum = Application.StartupPath & "\" & "img.jpg"
                yenidosya = Application.StartupPath & "\" & "DİSİPLİNdemorapor.pdf"

                ' This reads the finished first file, whose stream the Finally block above has
                ' already closed.
                pdfOkuyucu = New PdfReader(dosya)

                pagerect = pdfOkuyucu.GetPageSizeWithRotation(1) 'Page numbers starts with 1 not 0

                'Create stamper
                pdfDamga = New PdfStamper(pdfOkuyucu, New FileStream(yenidosya, FileMode.Create))

                ' Without img.jpg in the program folder, the user is told the reports section
                ' cannot be used, the first file is deleted and no PDF is opened.
                If File.Exists(resimkonum) = False Then
                    MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                    ' KAPATMADAN SİLME
                    If File.Exists(dosya) Then File.Delete(dosya)

                Else
                    ' The image is loaded once; its width and height in points decide the scaling
                    ' below.
                    resim = iTextSharp.text.Image.GetInstance(resimkonum)

                    'Resize image depending upon page size
                    If resim.Width > pagerect.Width OrElse resim.Height > pagerect.Height Then
                        ' ScaleToFit keeps the aspect ratio. For an 800 × 600 image on a 595 × 842
                        ' page the factor is the smaller of 595/800 and 842/600, which is 0.74375.
                        ' That gives 595 × 446.25, placed at x 0 and y (842 − 446.25) / 2 =
                        ' 197.875.
                        resim.ScaleToFit(pagerect.Width, pagerect.Height)

                        ' After scaling, the scaled size must be used for centring, because Width
                        ' and Height still hold the original size.
                        x = (pagerect.Width - resim.ScaledWidth) / 2.0F
                        y = (pagerect.Height - resim.ScaledHeight) / 2.0F
                    Else
                        ' An image that fits is used at its own size. A 400 × 300 image on A4 is
                        ' placed at x (595 − 400) / 2 = 97.5 and y (842 − 300) / 2 = 271.
                        x = (pagerect.Width - resim.Width) / 2.0F
                        y = (pagerect.Height - resim.Height) / 2.0F
                    End If

                    'Position image in center of the page
                    resim.SetAbsolutePosition(x, y)

                    'Get number of pages in the existing PDF
                    pagenumber = pdfOkuyucu.NumberOfPages

                    'Put the image in middle of every page using PdfContentByte over pdfStamper
                    For rn As Integer = 1 To pagenumber

                        'Under content will be drawn beneath existing page content
                        cb = pdfDamga.GetUnderContent(rn)

                        'Add image to the PdfContentByte
                        cb.AddImage(resim)
                    Next
                    ' Closing the stamper writes out the new file. The reader is closed after it,
                    ' and only then is the first file deleted and the new one opened.
                    pdfDamga.Close()
                    ' Closing the reader frees the first file so it can be deleted below.
                    pdfOkuyucu.Close()
                    ' yeni dosya oluştu, eski dosyalar burada kapatılabilir ve silinebilir.
                    ' KAPATMADAN SİLME
                    If File.Exists(dosya) Then File.Delete(dosya)

                    ' Başarılıysa yeni dosyayı göster.
                    BelgeAç(yenidosya)
                End If
            Else
                ' DEMO DEĞİL, yukarıdaki bloğu göz ardı et
                BelgeAç(dosya)
            End If
100:        Cursor = Cursors.Default
        End If
    End Sub

End Class
