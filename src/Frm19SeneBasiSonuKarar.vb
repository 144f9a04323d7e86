Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Public Class Frm19SeneBasiSonuKarar

    Private Sub Frm19SeneBasiSonuKarar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        ' Other code compares the item texts literally with "Sene Sonu", and GündemAnahtarı builds
        ' on them, so they must stay spelled exactly as added here.
        CBoxToplanti.Items.Clear()
        CBoxToplanti.Items.Add("Sene Başı")
        CBoxToplanti.Items.Add("Sene Sonu")
        ' Selecting raises SelectedIndexChanged, which loads the meeting.
        CBoxToplanti.SelectedIndex = 0
    End Sub

    ' gündemmaddeleri has only sıra and madde, so sıra holds the meeting an item belongs to
    ' (school year and meeting name); the items are read back in the order they were written.
    Private Function GündemAnahtarı() As String
        ' The key is the year text, a space and the meeting text. Renaming a combo item or
        ' changing the year's format therefore orphans agenda items saved under the old key.
        Return ÖgretimYılı & " " & CBoxToplanti.Text
    End Function

    Private Sub CBoxToplanti_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxToplanti.SelectedIndexChanged
        ' This runs both at Load and whenever the user switches meetings. ToplantıYükle clears the
        ' grids first, so edits not yet saved through Kaydet are lost on a switch.
        ToplantıYükle()
    End Sub

    ''' <summary>
    ''' Shows the chosen meeting of the current school year as it was saved; a meeting not saved
    ''' yet starts with today's date and KurulBaşkanı as chair.
    ''' </summary>
    Sub ToplantıYükle()
        Dim Ad As String = CBoxToplanti.Text
        ' These defaults are set before reading, so a meeting with no saved row shows them and not
        ' the values left over from the other meeting.
        TxtTarih.Value = Today
        TxtSaat.Text = ""
        TxtYer.Text = ""
        TxtBaskan.Text = KurulBaşkanı
        GridGündem.Rows.Clear()
        GridKarar.Rows.Clear()
        GridSayilar.Rows.Clear()

        ' rs is shared, not local, and is replaced here. CezaSay opens its own rsSay so that a
        ' recount never disturbs it.
        rs = New ADODB.Recordset
        rs.Open(SorguKomutu("Select * from toplantitutanak where ögretimyılı=? and toplantiadi=?", ÖgretimYılı, Ad), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' The header is taken from the first row only. Kaydet writes the same date, time, place
        ' and chair on every row of a meeting through ToplantıAlanları.
        If Not rs.EOF Then
            ' Appending "" turns DBNull into "". A stored text that is not a date leaves the Today
            ' default in place instead of throwing in CDate.
            If IsDate(rs.Fields("toplantitarihi").Value & "") Then TxtTarih.Value = CDate(rs.Fields("toplantitarihi").Value & "")
            TxtSaat.Text = rs.Fields("toplantisaati").Value & ""
            TxtYer.Text = rs.Fields("toplantiyeri").Value & ""
            TxtBaskan.Text = rs.Fields("toplantibaskani").Value & ""
        End If
        ' No move has happened since the header was read, so the loop still starts at the first
        ' row and its decision is included.
        Do While Not rs.EOF
            ' A meeting saved without decisions keeps one row with empty decision columns.
            If (rs.Fields("kararno").Value & "") & (rs.Fields("karar").Value & "") & (rs.Fields("açıklama").Value & "") <> "" Then
                GridKarar.Rows.Add(rs.Fields("kararno").Value & "", rs.Fields("karar").Value & "", rs.Fields("açıklama").Value & "")
            End If
            rs.MoveNext()
        Loop
        rs.Close()

        rs = New ADODB.Recordset
        rs.Open(SorguKomutu("Select * from gündemmaddeleri where sıra=?", GündemAnahtarı()), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not rs.EOF
            GridGündem.Rows.Add(rs.Fields("madde").Value & "")
            rs.MoveNext()
        Loop
        rs.Close()

        ' The penalty counts belong to the Sene Sonu meeting only.
        GroupBox4.Visible = (Ad = "Sene Sonu")
        If Ad = "Sene Sonu" Then
            rs = New ADODB.Recordset
            rs.Open(SorguKomutu("Select * from ödülcezasayilari where ögretimyılı=? and toplantiadi=?", ÖgretimYılı, Ad), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Do While Not rs.EOF
                GridSayilar.Rows.Add(rs.Fields("ödülcezaadi").Value & "", rs.Fields("dönem1").Value & "", rs.Fields("dönem2").Value & "", rs.Fields("toplam").Value & "")
                rs.MoveNext()
            Loop
            rs.Close()
            ' Counts are computed from olayÖgrenciler only when none were saved. Once Kaydet has
            ' stored them, the saved figures are shown until BtnSay recounts.
            If GridSayilar.Rows.Count = 0 Then CezaSay()
        End If
        rs = Nothing
    End Sub

    ''' <summary>
    ''' Counts the decided penalties of the school year (rows with kararno, karartarihi and
    ''' verilenceza, as Frm08CezaTabligati lists them) by term. The term comes from the month of
    ''' karartarihi: February to August is the 2nd term, September to January the 1st; a date that
    ''' can't be read counts in the 1st term.
    ''' </summary>
    Sub CezaSay()
        ' Clearing first makes a recount replace the grid instead of adding to it.
        GridSayilar.Rows.Clear()
        Dim rsSay As New ADODB.Recordset
        ' Rows where any of the three columns is NULL are also left out, since NULL <> '' is not
        ' true in SQL.
        rsSay.Open(SorguKomutu("Select * from olayÖgrenciler where ögretimyılı=? and kararno<>'' and karartarihi<>'' and verilenceza<>''", ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Do While Not rsSay.EOF
            Dim Ceza As String = rsSay.Fields("verilenceza").Value & ""
            Dim Tarih As String = rsSay.Fields("karartarihi").Value & ""
            Dim Dönem As Integer = 1
            ' The month picks the term. Months 2 to 8 give term 2, while months 9 to 12 and 1 give
            ' term 1. CDate reads the text in the current culture.
            If IsDate(Tarih) AndAlso CDate(Tarih).Month >= 2 AndAlso CDate(Tarih).Month <= 8 Then Dönem = 2
            Dim j As Integer = 0
            ' A linear search by penalty text. The grid ends up with one row per distinct
            ' verilenceza, in the order each first appears.
            Do While j < GridSayilar.Rows.Count AndAlso GridSayilar.Rows(j).Cells(0).Value <> Ceza
                j += 1
            Loop
            ' When j reached the count, the penalty was not found. The new row is appended at
            ' index j, so the two lines below update it.
            If j = GridSayilar.Rows.Count Then GridSayilar.Rows.Add(Ceza, 0, 0, 0)
            ' The column index equals the term number. For example, one term-1 and two term-2
            ' decisions of the same penalty give the row (penalty, 1, 2, 3).
            GridSayilar.Rows(j).Cells(Dönem).Value += 1
            GridSayilar.Rows(j).Cells(3).Value += 1
            rsSay.MoveNext()
        Loop
        rsSay.Close()
    End Sub

    Private Sub BtnSay_Click(sender As Object, e As EventArgs) Handles BtnSay.Click
        ' The recount replaces even saved figures on screen. They reach ödülcezasayilari only when
        ' Kaydet runs.
        CezaSay()
    End Sub

    ' The meeting's columns shared by toplantitutanak and ödülcezasayilari.
    Private Sub ToplantıAlanları(xRs As ADODB.Recordset)
        xRs.Fields("ögretimyılı").Value = ÖgretimYılı
        xRs.Fields("toplantiadi").Value = CBoxToplanti.Text
        ' The date is stored as short-date text in the current culture. ToplantıYükle reads it
        ' back with IsDate and CDate in the same culture.
        xRs.Fields("toplantitarihi").Value = TxtTarih.Value.ToShortDateString
        xRs.Fields("toplantisaati").Value = TxtSaat.Text
        xRs.Fields("toplantiyeri").Value = TxtYer.Text
        xRs.Fields("toplantibaskani").Value = TxtBaskan.Text
    End Sub

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        Kaydet()
    End Sub

    ''' <summary>
    ''' The meeting's rows in the three tables are deleted and written again from the screen.
    ''' </summary>
    Sub Kaydet()
        Dim Ad As String = CBoxToplanti.Text
        Dim rsSil As New ADODB.Recordset
        ' Opening a delete statement only runs it. Rows are removed first, so a meeting whose
        ' grids were emptied is saved as just a header row.
        rsSil.Open(SorguKomutu("delete from toplantitutanak where ögretimyılı=? and toplantiadi=?", ÖgretimYılı, Ad), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rsSil = New ADODB.Recordset
        rsSil.Open(SorguKomutu("delete from gündemmaddeleri where sıra=?", GündemAnahtarı()), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        rsSil = New ADODB.Recordset
        ' This runs for Sene Başı too. Since nothing is written back for that meeting below, any
        ' count rows stored under it are removed.
        rsSil.Open(SorguKomutu("delete from ödülcezasayilari where ögretimyılı=? and toplantiadi=?", ÖgretimYılı, Ad), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        rs = New ADODB.Recordset
        ' After the delete this select returns no rows. It is opened only so AddNew can insert
        ' into toplantitutanak.
        rs.Open(SorguKomutu("Select * from toplantitutanak where ögretimyılı=? and toplantiadi=?", ÖgretimYılı, Ad), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        Dim Yazılan As Integer = 0
        ' Only the grid's placeholder new row is skipped. A fully empty decision row is still
        ' written, and ToplantıYükle hides it again when loading.
        For Each satır As DataGridViewRow In GridKarar.Rows
            If Not satır.IsNewRow Then
                rs.AddNew()
                ToplantıAlanları(rs)
                rs.Fields("kararno").Value = satır.Cells(0).Value & ""
                rs.Fields("karar").Value = satır.Cells(1).Value & ""
                rs.Fields("açıklama").Value = satır.Cells(2).Value & ""
                rs.Update()
                Yazılan += 1
            End If
        Next
        ' Without decisions one row still keeps the meeting's date, time, place and chair.
        If Yazılan = 0 Then
            rs.AddNew()
            ToplantıAlanları(rs)
            rs.Update()
        End If
        rs.Close()

        rs = New ADODB.Recordset
        rs.Open(SorguKomutu("Select * from gündemmaddeleri where sıra=?", GündemAnahtarı()), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        For Each satır As DataGridViewRow In GridGündem.Rows
            ' Blank agenda lines are not stored, and TutanakYaz skips them too, so the numbering
            ' on paper matches what is kept.
            If Not satır.IsNewRow AndAlso satır.Cells(0).Value & "" <> "" Then
                rs.AddNew()
                ' sıra receives the meeting key, not a position. ToplantıYükle relies on this to
                ' find the items again.
                rs.Fields("sıra").Value = GündemAnahtarı()
                rs.Fields("madde").Value = satır.Cells(0).Value & ""
                rs.Update()
            End If
        Next
        rs.Close()

        If Ad = "Sene Sonu" Then
            rs = New ADODB.Recordset
            rs.Open(SorguKomutu("Select * from ödülcezasayilari where ögretimyılı=? and toplantiadi=?", ÖgretimYılı, Ad), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            For Each satır As DataGridViewRow In GridSayilar.Rows
                rs.AddNew()
                ToplantıAlanları(rs)
                ' Every count row is marked CEZA. ToplantıYükle does not filter on this column,
                ' only on year and meeting.
                rs.Fields("ödülceza").Value = "CEZA"
                rs.Fields("ödülcezaadi").Value = satır.Cells(0).Value & ""
                ' The counts are written as text, for example "2". CezaSay's arithmetic applies
                ' only to counts it has just made, not to these stored values.
                rs.Fields("dönem1").Value = satır.Cells(1).Value & ""
                rs.Fields("dönem2").Value = satır.Cells(2).Value & ""
                rs.Fields("toplam").Value = satır.Cells(3).Value & ""
                rs.Update()
            Next
            rs.Close()
        End If
        rs = Nothing
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        ' When DemoBoolean is False, the about form opens and no minutes are produced.
        If DemoBoolean = False Then
            Dim Frm17Hakkinda As New Frm17Hakkinda
            Frm17Hakkinda.ShowDialog()
            Exit Sub
        End If
        TutanakYaz()
    End Sub

    ' Adds a cell to the table, with a border when xÇerçeve is set.
    Private Sub Hücre(xTablo As PdfPTable, xMetin As String, xFont As Font, xHiza As Integer, Optional xYükseklik As Single = 0, Optional xÇerçeve As Single = 0)
        Dim cell As New PdfPCell(New Phrase(xMetin, xFont))
        cell.HorizontalAlignment = xHiza
        cell.VerticalAlignment = Element.ALIGN_MIDDLE
        ' With the default of 0 the cell has no border. A height of 0 sets no minimum, so the cell
        ' grows with its text.
        cell.BorderWidth = xÇerçeve
        cell.MinimumHeight = xYükseklik
        xTablo.AddCell(cell)
    End Sub

    Private Function Tablo(xSütun As Integer, xGenişlik As Single) As PdfPTable
        Tablo = New PdfPTable(xSütun)
        Tablo.TotalWidth = xGenişlik
        ' LockedWidth makes TotalWidth count as an absolute width in points instead of the table's
        ' default percentage of the page.
        Tablo.LockedWidth = True
        Tablo.SpacingBefore = 10
    End Function

    ''' <summary>
    ''' Writes the minutes of the meeting on the screen into one PDF beside the program, the board
    ''' signing, and opens it.
    ''' </summary>
    Sub TutanakYaz()
        Me.Cursor = Cursors.WaitCursor
        Dim DosyaAdi As String = YeniBelgeYolu("kurul-tutanagi")

        Dim doc As New Document(PageSize.A4, 50, 50, 50, 50)
        ' iTextSharp closes this FileStream when doc.Close runs, so the stream needs no separate
        ' variable.
        PdfWriter.GetInstance(doc, New FileStream(DosyaAdi, FileMode.Create))
        ' An embedded TrueType font with IDENTITY_H encoding is needed for Turkish letters such as
        ' İ, ş and ğ, which the built-in PDF fonts do not cover.
        Dim bf As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim font12b As New Font(bf, 12, iTextSharp.text.Font.BOLD)
        Dim font10b As New Font(bf, 10, iTextSharp.text.Font.BOLD)
        Dim font10n As New Font(bf, 10, iTextSharp.text.Font.NORMAL)
        Dim font8n As New Font(bf, 8, iTextSharp.text.Font.NORMAL)
        ' The document must be opened before any Add, and the page margins are fixed by then.
        doc.Open()
        ' For A4 the width is 595 minus 50 minus 50, which is 495 points. Every table below uses
        ' this width.
        Dim Genişlik As Single = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin

        Dim t As PdfPTable = Tablo(1, Genişlik)
        Hücre(t, Antet & vbNewLine & OkulAdı, font10b, Element.ALIGN_CENTER, 45)
        Hücre(t, KurulAdı & " Kurulu " & CBoxToplanti.Text & " Toplantı Tutanağı", font12b, Element.ALIGN_CENTER, 25)
        Hücre(t, ÖgretimYılı & " Eğitim Öğretim Yılı", font10n, Element.ALIGN_CENTER, 20)
        doc.Add(t)

        t = Tablo(2, Genişlik)
        ' The widths are relative. A 1:3 split of 495 points gives 123.75 for the labels and
        ' 371.25 for the values.
        t.SetWidths(New Single() {1, 3})
        Hücre(t, "Toplantı Tarihi", font10b, Element.ALIGN_LEFT) : Hücre(t, ": " & TxtTarih.Value.ToShortDateString, font10n, Element.ALIGN_LEFT)
        Hücre(t, "Toplantı Saati", font10b, Element.ALIGN_LEFT) : Hücre(t, ": " & TxtSaat.Text, font10n, Element.ALIGN_LEFT)
        Hücre(t, "Toplantı Yeri", font10b, Element.ALIGN_LEFT) : Hücre(t, ": " & TxtYer.Text, font10n, Element.ALIGN_LEFT)
        Hücre(t, "Toplantı Başkanı", font10b, Element.ALIGN_LEFT) : Hücre(t, ": " & TxtBaskan.Text, font10n, Element.ALIGN_LEFT)
        doc.Add(t)

        t = Tablo(1, Genişlik)
        Hücre(t, "GÜNDEM", font10b, Element.ALIGN_LEFT, 20)
        ' Only non-blank items are numbered, so the list reads 1, 2, 3 without gaps even when the
        ' grid has empty lines.
        Dim Sıra As Integer = 0
        For Each satır As DataGridViewRow In GridGündem.Rows
            If Not satır.IsNewRow AndAlso satır.Cells(0).Value & "" <> "" Then
                Sıra += 1
                Hücre(t, Sıra & ". " & satır.Cells(0).Value, font10n, Element.ALIGN_LEFT)
            End If
        Next
        doc.Add(t)

        t = Tablo(1, Genişlik)
        Hücre(t, "KARARLAR", font10b, Element.ALIGN_LEFT, 20)
        For Each satır As DataGridViewRow In GridKarar.Rows
            If Not satır.IsNewRow Then
                Dim Metin As String = "Karar " & satır.Cells(0).Value & ": " & satır.Cells(1).Value
                ' The explanation gets its own line only when it is non-empty, so a decision
                ' without one stays on a single line.
                If satır.Cells(2).Value & "" <> "" Then Metin = Metin & vbNewLine & satır.Cells(2).Value
                Hücre(t, Metin, font10n, Element.ALIGN_LEFT)
            End If
        Next
        doc.Add(t)

        ' This uses the same condition that shows GroupBox4, so the counts table is printed only
        ' for the meeting whose counts are on screen.
        If CBoxToplanti.Text = "Sene Sonu" Then
            t = Tablo(4, Genişlik)
            ' A 3:1:1:1 split of 495 points gives 247.5 for the penalty name and 82.5 for each
            ' count column.
            t.SetWidths(New Single() {3, 1, 1, 1})
            Hücre(t, "Ceza", font10b, Element.ALIGN_LEFT, 18, 0.5) : Hücre(t, "1. Dönem", font10b, Element.ALIGN_CENTER, 18, 0.5)
            Hücre(t, "2. Dönem", font10b, Element.ALIGN_CENTER, 18, 0.5) : Hücre(t, "Toplam", font10b, Element.ALIGN_CENTER, 18, 0.5)
            For Each satır As DataGridViewRow In GridSayilar.Rows
                Hücre(t, satır.Cells(0).Value & "", font10n, Element.ALIGN_LEFT, 18, 0.5)
                ' Columns 1 to 3 hold term 1, term 2 and the total, in the order of the header
                ' cells above.
                For s As Integer = 1 To 3
                    Hücre(t, satır.Cells(s).Value & "", font10n, Element.ALIGN_CENTER, 18, 0.5)
                Next
            Next
            doc.Add(t)
        End If

        ' The board signs: chair and four members in one row.
        t = Tablo(5, Genişlik)
        ' The extra space above the signatures is 40 points instead of the 10 set by Tablo.
        t.SpacingBefore = 40
        ' KeepTogether moves the whole signature row to the next page rather than splitting it.
        t.KeepTogether = True
        ' The 55-point minimum height leaves room to sign above the name, role and title.
        Hücre(t, KurulBaşkanı & vbNewLine & KurulAdı & " Kurulu Başkanı" & vbNewLine & KurulBaşkanıünvan, font8n, Element.ALIGN_CENTER, 55)
        Hücre(t, Üye1 & vbNewLine & "Üye" & vbNewLine & Üye1ünvan, font8n, Element.ALIGN_CENTER, 55)
        Hücre(t, Üye2 & vbNewLine & "Üye" & vbNewLine & Üye2ünvan, font8n, Element.ALIGN_CENTER, 55)
        Hücre(t, Üye3 & vbNewLine & "Üye" & vbNewLine & Üye3ünvan, font8n, Element.ALIGN_CENTER, 55)
        Hücre(t, Üye4 & vbNewLine & "Üye" & vbNewLine & Üye4ünvan, font8n, Element.ALIGN_CENTER, 55)
        doc.Add(t)

        ' Close finishes and writes the PDF. It must come before BelgeAç, or an incomplete file
        ' would be opened.
        doc.Close()
        BelgeAç(DosyaAdi)
        Me.Cursor = Cursors.Default
    End Sub
End Class
