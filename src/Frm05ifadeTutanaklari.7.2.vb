' Builds and opens a printable complaint form as a PDF, and handles the student grid and the print
' buttons of this form. YazSikayetFormu picks a free file name in the startup folder and lays out
' a four-column iTextSharp table of labelled blank fields and dotted writing lines. It closes that
' document, then either stamps img.jpg under every page into a second file or opens the first file
' directly, depending on DemoBoolean. Clicking a grid row copies its cells into ÖgrenciSınıfNo,
' OlaydakiDurumu, VeliAdi and ifadeMetni, and every click re-runs SeçimKontrol, which decides
' whether the print button is enabled. The print button takes the yBaskan and yÜye values from
' Frm07Yazdir, stores them in dsp_Modül, and then calls the Yaz routine that matches the checked
' radio button.
Imports System
Imports System.Data
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports iTextSharp.text
Imports System.Security.Cryptography
Imports Psw
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html

Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Generates the blank complaint form. The file is written and closed in full before any
    ''' stamping, because the PdfReader further down reads it back from disk.
    ''' </summary>
    Sub YazSikayetFormu()
        Me.Cursor = Cursors.WaitCursor

        ' dosya_no is the numeric suffix of the output name; it starts at 0 and only grows when
        ' the current candidate cannot be cleared.
        Dim dosya_no As Integer = 0
        Dim isim As String = "sikayet-form"
        Dim pdfdosya As String

