Imports ADODB
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.Drawing.Printing
Partial Public Class Frm07KararOrta2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the board decision report as a PDF for the student named in LBLögrenci and opens it.
    ''' The decision number and date come from column 1 of the first two grid rows. The sanction
    ''' details come from the matching OlayÖgrenciler record, and the student and parent values from
    ''' variables that are read after the ÖgrenciBilgiAl call. The page holds three tables in order:
    ''' a title table, the framed three-column form, then the signature block. Once the document is
    ''' closed, DemoBoolean decides between two paths: stamping an image from the startup folder
    ''' under every page into a second file, or opening the base file as it is.
    ''' </summary>
    Sub YazKarar()
        ' Every .Rows reference in the method goes to this grid. Only rows 0 and 1 of column 1 are
        ' read, so the grid needs at least two rows for this method to get its inputs.
        With GridÖgrenciBilgileri
            ' Concatenating with "" turns a Nothing or DBNull cell into an empty string, so a
            ' blank decision number stops here before the cursor changes or any file is touched.
            If ((.Rows(0).Cells(1).Value) & "") = "" Then
                MsgBox("Karar No BOŞ OLAMAZ.", MsgBoxStyle.Critical, "UYARI") : Exit Sub
            End If

            ' The wait cursor stays on until the method's last line resets it, and that reset is
            ' reached on both the no-record path and the report path.
            Me.Cursor = Cursors.WaitCursor
            ' Sayı is the numeric suffix of the output file name and starts at 0, so the first
            ' name tried is karar-tutanak0.pdf in the application's startup folder.
            Dim Sayı As Integer = 0
            Dim RaporAdı As String = "karar-tutanak"
            Dim SonDosya As String
Tekrar:
10:         SonDosya = Application.StartupPath & "\" & RaporAdı & Sayı & ".pdf"
            ' Each candidate name is tried in turn. A name with no existing file is used directly,
            ' and any exception while clearing an existing file moves on to the next suffix. For
            ' example, if karar-tutanak0.pdf cannot be deleted, the path is rebuilt as
            ' karar-tutanak1.pdf and checked again.
            Try
                If File.Exists(SonDosya) Then
                    ' The Process that AçıkBelge returns for this path is killed before the
                    ' delete. If the call returns Nothing, Kill raises a NullReferenceException,
                    ' which the Catch below handles like any other failure by moving to the next
                    ' suffix.
                    Dim görüntüleyici As Process = AçıkBelge(SonDosya)
                    görüntüleyici.Kill()
                    ' Deleting the old file here, once the process is gone, means the FileStream
                    ' opened further down starts from an empty file under the same name.
                    File.Delete(SonDosya)
                End If
            Catch ex As Exception
                ' Only the suffix changes on failure, while the base name and folder stay fixed.
                ' The names therefore run karar-tutanak1.pdf, karar-tutanak2.pdf and so on until
                ' one can be used.
                Sayı = Sayı + 1
                GoTo Tekrar
            End Try

            Dim Y As Integer = 6
            ' The margins are left 30, right 20, top 20, bottom 20, which gives 595 − 30 − 20 =
            ' 545 points of usable width on A4.
            Dim oDoc As New iTextSharp.text.Document(PageSize.A4, 30, 20, 20, 20)
            Dim oWrite As PdfWriter
            ' GetInstance ties the writer to this document and to a new FileStream.
            ' FileMode.Create creates the file, or truncates one that is still in place.
            ' Everything added to oDoc after this point is written to SonDosya, and the stream is
            ' released when oDoc.Close runs.
            oWrite = PdfWriter.GetInstance(oDoc, New FileStream(SonDosya.ToString, FileMode.Create))
            ' IDENTITY_H with an embedded font is what lets Turkish letters such as ğ, ş and İ
            ' print correctly. The font file must exist at this path, or CreateFont throws before
            ' anything is written.
            Dim TrTFBaseFont As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
            ' All eight fonts share the one embedded base font and differ only in size and style.
            ' The form uses the 16-point bold face for the title, the 7-point faces inside the
            ' frame, the 8-point normal face for the signature block and the 6-point face for the
            ' EK-10 tag.
            Dim TrTFontBaslık = New iTextSharp.text.Font(TrTFBaseFont, 16, iTextSharp.text.Font.BOLD)
            Dim TrTFontBold9 = New iTextSharp.text.Font(TrTFBaseFont, 9, iTextSharp.text.Font.BOLD)
            Dim TrTFontBold8 = New iTextSharp.text.Font(TrTFBaseFont, 8, iTextSharp.text.Font.BOLD)
            Dim TrTFontBold7 = New iTextSharp.text.Font(TrTFBaseFont, 7, iTextSharp.text.Font.BOLD)
            Dim TrTFont = New iTextSharp.text.Font(TrTFBaseFont, 8, iTextSharp.text.Font.NORMAL)
            Dim TrTFont7 = New iTextSharp.text.Font(TrTFBaseFont, 7, iTextSharp.text.Font.NORMAL)
            Dim TrTFont7_3Altı = New iTextSharp.text.Font(TrTFBaseFont, 7, iTextSharp.text.Font.ITALIC)
            Dim TrTFont6 = New iTextSharp.text.Font(TrTFBaseFont, 6, iTextSharp.text.Font.NORMAL)
            ' The document must be open before any table is added to it.
            If Not oDoc.IsOpen Then oDoc.Open()

            ' Mid with a start of 1 and a length of 7 returns the first seven characters. A
            ' shorter text comes back whole instead of raising an error.
            OlayKodu = Mid(ComboOlaylar.Text, 1, 7)
            ' This assumes the combo text is a 7-character code, one separator character, then the
            ' name. For example, a 20-character text gives OlayAdı as characters 9 to 20. Text
            ' of eight characters or fewer gives an empty name.
            OlayAdı = Mid(ComboOlaylar.Text, 9)
            ' The decision number is read again with the same empty-string conversion as the check
            ' at the top, so it cannot be empty here. Its parameter therefore always gets a
            ' declared size of at least 2.
            KararNo = (.Rows(0).Cells(1).Value & "")
            ' The date is not checked. A blank cell becomes an empty string, which is bound with
            ' size 1, and the query then looks for records with that empty text.
            KararTarihi = (.Rows(1).Cells(1).Value & "")
            ÖgrenciAdı = LBLögrenci.Text
            ÖgrenciBilgiAl(ÖgrenciAdı)

            ' A record is selected by the decision number, decision date, student name and school
            ' year together.
            Dim SQL As String = "Select * from OlayÖgrenciler where kararno=? and " & _
                                "karartarihi=? and " & _
                                "adsoyad=? and " & _
                                "ögretimyılı=?"

            ' The command runs over the shared conn, which has to be open before this method is
            ' called. The recordset opened below uses the same connection through the command.
            Dim Komut As New ADODB.Command
            Komut.ActiveConnection = conn
            Komut.CommandText = SQL
            ' Each parameter's size follows its value's length plus one. For example, a
            ' 4-character decision number is declared with size 5.
            Komut.Parameters.Append(Komut.CreateParameter("kararno", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Len(KararNo) + 1, KararNo))
            ' A ten-character date text, for example, is declared with size 11. Because every size
            ' is derived from the value being bound, no value is longer than its declared size.
            Komut.Parameters.Append(Komut.CreateParameter("karartarihi", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Len(KararTarihi) + 1, KararTarihi))
            ' The name bound here is the label text, not the adsoyad variable that is printed
            ' later in the form.
            Komut.Parameters.Append(Komut.CreateParameter("adsoyad", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Len(ÖgrenciAdı) + 1, ÖgrenciAdı))
            ' With "?" placeholders ADO binds parameters by position, not by name, so the Append
            ' order here must stay kararno, karartarihi, adsoyad, ögretimyılı to match the SQL
            ' text.
            Komut.Parameters.Append(Komut.CreateParameter("ogretimyili", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Len(dsp_Modül.ÖgretimYılı) + 1, dsp_Modül.ÖgretimYılı))

            ' rs is declared outside this method, so this assignment replaces whatever recordset
            ' object it referred to before.
            rs = New Recordset
            ' Opening the recordset with the Command as its source runs the parameterized query.
            ' The dynamic cursor and optimistic lock would allow edits, but this method only reads
            ' fields from the current row.
            rs.Open(Komut, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            ' Both BOF and EOF are true only when no row matched all four keys. In that case no
            ' table content is added, the document is closed blank and no PDF is opened.
            If rs.EOF And rs.BOF Then
                ' The message appears while the wait cursor is still set and before the document
                ' is closed.
                MsgBox("Kayıtlı veri yok.", MsgBoxStyle.Critical, "UYARI")
                ' Setting PageEmpty to False makes iText write the blank page. Close then produces
                ' a valid one-page PDF instead of failing because the document has no pages. The
                ' blank file stays on disk and is not opened.
                oWrite.PageEmpty = False
                oDoc.Close()
            Else

                Dim Str As String = ""
                ' A one-column table holds the EK-10 tag and the title. The single weight of 1 in
                ' SetWidths gives that one column the whole locked width.
                Dim Tbl As PdfPTable = New PdfPTable(1)
                Tbl.SpacingAfter = 2.0F
                ' The width is locked to the usable page width, 595 − 30 − 20 = 545 points, so the
                ' table does not fall back to a percentage of the page.
                Tbl.TotalWidth = oDoc.PageSize.Width - oDoc.LeftMargin - oDoc.RightMargin
                ' Ten points of space sit above the title table and two points below it, which
                ' separates it from the framed form.
                Tbl.SpacingBefore = 10
                Tbl.LockedWidth = True

                Dim Boyutlar1 As Single() = New Single(0) {1}
                Tbl.SetWidths(Boyutlar1)

                ' EK-10 is the first text on the page, printed above the title.
                Str = "EK-10"
                Dim Cell = New PdfPCell(New Phrase(Str, TrTFont6))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                ' The tag sits in a borderless 6-point cell aligned right, so it appears alone at
                ' the top right of the page.
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_RIGHT
                Cell.BorderWidth = 0
                Tbl.AddCell(Cell)

                Str = "ÖĞRENCİ DAVRANIŞLARINI DEĞERLENDİRME KURULU KARARI"
                Cell = New PdfPCell(New Phrase(Str, TrTFontBaslık))

                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                ' The title is centred in 16-point bold with no border. Inside a borderless table
                ' it prints as free text above the frame.
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell.BorderWidth = 0
                Tbl.AddCell(Cell)
                ' The header table is added on its own, before the framed form table, so it is not
                ' counted against the height budget.
                oDoc.Add(Tbl)

                ' yükseklikTOPLAM is the running height budget for the framed table. Each counted
                ' row reduces it, and whatever is left at the end becomes the minimum height of
                ' the decision cell.
                Dim yükseklikTOPLAM As Single
                Dim yükseklikTOPLAM2 As Single
                ' yükseklik holds each row's measured height and then its rounded height in turn,
                ' and SatırYüksekligi holds that row's count of 15-point steps.
                Dim yükseklik As Single
                Dim SatırYüksekligi As Integer
                Dim SatırSayısı As Integer
                Dim EnAz As Single
                Dim ToplamYükseklik As Single

                ' This is the height budget for the framed table: A4 height 842, minus the
                ' 20-point top and bottom margins, minus 140 kept for the signature block, which
                ' gives 662 points. Each row's rounded height is subtracted from it as the row is
                ' built.
                yükseklikTOPLAM = oDoc.PageSize.Height - oDoc.TopMargin - oDoc.BottomMargin - 140
                ' This holds the usable page width of 545 points, not a height. It is used only to
                ' derive the measuring width for the value cells below.
                yükseklikTOPLAM2 = oDoc.PageSize.Width - oDoc.LeftMargin - oDoc.RightMargin

                yükseklikTOPLAM = yükseklikTOPLAM

                SatırYüksekligi = 1
                SatırSayısı = 40
                EnAz = yükseklikTOPLAM / SatırSayısı
                yükseklik = 0

                ' The 12:1:20 weights split the 545-point width into about 198, 16.5 and 330
                ' points: label, colon, value.
                Dim Boyutlar8 As Single() = New Single(2) {12, 1, 20}
                ' The framed form is a three-column table of label, colon and value. iText fills
                ' cells left to right and starts a new row after every third column. Each row here
                ' must therefore add exactly three cells, or one cell with Colspan 3, or later
                ' cells will shift into the wrong columns.
                Dim Tbl8 As PdfPTable = New PdfPTable(3)
                Tbl8.SpacingAfter = 2.0F
                Tbl8.TotalWidth = oDoc.PageSize.Width - oDoc.LeftMargin - oDoc.RightMargin
                ' Locking the width makes the 12:1:20 weights resolve against the fixed 545
                ' points, which the value-column measuring width below depends on.
                Tbl8.LockedWidth = True
                Tbl8.SetWidths(Boyutlar8)
                ' This is the width of the value column, passed as the wrap width for measuring:
                ' 545 points of usable width times 20/33 (the third of the 12:1:20 column weights)
                ' is about 330.3. If the widths in Boyutlar8 change, this ratio has to change with
                ' them, or the measured heights will not match the printed wrapping.
                ToplamYükseklik = yükseklikTOPLAM2 * 20 / 33
                Str = "Karar No"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                ' The outer frame is drawn with 2-point borders on the outside edges of the table
                ' and 0.2-point lines inside. First-column cells set the left edge, third-column
                ' cells the right, the first row the top and the last row the bottom. A row added
                ' or moved must keep this scheme, or the frame will show gaps.
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                ' Colon cells never draw the left or right edge of the frame, since they sit in
                ' the middle column. Only in the first and last rows do they get a 2-point top or
                ' bottom border.
                Tbl8.AddCell(Cell)

                ' Only the current (first) row of the recordset is read. If several rows match the
                ' same decision number, date, name and year, the others are ignored.
                Str = (rs("kararno").Value & "")
                ' The decision number printed here comes from the record rather than the grid, but
                ' the query only returned a row whose kararno matched the grid value.
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                ' PDFHücreYüksekligi's result is rounded up to whole 15-point steps. An exact
                ' multiple still gains one step: 20 gives 2 steps (30), 30 gives 3 steps (45), and
                ' 0 gives 15, so every row is at least 15 points tall. VB's "\" first rounds the
                ' Single to a whole number. This same three-line pattern repeats for every value
                ' cell below, and each result is taken off the running budget in yükseklikTOPLAM.
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                ' MinimumHeight is a floor, not a fixed height, so text that wraps past the
                ' rounded value still grows the cell. A row is as tall as its tallest cell, so the
                ' label and colon cells, which set no minimum, stretch to match.
                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                ' With NoWrap set to False, long values wrap inside the value column. This is why
                ' a measured height can run to several 15-point steps.
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Karar Tarihi"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                ' BorderWidth 0.2 sets all four sides first, and the next two lines override left
                ' and right, which leaves 0.2-point top and bottom lines. Every label cell after
                ' the first row is set in this order.
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                ' The row was selected by this column's value, so the printed date agrees with the
                ' grid date that was bound in the query.
                Str = (rs("karartarihi").Value & "")
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                ' A measured value of 44.6 shows the rounding. It becomes 45, and 45 \ 15 is 3,
                ' plus one is 4 steps, so the row is 60 points tall and 60 is taken off the
                ' budget.
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                ' If both opening rows measure below 14.5 they take one step each, and the budget
                ' then stands at 662 − 15 − 15 = 632.
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                ' Section headings span all three columns and are counted against the height
                ' budget like any value row.
                Str = "       ÖĞRENCİNİN;"
                ' Section headings use the bold 7-point face and fill their row alone. The leading
                ' spaces in the text indent it from the frame's left edge.
                Cell = New PdfPCell(New Phrase(Str, TrTFontBold7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                ' This cell draws both outer edges itself, left and right at 2 points, because no
                ' other cell shares its row.
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 2
                Cell.Colspan = 3
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Adı Soyadı"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                ' adsoyad, like cinsiyet, okul and the other student and parent values further
                ' down, is not assigned in this method. Each one is printed as it stands after the
                ' ÖgrenciBilgiAl call near the top.
                Str = adsoyad
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                ' Value cells draw the right edge of the frame at 2 points and leave their left
                ' side at 0. The colon cell's right side is also 0, so no rule is drawn between
                ' the colon and the value.
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Cinsiyeti"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                ' Each value row from here down to the parent table has the same shape. It has a
                ' label carrying the left edge of the frame, then a colon cell, then a measured
                ' value cell carrying the right edge.
                Str = cinsiyet
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Okulu"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                Str = okul
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Okul Numarası"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                Str = okulno
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Sınıfı"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                ' Every rounded height taken here lowers the budget that the final decision cell
                ' inherits. A value that needs one more 15-point step therefore leaves 15 fewer
                ' points under the decision.
                Str = sınıf
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Doğum Tarihi"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                Str = dogumtarihi
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Yarıyıl"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                Str = ÖgretimYılı
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Başarı durumu"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                Str = basaridurumu
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Sağlık durumu"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                Str = saglıkdurumu
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                'Anne-baba
                Dim Tbl8_1 As PdfPTable = New PdfPTable(3)
                Dim Cell2 As PdfPCell

                Tbl8_1.SpacingAfter = 2.0F
                Tbl8_1.WidthPercentage = 80
                ' This width is 40 points narrower than the outer table: 545 − 40 = 505. With the
                ' width locked, the 12:10:10 weights give columns of about 189, 158 and 158
                ' points.
                Tbl8_1.TotalWidth = oDoc.PageSize.Width - oDoc.LeftMargin - oDoc.RightMargin - 40
                Tbl8_1.LockedWidth = True
                Dim Boyutlar8_1 As Single() = New Single(2) {12, 10, 10}
                Tbl8_1.SetWidths(Boyutlar8_1)

                Str = ""
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                Str = ""
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell2.BorderWidth = 0.2
                ' The top-left cell of the parent table is left empty, so the ANNE and BABA
                ' headings line up over their columns.
                Tbl8_1.AddCell(Cell2)

                Str = "ANNE"
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                Str = "BABA"
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                ' For the parent rows, only the right-hand (BABA) cell is measured and subtracted
                ' from the budget, once per row. The ANNE-side cells inherit the row height and
                ' are not counted separately.
                yükseklik = PDFHücreYüksekligi(Cell2, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell2.MinimumHeight = yükseklik
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                ' Each later row of the parent table follows the same order: a left-aligned label,
                ' then the mother's value, then the father's value, which is the cell measured
                ' against the budget.
                Str = "Adı"
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                Str = anneadı
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                Str = babaadı
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell2, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell2.MinimumHeight = yükseklik
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                Str = "Yaşı"
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                ' Ages, like the other parent values, are printed exactly as they are held in the
                ' variables. Nothing here formats or checks them.
                Str = anneyas
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                Str = babayas
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell2, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell2.MinimumHeight = yükseklik
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                Str = "Eğitimi"
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                Str = anneegitim
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                Str = babaegitim
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell2, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell2.MinimumHeight = yükseklik
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                Str = "Hayatta mı"
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                ' The Hayatta mı and Öz mü rows repeat the pattern, with values centred under ANNE
                ' and BABA.
                Str = annehayatta
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                Str = babahayatta
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell2, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell2.MinimumHeight = yükseklik
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                Str = "Öz mü"
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                Str = anneöz
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                Str = babaöz
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell2, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell2.MinimumHeight = yükseklik
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                Str = "Birlikte mi"
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                ' Birlikte mi is the last row of the nested table. Its bottom line is the nested
                ' table's own 0.2-point border, not part of the thick frame.
                Str = annebirlikte
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                Str = bababirlikte
                Cell2 = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell2, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell2.MinimumHeight = yükseklik
                Cell2.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell2.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell2.BorderWidth = 0.2
                Tbl8_1.AddCell(Cell2)

                Dim Cell8_1_1 As PdfPCell
                ' Cell8_1_1 is created empty and receives the nested table through AddElement,
                ' which puts the cell into composite mode. In that mode the nested table is placed
                ' by its own alignment rather than by the cell's HorizontalAlignment. PdfPTable
                ' centres by default, so the 505-point table sits with roughly equal space on each
                ' side.
                Cell8_1_1 = New PdfPCell
                Cell8_1_1.Colspan = 3
                Cell8_1_1.BorderWidth = 0.2
                Cell8_1_1.BorderWidthTop = 0.2
                Cell8_1_1.BorderWidthBottom = 0.2
                Cell8_1_1.BorderWidthRight = 2
                ' The 2-point left and right borders carry the frame down the sides of the nested
                ' block, while top and bottom stay at 0.2.
                Cell8_1_1.BorderWidthLeft = 2
                Cell8_1_1.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell8_1_1.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                ' The parent table is nested inside a single cell spanning all three columns, so
                ' it sits inside the thick outer frame, whose left and right edges this cell draws
                ' with 2-point borders.
                Cell8_1_1.AddElement(Tbl8_1)
                ' This one cell with Colspan 3 is the whole row in the outer table. It sets no
                ' MinimumHeight, so the row is as tall as the nested table plus padding. Nothing
                ' beyond the parent-row heights already subtracted is taken from the budget for
                ' it.
                Tbl8.AddCell(Cell8_1_1)

                Str = "Ailesinin ekonomik durumu"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                ' The economic status, sibling, address and previous-sanction rows go back to the
                ' outer table's label, colon and value pattern.
                Str = ekonomikdurum
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Kardeş sayısı ve yaşları"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                Str = kardes
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Ailesinin oturduğu yer ve açık adresi"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                ' Here is a worked case. If the returned measure grows from under 14.5 to between
                ' 15 and 29, this row rises from 15 to 30 points, and the decision cell's minimum
                ' falls by 15.
                Str = veliadres
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Şimdiye kadar aldığı yaptırımlar ve genel durumu"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                ' cezaaldımı prints under the label for sanctions received so far. Like the
                ' student values, it is not set in this method.
                Str = cezaaldımı
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Yaptırımı gerektiren davranışının yapıldığı yer ve tarihi"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                ' With VB's "&", a null in either column becomes empty, so the separator always
                ' appears. For example, only a place gives "Bahçe / ".
                Str = (rs("cezayeri").Value & " / " & rs("cezatarihi").Value & "")
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Yaptırımı gerektiren davranışının çeşidi"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                ' From here to the end of the frame, every value comes directly from a recordset
                ' field, each joined with an empty string so that a null field prints as an empty
                ' cell.
                Str = (rs("cezacesidi").Value & "")
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Yaptırımı gerektiren davranışının nedeni"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                Str = (rs("cezanedeni").Value & "")
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "     Olayla ilgili olarak;"
                ' This heading opens the three lettered statement rows, a), b) and c), that
                ' follow.
                Cell = New PdfPCell(New Phrase(Str, TrTFontBold7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 2
                Cell.Colspan = 3
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "     a) Yaptırım uygulanacak öğrencinin ifadesinin özeti"
                ' The lettered labels are indented with leading spaces so they sit under the
                ' heading.
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                ' The student's statement summary can be long. Its measured steps are taken from
                ' the budget like any other value, so a long summary directly shortens the space
                ' left for the decision.
                Str = (rs("olayözet").Value & "")
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "     b) Tanıkların ifadesinin özeti"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                ' The witness statement summary follows the same measure, round and subtract steps
                ' as the other values.
                Str = (rs("tanıkifadesi").Value & "")
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                ' Label cells are never measured. If a label such as this one wraps onto more
                ' lines than its value, the row grows taller than the height subtracted from the
                ' budget.
                Str = "     c) Varsa yaptırım gerektiren davranışının tespitine yarayan diğer deliller"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                ' The evidence text is the last of the three lettered statement values.
                Str = (rs("deliller").Value & "")
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Yaptırımı hafifleten veya şiddetlendiren nedenler"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                ' The mitigating and aggravating reasons share one cell, joined only by a space.
                Str = (rs("hafifletennedenlar").Value & " " & rs("siddetlendirennedenler").Value & "")
                ' If the first field is null the text starts with a space. If both are null the
                ' cell holds a single space and still costs one 15-point step.
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Verilen yaptırımın çeşidi ve dayandığı yönetmelik maddesi"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                ' vbNewLine puts the sanction and the regulation article on separate lines in the
                ' same cell. The height measure above sees both lines, so this cell gets at least
                ' two 15-point steps.
                Str = (rs("yönceza").Value & "" & vbNewLine & rs("yönmaddesi").Value & " (" & rs("yönaçıklama").Value & ")")
                ' The parentheses are literal text, so a null yönaçıklama still prints " ()" after
                ' the article.
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                Str = "Öğrenci Davranışlarını Değerlendirme Kurulunun kanaati"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 0.2
                Tbl8.AddCell(Cell)

                Str = (rs("kurulkanaati").Value & "")
                ' The board's opinion is the last value row before the decision row, and the last
                ' one whose height is simply taken from the budget.
                Cell = New PdfPCell(New Phrase(Str, TrTFont7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                Cell.MinimumHeight = yükseklik
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 0.2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                ' The last row repeats the title text as its label, in bold 7-point to match the
                ' decision value.
                Str = "ÖĞRENCİ DAVRANIŞLARINI DEĞERLENDİRME KURULU KARARI"
                Cell = New PdfPCell(New Phrase(Str, TrTFontBold7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthLeft = 2
                Cell.BorderWidthRight = 0
                ' This is the last row of the framed table, so its cells carry the 2-point bottom
                ' border that closes the frame.
                Cell.BorderWidthBottom = 2
                Tbl8.AddCell(Cell)

                Str = ":"
                Cell = New PdfPCell(New Phrase(Str, TrTFontBold7))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 0
                Cell.BorderWidthBottom = 2
                Tbl8.AddCell(Cell)

                Str = (rs("karar").Value & "")
                ' The decision text is the only value printed in bold, which matches its label and
                ' colon.
                Cell = New PdfPCell(New Phrase(Str, TrTFontBold7))
                yükseklik = PDFHücreYüksekligi(Cell, ToplamYükseklik)
                SatırYüksekligi = (yükseklik \ 15) + 1
                yükseklik = 15 * SatırYüksekligi
                ' After this subtraction the budget holds whatever is left of the 662 points once
                ' every counted row, this one included, has been taken off. For example, if the
                ' earlier rows used 500 and this row measures 30, then 132 remains.
                yükseklikTOPLAM = yükseklikTOPLAM - yükseklik

                ' If the earlier rows have used up the budget, for example leaving −40, the
                ' minimum becomes 16 points rather than zero or a negative value. The text can
                ' still grow the cell to the height it needs.
                If yükseklikTOPLAM <= 0 Then yükseklikTOPLAM = 16 'beyaz yer bıraksın diye

                ' The leftover, not the cell's own measured height, becomes its minimum, so the
                ' decision cell takes up the space the other rows leave. With 132 points left, the
                ' cell is at least 132 points tall, and text that needs more still grows it.
                Cell.MinimumHeight = yükseklikTOPLAM
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                Cell.BorderWidth = 0.2
                Cell.BorderWidthTop = 0.2
                Cell.BorderWidthLeft = 0
                Cell.BorderWidthRight = 2
                Cell.BorderWidthBottom = 2
                Cell.NoWrap = False
                Tbl8.AddCell(Cell)

                ' The framed table is written below the title table. If it is taller than the
                ' space left on the page, iText continues it on the next page.
                oDoc.Add(Tbl8)

                ' Five equal weights give columns of 109 points each: the chairman and four
                ' members, side by side.
                Dim Boyutlar9 As Single() = New Single(4) {1, 1, 1, 1, 1}
                ' A five-column borderless table holds the chairman and four members side by side
                ' on one row, and the principal's block on a second row.
                Dim Tbl9 As PdfPTable = New PdfPTable(5)
                Tbl9.SpacingAfter = 2.0F
                Tbl9.TotalWidth = oDoc.PageSize.Width - oDoc.LeftMargin - oDoc.RightMargin
                ' Twenty points of space separate the signatures from the bottom edge of the
                ' frame.
                Tbl9.SpacingBefore = 20
                Tbl9.LockedWidth = True
                ' KeepTogether moves the whole signature block to the next page rather than
                ' splitting it, so no signature line is separated from its name.
                Tbl9.KeepTogether = True
                Tbl9.SetWidths(Boyutlar9)

                ' The row height follows the tallest cell, so this 55-point minimum sets the
                ' height of the whole signature row, and the members' 22-point minimums have no
                ' visible effect.
                Str = (KurulBaşkanı & vbNewLine & KurulAdı & " Kurulu Başkanı" & vbNewLine & KurulBaşkanıünvan)
                Cell = New PdfPCell(New Phrase(Str, TrTFont))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell.BorderWidth = 0
                Cell.MinimumHeight = 55
                Tbl9.AddCell(Cell)

                'ÜYELER
                Str = (Üye1 & vbNewLine & "Üye")
                ' Each member cell prints the member's name with "Üye" on a second line, centred
                ' both ways in its 109-point column (545 / 5).
                Cell = New PdfPCell(New Phrase(Str, TrTFont))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell.MinimumHeight = 22
                Cell.BorderWidth = 0
                Tbl9.AddCell(Cell)

                Str = (Üye2 & vbNewLine & "Üye")
                Cell = New PdfPCell(New Phrase(Str, TrTFont))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell.MinimumHeight = 22
                Cell.BorderWidth = 0
                Tbl9.AddCell(Cell)

                Str = (Üye3 & vbNewLine & "Üye")
                Cell = New PdfPCell(New Phrase(Str, TrTFont))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell.MinimumHeight = 22
                Cell.BorderWidth = 0
                Tbl9.AddCell(Cell)

                Str = (Üye4 & vbNewLine & "Üye")
                Cell = New PdfPCell(New Phrase(Str, TrTFont))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell.MinimumHeight = 22
                Cell.BorderWidth = 0
                Tbl9.AddCell(Cell)

                ' The principal's block has four lines: a dotted date line, a blank line, the
                ' principal's name and the title. It is aligned to the bottom of its row, which
                ' sets no minimum and so is as tall as those lines need.
                Str = ("....../....../20......" & vbNewLine & vbNewLine & Müdüradı & vbNewLine & "Okul Müdürü")
                Cell = New PdfPCell(New Phrase(Str, TrTFont))
                Cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_BOTTOM
                Cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                Cell.BorderWidth = 0
                ' Spanning all five columns puts the principal's approval block on its own row
                ' beneath the board signatures.
                Cell.Colspan = 5
                Tbl9.AddCell(Cell)

                oDoc.Add(Tbl9)

                ' Close writes the remaining content and releases the FileStream opened with the
                ' writer. Both branches below depend on this: the stamping branch reads SonDosya
                ' back from disk and may delete it, and the other branch opens it in a viewer.
                oDoc.Close()

                ' When DemoBoolean is False, the closed file is copied through a PdfStamper with
                ' an image under each page into a second file, and only that copy is opened.
                ' Otherwise the base file is used unchanged.
                If DemoBoolean = False Then
                    'Yeni eklenen bölümler....
                    Dim Okuyucu As PdfReader = Nothing
                    Dim Birleştirici As PdfStamper = Nothing
                    Dim Resim As iTextSharp.text.Image = Nothing
                    Dim ÜstİçerikGovdesi As PdfContentByte = Nothing
                    Dim Boyut As iTextSharp.text.Rectangle = Nothing
                    Dim PosX As Single, PosY As Single
                    Dim Sayfa As Integer = 0
                    ' The image and the stamped output both live in the application's startup
                    ' folder, next to the numbered base files.
                    Dim ResimAdı As String = Application.StartupPath & "\" & "img.jpg"
                    Dim SonPdfDosyaAdı As String = Application.StartupPath & "\" & "DİSİPLİNdemorapor.pdf"
                    ' The reader opens the base file written above. The Close before this branch
                    ' is what makes the file complete and free to read at this point.
                    Okuyucu = New PdfReader(SonDosya)
                    ' For the unrotated A4 pages written above, this gives 595 by 842 points.
                    Boyut = Okuyucu.GetPageSizeWithRotation(1)
                    ' The stamped result goes to a separate file with a fixed name, so every run
                    ' overwrites it, unlike the numbered base file.
                    Birleştirici = New PdfStamper(Okuyucu, New FileStream(SonPdfDosyaAdı, FileMode.Create))
                    ' Without img.jpg next to the executable, the message is shown, the base file
                    ' is deleted, and nothing is opened.
                    If Not System.IO.File.Exists(ResimAdı) Then
                        MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                        If System.IO.File.Exists(SonDosya) = True Then System.IO.File.Delete(SonDosya)
                    Else
                        ' GetInstance loads the image from disk, and its Width and Height are
                        ' compared below before any scaling is applied.
                        Resim = iTextSharp.text.Image.GetInstance(ResimAdı)
                        ' ScaleToFit keeps the aspect ratio and is applied only when the image is
                        ' larger than the page in either direction. For example, a 1190×842 image
                        ' on a 595×842 page becomes 595×421, placed at X 0 and Y 210.5. A smaller
                        ' image keeps its own size and is just centred.
                        If Resim.Width > Boyut.Width OrElse Resim.Height > Boyut.Height Then
                            Resim.ScaleToFit(Boyut.Width, Boyut.Height)
                            PosX = (Boyut.Width - Resim.ScaledWidth) / 2
                            PosY = (Boyut.Height - Resim.ScaledHeight) / 2
                        Else
                            ' An image that fits is centred at its own size. For example, a
                            ' 400×300 image on a 595×842 page sits at X 97.5 and Y 271.
                            PosX = (Boyut.Width - Resim.Width) / 2
                            PosY = (Boyut.Height - Resim.Height) / 2
                        End If
                        ' SetAbsolutePosition fixes the image's lower-left corner in page
                        ' coordinates, whose origin is the bottom-left of the page. The offsets
                        ' computed above therefore centre the image.
                        Resim.SetAbsolutePosition(PosX, PosY)
                        ' The image is drawn under the content of every page, so the form text
                        ' stays on top of it. The page size is taken from page 1 only; this is
                        ' enough because every page is A4.
                        Sayfa = Okuyucu.NumberOfPages
                        ' PdfReader numbers pages from 1, so the loop runs from page 1 to
                        ' NumberOfPages and adds the same Image object to each page.
                        For I As Integer = 1 To Sayfa
                            ÜstİçerikGovdesi = Birleştirici.GetUnderContent(I)
                            ÜstİçerikGovdesi.AddImage(Resim)
                        Next
                        ' Closing the stamper is what writes the stamped file, and it still reads
                        ' from Okuyucu while doing so. The reader must therefore be closed only
                        ' after this line.
                        Birleştirici.Close()
                        Okuyucu.Close()
                        ' Only the stamped copy is opened, so the unstamped base file is deleted
                        ' once the stamper has finished writing.
                        If System.IO.File.Exists(SonDosya) = True Then System.IO.File.Delete(SonDosya)
                        'Yeni eklenen bölümler bitti.
                        BelgeAç(SonPdfDosyaAdı)
                    End If
                Else
                    ' The base file is opened with the default PDF viewer.
                    BelgeAç(SonDosya)
                End If
100:
            End If
40:         rs.Close()
            ' The recordset is closed and released on both paths, whether or not a matching record
            ' was found.
            rs = Nothing
            ' Restores the default cursor set at the start, after the recordset has been released.
            Me.Cursor = Cursors.Default
        End With

    End Sub


End Class
