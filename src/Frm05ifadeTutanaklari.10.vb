' Builds a printable parent-meeting record as a PDF, one page per student row ticked in
' GridÖgrenci, using iTextSharp tables, and then opens the file. When DemoBoolean is False, the
' finished file is stamped with a background image into a second PDF. The grid handlers keep the
' form's shared fields (ÖgrenciOkul, ÖgrenciSınıfNo, VeliAdi and the rest) filled from the clicked
' row and toggle the tick column. The button group boxes are enabled only while at least one row
' is ticked. Most print buttons first collect the board names from Frm07Yazdir into shared fields,
' and only then call their Yaz… generator.
Imports System.Data.OleDb
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Imports Microsoft.VisualBasic.FileIO.FileSystem

Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    '***-ĢĶŒĢ-######################################### VELİ GÖRÜŞME TUTANAĞI İŞLEMLERİ ###########################################ĢĶŒĢ***
    Sub YazVeliGörüsmeTutanagi()
        ' The cursor is set back to the default at the closing label of this method.
        Cursor = Cursors.WaitCursor 'İmlecin şeklini değiştiriyoruz.

        ' sayac is the numeric suffix of the output file name. Each failed delete moves it up by
        ' one, so if veli-görüsme-tutanagi0.pdf cannot be removed, veli-görüsme-tutanagi1.pdf is
        ' tried next, and so on.
        Dim sayac As Integer = 0
        Dim DosyaAdi4 As String = "veli-görüsme-tutanagi"
        Dim DosyaAdi5 As String
        Dim DosyaKopyalama As Integer

        'Eski dosyayi siliyorum.----------------------------------------------------------------------------ĄĶ