' Retry target for choosing the output file. For example, if deleting sikayet-form0.pdf throws,
' the Catch increments dosya_no and the next pass tries sikayet-form1.pdf, until a name is either
' absent or deleted successfully.
dosya_sec:
10:     pdfdosya = Application.StartupPath & "\" & isim & dosya_no & ".pdf"
        Try
            If File.Exists(pdfdosya) Then
                ' An existing file is first opened through its shell association and the returned
                ' process is killed before the delete; any exception from this chain sends control
                ' to the Catch rather than out of the method.
                Dim prc = Process.Start(pdfdosya)
                prc.Kill()
                File.Delete(pdfdosya)
            End If
        Catch ex As Exception
            dosya_no = dosya_no + 1
            GoTo dosya_sec
        End Try

        Dim KurumKodu As Integer
        KurumKodu = 6

        Dim myDoc As Document = New Document(PageSize.A4, 30, 20, 20, 20)
        ' The writer is bound to the chosen path before Open, so everything later added to myDoc
        ' goes to that file.
        PdfWriter.GetInstance(myDoc, New FileStream(pdfdosya.ToString, FileMode.OpenOrCreate))


        Dim mySablon As String = "tahoma.ttf"

        ' Tahoma is loaded from the Windows fonts folder with Identity-H encoding and embedding,
        ' so Turkish letters such as Ş and İ render and are carried inside the PDF.
        Dim BaseFont As BaseFont = BaseFont.CreateFont("C:\windows\fonts\" & mySablon, BaseFont.IDENTITY_H, BaseFont.EMBEDDED)

        ' The numbers in these font names are not the point sizes: Verdana30 is 20 pt bold,
        ' Verdana18 is 9 pt bold, Verdana12 is 8 pt regular and Verdana8 is 6 pt. Check the size
        ' itself when picking a font for a new cell.
        Dim Verdana30 As Font = New Font(BaseFont, 20, iTextSharp.text.Font.BOLD)
        Dim Verdana18 As Font = New Font(BaseFont, 9, iTextSharp.text.Font.BOLD)
        Dim Verdana16 As Font = New Font(BaseFont, 8, iTextSharp.text.Font.BOLD)
        Dim Verdana14 As Font = New Font(BaseFont, 7, iTextSharp.text.Font.BOLD)
        Dim Verdana12 As Font = New Font(BaseFont, 8, iTextSharp.text.Font.NORMAL)
        Dim Verdana10B As Font = New Font(BaseFont, 7, iTextSharp.text.Font.BOLDITALIC)
        Dim Verdana10 As Font = New Font(BaseFont, 7, iTextSharp.text.Font.NORMAL)
        Dim Verdana8B As Font = New Font(BaseFont, 7, iTextSharp.text.Font.ITALIC)
        Dim Verdana8 As Font = New Font(BaseFont, 6, iTextSharp.text.Font.NORMAL)
        ' Open must come before any Add; the check keeps Open from being issued a second time.
        If myDoc.IsOpen = False Then
            myDoc.Open()
        End If

        Dim mypara As String = ""

        ' Each row of this table must add up to four columns of Colspan. Cells fill the table left
        ' to right, so a row left short pushes every later cell out of place. The layout below
        ' pairs a 1-wide label with a 3-wide field, or uses a single 4-wide cell.
        Dim myPdf As PdfPTable = New PdfPTable(4)
        myPdf.SpacingAfter = 2
        ' With A4 at 595 points wide and margins of 30 and 20, the table is locked at 545 points,
        ' so each of the four equal columns is about 136 points.
        myPdf.TotalWidth = myDoc.PageSize.Width - myDoc.LeftMargin - myDoc.RightMargin
        myPdf.LockedWidth = True

        Dim WidthCell As Single() = {1.0F, 1.0F, 1.0F, 1.0F}
        myPdf.SetWidths(WidthCell)

        ' The title spans all four columns and has no border, so it sits above the framed block.
        Dim myCell As PdfPCell = New PdfPCell(New Phrase("Ş İ K A Y E T   F O R M U", Verdana30))
        myCell.VerticalAlignment = Element.ALIGN_MIDDLE
        myCell.HorizontalAlignment = Element.ALIGN_CENTER
        myCell.Colspan = 4
        myCell.BorderWidth = 0.0F
        myCell.MinimumHeight = 35.0F
        myPdf.AddCell(myCell)

        mypara = "Şikayet Eden :"
        myCell = New PdfPCell(New Phrase(mypara, Verdana12))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        ' The thin 0.2 base border draws the inner grid lines. The 2-point overrides on outer
        ' sides draw a thick frame around the block: the label cell takes the thick left edge and
        ' the field cell takes the thick right edge.
        myCell.BorderWidth = 0.2F
        ' Only the first row of the block sets the thick top edge.
        myCell.BorderWidthTop = 2
        myCell.BorderWidthLeft = 2
        myCell.MinimumHeight = 25
        myPdf.AddCell(myCell)

        mypara = ""
        myCell = New PdfPCell(New Phrase(mypara, Verdana12))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.2F
        myCell.BorderWidthTop = 2
        myCell.BorderWidthRight = 2
        myCell.MinimumHeight = 25
        myCell.Colspan = 3
        myPdf.AddCell(myCell)


        mypara = "Şikayet Edilen :"
        myCell = New PdfPCell(New Phrase(mypara, Verdana12))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.2F
        myCell.BorderWidthLeft = 2
        myCell.MinimumHeight = 25
        myPdf.AddCell(myCell)

        mypara = ""
        myCell = New PdfPCell(New Phrase(mypara, Verdana12))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.2F
        myCell.BorderWidthRight = 2
        myCell.MinimumHeight = 25
        myCell.Colspan = 3
        myPdf.AddCell(myCell)

        mypara = "Tanıklar :"
        myCell = New PdfPCell(New Phrase(mypara, Verdana12))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.2F
        myCell.BorderWidthLeft = 2
        myCell.MinimumHeight = 45
        myCell.Colspan = 1
        myPdf.AddCell(myCell)

        ' Field cells hold empty phrases; MinimumHeight alone keeps them tall enough to fill in by
        ' hand.
        mypara = ""
        myCell = New PdfPCell(New Phrase(mypara, Verdana16))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.2F
        myCell.BorderWidthRight = 2
        myCell.MinimumHeight = 45
        myCell.Colspan = 3
        myPdf.AddCell(myCell)

        mypara = "Deliller :"
        myCell = New PdfPCell(New Phrase(mypara, Verdana12))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.2F
        myCell.BorderWidthLeft = 2
        myCell.MinimumHeight = 45
        myCell.Colspan = 1
        myPdf.AddCell(myCell)

        mypara = ""
        myCell = New PdfPCell(New Phrase(mypara, Verdana16))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.2F
        myCell.BorderWidthRight = 2
        myCell.MinimumHeight = 45
        myCell.Colspan = 3
        myPdf.AddCell(myCell)

        mypara = "Olay Tarihi ve Saati :"
        myCell = New PdfPCell(New Phrase(mypara, Verdana12))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.2F
        myCell.BorderWidthLeft = 2
        myCell.MinimumHeight = 25
        myCell.Colspan = 1
        myPdf.AddCell(myCell)

        mypara = ""
        myCell = New PdfPCell(New Phrase(mypara, Verdana16))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.2F
        myCell.BorderWidthRight = 2
        myCell.MinimumHeight = 25
        myCell.Colspan = 3
        myPdf.AddCell(myCell)

        mypara = "Olayın Konusu :"
        myCell = New PdfPCell(New Phrase(mypara, Verdana12))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.2F
        myCell.BorderWidthLeft = 2
        myCell.MinimumHeight = 45
        myCell.Colspan = 1
        myPdf.AddCell(myCell)

        mypara = ""
        myCell = New PdfPCell(New Phrase(mypara, Verdana16))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.2F
        myCell.BorderWidthRight = 2
        myCell.MinimumHeight = 45
        myCell.Colspan = 3
        myPdf.AddCell(myCell)


        ' Starts a second framed block. This header carries the thick top, each dotted line
        ' carries the thick left and right, and the closing signature row carries the thick
        ' bottom.
        mypara = "OLAYIN AÇIKLAMASI:"
        myCell = New PdfPCell(New Phrase(mypara, Verdana16))
        myCell.VerticalAlignment = PdfPCell.ALIGN_TOP
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.0F
        myCell.BorderWidthLeft = 2
        myCell.BorderWidthTop = 2
        myCell.BorderWidthRight = 2
        myCell.MinimumHeight = 14
        myCell.Colspan = 4
        myPdf.AddCell(myCell)

        ' Five dotted lines of 210 characters give handwriting space; the 4-wide Colspan keeps
        ' each line on its own table row.
        For x = 1 To 5
            mypara = StrDup(210, ".")
            myCell = New PdfPCell(New Phrase(mypara, Verdana12))
            myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            myCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            myCell.BorderWidth = 0.0F
            myCell.MinimumHeight = 14
            myCell.BorderWidthLeft = 2
            myCell.BorderWidthRight = 2
            myCell.Colspan = 4
            myPdf.AddCell(myCell)
        Next

        ' The closing row splits 3 + 1: an empty 3-wide cell carries the bottom-left corner of the
        ' frame and the 1-wide signature cell carries the bottom-right corner.
        mypara = ""
        myCell = New PdfPCell(New Phrase(mypara, Verdana12))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.0F
        myCell.MinimumHeight = 45
        myCell.BorderWidthLeft = 2
        myCell.BorderWidthBottom = 2
        myCell.Colspan = 3
        myPdf.AddCell(myCell)

        ' vbCrLf puts the caption on a second line beneath the dotted signature line inside the
        ' same cell.
        mypara = ".............................." & vbCrLf & "Şikayetçi Ad Soyad / İmza"
        myCell = New PdfPCell(New Phrase(mypara, Verdana12))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        myCell.BorderWidth = 0.0F
        myCell.BorderWidthBottom = 2
        myCell.BorderWidthRight = 2
        myCell.MinimumHeight = 45
        myCell.Colspan = 1
        myPdf.AddCell(myCell)

        ' A borderless 4-wide spacer separates the framed blocks; its 10-point height is the gap
        ' between them.
        mypara = ""
        myCell = New PdfPCell(New Phrase(mypara, Verdana16))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.0F
        myCell.Colspan = 4
        myCell.MinimumHeight = 10
        myPdf.AddCell(myCell)

        ' The board name is read from dsp_Modül.KurulAdı at print time, so the heading shows
        ' whatever value that module holds at that moment.
        mypara = dsp_Modül.KurulAdı & " Kurulu / Rehberlik Servisi"
        myCell = New PdfPCell(New Phrase(mypara, Verdana16))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        myCell.BorderWidth = 0.0F
        myCell.BorderWidthRight = 2
        myCell.BorderWidthLeft = 2
        myCell.BorderWidthTop = 2
        myCell.MinimumHeight = 25
        myCell.Colspan = 4
        myPdf.AddCell(myCell)


        ' The leading spaces act as a first-line indent, since the cell itself has no indent set.
        mypara = "           Gerekli araştırmanın yapılmasını sonuçtan bilgi verilmesini önemle rica ederim."
        myCell = New PdfPCell(New Phrase(mypara, Verdana12))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.0F
        myCell.BorderWidthRight = 2
        myCell.BorderWidthLeft = 2
        myCell.MinimumHeight = 25
        myCell.Colspan = 4
        myPdf.AddCell(myCell)

        mypara = ""
        myCell = New PdfPCell(New Phrase(mypara, Verdana16))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.0F
        myCell.MinimumHeight = 25
        myCell.BorderWidthBottom = 2
        myCell.BorderWidthLeft = 2
        myCell.Colspan = 3
        myPdf.AddCell(myCell)

        mypara = ".............................." & vbCrLf & "Okul Müdürü"
        myCell = New PdfPCell(New Phrase(mypara, Verdana12))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        myCell.BorderWidth = 0.0F
        myCell.BorderWidthBottom = 2
        myCell.BorderWidthRight = 2
        myCell.MinimumHeight = 45
        myCell.Colspan = 1
        myPdf.AddCell(myCell)


        mypara = ""
        myCell = New PdfPCell(New Phrase(mypara, Verdana12))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.0F
        myCell.Colspan = 4
        myCell.MinimumHeight = 10
        myPdf.AddCell(myCell)

        ' Opens the third framed block with the same thick top, left and right pattern.
        mypara = "REHBERLİK SERVİSİNİN GÖRÜŞ VE ÖNERİSİ"
        myCell = New PdfPCell(New Phrase(mypara, Verdana16))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        myCell.BorderWidth = 0.0F
        myCell.BorderWidthLeft = 2
        myCell.BorderWidthTop = 2
        myCell.BorderWidthRight = 2
        myCell.MinimumHeight = 15
        myCell.Colspan = 4
        myPdf.AddCell(myCell)

        ' Thirteen dotted lines form this block's writing area; at 18 points each they are taller
        ' than the five 14-point lines above.
        For x = 1 To 13
            mypara = StrDup(210, ".")
            myCell = New PdfPCell(New Phrase(mypara, Verdana12))
            myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            myCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            myCell.BorderWidth = 0.0F
            myCell.BorderWidthRight = 2
            myCell.BorderWidthLeft = 2
            myCell.MinimumHeight = 18
            myCell.Colspan = 4
            myPdf.AddCell(myCell)
        Next

        mypara = ""
        myCell = New PdfPCell(New Phrase(mypara, Verdana16))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.0F
        myCell.BorderWidthLeft = 2
        myCell.BorderWidthBottom = 2
        myCell.MinimumHeight = 15
        myCell.Colspan = 3
        myPdf.AddCell(myCell)

        mypara = ".............................." & vbCrLf & "Rehberlik Servisi"
        myCell = New PdfPCell(New Phrase(mypara, Verdana12))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        myCell.BorderWidth = 0.0F
        myCell.BorderWidthRight = 2
        myCell.BorderWidthBottom = 2
        myCell.MinimumHeight = 35
        myCell.Colspan = 1
        myPdf.AddCell(myCell)

        ' The note sits outside every frame: it has no border and uses 7 pt bold italic.
        mypara = "         NOT: Her olayın sonucu okul müdürüne bildirilir."
        myCell = New PdfPCell(New Phrase(mypara, Verdana10B))
        myCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        myCell.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        myCell.BorderWidth = 0.0F
        myCell.MinimumHeight = 10
        myCell.Colspan = 4
        myPdf.AddCell(myCell)

        ' The whole form is added as a single table element. Close flushes and releases the file,
        ' which the reader below depends on.
        myDoc.Add(myPdf)
        myDoc.NewPage()
        myDoc.Close()
        ' When DemoBoolean is False, the form is copied into DİSİPLİNdemorapor.pdf with img.jpg
        ' underneath every page. When it is True, the newly written file is opened as it is.
        If Not DemoBoolean Then
            Dim TarandiFile As PdfReader = Nothing
            Dim TarandiStamper As PdfStamper = Nothing
            Dim TarandiImage As Image = Nothing
            Dim TarandicontentByte As PdfContentByte = Nothing
            Dim TarandiotesSize As iTextSharp.text.Rectangle = Nothing
            Dim mxo, myh As Single
            Dim pageCount As Integer = 0

            Dim JpgDosya As String = System.Windows.Forms.Application.StartupPath & "\img.jpg"
            Dim PDFxDosya As String = System.Windows.Forms.Application.StartupPath & "\DİSİPLİNdemorapor.pdf"

            TarandiFile = New PdfReader(pdfdosya)
            ' Only page 1's size, rotation included, is used for centring, and the same position
            ' is reused on every page.
            TarandiotesSize = TarandiFile.GetPageSizeWithRotation(1)
            ' FileMode.Create overwrites any earlier stamped output that has the same name.
            TarandiStamper = New PdfStamper(TarandiFile, New FileStream(PDFxDosya, FileMode.Create))
            ' If img.jpg is missing, the user is warned and the generated form is deleted, so no
            ' file is opened.
            If Not File.Exists(JpgDosya) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If File.Exists(pdfdosya) Then File.Delete(pdfdosya)
            Else
                TarandiImage = Image.GetInstance(JpgDosya)
                ' Images larger than the page are shrunk to fit with their aspect ratio kept, then
                ' centred; smaller images keep their size. For example, a 400 x 300 image on a 595
                ' x 842 page gets offsets of 97.5 and 271, while a 1190 x 1684 image scales to 595
                ' x 842 and lands at 0, 0.
                If TarandiImage.Width > TarandiotesSize.Width OrElse TarandiImage.Height > TarandiotesSize.Height Then
                    TarandiImage.ScaleToFit(TarandiotesSize.Width, TarandiotesSize.Height)
                    mxo = (TarandiotesSize.Width - TarandiImage.ScaledWidth) / 2
                    myh = (TarandiotesSize.Height - TarandiImage.ScaledHeight) / 2
                Else
                    mxo = (TarandiotesSize.Width - TarandiImage.Width) / 2
                    myh = (TarandiotesSize.Height - TarandiImage.Height) / 2
                End If

                TarandiImage.SetAbsolutePosition(mxo, myh)
                pageCount = TarandiFile.NumberOfPages
                For i As Integer = 1 To pageCount
                    ' The under-content layer places the image beneath the form's own text and
                    ' lines, so the table stays on top.
                    TarandicontentByte = TarandiStamper.GetUnderContent(i)
                    TarandicontentByte.AddImage(TarandiImage)
                Next
                ' The stamper is closed before the reader so the stamped file is completed. The
                ' unstamped original is then removed and only the stamped copy is opened.
                TarandiStamper.Close()
                TarandiFile.Close()
                If File.Exists(pdfdosya) Then File.Delete(pdfdosya)
                System.Diagnostics.Process.Start(PDFxDosya)
            End If
        Else
            System.Diagnostics.Process.Start(pdfdosya)
        End If

100:    Me.Cursor = Cursors.Default

    End Sub

    Private Sub GridÖgrenci_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenci.CellContentClick

    End Sub

    ''' <summary>
    ''' Every click on a row copies the clicked row's cells 2 to 7 into the form fields, whichever column was
    ''' clicked. Cells holding A, B and C in columns 2, 3 and 4 give "A (B - C)".
    ''' </summary>
    Private Sub GridÖgrenci_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenci.CellClick
        ' A click on the header row arrives with RowIndex -1 and is ignored before any cell is
        ' read.
        If e.RowIndex < 0 Then Exit Sub
        With GridÖgrenci
            ÖgrenciSınıfNo = .Rows(e.RowIndex).Cells(2).Value & " (" & .Rows(e.RowIndex).Cells(3).Value & " - " & .Rows(e.RowIndex).Cells(4).Value & ")"
            OlaydakiDurumu = .Rows(e.RowIndex).Cells(5).Value
            VeliAdi = .Rows(e.RowIndex).Cells(6).Value
            ifadeMetni = .Rows(e.RowIndex).Cells(7).Value
            ' Only a click in column 1 flips that cell's Boolean. The new value is written
            ' straight to Value, which is what SeçimKontrol reads.
            If e.ColumnIndex = 1 Then
                .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then
                End If
            End If
            ' Called after every click, not only after ticks, so the button state is recomputed
            ' from all rows each time.
            SeçimKontrol()
        End With
    End Sub


    ''' <summary>
    ''' Recomputes the print button from scratch: it starts disabled and is switched on if any row's
    ''' column-1 value equals True. With an empty grid it stays disabled.
    ''' </summary>
    Sub SeçimKontrol()

        With GridÖgrenci
            Dim ikaç As Integer = 0

            BtnYazdirForm.Enabled = False

            For x = 0 To .Rows.Count - 1
                If .Rows(x).Cells(1).Value = True Then
                    ikaç = ikaç + 1
                    BtnYazdirForm.Enabled = True
                End If
            Next
        End With

    End Sub

    ''' <summary>
    ''' With DemoBoolean False, only the Frm17Hakkinda dialog is shown and no report is produced.
    ''' Otherwise Frm07Yazdir collects yBaskan and yÜye1 to yÜye4, which are stored in dsp_Modül
    ''' before the chosen Yaz routine runs.
    ''' </summary>
    Private Sub BtnYazdirForm_Click(sender As Object, e As EventArgs) Handles BtnYazdirForm.Click
        If Not DemoBoolean Then
            Dim Hak As New Frm17Hakkinda()
            Hak.ShowDialog()
        Else
            Dim YazdirTipi = New Frm07Yazdir

            Dim Sonuc2 As DialogResult = YazdirTipi.ShowDialog()

            ' Any result other than OK leaves dsp_Modül unchanged and prints nothing.
            If Sonuc2 = Windows.Forms.DialogResult.OK Then
                dsp_Modül.KurulBaşkanı = YazdirTipi.yBaskan
                dsp_Modül.Üye1 = YazdirTipi.yÜye1
                dsp_Modül.Üye2 = YazdirTipi.yÜye2
                dsp_Modül.Üye3 = YazdirTipi.yÜye3
                dsp_Modül.Üye4 = YazdirTipi.yÜye4
                ' The radio buttons are tested in order and the first checked one wins; if none of
                ' the listed buttons is checked, nothing is printed.
                If RadioButton1.Checked = True Then
                    YazBilgiToplamaOlay()
                ElseIf RadioButton2.Checked = True Then
                    YazBilgiToplamaÖgretmen()
                ElseIf RadioButton3.Checked = True Then
                    YazBilgiToplamaSınıfÖgretmen()
                ElseIf RadioButton4.Checked = True Then
                    YazBilgiToplamaVeli()
                ElseIf RadioButton5.Checked = True Then
                    YazBilgiToplamaÖgrenci()
                ElseIf RadioButton6.Checked = True Then
                    Yazifade()
                ElseIf RadioButton7.Checked = True Then
                    YazSavunma()
                ElseIf RadioButton9.Checked = True Then
                    ' This option needs both TxtSüre0 and TxtSüre1 to be non-empty. The first
                    ' empty box gets focus and the method returns before printing. Only the empty
                    ' string is rejected, so a box holding just spaces passes.
                    If TxtSüre0.Text = "" Then
                        MsgBox("Ek süre için GÜN belirtmelisiniz.", MsgBoxStyle.Critical, "UYARI")
                        TxtSüre0.Select()
                        Exit Sub
                    End If
                    If TxtSüre1.Text = "" Then
                        MsgBox("Ek süre talebinin NEDENİNİ belirtmelisiniz.", MsgBoxStyle.Critical, "UYARI")
                        TxtSüre1.Select()
                        Exit Sub
                    End If
                    YazEksüreTalep()
                End If

            End If
        End If

    End Sub

    ''' <summary>
    ''' Keeps the two text boxes editable only while RadioButton9 is checked, which matches the
    ''' check made in BtnYazdirForm_Click.
    ''' </summary>
    Private Sub RadioButton9_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton9.CheckedChanged
        If RadioButton9.Checked = True Then
            TxtSüre0.Enabled = True
            TxtSüre1.Enabled = True
        Else
            TxtSüre0.Enabled = False
            TxtSüre1.Enabled = False
        End If
    End Sub

    Private Sub BtnSikayetFormu_Click(sender As Object, e As EventArgs) Handles BtnSikayetFormu.Click
        YazSikayetFormu()
    End Sub

    Private Sub GridÖgrenci_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenci.CellDoubleClick
        İfadeMetniGöster()
    End Sub

    ''' <summary>
    ''' Opens Frm05ifadeMetni for the grid's current row. It passes ComboOlaylar's text and cells 2,
    ''' 3, 4, 5 and 7 as strings.
    ''' </summary>
    Sub İfadeMetniGöster()
        With GridÖgrenci
            Dim ifadeNEDİR As New Frm05ifadeMetni(ComboOlaylar.Text, .Rows(.CurrentCell.RowIndex).Cells(2).Value.ToString(), .Rows(.CurrentCell.RowIndex).Cells(3).Value.ToString(), .Rows(.CurrentCell.RowIndex).Cells(4).Value.ToString(), .Rows(.CurrentCell.RowIndex).Cells(5).Value.ToString(), .Rows(.CurrentCell.RowIndex).Cells(7).Value.ToString())
            Dim Sonuc7 As DialogResult = ifadeNEDİR.ShowDialog()
            If Sonuc7 = Windows.Forms.DialogResult.OK Then
                ' On OK the grid is reloaded through OlayÖgrenciYükle(OlayKodu), so its rows
                ' reflect what the dialog changed.
                OlayÖgrenciYükle(OlayKodu)
            End If
        End With
    End Sub
End Class
