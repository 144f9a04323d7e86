' Lets the user pick and order document titles for a dossier, then prints the chosen list as an A4
' PDF. On load Grid1 is filled with a fixed set of titles. The add and remove buttons move the
' selected row between Grid1 and Grid2, appending it at the end of the other grid, and the up and
' down buttons reorder Grid2 by swapping cell values with a neighbouring row. After each change,
' first-column numbers are rewritten as 1..n and button enabled states are updated from row counts
' and the selected row. The print button writes a header block, Grid2's rows, a signature block
' and a contact footer into a PDF under the startup folder, then opens it.
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.text.html
Imports System.IO
Public Class Frm14Dizipusulasi

    Private Sub Frm14Dizipusulasi_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Form Konum ve Boyutlandırması 
        Me.Icon = AnaFrm.Icon
        Dim GenülÇözünürlük As Int32 = Screen.PrimaryScreen.Bounds.Width
        Dim YükseklikÇözünürlük As Int32 = Screen.PrimaryScreen.Bounds.Height
        ' With a 1920x1080 screen the form becomes 1440x810 and is placed at (240,135), so the
        ' quarter removed from each dimension is split evenly on both sides and the form is
        ' centred.
        Me.Size = New Size(GenülÇözünürlük - GenülÇözünürlük / 4, YükseklikÇözünürlük - YükseklikÇözünürlük / 4)
        Me.Location = New Point(GenülÇözünürlük / 8, YükseklikÇözünürlük / 8)
        'Form Konum ve Boyutlandırması

        Grid1Yükle()

        ' Grid2 starts empty, so there is nothing to remove or reorder until a row is added.
        BtnCikar.Enabled = False
        BtnYukarı.Enabled = False
        BtnAsagi.Enabled = False

    End Sub

    Sub Grid1Yükle()

        With Grid1
            Dim Sira As Integer = 0
            ' The array is built once with "0", so every row added below gets that placeholder in
            ' column 0 until the loop at the end overwrites it.
            Dim SatirOlustur() As String = {Sira.ToString}

            ' Sira is taken as count+1 before Add, so Sira-1 is the index of the row just added;
            ' for example, with 0 rows Sira is 1 and the title goes into row 0.
            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "Okul Müdürlüklerinin Yazışmaları"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            ' Titles built from KurulAdı use its value at load time; later changes to it do not
            ' update rows already in the grid.
            .Rows(Sira - 1).Cells(1).Value = KurulAdı & " Kurulu Kararı"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "Dilekçe / Şikayet Formu"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "Olayla İlgili Hazırlanan Tutanak"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "Öğrenci Psikolojik Durum Raporu"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "Tanık İfade Tutanağı"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "Öğrenci Bilgi Toplama Formu - Olayla ilgili"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "Öğrenci Bilgi Toplama Formu - Sınıf Öğretmeni"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "Öğrenci Bilgi Toplama Formu - Öğretmen"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "Öğrenci Bilgi Toplama Formu - Veli Görüşme Tutanağı"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "Öğrenci Bilgi Toplama Formu - Öğrenciler"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "İfadeye Çağrı Pusulası"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "İfade Tutanağı"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = KurulAdı & " Kurulu Çağrı Pusulası"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "Savunma Tutanakları"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "Öğrenci Tebliğ-Tebellüğ Belgesi"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "Veli Tebliğ-Tebellüğ Belgesi"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "Öğrenciye Verilen Ceza Tebliğ Yazısı"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "Ek Süre Talep Yazısı"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "Veliye Gönderilen Ceza Tebliğ Yazısı"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = KurulAdı & " Kurulu Görüş Yazısı"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "Veli İtiraz Dilekçesi"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = "Resmi Yazı (İl Mili Eğitim Müdürlüğüne)"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = KurulAdı & " Kurulu Görüş Yazısı (Diğer okuldan gelen)"

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            ' The three empty entries can be moved to Grid2 like any title and print as blank
            ' rows.
            .Rows(Sira - 1).Cells(1).Value = ""

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = ""

            Sira = .Rows.Count + 1
            .Rows.Add(SatirOlustur)
            .Rows(Sira - 1).Cells(1).Value = ""

            ' 24 titles plus 3 blanks give 27 rows, numbered 1 to 27 here, replacing the "0"
            ' placeholders.
            For a = 0 To .Rows.Count - 1
                .Rows(a).Cells(0).Value = a + 1
            Next

        End With

    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Reads Grid1's current row, so Grid1 must have a selected cell; the button is disabled
    ''' whenever Grid1 becomes empty.
    ''' </summary>
    Private Sub BtnEkle_Click(sender As Object, e As EventArgs) Handles BtnEkle.Click
        With Grid1
            Dim Konu As String = ""
            Konu = .Rows(.CurrentCell.RowIndex).Cells(1).Value

            ' Appends to the end of Grid2; for example, with 2 rows already there, Sira is 3, the
            ' new row is index 2 and shows number 3.
            Dim Sira As Integer = Grid2.Rows.Count + 1
            Dim SatirOlustur() As String = {Sira.ToString}
            Grid2.Rows.Add(SatirOlustur)
            Grid2.Rows(Sira - 1).Cells(0).Value = Sira
            Grid2.Rows(Sira - 1).Cells(1).Value = Konu
            .Rows.RemoveAt(.CurrentCell.RowIndex)

            ' Grid1 is renumbered so the list stays 1..n after a removal.
            For a = 0 To .Rows.Count - 1
                .Rows(a).Cells(0).Value = a + 1
            Next

            If Grid2.Rows.Count > 0 Then BtnCikar.Enabled = True
            ' Once Grid1 is empty, adding stays disabled until BtnCikar puts a row back.
            If Not .Rows.Count > 0 Then BtnEkle.Enabled = False
            ' With fewer than two rows nothing can be reordered; with more, the up and down
            ' buttons keep their current state until Grid2_CellClick or a move handler updates
            ' them.
            If Not Grid2.Rows.Count > 1 Then

                BtnYukarı.Enabled = False
                BtnAsagi.Enabled = False

            End If
        End With
    End Sub

    ''' <summary>
    ''' The row goes back to the end of Grid1, not to its original position. Grid1 is already
    ''' numbered 1..n, so count+1 continues that sequence without a full renumber.
    ''' </summary>
    Private Sub BtnCikar_Click(sender As Object, e As EventArgs) Handles BtnCikar.Click
        With Grid2
            Dim Konu As String = ""
            Konu = .Rows(.CurrentCell.RowIndex).Cells(1).Value

            Dim Sira As Integer = Grid1.Rows.Count + 1
            Dim SatirOlustur() As String = {Sira.ToString}
            Grid1.Rows.Add(SatirOlustur)
            Grid1.Rows(Sira - 1).Cells(0).Value = Sira
            Grid1.Rows(Sira - 1).Cells(1).Value = Konu
            .Rows.RemoveAt(.CurrentCell.RowIndex)

            If Not .Rows.Count > 0 Then BtnCikar.Enabled = False
            If Grid1.Rows.Count > 0 Then BtnEkle.Enabled = True
            If Not Grid2.Rows.Count > 1 Then

                BtnYukarı.Enabled = False
                BtnAsagi.Enabled = False

            End If


            ' Grid2 is renumbered after the removal so the numbers close the gap left by the
            ' removed row.
            For a = 0 To .Rows.Count - 1
                .Rows(a).Cells(0).Value = a + 1
            Next
        End With
    End Sub

    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click

        ' When DemoBoolean is False, the handler shows Frm17Hakkinda modally and returns without
        ' writing a PDF.
        If DemoBoolean = False Then
            Dim Frm17Hakkinda As New Frm17Hakkinda
            Frm17Hakkinda.ShowDialog()
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor

        Dim i As Integer = 0
        Dim DosyaAdi As String = ""