silme_yeri:
10:     DosyaAdi5 = Application.StartupPath & "\" & DosyaAdi4 & sayac & ".pdf"
        Try

            ' If an earlier copy exists, the viewer process that AçıkBelge returns for it is
            ' killed before the file is deleted. Any exception from finding, killing or deleting
            ' sends control to the Catch, which switches to the next suffix.
            If File.Exists(DosyaAdi5) Then
                Dim görüntüleyici As Process = AçıkBelge(DosyaAdi5)
                görüntüleyici.Kill()
                File.Delete(DosyaAdi5)
            End If

        Catch ex As Exception
            ' The retry loop ends only when a name either does not exist or has been deleted, so
            ' DosyaAdi5 always refers to a path that is free to write.
            sayac += 1
            GoTo silme_yeri
        End Try
        'Eski dosyayi siliyorum.----------------------------------------------------------------------------ĄĶ

        DosyaKopyalama = 6

        ' A4 page with a 30-point left margin and 20-point right, top and bottom margins. These
        ' margins feed the table width calculation below.
        Dim doc As Document = New Document(PageSize.A4, 30, 20, 20, 20)

        ' The writer is attached before doc.Open, as iTextSharp requires. The target path was just
        ' cleared, so OpenOrCreate effectively creates a new file.
        PdfWriter.GetInstance(doc, New FileStream(DosyaAdi5.ToString(), FileMode.OpenOrCreate))

        Dim bfLegend As iTextSharp.text.pdf.BaseFont

        ' IDENTITY_H encoding with embedding set to True puts the Tahoma glyphs into the PDF, so
        ' Turkish letters such as İ, Ş and Ğ print. The font file is read from FontKlasörü.
        bfLegend = iTextSharp.text.pdf.BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, True)

        ' The third Font argument is the iTextSharp style: 0 is normal, 1 is bold and 2 is italic.
        ' The variable names below do not follow this; the icerikFontyazıBold fonts, for example,
        ' are normal weight.
        Dim BaslikFont As New Font(bfLegend, 20, 1)
        Dim icerikFontyazi As New Font(bfLegend, 9, 0)
        Dim icerikFontyazı As New Font(bfLegend, 9, 1)
        Dim İcerikFont20 As New Font(bfLegend, 8, 1)
        Dim İcerikFont22 As New Font(bfLegend, 7, 1)

        Dim icerikFontyazıBold As New Font(bfLegend, 8, 0)
        Dim icerikFontyazıBold2 As New Font(bfLegend, 7, 0)

        Dim Font20 As New Font(bfLegend, 8, 2)
        Dim Font2 As New Font(bfLegend, 6, 0)

        ' The document is opened once. Every ticked student is then appended as its own table and
        ' page.
        If Not doc.IsOpen Then
            doc.Open()
        End If

        With GridÖgrenci
            For i As Integer = 0 To .Rows.Count - 1
                ' Column 1 is the tick column and is compared with True through late binding. Rows
                ' that are not ticked add nothing to the PDF.
                If .Rows(i).Cells(1).Value = True Then
                    Dim ÖgrenciAdı As String = .Rows(i).Cells(3).Value
                    Dim ÖgrenciSoyadı As String = .Rows(i).Cells(4).Value
                    Dim ÖgrenciSınıfı As String = .Rows(i).Cells(5).Value

                    ' The shared fields are overwritten for every ticked row, so after the loop
                    ' they hold the last ticked row. ÖgrenciSınıfNo here joins cells 3, 4 and 5
                    ' with no spaces around the dash: "12", "X" and "Y" give "12 (X-Y)". The
                    ' CellClick handler uses " - " instead.
                    Me.ÖgrenciOkul = .Rows(i).Cells(2).Value
                    Me.ÖgrenciSınıfNo = .Rows(i).Cells(3).Value & " (" & .Rows(i).Cells(4).Value & "-" & .Rows(i).Cells(5).Value & ")"
                    Me.OlaydakiDurumu = .Rows(i).Cells(6).Value
                    Me.VeliAdi = .Rows(i).Cells(7).Value
                    Me.ifadeMetni = .Rows(i).Cells(8).Value
                    Me.SavunmaMetni = .Rows(i).Cells(9).Value

                    Dim text As String = ""
                    Dim table As iTextSharp.text.pdf.PdfPTable

                    ' The table has four equal columns. Its locked width is the page width minus
                    ' the margins: 595 − 30 − 20 = 545 points on A4, so each column is about 136
                    ' points wide.
                    table = New iTextSharp.text.pdf.PdfPTable(4)
                    table.SpacingAfter = 2.0F
                    table.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                    table.LockedWidth = True

                    Dim widths() As Single = {1, 1, 1, 1}
                    table.SetWidths(widths)

                    '0.
                    text = "" & vbNewLine & vbNewLine & dsp_Modül.Antet


                    ' The letterhead from dsp_Modül.Antet spans all four columns with no border.
                    ' The two leading line breaks push it down inside its 55-point minimum height.
                    Dim cell As iTextSharp.text.pdf.PdfPCell = New iTextSharp.text.pdf.PdfPCell(New Phrase(text, icerikFontyazı))
                    cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                    cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    cell.Colspan = 4
                    cell.BorderWidth = 0.0F
                    cell.MinimumHeight = 55
                    table.AddCell(cell)

                    '1.
                    text = "V E L İ    G Ö R Ü Ş M E    T U T A N A Ğ I"

                    ' The spaced-out title sits in a borderless 85-point row across the full
                    ' width.
                    cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(text, BaslikFont))

                    cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                    cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    cell.Colspan = 4
                    cell.BorderWidth = 0.0F
                    cell.MinimumHeight = 85
                    table.AddCell(cell)

                    '2.
                    Dim Bosluk As String = StrDup(12, " ")
                    Dim Nokta As String = StrDup(20, ".")

                    ' The body text opens with a 12-space indent. It leaves dotted blanks for the
                    ' form to be filled in by hand; Nokta is 20 dots, so the student-name blank is
                    ' 80 dots long.
                    text = Bosluk & "Okulumuz " & Nokta & " Sınıfı öğrencilerinden " & Nokta & Nokta & Nokta & Nokta & " olumsuz davranışıyla ilgili ....../....../20...... tarihinde, saat ......:......, velisi olarak Müdür Odası/Müdür Yardımcısı Odasında, Okul Müdürü/Müdür Yardımcısı  nezaretinde konu hakkında ve öğrencimin olumsuz davranışın devam etmesi  durumunda yapılacak işlemler hakkında da ayrıca bilgilendirildim. ...../....../20......"

                    ' A leading of 20 points leaves room to write on the dotted blanks.
                    Dim item As New Paragraph(text, icerikFontyazi)
                    item.Leading = 20.0F

                    cell = New iTextSharp.text.pdf.PdfPCell(New Phrase("", icerikFontyazi))
                    cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                    cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    cell.BorderWidth = 0.0F
                    cell.MinimumHeight = 99
                    cell.Colspan = 4
                    ' Adding the paragraph with AddElement switches the cell to composite mode.
                    ' The empty Phrase and the cell's left alignment are then ignored, and only
                    ' the paragraph is laid out.
                    cell.AddElement(item)
                    table.AddCell(cell)

                    '2.
                    text = ""

                    ' This empty half-width cell fills the left two columns, so the signature
                    ' label that follows lands in the right half. Each signature line is built as
                    ' this kind of pair.
                    cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(text, icerikFontyazi))
                    cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                    cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    cell.BorderWidth = 0.0F
                    cell.MinimumHeight = 25
                    cell.Colspan = 2
                    table.AddCell(cell)

                    '2.
                    text = "İmza      :" & Nokta & Nokta & Nokta & Nokta

                    cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(text, icerikFontyazi))
                    cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                    cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    cell.BorderWidth = 0.0F
                    cell.MinimumHeight = 25
                    cell.Colspan = 2
                    table.AddCell(cell)

                    '2.
                    text = ""
                    ' A second empty left half pairs with the name line on the right, completing
                    ' the two signature rows.
                    cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(text, icerikFontyazi))
                    cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                    cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    cell.BorderWidth = 0.0F
                    cell.MinimumHeight = 25
                    cell.Colspan = 2
                    table.AddCell(cell)

                    text = "Ad Soyad :" & Nokta & Nokta & Nokta & Nokta

                    cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(text, icerikFontyazi))
                    cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_MIDDLE
                    cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_CENTER
                    cell.BorderWidth = 0.0F
                    cell.MinimumHeight = 25
                    cell.Colspan = 2
                    table.AddCell(cell)

                    '2.
                    text = "*Veli tarafından doldurulacaktır."

                    ' The italic footnote is bottom-aligned in a 66-point cell, so it sits at the
                    ' foot of the block.
                    cell = New iTextSharp.text.pdf.PdfPCell(New Phrase(text, Font20))
                    cell.VerticalAlignment = iTextSharp.text.Element.ALIGN_BOTTOM
                    cell.HorizontalAlignment = iTextSharp.text.Element.ALIGN_LEFT
                    cell.BorderWidth = 0.0F
                    cell.MinimumHeight = 66
                    cell.Colspan = 4
                    table.AddCell(cell)

                    doc.Add(table)

                    ' A page break after each table makes the next ticked student start on a fresh
                    ' page.
                    doc.NewPage()

                End If
            Next
        End With
        ' Closing the document finishes and flushes the file, so PdfReader can read it below.
        doc.Close()

        ' When DemoBoolean is False, the generated file is copied into DİSİPLİNdemorapor.pdf with
        ' img.jpg under every page, and that copy is opened. Otherwise the generated file is
        ' opened as it is.
        If DemoBoolean = False Then
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim img As Image = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim rect As Rectangle = Nothing
            Dim x As Single
            Dim y As Single
            Dim totalPages As Integer = 0

            Dim MyComputerImageFile As String = Application.StartupPath & "\img.jpg"
            Dim MyDemoReprotFile As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"

            reader = New PdfReader(DosyaAdi5)
            rect = reader.GetPageSizeWithRotation(1)
            stamper = New PdfStamper(reader, New FileStream(MyDemoReprotFile, FileMode.Create))

            ' If img.jpg is absent, a warning is shown and the generated file is deleted. In that
            ' branch no document is opened.
            If Not System.IO.File.Exists(MyComputerImageFile) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If System.IO.File.Exists(DosyaAdi5) Then
                    System.IO.File.Delete(DosyaAdi5)
                End If
            Else

                img = iTextSharp.text.Image.GetInstance(MyComputerImageFile)

                ' The image is scaled down only when it is larger than the first page, and then
                ' centred. On a 595×842 page, a 1000×500 image becomes 595×297.5 and is placed at
                ' x = 0, y = 272.25. A 200×100 image keeps its size and is placed at x = 197.5, y
                ' = 371.
                If img.Width > rect.Width OrElse img.Height > rect.Height Then
                    img.ScaleToFit(rect.Width, rect.Height)
                    x = (rect.Width - img.ScaledWidth) / 2
                    y = (rect.Height - img.ScaledHeight) / 2
                Else
                    x = (rect.Width - img.Width) / 2
                    y = (rect.Height - img.Height) / 2
                End If
                img.SetAbsolutePosition(x, y)

                totalPages = reader.NumberOfPages

                For dp As Integer = 1 To totalPages
                    ' GetUnderContent draws beneath the existing page content, so the image
                    ' becomes a background behind the text on each page.
                    cb = stamper.GetUnderContent(dp)
                    cb.AddImage(img)
                Next

                ' The stamper is closed first to write the output, and the reader after it. Only
                ' then can the source file, which the reader had open, be deleted.
                stamper.Close()
                reader.Close()

                If System.IO.File.Exists(DosyaAdi5) Then
                    System.IO.File.Delete(DosyaAdi5)
                End If

                BelgeAç(MyDemoReprotFile)
            End If
        Else
            BelgeAç(DosyaAdi5)
        End If

