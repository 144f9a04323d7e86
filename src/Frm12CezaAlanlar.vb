' Builds a printable list of students who received penalties in the current teaching year
' (ÖgretimYılı), selected either by class or by penalty type. On load, two checkbox grids are
' filled with the distinct class names and penalty names found in olayÖgrenciler. Ticking rows,
' one at a time or through the Tümü boxes, enables the matching print button. A print click first
' reloads GridCezaAlanÖgrenciler with every matching record, then Yazdir turns that grid into an
' A4 PDF with a header block, an eight-column table and a signature block. Each query method opens
' and releases the shared recordset rs on conn itself, so these methods run one after another and
' never overlap.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Public Class Frm12CezaAlanlar
    ''' <summary>
    ''' Both grids are filled before the two SeçimKontrol calls run, so the print buttons are judged
    ''' on the loaded rows. On a fresh load no row is ticked, so both buttons start disabled.
    ''' </summary>
    Private Sub Frm12CezaAlanlar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        SınıfAl()
        CezaAl()
        SeçimKontrolsınıf()
        SeçimKontrolCeza()
    End Sub
    ''' <summary>
    ''' Collects the distinct sınıf values of the current year into Gridsınıflar. Column 0 holds the
    ''' row number, column 1 holds the tick box (initially False) and column 2 holds the class name.
    ''' </summary>
    Sub SınıfAl()
        Dim KYT As String
        ' Single quotes in the year are doubled so the value stays inside the SQL string literal;
        ' for example, a value A'B becomes A''B.
        KYT = "Select * from olayÖgrenciler where ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"

        rs = New ADODB.Recordset
        rs.Open(KYT, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' With both EOF and BOF set, the query returned no rows. In that case the grid is not
        ' cleared and keeps whatever rows it already had.
        If rs.EOF And rs.BOF Then
        Else
            With Gridsınıflar
                .Rows.Clear()
                Do While rs.EOF = False
                    ' Duplicates are removed by a linear scan of the rows already added. On a
                    ' match, GoTo 1 skips the add but still reaches MoveNext, so the loop keeps
                    ' advancing.
                    For i As Integer = 0 To .Rows.Count - 1
                        If .Rows(i).Cells(2).Value = rs.Fields("sınıf").Value & "" Then GoTo 1
                    Next
                    ' buyuk is the 1-based number of the row about to be added, so buyuk - 1 is
                    ' that new row's index. The number written here is temporary because it is
                    ' rewritten after sorting.
                    Dim buyuk As Integer = .Rows.Count + 1
                    .Rows.Add(New String() {buyuk.ToString})
                    .Rows.Item(buyuk - 1).Cells(1).Value = False
                    .Rows.Item(buyuk - 1).Cells(2).Value = rs.Fields("sınıf").Value & ""
1:
                    rs.MoveNext()
                Loop
                ' Sorting reorders the rows, so column 0 is renumbered afterwards to run 1, 2, 3
                ' in display order. Values are compared as strings, so "10-B" sorts before "9-A".
                .Sort(.Columns.Item(2), System.ComponentModel.ListSortDirection.Ascending)
                For i As Integer = 0 To .Rows.Count - 1
                    .Rows(i).Cells(0).Value = i + 1
                Next
            End With
        End If
        ' rs is shared with the other query methods; closing it and setting it to Nothing here
        ' leaves it free for the next method that opens it.
        rs.Close()
        rs = Nothing
    End Sub
    ''' <summary>
    ''' Works the same way as SınıfAl, but builds the distinct list from the verilenceza column into
    ''' GridCezalar.
    ''' </summary>
    Sub CezaAl()

        Dim KYT As String
        KYT = "Select * from olayÖgrenciler where ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"

        rs = New ADODB.Recordset
        rs.Open(KYT, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        If rs.EOF And rs.BOF Then
        Else
            With GridCezalar
                .Rows.Clear()
                Do While rs.EOF = False
                    For i As Integer = 0 To .Rows.Count - 1
                        If .Rows(i).Cells(2).Value = rs.Fields("verilenceza").Value & "" Then GoTo 1
                    Next
                    Dim buyuk As Integer = .Rows.Count + 1
                    .Rows.Add(New String() {buyuk.ToString})
                    .Rows.Item(buyuk - 1).Cells(1).Value = False
                    .Rows.Item(buyuk - 1).Cells(2).Value = rs.Fields("verilenceza").Value & ""
1:
                    rs.MoveNext()
                Loop
                .Sort(.Columns.Item(2), System.ComponentModel.ListSortDirection.Ascending)
                For i As Integer = 0 To .Rows.Count - 1
                    .Rows(i).Cells(0).Value = i + 1
                Next
            End With
        End If
        rs.Close()
        rs = Nothing
    End Sub

    Private Sub Gridsınıflar_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Gridsınıflar.CellContentClick
    End Sub

    ''' <summary>
    ''' Toggles the tick box in column 1 by hand on any click of that column. Clicks on the header
    ''' row have a RowIndex below zero and are ignored.
    ''' </summary>
    Private Sub Gridsınıflar_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Gridsınıflar.CellClick
        With Gridsınıflar
            If e.RowIndex < 0 Then Exit Sub

            If e.ColumnIndex = 1 Then
                .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                ' Convert.ToBoolean turns an empty cell (Nothing) into False, so the first click
                ' on an unset box sets it to True.
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)

                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then
                End If
            End If
        End With
        ' The button state is re-evaluated after every cell click, including clicks outside column
        ' 1.
        SeçimKontrolsınıf()
    End Sub

    ''' <summary>
    ''' Counts the ticked rows in Gridsınıflar and enables BtnYaz1 only when at least one is ticked.
    ''' An empty grid leaves the button disabled.
    ''' </summary>
    Sub SeçimKontrolsınıf()
        Dim sayac As Integer = 0
        BtnYaz1.Enabled = False
        With Gridsınıflar
            For i As Integer = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then sayac += 1
            Next
        End With
        If sayac > 0 Then BtnYaz1.Enabled = True
    End Sub

    ''' <summary>
    ''' Sets every tick box to the state of CboxTümü1, then re-evaluates BtnYaz1. With an empty
    ''' grid, the button stays disabled even when the box is checked.
    ''' </summary>
    Private Sub CboxTümü1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboxTümü1.CheckedChanged
        With Gridsınıflar

            If CboxTümü1.Checked = True Then
                For i As Integer = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = True
                Next

            Else
                For i As Integer = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = False
                Next

            End If
        End With
        SeçimKontrolsınıf()
    End Sub

    Private Sub GridCezalar_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridCezalar.CellContentClick

    End Sub

    ''' <summary>
    ''' Mirrors Gridsınıflar_CellClick for the penalty grid, toggling column 1 and then updating
    ''' BtnYaz2.
    ''' </summary>
    Private Sub GridCezalar_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridCezalar.CellClick
        With GridCezalar
            If e.RowIndex < 0 Then Exit Sub

            If e.ColumnIndex = 1 Then
                .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)

                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then
                End If
            End If
        End With
        SeçimKontrolCeza()
    End Sub
    ''' <summary>
    ''' Enables BtnYaz2 only when at least one penalty row is ticked.
    ''' </summary>
    Sub SeçimKontrolCeza()
        Dim sayac As Integer = 0
        BtnYaz2.Enabled = False
        With GridCezalar
            For i As Integer = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then sayac += 1
            Next
        End With
        If sayac > 0 Then BtnYaz2.Enabled = True
    End Sub

    ''' <summary>
    ''' Applies CboxTümü2's state to every penalty row, then updates BtnYaz2.
    ''' </summary>
    Private Sub CboxTümü2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CboxTümü2.CheckedChanged
        With GridCezalar

            If CboxTümü2.Checked = True Then
                For i As Integer = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = True
                Next

            Else
                For i As Integer = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = False
                Next

            End If
        End With
        SeçimKontrolCeza()
    End Sub

    ''' <summary>
    ''' When DemoBoolean is False, only the Frm17Hakkinda dialog is shown and no report is made.
    ''' </summary>
    Private Sub BtnYaz1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnYaz1.Click
        If DemoBoolean = False Then
            Dim f As New Frm17Hakkinda
            f.ShowDialog()
        Else
            ' The result grid must be filled first, because Yazdir reads its rows directly.
            SınıfÖgrenciAl()
            Call Yazdir("SINIF CEZA ALAN ÖĞRENCİLER RAPORU")
        End If

    End Sub

    ''' <summary>
    ''' Clears GridCezaAlanÖgrenciler, then runs one query per ticked class and appends every
    ''' matching record. The eight grid columns follow the order of the eight PDF columns Yazdir
    ''' writes.
    ''' </summary>
    Sub SınıfÖgrenciAl()
        Dim str As String = ""
        With Gridsınıflar
            GridCezaAlanÖgrenciler.Rows.Clear()
            For i As Integer = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    Dim sinifAdı As String = .Rows(i).Cells(2).Value

                    str = "Select * from olayÖgrenciler where ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "' and sınıf='" & Replace(sinifAdı, "'", "''") & "'"

                    rs = New ADODB.Recordset
                    rs.Open(str, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                    If rs.EOF And rs.BOF Then
                    Else
                        Do While rs.EOF = False
                            ' Row numbers continue across classes. If the first ticked class adds
                            ' 3 rows, the next class's first row gets number 4.
                            Dim buyuk As Integer = GridCezaAlanÖgrenciler.Rows.Count + 1
                            GridCezaAlanÖgrenciler.Rows.Add(New String() {buyuk.ToString})
                            GridCezaAlanÖgrenciler.Rows.Item(buyuk - 1).Cells(1).Value = rs.Fields("sınıf").Value & ""
                            GridCezaAlanÖgrenciler.Rows.Item(buyuk - 1).Cells(2).Value = rs.Fields("okulno").Value & ""
                            GridCezaAlanÖgrenciler.Rows.Item(buyuk - 1).Cells(3).Value = rs.Fields("adsoyad").Value & ""
                            ' The penalty and its day count are joined with a line break, so they
                            ' print on two lines within one PDF cell; column 7 does the same for
                            ' decision date and number.
                            GridCezaAlanÖgrenciler.Rows.Item(buyuk - 1).Cells(4).Value = rs.Fields("verilenceza").Value & vbNewLine & rs.Fields("cezagünsayısı").Value & ""
                            GridCezaAlanÖgrenciler.Rows.Item(buyuk - 1).Cells(5).Value = rs.Fields("yönmaddesi").Value & " - " & rs.Fields("yönaçıklama").Value & ""
                            GridCezaAlanÖgrenciler.Rows.Item(buyuk - 1).Cells(6).Value = rs.Fields("cezauygulamatarihi").Value & ""
                            GridCezaAlanÖgrenciler.Rows.Item(buyuk - 1).Cells(7).Value = rs.Fields("karartarihi").Value & vbNewLine & rs.Fields("kararno").Value & ""
                            rs.MoveNext()
                        Loop
                    End If
                    rs.Close()
                    rs = Nothing

                End If
            Next
        End With
    End Sub

    ''' <summary>
    ''' Writes GridCezaAlanÖgrenciler to a PDF titled baslik, saved in the application folder, and
    ''' then opens it. The grid must already be filled, and the report uses fixed A4 page geometry.
    ''' </summary>
    Sub Yazdir(ByVal baslik As String)
        Me.Cursor = Cursors.WaitCursor


        Dim sayı As Integer = 0
        Dim dosya As String = "sınıfcezaalanögrencilistesi"
10:
        Dim yol As String

        Dim tasarımSatırsayısı As Integer
        ' The first attempt is sınıfcezaalanögrencilistesi0.pdf. If that file cannot be removed,
        ' the name becomes ...1.pdf, and so on.
        yol = Application.StartupPath & "\" & dosya & sayı & ".pdf"
        Try
            Dim Fvarmı As Boolean
            Fvarmı = File.Exists(yol)
            ' An existing file is deleted after calling Kill on what AçıkBelge returns for the
            ' path. Any exception here moves on to the next numbered name through GoTo 10 instead
            ' of overwriting.
            If Fvarmı = True Then AçıkBelge(yol).Kill() : File.Delete(yol)
        Catch ex As Exception
            sayı += 1
            GoTo 10
        End Try
        tasarımSatırsayısı = 6
        ' A4 is 595 points wide; with left and right margins of 30 and 20, every full-width table
        ' below is 545 points wide.
        Dim document As New Document(PageSize.A4, 30, 20, 20, 20)
        Dim pdfdördüncüsayfaWriter As PdfWriter = PdfWriter.GetInstance(document, New FileStream(yol.ToString, FileMode.Create))

        Dim bf As BaseFont
        ' IDENTITY_H encoding with embedding set to True lets characters such as ğ, ş and İ in the
        ' captions and data render from the tahoma.ttf file in FontKlasörü.
        bf = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, True)

        Dim katalogfont16Kalın As New Font(bf, 16, iTextSharp.text.Font.BOLD)
        Dim katalogfont12Kalın As New Font(bf, 12, iTextSharp.text.Font.BOLD)
        Dim katalogfont8Kalın As New Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim katalogfont7Kalın As New Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim katalogfont8Normal As New Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim katalogfont7Normal As New Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim katalogfont7İtalik As New Font(bf, 7, iTextSharp.text.Font.ITALIC)
        Dim katalogfont6Normal As New Font(bf, 6, iTextSharp.text.Font.NORMAL)

        If Not document.IsOpen Then
            document.Open()
        End If


        ' KurumBilgiAl runs before OkulAdı, ÖgretimYılı, KurulBaşkanı, Üye1 to Üye4 and Müdüradı
        ' are read below.
        Call KurumBilgiAl()
        Dim ufakhücre As Integer = 30

        Dim tablo As PdfPTable
        Dim hücre As PdfPCell
        Dim Baslık As String

        '1 satırda 3 sütun
        With GridCezaAlanÖgrenciler
            Dim yaz As String = ""
            ' The header is three columns at 1:6:6, giving about 42, 252 and 252 points of the
            ' 545. Five cells fill its six slots because the title cell spans two rows.
            Dim tabloküçük As New PdfPTable(3)
            tabloküçük.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
            tabloküçük.LockedWidth = True
            Dim withs() As Single = New Single() {1.0F, 6.0F, 6.0F}
            tabloküçük.SetWidths(withs)
            Baslık = "Okul Adı: "
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont7Normal))
            hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
            hücre.BorderWidth = 0.3F
            hücre.MinimumHeight = 22
            tabloküçük.AddCell(hücre)
            Baslık = OkulAdı
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont8Kalın))
            hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
            hücre.BorderWidth = 0.3F
            hücre.MinimumHeight = 22
            tabloküçük.AddCell(hücre)
            Baslık = baslik
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont12Kalın))
            hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            hücre.BorderWidth = 0.3F
            hücre.MinimumHeight = 22
            ' Rowspan 2 makes the title occupy the third column of both rows, beside the school
            ' name row and the teaching year row.
            hücre.Rowspan = 2
            tabloküçük.AddCell(hücre)
            Baslık = "Öğretim yılı: "
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont7Normal))
            hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
            hücre.BorderWidth = 0.3F
            hücre.MinimumHeight = 22
            tabloküçük.AddCell(hücre)
            Baslık = ÖgretimYılı
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont8Kalın))
            hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
            hücre.BorderWidth = 0.3F
            hücre.MinimumHeight = 22
            tabloküçük.AddCell(hücre)
            document.Add(tabloküçük)

            '8 kolonlu tablo kısmı
            tablo = New PdfPTable(8)
            tablo.SpacingAfter = 2.0F
            tablo.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
            tablo.SpacingBefore = 2.0F
            tablo.LockedWidth = True
            ' The relative widths sum to 21, so SIRA gets 545/21, about 26 points, and the article
            ' column gets 6/21, about 156 points.
            Dim columnsWidths() As Single = New Single() {1.0F, 2.0F, 2.0F, 3.0F, 3.0F, 6.0F, 2.0F, 2.0F}
            tablo.SetWidths(columnsWidths)

            Baslık = "SIRA"
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont7Kalın))
            hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            hücre.BorderWidth = 0.3F
            hücre.MinimumHeight = ufakhücre
            tablo.AddCell(hücre)

            Baslık = "SINIF"
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont7Kalın))
            hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            hücre.BorderWidth = 0.3F
            hücre.MinimumHeight = ufakhücre
            tablo.AddCell(hücre)

            Baslık = "OKUL NO"
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont7Kalın))
            hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            hücre.BorderWidth = 0.3F
            hücre.MinimumHeight = ufakhücre
            tablo.AddCell(hücre)


            Baslık = "ADI SOYADI"
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont7Kalın))
            hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            hücre.BorderWidth = 0.3F
            hücre.MinimumHeight = ufakhücre
            tablo.AddCell(hücre)

            Baslık = "ALDIĞI CEZA"
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont7Kalın))
            hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            hücre.BorderWidth = 0.3F
            hücre.MinimumHeight = ufakhücre
            tablo.AddCell(hücre)

            Baslık = "YÖNETMELİK MADDESİ"
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont7Kalın))
            hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            hücre.BorderWidth = 0.3F
            hücre.MinimumHeight = ufakhücre
            tablo.AddCell(hücre)

            Baslık = "CEZANIN UYGULANDIĞI TARİH"
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont7Kalın))
            hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            hücre.BorderWidth = 0.3F
            hücre.MinimumHeight = ufakhücre
            tablo.AddCell(hücre)

            Baslık = "KARAR TARİHİ - NO"
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont7Kalın))
            hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            hücre.BorderWidth = 0.3F
            hücre.MinimumHeight = ufakhücre
            tablo.AddCell(hücre)


            document.Add(tablo)

            ' Each grid row becomes its own table with the same widths as the header table, so the
            ' columns line up and rows can break across pages one by one.
            For i As Integer = 0 To .Rows.Count - 1
                Dim tablogövde As PdfPTable = New PdfPTable(8)
                tablogövde.TotalWidth = document.PageSize.Width - document.LeftMargin - document.RightMargin
                tablogövde.LockedWidth = True
                Dim columnsWidths2() As Single = New Single() {1.0F, 2.0F, 2.0F, 3.0F, 3.0F, 6.0F, 2.0F, 2.0F}
                tablogövde.SetWidths(columnsWidths2)
                ' The loop runs over every grid column, so the grid needs exactly eight columns
                ' for each pass to fill one full PDF row.
                For j As Integer = 0 To .ColumnCount - 1
                    Baslık = .Rows(i).Cells(j).Value
                    hücre = New PdfPCell(New Phrase(Baslık, katalogfont6Normal))
                    hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    hücre.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    hücre.BorderWidth = 0.3F
                    hücre.MinimumHeight = 22
                    tablogövde.AddCell(hücre)
                Next
                document.Add(tablogövde)
            Next
            ' The signature table is 100 points narrower than the body, 545 - 100 = 445, which
            ' gives five equal columns of 89 points for the board chairman and four members.
            Dim tablüfak1 As New PdfPTable(5)
            tablüfak1.SpacingAfter = 2.0F
            tablüfak1.TotalWidth = document.PageSize.Width - document.LeftMargin - 50 - document.RightMargin - 50
            tablüfak1.SpacingBefore = 22.0F
            tablüfak1.LockedWidth = True
            Dim Sutungeniş() As Single = New Single() {1.0F, 1.0F, 1.0F, 1.0F, 1.0F}
            tablüfak1.SetWidths(Sutungeniş)

            Baslık = KurulBaşkanı & vbNewLine & KurulAdı & " Kurulu Başkanı"
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont7Normal))
            hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            hücre.BorderWidth = 0
            tablüfak1.AddCell(hücre)
            Baslık = Üye1 & vbNewLine & "Üye"
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont7Normal))
            hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            hücre.BorderWidth = 0
            tablüfak1.AddCell(hücre)
            Baslık = Üye2 & vbNewLine & "Üye"
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont7Normal))
            hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            hücre.BorderWidth = 0
            tablüfak1.AddCell(hücre)
            Baslık = Üye3 & vbNewLine & "Üye"
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont7Normal))
            hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            hücre.BorderWidth = 0
            tablüfak1.AddCell(hücre)
            Baslık = Üye4 & vbNewLine & "Üye"
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont7Normal))
            hücre.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            hücre.BorderWidth = 0
            tablüfak1.AddCell(hücre)
            ' Colspan 5 gives the principal's block a full row of its own. Bottom alignment with a
            ' minimum height of 44 leaves blank space above the date line.
            Baslık = "....../....../20......" & vbNewLine & vbNewLine & Müdüradı & vbNewLine & "Okul Müdürü"
            hücre = New PdfPCell(New Phrase(Baslık, katalogfont7Normal))
            hücre.VerticalAlignment = PdfPCell.ALIGN_BOTTOM
            hücre.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            hücre.BorderWidth = 0
            hücre.Colspan = 5
            hücre.MinimumHeight = 44
            tablüfak1.AddCell(hücre)

            document.Add(tablüfak1)
        End With


        ' The document is closed before the file is reopened below, so the reader sees a finished
        ' PDF.
        document.Close()


        ' In this branch, the finished PDF is stamped with img.jpg on every page and written to
        ' DİSİPLİNdemorapor.pdf, and that copy is opened instead of the original.
        If DemoBoolean = False Then
            Dim pdfReader As iTextSharp.text.pdf.PdfReader
            pdfReader = Nothing
            Dim stamper As iTextSharp.text.pdf.PdfStamper
            stamper = Nothing
            Dim img As iTextSharp.text.Image
            img = Nothing
            Dim over As iTextSharp.text.pdf.PdfContentByte
            over = Nothing
            Dim rect As Rectangle
            rect = Nothing
            Dim x, y As Single
            Dim pageCount As Integer = 0
            Dim FileNameImage As String = Application.StartupPath & "\img.jpg"
            Dim FileNameDemoFile As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"


            pdfReader = New iTextSharp.text.pdf.PdfReader(yol)
            rect = pdfReader.GetPageSizeWithRotation(1)
            stamper = New iTextSharp.text.pdf.PdfStamper(pdfReader, New FileStream(FileNameDemoFile, FileMode.Create))
            ' Without img.jpg, a warning is shown and the generated report file is deleted.
            If Not File.Exists(FileNameImage) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", vbCritical, "UYARI")
                If File.Exists(yol) = True Then File.Delete(yol)
            Else
                img = Image.GetInstance(FileNameImage)
                ' An oversized image is scaled to fit page 1, then centred. On a 595 × 842 page, a
                ' 300 × 200 image is placed at x = 147.5 and y = 321.
                If img.Width > rect.Width OrElse img.Height > rect.Height Then
                    img.ScaleToFit(rect.Width, rect.Height)
                    x = (rect.Width - img.ScaledWidth) / 2
                    y = (rect.Height - img.ScaledHeight) / 2
                Else
                    x = (rect.Width - img.Width) / 2
                    y = (rect.Height - img.Height) / 2
                End If
                img.SetAbsolutePosition(x, y)
                pageCount = pdfReader.NumberOfPages
                For i As Integer = 1 To pageCount
                    ' The image goes into the under-content layer, so the report text is drawn on
                    ' top of it.
                    over = stamper.GetUnderContent(i)
                    over.AddImage(img)
                Next
                stamper.Close()
                pdfReader.Close()
                ' The unstamped file is removed so only the stamped copy remains.
                If File.Exists(yol) = True Then File.Delete(yol)
                BelgeAç(FileNameDemoFile)
            End If
        Else
            BelgeAç(yol)
        End If