' The report path is the startup folder plus DosyaAdi, the counter i and ".pdf"; jumping back here
' rebuilds it with the next i.
Baslangic:
10:     Dim RAPORADI As String = Application.StartupPath & "\" & DosyaAdi & i & ".pdf"
        ' If a previous report exists, the process AçıkBelge returns for it is killed and the file
        ' deleted so it can be recreated. Any exception in these steps increments i and retries
        ' with the next name (…0.pdf, then …1.pdf), until a name is free or deletable.
        Try
            If IO.File.Exists(RAPORADI) Then
                Dim calisiyor As Process = AçıkBelge(RAPORADI)
                calisiyor.Kill()
                IO.File.Delete(RAPORADI)

            End If
        Catch ex As Exception
            i += 1
            GoTo Baslangic
        End Try

        Dim RAPORYAZICI As Integer = 6
        ' A4 is 595 points wide; the margins are left 30, right 20, top 20 and bottom 20.
        Dim X As New Document(PageSize.A4, 30, 20, 20, 20)

        Dim dosya As PdfWriter
        dosya = PdfWriter.GetInstance(X, New FileStream(RAPORADI.ToString, FileMode.Create))

        ' Tahoma is loaded from FontKlasörü with IDENTITY_H encoding and embedded so Turkish
        ' characters render. Font styles are 1 bold, 0 normal and 2 italic.
        Dim Font10 As iTextSharp.text.pdf.BaseFont = pdf.BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", pdf.BaseFont.IDENTITY_H, pdf.BaseFont.EMBEDDED)
        Dim Font16 = New Font(Font10, 16, 1)
        Dim Font12 = New Font(Font10, 12, 1)
        Dim Font8 = New Font(Font10, 8, 1)
        Dim Font7 = New Font(Font10, 7, 1)
        Dim FontNormal As New Font(Font10, 8, 0)
        Dim Font7Normal As New Font(Font10, 7, 0)
        Dim Font7Italic As New Font(Font10, 7, 2)
        Dim Font6Normal As New Font(Font10, 6, 0)
        If Not X.IsOpen() Then X.Open()

        ' Antet, Müdüradı, Adres, TelNo and FaxNo are read below, only after this call.
        KurumBilgiAl()

        Dim SatirYukseklik As Integer = 22
        Dim Ara As String = ""

        With Grid2
            'BAŞLIK
            Dim Baslik As PdfPTable = New PdfPTable(1)
            ' 595 - 30 - 20 - 80 gives a 465-point table. LockedWidth makes iTextSharp use this
            ' absolute width instead of a page percentage.
            Baslik.TotalWidth = X.PageSize.Width - X.LeftMargin - X.RightMargin - 80
            Baslik.LockedWidth = True
            Dim HizalamaBaslik() As Single = {1}
            Baslik.SetWidths(HizalamaBaslik)

            Ara = Antet
            Dim Bslk As PdfPCell = New PdfPCell(New Phrase(Ara, FontNormal))
            ' In iTextSharp, vertical alignment 5 is middle and horizontal alignment 1 is centre.
            Bslk.VerticalAlignment = 5
            Bslk.HorizontalAlignment = 1
            Bslk.BorderWidth = 0
            Bslk.MinimumHeight = 22
            Baslik.AddCell(Bslk)

            ara = "OKUL ÖĞRENCİ ÖDÜL VE DİSİPLİN KURULU"
            Bslk = New PdfPCell(New Phrase(ara, Font12))
            bslk.VerticalAlignment = 5
            bslk.HorizontalAlignment = 1
            Bslk.BorderWidth = 0
            Bslk.MinimumHeight = 33
            Baslik.AddCell(Bslk)


            ara = "D İ Z İ   P U S U L A S I"
            Bslk = New PdfPCell(New Phrase(Ara, Font16))
            Bslk.VerticalAlignment = 5
            Bslk.HorizontalAlignment = 1
            Bslk.BorderWidth = 0
            Bslk.MinimumHeight = 33
            Baslik.AddCell(Bslk)

            X.Add(Baslik)
            '----------------------------------------------------------

            'Sutün Başlangıç---------------------------------------------------------

            Dim Tablo As PdfPTable = New PdfPTable(3)
            Tablo.SpacingAfter = 5
            Tablo.TotalWidth = X.PageSize.Width - X.LeftMargin - X.RightMargin - 80
            Tablo.SpacingBefore = 15

            Tablo.LockedWidth = True
            ' Widths are relative: 465 points split 1:11:2 gives columns of about 33, 365 and 66
            ' points.
            Dim HizalamaOrani() As Single = {1, 11, 2}
            Tablo.SetWidths(HizalamaOrani)
            '-------------------------------
            For a = 0 To .ColumnCount - 1
                Ara = .Columns(a).HeaderText
                Dim Cell As PdfPCell = New PdfPCell(New Phrase(Ara, Font8))
                Cell.VerticalAlignment = 5
                Cell.HorizontalAlignment = 1
                Cell.BorderWidth = 0.3
                Cell.MinimumHeight = SatirYukseklik
                Tablo.AddCell(Cell)
            Next

            X.Add(Tablo)
            'Sutün Başlangıç---------------------------------------------------------

            For a = 0 To .Rows.Count - 1
                ' Each grid row becomes its own three-column table with the same total width and
                ' ratios, so its cells line up under the header table.
                Dim Record_Tablo As PdfPTable = New PdfPTable(3)
                Record_Tablo.TotalWidth = X.PageSize.Width - X.LeftMargin - X.RightMargin - 80
                Record_Tablo.LockedWidth = True
                Dim XHizalamaOrani() As Single = {1, 11, 2}
                Record_Tablo.SetWidths(XHizalamaOrani)

                For S = 0 To .ColumnCount - 1


                    Ara = .Rows(a).Cells(s).Value

                    Dim Cell As PdfPCell = New PdfPCell(New Phrase(Ara, FontNormal))
                    Cell.VerticalAlignment = 5

                    ' The last column is centred and the others are left-aligned.
                    If S = .Columns.Count - 1 Then
                        Cell.HorizontalAlignment = 1
                    Else
                        Cell.HorizontalAlignment = 0
                    End If
                    Cell.BorderWidth = 0.3
                    Cell.MinimumHeight = SatirYukseklik
                    Record_Tablo.AddCell(Cell)

                Next
                X.Add(Record_Tablo)

            Next

            Dim TabloSonYazi As PdfPTable = New PdfPTable(3)
            TabloSonYazi.SpacingAfter = 2
            ' 595 - 30 - 50 - 20 - 50 gives 445 points, split into three equal columns of about
            ' 148 points.
            TabloSonYazi.TotalWidth = X.PageSize.Width - X.LeftMargin - 50 - X.RightMargin - 50
            TabloSonYazi.SpacingBefore = 12
            TabloSonYazi.LockedWidth = True
            Dim HizalamaOraniSonYazi() As Single = {1, 1, 1}
            TabloSonYazi.SetWidths(HizalamaOraniSonYazi)

            Ara = ""
            Dim SonYazilar As PdfPCell = New PdfPCell(New Phrase(Ara, FontNormal))
            SonYazilar.VerticalAlignment = 5
            SonYazilar.HorizontalAlignment = 1
            SonYazilar.BorderWidth = 0
            ' This empty cell spans the first two columns, which pushes the signature block into
            ' the right-hand third.
            SonYazilar.Colspan = 2
            TabloSonYazi.AddCell(SonYazilar)

            ' The date dots are left blank for handwriting, followed by the principal's name and
            ' title. Vertical alignment 6 puts the text at the bottom of the 44-point cell.
            Ara = "....../....../20......" & vbNewLine & vbNewLine & Müdüradı & vbNewLine & "Okul Müdürü"
            SonYazilar = New PdfPCell(New Phrase(Ara, FontNormal))
            SonYazilar.VerticalAlignment = 6
            SonYazilar.HorizontalAlignment = 1
            SonYazilar.BorderWidth = 0
            SonYazilar.Colspan = 5
            SonYazilar.MinimumHeight = 44
            TabloSonYazi.AddCell(SonYazilar)

            X.Add(TabloSonYazi)

        End With
        '-------------------------------


        Ara = "ADRES: " & Adres & vbNewLine &
              "TEL NO: " & TelNo & vbNewLine &
              "FAX NO: " & FaxNo
        ' This footer table is never added to the document flow; it is drawn at an absolute
        ' position below, so it does not move the page content.
        Dim AktarTable As PdfPTable = New PdfPTable(1)
        AktarTable.TotalWidth = X.PageSize.Width - X.LeftMargin - X.RightMargin - 80
        AktarTable.DefaultCell.Border = Rectangle.NO_BORDER

        '-------------------------------
        AktarTable.AddCell(New Paragraph)
        AktarTable.AddCell(New Paragraph)

        ' The empty paragraphs added before and after pad the contact cell with blank rows.
        Dim dummycell As New PdfPCell(New Paragraph(New Chunk(Ara, Font7Italic)))
        dummycell.HorizontalAlignment = 0
        dummycell.VerticalAlignment = 6
        dummycell.Border = Rectangle.NO_BORDER

        dummycell.BorderWidthTop = 2

        AktarTable.AddCell(dummycell)

        AktarTable.AddCell(New Paragraph)

        AktarTable.AddCell(New Paragraph)
        ' Rows 0 to -1 means all rows. The table's top edge is placed at GetBottom(20 + 30), which
        ' is 50 points above the page bottom, on the current page, the last one written.
        AktarTable.WriteSelectedRows(0, -1, X.LeftMargin, X.PageSize.GetBottom(X.BottomMargin + 30), dosya.DirectContent)


        ' Closing the document flushes and closes the file stream. The file must be complete
        ' before it is read back by the stamper or opened.
        X.Close()

        ' In this branch the generated PDF is read back and an image is stamped behind every page
        ' into a separate output file.
        If DemoBoolean = False Then

            Dim Reader As iTextSharp.text.pdf.PdfReader = Nothing
            Dim Stamper As iTextSharp.text.pdf.PdfStamper = Nothing
            Dim Resim As iTextSharp.text.Image = Nothing
            Dim Arka As iTextSharp.text.pdf.PdfContentByte = Nothing
            Dim Sayfa As iTextSharp.text.Rectangle = Nothing
            Dim SayfaSayisi As Integer = 0

            Dim GirisYol As String = Application.StartupPath & "\img.jpg"
            Dim CiktiYol As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"
            Reader = New iTextSharp.text.pdf.PdfReader(RAPORADI)

            ' Page 1's size is used to position the image on every page.
            Sayfa = Reader.GetPageSizeWithRotation(1)

            ' The stamped copy goes to a different path because the source file is still open in
            ' the reader.
            Stamper = New iTextSharp.text.pdf.PdfStamper(Reader, New FileStream(CiktiYol, FileMode.Create))
            If IO.File.Exists(GirisYol) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "UYARI")
                If IO.File.Exists(RAPORADI) Then IO.File.Delete(RAPORADI)
            Else
                Resim = iTextSharp.text.Image.GetInstance(GirisYol)
                Dim ResimX, ResimY As Single
                ' An image larger than the page is shrunk to fit and centred; for example,
                ' 1190x1684 on a 595x842 page becomes 595x842 at (0,0). A smaller 300x200 image
                ' keeps its size and sits at (147.5,321).
                If Resim.Width > Sayfa.Width OrElse Resim.Height > Sayfa.Height Then
                    Resim.ScaleToFit(Sayfa.Width, Sayfa.Height)
                    ResimX = (Sayfa.Width - Resim.ScaledWidth) / 2
                    ResimY = (Sayfa.Height - Resim.ScaledHeight) / 2
                Else
                    ResimX = (Sayfa.Width - Resim.Width) / 2
                    ResimY = (Sayfa.Height - Resim.Height) / 2
                End If
                Resim.SetAbsolutePosition(ResimX, ResimY)
                SayfaSayisi = Reader.NumberOfPages

                For SayfaNo = 1 To SayfaSayisi
                    ' The under-content layer is drawn beneath the page text, so the image acts as
                    ' a background.
                    Arka = Stamper.GetUnderContent(SayfaNo)
                    Arka.AddImage(Resim)
                Next
                Stamper.Close()
                Reader.Close()
                ' The unstamped source is deleted, so only the stamped copy remains, and that copy
                ' is opened.
                If IO.File.Exists(RAPORADI) Then IO.File.Delete(RAPORADI)
                BelgeAç(CiktiYol)
            End If
        Else
            ' Otherwise the generated file is opened as written.
            BelgeAç(RAPORADI)
        End If


