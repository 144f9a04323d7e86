' Builds a printable PDF form for every student ticked in the student grid, one page per student.
' Each page holds a heading, an intro paragraph, a signature block and four sections of blank
' dotted lines. Depending on DemoBoolean, the code either stamps a background image under every
' page of a copy and opens that copy, or opens the raw file. The other handlers keep the grid's
' column headers unhighlighted, size a row of twelve buttons to fit the group box and forward one
' button click. Per-student values pass through form-level fields that each selected row
' overwrites.
Imports System.Data.OleDb
Imports System.Windows.Forms.DataVisualization.Charting
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Works in a fixed order: it picks a writable file name, writes all selected students into one
    ''' document, closes it, then post-processes or opens it. The wait cursor set here is restored
    ''' at the end.
    ''' </summary>
    Sub YazRehberÖgretmenGörüsFormu()
        Cursor = Cursors.WaitCursor
        Dim sayac As Integer = 0
        Dim DosyaAdı As String = "rehber-ögretmen-görüs-form"
        Dim PdfDosyaAdı As String

        ' Tries the names rehber-ögretmen-görüs-form0.pdf, ...1.pdf and so on. If a name exists,
        ' the process that AçıkBelge returns is killed and the file deleted. Any error jumps to
        ' dosyasil and moves on to the next number. A Nothing process also lands there, because
        ' Kill on Nothing throws. The loop leaves only once the current name is free or was
        ' deleted.
        Do
            On Error GoTo dosyasil
            PdfDosyaAdı = Application.StartupPath & "\" & DosyaAdı & sayac & ".pdf"
            If System.IO.File.Exists(PdfDosyaAdı) = True Then
                Dim p As Process = AçıkBelge(PdfDosyaAdı)
                p.Kill()
                File.Delete(PdfDosyaAdı)
            End If
            Exit Do
dosyasil:
            ' Clears the active error so the next pass's On Error GoTo can trap again. Without it,
            ' a second failure inside the handler would propagate instead of advancing the
            ' counter.
            On Error GoTo -1
            sayac = sayac + 1
        Loop
        ' Turns error trapping off so failures while building the PDF raise normally.
        On Error GoTo 0
        Dim iCount As Integer = 6
        ' Stays False when no grid row is ticked. The check after the loop relies on it.
        Dim SayfaEklendi As Boolean = False
        ' The margins run in left, right, top, bottom order: 30, 20, 20, 20 points on an A4 page.
        Dim doc As New Document(PageSize.A4, 30, 20, 20, 20)

        ' The loop above guarantees this path does not exist, so OpenOrCreate always starts a new
        ' file.
        Dim pdfWrite As PdfWriter = PdfWriter.GetInstance(doc, New FileStream(PdfDosyaAdı.ToString, FileMode.OpenOrCreate))
        ' Identity-H encoding with embedding lets the Turkish characters render with the same
        ' glyphs on any machine.
        Dim bf1 As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, True)
        Dim Font11B As New Font(bf1, 12, iTextSharp.text.Font.BOLD)
        Dim Font9B As New Font(bf1, 9, iTextSharp.text.Font.BOLD)
        Dim Font8B As New Font(bf1, 8, iTextSharp.text.Font.BOLD)
        Dim Font7B As New Font(bf1, 7, iTextSharp.text.Font.BOLD)
        Dim Font8 As New Font(bf1, 8, iTextSharp.text.Font.NORMAL)
        Dim Font7BI As New Font(bf1, 7, iTextSharp.text.Font.BOLDITALIC)
        Dim Font7 As New Font(bf1, 7, iTextSharp.text.Font.NORMAL)
        Dim Font7I As New Font(bf1, 7, iTextSharp.text.Font.ITALIC)
        Dim Font6 As New Font(bf1, 6, iTextSharp.text.Font.NORMAL)
        If Not doc.IsOpen() Then doc.Open()

        ' Column 1 is treated as the tick box, and columns 2 to 9 hold the student's data. These
        ' shared fields are overwritten per ticked row, so afterwards they hold the last ticked
        ' student's values.
        For i As Integer = 0 To GridÖgrenci.Rows.Count - 1
            If GridÖgrenci.Rows(i).Cells(1).Value = True Then
                ÖgrenciOkul = GridÖgrenci.Rows(i).Cells(2).Value
                ÖgrenciAdSoyad = GridÖgrenci.Rows(i).Cells(3).Value
                ÖgrenciSınıf = GridÖgrenci.Rows(i).Cells(4).Value
                ÖgrenciNo = GridÖgrenci.Rows(i).Cells(5).Value
                OlaydakiDurumu = GridÖgrenci.Rows(i).Cells(6).Value
                ifadeMetni = GridÖgrenci.Rows(i).Cells(8).Value
                SavunmaMetni = GridÖgrenci.Rows(i).Cells(9).Value

                Dim SutunAdi As String = ""

                Dim MaxKarakter As Integer = 120

                ' Three equal columns across the printable width. For A4 that is 595 - 30 - 20 =
                ' 545 points, about 181.7 per column, and LockedWidth keeps it fixed.
                Dim table As New PdfPTable(3)
                table.SpacingAfter = 2

                Dim widths As Single() = New Single() {1.0F, 1.0F, 1.0F}
                table.SetWidths(widths)
                table.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                table.LockedWidth = True

                ' The heading cells span all three columns with no border, so they read as centred
                ' titles rather than table rows.
                SutunAdi = OkulAdı & " MÜDÜRLÜĞÜNE"
                Dim SutunB As New PdfPCell(New Phrase(SutunAdi, Font11B))
                SutunB.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                SutunB.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                SutunB.Colspan = 3
                SutunB.BorderWidth = 0
                SutunB.MinimumHeight = 25
                table.AddCell(SutunB)

                SutunAdi = "(" & KurulAdı & " Kurulu Başkanlığına)"
                SutunB = New PdfPCell(New Phrase(SutunAdi, Font9B))
                SutunB.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                SutunB.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                SutunB.Colspan = 3
                SutunB.BorderWidth = 0
                SutunB.MinimumHeight = 25
                table.AddCell(SutunB)

                ' Only the class, number and name fields appear in this text. The leading spaces
                ' act as a first-line indent, since the cell has no indent setting.
                SutunAdi = vbNewLine & "          Okulumuzun " & ÖgrenciSınıf & " sınıfında okuyan, " & ÖgrenciNo & " numaralı ve " & ÖgrenciAdSoyad & " isimli öğrencisiyle yaptığım görüşmeler sonucunda edindiğim kanı aşağıda belirttiğim gibidir."

                SutunAdi &= vbNewLine & vbNewLine & "          Bilgilerinize arz ederim."

                SutunB = New PdfPCell(New Phrase(SutunAdi, Font8))
                SutunB.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                SutunB.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                SutunB.BorderWidth = 0
                SutunB.MinimumHeight = 25
                SutunB.Colspan = 3
                table.AddCell(SutunB)

                ' Two empty borderless cells fill columns 1 and 2, which pushes the signature
                ' block into the right-hand third.
                SutunAdi = ""
                SutunB = New PdfPCell(New Phrase(SutunAdi, Font8))
                SutunB.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                SutunB.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                SutunB.MinimumHeight = 25
                SutunB.BorderWidth = 0
                table.AddCell(SutunB)

                SutunAdi = ""
                SutunB = New PdfPCell(New Phrase(SutunAdi, Font8))
                SutunB.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                SutunB.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                SutunB.MinimumHeight = 25
                SutunB.BorderWidth = 0
                table.AddCell(SutunB)

                ' Leaves a blank date and signature line for handwriting.
                SutunAdi = vbNewLine & "....../....../20......" & vbNewLine & vbNewLine & "................................" & vbNewLine & vbNewLine & "Okul Rehber Öğretmeni" & vbNewLine

                SutunB = New PdfPCell(New Phrase(SutunAdi, Font8))
                SutunB.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                SutunB.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                SutunB.MinimumHeight = 25
                SutunB.BorderWidth = 0
                table.AddCell(SutunB)

                SutunAdi = vbNewLine & "Öğrenci İle Görüşme Zamanı: "
                SutunB = New PdfPCell(New Phrase(SutunAdi, Font8B))
                SutunB.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                SutunB.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                SutunB.MinimumHeight = 25
                SutunB.BorderWidth = 0
                SutunB.Colspan = 3
                table.AddCell(SutunB)

                ' The label takes the first column, and 77 dots fill the other two as a writing
                ' line.
                SutunAdi = "                     Görüşme Tarih ve Saati : "
                SutunB = New PdfPCell(New Phrase(SutunAdi, Font8B))
                SutunB.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                SutunB.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                SutunB.BorderWidth = 0
                table.AddCell(SutunB)

                SutunAdi = StrDup(77, ".")
                SutunB = New PdfPCell(New Phrase(SutunAdi, Font8))
                SutunB.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                SutunB.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                SutunB.BorderWidth = 0
                SutunB.Colspan = 2
                table.AddCell(SutunB)

                ' Each of the four sections follows the same pattern: a bold heading spanning the
                ' row, then seven 222-dot lines with an 18-point minimum height as blank space for
                ' handwriting.
                SutunAdi = vbNewLine & "Öğrencinin Kişisel Özellikleri : "
                SutunB = New PdfPCell(New Phrase(SutunAdi, Font8B))
                SutunB.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                SutunB.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                SutunB.MinimumHeight = 25
                SutunB.BorderWidth = 0
                SutunB.Colspan = 3
                table.AddCell(SutunB)

                MaxKarakter = 222
                For x As Integer = 1 To 7
                    SutunAdi = StrDup(MaxKarakter, ".")
                    SutunB = New PdfPCell(New Phrase(SutunAdi, Font8))
                    SutunB.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    SutunB.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    SutunB.BorderWidth = 0
                    SutunB.MinimumHeight = 18
                    SutunB.Colspan = 3
                    table.AddCell(SutunB)
                Next

                SutunAdi = vbNewLine & "Davranışın Niteliği, Önemi ve Ne Gibi Şartlar Altında Yapıldığı : "
                SutunB = New PdfPCell(New Phrase(SutunAdi, Font8B))
                SutunB.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                SutunB.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                SutunB.MinimumHeight = 25
                SutunB.BorderWidth = 0
                SutunB.Colspan = 3
                table.AddCell(SutunB)

                MaxKarakter = 222
                For x As Integer = 1 To 7
                    SutunAdi = StrDup(MaxKarakter, ".")
                    SutunB = New PdfPCell(New Phrase(SutunAdi, Font8))
                    SutunB.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    SutunB.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    SutunB.BorderWidth = 0
                    SutunB.MinimumHeight = 18
                    SutunB.Colspan = 3
                    table.AddCell(SutunB)
                Next

                SutunAdi = vbNewLine & "Öğrencinin, Davranışın Yapıldığı Zamanki Psikolojik Durumu : "
                SutunB = New PdfPCell(New Phrase(SutunAdi, Font8B))
                SutunB.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                SutunB.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                SutunB.MinimumHeight = 25
                SutunB.BorderWidth = 0
                SutunB.Colspan = 3
                table.AddCell(SutunB)

                MaxKarakter = 222
                For x As Integer = 1 To 7
                    SutunAdi = StrDup(MaxKarakter, ".")
                    SutunB = New PdfPCell(New Phrase(SutunAdi, Font8))
                    SutunB.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    SutunB.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    SutunB.BorderWidth = 0
                    SutunB.MinimumHeight = 18
                    SutunB.Colspan = 3
                    table.AddCell(SutunB)
                Next

                SutunAdi = vbNewLine & "Rehber Öğretmenin Görüş ve Önerileri : "
                SutunB = New PdfPCell(New Phrase(SutunAdi, Font8B))
                SutunB.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                SutunB.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                SutunB.MinimumHeight = 25
                SutunB.BorderWidth = 0
                SutunB.Colspan = 3
                table.AddCell(SutunB)

                MaxKarakter = 222

                For x As Integer = 1 To 7
                    SutunAdi = StrDup(MaxKarakter, ".")
                    SutunB = New PdfPCell(New Phrase(SutunAdi, Font8))
                    SutunB.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    SutunB.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    SutunB.BorderWidth = 0
                    SutunB.MinimumHeight = 18
                    SutunB.Colspan = 3
                    table.AddCell(SutunB)
                Next

                ' NewPage after each table starts every student on a fresh page.
                doc.Add(table)
                doc.NewPage()
                SayfaEklendi = True
            End If
        Next

        ' With no ticked rows, nothing was added, and iTextSharp refuses to close a document with
        ' no pages. Marking the page non-empty makes it write one blank page instead.
        If Not SayfaEklendi Then pdfWrite.PageEmpty = False
        doc.Close()

        ' In the False branch, img.jpg is stamped under every page into DİSİPLİNdemorapor.pdf, the
        ' first file is deleted and the stamped copy is opened. In the other branch the first file
        ' is opened as it is.
        If DemoBoolean = False Then

            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim image As Image = Nothing
            Dim content As PdfContentByte = Nothing
            Dim size As Rectangle = Nothing
            Dim pw As Single, ph As Single, iw As Single, ih As Single
            Dim PageNumber As Integer = 0
            Dim resimAdresi As String = Application.StartupPath & "\img.jpg"
            Dim yeniPDFAdresi As String = Application.StartupPath & "\" & "DİSİPLİNdemorapor.pdf"

            reader = New PdfReader(PdfDosyaAdı)
            ' Page 1's size is used for every page. That holds here because every page is A4.
            size = reader.GetPageSizeWithRotation(1)
            stamper = New PdfStamper(reader, New FileStream(yeniPDFAdresi, FileMode.Create))

            ' Without the image file, a warning is shown and the generated PDF is deleted, so
            ' nothing is opened.
            If System.IO.File.Exists(resimAdresi) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If File.Exists(PdfDosyaAdı) Then
                    File.Delete(PdfDosyaAdı)
                End If

            Else
                image = iTextSharp.text.Image.GetInstance(resimAdresi)

                ' A too-large image is scaled to fit with its aspect ratio kept, then centred. For
                ' example, an 800x600 image on a 595x842 page scales by 0.74375 to 595x446.25,
                ' giving pw = 0 and ph = 197.875. A smaller image keeps its size and is only
                ' centred.
                If (image.Width > size.Width OrElse image.Height > size.Height) Then
                    image.ScaleToFit(size.Width, size.Height)
                    pw = (size.Width - image.ScaledWidth) / 2
                    ph = (size.Height - image.ScaledHeight) / 2
                Else
                    pw = (size.Width - image.Width) / 2
                    ph = (size.Height - image.Height) / 2
                End If

                image.SetAbsolutePosition(pw, ph)

                PageNumber = reader.NumberOfPages
                For i As Integer = 1 To PageNumber
                    ' Under-content puts the image behind the existing text, so the form stays
                    ' readable.
                    content = stamper.GetUnderContent(i)
                    content.AddImage(image)
                Next i
                ' The stamper must close first to flush the output, and the reader must close
                ' before the source file can be deleted.
                stamper.Close()
                reader.Close()

                If File.Exists(PdfDosyaAdı) Then
                    File.Delete(PdfDosyaAdı)
                End If

                BelgeAç(yeniPDFAdresi)
            End If

        Else

            BelgeAç(PdfDosyaAdı)

        End If

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' In full-row selection a column header would otherwise take the selection colour. Setting it
    ''' to the normal header back colour keeps headers looking unselected.
    ''' </summary>
    Private Sub GridÖgrenci_ColumnStateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnStateChangedEventArgs) Handles GridÖgrenci.ColumnStateChanged
        Dim TıklananYer As DataGridView = CType(sender, DataGridView)
        If TıklananYer.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = TıklananYer.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub

    Private Sub GBoxOrta_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles GBoxOrta.Enter

    End Sub

    ''' <summary>
    ''' Twelve buttons share one width. The box width less 10 pixels is divided by 9 when OkulTürü
    ''' is "LİSE" and by 12 otherwise. For example, a width of 910 gives 100 or 75. The Double
    ''' quotient is rounded to Integer on assignment, so 895 / 12 = 74.58 becomes 75.
    ''' </summary>
    Private Sub GBoxOrta_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles GBoxOrta.Resize

        Dim BtnWd As Integer = 10

        If OkulTürü = "LİSE" Then
            BtnWd = (GBoxOrta.Width - 10) / 9
        Else
            BtnWd = (GBoxOrta.Width - 10) / 12
        End If

        BtnGenislikAyarla(Button2, BtnWd)
        BtnGenislikAyarla(BtnSözlüUyarı, BtnWd)
        BtnGenislikAyarla(BtnSözlesme, BtnWd)
        BtnGenislikAyarla(BtnVeliGörüsme, BtnWd)
        BtnGenislikAyarla(BtnifadeTutanagi, BtnWd)
        BtnGenislikAyarla(BtnSavunmaTutanagi, BtnWd)
        BtnGenislikAyarla(BtnBilgiOlay, BtnWd)
        BtnGenislikAyarla(BtnBilgiÖgretmen, BtnWd)
        BtnGenislikAyarla(BtnBilgiSınıfRehber, BtnWd)
        BtnGenislikAyarla(BtnBilgiVeli, BtnWd)
        BtnGenislikAyarla(BtnBilgiÖgrenci, BtnWd)
        BtnGenislikAyarla(BtnPansiyonDigerOkul, BtnWd)

    End Sub

    ''' <summary>
    ''' Sets the given button's width in pixels. The resize handler calls it once per button.
    ''' </summary>
    Public Sub BtnGenislikAyarla(ByVal Btn As Button, ByVal Wd As Integer)
        Btn.Width = Wd
    End Sub

    ''' <summary>
    ''' Builds the other-school information request through YazDigerOkulBilgiTalebi. This handler
    ''' adds no logic of its own.
    ''' </summary>
    Private Sub BtnPansiyonDigerOkul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnPansiyonDigerOkul.Click
        YazDigerOkulBilgiTalebi()

    End Sub
End Class
