' Builds the disciplinary board decision for the student and event chosen on the form as an A4
' PDF, then opens it. YazKarar checks the decision number in the grid and frees or picks a file
' name under the startup folder. It then loads the matching OlayÖgrenciler row through a
' parameterised ADODB query and lays out three iTextSharp tables: a heading, a three-column label,
' colon and value form, and a signature block. Each value row's height is rounded up to 16-point
' steps and taken from a fixed page budget, so the final decision row can absorb whatever height
' is left. When DemoBoolean is False, the finished file is reread, an image is stamped under every
' page into a second file, and that copy is opened; otherwise the first file is opened directly.
' The method reads conn, rs, the student fields and the board member names, which are all declared
' outside it.
Imports ADODB
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Partial Public Class Frm07KararLise2
    Inherits System.Windows.Forms.Form

#Region "Karar Yazıcısı"
    ''' <summary>
    ''' Reads column 1 of the first two grid rows, ComboOlaylar and LBLögrenci, so the form must be
    ''' filled in before this runs. On an empty decision number it warns and returns before the
    ''' cursor, any file or the database is touched. It otherwise runs top to bottom in one pass,
    ''' except for the jump back to label 200 while it looks for a usable file name.
    ''' </summary>
    Public Sub YazKarar()

        Dim hata As Integer
        ' Local alias for GridÖgrenciBilgileri. Setting it to Nothing at the end only drops this
        ' local reference; the control on the form is not affected.
        Dim grid As DataGridView = GridÖgrenciBilgileri

        ' Appending "" turns a Nothing or DBNull cell into an empty string, so a null cell and a
        ' blank cell both stop the method here. The grid must have at least one row with two
        ' cells, or Rows(0).Cells(1) throws before the check runs.
        If grid.Rows(0).Cells(1).Value & "" = "" Then
            MsgBox("Karar No BOŞ OLAMAZ.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If

        ' The wait cursor stays on through the file work, the query and the PDF layout, and is set
        ' back to Default only in the closing lines of the method.
        Cursor = Cursors.WaitCursor

        ' Numeric suffix for the output name. It starts at 0, so the first file tried is
        ' karar-tutanak0.pdf in the startup folder; each failed attempt to clear a name raises it
        ' by one.
        Dim sayacpdf As Integer = 0
        Dim dosyadı As String = "karar-tutanak"
200:
        hata = 10
        ' Rebuilt on every pass through label 200, so a retry builds a new name from the raised
        ' suffix: karar-tutanak0.pdf, then karar-tutanak1.pdf, and so on.
        Dim path As String = Application.StartupPath & "\" & dosyadı & sayacpdf & ".pdf"

        Try
            ' An earlier output with the same name may still be open in a viewer. The process that
            ' AçıkBelge returns for the path is killed first so that File.Delete is not refused
            ' because the file is in use.
            If File.Exists(path) Then
                Dim acilanIslem As Process = AçıkBelge(path)
                ' If AçıkBelge returns Nothing, calling Kill throws, and the Catch below handles
                ' it like any other failure, moving on to the next file name.
                acilanIslem.Kill()
                File.Delete(path)
            End If
        Catch ex As Exception
            ' Any exception in the block, from Kill or from Delete, raises the suffix and jumps
            ' back to build a new name instead of stopping the method. Example: if
            ' karar-tutanak0.pdf cannot be removed, the next pass tries karar-tutanak1.pdf. When
            ' the name does not exist, the block does nothing and the first name is used.
            sayacpdf += 1
            GoTo 200
        End Try

        Dim fontBoyutu As Integer = 6

        ' In iTextSharp, A4 is 595 by 842 points. With margins of 30 on the left, 20 on the right,
        ' 20 at the top and 20 at the bottom, the usable width is 595 − 30 − 20 = 545 points,
        ' which every table below locks to.
        Dim doc As New Document(PageSize.A4, 30, 20, 20, 20)
        ' FileMode.Create creates the file or truncates an existing one. The writer takes the
        ' stream and closes it when the document is closed, so doc.Close must come before the file
        ' is read back or deleted further down.
        Dim writer = PdfWriter.GetInstance(doc, New FileStream(path.ToString(), FileMode.Create))

        ' IDENTITY_H with embedding set to True writes the glyphs as Unicode from the Tahoma file
        ' under FontKlasörü. This lets Turkish letters such as ş, ğ and İ in labels and data
        ' appear in the PDF.
        Dim temelFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, True)
        ' Every font shares the one base font and differs only in size and style. The 16-point
        ' bold is used for the page title, yazi3 (7-point bold) for section headings and the
        ' decision row, yazi5 (7-point normal) for the form body, and yazi4 (8-point normal) for
        ' the signature block.
        Dim yazi As Font = New Font(temelFont, 16, iTextSharp.text.Font.BOLD)
        Dim yazi1 As Font = New Font(temelFont, 9, iTextSharp.text.Font.BOLD)
        Dim yazi2 As Font = New Font(temelFont, 8, iTextSharp.text.Font.BOLD)
        Dim yazi3 As Font = New Font(temelFont, 7, iTextSharp.text.Font.BOLD)
        Dim yazi4 As Font = New Font(temelFont, 8, iTextSharp.text.Font.NORMAL)
        Dim yazi5 As Font = New Font(temelFont, 7, iTextSharp.text.Font.NORMAL)
        Dim yazi6 As Font = New Font(temelFont, 7, iTextSharp.text.Font.ITALIC)
        Dim yazi7 As Font = New Font(temelFont, 6, iTextSharp.text.Font.NORMAL)


        ' Content can only be added to an open document, and the page size and margins given to
        ' the constructor apply from this point on. Opening is done before the query, so the
        ' empty-result branch below also has an open document to close.
        If doc.IsOpen = False Then
            doc.Open()
        End If


        '1
        OlayKodu = Mid(ComboOlaylar.Text, 1, 7)
        ' The combo text is split by position. The first seven characters are the code, the eighth
        ' is skipped as a separator, and the rest from position nine is the name. Example: a
        ' 20-character text gives a 7-character code and a 12-character name (20 - 8). A text
        ' of eight characters or fewer gives an empty name.
        OlayAdı = Mid(ComboOlaylar.Text, 9)

        ' The decision number and date come from column 1 of grid rows 0 and 1. Together with the
        ' student name and ÖgretimYılı, they are the four keys of the query below. Appending ""
        ' makes a null cell an empty string, so the parameter gets "" rather than Nothing.
        KararNo = grid.Rows(0).Cells(1).Value & ""
        KararTarihi = grid.Rows(1).Cells(1).Value & ""
        ÖgrenciAdı = LBLögrenci.Text

        ÖgrenciBilgiAl(ÖgrenciAdı)

        '2

        Dim sorgu As String = "Select * from OlayÖgrenciler where kararno=? and karartarihi=? and adsoyad=? and ögretimyılı=?"
        ' ADODB binds each ? placeholder by position, not by the name given to CreateParameter.
        ' The four Append calls must therefore stay in the same order as kararno, karartarihi,
        ' adsoyad and ögretimyılı in the SQL text; reordering them would silently match the wrong
        ' columns.
        Dim komut As New Command
        ' conn is declared outside this method and has to be an open connection by the time
        ' rs.Open runs the command.
        komut.ActiveConnection = conn
        komut.CommandText = sorgu
        ' Each key is sent as adVarWChar with a declared size of 255. The trailing & "" keeps the
        ' parameter value a string even when the variable holds Nothing.
        komut.Parameters.Append(komut.CreateParameter("kararno", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, KararNo & ""))
        komut.Parameters.Append(komut.CreateParameter("karartarihi", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, KararTarihi & ""))
        komut.Parameters.Append(komut.CreateParameter("adsoyad", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, ÖgrenciAdı & ""))
        komut.Parameters.Append(komut.CreateParameter("ogretimyili", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, ÖgretimYılı & ""))
        ' rs is declared outside this method. It is replaced with a new recordset here, and both
        ' branches of the check below fall through to the lines at the end that close it and set
        ' it to Nothing.
        rs = New Recordset
        ' Passing the Command as the source runs the parameterised query. The dynamic cursor with
        ' optimistic locking is what is requested, although this method only reads fields from the
        ' current row and never writes to it.
        rs.Open(komut, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' EOF and BOF are both true only when the query returned no rows. When several rows match,
        ' only the first is used, since the cursor is never moved before the fields are read.
        If rs.EOF And rs.BOF Then
            MsgBox("Kayıtlı veri yok.", MsgBoxStyle.Critical, "UYARI")
            ' iTextSharp will not close a document that has had nothing added. Marking the page as
            ' not empty lets Close write a blank page instead of throwing. In this branch no file
            ' is opened for the user; control goes on to rs.Close.
            writer.PageEmpty = False
            doc.Close()
        Else

        '1
        Dim virgül As String = ""


        ' Heading table with one full-width column. Its two borderless cells hold the
        ' right-aligned annex label in 7 points and the centred 16-point title.
        Dim tablo As New PdfPTable(1)
        tablo.SpacingAfter = 2
        ' 595 − 30 − 20 = 545 points. LockedWidth makes the table use this absolute width instead
        ' of a percentage of the page.
        tablo.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        tablo.SpacingBefore = 10
        tablo.LockedWidth = True
        Dim w_table_müdür() As Single = {1.0F}
        tablo.SetWidths(w_table_müdür)

        virgül = "EK-1"

        Dim hucre As New PdfPCell(New Phrase(virgül, yazi5))
        hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre.HorizontalAlignment = Element.ALIGN_RIGHT
        hucre.BorderWidth = 0
        tablo.AddCell(hucre)

        ' The title is the board name passed through TurkceYap followed by a fixed suffix. The
        ' same text is built again later as the label of the last form row.
        virgül = TurkceYap(KurulAdı) & " KURULU KARARI"

        Dim hucre3 As New PdfPCell(New Phrase(virgül, yazi))
        hucre3.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre3.HorizontalAlignment = Element.ALIGN_CENTER
        hucre3.BorderWidth = 0
        tablo.AddCell(hucre3)

        ' Added before the form table, so it sits at the top of the first page. Its height is not
        ' charged to the budget worked out next.
        doc.Add(tablo)
        '1

        'X yazdırma yüksekliği
        Dim kağıttoplamyükseklik As Single = doc.PageSize.Height - doc.TopMargin - doc.BottomMargin - 140
        ' The form table's budget is 842 − 20 − 20 − 140 = 662 points high and 545 wide. The
        ' heading and signature tables are not counted inside this budget; only the 140 points
        ' held back lie outside it.
        Dim kağıttoplamgenişlik As Single = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin

        ' Running remainder. It starts at 662 and loses the rounded height of each value cell in
        ' table order, until the decision row at the bottom takes whatever is left as its minimum
        ' height.
        Dim kalankağıttoplamyükseklik As Single = kağıttoplamyükseklik
        '1


        'yazdırılan panelin seçilen yüksekliği
        Dim panelgecicihücreyüksekliği As Integer = 1
        '1
        'yazdırılan panelin toplam yüksekliği
        Dim toplamgelenyükseklik As Integer = 40

        '1
        ' yapılan panelin birimcm yüksekliği
        Dim panelbirimyükseklik As Single = kağıttoplamyükseklik / toplamgelenyükseklik
        ' Holds one cell's height at a time: first the raw result of PDFHücreYüksekligi, then the
        ' same value rounded up to 16-point steps.
        Dim hücretoplamyükseklik As Single = 0


        ' Form table with three columns: label, colon and value. Cells are added left to right, so
        ' every row must get exactly three cells, or one cell with Colspan 3, to keep later cells
        ' in the right columns.
        Dim tablo3 As New PdfPTable(3)
        tablo3.SpacingAfter = 2
        tablo3.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        tablo3.LockedWidth = True
        ' The weights 12, 1 and 20 add up to 33 and split the 545 points into about 198.2, 16.5
        ' and 330.3 points. The 330.3-point value column is the width every value cell is measured
        ' at.
        Dim w6 As Single() = {12.0F, 1.0F, 20.0F}
        tablo3.SetWidths(w6)

        '-PANEL BİRİM YÜKSEKLİĞİ
        Dim yazıgenişliğibirimu As Single = kağıttoplamgenişlik * 20 / 33
        '-PANEL BİRİM YÜKSEKLİĞİ





        '2
        '2-kararno
        virgül = "Karar No"
        ' Label cells get no minimum height. Each row is as tall as its tallest cell, and that is
        ' normally the value cell, whose minimum height is set from the rounded measurement.
        Dim satır1 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır1.VerticalAlignment = Element.ALIGN_MIDDLE
        satır1.HorizontalAlignment = Element.ALIGN_LEFT
        ' The general width of 0.2 applies to any side not given its own width. The 2-point top
        ' and left start the outer frame; the value column's right side and the last row's bottom
        ' complete it.
        satır1.BorderWidth = 0.2
        satır1.BorderWidthTop = 2
        satır1.BorderWidthLeft = 2
        satır1.BorderWidthRight = 0
        satır1.BorderWidthBottom = 0.2
        tablo3.AddCell(satır1)
        '2
        virgül = ":"
        ' The middle column holds only a colon and has no left or right border, so label, colon
        ' and value read as one line inside the frame. The first row's colon also gets the thick
        ' top.
        Dim satır11 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11.HorizontalAlignment = Element.ALIGN_LEFT
        satır11.BorderWidth = 0.2
        satır11.BorderWidthTop = 2
        satır11.BorderWidthLeft = 0
        satır11.BorderWidthRight = 0
        satır11.BorderWidthBottom = 0.2
        tablo3.AddCell(satır11)
        '2
        '2-değer
        virgül = rs.Fields("kararno").Value & ""
        Dim satır111 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        ' PDFHücreYüksekligi receives the cell and the value column's width of about 330.3 points.
        ' Its result is used as the height the text needs at that width, before rounding to the
        ' 16-point grid.
        hücretoplamyükseklik = PDFHücreYüksekligi(satır111, yazıgenişliğibirimu)

        ' The \ operator first rounds both operands to whole numbers and then divides without a
        ' remainder; one step is added after that. Example: a measured 12.4 becomes 12, 12 \ 16 =
        ' 0, and adding 1 gives 1 step. A measured 40 gives 40 \ 16 = 2, plus 1, which is 3 steps.
        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        ' Steps are turned back into points: 1 step is 16 and 3 steps are 48. The result is a
        ' multiple of 16, and for an exact multiple such as 32 it comes out one step higher than
        ' the text needs (48).
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği


        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik

        ' Using the rounded height as the minimum makes the row at least as tall as what was just
        ' taken from the budget. A label cell in the same row that needs more height can still
        ' make the row taller than the amount charged.
        satır111.MinimumHeight = hücretoplamyükseklik
        satır111.VerticalAlignment = Element.ALIGN_MIDDLE
        satır111.HorizontalAlignment = Element.ALIGN_LEFT
        satır111.BorderWidth = 0.2
        satır111.BorderWidthTop = 2
        satır111.BorderWidthLeft = 0
        ' The right border of 2 closes the frame on the value side, and the top of 2 matches the
        ' thick top of the other two cells in this first row.
        satır111.BorderWidthRight = 2
        satır111.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır111.NoWrap = False
        tablo3.AddCell(satır111)
        '2
        '2
        virgül = "Karar Tarihi"
        ' From the second row on, label cells set only their left and right widths. Top and bottom
        ' fall back to the general 0.2, so thin rules separate the rows while the left edge stays
        ' thick.
        Dim satır2 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır2.VerticalAlignment = Element.ALIGN_MIDDLE
        satır2.HorizontalAlignment = Element.ALIGN_LEFT
        satır2.BorderWidth = 0.2
        satır2.BorderWidthLeft = 2
        satır2.BorderWidthRight = 0
        tablo3.AddCell(satır2)
        '2
        virgül = ":"
        Dim satır21 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır21.VerticalAlignment = Element.ALIGN_MIDDLE
        satır21.HorizontalAlignment = Element.ALIGN_LEFT
        satır21.BorderWidth = 0.2
        satır21.BorderWidthTop = 0.2
        satır21.BorderWidthLeft = 0
        satır21.BorderWidthRight = 0
        satır21.BorderWidthBottom = 0.2
        tablo3.AddCell(satır21)
        '2
        '2-değer
        virgül = rs.Fields("karartarihi").Value & ""
        ' The date is printed as text exactly as stored in the record's karartarihi field; no date
        ' formatting is applied.
        Dim satır211 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır211, yazıgenişliğibirimu)

        ' Example: a measured height of exactly 16 gives 16 \ 16 = 1, plus 1, which is 2 steps or
        ' 32 points. A one-line date that measures slightly under 16 stays at 1 step.
        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği


        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik

        satır211.MinimumHeight = hücretoplamyükseklik

        satır211.VerticalAlignment = Element.ALIGN_MIDDLE
        satır211.HorizontalAlignment = Element.ALIGN_LEFT
        satır211.BorderWidth = 0.2
        satır211.BorderWidthTop = 0.2
        satır211.BorderWidthLeft = 0
        satır211.BorderWidthRight = 2
        satır211.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır211.NoWrap = False
        tablo3.AddCell(satır211)
        '2


        '3
        virgül = "       ÖĞRENCİNİN;"
        ' Section heading in 7-point bold. It is measured at the value column's 330.3-point width
        ' although it spans the full 545 points, so the height charged for it comes from the
        ' narrower width.
        Dim satır3 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi3))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır3, yazıgenişliğibirimu)
        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır3.MinimumHeight = hücretoplamyükseklik
        satır3.VerticalAlignment = Element.ALIGN_MIDDLE
        satır3.HorizontalAlignment = Element.ALIGN_LEFT
        satır3.BorderWidth = 0.2
        satır3.BorderWidthLeft = 2
        satır3.BorderWidthRight = 2
        ' Colspan 3 makes this one cell fill the whole row, so it counts as a complete row of the
        ' three-column table. Its left and right widths of 2 keep the outer frame unbroken.
        satır3.Colspan = 3
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır3.NoWrap = False
        tablo3.AddCell(satır3)
        '3
        '3
        virgül = "TC KİMLİK NO"
        Dim satır31 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır31.VerticalAlignment = Element.ALIGN_MIDDLE
        satır31.HorizontalAlignment = Element.ALIGN_LEFT
        satır31.BorderWidth = 0.2
        satır31.BorderWidthLeft = 2
        satır31.BorderWidthRight = 0
        tablo3.AddCell(satır31)
        '3
        virgül = ":"
        Dim satır311 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır311.VerticalAlignment = Element.ALIGN_MIDDLE
        satır311.HorizontalAlignment = Element.ALIGN_LEFT
        satır311.BorderWidth = 0.2
        satır311.BorderWidthTop = 0.2
        satır311.BorderWidthLeft = 0
        satır311.BorderWidthRight = 0
        satır311.BorderWidthBottom = 0.2
        tablo3.AddCell(satır311)
        '3
        '3-değer
        virgül = tcno ' 3-değer
        ' tcno and the other student values used below, such as adsoyad, dogumtarihi, sınıf and
        ' gündüzlü, are not assigned in this method. They are read as they stand after
        ' ÖgrenciBilgiAl ran near the start.
        Dim satır3111 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır3111, yazıgenişliğibirimu)

        ' Before the division, the rounding goes to the nearest whole number, with an exact half
        ' going to the even neighbour. So 24.5 becomes 24 and 25.5 becomes 26; both give 1 \ 16
        ' quotient of 1, plus 1, which is 2 steps or 32 points.
        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır3111.MinimumHeight = hücretoplamyükseklik
        satır3111.VerticalAlignment = Element.ALIGN_MIDDLE
        satır3111.HorizontalAlignment = Element.ALIGN_LEFT
        satır3111.BorderWidth = 0.2
        satır3111.BorderWidthTop = 0.2
        satır3111.BorderWidthLeft = 0
        satır3111.BorderWidthRight = 2
        satır3111.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır3111.NoWrap = False
        tablo3.AddCell(satır3111)
        '3
        '3
        virgül = "Adı Soyadı"
        Dim satır4 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır4.VerticalAlignment = Element.ALIGN_MIDDLE
        satır4.HorizontalAlignment = Element.ALIGN_LEFT
        satır4.BorderWidth = 0.2
        satır4.BorderWidthLeft = 2
        satır4.BorderWidthRight = 0
        tablo3.AddCell(satır4)
        '3
        virgül = ":"
        Dim satır41 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır41.VerticalAlignment = Element.ALIGN_MIDDLE
        satır41.HorizontalAlignment = Element.ALIGN_LEFT
        satır41.BorderWidth = 0.2
        satır41.BorderWidthTop = 0.2
        satır41.BorderWidthLeft = 0
        satır41.BorderWidthRight = 0
        satır41.BorderWidthBottom = 0.2
        tablo3.AddCell(satır41)
        '3
        'Değer
        virgül = adsoyad
        ' This row prints adsoyad, while the query was keyed on ÖgrenciAdı, taken from LBLögrenci.
        ' They are separate variables, so what is printed is whatever adsoyad holds at this point.
        Dim satır411 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır411, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği


        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır411.MinimumHeight = hücretoplamyükseklik
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır411.VerticalAlignment = Element.ALIGN_MIDDLE
        satır411.HorizontalAlignment = Element.ALIGN_LEFT
        satır411.BorderWidth = 0.2
        satır411.BorderWidthTop = 0.2
        satır411.BorderWidthLeft = 0
        satır411.BorderWidthRight = 2
        satır411.BorderWidthBottom = 0.2
        satır411.NoWrap = False
        tablo3.AddCell(satır411)
        '3
        '3
        virgül = "Doğum Tarihi ve yeri"
        Dim satır5 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır5.VerticalAlignment = Element.ALIGN_MIDDLE
        satır5.HorizontalAlignment = Element.ALIGN_LEFT
        satır5.BorderWidth = 0.2
        satır5.BorderWidthLeft = 2
        satır5.BorderWidthRight = 0
        tablo3.AddCell(satır5)
        '3
        virgül = ":"
        Dim satır51 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır51.VerticalAlignment = Element.ALIGN_MIDDLE
        satır51.HorizontalAlignment = Element.ALIGN_LEFT
        satır51.BorderWidth = 0.2
        satır51.BorderWidthTop = 0.2
        satır51.BorderWidthLeft = 0
        satır51.BorderWidthRight = 0
        satır51.BorderWidthBottom = 0.2
        tablo3.AddCell(satır51)
        '3
        'Değer
        virgül = dogumtarihi & " - " & dogumyeri
        ' Birth date and place are joined with " - " whatever their contents. If the place is
        ' empty, the cell still shows the date followed by the separator.
        Dim satır511 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır511, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır511.MinimumHeight = hücretoplamyükseklik

        satır511.VerticalAlignment = Element.ALIGN_MIDDLE
        satır511.HorizontalAlignment = Element.ALIGN_LEFT
        satır511.BorderWidth = 0.2
        satır511.BorderWidthTop = 0.2
        satır511.BorderWidthLeft = 0
        satır511.BorderWidthRight = 2
        satır511.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır511.NoWrap = False
        tablo3.AddCell(satır511)
        '3
        '3
        virgül = "Sınıfı, alanı/dalı ve okul numarası"
        Dim satır6 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır6.VerticalAlignment = Element.ALIGN_MIDDLE
        satır6.HorizontalAlignment = Element.ALIGN_LEFT
        satır6.BorderWidth = 0.2
        satır6.BorderWidthLeft = 2
        satır6.BorderWidthRight = 0
        tablo3.AddCell(satır6)
        '3
        virgül = ":"
        Dim satır61 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır61.VerticalAlignment = Element.ALIGN_MIDDLE
        satır61.HorizontalAlignment = Element.ALIGN_LEFT
        satır61.BorderWidth = 0.2
        satır61.BorderWidthTop = 0.2
        satır61.BorderWidthLeft = 0
        satır61.BorderWidthRight = 0
        satır61.BorderWidthBottom = 0.2
        tablo3.AddCell(satır61)
        '3
        'Değer
        virgül = sınıf & " - " & okulno
        ' Class and school number are joined with the same " - " separator and measured as one
        ' string at the value-column width.
        Dim satır611 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır611, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır611.MinimumHeight = hücretoplamyükseklik

        satır611.VerticalAlignment = Element.ALIGN_MIDDLE
        satır611.HorizontalAlignment = Element.ALIGN_LEFT
        satır611.BorderWidth = 0.2
        satır611.BorderWidthTop = 0.2
        satır611.BorderWidthLeft = 0
        satır611.BorderWidthRight = 2
        satır611.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır611.NoWrap = False
        tablo3.AddCell(satır611)
        '3
        '3
        virgül = "Paralı veya parasız yatılı ya da gündüzlü olduğu"
        Dim satır7 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır7.VerticalAlignment = Element.ALIGN_MIDDLE
        satır7.HorizontalAlignment = Element.ALIGN_LEFT
        satır7.BorderWidth = 0.2
        satır7.BorderWidthLeft = 2
        satır7.BorderWidthRight = 0
        tablo3.AddCell(satır7)
        '3
        virgül = ":"
        Dim satır71 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır71.VerticalAlignment = Element.ALIGN_MIDDLE
        satır71.HorizontalAlignment = Element.ALIGN_LEFT
        satır71.BorderWidth = 0.2
        satır71.BorderWidthTop = 0.2
        satır71.BorderWidthLeft = 0
        satır71.BorderWidthRight = 0
        satır71.BorderWidthBottom = 0.2
        tablo3.AddCell(satır71)
        '3
        'Değer
        virgül = gündüzlü
        ' From here to the address row, every value cell follows the same steps. It reads a field
        ' declared outside the method, measures at 330.3 points, rounds up to 16-point steps,
        ' subtracts the result from the remainder and sets it as the cell's minimum height.
        Dim satır711 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır711, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        ' Running total: the hand-in-row gündüzlü value is the eighth cell charged. If each so far
        ' took one step, the remainder now stands at 662 − 8 × 16 = 534 points.
        satır711.MinimumHeight = hücretoplamyükseklik

        satır711.VerticalAlignment = Element.ALIGN_MIDDLE
        satır711.HorizontalAlignment = Element.ALIGN_LEFT
        satır711.BorderWidth = 0.2
        satır711.BorderWidthTop = 0.2
        satır711.BorderWidthLeft = 0
        satır711.BorderWidthRight = 2
        satır711.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır711.NoWrap = False
        tablo3.AddCell(satır711)
        '3
        '3
        virgül = "Başarı durumu"
        Dim satır8 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır8.VerticalAlignment = Element.ALIGN_MIDDLE
        satır8.HorizontalAlignment = Element.ALIGN_LEFT
        satır8.BorderWidth = 0.2
        satır8.BorderWidthLeft = 2
        satır8.BorderWidthRight = 0
        tablo3.AddCell(satır8)
        '3
        virgül = ":"
        Dim satır81 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır81.VerticalAlignment = Element.ALIGN_MIDDLE
        satır81.HorizontalAlignment = Element.ALIGN_LEFT
        satır81.BorderWidth = 0.2
        satır81.BorderWidthTop = 0.2
        satır81.BorderWidthLeft = 0
        satır81.BorderWidthRight = 0
        satır81.BorderWidthBottom = 0.2
        tablo3.AddCell(satır81)
        '3
        'Değer
        virgül = basaridurumu
        ' basaridurumu is printed in the same 7-point normal font as the other values. A long
        ' status that wraps onto a second line simply adds steps to the amount charged.
        Dim satır811 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır811, yazıgenişliğibirimu)


        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği


        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır811.MinimumHeight = hücretoplamyükseklik
        satır811.VerticalAlignment = Element.ALIGN_MIDDLE
        satır811.HorizontalAlignment = Element.ALIGN_LEFT
        satır811.BorderWidth = 0.2
        satır811.BorderWidthTop = 0.2
        satır811.BorderWidthLeft = 0
        satır811.BorderWidthRight = 2
        satır811.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır811.NoWrap = False
        tablo3.AddCell(satır811)
        '3
        '3
        virgül = "Sağlık durumu"
        Dim satır9 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır9.VerticalAlignment = Element.ALIGN_MIDDLE
        satır9.HorizontalAlignment = Element.ALIGN_LEFT
        satır9.BorderWidth = 0.2
        satır9.BorderWidthLeft = 2
        satır9.BorderWidthRight = 0
        tablo3.AddCell(satır9)
        '3
        virgül = ":"
        Dim satır91 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır91.VerticalAlignment = Element.ALIGN_MIDDLE
        satır91.HorizontalAlignment = Element.ALIGN_LEFT
        satır91.BorderWidth = 0.2
        satır91.BorderWidthTop = 0.2
        satır91.BorderWidthLeft = 0
        satır91.BorderWidthRight = 0
        satır91.BorderWidthBottom = 0.2
        tablo3.AddCell(satır91)
        '3
        'Değer
        virgül = saglıkdurumu
        ' Health status comes from saglıkdurumu. Like the other student values, a null or empty
        ' field leaves the cell blank, but the row still takes at least one 16-point step from the
        ' budget as long as the measured height is not negative.
        Dim satır911 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır911, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır911.MinimumHeight = hücretoplamyükseklik
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır911.VerticalAlignment = Element.ALIGN_MIDDLE
        satır911.HorizontalAlignment = Element.ALIGN_LEFT
        satır911.BorderWidth = 0.2
        satır911.BorderWidthTop = 0.2
        satır911.BorderWidthLeft = 0
        satır911.BorderWidthRight = 2
        satır911.BorderWidthBottom = 0.2
        satır911.NoWrap = False
        tablo3.AddCell(satır911)
        '3
        '3
        virgül = "Ailesinin ekonomik durumu"
        Dim satır10 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır10.VerticalAlignment = Element.ALIGN_MIDDLE
        satır10.HorizontalAlignment = Element.ALIGN_LEFT
        satır10.BorderWidth = 0.2
        satır10.BorderWidthLeft = 2
        satır10.BorderWidthRight = 0
        tablo3.AddCell(satır10)
        '3
        virgül = ":"
        Dim satır101 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır101.VerticalAlignment = Element.ALIGN_MIDDLE
        satır101.HorizontalAlignment = Element.ALIGN_LEFT
        satır101.BorderWidth = 0.2
        satır101.BorderWidthTop = 0.2
        satır101.BorderWidthLeft = 0
        satır101.BorderWidthRight = 0
        satır101.BorderWidthBottom = 0.2
        tablo3.AddCell(satır101)
        '3
        'Değer
        virgül = ekonomikdurum
        ' Economic status comes from ekonomikdurum. The cell's border pattern is the same as the
        ' other middle rows: thin top and bottom, no left edge, and a thick right edge.
        Dim satır1011 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır1011, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır1011.MinimumHeight = hücretoplamyükseklik
        satır1011.VerticalAlignment = Element.ALIGN_MIDDLE
        satır1011.HorizontalAlignment = Element.ALIGN_LEFT
        satır1011.BorderWidth = 0.2
        satır1011.BorderWidthTop = 0.2
        satır1011.BorderWidthLeft = 0
        satır1011.BorderWidthRight = 2
        satır1011.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır1011.NoWrap = False
        tablo3.AddCell(satır1011)
        '3
        '3
        virgül = "Ailesi ile birlikte oturup oturmadığı"
        Dim satır111111 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır111111.VerticalAlignment = Element.ALIGN_MIDDLE
        satır111111.HorizontalAlignment = Element.ALIGN_LEFT
        satır111111.BorderWidth = 0.2
        satır111111.BorderWidthLeft = 2
        satır111111.BorderWidthRight = 0
        tablo3.AddCell(satır111111)
        '3
        virgül = ":"
        Dim satır1111111 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır1111111.VerticalAlignment = Element.ALIGN_MIDDLE
        satır1111111.HorizontalAlignment = Element.ALIGN_LEFT
        satır1111111.BorderWidth = 0.2
        satır1111111.BorderWidthTop = 0.2
        satır1111111.BorderWidthLeft = 0
        satır1111111.BorderWidthRight = 0
        satır1111111.BorderWidthBottom = 0.2
        tablo3.AddCell(satır1111111)
        '3
        'Değer
        virgül = nerdekalıyor
        ' The value of nerdekalıyor is placed under the label asking whether the student lives
        ' with the family.
        Dim satır11111111 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır11111111, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır11111111.MinimumHeight = hücretoplamyükseklik
        satır11111111.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111111.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111111.BorderWidth = 0.2
        satır11111111.BorderWidthTop = 0.2
        satır11111111.BorderWidthLeft = 0
        satır11111111.BorderWidthRight = 2
        satır11111111.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır11111111.NoWrap = False
        tablo3.AddCell(satır11111111)
        '3
        '3
        virgül = "Anne-babasının sağ olup olmadığı"
        Dim satır1111111112 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır1111111112.VerticalAlignment = Element.ALIGN_MIDDLE
        satır1111111112.HorizontalAlignment = Element.ALIGN_LEFT
        satır1111111112.BorderWidth = 0.2
        satır1111111112.BorderWidthLeft = 2
        satır1111111112.BorderWidthRight = 0
        tablo3.AddCell(satır1111111112)
        '3
        virgül = ":"
        Dim satır11111111121 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111111121.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111111121.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111111121.BorderWidth = 0.2
        satır11111111121.BorderWidthTop = 0.2
        satır11111111121.BorderWidthLeft = 0
        satır11111111121.BorderWidthRight = 0
        satır11111111121.BorderWidthBottom = 0.2
        tablo3.AddCell(satır11111111121)
        '3
        'Değer
        virgül = annebabasag
        ' annebabasag fills the row about whether the parents are alive, and annebabaöz fills the
        ' next one. Each is measured and charged separately.
        Dim satır111111111212 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır111111111212, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır111111111212.MinimumHeight = hücretoplamyükseklik
        satır111111111212.VerticalAlignment = Element.ALIGN_MIDDLE
        satır111111111212.HorizontalAlignment = Element.ALIGN_LEFT
        satır111111111212.BorderWidth = 0.2
        satır111111111212.BorderWidthTop = 0.2
        satır111111111212.BorderWidthLeft = 0
        satır111111111212.BorderWidthRight = 2
        satır111111111212.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır111111111212.NoWrap = False
        tablo3.AddCell(satır111111111212)
        '3
        '3
        virgül = "Anne-babasının öz olup olmadığı"
        Dim satır1111111112121 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır1111111112121.VerticalAlignment = Element.ALIGN_MIDDLE
        satır1111111112121.HorizontalAlignment = Element.ALIGN_LEFT
        satır1111111112121.BorderWidth = 0.2
        satır1111111112121.BorderWidthLeft = 2
        satır1111111112121.BorderWidthRight = 0
        tablo3.AddCell(satır1111111112121)
        '3
        virgül = ":"
        Dim satır1111111112122 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır1111111112122.VerticalAlignment = Element.ALIGN_MIDDLE
        satır1111111112122.HorizontalAlignment = Element.ALIGN_LEFT
        satır1111111112122.BorderWidth = 0.2
        satır1111111112122.BorderWidthTop = 0.2
        satır1111111112122.BorderWidthLeft = 0
        satır1111111112122.BorderWidthRight = 0
        satır1111111112122.BorderWidthBottom = 0.2
        tablo3.AddCell(satır1111111112122)
        '3
        'Değer
        virgül = annebabaöz
        ' Each row is charged its own rounded height. Two short values side by side therefore cost
        ' at least 32 points together, even if both would fit in less.
        Dim satır11111111121221 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır11111111121221, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır11111111121221.MinimumHeight = hücretoplamyükseklik
        satır11111111121221.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111111121221.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111111121221.BorderWidth = 0.2
        satır11111111121221.BorderWidthTop = 0.2
        satır11111111121221.BorderWidthLeft = 0
        satır11111111121221.BorderWidthRight = 2
        satır11111111121221.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır11111111121221.NoWrap = False
        tablo3.AddCell(satır11111111121221)
        '3
        '3
        virgül = "Ailesinin yanında okuyup okumadığı"
        Dim satır11111111122 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111111122.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111111122.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111111122.BorderWidth = 0.2
        satır11111111122.BorderWidthLeft = 2
        satır11111111122.BorderWidthRight = 0
        tablo3.AddCell(satır11111111122)
        '3
        virgül = ":"
        Dim satır11111111123 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111111123.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111111123.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111111123.BorderWidth = 0.2
        satır11111111123.BorderWidthTop = 0.2
        satır11111111123.BorderWidthLeft = 0
        satır11111111123.BorderWidthRight = 0
        satır11111111123.BorderWidthBottom = 0.2
        tablo3.AddCell(satır11111111123)
        '3
        'Değer
        virgül = nerdeokuyor
        ' nerdeokuyor fills the row about studying alongside the family. Like the rows before it,
        ' its cell has no label of its own beyond the text in column one.
        Dim satır111111111231 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır111111111231, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır111111111231.MinimumHeight = hücretoplamyükseklik

        satır111111111231.VerticalAlignment = Element.ALIGN_MIDDLE
        satır111111111231.HorizontalAlignment = Element.ALIGN_LEFT
        satır111111111231.BorderWidth = 0.2
        satır111111111231.BorderWidthTop = 0.2
        satır111111111231.BorderWidthLeft = 0
        satır111111111231.BorderWidthRight = 2
        satır111111111231.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır111111111231.NoWrap = False
        tablo3.AddCell(satır111111111231)
        '3
        '3
        virgül = "Büyüyüp yetiştiği çevre"
        Dim satır11111112 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111112.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111112.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111112.BorderWidth = 0.2
        satır11111112.BorderWidthLeft = 2
        satır11111112.BorderWidthRight = 0
        tablo3.AddCell(satır11111112)
        '3
        virgül = ":"
        Dim satır11111113 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111113.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111113.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111113.BorderWidth = 0.2
        satır11111113.BorderWidthTop = 0.2
        satır11111113.BorderWidthLeft = 0
        satır11111113.BorderWidthRight = 0
        satır11111113.BorderWidthBottom = 0.2
        tablo3.AddCell(satır11111113)
        '3
        'Değer
        virgül = büyüdügücevre
        ' The upbringing environment comes from büyüdügücevre. This is the last plain single-value
        ' row before the address, which is built with a forced line break.
        Dim satır111111131 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır111111131, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır111111131.MinimumHeight = hücretoplamyükseklik

        satır111111131.VerticalAlignment = Element.ALIGN_MIDDLE
        satır111111131.HorizontalAlignment = Element.ALIGN_LEFT
        satır111111131.BorderWidth = 0.2
        satır111111131.BorderWidthTop = 0.2
        satır111111131.BorderWidthLeft = 0
        satır111111131.BorderWidthRight = 2
        satır111111131.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır111111131.NoWrap = False
        tablo3.AddCell(satır111111131)
        '3
        '3
        virgül = "Ailesinin oturduğu yer / ikamet adresi"
        Dim satır11111114 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111114.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111114.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111114.BorderWidth = 0.2
        satır11111114.BorderWidthLeft = 2
        satır11111114.BorderWidthRight = 0
        tablo3.AddCell(satır11111114)
        '3
        virgül = ":"
        Dim satır11111115 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111115.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111115.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111115.BorderWidth = 0.2
        satır11111115.BorderWidthTop = 0.2
        satır11111115.BorderWidthLeft = 0
        satır11111115.BorderWidthRight = 0
        satır11111115.BorderWidthBottom = 0.2
        tablo3.AddCell(satır11111115)
        '3
        ''Değer

        virgül = veliadres & vbNewLine & "Tel No:" & velitelno

        ' The vbNewLine inside the phrase starts the phone line under the address within the same
        ' cell. The measurement sees both lines, so this row is charged for the address's wrapped
        ' height plus the phone line.
        Dim satır111111151 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))

        hücretoplamyükseklik = PDFHücreYüksekligi(satır111111151, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği


        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır111111151.MinimumHeight = hücretoplamyükseklik
        satır111111151.VerticalAlignment = Element.ALIGN_MIDDLE
        satır111111151.HorizontalAlignment = Element.ALIGN_LEFT
        satır111111151.BorderWidth = 0.2
        satır111111151.BorderWidthTop = 0.2
        satır111111151.BorderWidthLeft = 0
        satır111111151.BorderWidthRight = 2
        satır111111151.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır111111151.NoWrap = False
        tablo3.AddCell(satır111111151)
        '3
        '3
        virgül = "Şimdiye kadar aldığı cezalar ve genel durumu"
        Dim satır11111116 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111116.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111116.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111116.BorderWidth = 0.2
        satır11111116.BorderWidthLeft = 2
        satır11111116.BorderWidthRight = 0
        tablo3.AddCell(satır11111116)
        '3
        virgül = ":"
        Dim satır11111117 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111117.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111117.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111117.BorderWidth = 0.2
        satır11111117.BorderWidthTop = 0.2
        satır11111117.BorderWidthLeft = 0
        satır11111117.BorderWidthRight = 0
        satır11111117.BorderWidthBottom = 0.2
        tablo3.AddCell(satır11111117)
        '3
        'Değer
        virgül = cezaaldımı
        ' cezaaldımı is printed under the label for earlier penalties and general conduct. From
        ' this row on, the values come partly from the query's record instead of fields set
        ' elsewhere.
        Dim satır111111171 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır111111171, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır111111171.MinimumHeight = hücretoplamyükseklik

        satır111111171.VerticalAlignment = Element.ALIGN_MIDDLE
        satır111111171.HorizontalAlignment = Element.ALIGN_LEFT
        satır111111171.BorderWidth = 0.2
        satır111111171.BorderWidthTop = 0.2
        satır111111171.BorderWidthLeft = 0
        satır111111171.BorderWidthRight = 2
        satır111111171.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır111111171.NoWrap = False
        tablo3.AddCell(satır111111171)
        '3
        '3
        virgül = "Cezayı gerektiren davranışının yapıldığı yer ve tarih"
        Dim satır11111118 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111118.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111118.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111118.BorderWidth = 0.2
        satır11111118.BorderWidthLeft = 2
        satır11111118.BorderWidthRight = 0
        tablo3.AddCell(satır11111118)
        '3
        virgül = ":"
        Dim satır11111119 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111119.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111119.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111119.BorderWidth = 0.2
        satır11111119.BorderWidthTop = 0.2
        satır11111119.BorderWidthLeft = 0
        satır11111119.BorderWidthRight = 0
        satır11111119.BorderWidthBottom = 0.2
        tablo3.AddCell(satır11111119)
        '3
        'Değer
        virgül = rs.Fields("cezayeri").Value & " / " & rs.Fields("cezatarihi").Value & ""
        ' cezayeri and cezatarihi come from the current record and are joined with " / ".
        ' Concatenation with & treats a null field as empty, so a missing date leaves just the
        ' place and the slash.
        Dim satır1111111191 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır1111111191, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır1111111191.MinimumHeight = hücretoplamyükseklik

        satır1111111191.VerticalAlignment = Element.ALIGN_MIDDLE
        satır1111111191.HorizontalAlignment = Element.ALIGN_LEFT
        satır1111111191.BorderWidth = 0.2
        satır1111111191.BorderWidthTop = 0.2
        satır1111111191.BorderWidthLeft = 0
        satır1111111191.BorderWidthRight = 2
        satır1111111191.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır1111111191.NoWrap = False
        tablo3.AddCell(satır1111111191)
        '3
        '3
        virgül = "Cezayı gerektiren davranışının çeşidi"
        Dim satır11111121 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111121.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111121.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111121.BorderWidth = 0.2
        satır11111121.BorderWidthLeft = 2
        satır11111121.BorderWidthRight = 0
        tablo3.AddCell(satır11111121)
        '3
        virgül = ":"
        Dim satır11111122 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111122.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111122.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111122.BorderWidth = 0.2
        satır11111122.BorderWidthTop = 0.2
        satır11111122.BorderWidthLeft = 0
        satır11111122.BorderWidthRight = 0
        satır11111122.BorderWidthBottom = 0.2
        tablo3.AddCell(satır11111122)
        '3
        'Değer
        virgül = rs.Fields("cezacesidi").Value & ""
        ' cezacesidi is read straight from the record. Appending "" keeps a null field from
        ' reaching the Phrase constructor as a DBNull.
        Dim satır111111121 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır111111121, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır111111121.MinimumHeight = hücretoplamyükseklik

        satır111111121.VerticalAlignment = Element.ALIGN_MIDDLE
        satır111111121.HorizontalAlignment = Element.ALIGN_LEFT
        satır111111121.BorderWidth = 0.2
        satır111111121.BorderWidthTop = 0.2
        satır111111121.BorderWidthLeft = 0
        satır111111121.BorderWidthRight = 2
        satır111111121.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır111111121.NoWrap = False
        tablo3.AddCell(satır111111121)
        '3
        '3
        virgül = "Cezayı gerektiren davranışının nedeni"
        Dim satır11111123 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111123.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111123.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111123.BorderWidth = 0.2
        satır11111123.BorderWidthLeft = 2
        satır11111123.BorderWidthRight = 0
        tablo3.AddCell(satır11111123)
        '3
        virgül = ":"
        Dim satır11111124 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111124.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111124.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111124.BorderWidth = 0.2
        satır11111124.BorderWidthTop = 0.2
        satır11111124.BorderWidthLeft = 0
        satır11111124.BorderWidthRight = 0
        satır11111124.BorderWidthBottom = 0.2
        tablo3.AddCell(satır11111124)
        '3
        'Değer
        virgül = rs.Fields("cezanedeni").Value & ""
        ' cezanedeni is read from the record in the same way. It is charged like any other value
        ' row, even when the text is short.
        Dim satır111111122 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır111111122, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır111111122.MinimumHeight = hücretoplamyükseklik
        satır111111122.VerticalAlignment = Element.ALIGN_MIDDLE
        satır111111122.HorizontalAlignment = Element.ALIGN_LEFT
        satır111111122.BorderWidth = 0.2
        satır111111122.BorderWidthTop = 0.2
        satır111111122.BorderWidthLeft = 0
        satır111111122.BorderWidthRight = 2
        satır111111122.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır111111122.NoWrap = False
        tablo3.AddCell(satır111111122)
        '3
        '3
        virgül = "     Olayla ilgili olarak;"
        ' Second section heading, built the same way as the one for the student: bold 7 points,
        ' spanning three columns, measured at the narrow value-column width and charged to the
        ' budget.
        Dim satır11111125 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi3))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır11111125, yazıgenişliğibirimu)
        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği
        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır11111125.MinimumHeight = hücretoplamyükseklik
        satır11111125.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111125.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111125.BorderWidth = 0.2
        satır11111125.BorderWidthLeft = 2
        satır11111125.BorderWidthRight = 2
        satır11111125.Colspan = 3
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır11111125.NoWrap = False
        tablo3.AddCell(satır11111125)
        '3
        '3
        virgül = "     a) Cezalandırılan öğrencinin ifadesinin özeti"
        ' The sub-item labels a), b) and c) are indented with leading spaces inside the label
        ' text. The cell itself has no indentation set.
        Dim satır11111126 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111126.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111126.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111126.BorderWidth = 0.2
        satır11111126.BorderWidthLeft = 2
        satır11111126.BorderWidthRight = 0
        tablo3.AddCell(satır11111126)
        '3
        virgül = ":"
        Dim satır11111127 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111127.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111127.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111127.BorderWidth = 0.2
        satır11111127.BorderWidthTop = 0.2
        satır11111127.BorderWidthLeft = 0
        satır11111127.BorderWidthRight = 0
        satır11111127.BorderWidthBottom = 0.2
        tablo3.AddCell(satır11111127)
        '3
        'Değer
        virgül = rs.Fields("olayözet").Value & ""
        ' The event summary olayözet is free text and can be long. It wraps inside the 330.3-point
        ' column. Example: text needing 70 points is charged 70 \ 16 + 1 = 5 steps, or 80 points,
        ' from the remainder.
        Dim satır111111127 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır111111127, yazıgenişliğibirimu)


        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği


        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır111111127.MinimumHeight = hücretoplamyükseklik

        satır111111127.VerticalAlignment = Element.ALIGN_MIDDLE
        satır111111127.HorizontalAlignment = Element.ALIGN_LEFT
        satır111111127.BorderWidth = 0.2
        satır111111127.BorderWidthTop = 0.2
        satır111111127.BorderWidthLeft = 0
        satır111111127.BorderWidthRight = 2
        satır111111127.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır111111127.NoWrap = False
        tablo3.AddCell(satır111111127)
        '3
        '3
        virgül = "     b) Tanıkların ifadesinin özeti"
        Dim satır11111128 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111128.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111128.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111128.BorderWidth = 0.2
        satır11111128.BorderWidthLeft = 2
        satır11111128.BorderWidthRight = 0
        tablo3.AddCell(satır11111128)
        '3
        virgül = ":"
        Dim satır11111129 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111129.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111129.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111129.BorderWidth = 0.2
        satır11111129.BorderWidthTop = 0.2
        satır11111129.BorderWidthLeft = 0
        satır11111129.BorderWidthRight = 0
        satır11111129.BorderWidthBottom = 0.2
        tablo3.AddCell(satır11111129)
        '3
        'Değer
        virgül = rs.Fields("tanıkifadesi").Value & ""
        ' tanıkifadesi supplies the witness statement summary. A long statement here takes height
        ' directly away from what the decision row gets at the bottom.
        Dim satır111111128 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır111111128, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır111111128.MinimumHeight = hücretoplamyükseklik

        satır111111128.VerticalAlignment = Element.ALIGN_MIDDLE
        satır111111128.HorizontalAlignment = Element.ALIGN_LEFT
        satır111111128.BorderWidth = 0.2
        satır111111128.BorderWidthTop = 0.2
        satır111111128.BorderWidthLeft = 0
        satır111111128.BorderWidthRight = 2
        satır111111128.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır111111128.NoWrap = False
        tablo3.AddCell(satır111111128)
        '3
        '3
        virgül = "     c) Varsa cezayı gerektiren davranışının tespitine yarayan diğer deliller"
        Dim satır1111111129 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır1111111129.VerticalAlignment = Element.ALIGN_MIDDLE
        satır1111111129.HorizontalAlignment = Element.ALIGN_LEFT
        satır1111111129.BorderWidth = 0.2
        satır1111111129.BorderWidthLeft = 2
        satır1111111129.BorderWidthRight = 0
        tablo3.AddCell(satır1111111129)
        '3
        virgül = ":"
        Dim satır1111111130 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır1111111130.VerticalAlignment = Element.ALIGN_MIDDLE
        satır1111111130.HorizontalAlignment = Element.ALIGN_LEFT
        satır1111111130.BorderWidth = 0.2
        satır1111111130.BorderWidthTop = 0.2
        satır1111111130.BorderWidthLeft = 0
        satır1111111130.BorderWidthRight = 0
        satır1111111130.BorderWidthBottom = 0.2
        tablo3.AddCell(satır1111111130)
        '3
        'Değer
        virgül = rs.Fields("deliller").Value & ""
        ' deliller is printed as stored. When it is empty, the row still takes one 16-point step
        ' if the measured height is under 16.
        Dim satır1111111120 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır1111111120, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır1111111120.MinimumHeight = hücretoplamyükseklik
        satır1111111120.VerticalAlignment = Element.ALIGN_MIDDLE
        satır1111111120.HorizontalAlignment = Element.ALIGN_LEFT
        satır1111111120.BorderWidth = 0.2
        satır1111111120.BorderWidthTop = 0.2
        satır1111111120.BorderWidthLeft = 0
        satır1111111120.BorderWidthRight = 2
        satır1111111120.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır1111111120.NoWrap = False
        tablo3.AddCell(satır1111111120)
        '3
        '3
        virgül = "Cezayı hafifleten veya şiddetlendiren nedenler"
        Dim satır11111131 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111131.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111131.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111131.BorderWidth = 0.2
        satır11111131.BorderWidthLeft = 2
        satır11111131.BorderWidthRight = 0
        tablo3.AddCell(satır11111131)
        '3
        virgül = ":"
        Dim satır11111132 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111132.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111132.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111132.BorderWidth = 0.2
        satır11111132.BorderWidthTop = 0.2
        satır11111132.BorderWidthLeft = 0
        satır11111132.BorderWidthRight = 0
        satır11111132.BorderWidthBottom = 0.2
        tablo3.AddCell(satır11111132)
        '3
        'Değer
        virgül = rs.Fields("hafifletennedenlar").Value & " " & rs.Fields("siddetlendirennedenler").Value & ""
        ' The mitigating and aggravating reasons share one cell, joined by a single space. When
        ' only the second field has text, the cell starts with that space.
        Dim satır111111132 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır111111132, yazıgenişliğibirimu)


        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği


        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır111111132.MinimumHeight = hücretoplamyükseklik

        satır111111132.VerticalAlignment = Element.ALIGN_MIDDLE
        satır111111132.HorizontalAlignment = Element.ALIGN_LEFT
        satır111111132.BorderWidth = 0.2
        satır111111132.BorderWidthTop = 0.2
        satır111111132.BorderWidthLeft = 0
        satır111111132.BorderWidthRight = 2
        satır111111132.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır111111132.NoWrap = False
        tablo3.AddCell(satır111111132)
        '3
        '3
        virgül = KurulAdı & " Kurulunun kanaati"
        ' This label uses KurulAdı as it stands, while the two title texts pass the name through
        ' TurkceYap first.
        Dim satır11111133 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111133.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111133.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111133.BorderWidth = 0.2
        satır11111133.BorderWidthLeft = 2
        satır11111133.BorderWidthRight = 0
        tablo3.AddCell(satır11111133)
        '3
        virgül = ":"
        Dim satır11111134 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111134.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111134.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111134.BorderWidth = 0.2
        satır11111134.BorderWidthTop = 0.2
        satır11111134.BorderWidthLeft = 0
        satır11111134.BorderWidthRight = 0
        satır11111134.BorderWidthBottom = 0.2
        tablo3.AddCell(satır11111134)
        '3
        'Değer
        virgül = rs.Fields("kurulkanaati").Value & ""
        Dim satır111111133 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır111111133, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği

        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır111111133.MinimumHeight = hücretoplamyükseklik
        satır111111133.VerticalAlignment = Element.ALIGN_MIDDLE
        satır111111133.HorizontalAlignment = Element.ALIGN_LEFT
        satır111111133.BorderWidth = 0.2
        satır111111133.BorderWidthTop = 0.2
        satır111111133.BorderWidthLeft = 0
        satır111111133.BorderWidthRight = 2
        satır111111133.BorderWidthBottom = 0.2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır111111133.NoWrap = False
        tablo3.AddCell(satır111111133)
        '3
        '3
        virgül = "Verilen cezanın çeşidi ve dayandığı yönetmelik maddesi"
        Dim satır11111135 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111135.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111135.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111135.BorderWidth = 0.2
        satır11111135.BorderWidthLeft = 2
        satır11111135.BorderWidthRight = 0
        tablo3.AddCell(satır11111135)
        '3
        virgül = ":"
        Dim satır11111136 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        satır11111136.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111136.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111136.BorderWidth = 0.2
        satır11111136.BorderWidthTop = 0.2
        satır11111136.BorderWidthLeft = 0
        satır11111136.BorderWidthRight = 0
        satır11111136.BorderWidthBottom = 0.2
        tablo3.AddCell(satır11111136)
        '3
        'Değer
        virgül = rs.Fields("yönceza").Value & "" & vbNewLine & rs.Fields("yönmaddesi").Value & " (" & rs.Fields("yönaçıklama").Value & ")"
        ' The penalty type is on the first line, then the regulation article with its explanation
        ' in brackets. The cell is measured with both lines in place.
        Dim satır111111134 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi5))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır111111134, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği


        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik
        satır111111134.MinimumHeight = hücretoplamyükseklik
        satır111111134.VerticalAlignment = Element.ALIGN_MIDDLE
        satır111111134.HorizontalAlignment = Element.ALIGN_LEFT
        satır111111134.BorderWidth = 0.2
        satır111111134.BorderWidthTop = 0.2
        satır111111134.BorderWidthLeft = 0
        satır111111134.BorderWidthRight = 2
        satır111111134.BorderWidthBottom = 0.2
        ' This assignment replaces the rounded minimum with 30. The cell's own minimum height is
        ' therefore 30 points, while the rounded height computed above has already been taken from
        ' the remainder.
        satır111111134.MinimumHeight = 30
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır111111134.NoWrap = False
        tablo3.AddCell(satır111111134)
        '3
        '3
        virgül = TurkceYap(KurulAdı) & " KURULU KARARI"
        ' In the last row, all three cells get a 2-point bottom border. This closes the frame
        ' opened by the first row's 2-point top.
        Dim satır11111137 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi3))
        satır11111137.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111137.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111137.BorderWidth = 0.2
        satır11111137.BorderWidthLeft = 2
        satır11111137.BorderWidthRight = 0
        satır11111137.BorderWidthBottom = 2
        tablo3.AddCell(satır11111137)
        '3
        virgül = ":"
        Dim satır11111138 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi3))
        satır11111138.VerticalAlignment = Element.ALIGN_MIDDLE
        satır11111138.HorizontalAlignment = Element.ALIGN_LEFT
        satır11111138.BorderWidth = 0.2
        satır11111138.BorderWidthTop = 0.2
        satır11111138.BorderWidthLeft = 0
        satır11111138.BorderWidthRight = 0
        satır11111138.BorderWidthBottom = 2
        tablo3.AddCell(satır11111138)
        '3
        'Değer
        virgül = rs.Fields("karar").Value & ""
        ' The decision text uses bold 7 points, like its label. Its rounded height is taken from
        ' the remainder like every other row, and the cell's minimum height is then set from what
        ' remains afterwards, not from its own measurement.
        Dim satır1111111140 As PdfPCell = New PdfPCell(New Phrase(virgül, yazi3))
        hücretoplamyükseklik = PDFHücreYüksekligi(satır1111111140, yazıgenişliğibirimu)

        panelgecicihücreyüksekliği = hücretoplamyükseklik \ 16 + 1
        hücretoplamyükseklik = 16 * panelgecicihücreyüksekliği


        '---alt satır hücre yüksekliği karar panelinden düşürülüyor
        kalankağıttoplamyükseklik = kalankağıttoplamyükseklik - hücretoplamyükseklik

        ' If the rows above have used up the budget, the decision cell falls back to a 16-point
        ' minimum instead of a zero or negative one. Example: if each of the 29 charged cells took
        ' one step, the remainder is 662 − 29 × 16 = 198. If the charges add up to 662 or more,
        ' the minimum becomes 16.
        If kalankağıttoplamyükseklik <= 0 Then
            kalankağıttoplamyükseklik = 16
        End If


        ' The leftover budget becomes the decision row's minimum height, so the form table fills
        ' out toward the 662-point budget. Example with every row at 16 and no row taller than its
        ' charge: 28 × 16 + 198 = 646 points, which is 662 minus the decision text's own 16.
        satır1111111140.MinimumHeight = kalankağıttoplamyükseklik
        satır1111111140.VerticalAlignment = Element.ALIGN_MIDDLE
        satır1111111140.HorizontalAlignment = Element.ALIGN_LEFT
        satır1111111140.BorderWidth = 0.2
        satır1111111140.BorderWidthTop = 0.2
        satır1111111140.BorderWidthLeft = 0
        satır1111111140.BorderWidthRight = 2
        satır1111111140.BorderWidthBottom = 2
        ' süzülen dikey kaydırma satırından düşürülecek yükseklik
        satır1111111140.NoWrap = False
        tablo3.AddCell(satır1111111140)
        '3

        doc.Add(tablo3)

        '1
        Dim virgülimza As String = ""
        ' Signature table with five equal columns of 109 points each (545 / 5). KeepTogether asks
        ' iTextSharp to move the whole table to the next page rather than split it across two.
        Dim tabloimza As New PdfPTable(5)
        tabloimza.SpacingAfter = 2
        tabloimza.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        ' A 20-point gap separates the signatures from the bottom frame of the form table.
        tabloimza.SpacingBefore = 20
        tabloimza.LockedWidth = True
        tabloimza.KeepTogether = True
        Dim w_tableimza() As Single = {1.0F, 1.0F, 1.0F, 1.0F, 1.0F}

        tabloimza.SetWidths(w_tableimza)

        ' The chair's cell holds three lines: the name, the board title and the chair's own title.
        ' Its 55-point minimum sets the height of the first row, because the member cells ask for
        ' only 22 and a row takes its tallest cell.
        virgülimza = KurulBaşkanı & vbNewLine & KurulAdı & " Kurulu Başkanı" & vbNewLine & KurulBaşkanıünvan
        Dim hucre1imza As New PdfPCell(New Phrase(virgülimza, yazi4))
        hucre1imza.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre1imza.HorizontalAlignment = Element.ALIGN_CENTER
        hucre1imza.BorderWidth = 0
        hucre1imza.MinimumHeight = 55
        tabloimza.AddCell(hucre1imza)

        ' One cell for each of Üye1 to Üye4, each with the name above the word for member. With
        ' the chair's cell, these five cells fill the five columns of the first row exactly.
        virgülimza = Üye1 & vbNewLine & "Üye"
        Dim hucre2imza As New PdfPCell(New Phrase(virgülimza, yazi4))
        hucre2imza.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre2imza.HorizontalAlignment = Element.ALIGN_CENTER
        hucre2imza.MinimumHeight = 22
        hucre2imza.BorderWidth = 0
        tabloimza.AddCell(hucre2imza)

        virgülimza = Üye2 & vbNewLine & "Üye"
        Dim hucre4imza As New PdfPCell(New Phrase(virgülimza, yazi4))
        hucre4imza.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre4imza.HorizontalAlignment = Element.ALIGN_CENTER
        hucre4imza.MinimumHeight = 22
        hucre4imza.BorderWidth = 0
        tabloimza.AddCell(hucre4imza)

        virgülimza = Üye3 & vbNewLine & "Üye"
        Dim hucre8imza As New PdfPCell(New Phrase(virgülimza, yazi4))
        hucre8imza.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre8imza.HorizontalAlignment = Element.ALIGN_CENTER
        hucre8imza.MinimumHeight = 22
        hucre8imza.BorderWidth = 0
        tabloimza.AddCell(hucre8imza)

        virgülimza = Üye4 & vbNewLine & "Üye"
        Dim hucre9imza As New PdfPCell(New Phrase(virgülimza, yazi4))
        hucre9imza.VerticalAlignment = Element.ALIGN_MIDDLE
        hucre9imza.HorizontalAlignment = Element.ALIGN_CENTER
        hucre9imza.MinimumHeight = 22
        hucre9imza.BorderWidth = 0
        tabloimza.AddCell(hucre9imza)

        ' The last cell spans all five columns and forms a second row. It holds a blank date to
        ' fill in by hand, an empty line, and then the principal's name and title, aligned to the
        ' bottom of the cell.
        virgülimza = "....../....../20......" & vbNewLine & vbNewLine & Müdüradı & vbNewLine & "Okul Müdürü"
        Dim hucre3imza As New PdfPCell(New Phrase(virgülimza, yazi4))
        hucre3imza.VerticalAlignment = Element.ALIGN_BOTTOM
        hucre3imza.HorizontalAlignment = Element.ALIGN_CENTER
        hucre3imza.BorderWidth = 0
        hucre3imza.Colspan = 5
        tabloimza.AddCell(hucre3imza)

        ' Added after the form table. Whether it stays on the same page depends on how much of the
        ' page the form and heading have used.
        doc.Add(tabloimza)
        '1
        doc.Close()


        ' The document was just closed, which writes out and closes the file, so here it can be
        ' reopened by PdfReader or handed to BelgeAç. When DemoBoolean is False, the user sees the
        ' stamped copy; when it is True, the first file is opened as it is.
        If DemoBoolean = False Then

            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim resim As Image = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim sayfaBoyutu As Rectangle = Nothing
            Dim x, y As Single
            Dim toplamsayfa As Integer = 0
            ' fontyolu holds the path of img.jpg in the startup folder. The stamped copy goes to a
            ' fixed name beside it, which FileMode.Create overwrites on every run.
            Dim fontyolu As String = Application.StartupPath & "\img.jpg"
            Dim demopdfismi As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"

            ' The reader opens the file just written. Page 1's size, with its rotation, is used to
            ' place the image on every page, so all pages are treated as having that size.
            reader = New PdfReader(path)
            sayfaBoyutu = reader.GetPageSizeWithRotation(1)
            ' The stamper writes a full copy of the reader's pages, plus anything drawn on them,
            ' into demopdfismi when it is closed.
            stamper = New PdfStamper(reader, New FileStream(demopdfismi, FileMode.Create))

            ' If the image file is missing, the method shows the message and deletes the generated
            ' PDF, so no decision file is opened on this path.
            If Not File.Exists(fontyolu) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If File.Exists(path) Then
                    File.Delete(path)
                End If
            Else

                resim = Image.GetInstance(fontyolu)

                ' An image larger than the page in either direction is scaled down to fit while
                ' keeping its aspect ratio, and in both cases it is centred. Example: a 1190 × 842
                ' image on A4 (595 × 842) scales to 595 × 421, giving x = 0 and y = 210.5. A 400 ×
                ' 300 image keeps its size, giving x = 97.5 and y = 271.
                If resim.Width > sayfaBoyutu.Width OrElse resim.Height > sayfaBoyutu.Height Then
                    resim.ScaleToFit(sayfaBoyutu.Width, sayfaBoyutu.Height)
                    x = (sayfaBoyutu.Width - resim.ScaledWidth) / 2
                    y = (sayfaBoyutu.Height - resim.ScaledHeight) / 2
                Else
                    x = (sayfaBoyutu.Width - resim.Width) / 2
                    y = (sayfaBoyutu.Height - resim.Height) / 2
                End If

                ' The position is measured from the page's lower-left corner, which is where
                ' iTextSharp puts the origin.
                resim.SetAbsolutePosition(x, y)

                toplamsayfa = reader.NumberOfPages

                ' iTextSharp numbers pages from 1. GetUnderContent draws beneath the page's
                ' existing content, so the image appears behind the form text instead of covering
                ' it.
                For i As Integer = 1 To toplamsayfa
                    cb = stamper.GetUnderContent(i)
                    cb.AddImage(resim)
                Next

                ' Closing the stamper writes the copy to disk. The reader is closed after it,
                ' because the stamper reads pages from the reader until then. Both are closed
                ' before the original file is deleted.
                stamper.Close()
                reader.Close()


                If File.Exists(path) Then
                    File.Delete(path)
                End If

                ' Only the stamped copy is opened; the unstamped file was deleted just above.
                BelgeAç(demopdfismi)
            End If
        Else
            ' With DemoBoolean True, the first file is opened as written, with no image added.
            BelgeAç(path)
        End If
        hata = 100

        '1

        End If

        '10-->
        hata = 40
        ' rs was opened before the empty-result check, so it is closed here whether or not a row
        ' was found, and then set to Nothing.
        rs.Close()
        rs = Nothing
        '<--10
        Cursor = Cursors.Default
        ' Only the local alias is cleared; GridÖgrenciBilgileri keeps its rows for the next call.
        grid = Nothing

    End Sub
#End Region

End Class
