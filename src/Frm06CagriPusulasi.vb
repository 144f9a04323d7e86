Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Public Class Frm06CagriPusulasi

    ''' <summary>
    ''' Both are set from the chosen item's text by the combo's selection handler; OlayAdı is
    ''' printed in the "Olay :" row of every slip.
    ''' </summary>
    Dim OlayKodu As String
    Dim OlayAdı As String

    Private Sub Frm06CagriPusulasi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        KurumBilgiAl()
        ' With no school year the form closes before any query runs, since both queries here
        ' filter on ÖgretimYılı.
        If ÖgretimYılı = "" Then
            MsgBox("Öğretim yılı girilmemiş. Genel bilgi girişinden öğretim yılını ve diğer bilgileri doldurun.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "UYARI")
            Me.Close()
            Exit Sub
        End If
        ' The same text becomes the printed title of the board slip in YazÇagrıPusulası.
        RadioButton2.Text = KurulAdı & " Kurulu Çağrı Pusulası"
        TxtTarih.Value = Now
        TxtSaat.Value = Now
        OlayYükle()
        ' Selecting the first item raises SelectedIndexChanged, which fills the student grid for
        ' the top event; with no events the grid stays empty and OlayKodu stays Nothing.
        If ComboOlaylar.Items.Count > 0 Then ComboOlaylar.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' As in Frm05ifadeTutanaklari: "code-name" items of the current school year, newest code first.
    ''' </summary>
    Sub OlayYükle()
        Dim Liste As New List(Of String)
        rs = New ADODB.Recordset
        rs.Open(SorguKomutu("Select * from olaylar where ögretimyılı=?", ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            ' The trailing & "" makes a null name field come out as empty text.
            Liste.Add(rs.Fields("olaykodu").Value & "-" & rs.Fields("olayadı").Value & "")
            rs.MoveNext()
        Loop
        rs.Close()
        rs = Nothing
        ' Sorting and then reversing orders the items by their whole text, descending. With
        ' equal-width codes the code decides, so "0000010-…" lands above "0000009-…".
        Liste.Sort()
        Liste.Reverse()
        ComboOlaylar.Items.Clear()
        ComboOlaylar.Items.AddRange(Liste.ToArray())
    End Sub

    Private Sub ComboOlaylar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboOlaylar.SelectedIndexChanged
        ' The code is 7 characters, then "-", then the name.
        OlayKodu = Mid(ComboOlaylar.Text, 1, 7)
        OlayAdı = Mid(ComboOlaylar.Text, 9)
        ' Reloading clears the grid, so ticks made for another event are lost.
        OlayÖgrenciYükle(OlayKodu)
    End Sub

    ''' <summary>
    ''' Grid columns: 0 SIRA, 1 tick, 2 AD SOYAD, 3 SINIF, 4 OKUL NO.
    ''' </summary>
    Sub OlayÖgrenciYükle(xOlayKodu As String)
        With GridÖgrenci
            .Rows.Clear()
            rs = New ADODB.Recordset
            rs.Open(SorguKomutu("Select * from OlayÖgrenciler where olaykodu=? and ögretimyılı=?", xOlayKodu, ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Do While Not rs.EOF
                ' Rows.Count is read before each Add, so SIRA runs 1, 2, 3 in query order; every
                ' tick starts as False.
                .Rows.Add(New Object() {.Rows.Count + 1, False, rs.Fields("adsoyad").Value & "", rs.Fields("sınıf").Value & "", rs.Fields("okulno").Value & ""})
                rs.MoveNext()
            Loop
            rs.Close()
            rs = Nothing
        End With
    End Sub

    Private Sub GridÖgrenci_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenci.CellClick
        ' The grid is read-only, so the tick is flipped here, as in Frm05ifadeTutanaklari.
        If e.RowIndex >= 0 And e.ColumnIndex = 1 Then
            ' Convert.ToBoolean maps an unset cell to False, so the first click ticks it.
            GridÖgrenci.Rows(e.RowIndex).Cells(1).Value = Not Convert.ToBoolean(GridÖgrenci.Rows(e.RowIndex).Cells(1).Value)
        End If
    End Sub

    ''' <summary>
    ''' TxtYer is read only for board slips, so text left in it does not print on the other slip.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        ' Only the board slip names a place.
        TxtYer.Enabled = RadioButton2.Checked
    End Sub

    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        ' As the other document buttons: in demo mode only Frm17Hakkinda is shown.
        If DemoBoolean = False Then
            Dim objFrm17 = New Frm17Hakkinda()
            objFrm17.ShowDialog()
            Exit Sub
        End If
        YazÇagrıPusulası()
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' One A4 page per ticked student in one PDF beside the program, then opens it.
    ''' </summary>
    Sub YazÇagrıPusulası()
        ' Ticks are counted first so that no PDF file is created when nothing is selected.
        Dim seçilen As Integer = 0
        For Each satır As DataGridViewRow In GridÖgrenci.Rows
            If satır.Cells(1).Value = True Then seçilen += 1
        Next
        If seçilen = 0 Then
            MsgBox("Çağrı pusulası yazılacak öğrencileri işaretleyiniz.", vbCritical, "UYARI")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' A file still open in a viewer can't be deleted; the next number is taken then.
        Dim DosyaYolu As String = YeniBelgeYolu("cagri-pusulasi")

        ' A4 is 595 points wide, so with 30 left and 20 right margins each table is locked to 545
        ' points.
        Dim doc As New Document(PageSize.A4, 30, 20, 20, 20)
        PdfWriter.GetInstance(doc, New FileStream(DosyaYolu, FileMode.Create))
        ' The embedded Tahoma font with Identity-H encoding lets Turkish letters such as ş and ğ
        ' print.
        Dim bf As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim fontBaslik As New Font(bf, 20, iTextSharp.text.Font.BOLD)
        Dim fontNormal As New Font(bf, 9, iTextSharp.text.Font.NORMAL)
        Dim fontBold As New Font(bf, 9, iTextSharp.text.Font.BOLD)
        doc.Open()

        ' Title, body text and signer are chosen once from the radio button and reused on every
        ' page.
        Dim Kurul As Boolean = RadioButton2.Checked
        Dim Başlık As String = If(Kurul, KurulAdı & " Kurulu Çağrı Pusulası", "İfadeye Çağrı Pusulası")
        Dim Metin As String
        If Kurul Then
            Metin = "Yukarıda belirtilen olayla ilgili savunmanızı vermek üzere aşağıda yazılı tarih, saat ve yerde toplanacak " & KurulAdı & " Kuruluna gelmeniz gerekmektedir."
        Else
            Metin = "Yukarıda belirtilen olayla ilgili ifadenizi vermek üzere aşağıda yazılı tarih ve saatte Okul Müdürlüğüne gelmeniz gerekmektedir."
        End If
        Dim İmza As String = If(Kurul, KurulBaşkanı & vbNewLine & KurulAdı & " Kurulu Başkanı", Müdüradı & vbNewLine & "Okul Müdürü")

        For Each satır As DataGridViewRow In GridÖgrenci.Rows
            If satır.Cells(1).Value = True Then
                Dim tablo As New PdfPTable(4)
                tablo.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                tablo.LockedWidth = True
                ' The two leading line breaks push the heading down inside its 55-point cell.
                HücreEkle(tablo, vbNewLine & vbNewLine & Antet, fontBold, 4, 55, Element.ALIGN_CENTER, 0)
                HücreEkle(tablo, Başlık, fontBaslik, 4, 60, Element.ALIGN_CENTER, 0)
                HücreEkle(tablo, OkulAdı & "  " & ÖgretimYılı & " Öğretim Yılı", fontNormal, 4, 30, Element.ALIGN_CENTER, 0)
                EtiketEkle(tablo, "Adı Soyadı :", satır.Cells(2).Value & "", fontNormal, fontBold)
                EtiketEkle(tablo, "Sınıfı :", satır.Cells(3).Value & "", fontNormal, fontBold)
                EtiketEkle(tablo, "Numarası :", satır.Cells(4).Value & "", fontNormal, fontBold)
                EtiketEkle(tablo, "Olay :", OlayAdı, fontNormal, fontBold)
                ' Twelve spaces indent the paragraph's first line, and the cell spans all four
                ' columns.
                HücreEkle(tablo, StrDup(12, " ") & Metin, fontNormal, 4, 60, Element.ALIGN_LEFT, 0)
                ' The date uses the machine's short date format and the time a 24-hour "HH:mm",
                ' e.g. 14:05.
                EtiketEkle(tablo, "Tarih :", TxtTarih.Value.ToShortDateString, fontNormal, fontBold)
                EtiketEkle(tablo, "Saat :", TxtSaat.Value.ToString("HH:mm"), fontNormal, fontBold)
                If Kurul Then EtiketEkle(tablo, "Yer :", TxtYer.Text, fontNormal, fontBold)
                ' The student signs for the slip on the left; the signature is on the right.
                HücreEkle(tablo, "", fontNormal, 4, 30, Element.ALIGN_LEFT, 0)
                ' Each half spans two of the four columns; the right half carries the print date,
                ' not the meeting date.
                HücreEkle(tablo, "Tebellüğ Eden" & vbNewLine & satır.Cells(2).Value & vbNewLine & vbNewLine & StrDup(20, "."), fontNormal, 2, 80, Element.ALIGN_CENTER, 0)
                HücreEkle(tablo, Now.ToShortDateString & vbNewLine & vbNewLine & İmza, fontBold, 2, 80, Element.ALIGN_CENTER, 0)
                doc.Add(tablo)
                ' Every ticked student starts a new page, so N ticks give N slips.
                doc.NewPage()
            End If
        Next
        ' Closing the document completes the file before BelgeAç opens it.
        doc.Close()
        Me.Cursor = Cursors.Default
        BelgeAç(DosyaYolu)
    End Sub

    ''' <summary>
    ''' Builds one vertically centred cell. sütun is its column span and çizgi its border width,
    ''' with 0 giving no border; MinimumHeight lets long text grow the cell past yükseklik.
    ''' </summary>
    Private Sub HücreEkle(tablo As PdfPTable, yazı As String, font As Font, sütun As Integer, yükseklik As Single, hiza As Integer, çizgi As Single)
        Dim hücre As New PdfPCell(New Phrase(yazı, font))
        hücre.VerticalAlignment = Element.ALIGN_MIDDLE
        hücre.HorizontalAlignment = hiza
        hücre.Colspan = sütun
        hücre.MinimumHeight = yükseklik
        hücre.BorderWidth = çizgi
        tablo.AddCell(hücre)
    End Sub

    ' A label in one column and its value in the other three.
    Private Sub EtiketEkle(tablo As PdfPTable, etiket As String, değer As String, fontEtiket As Font, fontDeğer As Font)
        ' Spans of 1 + 3 fill one full row of the four-column table, so later rows never shift;
        ' the 0.2 border draws thin lines around the labelled fields only.
        HücreEkle(tablo, etiket, fontEtiket, 1, 25, Element.ALIGN_LEFT, 0.2)
        HücreEkle(tablo, değer, fontDeğer, 3, 25, Element.ALIGN_LEFT, 0.2)
    End Sub

End Class
