' Builds a discipline statistics window for the current teaching year (ÖgretimYılı) with three
' grid-and-chart pairs: penalty types, incidents and regulation articles, each row carrying a
' student count read from olayÖgrenciler. Each section first fills its grid with labels, then a
' count method runs one COUNT query per row and appends a totals row, and only then does the chart
' method read those counts, so this order must be kept. Printing takes the grid and chart of the
' selected tab and writes a PDF with iTextSharp: a header table, column headings, data rows
' (optionally beside the chart image) and a signature block, then opens the file. Every query runs
' on conn and passes its values through SqlMetni before they are placed in the SQL text.
Imports System.Data.OleDb
Imports PswNET
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports System.IO
Imports ADODB

Public Class Frm11Cezaistatistik

    ''' <summary>
    ''' Sizes the form to 6/7 of the screen width and 5/6 of its height and offsets it by half the
    ''' leftover space, so it sits centred; on a 1920x1080 screen the size becomes about 1646x900 at
    ''' (137, 90). The three sections are then loaded in turn, each filling its own grid and chart.
    ''' </summary>
    Private Sub Frm11Cezaistatistik_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Icon = AnaFrm.Icon

        Dim ScrWidth As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim ScrHeight As Integer = Screen.PrimaryScreen.Bounds.Height
        Me.Size = New Size(ScrWidth - (ScrWidth / 7), ScrHeight - (ScrHeight / 6))
        Me.Location = New Point(ScrWidth / 14, ScrHeight / 12)

        CezaYükle()
        OlayYükle()
        YönetmelikYükle()

    End Sub

    '*********************************C E Z A **********************************************************
    Sub CezaYükle()

        With GridCezalar
            .Rows.Clear()

            ' The seven penalty names are written in the order shown; each Rows.Add with a
            ' one-item array puts the running number in column 0, and sayı - 1 is the index of the
            ' row just added.
            For i As Integer = 1 To 7
                Dim sayı As Integer = .Rows.Count + 1
                Dim dizi() As String = {sayı.ToString}
                .Rows.Add(dizi)

                Select Case i
                    Case 1 : .Rows(sayı - 1).Cells(1).Value = "SÖZLÜ OLARAK UYARMA"
                    Case 2 : .Rows(sayı - 1).Cells(1).Value = "YAZILI OLARAK UYARMA"
                    Case 3 : .Rows(sayı - 1).Cells(1).Value = "TOPLUM HİZMETİ"
                    Case 4 : .Rows(sayı - 1).Cells(1).Value = "KINAMA"
                    Case 5 : .Rows(sayı - 1).Cells(1).Value = "OKULDAN KISA SÜRELİ UZAKLAŞTIRMA"
                    Case 6 : .Rows(sayı - 1).Cells(1).Value = "OKUL DEĞİŞTİRME"
                    Case 7 : .Rows(sayı - 1).Cells(1).Value = "ÖRGÜN EĞİTİM DIŞINA ÇIKARMA"
                End Select

            Next

        End With

        ' Counts must be in column 2 before Grafik1Ciz runs, because the chart converts that
        ' column to Double and would throw on an empty cell.
        CezaÖgrenciSay()
        Grafik1Ciz()

    End Sub


    Sub Grafik1Ciz()

        Grafik1.Series(0).Points.Clear() 'Series(0).Points.Clear kodu grafiğe yeni nesne eklenir eklenmez
        'seriler belirtilerek.Örneğin Series(1).Points.Clear kısmı 2.seriyi temizler.
        With Grafik1.Series(0)
            ' Each point shows its value as a bold Tahoma 11 label with no background or border.
            .IsValueShownAsLabel = True
            .LabelBackColor = System.Drawing.Color.Transparent
            .LabelBorderColor = System.Drawing.Color.Transparent
            .Font = New System.Drawing.Font("Tahoma", 11, FontStyle.Bold)
        End With

        With GridCezalar
            ' Every grid row becomes a point named by column 1 with column 2 as its value,
            ' including the totals row added by CezaÖgrenciSay, which is the last point.
            For i As Integer = 0 To .Rows.Count - 1
                Grafik1.Series(0).Points.AddXY(.Rows(i).Cells(1).Value.ToString, Convert.ToDouble(.Rows(i).Cells(2).Value.ToString))
            Next
        End With

    End Sub


    ''' <summary>
    ''' Fills column 2 of each penalty row with the number of current-year records for that penalty,
    ''' then appends a totals row. Every row present is queried, so the grid is expected to hold
    ''' only the seven penalty rows when this runs.
    ''' </summary>
    Sub CezaÖgrenciSay()

        Dim toplamğrnisay As Integer
        Dim sayı As Integer
        With GridCezalar
            toplamğrnisay = 0

            For i As Integer = 0 To .Rows.Count - 1
                Dim ög_tekil As Integer = 0

                Dim cezaadı As String = .Rows(i).Cells(1).Value
                ' One COUNT(*) query per row, filtered on penalty name and year; both values pass
                ' through SqlMetni so an apostrophe cannot end the quoted literal.
                Dim strsql As String = "SELECT COUNT(*) FROM olayÖgrenciler where verilenceza='" & SqlMetni(cezaadı) & "' and ögretimyılı='" & SqlMetni(ÖgretimYılı) & "'"
                rs1 = New ADODB.Recordset
                rs1.Open(strsql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                ' The written-warning row also adds records whose yaziliuyari is ALDI: for
                ' example, 3 records with that penalty plus 2 marked ALDI give 5 for this row and
                ' add 5 to the total.
                If .Rows(i).Cells(1).Value = "YAZILI OLARAK UYARMA" Then
                    ög_tekil = ög_tekil + rs1.Fields(0).Value + YazılıUyarıSay("ALDI")

                Else
                    ög_tekil = ög_tekil + rs1.Fields(0).Value
                End If
                ' The recordset is closed and released inside the loop, so each row opens a fresh
                ' one.
                rs1.Close()
                rs1 = Nothing

                .Rows(i).Cells(2).Value = ög_tekil
                toplamğrnisay = toplamğrnisay + ög_tekil

            Next

        End With

        ' The totals row is added after the loop, so its own value is never summed; column 0 is
        ' blanked so it carries no running number.
        sayı = GridCezalar.Rows.Count + 1
        Dim dzsonraki() As String = {sayı.ToString}
        With GridCezalar
            .Rows.Add(dzsonraki)
            .Rows(sayı - 1).Cells(0).Value = ""
            .Rows(sayı - 1).Cells(1).Value = "TOPLAM ÖĞRENCİ SAYISI : "
            .Rows(sayı - 1).Cells(2).Value = toplamğrnisay
        End With

    End Sub

    ''' <summary>
    ''' Returns the number of current-year records whose yaziliuyari column equals the given text;
    ''' CezaÖgrenciSay calls it with ALDI. The Integer count is returned as a Double.
    ''' </summary>
    Function YazılıUyarıSay(ByVal xCezaAdi As String) As Double

        Dim ög_tekil As Integer = 0
        Dim strsql As String = "SELECT COUNT(*) FROM olayÖgrenciler where yaziliuyari='" & SqlMetni(xCezaAdi) & "' and ögretimyılı='" & SqlMetni(ÖgretimYılı) & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(strsql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        ög_tekil = ög_tekil + rs0.Fields(0).Value
        rs0.Close()
        rs0 = Nothing

        YazılıUyarıSay = ög_tekil

    End Function

    '*********************************O L A Y **********************************************************

    Sub OlayYükle()

        With GridOlaylar
            .Rows.Clear()
            ' Each incident of the current year goes into column 1 as code-dash-name text, which
            ' OlayÖgrenciSay later splits at fixed positions.
            Dim sorgu As String = "Select * from olaylar where ögretimyılı='" & SqlMetni(ÖgretimYılı) & "'"
            Dim sayı As Integer

            rs = New ADODB.Recordset
            rs.Open(sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' EOF and BOF both true means the query returned no rows; the grid then stays empty
            ' and only the totals row is added later.
            If Not (rs.EOF And rs.BOF) Then
                rs.MoveFirst()
                Do While Not rs.EOF
                    sayı = .Rows.Count + 1
                    Dim dizi() As String = {sayı.ToString}
                    .Rows.Add(dizi)
                    .Rows(sayı - 1).Cells(1).Value = rs.Fields("olaykodu").Value & "-" & rs.Fields("olayadı").Value & ""
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing

            ' Sorting by the code-name text orders incidents by code; the numbers in column 0 are
            ' rewritten afterwards because the sort moved rows away from the numbers given at
            ' Rows.Add.
            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next

        End With
        ' Counting runs after sorting, so the totals row appended by OlayÖgrenciSay stays last;
        ' the chart then needs the counts in column 2.
        OlayÖgrenciSay()
        Grafik2Ciz()
    End Sub

    Sub Grafik2Ciz()

        Grafik2.Series(0).Points.Clear() 'Series(0).Points.Clear kodu grafiğe yeni nesne eklenir eklenmez
        'seriler belirtilerek.Örneğin Series(1).Points.Clear kısmı 2.seriyi temizler.
        With Grafik2.Series(0)
            .IsValueShownAsLabel = True
            .LabelBackColor = System.Drawing.Color.Transparent
            .LabelBorderColor = System.Drawing.Color.Transparent
            .Font = New System.Drawing.Font("Tahoma", 11, FontStyle.Bold)
        End With

        With GridOlaylar
            For i As Integer = 0 To .Rows.Count - 1
                ' As in the penalty chart, every row including the totals row becomes a point,
                ' labelled with the code-name text.
                Grafik2.Series(0).Points.AddXY(.Rows(i).Cells(1).Value.ToString, Convert.ToDouble(.Rows(i).Cells(2).Value.ToString))
            Next
        End With

    End Sub

    ''' <summary>
    ''' Counts current-year records per incident code into column 2 and appends a totals row holding
    ''' the sum.
    ''' </summary>
    Sub OlayÖgrenciSay()
        With GridOlaylar
            Dim toplamsay As Integer = 0
            Dim sayı As Integer
            For i As Integer = 0 To .Rows.Count - 1
                Dim ög_tekil As Integer = 0
                ' The code is taken as the first seven characters and the name from character 9
                ' on, skipping the dash at position 8; for a cell such as ABC1234-Text the code is
                ' ABC1234 and the name Text. The query filters on the code.
                Dim olaykodu As String = Mid(.Rows(i).Cells(1).Value, 1, 7)
                Dim olayadı As String = Mid(.Rows(i).Cells(1).Value, 9, Len(.Rows(i).Cells(1).Value) - 8)
                Dim strsql As String = "SELECT COUNT(*) FROM olayÖgrenciler where OlayKodu='" & SqlMetni(olaykodu) & "' and ögretimyılı='" & SqlMetni(ÖgretimYılı) & "'"
                rs1 = New ADODB.Recordset
                rs1.Open(strsql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                ög_tekil = ög_tekil + rs1.Fields(0).Value
                rs1.Close()
                rs1 = Nothing
                .Rows(i).Cells(2).Value = ög_tekil
                toplamsay = toplamsay + ög_tekil
            Next
            ' Read before Rows.Add, so sayı - 1 is the index of the new totals row.
            sayı = GridOlaylar.Rows.Count + 1
            Dim dzsonraki() As String = {sayı.ToString}
            .Rows.Add(dzsonraki)
            .Rows(sayı - 1).Cells(0).Value = ""
            .Rows(sayı - 1).Cells(1).Value = "TOPLAM ÖĞRENCİ SAYISI : "
            .Rows(sayı - 1).Cells(2).Value = toplamsay
        End With

    End Sub
    '*******************************Y Ö N E T M E L İ K   M A D D E S İ**********************************************************
    Sub YönetmelikYükle()
        Dim sayı As Integer
        With GridYön
            .Rows.Clear()
            Dim sorgu As String = "Select * from olayÖgrenciler where ögretimyılı='" & SqlMetni(ÖgretimYılı) & "'"

            rs = New ADODB.Recordset
            rs.Open(sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If Not (rs.EOF And rs.BOF) Then
                rs.MoveFirst()
                Do While Not rs.EOF

                    ' A record whose article is already in the grid jumps to atla, so each article
                    ' appears once even when many students share it.
                    For j As Integer = 0 To .Rows.Count - 1
                        If .Rows(j).Cells(1).Value = rs.Fields("yönmaddesi").Value & "" Then GoTo atla
                    Next
                    ' Records with a verbal warning or an empty article add no row; an article met
                    ' first in such a record is not added then, though a later record of the same
                    ' article with another penalty can still add it.
                    If rs.Fields("verilenceza").Value & "" <> "SÖZLÜ OLARAK UYARMA" Then
                        If rs.Fields("yönmaddesi").Value & "" <> "" Then
                            sayı = .Rows.Count + 1
                            Dim dizi() As String = {sayı.ToString}
                            .Rows.Add(dizi)
                            .Rows(sayı - 1).Cells(1).Value = rs.Fields("yönmaddesi").Value & ""
                            .Rows(sayı - 1).Cells(2).Value = rs.Fields("yönaçıklama").Value & ""
                        End If
                    End If
atla:
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing

            ' Sorted by article text, then renumbered, since the sort moved rows away from the
            ' numbers set at Rows.Add.
            .Sort(.Columns(1), System.ComponentModel.ListSortDirection.Ascending)
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next

        End With

        ' YönÖgrenciSay must fill column 3 before Grafik3Ciz converts it to Double.
        YönÖgrenciSay()
        Grafik3Ciz()

    End Sub


    Sub Grafik3Ciz()
        Grafik3.Series(0).Points.Clear() 'Series(0).Points.Clear kodu grafiğe yeni nesne eklenir eklenmez
        'seriler belirtilerek.Örneğin Series(1).Points.Clear kısmı 2.seriyi temizler.
        With Grafik3.Series(0)
            .IsValueShownAsLabel = True
            .LabelBackColor = System.Drawing.Color.Transparent
            .LabelBorderColor = System.Drawing.Color.Transparent
            .Font = New System.Drawing.Font("Tahoma", 11, FontStyle.Bold)
        End With

        With GridYön
            For i As Integer = 0 To .Rows.Count - 1
                ' Each point's label joins article and description; in the totals row column 1 is
                ' empty, so that label starts with the dash.
                Grafik3.Series(0).Points.AddXY(.Rows(i).Cells(1).Value.ToString & " - " & .Rows(i).Cells(2).Value.ToString, Convert.ToDouble(.Rows(i).Cells(3).Value.ToString))
            Next
        End With
    End Sub

    ''' <summary>
    ''' Counts every current-year record of each article into column 3, whatever its penalty, so
    ''' verbal-warning records of that article are counted too; the totals row puts its label in
    ''' column 2 and the sum in column 3.
    ''' </summary>
    Sub YönÖgrenciSay()
        'sayılar,sıra ve adı ve öğrenci sayısı
        With GridYön
            Dim toplamsay As Integer = 0

            For i As Integer = 0 To .Rows.Count - 1
                Dim ög_tekil As Integer = 0
                ' yönaçıklama holds column 1, the article, which is what the query matches against
                ' yönmaddesi.
                Dim yönaçıklama As String = .Rows(i).Cells(1).Value
                Dim strsql As String = "SELECT COUNT(*) FROM olayÖgrenciler where yönmaddesi='" & SqlMetni(yönaçıklama) & "' and ögretimyılı='" & SqlMetni(ÖgretimYılı) & "'"
                rs1 = New ADODB.Recordset
                rs1.Open(strsql, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                ög_tekil = ög_tekil + rs1.Fields(0).Value
                rs1.Close()
                rs1 = Nothing
                .Rows(i).Cells(3).Value = ög_tekil

                toplamsay = toplamsay + ög_tekil

            Next


            ' Read before Rows.Add, so sayı - 1 is the index of the new totals row.
            Dim sayı As Integer = GridYön.Rows.Count + 1
            Dim dzsonraki() As String = {sayı.ToString}
            .Rows.Add(dzsonraki)
            .Rows(sayı - 1).Cells(0).Value = ""
            .Rows(sayı - 1).Cells(1).Value = ""
            .Rows(sayı - 1).Cells(2).Value = "TOPLAM ÖĞRENCİ SAYISI : "
            .Rows(sayı - 1).Cells(3).Value = toplamsay

        End With

    End Sub

    Private Sub BtnKapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                                                Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub BtnYazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                                                 Handles BtnYazdir.Click

        ' When DemoBoolean is False the about form is shown modally and nothing is printed.
        If DemoBoolean = False Then
            Dim Frm17 As New Frm17Hakkinda : Frm17.ShowDialog() : Exit Sub
        End If
        ' The selected tab picks the report: 0 penalties, 1 incidents, 2 regulation articles; any
        ' other index prints nothing.
        Dim XTabPageNo As Integer = TabControl1.SelectedIndex
        Dim xTabSayfa As TabPage = TabControl1.SelectedTab
        If XTabPageNo = 0 Then '"CEZALAR"
            Yazdir(0, "ceza", GridCezalar)
        ElseIf XTabPageNo = 1 Then '"OLAYLAR"
            Yazdir(1, "olay", GridOlaylar)
        ElseIf XTabPageNo = 2 Then 'YÖNETMELİK MADDESİ
            Yazdir(2, "yönetmelik", GridYön)
        End If

    End Sub
    ''' <summary>
    ''' Writes the given grid and the matching chart to a PDF beside the executable and opens it;
    ''' xİndex picks the file name, chart, titles and column layout.
    ''' </summary>
    Sub Yazdir(ByVal xİndex As Integer, ByVal RprAdi As String, ByVal GridAdi As System.Windows.Forms.DataGridView)
        Me.Cursor = Cursors.WaitCursor
        Dim sayı As Integer = 0
        Dim dosyaadı As String = ""
        If xİndex = 0 Then dosyaadı = "cezaistatistik"
        If xİndex = 1 Then dosyaadı = "olayistatistik"
        If xİndex = 2 Then dosyaadı = "yönetmelikistatistik"
        Dim dosyayol As String
        Dim ArkaPlanResmi As iTextSharp.text.Image

' Finds a usable file name: an existing PDF has the process from AçıkBelge killed and the file
' deleted, and if any step throws, the number suffix grows and the next name is tried, e.g.
' cezaistatistik0.pdf, then cezaistatistik1.pdf.
DSRpr:
10:     dosyayol = Application.StartupPath & "\" & dosyaadı & sayı & ".pdf"
        Try
            If System.IO.File.Exists(dosyayol) = True Then
                Dim xprc As System.Diagnostics.Process
                xprc = AçıkBelge(dosyayol)

                xprc.Kill()
                System.IO.File.Delete(dosyayol)
            End If
        Catch ex As Exception
            sayı = sayı + 1
            GoTo DSRpr
        End Try

        '************TANIMLAMALAR BÖLÜMÜ***************
        Dim mySayfa As Integer = 6
        Dim belge As Document
        ' Landscape uses rotated A4 with 20-point margins; portrait uses A4 with a 30-point left
        ' margin.
        If RBsayfayatay.Checked = True Then
            belge = New Document(iTextSharp.text.PageSize.A4.Rotate, 20, 20, 20, 20)
        Else
            belge = New Document(iTextSharp.text.PageSize.A4, 30, 20, 20, 20)
        End If
        ' The FileStream is opened with FileMode.Create, so a file of that name is overwritten.
        Dim writer As PdfWriter = PdfWriter.GetInstance(belge, New System.IO.FileStream(dosyayol.ToString, System.IO.FileMode.Create))
        'Grafik Genişliğini Ayarla
        Dim xwidth As Double = (belge.PageSize.Width - belge.LeftMargin - belge.RightMargin) * 3.0F / 5.0F

        'Grafik Resmi Kaydetme
        Dim chartImage = New System.IO.MemoryStream()
        ' The chart of the chosen tab is saved as JPEG into memory and later scaled into a square
        ' of three fifths of the usable width: portrait gives (595 - 30 - 20) x 0.6 = 327 points,
        ' landscape (842 - 40) x 0.6 = 481.2.
        If xİndex = 0 Then Grafik1.SaveImage(chartImage, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
        If xİndex = 1 Then Grafik2.SaveImage(chartImage, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
        If xİndex = 2 Then Grafik3.SaveImage(chartImage, System.Windows.Forms.DataVisualization.Charting.ChartImageFormat.Jpeg)
        Dim grafikimg As iTextSharp.text.Image = iTextSharp.text.Image.GetInstance(chartImage.GetBuffer())
        grafikimg.ScaleToFit(xwidth, xwidth)
        grafikimg.Border = Rectangle.BOX
        grafikimg.BorderColor = BaseColor.BLACK


        ' Tahoma is embedded with IDENTITY_H encoding so Turkish letters in titles and names
        ' render; FontKlasörü must name a folder that holds tahoma.ttf.
        Dim bf As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        Dim fnt_B12 As New iTextSharp.text.Font(bf, 11, iTextSharp.text.Font.BOLD)
        Dim fnt_B14 As New iTextSharp.text.Font(bf, 13, iTextSharp.text.Font.BOLD) 'BAŞLIK
        Dim fnt_B8 As New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim fnt_B7 As New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim fnt_N7 As New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim fnt_N6 As New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim fnt_I5 As New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.ITALIC)
        Dim fnt_N4 As New iTextSharp.text.Font(bf, 6, iTextSharp.text.Font.NORMAL)


        ' The document must be open before any Add call.
        If belge.IsOpen = False Then
            belge.Open()
        End If

        ' KurumBilgiAl runs before the header and signature tables, which read KurulAdı, OkulAdı,
        ' KurulBaşkanı, the member names and Müdüradı.
        Call KurumBilgiAl()
        Dim YukseklikAyarı As Integer = 15

        With GridAdi

            Dim TextCell As String = ""
            '1.tablo
            Dim tablo1 As New PdfPTable(2)
            ' The header table spans the usable width with columns in ratio 1:8; the two title
            ' rows span both columns.
            tablo1.TotalWidth = (belge.PageSize.Width - belge.LeftMargin - belge.RightMargin)
            tablo1.LockedWidth = True
            Dim tab1Genislik As Single() = {1.0F, 8.0F}
            tablo1.SetWidths(tab1Genislik)
            '1.satır
            TextCell = "OKUL " & TurkceYap(KurulAdı) & " KURULU İSTATİSTİKSEL BİLGİLER"
            Dim _cell As PdfPCell = New PdfPCell(New Phrase(TextCell, fnt_B12))
            ' In iTextSharp, vertical alignment 5 is middle, horizontal 1 is centre and 0 is left.
            _cell.VerticalAlignment = 5
            _cell.HorizontalAlignment = 1
            _cell.BorderWidth = 0
            _cell.Colspan = 2
            tablo1.AddCell(_cell)
            '2.satır
            TextCell = "OKUL ADI: "
            _cell = New PdfPCell(New Phrase(TextCell, fnt_N7))
            _cell.VerticalAlignment = 5
            _cell.HorizontalAlignment = 0
            _cell.BorderWidth = 0
            tablo1.AddCell(_cell)
            TextCell = OkulAdı
            _cell = New PdfPCell(New Phrase(TextCell, fnt_B8))
            _cell.VerticalAlignment = 5
            _cell.HorizontalAlignment = 0
            _cell.BorderWidth = 0
            tablo1.AddCell(_cell)
            '3.satır
            TextCell = "ÖĞRETİM YILI: "
            _cell = New PdfPCell(New Phrase(TextCell, fnt_N7))
            _cell.VerticalAlignment = 5
            _cell.HorizontalAlignment = 0
            _cell.BorderWidth = 0
            tablo1.AddCell(_cell)
            TextCell = ÖgretimYılı
            _cell = New PdfPCell(New Phrase(TextCell, fnt_B8))
            _cell.VerticalAlignment = 5
            _cell.HorizontalAlignment = 0
            _cell.BorderWidth = 0
            tablo1.AddCell(_cell)
            If xİndex = 0 Then TextCell = "CEZA ALAN ÖĞRENCİ SAYILARI"
            If xİndex = 1 Then TextCell = "OLAYLAR VE ÖĞRENCİ SAYILARI"
            If xİndex = 2 Then TextCell = "YÖNETMELİK MADDELERİNE GÖRE ÖĞRENCİ SAYILARI"
            _cell = New PdfPCell(New Phrase(TextCell, fnt_B14))
            _cell.VerticalAlignment = 5
            _cell.HorizontalAlignment = 1
            _cell.BorderWidth = 0
            _cell.Colspan = 2
            tablo1.AddCell(_cell)
            belge.Add(tablo1)

            ' Without the chart the heading widths are 1:5:1; with it a fourth GRAFİK column is
            ' added and the widths become 5:20:5:50, so the first three columns take 30 of 80
            ' parts.
            Dim tab2 As Integer = 3
            Dim tab2Genislik As Single() = {1.0F, 5.0F, 1.0F}
            If Me.CBgrafikYazdir.Checked = True Then
                tab2 = 4
                tab2Genislik = {5.0F, 20.0F, 5.0F, 50.0F}
            End If

            Dim tablo2 As New PdfPTable(tab2)
            tablo2.SpacingAfter = 2.0F
            tablo2.TotalWidth = (belge.PageSize.Width - belge.LeftMargin - belge.RightMargin)
            tablo2.SpacingBefore = 2
            tablo2.LockedWidth = True
            tablo2.SetWidths(tab2Genislik)

            '1.satır

            TextCell = "SIRA"
            _cell = New PdfPCell(New Phrase(TextCell, fnt_B8))
            _cell.VerticalAlignment = 5
            _cell.HorizontalAlignment = 1
            _cell.BorderWidth = 0.3
            _cell.MinimumHeight = YukseklikAyarı
            tablo2.AddCell(_cell)
            If xİndex = 0 Then TextCell = "CEZA ADI"
            If xİndex = 1 Then TextCell = "OLAY ADI"
            If xİndex = 2 Then TextCell = "YÖNETMELİK MADDESİ"
            _cell = New PdfPCell(New Phrase(TextCell, fnt_B8))
            _cell.VerticalAlignment = 5
            _cell.HorizontalAlignment = 1
            _cell.BorderWidth = 0.3
            _cell.MinimumHeight = YukseklikAyarı
            tablo2.AddCell(_cell)
            TextCell = "ÖĞRENCİ SAYISI"
            _cell = New PdfPCell(New Phrase(TextCell, fnt_B8))
            _cell.VerticalAlignment = 5
            _cell.HorizontalAlignment = 1
            _cell.BorderWidth = 0.3
            _cell.MinimumHeight = YukseklikAyarı
            tablo2.AddCell(_cell)
            If Me.CBgrafikYazdir.Checked = True Then
                TextCell = "GRAFİK"
                _cell = New PdfPCell(New Phrase(TextCell, fnt_B8))
                _cell.VerticalAlignment = 5
                _cell.HorizontalAlignment = 1
                _cell.BorderWidth = 0
                _cell.MinimumHeight = YukseklikAyarı
                tablo2.AddCell(_cell)
            End If
            belge.Add(tablo2)

            Dim tablo3 As New PdfPTable(3)
            tablo3.TotalWidth = (belge.PageSize.Width - belge.LeftMargin - belge.RightMargin)
            ' With the chart, this table is nested and sized by its outer cell, so its width is
            ' locked only when it stands alone.
            tablo3.LockedWidth = Not Me.CBgrafikYazdir.Checked
            ' The data rows reuse the first three heading widths so their columns line up under
            ' tablo2.
            tablo3.SetWidths({tab2Genislik(0), tab2Genislik(1), tab2Genislik(2)})
            ' bmc walks the grid columns: for the article report the middle cell joins columns 1
            ' and 2 and the count comes from column 3, otherwise the middle cell is column 1 and
            ' the count column 2. The totals row prints like any other row.
            For i As Integer = 0 To .Rows.Count - 1
                Dim bmc As Integer = 0
                '1.satır
                TextCell = .Rows(i).Cells(bmc).Value
                _cell = New PdfPCell(New Phrase(TextCell, fnt_N6))
                _cell.HorizontalAlignment = 0
                _cell.VerticalAlignment = 5
                _cell.BorderWidth = 0.3
                _cell.MinimumHeight = YukseklikAyarı
                tablo3.AddCell(_cell)
                bmc = bmc + 1
                If xİndex = 2 Then
                    TextCell = .Rows(i).Cells(bmc).Value & " - " & .Rows(i).Cells(bmc + 1).Value
                    bmc = bmc + 1
                Else
                    TextCell = .Rows(i).Cells(1).Value
                End If
                _cell = New PdfPCell(New Phrase(TextCell, fnt_N6))
                _cell.HorizontalAlignment = 0
                _cell.VerticalAlignment = 5
                _cell.BorderWidth = 0.3
                _cell.MinimumHeight = YukseklikAyarı
                tablo3.AddCell(_cell)
                bmc = bmc + 1
                TextCell = .Rows(i).Cells(bmc).Value
                _cell = New PdfPCell(New Phrase(TextCell, fnt_B7))
                _cell.HorizontalAlignment = 1
                _cell.VerticalAlignment = 5
                _cell.BorderWidth = 0.3
                _cell.MinimumHeight = YukseklikAyarı
                tablo3.AddCell(_cell)
                bmc = bmc + 1
            Next
            If Me.CBgrafikYazdir.Checked = True Then
                ' iTextSharp.LGPLv2.Core drops an image cell with a Rowspan and draws the next table
                ' over the rows, so the rows sit in one cell and the chart in the cell beside it,
                ' under the GRAFİK column.
                Dim imgCell As PdfPCell = New PdfPCell(grafikimg)
                imgCell.HorizontalAlignment = 1
                imgCell.VerticalAlignment = 5
                imgCell.BorderWidth = 0
                ' The outer table splits the width 30:50, matching the 5+20+5 and 50 heading
                ' parts, so the rows sit under the first three headings and the chart under
                ' GRAFİK.
                Dim tablo3dış As New PdfPTable(2)
                tablo3dış.TotalWidth = tablo3.TotalWidth
                tablo3dış.LockedWidth = True
                tablo3dış.SetWidths({30.0F, 50.0F})
                tablo3dış.AddCell(New PdfPCell(tablo3) With {.Padding = 0, .BorderWidth = 0})
                tablo3dış.AddCell(imgCell)
                tablo3 = tablo3dış
            End If
            belge.Add(tablo3)

            'SONSATIR
            Dim tablo4 As New PdfPTable(5)
            tablo4.SpacingAfter = 2.0F
            ' The signature table is 100 points narrower than the usable width, with five equal
            ' columns for the chair and four members, and sits 22 points below the data.
            tablo4.TotalWidth = (belge.PageSize.Width - belge.LeftMargin - 50 - belge.RightMargin - 50)
            tablo4.SpacingBefore = 22
            tablo4.LockedWidth = True
            Dim tab4Genislik As Single() = {1.0F, 1.0F, 1.0F, 1.0F, 1.0F}
            tablo4.SetWidths(tab4Genislik)
            '4.satır
            TextCell = KurulBaşkanı & vbNewLine & KurulAdı & " Kurulu Başkanı"
            _cell = New PdfPCell(New Phrase(TextCell, fnt_N6))
            _cell.VerticalAlignment = 5
            _cell.HorizontalAlignment = 1
            _cell.BorderWidth = 0
            tablo4.AddCell(_cell)
            TextCell = Üye1 & vbNewLine & "Üye"
            _cell = New PdfPCell(New Phrase(TextCell, fnt_N6))
            _cell.VerticalAlignment = 5
            _cell.HorizontalAlignment = 1
            _cell.BorderWidth = 0
            tablo4.AddCell(_cell)
            TextCell = Üye2 & vbNewLine & "Üye"
            _cell = New PdfPCell(New Phrase(TextCell, fnt_N6))
            _cell.VerticalAlignment = 5
            _cell.HorizontalAlignment = 1
            _cell.BorderWidth = 0
            tablo4.AddCell(_cell)
            TextCell = Üye3 & vbNewLine & "Üye"
            _cell = New PdfPCell(New Phrase(TextCell, fnt_N6))
            _cell.VerticalAlignment = 5
            _cell.HorizontalAlignment = 1
            _cell.BorderWidth = 0
            tablo4.AddCell(_cell)
            TextCell = Üye4 & vbNewLine & "Üye"
            _cell = New PdfPCell(New Phrase(TextCell, fnt_N6))
            _cell.VerticalAlignment = 5
            _cell.HorizontalAlignment = 1
            _cell.BorderWidth = 0
            tablo4.AddCell(_cell)
            ' The last cell spans all five columns with a blank date line and the principal,
            ' bottom-aligned (6) in a cell at least 44 points high to leave room for signing.
            TextCell = "....../....../20......" & vbNewLine & vbNewLine & Müdüradı & vbNewLine & "Okul Müdürü"
            _cell = New PdfPCell(New Phrase(TextCell, fnt_N6))
            _cell.VerticalAlignment = 6
            _cell.HorizontalAlignment = 1
            _cell.BorderWidth = 0
            _cell.Colspan = 5
            _cell.MinimumHeight = 44
            tablo4.AddCell(_cell)
            belge.Add(tablo4)
        End With

        ' Closing the document finishes the PDF so it can be read back or opened.
        belge.Close()
        ' When DemoBoolean is False, img.jpg is placed under every page into
        ' DİSİPLİNdemorapor.pdf, the first file is deleted and the new one opened; without img.jpg
        ' a message is shown and the first file is deleted. When True, the first file is opened
        ' directly.
        If DemoBoolean = False Then
            Dim okuyucu As PdfReader = Nothing
            Dim damgalayici As PdfStamper = Nothing
            Dim cb As PdfContentByte = Nothing
            Dim sayfaBoyutu As Rectangle = Nothing
            Dim x As Single, y As Single
            Dim pageCount As Integer = 0
            Dim resimPath As String = Application.StartupPath & "\" & "img.jpg"
            Dim newFile As String = Application.StartupPath & "\" & "DİSİPLİNdemorapor.pdf"
            okuyucu = New PdfReader(dosyayol)
            sayfaBoyutu = okuyucu.GetPageSizeWithRotation(1)
            damgalayici = New PdfStamper(okuyucu, New FileStream(newFile, FileMode.Create))
            If File.Exists(resimPath) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If System.IO.File.Exists(dosyayol) = True Then System.IO.File.Delete(dosyayol)
            Else
                ArkaPlanResmi = iTextSharp.text.Image.GetInstance(resimPath)
                ' An image larger than the first page in either direction is scaled to fit, then
                ' centred; a 400x300 image on portrait A4 (595x842) goes at x = 97.5, y = 271. The
                ' first page's size is used for every page.
                If ArkaPlanResmi.Width > sayfaBoyutu.Width OrElse ArkaPlanResmi.Height > sayfaBoyutu.Height Then
                    ArkaPlanResmi.ScaleToFit(sayfaBoyutu.Width, sayfaBoyutu.Height)
                    x = (sayfaBoyutu.Width - ArkaPlanResmi.ScaledWidth) / 2
                    y = (sayfaBoyutu.Height - ArkaPlanResmi.ScaledHeight) / 2
                Else
                    x = (sayfaBoyutu.Width - ArkaPlanResmi.Width) / 2
                    y = (sayfaBoyutu.Height - ArkaPlanResmi.Height) / 2
                End If
                ArkaPlanResmi.SetAbsolutePosition(x, y)
                pageCount = okuyucu.NumberOfPages
                For i As Integer = 1 To pageCount
                    ' GetUnderContent draws beneath the existing content, so the tables and text
                    ' stay on top of the image.
                    cb = damgalayici.GetUnderContent(i)
                    cb.AddImage(ArkaPlanResmi)
                Next
                ' The stamper is closed before the reader, and both before the first file is
                ' deleted.
                damgalayici.Close()
                okuyucu.Close()
                If System.IO.File.Exists(dosyayol) = True Then System.IO.File.Delete(dosyayol)
                BelgeAç(newFile)
            End If
        Else
            BelgeAç(dosyayol)
        End If
100:    Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Appending an empty string turns Nothing into empty text, and each single quote is doubled so
    ''' the value stays inside a quoted SQL literal: it's becomes it''s.
    ''' </summary>
    Private Function SqlMetni(ByVal deger As Object) As String
        Return CStr(deger & "").Replace("'", "''")
    End Function

End Class