100:    Cursor = Cursors.Default 'İmlecin şeklini eski konumuna getiriyoruz.
    End Sub

    '***-ĢĶŒĢ-######################################### VELİ GÖRÜŞME TUTANAĞI İŞLEMLERİ ###########################################ĢĶŒĢ***


    Private Sub GridÖgrenci_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridÖgrenci.CellContentClick

    End Sub

    ''' <summary>
    ''' Clicks on the header row (RowIndex −1) are ignored. Any other click copies the row into the
    ''' shared fields. A click in column 1 also flips the tick by hand: Convert.ToBoolean turns
    ''' Nothing into False, so an empty cell becomes True.
    ''' </summary>
    Private Sub GridÖgrenci_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenci.CellClick

        With GridÖgrenci

            If e.RowIndex >= 0 Then
                Me.ÖgrenciOkul = .Rows(e.RowIndex).Cells(2).Value
                Me.ÖgrenciSınıfNo = .Rows(e.RowIndex).Cells(3).Value & " (" & .Rows(e.RowIndex).Cells(4).Value & " - " & .Rows(e.RowIndex).Cells(5).Value & ")"
                Me.OlaydakiDurumu = .Rows(e.RowIndex).Cells(6).Value
                Me.VeliAdi = .Rows(e.RowIndex).Cells(7).Value

                Me.ifadeMetni = .Rows(e.RowIndex).Cells(8).Value
                Me.SavunmaMetni = .Rows(e.RowIndex).Cells(9).Value

                If e.ColumnIndex = 1 Then

                    .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                    .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                    If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) Then
                    End If
                End If
                ' The button state is rechecked after every row click, so the group boxes follow
                ' the current set of ticks.
                SeçimKontrol()
            End If
        End With

    End Sub

    ''' <summary>
    ''' Disables both group boxes first, then counts the ticked rows over the whole grid. The boxes
    ''' are enabled again if at least one row is ticked, which means an empty grid leaves them
    ''' disabled.
    ''' </summary>
    Sub SeçimKontrol()
        BTNenbFalse()

        With GridÖgrenci
            Dim seçilen As Integer = 0

            For i As Integer = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    seçilen = seçilen + 1
                End If
            Next
            If seçilen > 0 Then
                BTNenbTrue()
            End If
        End With
    End Sub

    Public Sub BTNenbFalse()
        GBoxOrta.Enabled = False
        GBoxEkSüre.Enabled = False
    End Sub

    Public Sub BTNenbTrue()
        GBoxOrta.Enabled = True
        GBoxEkSüre.Enabled = True
    End Sub

    ''' <summary>
    ''' Every print button in this file uses the same gate: when DemoBoolean is False, the
    ''' Frm17Hakkinda dialog is shown and the handler stops. Otherwise the generator runs.
    ''' </summary>
    Private Sub BtnSikayetFormu_Click(sender As Object, e As EventArgs) Handles BtnSikayetFormu.Click

        If DemoBoolean = False Then
            Dim objFrm09 = New Frm17Hakkinda()
            objFrm09.ShowDialog()
            Exit Sub
        End If

        YazSikayetFormu()
    End Sub

    Private Sub GridÖgrenci_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenci.CellDoubleClick
        With GridÖgrenci
            ' Double-clicking column 8 opens the statement text editor, and column 9 opens the
            ' defence text editor. Other columns do nothing.
            If e.ColumnIndex = 8 Then
                İfadeMetniGöster()
            ElseIf e.ColumnIndex = 9 Then
                SavunmaMetniGöster()
            End If
        End With
    End Sub

    ''' <summary>
    ''' Opens the statement editor for the current cell's row. It passes ComboOlaylar.Text, cells 3
    ''' to 6 through ToString, and the existing text from cell 8, or "" when the cell is Nothing.
    ''' Cells 3 to 6 must therefore hold values.
    ''' </summary>
    Sub İfadeMetniGöster()

        With GridÖgrenci

            If .Rows(.CurrentCell.RowIndex).Cells(8).Value Is Nothing Then
                Dim objFrm14 = New Frm05ifadeMetni(ComboOlaylar.Text, .Rows(.CurrentCell.RowIndex).Cells(3).Value.ToString, .Rows(.CurrentCell.RowIndex).Cells(4).Value.ToString, .Rows(.CurrentCell.RowIndex).Cells(5).Value.ToString, .Rows(.CurrentCell.RowIndex).Cells(6).Value.ToString, "")
                Dim MyDiaLogResult = objFrm14.ShowDialog()

                If MyDiaLogResult = System.Windows.Forms.DialogResult.OK Then

                    ' The grid is reloaded through OlayÖgrenciYükle with OlayKodu only when the
                    ' dialog returns OK, so a cancel leaves the grid untouched.
                    OlayÖgrenciYükle(OlayKodu)

                End If
            Else
                Dim objFrm14 = New Frm05ifadeMetni(ComboOlaylar.Text, .Rows(.CurrentCell.RowIndex).Cells(3).Value.ToString, .Rows(.CurrentCell.RowIndex).Cells(4).Value.ToString, .Rows(.CurrentCell.RowIndex).Cells(5).Value.ToString, .Rows(.CurrentCell.RowIndex).Cells(6).Value.ToString, .Rows(.CurrentCell.RowIndex).Cells(8).Value.ToString)
                Dim MyDiaLogResult = objFrm14.ShowDialog()

                If MyDiaLogResult = System.Windows.Forms.DialogResult.OK Then
                    OlayÖgrenciYükle(OlayKodu)

                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Mirrors İfadeMetniGöster, but for the defence text in cell 9. It uses Frm05SavunmaMetni and
    ''' reloads the grid only on OK.
    ''' </summary>
    Sub SavunmaMetniGöster()

        With GridÖgrenci

            If .Rows(.CurrentCell.RowIndex).Cells(9).Value Is Nothing Then
                Dim objFrm14 = New Frm05SavunmaMetni(ComboOlaylar.Text, .Rows(.CurrentCell.RowIndex).Cells(3).Value.ToString, .Rows(.CurrentCell.RowIndex).Cells(4).Value.ToString, .Rows(.CurrentCell.RowIndex).Cells(5).Value.ToString, .Rows(.CurrentCell.RowIndex).Cells(6).Value.ToString, "")
                Dim MyDiaLogResult = objFrm14.ShowDialog()

                If MyDiaLogResult = System.Windows.Forms.DialogResult.OK Then

                    OlayÖgrenciYükle(OlayKodu)

                End If
            Else
                Dim objFrm14 = New Frm05SavunmaMetni(ComboOlaylar.Text, .Rows(.CurrentCell.RowIndex).Cells(3).Value.ToString, .Rows(.CurrentCell.RowIndex).Cells(4).Value.ToString, .Rows(.CurrentCell.RowIndex).Cells(5).Value.ToString, .Rows(.CurrentCell.RowIndex).Cells(6).Value.ToString, .Rows(.CurrentCell.RowIndex).Cells(9).Value.ToString)
                Dim MyDiaLogResult = objFrm14.ShowDialog()

                If MyDiaLogResult = System.Windows.Forms.DialogResult.OK Then
                    OlayÖgrenciYükle(OlayKodu)

                End If
            End If
        End With
    End Sub

    Private Sub BtnEksüre_Click(sender As Object, e As EventArgs) Handles BtnEksüre.Click

        If DemoBoolean = False Then
            Dim objFrm09 = New Frm17Hakkinda()
            objFrm09.ShowDialog()
            Exit Sub
        End If

        ' The checks are only that the day count and the reason are not empty. The day field's
        ' text is not checked to be numeric here.
        If TxtSüre0.Text = "" Then
            MsgBox("Ek süre için GÜN belirtmelisiniz.", vbCritical, "UYARI")
            TxtSüre0.Select()
            Exit Sub

        ElseIf TxtSüre1.Text = "" Then
            MsgBox("Ek süre talebinin NEDENİNİ belirtmelisiniz.", vbCritical, "UYARI")
            TxtSüre1.Select()
            Exit Sub

        End If

        ' Frm07Yazdir collects the board chair and four member names. A cancel exits and leaves
        ' the shared name fields as they were.
        Dim frm02 As New Frm07Yazdir
        Dim myDialogResult2 = frm02.ShowDialog

        If myDialogResult2 = System.Windows.Forms.DialogResult.OK Then

            ' The names are copied into the form-level fields before the generator is called, so
            ' those fields hold this dialog's choices when it runs.
            kurulBaşkanı = frm02.yBaskan
            Üye1 = frm02.yÜye1
            Üye2 = frm02.yÜye2
            Üye3 = frm02.yÜye3
            Üye4 = frm02.yÜye4

            YazEksüreTalep()

        Else
            Exit Sub
        End If
    End Sub

    Private Sub BtnBilgiÖgrenci_Click(sender As Object, e As EventArgs) Handles BtnBilgiÖgrenci.Click

        If DemoBoolean = False Then
            Dim objFrm09 = New Frm17Hakkinda()
            objFrm09.ShowDialog()
            Exit Sub
        End If

        ' Same name-collection step as the extra-time button, followed by the student information
        ' form.
        Dim frm02 As New Frm07Yazdir
        Dim myDialogResult2 = frm02.ShowDialog

        If myDialogResult2 = System.Windows.Forms.DialogResult.OK Then

            kurulBaşkanı = frm02.yBaskan
            Üye1 = frm02.yÜye1
            Üye2 = frm02.yÜye2
            Üye3 = frm02.yÜye3
            Üye4 = frm02.yÜye4

            YazBilgiToplamaÖgrenci()

        Else
            Exit Sub
        End If
    End Sub

    Private Sub BtnBilgiVeli_Click(sender As Object, e As EventArgs) Handles BtnBilgiVeli.Click

        If DemoBoolean = False Then
            Dim objFrm09 = New Frm17Hakkinda()
            objFrm09.ShowDialog()
            Exit Sub
        End If

        ' The names are collected the same way, then the parent information form is generated.
        Dim frm02 As New Frm07Yazdir
        Dim myDialogResult2 = frm02.ShowDialog

        If myDialogResult2 = System.Windows.Forms.DialogResult.OK Then

            kurulBaşkanı = frm02.yBaskan
            Üye1 = frm02.yÜye1
            Üye2 = frm02.yÜye2
            Üye3 = frm02.yÜye3
            Üye4 = frm02.yÜye4

            YazBilgiToplamaVeli()

        Else
            Exit Sub
        End If
    End Sub

    Private Sub BtnBilgiSınıfRehber_Click(sender As Object, e As EventArgs) Handles BtnBilgiSınıfRehber.Click

        If DemoBoolean = False Then
            Dim objFrm09 = New Frm17Hakkinda()
            objFrm09.ShowDialog()
            Exit Sub
        End If

        ' The names are collected the same way, then the class guidance teacher form is generated.
        Dim frm02 As New Frm07Yazdir
        Dim myDialogResult2 = frm02.ShowDialog

        If myDialogResult2 = System.Windows.Forms.DialogResult.OK Then

            kurulBaşkanı = frm02.yBaskan
            Üye1 = frm02.yÜye1
            Üye2 = frm02.yÜye2
            Üye3 = frm02.yÜye3
            Üye4 = frm02.yÜye4

            YazBilgiToplamaSınıfÖgretmen()

        Else
            Exit Sub
        End If
    End Sub

    Private Sub BtnBilgiÖgretmen_Click(sender As Object, e As EventArgs) Handles BtnBilgiÖgretmen.Click

        If DemoBoolean = False Then
            Dim objFrm09 = New Frm17Hakkinda()
            objFrm09.ShowDialog()
            Exit Sub
        End If

        ' The names are collected the same way, then the teacher information form is generated.
        Dim frm02 As New Frm07Yazdir
        Dim myDialogResult2 = frm02.ShowDialog

        If myDialogResult2 = System.Windows.Forms.DialogResult.OK Then

            kurulBaşkanı = frm02.yBaskan
            Üye1 = frm02.yÜye1
            Üye2 = frm02.yÜye2
            Üye3 = frm02.yÜye3
            Üye4 = frm02.yÜye4

            YazBilgiToplamaÖgretmen()

        Else
            Exit Sub
        End If
    End Sub

    Private Sub BtnBilgiOlay_Click(sender As Object, e As EventArgs) Handles BtnBilgiOlay.Click

        If DemoBoolean = False Then
            Dim objFrm09 = New Frm17Hakkinda()
            objFrm09.ShowDialog()
            Exit Sub
        End If

        ' The names are collected the same way, then the incident information form is generated.
        Dim frm02 As New Frm07Yazdir
        Dim myDialogResult2 = frm02.ShowDialog

        If myDialogResult2 = System.Windows.Forms.DialogResult.OK Then

            kurulBaşkanı = frm02.yBaskan
            Üye1 = frm02.yÜye1
            Üye2 = frm02.yÜye2
            Üye3 = frm02.yÜye3
            Üye4 = frm02.yÜye4

            YazBilgiToplamaOlay()

        Else
            Exit Sub
        End If
    End Sub

    Private Sub BtnSavunmaTutanagi_Click(sender As Object, e As EventArgs) Handles BtnSavunmaTutanagi.Click
        If DemoBoolean = False Then
            Dim objFrm09 = New Frm17Hakkinda()
            objFrm09.ShowDialog()
            Exit Sub
        End If

        ' The names are collected the same way, then the defence record is generated.
        Dim frm02 As New Frm07Yazdir
        Dim myDialogResult2 = frm02.ShowDialog

        If myDialogResult2 = System.Windows.Forms.DialogResult.OK Then

            kurulBaşkanı = frm02.yBaskan
            Üye1 = frm02.yÜye1
            Üye2 = frm02.yÜye2
            Üye3 = frm02.yÜye3
            Üye4 = frm02.yÜye4

            YazSavunma()

        Else
            Exit Sub
        End If
    End Sub

    Private Sub BtnifadeTutanagi_Click(sender As Object, e As EventArgs) Handles BtnifadeTutanagi.Click

        If DemoBoolean = False Then
            Dim objFrm09 = New Frm17Hakkinda()
            objFrm09.ShowDialog()
            Exit Sub
        End If

        ' The names are collected the same way, then the statement record is generated.
        Dim frm02 As New Frm07Yazdir
        Dim myDialogResult2 = frm02.ShowDialog

        If myDialogResult2 = System.Windows.Forms.DialogResult.OK Then

            kurulBaşkanı = frm02.yBaskan
            Üye1 = frm02.yÜye1
            Üye2 = frm02.yÜye2
            Üye3 = frm02.yÜye3
            Üye4 = frm02.yÜye4

            Yazifade()

        Else
            Exit Sub
        End If
    End Sub

    Private Sub BtnSözlüUyarı_Click(sender As Object, e As EventArgs) Handles BtnSözlüUyarı.Click

        If DemoBoolean = False Then
            Dim objFrm09 = New Frm17Hakkinda()
            objFrm09.ShowDialog()
            Exit Sub
        End If

        ' The verbal warning record needs no board names, so it skips Frm07Yazdir.
        YazSözlüUyariTutanagi()
    End Sub

    Private Sub BtnSözlesme_Click(sender As Object, e As EventArgs) Handles BtnSözlesme.Click

        If DemoBoolean = False Then
            Dim objFrm09 = New Frm17Hakkinda()
            objFrm09.ShowDialog()
            Exit Sub
        End If

        ' The agreement form is generated directly, without the name dialog.
        YazSözlesme()

    End Sub

    Private Sub BtnVeliGörüsme_Click(sender As Object, e As EventArgs) Handles BtnVeliGörüsme.Click

        If DemoBoolean = False Then
            Dim objFrm09 = New Frm17Hakkinda()
            objFrm09.ShowDialog()
            Exit Sub
        End If

        ' Runs the parent-meeting record built at the top of this file.
        YazVeliGörüsmeTutanagi()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If DemoBoolean = False Then
            Dim objFrm09 = New Frm17Hakkinda()
            objFrm09.ShowDialog()
            Exit Sub
        End If

        ' Generates the parent meeting form directly once the DemoBoolean gate passes.
        YazVeliGörüsmeFormu()

    End Sub

End Class