100:    Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Moving up re-enables the down button, because the moved row can no longer be the last row.
    ''' </summary>
    Private Sub BtnYukarı_Click(sender As Object, e As EventArgs) Handles BtnYukarı.Click
        BtnAsagi.Enabled = True
        With Grid2
            Dim i As Integer = .CurrentCell.RowIndex
            If i > 0 Then


                ' The three cells of the selected row and the row above are swapped by value; for
                ' example, selecting index 2 exchanges rows 1 and 2, then selects row 1.
                Dim k As Integer = .CurrentCell.RowIndex - 1
                Dim Hucre_0 As String = .Rows(k).Cells(0).Value
                Dim Hucre_1 As String = .Rows(k).Cells(1).Value
                Dim Hucre_2 As String = .Rows(k).Cells(2).Value
                .Rows(k).Cells(0).Value = .Rows(i).Cells(0).Value
                .Rows(k).Cells(1).Value = .Rows(i).Cells(1).Value
                .Rows(k).Cells(2).Value = .Rows(i).Cells(2).Value

                .Rows(i).Cells(0).Value = Hucre_0
                .Rows(i).Cells(1).Value = Hucre_1
                .Rows(i).Cells(2).Value = Hucre_2
                i = i - 1


                .CurrentCell = .Rows(i).Cells(1)
                ' Up is disabled once the selection reaches the first row.
                If i <= 0 Then BtnYukarı.Enabled = False
                ' The swap also moved the numbers in column 0, so they are rewritten as 1..n.
                For a = 0 To .Rows.Count - 1
                    .Rows(a).Cells(0).Value = a + 1
                Next
            End If
        End With
    End Sub

    Private Sub Grid2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid2.CellContentClick

    End Sub

    ''' <summary>
    ''' Up and down are enabled, then up is turned off for the first row and down for the last. With
    ''' a single row both end up disabled.
    ''' </summary>
    Private Sub Grid2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Grid2.CellClick
        With Grid2
            BtnYukarı.Enabled = True
            BtnAsagi.Enabled = True
            If .CurrentCell.RowIndex = 0 Then BtnYukarı.Enabled = False
            If .CurrentCell.RowIndex = .Rows.Count - 1 Then BtnAsagi.Enabled = False
        End With
    End Sub

    ''' <summary>
    ''' Moving down re-enables the up button, because the moved row can no longer be the first row.
    ''' </summary>
    Private Sub BtnAsagi_Click(sender As Object, e As EventArgs) Handles BtnAsagi.Click
        BtnYukarı.Enabled = True
        With Grid2
            Dim i As Integer = .CurrentCell.RowIndex
            If i < .Rows.Count - 1 Then

                ' Swaps the selected row with the one below it; for example, selecting index 0 in
                ' a three-row grid exchanges rows 0 and 1, then selects row 1.
                Dim k As Integer = .CurrentCell.RowIndex + 1
                Dim Hucre_0 As String = .Rows(k).Cells(0).Value
                Dim Hucre_1 As String = .Rows(k).Cells(1).Value
                Dim Hucre_2 As String = .Rows(k).Cells(2).Value
                .Rows(k).Cells(0).Value = .Rows(i).Cells(0).Value
                .Rows(k).Cells(1).Value = .Rows(i).Cells(1).Value
                .Rows(k).Cells(2).Value = .Rows(i).Cells(2).Value

                .Rows(i).Cells(0).Value = Hucre_0
                .Rows(i).Cells(1).Value = Hucre_1
                .Rows(i).Cells(2).Value = Hucre_2
                i = i + 1

                .CurrentCell = .Rows(i).Cells(1)
                ' Down is disabled once the selection reaches the last row, and column 0 is then
                ' renumbered because the swap moved the numbers too.
                If i >= (.Rows.Count - 1) Then BtnAsagi.Enabled = False
                For a = 0 To .Rows.Count - 1
                    .Rows(a).Cells(0).Value = a + 1
                Next
            End If
        End With
    End Sub
End Class
