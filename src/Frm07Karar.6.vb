' Builds a disciplinary committee decision report as a PDF for the student and incident chosen on
' the form, then hands the file to BelgeAç to be shown. YazKarar first picks a free file name in
' the startup folder. It then reads the matching row from OlayÖgrenciler through a parameterized
' ADODB command and writes three iTextSharp tables: a title, a three-column label/colon/value grid
' framed by 2-point outer borders, and a five-column signature block. Student details come from
' shared fields such as tcno and adsoyad, while the incident and decision texts come from the
' recordset's first row. After the document is closed, when DemoBoolean is False the finished file
' is read back and img.jpg is stamped beneath every page into a second file, which replaces the
' first; otherwise the first file is opened directly.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO

Partial Public Class Frm07Karar
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Needs an open ADODB connection in conn, FontKlasörü pointing at a folder that holds
    ''' tahoma.ttf, and KurulAdı, the committee member names and Müdüradı already set. It reads
    ''' TxtKararNo, TxtKararTarihi, ComboOlaylar and ComboÖgrenciler from the form and writes
    ''' nothing back to the database. It only assigns the shared rs, OlayKodu, OlayAdı and
    ''' ÖgrenciAdı.
    ''' </summary>
    Sub YazKarar()
        ' This check runs before the cursor changes or any file is touched, so a missing decision
        ' number returns with nothing created. Both sides of Or are evaluated, unlike OrElse.
        If TxtKararNo.Text = "" Or TxtKararTarihi.Value.ToString = Nothing Then
            MsgBox("Karar No ve Karar Tarihi Boş olamaz.", vbCritical, "UYARI")
            Exit Sub
        End If
        ' Both normal ways out after this point put the default cursor back: the no-data exit
        ' below and the reset at the very end of the method.
        Me.Cursor = Cursors.WaitCursor
        ' PDF Dosya Adı
        Dim i As Integer = 0
        ' File name stem; the counter i is appended to it, giving karar-tutanak0.pdf first, then
        ' karar-tutanak1.pdf and so on, in the startup folder.
        Dim Dosyaİsmi As String = "karar-tutanak"
' Retry loop for the output path. If the current name already exists, AçıkBelge is asked for the
' process holding it, that process is killed and the file is deleted so the name can be reused.
' Any exception in that step bumps i and jumps back here, rebuilding Dosya with the next number.
' For example, a karar-tutanak0.pdf that cannot be cleared leads to karar-tutanak1.pdf. The loop
' ends at the first name that either does not exist or can be cleared.
KontrolA:
10:     Dim Dosya As String = Application.StartupPath & "\" & Dosyaİsmi & i & ".pdf"
        Try
            If File.Exists(Dosya) Then
                Dim p As System.Diagnostics.Process
                p = AçıkBelge(Dosya)
                ' The holding process is killed first so that the delete that follows is not
                ' blocked by it.
                p.Kill()
                File.Delete(Dosya)
            End If
        Catch ex As Exception
            ' i has no upper bound; each failure simply moves on to the next number.
            i = i + 1
            GoTo KontrolA
        End Try
        ' 1. sayfa raporlarının verileri veritabanından seçiliyor.

        Dim kolonno As Integer = 6
        ' A4 page with a 30-point left margin and 20 points on the right, top and bottom. The
        ' usable width is therefore 595 - 30 - 20 = 545 points, which is the TotalWidth every
        ' table below is locked to.
        Dim doc As New Document(PageSize.A4, 30, 20, 20, 20)
        ' FileMode.Create makes or truncates the file at once, before the data check below, so
        ' even the no-data exit leaves a file at Dosya. The writer has to be attached before
        ' doc.Open so the content reaches this stream.
        Dim pw As PdfWriter = PdfWriter.GetInstance(doc, New FileStream(Dosya.ToString, FileMode.Create))
        ' Identity-H with embedding (True) lets the Tahoma glyphs for Turkish letters such as ğ, ş
        ' and İ be written into the PDF; a single-byte encoding like Cp1252 does not contain them
        ' all.
        Dim bf As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", "Identity-H", True)
        ' In the Font(base, size, style) calls, style 0 is normal, 1 bold and 2 italic. The names
        ' carry the point size, so baskı7kNR is 7-point normal and BaslikFont7kk is 7-point bold.
        Dim BaslikFont As New Font(bf, 16, 1)
        Dim BaslikFont9k As New Font(bf, 9, 1)
        Dim BaslikFont8k As New Font(bf, 8, 1)
        Dim BaslikFont7kk As New Font(bf, 7, 1)
        Dim baskı8kNR As New Font(bf, 8, 0)
        Dim baskı7kNR As New Font(bf, 7, 0)
        Dim baskı7kNRC As New Font(bf, 7, 2)
        Dim baskı6kNR As New Font(bf, 6, 0)
        ' Opening starts the first page; content can only be added to an open document.
        If doc.IsOpen = False Then
            doc.Open()
        End If
        ' The incident text is split by position. The first 7 characters are the code, character 8
        ' is a separator, and the name starts at character 9. For example, "ABC1234 Kavga" gives
        ' "ABC1234" and "Kavga". Text shorter than 9 characters gives an empty name.
        OlayKodu = Mid(ComboOlaylar.Text, 1, 7)
        OlayAdı = Mid(ComboOlaylar.Text, 9)
        ÖgrenciAdı = ComboÖgrenciler.Text
        ÖgrenciBilgiAl(ÖgrenciAdı)
        ' The ? markers are bound by position, in the order the Append calls run below, not by
        ' parameter name. That is why the fourth name can read ogretimyili while the column is
        ' ögretimyılı. Adding or reordering a condition means changing the Append order to match.
        Dim SQLstring As String = "Select * from OlayÖgrenciler where kararno=? and " &
                          "karartarihi=? and " &
                           "adsoyad=? and " &
                           "ögretimyılı=?"
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = SQLstring
        ' Each value goes in as Unicode text (adVarWChar) of up to 255 characters.
        cmd.Parameters.Append(cmd.CreateParameter("kararno", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, TxtKararNo.Text))
        ' The date is passed as text from ToShortDateString. A row matches only if its stored
        ' karartarihi text equals that short date in the current culture's format.
        cmd.Parameters.Append(cmd.CreateParameter("karartarihi", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, TxtKararTarihi.Value.ToShortDateString))
        cmd.Parameters.Append(cmd.CreateParameter("adsoyad", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, ÖgrenciAdı))
        ' Appending an empty string turns a Nothing ÖgretimYılı into an empty string, so the
        ' parameter still gets a string value.
        cmd.Parameters.Append(cmd.CreateParameter("ogretimyili", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, ÖgretimYılı & ""))
        rs = New ADODB.Recordset
        ' Only the current, first row is read from here on and MoveNext is never called. If
        ' several rows share the decision number, date, student and school year, the first one
        ' returned fills the report.
        rs.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        'Kayıtlı veri yoksa işlem iptal edilsin.
        If rs.EOF And rs.BOF Then
            MsgBox("Kayıtlı veri yok.", MsgBoxStyle.Critical, "UYARI")
            rs.Close()
            rs = Nothing
            ' The document is already open with nothing on it, and iTextSharp throws when a
            ' document with no pages is closed. Marking the page non-empty makes Close write a
            ' blank page to Dosya instead.
            pw.PageEmpty = False
            doc.Close()
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' PdfMetni is reused as the text of every cell in turn.
        Dim PdfMetni As String = ""
        ' ### PAGE 1 ### =======================================================================
        '=======================================================================================
        Dim tablo As New PdfPTable(1)
        tablo.SpacingAfter = 2
        ' LockedWidth makes the table use this absolute width, 545 points on A4, instead of its
        ' default percentage of the page. The same width setup is repeated for each table below.
        tablo.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        tablo.SpacingBefore = 10
        tablo.LockedWidth = True
        ' A single relative width of 1 gives the one column the full 545 points.
        Dim sutun1Oranlari As Single() = New Single() {1.0F}
        tablo.SetWidths(sutun1Oranlari)
        ' Small tag placed at the right above the title. HorizontalAlignment 0 is left, 1 center
        ' and 2 right; VerticalAlignment 5 is middle.
        PdfMetni = "EK-1"
        ' A new PdfPCell is created for every cell, so settings never carry over from the previous
        ' one.
        Dim hücre = New PdfPCell(New Phrase(PdfMetni, baskı6kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 2
        hücre.BorderWidth = 0
        tablo.AddCell(hücre)
        ' Title row: the committee name passes through TurkceYap before " KURULU KARARI" is
        ' appended. It is drawn in the 16-point bold font, centered and with no border.
        PdfMetni = TurkceYap(KurulAdı) & " KURULU KARARI"
        hücre = New PdfPCell(New Phrase(PdfMetni, BaslikFont))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 1
        hücre.BorderWidth = 0
        tablo.AddCell(hücre)
        '---------------------------------------------------
        doc.Add(tablo)
        '-------------------------------------------------------------
        tablo = New PdfPTable(3)
        tablo.SpacingAfter = 2
        tablo.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        tablo.LockedWidth = True
        ' Relative widths 12:1:20 split the 545 points into about 198 for the label, 16.5 for the
        ' colon and 330 for the value (545 × 12/33, 545/33 and 545 × 20/33). Every row of this
        ' table adds exactly three cells, or one cell with Colspan 3, so the columns never shift.
        Dim sutunOranlari As Single() = New Single() {12, 1, 20}
        tablo.SetWidths(sutunOranlari)
        '=========================================================================================
        PdfMetni = "Karar No"
        ' This is the border pattern for the whole grid. BorderWidth first sets all four sides to
        ' 0.2, then single sides are overridden, so the order matters: setting BorderWidth
        ' afterwards would wipe the overrides. Outer edges get 2 points, so each row's three cells
        ' read as one framed block. This first row takes the 2-point top edge.
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        ' A row is as tall as its tallest cell, so the colon cell's MinimumHeight of 15 gives the
        ' whole row at least 15 points, even when the label and value are short.
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        ' The & "" suffix turns a null field into an empty string, so an empty column prints as a
        ' blank cell.
        PdfMetni = rs.Fields("kararno").Value & ""
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Karar Tarihi"
        ' Label cells from here on set only BorderWidth, left and right, so their top and bottom
        ' stay at the 0.2 that BorderWidth gave them.
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        PdfMetni = rs.Fields("karartarihi").Value & ""
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        ' ===============================================================================================
        PdfMetni = "       ÖĞRENCİNİN;"
        ' Section heading spanning all three columns in bold. Left and right stay 2 points thick
        ' so the outer frame is unbroken across the spanned row.
        hücre = New PdfPCell(New Phrase(PdfMetni, BaslikFont7kk))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 2
        hücre.Colspan = 3
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "TC KİMLİK NO"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        ' From here on the values come from the shared student fields rather than from rs.
        PdfMetni = tcno
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Adı Soyadı"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        PdfMetni = adsoyad
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Doğum Tarihi ve yeri"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        ' The parts are joined with " - " even when one is empty, so a missing birthplace shows as
        ' a trailing dash after the date.
        PdfMetni = dogumtarihi & " - " & dogumyeri
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Sınıfı, alanı/dalı ve okul numarası"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        PdfMetni = sınıf & " - " & okulno
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Paralı veya parasız yatılı ya da gündüzlü olduğu"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        PdfMetni = gündüzlü
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Başarı durumu"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        PdfMetni = basaridurumu
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Sağlık durumu"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        PdfMetni = saglıkdurumu
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Ailesinin ekonomik durumu"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        PdfMetni = ekonomikdurum
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Ailesi ile birlikte oturup oturmadığı"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        PdfMetni = nerdekalıyor
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Anne-babasının sağ olup olmadığı"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        PdfMetni = annebabasag
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Anne-babasının öz olup olmadığı"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        PdfMetni = annebabaöz
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Ailesinin yanında okuyup okumadığı"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        PdfMetni = nerdeokuyor
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Büyüyüp yetiştiği çevre"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        PdfMetni = büyüdügücevre
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Ailesinin oturduğu yer / ikamet adresi"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        ' The address row reserves 30 points because its value cell holds two lines: the address,
        ' then the parent's phone after "Tel No:".
        hücre.MinimumHeight = 30
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        PdfMetni = veliadres & vbNewLine & "Tel No:" & velitelno
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Şimdiye kadar aldığı cezalar ve genel durumu"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        PdfMetni = cezaaldımı
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Cezayı gerektiren davranışının yapıldığı yer ve tarih"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        ' The place and date of the incident both come from rs, joined by " / ".
        PdfMetni = rs.Fields("cezayeri").Value & " / " & rs.Fields("cezatarihi").Value & ""
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Cezayı gerektiren davranışının çeşidi"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        PdfMetni = rs.Fields("cezacesidi").Value & ""
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Cezayı gerektiren davranışının nedeni"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 15
        tablo.AddCell(hücre)
        PdfMetni = rs.Fields("cezanedeni").Value & ""
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '=======================================================================================
        PdfMetni = "     Olayla ilgili olarak;"
        ' Second section heading; MinimumHeight 20 makes it a little taller than the 15-point data
        ' rows.
        hücre = New PdfPCell(New Phrase(PdfMetni, BaslikFont7kk))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 2
        hücre.Colspan = 3
        hücre.MinimumHeight = 20
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "     a) Cezalandırılan öğrencinin ifadesinin özeti"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        ' The a), b) and c) statement rows reserve 25 points through their colon cells, more than
        ' the 15-point rows above.
        hücre.MinimumHeight = 25
        tablo.AddCell(hücre)
        '------------------------------
        PdfMetni = rs.Fields("olayözet").Value & ""
        ' Long statements drop to the 6-point font. A 200-character summary prints at 6 points,
        ' while one of exactly 180 characters stays at 7. Len runs after the null guard, so an
        ' empty field stays at 7 points.
        If Len(PdfMetni) > 180 Then
            hücre = New PdfPCell(New Phrase(PdfMetni, baskı6kNR))
        Else
            hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        End If
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "     b) Tanıkların ifadesinin özeti"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 25
        tablo.AddCell(hücre)
        PdfMetni = rs.Fields("tanıkifadesi").Value & ""
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "     c) Varsa cezayı gerektiren davranışının tespitine yarayan diğer deliller"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 25
        tablo.AddCell(hücre)
        PdfMetni = rs.Fields("deliller").Value & ""
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Cezayı hafifleten veya şiddetlendiren nedenler"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 25
        tablo.AddCell(hücre)
        ' The mitigating and aggravating reasons share one cell, separated by a space; if both are
        ' empty the cell holds just that space.
        PdfMetni = rs.Fields("hafifletennedenlar").Value & " " & rs.Fields("siddetlendirennedenler").Value & ""
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = KurulAdı & " Kurulunun kanaati"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 25
        tablo.AddCell(hücre)
        PdfMetni = rs.Fields("kurulkanaati").Value & ""
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        tablo.AddCell(hücre)
        '---------------------------------------------------
        PdfMetni = "Verilen cezanın çeşidi ve dayandığı yönetmelik maddesi"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 0.2
        ' MinimumHeight 45 in the colon cell sets the floor for this row, so the value cell's own
        ' 30 never decides the height.
        hücre.MinimumHeight = 45
        tablo.AddCell(hücre)
        ' The cell has two lines: the penalty type, then the regulation article with its
        ' explanation in parentheses. When the article and explanation are both empty, the second
        ' line is just " ()".
        PdfMetni = rs.Fields("yönceza").Value & "" & vbNewLine & rs.Fields("yönmaddesi").Value & " (" & rs.Fields("yönaçıklama").Value & ")"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı7kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 0.2
        hücre.MinimumHeight = 30
        tablo.AddCell(hücre)
        '=======================================================================================
        PdfMetni = TurkceYap(KurulAdı) & " KURULU KARARI"
        ' Closing row: each of its three cells has a 2-point bottom edge, which completes the
        ' frame, and the decision text uses the bold 7-point font.
        hücre = New PdfPCell(New Phrase(PdfMetni, BaslikFont7kk))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthLeft = 2
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 2
        tablo.AddCell(hücre)
        PdfMetni = ":"
        hücre = New PdfPCell(New Phrase(PdfMetni, BaslikFont7kk))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 0
        hücre.BorderWidthBottom = 2
        ' 75 points are reserved for the decision text, the tallest minimum of any row in the
        ' grid.
        hücre.MinimumHeight = 75
        tablo.AddCell(hücre)
        PdfMetni = rs.Fields("karar").Value & ""
        hücre = New PdfPCell(New Phrase(PdfMetni, BaslikFont7kk))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 0
        hücre.BorderWidth = 0.2
        hücre.BorderWidthTop = 0.2
        hücre.BorderWidthLeft = 0
        hücre.BorderWidthRight = 2
        hücre.BorderWidthBottom = 2
        tablo.AddCell(hücre)
        '------------------------------------------
        doc.Add(tablo)
        '=======================================================================================
        tablo = New PdfPTable(5)
        tablo.SpacingAfter = 2
        tablo.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        ' SpacingBefore 22 leaves a gap between the framed grid and the signatures.
        tablo.SpacingBefore = 22
        tablo.LockedWidth = True
        ' Five equal columns of 545 / 5 = 109 points each put the president and four members side
        ' by side on one row.
        Dim sutun5Oranlari As Single() = New Single() {1, 1, 1, 1, 1}
        tablo.SetWidths(sutun5Oranlari)
        '=======================================================================================
        PdfMetni = KurulBaşkanı & vbNewLine & KurulAdı & " Kurulu Başkanı" & vbNewLine &
                    KurulBaşkanıünvan
        ' The president's cell holds three lines (name, committee title, rank) and has
        ' MinimumHeight 55. Since a row takes its tallest cell, the four member cells on the same
        ' row are stretched to 55 as well, and their 22 never decides the height.
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı8kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 1
        hücre.BorderWidth = 0
        hücre.MinimumHeight = 55
        tablo.AddCell(hücre)
        '-----------------------------------------------------------------------------------
        PdfMetni = Üye1 & vbNewLine & "Üye"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı8kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 1
        hücre.MinimumHeight = 22
        hücre.BorderWidth = 0
        tablo.AddCell(hücre)
        '-----------------------------------------------------------------------------------
        PdfMetni = Üye2 & vbNewLine & "Üye"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı8kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 1
        hücre.MinimumHeight = 22
        hücre.BorderWidth = 0
        tablo.AddCell(hücre)
        '-----------------------------------------------------------------------------------
        PdfMetni = Üye3 & vbNewLine & "Üye"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı8kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 1
        hücre.MinimumHeight = 22
        hücre.BorderWidth = 0
        tablo.AddCell(hücre)
        '-----------------------------------------------------------------------------------
        PdfMetni = Üye4 & vbNewLine & "Üye"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı8kNR))
        hücre.VerticalAlignment = 5
        hücre.HorizontalAlignment = 1
        hücre.MinimumHeight = 22
        hücre.BorderWidth = 0
        tablo.AddCell(hücre)
        '-----------------------------------------------------------------------------------
        PdfMetni = "....../....../20......" & vbNewLine & vbNewLine & Müdüradı & vbNewLine & "Okul Müdürü"
        hücre = New PdfPCell(New Phrase(PdfMetni, baskı8kNR))
        hücre.VerticalAlignment = 6
        hücre.HorizontalAlignment = 1
        hücre.BorderWidth = 0
        hücre.Colspan = 5
        tablo.AddCell(hücre)
        '  =================================================================================================
        '-------------------------------------------------
        doc.Add(tablo)
40:     rs.Close()
        ' The recordset is closed and released after its last field is read; nothing after this
        ' uses rs.
        rs = Nothing
        ' Closing the document finishes the PDF and, by the writer's default, closes the
        ' FileStream. This has to happen before the file is read back below.
        doc.Close()
        ' There are two outcomes. When DemoBoolean is False, the finished file is stamped with
        ' img.jpg into DİSİPLİNdemorapor.pdf and that copy is opened. When it is True, Dosya
        ' itself is opened.
        If DemoBoolean = False Then
            Dim pdfReader As iTextSharp.text.pdf.PdfReader = Nothing
            Dim pdfStamper As iTextSharp.text.pdf.PdfStamper = Nothing
            Dim resim As iTextSharp.text.Image = Nothing
            Dim resimIcerik As iTextSharp.text.pdf.PdfContentByte = Nothing
            Dim sayfaBoyutu As iTextSharp.text.Rectangle = Nothing
            Dim genisAdim As Single
            Dim yukseklikAdim As Single
            Dim sayfaAdedi As Integer = 0
            Dim resimDosyasi As String = Application.StartupPath & "\" & "img.jpg"
            ' The stamped copy has a fixed name with no counter, so each run overwrites the
            ' previous one.
            Dim geciciDosya As String = Application.StartupPath & "\" & "DİSİPLİNdemorapor.pdf"
            ' The reader loads the file just written. Page 1's size with rotation is used to
            ' center the image on every page, which relies on all pages sharing that size; every
            ' page here is A4.
            pdfReader = New iTextSharp.text.pdf.PdfReader(Dosya)
            sayfaBoyutu = pdfReader.GetPageSizeWithRotation(1)
            ' The stamper creates or truncates its output file right away, before the image check.
            ' The stamped copy is written there while the reader's source file stays as it is.
            pdfStamper = New iTextSharp.text.pdf.PdfStamper(pdfReader, New FileStream(geciciDosya, FileMode.Create))
            ' If img.jpg is missing from the startup folder, a message is shown, the PDF is
            ' deleted and nothing is opened.
            If Not IO.File.Exists(resimDosyasi) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", vbCritical, "UYARI")
                If File.Exists(Dosya) Then File.Delete(Dosya)
            Else
                resim = iTextSharp.text.Image.GetInstance(resimDosyasi)
                ' An image larger than the page in either direction is scaled down with its aspect
                ' ratio kept, then centered using the scaled size; a smaller one keeps its size.
                ' For example, on a 595 × 842 page a 400 × 300 image sits at (97.5, 271), while a
                ' 1190 × 842 image is scaled to 595 × 421 and placed at (0, 210.5).
                If resim.Width > sayfaBoyutu.Width OrElse resim.Height > sayfaBoyutu.Height Then
                    resim.ScaleToFit(sayfaBoyutu.Width, sayfaBoyutu.Height)
                    genisAdim = (sayfaBoyutu.Width - resim.ScaledWidth) / 2
                    yukseklikAdim = (sayfaBoyutu.Height - resim.ScaledHeight) / 2
                Else
                    genisAdim = (sayfaBoyutu.Width - resim.Width) / 2
                    yukseklikAdim = (sayfaBoyutu.Height - resim.Height) / 2
                End If
                ' SetAbsolutePosition places the image's lower-left corner, so the offsets are
                ' half of the leftover width and height.
                resim.SetAbsolutePosition(genisAdim, yukseklikAdim)
                ' Every page gets the same image instance at the same position.
                sayfaAdedi = pdfReader.NumberOfPages
                For sayfa = 1 To sayfaAdedi
                    ' GetUnderContent draws beneath the existing page content, so the tables and
                    ' text stay on top of the image.
                    resimIcerik = pdfStamper.GetUnderContent(sayfa)
                    resimIcerik.AddImage(resim)
                Next

                ' The stamper has to be closed to finish writing the output file, then the reader
                ' is closed. Only after that is the unstamped file deleted and the stamped copy
                ' opened.
                pdfStamper.Close()
                pdfReader.Close()
                If File.Exists(Dosya) Then File.Delete(Dosya)
                BelgeAç(geciciDosya)
            End If
        Else
            ' The file is opened as written, with no image added.
            BelgeAç(Dosya)
        End If

100:    Me.Cursor = Cursors.Default
    End Sub

End Class
