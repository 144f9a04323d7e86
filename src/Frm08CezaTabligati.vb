Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Public Class Frm08CezaTabligati

    Private Sub Frm08CezaTabligati_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        ' The paper names are those of the notification papers in Frm14Dizipusulasi.
        CBoxTebligat.Items.Clear()
        ' The order matters. TebligatYaz treats indices 0 and 1 as letters and 2 and 3 as
        ' receipts, with 0 and 2 addressed to the student and 1 and 3 to the parent.
        CBoxTebligat.Items.Add("Öğrenciye Verilen Ceza Tebliğ Yazısı")
        CBoxTebligat.Items.Add("Veliye Gönderilen Ceza Tebliğ Yazısı")
        CBoxTebligat.Items.Add("Öğrenci Tebliğ-Tebellüğ Belgesi")
        CBoxTebligat.Items.Add("Veli Tebliğ-Tebellüğ Belgesi")
        CBoxTebligat.SelectedIndex = 0
        ÖgrenciYükle()
    End Sub

    ''' <summary>
    ''' Lists the students of the current school year with a decided penalty. Grid columns are 0
    ''' row number, 1 tick, 2 school, 3 name, 4 class, 5 number, 6 karar no, 7 karar tarihi, 8
    ''' verilen ceza, 9 yönetmelik maddesi, 10 ceza uygulama tarihi; TebligatYaz reads the same
    ''' indices.
    ''' </summary>
    Sub ÖgrenciYükle()
        GridÖgrenci.Rows.Clear()
        rs = New ADODB.Recordset
        ' Only rows whose decision number, date and penalty are all non-empty are listed, so every
        ' printed paper has those three values.
        rs.Open(SorguKomutu("Select * from olayÖgrenciler where ögretimyılı=? and kararno<>'' and karartarihi<>'' and verilenceza<>''", ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            ' Rows.Count is read before each Add, so the row number runs 1, 2, 3; every tick
            ' starts as False.
            GridÖgrenci.Rows.Add(GridÖgrenci.Rows.Count + 1, False, rs.Fields("okul").Value & "", rs.Fields("adsoyad").Value & "", rs.Fields("sınıf").Value & "", rs.Fields("okulno").Value & "",
                                 rs.Fields("kararno").Value & "", rs.Fields("karartarihi").Value & "", rs.Fields("verilenceza").Value & "", rs.Fields("yönmaddesi").Value & "", rs.Fields("cezauygulamatarihi").Value & "")
            rs.MoveNext()
        Loop
        rs.Close()
        rs = Nothing
    End Sub

    ''' <summary>
    ''' The grid is ReadOnly, so a click in column 1 flips the tick here.
    ''' </summary>
    Private Sub GridÖgrenci_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenci.CellClick
        If e.RowIndex < 0 Or e.ColumnIndex <> 1 Then Exit Sub
        ' Convert.ToBoolean treats an unset cell as False, so the first click ticks it.
        GridÖgrenci.Rows(e.RowIndex).Cells(1).Value = Not Convert.ToBoolean(GridÖgrenci.Rows(e.RowIndex).Cells(1).Value)
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        ' When DemoBoolean is False, the about form opens and no paper is produced.
        If DemoBoolean = False Then
            Dim Frm17Hakkinda As New Frm17Hakkinda
            Frm17Hakkinda.ShowDialog()
            Exit Sub
        End If
        TebligatYaz()
    End Sub

    ' Adds a borderless cell to the table.
    Private Sub Hücre(xTablo As PdfPTable, xMetin As String, xFont As Font, xHiza As Integer, Optional xYükseklik As Single = 0)
        Dim cell As New PdfPCell(New Phrase(xMetin, xFont))
        cell.HorizontalAlignment = xHiza
        cell.VerticalAlignment = Element.ALIGN_TOP
        cell.BorderWidth = 0
        cell.MinimumHeight = xYükseklik
        xTablo.AddCell(cell)
    End Sub

    ''' <summary>
    ''' Writes the paper chosen in CBoxTebligat, one A4 page for each ticked student, into one PDF
    ''' beside the program and opens it.
    ''' </summary>
    Sub TebligatYaz()
        ' Counting first avoids creating a PDF when nothing is ticked.
        Dim seçilen As Integer = 0
        For Each satır As DataGridViewRow In GridÖgrenci.Rows
            If satır.Cells(1).Value = True Then seçilen += 1
        Next
        If seçilen = 0 Then
            MsgBox("Tebligatı yazdırılacak öğrenciyi seçiniz.", vbCritical, "UYARI")
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Dim DosyaAdi As String = YeniBelgeYolu("ceza-tebligati")

        ' Margins of 50 points on every side leave 595 - 100 = 495 points of width on A4. That
        ' width is computed once below as Genişlik and used for every table.
        Dim doc As New Document(PageSize.A4, 50, 50, 50, 50)
        PdfWriter.GetInstance(doc, New FileStream(DosyaAdi, FileMode.Create))
        Dim bf As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim font12b As New Font(bf, 12, iTextSharp.text.Font.BOLD)
        Dim font10b As New Font(bf, 10, iTextSharp.text.Font.BOLD)
        Dim font10n As New Font(bf, 10, iTextSharp.text.Font.NORMAL)
        doc.Open()

        Dim Tür As Integer = CBoxTebligat.SelectedIndex
        Dim Genişlik As Single = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        For Each satır As DataGridViewRow In GridÖgrenci.Rows
            If satır.Cells(1).Value = True Then
                ' The indices follow the grid columns set in ÖgrenciYükle, and & "" turns empty
                ' cells into empty text.
                Dim AdSoyad As String = satır.Cells(3).Value & "", Sınıf As String = satır.Cells(4).Value & "", No As String = satır.Cells(5).Value & ""
                Dim KararNo As String = satır.Cells(6).Value & "", KararTarihi As String = satır.Cells(7).Value & "", Ceza As String = satır.Cells(8).Value & ""
                Dim Madde As String = satır.Cells(9).Value & "", Uygulama As String = satır.Cells(10).Value & ""

                ' The parent's name and address come from the student's row in Ögrenciler.
                Dim VeliAdı As String = "", VeliAdres As String = ""
                Dim rsVeli As New ADODB.Recordset
                ' The parent is matched by student name and school number. With no match, the name
                ' and address stay empty and the parent papers print them blank; with several
                ' matches, the first is used.
                rsVeli.Open(SorguKomutu("Select * from Ögrenciler where adsoyad=? and okulno=?", AdSoyad, No), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
                If Not rsVeli.EOF Then
                    VeliAdı = rsVeli.Fields("veliadı").Value & ""
                    VeliAdres = rsVeli.Fields("veliadres").Value & ""
                End If
                rsVeli.Close()

                Dim tablo As New PdfPTable(1)
                tablo.TotalWidth = Genişlik
                tablo.LockedWidth = True
                ' A one-column header table holds the heading, the school and the year in a cell
                ' at least 60 points tall.
                Hücre(tablo, Antet & vbNewLine & OkulAdı & vbNewLine & ÖgretimYılı & " Eğitim Öğretim Yılı", font10b, Element.ALIGN_CENTER, 60)
                doc.Add(tablo)

                ' With Madde and Uygulama both empty, the sentence names the board, date, number
                ' and the quoted penalty and ends in "verilmiştir.". A non-empty Madde inserts the
                ' article clause before the penalty, and a non-empty Uygulama appends the
                ' application date after it.
                Dim KararMetni As String = "okulumuz " & KurulAdı & " Kurulunun " & KararTarihi & " tarih ve " & KararNo & " sayılı kararı ile"
                If Madde <> "" Then KararMetni = KararMetni & " Yönetmeliğin " & Madde & " maddesi gereğince"
                KararMetni = KararMetni & " """ & Ceza & """ cezası verilmiştir."
                If Uygulama <> "" Then KararMetni = KararMetni & " Cezanın uygulama tarihi: " & Uygulama & "."

                Dim Sol As String, Sağ As String
                tablo = New PdfPTable(2)
                tablo.TotalWidth = Genişlik
                tablo.LockedWidth = True
                ' Relative widths of 2:5 split the 495 points into about 141 and 354. The split
                ' serves the letters' number/date row and the receipts' label/value rows.
                tablo.SetWidths(New Single() {2, 5})
                If Tür < 2 Then
                    ' The two letters: number and date, addressee, text; the principal signs.
                    Hücre(tablo, "Sayı : " & ResmiYazıKodu, font10n, Element.ALIGN_LEFT, 20)
                    Hücre(tablo, TxtTarih.Value.ToShortDateString, font10n, Element.ALIGN_RIGHT, 20)
                    Hücre(tablo, "Konu :", font10b, Element.ALIGN_LEFT, 30)
                    Hücre(tablo, "Disiplin cezası tebliği", font10n, Element.ALIGN_LEFT, 30)
                    Dim Metin As String
                    If Tür = 0 Then
                        ' The empty left cell pushes the addressee into the wider right column.
                        Hücre(tablo, "", font10n, Element.ALIGN_LEFT)
                        Hücre(tablo, "Sayın " & AdSoyad & vbNewLine & Sınıf & " sınıfı, " & No & " numaralı öğrenci", font10b, Element.ALIGN_LEFT, 50)
                        Metin = "Hakkınızda yürütülen disiplin soruşturması sonunda " & KararMetni
                        Sol = "Tebellüğ Eden" & vbNewLine & AdSoyad & vbNewLine & "Öğrenci"
                    Else
                        Hücre(tablo, "", font10n, Element.ALIGN_LEFT)
                        Hücre(tablo, "Sayın " & VeliAdı & vbNewLine & VeliAdres, font10b, Element.ALIGN_LEFT, 50)
                        Metin = "Velisi bulunduğunuz okulumuz " & Sınıf & " sınıfı, " & No & " numaralı öğrencisi " & AdSoyad & " hakkında yürütülen disiplin soruşturması sonunda " & KararMetni
                        Sol = "Tebellüğ Eden" & vbNewLine & VeliAdı & vbNewLine & "Veli"
                    End If
                    ' Both letters end with the same objection sentence and closing line, each
                    ' indented ten spaces; the body cell spans both columns.
                    Metin = StrDup(10, " ") & Metin & " Karara, tebliğ tarihinden itibaren beş iş günü içinde itiraz edilebilir." & vbNewLine & StrDup(10, " ") & "Bilgilerinizi rica ederim."
                    Dim cell As New PdfPCell(New Phrase(Metin, font10n))
                    cell.Colspan = 2
                    cell.BorderWidth = 0
                    cell.MinimumHeight = 120
                    tablo.AddCell(cell)
                    ' In the letters the receiver signs on the left and the principal on the
                    ' right.
                    Sağ = Müdüradı & vbNewLine & "Okul Müdürü"
                Else
                    ' The two receipts: the decision's details, the notice; the board's chair
                    ' notifies.
                    Dim cell As New PdfPCell(New Phrase("TEBLİĞ - TEBELLÜĞ BELGESİ", font12b))
                    ' The span of two centres the title across the full width.
                    cell.Colspan = 2
                    cell.BorderWidth = 0
                    cell.HorizontalAlignment = Element.ALIGN_CENTER
                    cell.MinimumHeight = 40
                    tablo.AddCell(cell)
                    ' Each line holds two Hücre calls, a label and its value, which together fill
                    ' one two-column row.
                    Hücre(tablo, "Öğrencinin Adı Soyadı", font10b, Element.ALIGN_LEFT, 20) : Hücre(tablo, ": " & AdSoyad, font10n, Element.ALIGN_LEFT, 20)
                    Hücre(tablo, "Sınıfı / Numarası", font10b, Element.ALIGN_LEFT, 20) : Hücre(tablo, ": " & Sınıf & " / " & No, font10n, Element.ALIGN_LEFT, 20)
                    If Tür = 3 Then
                        Hücre(tablo, "Velinin Adı Soyadı", font10b, Element.ALIGN_LEFT, 20) : Hücre(tablo, ": " & VeliAdı, font10n, Element.ALIGN_LEFT, 20)
                        Hücre(tablo, "Velinin Adresi", font10b, Element.ALIGN_LEFT, 20) : Hücre(tablo, ": " & VeliAdres, font10n, Element.ALIGN_LEFT, 20)
                    End If
                    Hücre(tablo, "Karar Tarihi / Sayısı", font10b, Element.ALIGN_LEFT, 20) : Hücre(tablo, ": " & KararTarihi & " / " & KararNo, font10n, Element.ALIGN_LEFT, 20)
                    Hücre(tablo, "Verilen Ceza", font10b, Element.ALIGN_LEFT, 20) : Hücre(tablo, ": " & Ceza, font10n, Element.ALIGN_LEFT, 20)
                    Hücre(tablo, "Yönetmelik Maddesi", font10b, Element.ALIGN_LEFT, 20) : Hücre(tablo, ": " & Madde, font10n, Element.ALIGN_LEFT, 20)
                    ' In a single-line If, every statement after Then is conditional. With no
                    ' application date both cells are skipped and the label/value pairs stay
                    ' aligned.
                    If Uygulama <> "" Then Hücre(tablo, "Cezanın Uygulama Tarihi", font10b, Element.ALIGN_LEFT, 20) : Hücre(tablo, ": " & Uygulama, font10n, Element.ALIGN_LEFT, 20)
                    Dim Kime As String = "öğrenciye"
                    If Tür = 3 Then Kime = "öğrencinin velisine"
                    ' The dotted date is left blank to be written in by hand when the paper is
                    ' delivered.
                    cell = New PdfPCell(New Phrase(StrDup(10, " ") & "Yukarıda bilgileri yazılı " & Kime & ", " & KurulAdı & " Kurulunun kararı ile verilen ceza ....../....../20...... tarihinde tebliğ edilmiştir.", font10n))
                    cell.Colspan = 2
                    cell.BorderWidth = 0
                    cell.PaddingTop = 20
                    cell.MinimumHeight = 80
                    tablo.AddCell(cell)
                    ' On the receipts the sides swap: the board chair notifies on the left, and
                    ' the student or parent receives on the right.
                    Sol = "Tebliğ Eden" & vbNewLine & KurulBaşkanı & vbNewLine & KurulAdı & " Kurulu Başkanı"
                    ' Only indices 2 and 3 reach this branch, so anything but 2 is the parent
                    ' receipt.
                    If Tür = 2 Then
                        Sağ = "Tebellüğ Eden" & vbNewLine & AdSoyad & vbNewLine & "Öğrenci"
                    Else
                        Sağ = "Tebellüğ Eden" & vbNewLine & VeliAdı & vbNewLine & "Veli"
                    End If
                End If
                doc.Add(tablo)

                ' Signature blocks: the left one and the right one, each with a line to sign.
                tablo = New PdfPTable(2)
                tablo.TotalWidth = Genişlik
                tablo.LockedWidth = True
                ' Twenty points of space separate the signature row from the text above.
                tablo.SpacingBefore = 20
                ' Each side takes half the width, with the name block above two blank lines and a
                ' dotted signing line.
                Hücre(tablo, Sol & vbNewLine & vbNewLine & "İmza: ........................", font10n, Element.ALIGN_CENTER, 80)
                Hücre(tablo, Sağ & vbNewLine & vbNewLine & "İmza: ........................", font10n, Element.ALIGN_CENTER, 80)
                doc.Add(tablo)
                ' Each student begins on a fresh page.
                doc.NewPage()
            End If
        Next
        ' Closing completes the file before BelgeAç opens it; the cursor is reset only afterwards.
        doc.Close()
        BelgeAç(DosyaAdi)
        Me.Cursor = Cursors.Default
    End Sub
End Class