100:
        ' The cursor is set back after either branch, having been set to wait at the start.
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same flow as BtnYaz1_Click, but the result grid is built from the ticked penalty types.
    ''' </summary>
    Private Sub BtnYaz2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnYaz2.Click
        If DemoBoolean = False Then
            Dim f As New Frm17Hakkinda
            f.ShowDialog()
        Else
            CezaÖgrenciAl()
            Call Yazdir("VERİLEN CEZAYA GÖRE ÖĞRENCİ LİSTESİ")
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds GridCezaAlanÖgrenciler from the ticked rows of GridCezalar. Each ticked row runs
    ''' one query filtered by year and verilenceza, and the rows are filled in the same eight-column
    ''' layout as SınıfÖgrenciAl.
    ''' </summary>
    Sub CezaÖgrenciAl()
        Dim str As String

        With GridCezalar
            GridCezaAlanÖgrenciler.Rows.Clear()
            For i As Integer = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    Dim cezaAdı As String = .Rows(i).Cells(2).Value

                    str = "Select * from olayÖgrenciler where ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "' and verilenceza='" & Replace(cezaAdı, "'", "''") & "'"

                    rs = New ADODB.Recordset
                    rs.Open(str, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

                    If rs.EOF And rs.BOF Then
                    Else
                        Do While rs.EOF = False
                            Dim buyuk As Integer = GridCezaAlanÖgrenciler.Rows.Count + 1
                            GridCezaAlanÖgrenciler.Rows.Add(New String() {buyuk.ToString})
                            GridCezaAlanÖgrenciler.Rows.Item(buyuk - 1).Cells(1).Value = rs.Fields("sınıf").Value & ""
                            GridCezaAlanÖgrenciler.Rows.Item(buyuk - 1).Cells(2).Value = rs.Fields("okulno").Value & ""
                            GridCezaAlanÖgrenciler.Rows.Item(buyuk - 1).Cells(3).Value = rs.Fields("adsoyad").Value & ""
                            GridCezaAlanÖgrenciler.Rows.Item(buyuk - 1).Cells(4).Value = rs.Fields("verilenceza").Value & vbNewLine & rs.Fields("cezagünsayısı").Value & ""
                            GridCezaAlanÖgrenciler.Rows.Item(buyuk - 1).Cells(5).Value = rs.Fields("yönmaddesi").Value & " - " & rs.Fields("yönaçıklama").Value & ""
                            GridCezaAlanÖgrenciler.Rows.Item(buyuk - 1).Cells(6).Value = rs.Fields("cezauygulamatarihi").Value & ""
                            GridCezaAlanÖgrenciler.Rows.Item(buyuk - 1).Cells(7).Value = rs.Fields("karartarihi").Value & vbNewLine & rs.Fields("kararno").Value & ""
                            rs.MoveNext()
                        Loop
                    End If
                    rs.Close()
                    rs = Nothing

                End If
            Next
        End With
    End Sub
End Class
