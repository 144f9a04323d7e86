' Lists students who received disciplinary decisions in the current teaching year, with their
' conduct-point deductions and whether the points were given back. It shows them in a grid and
' prints that grid as a landscape PDF. GösterÖgrenciler reads olayÖgrenciler through the shared
' recordset rs. For each row it calls DilekçeVerenKisiAl, which fetches the petitioner from
' Olaylar through rs1, and it fills GridÖgrenciler. The three checkboxes choose which restoration
' states appear, and each change rebuilds the grid. Yazdir reads the grid row by row, so the PDF
' reflects whatever filter and sort the grid currently shows. The two lookup methods exchange data
' through the form fields OlayKodu and DilekçeKişi rather than through parameters.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf

Public Class Frm10DavranisPuaniCizelge
    ''' <summary>
    ''' Output of DilekçeVerenKisiAl. It is reset to empty on every call and then filled from the
    ''' first matching Olaylar record, so it must be read right after the call and before the next
    ''' one.
    ''' </summary>
    Dim DilekçeKişi As String
    ''' <summary>
    ''' Input to DilekçeVerenKisiAl. Each grid-building loop sets it from the current record's
    ''' olaykodu immediately before making the call.
    ''' </summary>
    Dim OlayKodu As String
    Dim OlayAdı As String
    Dim DavranışPuanı As Integer
    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Close()
    End Sub
    ''' <summary>
    ''' Sizes and places the window, runs KurumBilgiAl, and then fills the grid, all before the form
    ''' is first shown.
    ''' </summary>
    Private Sub Frm10DavranisPuaniCizelge_Load(sender As Object, e As EventArgs) Handles Me.Load
        Icon = AnaFrm.Icon
        Dim sX As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim sY As Integer = Screen.PrimaryScreen.Bounds.Height
        ' The window takes three quarters of the primary screen in each direction and is offset by
        ' one eighth, which centres it. On a 1920×1080 screen it is 1440×810, placed at (240,
        ' 135).
        Me.Size = New Size(sX - (sX / 4), sY - (sY / 4))
        Me.Location = New Point(sX / 8, sY / 8)
        KurumBilgiAl()
        GösterÖgrenciler()
    End Sub
    Sub GösterÖgrenciler()
        ' Only the teaching year is filtered in SQL; doubling single quotes keeps a year value
        ' with an apostrophe inside the string literal. The decision-number and restoration-state
        ' filters are applied in the loop below instead.
        Dim sorgu As String = "Select * from olayÖgrenciler where ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' An empty recordset skips the whole block, including the Rows.Clear below, and goes
        ' straight to closing rs.
        If rs.EOF = True And rs.BOF = True Then
        Else
            With GridÖgrenciler
                .Rows.Clear()
                Dim itext As String
                Dim yenirow As Integer
                Dim myRows As String()
                Do While rs.EOF = False
                    ' Only records with a positive decision number are listed. A null field
                    ' becomes an empty string, and Val of that is 0, so such records are dropped.
                    ' Text such as "12a" counts as 12.
                    If Val(rs.Fields("kararno").Value & "") > 0 Then
                        '------------------------------------------------
                        itext = ""
                        ' Each checkbox adds the record only when iadedurumu equals that box's own
                        ' state. The three states are different strings, so a record is added at
                        ' most once however many boxes are ticked. With no box ticked, nothing is
                        ' added.
                        If CboxGöster0.Checked = True Then
                            itext = "İADE EDİLDİ"
                            If itext = rs.Fields("iadedurumu").Value & "" Then

                                ' The new row's 1-based position goes into column 0 as a
                                ' provisional sequence number. With 3 rows already present it
                                ' becomes 4 and is addressed as index 3; these numbers are
                                ' rewritten after the sort.
                                yenirow = .Rows.Count + 1
                                myRows = New String() {yenirow.ToString}
                                .Rows.Add(myRows)
                                .Rows(yenirow - 1).Cells(1).Value = ÖgretimYılı
                                ' Stored as the number Val returns, so the later sort on this
                                ' column orders decision 2 before decision 10 rather than
                                ' comparing text.
                                .Rows(yenirow - 1).Cells(2).Value = Val(rs.Fields("kararno").Value & "")
                                .Rows(yenirow - 1).Cells(3).Value = rs.Fields("karartarihi").Value & ""
                                .Rows(yenirow - 1).Cells(4).Value = rs.Fields("adsoyad").Value & ""
                                .Rows(yenirow - 1).Cells(5).Value = rs.Fields("sınıf").Value & " / " & rs.Fields("okulno").Value & ""
                                ' OlayKodu must be set before the lookup, which reads it and
                                ' leaves its result in DilekçeKişi.
                                OlayKodu = rs.Fields("olaykodu").Value & ""
                                DilekçeVerenKisiAl()
                                .Rows(yenirow - 1).Cells(6).Value = DilekçeKişi
                                .Rows(yenirow - 1).Cells(7).Value = rs.Fields("cezacesidi").Value & " / " & rs.Fields("cezanedeni").Value & ""
                                ' The regulation article and its description are joined as
                                ' "article (description)".
                                .Rows(yenirow - 1).Cells(8).Value = rs.Fields("yönmaddesi").Value & " (" & rs.Fields("yönaçıklama").Value & ")"
                                .Rows(yenirow - 1).Cells(9).Value = rs.Fields("cezagünsayısı").Value & " " & rs.Fields("verilenceza").Value & ""
                                .Rows(yenirow - 1).Cells(10).Value = rs.Fields("inddavranışpuanı").Value & ""
                                .Rows(yenirow - 1).Cells(11).Value = rs.Fields("cezauygulamatarihi").Value & ""
                                .Rows(yenirow - 1).Cells(12).Value = rs.Fields("iadetarih").Value & ""
                                .Rows(yenirow - 1).Cells(13).Value = rs.Fields("iadedurumu").Value & ""
                                ' Restored rows are coloured green-yellow and unrestored rows
                                ' orange-red. Any other value, including an empty one, keeps the
                                ' grid's default colour.
                                If .Rows(yenirow - 1).Cells(13).Value = "İADE EDİLDİ" Then
                                    .Rows(yenirow - 1).DefaultCellStyle.BackColor = Color.GreenYellow
                                ElseIf .Rows(yenirow - 1).Cells(13).Value = "İADE EDİLMEDİ" Then
                                    .Rows(yenirow - 1).DefaultCellStyle.BackColor = Color.OrangeRed
                                End If

                            End If
                        End If
                        ' Same row layout as the block above, used for records whose points were
                        ' not restored.
                        If CboxGöster1.Checked = True Then
                            itext = "İADE EDİLMEDİ"
                            If itext = rs.Fields("iadedurumu").Value & "" Then
                                yenirow = .Rows.Count + 1
                                myRows = New String() {yenirow.ToString}
                                .Rows.Add(myRows)
                                .Rows(yenirow - 1).Cells(1).Value = ÖgretimYılı
                                .Rows(yenirow - 1).Cells(2).Value = Val(rs.Fields("kararno").Value & "")
                                .Rows(yenirow - 1).Cells(3).Value = rs.Fields("karartarihi").Value & ""
                                .Rows(yenirow - 1).Cells(4).Value = rs.Fields("adsoyad").Value & ""
                                .Rows(yenirow - 1).Cells(5).Value = rs.Fields("sınıf").Value & " / " & rs.Fields("okulno").Value & ""
                                OlayKodu = rs.Fields("olaykodu").Value & ""
                                DilekçeVerenKisiAl()
                                .Rows(yenirow - 1).Cells(6).Value = DilekçeKişi
                                .Rows(yenirow - 1).Cells(7).Value = rs.Fields("cezacesidi").Value & " / " & rs.Fields("cezanedeni").Value & ""
                                .Rows(yenirow - 1).Cells(8).Value = rs.Fields("yönmaddesi").Value & " (" & rs.Fields("yönaçıklama").Value & ")"
                                .Rows(yenirow - 1).Cells(9).Value = rs.Fields("cezagünsayısı").Value & " " & rs.Fields("verilenceza").Value & ""
                                .Rows(yenirow - 1).Cells(10).Value = rs.Fields("inddavranışpuanı").Value & ""
                                .Rows(yenirow - 1).Cells(11).Value = rs.Fields("cezauygulamatarihi").Value & ""
                                .Rows(yenirow - 1).Cells(12).Value = rs.Fields("iadetarih").Value & ""
                                .Rows(yenirow - 1).Cells(13).Value = rs.Fields("iadedurumu").Value & ""
                                If .Rows(yenirow - 1).Cells(13).Value = "İADE EDİLDİ" Then
                                    .Rows(yenirow - 1).DefaultCellStyle.BackColor = Color.GreenYellow
                                ElseIf .Rows(yenirow - 1).Cells(13).Value = "İADE EDİLMEDİ" Then
                                    .Rows(yenirow - 1).DefaultCellStyle.BackColor = Color.OrangeRed
                                End If

                            End If
                        End If
                        ' The empty string matches records that have no restoration state yet,
                        ' including a null field, because the & "" conversion turns null into an
                        ' empty string.
                        If CboxGöster2.Checked = True Then
                            itext = ""
                            If itext = rs.Fields("iadedurumu").Value & "" Then
                                yenirow = .Rows.Count + 1
                                myRows = New String() {yenirow.ToString}
                                .Rows.Add(myRows)
                                .Rows(yenirow - 1).Cells(1).Value = ÖgretimYılı
                                .Rows(yenirow - 1).Cells(2).Value = Val(rs.Fields("kararno").Value & "")
                                .Rows(yenirow - 1).Cells(3).Value = rs.Fields("karartarihi").Value & ""
                                .Rows(yenirow - 1).Cells(4).Value = rs.Fields("adsoyad").Value & ""
                                .Rows(yenirow - 1).Cells(5).Value = rs.Fields("sınıf").Value & " / " & rs.Fields("okulno").Value & ""
                                OlayKodu = rs.Fields("olaykodu").Value & ""
                                DilekçeVerenKisiAl()
                                .Rows(yenirow - 1).Cells(6).Value = DilekçeKişi
                                .Rows(yenirow - 1).Cells(7).Value = rs.Fields("cezacesidi").Value & " / " & rs.Fields("cezanedeni").Value & ""
                                .Rows(yenirow - 1).Cells(8).Value = rs.Fields("yönmaddesi").Value & " (" & rs.Fields("yönaçıklama").Value & ")"
                                .Rows(yenirow - 1).Cells(9).Value = rs.Fields("cezagünsayısı").Value & " " & rs.Fields("verilenceza").Value & ""
                                .Rows(yenirow - 1).Cells(10).Value = rs.Fields("inddavranışpuanı").Value & ""
                                .Rows(yenirow - 1).Cells(11).Value = rs.Fields("cezauygulamatarihi").Value & ""
                                .Rows(yenirow - 1).Cells(12).Value = rs.Fields("iadetarih").Value & ""
                                .Rows(yenirow - 1).Cells(13).Value = rs.Fields("iadedurumu").Value & ""
                                If .Rows(yenirow - 1).Cells(13).Value = "İADE EDİLDİ" Then
                                    .Rows(yenirow - 1).DefaultCellStyle.BackColor = Color.GreenYellow
                                ElseIf .Rows(yenirow - 1).Cells(13).Value = "İADE EDİLMEDİ" Then
                                    .Rows(yenirow - 1).DefaultCellStyle.BackColor = Color.OrangeRed
                                End If
                            End If
                        End If
                        '------------------------------------------------
                    End If
                    ' The cursor advances outside the decision-number check, so skipped records
                    ' still move the loop forward.
                    rs.MoveNext()
                Loop
                '-------------------------------
                .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)
                ' After the sort by decision number, column 0 is renumbered from 1 upward, so the
                ' sequence follows the displayed order rather than the order rows were read.
                For i As Integer = 0 To .Rows.Count - 1
                    .Rows(i).Cells(0).Value = i + 1
                Next
                '-------------------------------

            End With
        End If
        ' rs is closed and released whether or not any rows were found.
        rs.Close()
        rs = Nothing
    End Sub
    ''' <summary>
    ''' Looks up the event with code OlayKodu in the current teaching year and leaves its kişi value
    ''' in DilekçeKişi. It leaves an empty string when nothing matches and uses only the first
    ''' record when several match. It opens rs1 rather than rs because it runs inside loops that are
    ''' still walking rs, and assigning a new recordset to rs would replace the one being iterated.
    ''' </summary>
    Sub DilekçeVerenKisiAl()
        DilekçeKişi = ""
        Dim sorgu As String = "Select * from Olaylar where olaykodu='" & Replace(OlayKodu, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs1 = New ADODB.Recordset
        rs1.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs1.EOF = True And rs1.BOF = True Then
        Else
            DilekçeKişi = rs1.Fields("kişi").Value & ""
        End If
        rs1.Close()
        rs1 = Nothing
    End Sub
    ''' <summary>
    ''' Lists every record of the teaching year with no decision-number filter, no restoration-state
    ''' filter and no sort, so column 0 keeps read order. Column 8 here shows only the article
    ''' number, without its description.
    ''' </summary>
    Sub ÖgrencigösterTümü()
        Dim sorgu As String = "Select * from olayÖgrenciler where ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF = True And rs.BOF = True Then
        Else
            With GridÖgrenciler
                .Rows.Clear()
                Dim yenirow As Integer
                Dim myRows As String()

                Do While rs.EOF = False
                    yenirow = .Rows.Count + 1
                    myRows = New String() {yenirow.ToString}
                    .Rows.Add(myRows)
                    .Rows(yenirow - 1).Cells(1).Value = False
                    .Rows(yenirow - 1).Cells(1).Value = ÖgretimYılı
                    .Rows(yenirow - 1).Cells(2).Value = Val(rs.Fields("kararno").Value & "")
                    .Rows(yenirow - 1).Cells(3).Value = rs.Fields("karartarihi").Value & ""
                    .Rows(yenirow - 1).Cells(4).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(yenirow - 1).Cells(5).Value = rs.Fields("sınıf").Value & " / " & rs.Fields("okulno").Value & ""

                    OlayKodu = rs.Fields("olaykodu").Value & ""
                    DilekçeVerenKisiAl()
                    .Rows(yenirow - 1).Cells(6).Value = DilekçeKişi
                    .Rows(yenirow - 1).Cells(7).Value = rs.Fields("cezacesidi").Value & " / " & rs.Fields("cezanedeni").Value & ""
                    .Rows(yenirow - 1).Cells(8).Value = rs.Fields("yönmaddesi").Value & ""
                    .Rows(yenirow - 1).Cells(9).Value = rs.Fields("cezagünsayısı").Value & " " & rs.Fields("verilenceza").Value & ""
                    .Rows(yenirow - 1).Cells(10).Value = rs.Fields("inddavranışpuanı").Value & ""
                    .Rows(yenirow - 1).Cells(11).Value = rs.Fields("cezauygulamatarihi").Value & ""
                    .Rows(yenirow - 1).Cells(12).Value = rs.Fields("iadetarih").Value & ""
                    .Rows(yenirow - 1).Cells(13).Value = rs.Fields("iadedurumu").Value & ""
                    If .Rows(yenirow - 1).Cells(13).Value = "İADE EDİLDİ" Then
                        .Rows(yenirow - 1).DefaultCellStyle.BackColor = Color.GreenYellow
                    ElseIf .Rows(yenirow - 1).Cells(13).Value = "İADE EDİLMEDİ" Then
                        .Rows(yenirow - 1).DefaultCellStyle.BackColor = Color.OrangeRed
                    End If
                    rs.MoveNext()
                Loop
            End With
        End If
        rs.Close()
        rs = Nothing
    End Sub
    ''' <summary>
    ''' Yazdir runs only when DemoBoolean is True; otherwise the button opens Frm17Hakkinda as a
    ''' modal dialog instead of printing.
    ''' </summary>
    Private Sub BtnYazdir_Click(sender As Object, e As EventArgs) Handles BtnYazdir.Click
        If DemoBoolean = False Then
            Dim ofrm As New Frm17Hakkinda
            ofrm.ShowDialog()
        Else
            Yazdir()
        End If

    End Sub
    ''' <summary>
    ''' Writes a title, a 14-column header, one table per grid row and a signature block to a PDF in
    ''' the startup folder, then opens the result with BelgeAç. The wait cursor stays until the end,
    ''' where the default cursor is restored.
    ''' </summary>
    Sub Yazdir()
        Me.Cursor = Cursors.WaitCursor
        Dim sayaç As Integer = 0
        Dim PdfDosyaismi As String = "davranispuaniiadecizelgesi"
        Dim GeciciPdfdosyaAdı As String
        ' Picks a file name by trying davranispuaniiadecizelgesi0.pdf, then 1, 2 and so on. A name
        ' that does not exist is used at once. For an existing file, the object AçıkBelge returns
        ' for that path is killed and the file deleted; any exception there moves on to the next
        ' number. For example, if file 0 is locked and deleting it throws, the report is written
        ' as file 1.
        Do
            GeciciPdfdosyaAdı = Application.StartupPath & "\" & PdfDosyaismi & sayaç & ".pdf"
            Try
                If System.IO.File.Exists(GeciciPdfdosyaAdı) Then
                    AçıkBelge(GeciciPdfdosyaAdı).Kill()
                    System.IO.File.Delete(GeciciPdfdosyaAdı)
                End If
                Exit Do
            Catch ex As Exception
                sayaç = sayaç + 1
            End Try
        Loop
        '---------------------------------------------------------------------
        Dim Yazıfontboyut As Integer = 6
        ' A4 rotated to landscape, with a 20-point margin on every side.
        Dim mydocument As New Document(PageSize.A4.Rotate(), 20.0F, 20.0F, 20.0F, 20.0F)
        Dim mywriter As PdfWriter = PdfWriter.GetInstance(mydocument, New FileStream(GeciciPdfdosyaAdı.ToString, FileMode.Create))
        '-----Yazı Tipi foontlarımız tanımladık.........................
        Dim bf As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        ' Whatever their names say, all of these fonts are built from the Tahoma base font bf
        ' loaded from FontKlasörü. Identity-H encoding with embedding lets Turkish letters such as
        ' İ, Ş and Ğ print from the embedded glyphs.
        Dim Arial16kalın As New iTextSharp.text.Font(bf, 16, iTextSharp.text.Font.BOLD)
        Dim Arial12kalın As New iTextSharp.text.Font(bf, 12, iTextSharp.text.Font.BOLD)
        Dim Arial8 As New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.BOLD)
        Dim Arial7kalın As New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.BOLD)
        Dim Arial8normal As New iTextSharp.text.Font(bf, 8, iTextSharp.text.Font.NORMAL)
        Dim Arial7normal As New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.NORMAL)
        Dim Arial7normalaltıçizgili As New iTextSharp.text.Font(bf, 7, iTextSharp.text.Font.ITALIC)
        Dim Arial6Normal As New iTextSharp.text.Font(bf, 6, iTextSharp.text.Font.NORMAL)
        '-----------------------------------------------------------------
        If mydocument.IsOpen = False Then mydocument.Open()
        '-----------------------------------------------------------------
        '-----------------------------------------------------------------
        KurumBilgiAl()
        '-----------------------------------------------------------------
        Dim hucreyazısıhizalimiktarı As Integer = 30
        With GridÖgrenciler
            '00000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000
            Dim metin As String = ""
            Dim mytable As New PdfPTable(1)
            Dim mycell As PdfPCell
            mytable.SpacingAfter = 2
            ' The width is the page width minus both margins, fixed in points by LockedWidth
            ' instead of a percentage of the page.
            mytable.TotalWidth = mydocument.PageSize.Width - mydocument.LeftMargin - mydocument.RightMargin
            mytable.SpacingBefore = 2
            mytable.LockedWidth = True
            Dim mywidths = New Single() {1}
            mytable.SetWidths(mywidths)
            '----------------------------------------------------------------------------------------------------------------
            metin = "DİSİPLİN CEZASI ALAN VE DAVRANIŞ PUANI DÜŞÜRÜLEN ÖĞRENCİLERİN DAVRANIŞ PUANI İADE ÇİZELGESİ"
            mycell = New PdfPCell(New Phrase(metin, Arial12kalın))
            mycell.VerticalAlignment = Element.ALIGN_MIDDLE
            mycell.HorizontalAlignment = Element.ALIGN_CENTER
            mycell.BorderWidth = 0
            mycell.MinimumHeight = 22
            mytable.AddCell(mycell)
            ''----------------------------------------------------------------------------------------------------------------
            If OkulTürü = "LİSE" Then
                ' The explanatory paragraph depends on school type: "LİSE" gets the
                ' secondary-school regulation wording and any other value gets the primary-school
                ' wording. The suffix "nde" is appended directly to OkulAdı.
                metin = OkulAdı & "nde ceza alan ve davranış puanları karşılarında yazdığı şekilde indirilen öğrencilerin MEB Ortaöğretim Kurumları Yönetmeliğinin 171. Maddesinin 2. Fıkrası gereğince davranış puanlarının iade edilip edilmemesini görüşmek ve karara bağlamak üzere öğretmenler kuruluna sunulmuştur. Kurul kararı öğrencinin karşısına yazılmıştır."
            Else
                metin = OkulAdı & "nde yaptırım uygulanan öğrencilerin MEB İlköğretim Kurumları Yönetmeliğinin 62. Maddesinin 3. Fıkrası gereğince Uygulalan Yaptırımların kaldırılıp kaldırılmayacağınıgörüşmek ve karara bağlamak üzere öğretmenler kuruluna sunulmuştur. Kurul kararı öğrencinin karşısına yazılmıştır."
            End If
            mycell = New PdfPCell(New Phrase(metin, Arial8))
            mycell.VerticalAlignment = Element.ALIGN_MIDDLE
            mycell.HorizontalAlignment = Element.ALIGN_CENTER
            mycell.BorderWidth = 0
            mycell.MinimumHeight = 22
            mytable.AddCell(mycell)
            ''----------------------------------------------------------------------------------------------------------------
            mydocument.Add(mytable)
            ''----------------------------------------------------------------------------------------------------------------
            ''-----------------------------------------------------------------
            Dim mytableC As New PdfPTable(14)
            Dim mycellC As PdfPCell
            mytableC.SpacingAfter = 2
            mytableC.TotalWidth = mydocument.PageSize.Width - mydocument.LeftMargin - mydocument.RightMargin
            mytableC.SpacingBefore = 2
            mytableC.LockedWidth = True
            ' Relative widths for the 14 columns, adding up to 30 units. On the landscape page,
            ' 842 points wide less 40 of margin, one unit is 802/30 ≈ 26.7 points, so the 4-unit
            ' behaviour column is about 107 points wide. The body tables reuse this array so their
            ' columns line up under the header.
            Dim mywidthsC = New Single() {1, 1.7, 1.3, 2, 2, 2, 2, 4, 3, 3, 2, 2, 2, 2}
            mytableC.SetWidths(mywidthsC)
            '------------------------------------------------------------------------------------------------------
            '-----------------------------------------------------------------
            metin = "SIRA"
            ' Header cells follow the grid's column order 0 to 13. A PdfPTable fills cells left to
            ' right, so reordering these without reordering the grid columns would put the body
            ' under the wrong headings.
            mycellC = New PdfPCell(New Phrase(metin, Arial7kalın))
            mycellC.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellC.HorizontalAlignment = Element.ALIGN_CENTER
            mycellC.BorderWidth = 0.3
            mycellC.MinimumHeight = hucreyazısıhizalimiktarı
            mytableC.AddCell(mycellC)

            metin = "ÖĞRETİM YILI"
            mycellC = New PdfPCell(New Phrase(metin, Arial7kalın))
            mycellC.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellC.HorizontalAlignment = Element.ALIGN_CENTER
            mycellC.BorderWidth = 0.3
            mycellC.MinimumHeight = hucreyazısıhizalimiktarı
            mytableC.AddCell(mycellC)
            '------------------------------------------------------------------------------------------------------
            metin = "KARAR NO"
            mycellC = New PdfPCell(New Phrase(metin, Arial7kalın))
            mycellC.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellC.HorizontalAlignment = Element.ALIGN_CENTER
            mycellC.BorderWidth = 0.3
            mycellC.MinimumHeight = hucreyazısıhizalimiktarı
            mytableC.AddCell(mycellC)
            '-----------------------------------------------------------------
            metin = "KARAR TARİHİ"
            mycellC = New PdfPCell(New Phrase(metin, Arial7kalın))
            mycellC.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellC.HorizontalAlignment = Element.ALIGN_CENTER
            mycellC.BorderWidth = 0.3
            mycellC.MinimumHeight = hucreyazısıhizalimiktarı
            mytableC.AddCell(mycellC)
            '-----------------------------------------------------------------
            metin = "ÖĞRENCİ ADI SOYADI"
            mycellC = New PdfPCell(New Phrase(metin, Arial7kalın))
            mycellC.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellC.HorizontalAlignment = Element.ALIGN_CENTER
            mycellC.BorderWidth = 0.3
            mycellC.MinimumHeight = hucreyazısıhizalimiktarı
            mytableC.AddCell(mycellC)
            '-----------------------------------------------------------------
            metin = "SINIF / NO"
            mycellC = New PdfPCell(New Phrase(metin, Arial7kalın))
            mycellC.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellC.HorizontalAlignment = Element.ALIGN_CENTER
            mycellC.BorderWidth = 0.3
            mycellC.MinimumHeight = hucreyazısıhizalimiktarı
            mytableC.AddCell(mycellC)
            '-----------------------------------------------------------------
            metin = "DİLEKÇEYİ VEREN / MÜŞTEKİ"
            mycellC = New PdfPCell(New Phrase(metin, Arial7kalın))
            mycellC.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellC.HorizontalAlignment = Element.ALIGN_CENTER
            mycellC.BorderWidth = 0.3
            mycellC.MinimumHeight = hucreyazısıhizalimiktarı
            mytableC.AddCell(mycellC)
            '-----------------------------------------------------------------
            metin = "CEZAYI GEREKTİREN DAVRANIŞIN ÇEŞİDİ"
            mycellC = New PdfPCell(New Phrase(metin, Arial7kalın))
            mycellC.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellC.HorizontalAlignment = Element.ALIGN_CENTER
            mycellC.BorderWidth = 0.3
            mycellC.MinimumHeight = hucreyazısıhizalimiktarı
            mytableC.AddCell(mycellC)
            '-----------------------------------------------------------------
            metin = "İLGİLİ YÖNETMELİK MADDESİ"
            mycellC = New PdfPCell(New Phrase(metin, Arial7kalın))
            mycellC.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellC.HorizontalAlignment = Element.ALIGN_CENTER
            mycellC.BorderWidth = 0.3
            mycellC.MinimumHeight = hucreyazısıhizalimiktarı
            mytableC.AddCell(mycellC)
            '-----------------------------------------------------------------
            metin = "CEZA TÜRÜ VE SÜRESİ"
            mycellC = New PdfPCell(New Phrase(metin, Arial7kalın))
            mycellC.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellC.HorizontalAlignment = Element.ALIGN_CENTER
            mycellC.BorderWidth = 0.3
            mycellC.MinimumHeight = hucreyazısıhizalimiktarı
            mytableC.AddCell(mycellC)
            '-----------------------------------------------------------------
            metin = "İNDİRİLEN DAVRANIŞ PUANI"
            mycellC = New PdfPCell(New Phrase(metin, Arial7kalın))
            mycellC.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellC.HorizontalAlignment = Element.ALIGN_CENTER
            mycellC.BorderWidth = 0.3
            mycellC.MinimumHeight = hucreyazısıhizalimiktarı
            mytableC.AddCell(mycellC)
            '-----------------------------------------------------------------
            metin = "CEZANIN UYGULANDIĞI TARİH"
            mycellC = New PdfPCell(New Phrase(metin, Arial7kalın))
            mycellC.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellC.HorizontalAlignment = Element.ALIGN_CENTER
            mycellC.BorderWidth = 0.3
            mycellC.MinimumHeight = hucreyazısıhizalimiktarı
            mytableC.AddCell(mycellC)
            '-----------------------------------------------------------------
            metin = "ÖĞRETMENLER KURULU TARİHİ"
            mycellC = New PdfPCell(New Phrase(metin, Arial7kalın))
            mycellC.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellC.HorizontalAlignment = Element.ALIGN_CENTER
            mycellC.BorderWidth = 0.3
            mycellC.MinimumHeight = hucreyazısıhizalimiktarı
            mytableC.AddCell(mycellC)
            '-----------------------------------------------------------------
            metin = "ÖĞRETMENLER KURULU SONUCU (Davranış puanı iade durumu)"
            mycellC = New PdfPCell(New Phrase(metin, Arial7kalın))
            mycellC.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellC.HorizontalAlignment = Element.ALIGN_CENTER
            mycellC.BorderWidth = 0.3
            mycellC.MinimumHeight = hucreyazısıhizalimiktarı
            mytableC.AddCell(mycellC)
            '----------------------------------------------------------------------
            '-----------------------------------------------------------------
            mydocument.Add(mytableC)
            '-----------------------------------------------------------------
            Dim mytableCGovde As PdfPTable
            Dim mycellCGovde As PdfPCell
            ' Each grid row becomes its own 14-column table with the header's widths, written in
            ' the grid's current sorted order. It emits ColumnCount cells, so the grid is expected
            ' to have exactly 14 columns to fill one table row matching the header.
            For n As Integer = 0 To .Rows.Count - 1
                mytableCGovde = New PdfPTable(14)
                mytableCGovde.TotalWidth = mydocument.PageSize.Width - mydocument.LeftMargin - mydocument.RightMargin
                mytableCGovde.LockedWidth = True
                mytableCGovde.SetWidths(mywidthsC)
                With GridÖgrenciler
                    Dim k4 = .ColumnCount - 1
                    For k As Integer = 0 To k4
                        ' Cell values are converted to text implicitly, so numbers such as the
                        ' decision number print in their default string form.
                        metin = .Rows(n).Cells(k).Value
                        mycellCGovde = New PdfPCell(New Phrase(metin, Arial6Normal))
                        mycellCGovde.VerticalAlignment = Element.ALIGN_MIDDLE
                        mycellCGovde.HorizontalAlignment = Element.ALIGN_CENTER
                        mycellCGovde.BorderWidth = 0.3
                        ' Body rows are taller than the 30-point header rows, giving room for the
                        ' longer wrapped texts in 6-point type.
                        mycellCGovde.MinimumHeight = 33
                        mytableCGovde.AddCell(mycellCGovde)
                    Next k
                End With
                mydocument.Add(mytableCGovde)
            Next n
            '00000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000000
            '------------------------------------------------------------------------------------------------
            Dim mytableCAlt As New PdfPTable(5)
            Dim mycellCAlt As PdfPCell
            mytableCAlt.SpacingAfter = 2
            ' The signature table is 50 points narrower than the body on each side. On the
            ' landscape page it is 802 − 100 = 702 points wide, or 140.4 points for each of the
            ' five signers.
            mytableCAlt.TotalWidth = mydocument.PageSize.Width - mydocument.LeftMargin - 50 - mydocument.RightMargin - 50
            mytableCAlt.SpacingBefore = 22
            mytableCAlt.LockedWidth = True
            Dim UyeWidth = New Single() {1, 1, 1, 1, 1}
            mytableCAlt.SetWidths(UyeWidth)
            '----------------------------------------------------------------------------------------------------
            metin = KurulBaşkanı & vbNewLine & KurulAdı & " Kurulu Başkanı"
            mycellCAlt = New PdfPCell(New Phrase(metin, Arial7normal))
            mycellCAlt.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellCAlt.HorizontalAlignment = Element.ALIGN_CENTER
            mycellCAlt.BorderWidth = 0
            mytableCAlt.AddCell(mycellCAlt)
            '-----------------------------------------------------------------
            metin = Üye1 & vbNewLine & "Üye"
            mycellCAlt = New PdfPCell(New Phrase(metin, Arial7normal))
            mycellCAlt.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellCAlt.HorizontalAlignment = Element.ALIGN_CENTER
            mycellCAlt.BorderWidth = 0
            mytableCAlt.AddCell(mycellCAlt)
            '-----------------------------------------------------------------
            metin = Üye2 & vbNewLine & "Üye"
            mycellCAlt = New PdfPCell(New Phrase(metin, Arial7normal))
            mycellCAlt.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellCAlt.HorizontalAlignment = Element.ALIGN_CENTER
            mycellCAlt.BorderWidth = 0
            mytableCAlt.AddCell(mycellCAlt)
            '-----------------------------------------------------------------
            metin = Üye3 & vbNewLine & "Üye"
            mycellCAlt = New PdfPCell(New Phrase(metin, Arial7normal))
            mycellCAlt.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellCAlt.HorizontalAlignment = Element.ALIGN_CENTER
            mycellCAlt.BorderWidth = 0
            mytableCAlt.AddCell(mycellCAlt)
            '-----------------------------------------------------------------
            metin = Üye4 & vbNewLine & "Üye"
            mycellCAlt = New PdfPCell(New Phrase(metin, Arial7normal))
            mycellCAlt.VerticalAlignment = Element.ALIGN_MIDDLE
            mycellCAlt.HorizontalAlignment = Element.ALIGN_CENTER
            mycellCAlt.BorderWidth = 0
            mytableCAlt.AddCell(mycellCAlt)
            '-----------------------------------------------------------------
            metin = "....../....../20......" & vbNewLine & vbNewLine & Müdüradı & vbNewLine & "Okul Müdürü"
            mycellCAlt = New PdfPCell(New Phrase(metin, Arial7normal))
            mycellCAlt.VerticalAlignment = Element.ALIGN_BOTTOM
            mycellCAlt.HorizontalAlignment = Element.ALIGN_CENTER
            mycellCAlt.BorderWidth = 0
            mycellCAlt.Colspan = 5
            mycellCAlt.MinimumHeight = 44
            mytableCAlt.AddCell(mycellCAlt)
            '-----------------------------------------------------------------
            '-----------------------------------------------------------------
            mydocument.Add(mytableCAlt)
        End With
        '-----------------------------------------------------------------
        mydocument.Close()
        '------------------------------------------------------------

        If DemoBoolean = False Then

            ' When DemoBoolean is False, a PdfStamper copies the finished PDF into
            ' DİSİPLİNdemorapor.pdf with img.jpg drawn beneath each page's content. The file
            ' written above is then deleted and the stamped copy is opened.
            Dim myreader As PdfReader = Nothing
            Dim mystamper As PdfStamper = Nothing
            Dim myImage As iTextSharp.text.Image
            Dim cb As PdfContentByte
            Dim MediaBox As iTextSharp.text.Rectangle
            Dim sayfasayısı As Integer = 0


            Dim LogoDosyaAd_u As String = Application.StartupPath & "\" & "img.jpg"
            Dim GeciciPdfdosyaAdı2 As String = Application.StartupPath & "\" & "DİSİPLİNdemorapor.pdf"

            myreader = New iTextSharp.text.pdf.PdfReader(GeciciPdfdosyaAdı)
            ' The size of page 1, with rotation applied, is used to centre the image on every
            ' page.
            MediaBox = myreader.GetPageSizeWithRotation(1)
            mystamper = New PdfStamper(myreader, New FileStream(GeciciPdfdosyaAdı2, FileMode.Create))

            ' Without img.jpg, a warning is shown and the unstamped file is deleted, so no
            ' document is opened.
            If System.IO.File.Exists(LogoDosyaAd_u) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", vbCritical, "UYARI")
                If System.IO.File.Exists(GeciciPdfdosyaAdı) Then System.IO.File.Delete(GeciciPdfdosyaAdı)
            Else
                myImage = iTextSharp.text.Image.GetInstance(LogoDosyaAd_u)
                Dim x As Single
                Dim y As Single
                ' An image larger than the page in either direction is scaled to fit with its
                ' aspect ratio kept, then centred. For a 1000×500 image on an 842 by 595 box, the
                ' factor is min(0.842, 1.19) = 0.842, giving 842×421 placed at x = 0, y = 87.
                If myImage.Width > MediaBox.Width OrElse myImage.Height > MediaBox.Height Then 'Images are larger than page size

                    myImage.ScaleToFit(MediaBox.Width, MediaBox.Height)

                    x = (MediaBox.Width - myImage.ScaledWidth) / 2
                    y = (MediaBox.Height - myImage.ScaledHeight) / 2
                Else
                    ' An image that already fits keeps its natural size and is only centred.
                    x = (MediaBox.Width - myImage.Width) / 2
                    y = (MediaBox.Height - myImage.Height) / 2
                End If
                myImage.SetAbsolutePosition(x, y)
                sayfasayısı = myreader.NumberOfPages
                For pagenumber As Integer = 1 To sayfasayısı
                    ' Drawing on the under-content puts the image behind the existing text and
                    ' tables rather than over them.
                    cb = mystamper.GetUnderContent(pagenumber)
                    cb.AddImage(myImage)

                Next pagenumber
                ' The stamper is closed before the reader and before the source file is deleted,
                ' since it reads pages from that file while writing the copy.
                mystamper.Close()
                myreader.Close()

                If System.IO.File.Exists(GeciciPdfdosyaAdı) Then System.IO.File.Delete(GeciciPdfdosyaAdı)
                BelgeAç(GeciciPdfdosyaAdı2)

            End If

        Else
            ' With DemoBoolean True, the generated file is opened directly, without the image.
            BelgeAç(GeciciPdfdosyaAdı)

        End If

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Ticking or unticking any of the three checkboxes requeries the database and rebuilds the
    ''' grid with the new combination of restoration states.
    ''' </summary>
    Private Sub CboxGöster0_CheckedChanged(sender As Object, e As EventArgs) Handles CboxGöster0.CheckedChanged
        GösterÖgrenciler()
    End Sub

    ''' <summary>
    ''' Same rebuild, triggered by the not-restored checkbox.
    ''' </summary>
    Private Sub CboxGöster1_CheckedChanged(sender As Object, e As EventArgs) Handles CboxGöster1.CheckedChanged
        GösterÖgrenciler()
    End Sub

    ''' <summary>
    ''' Same rebuild, triggered by the checkbox for records with no restoration state.
    ''' </summary>
    Private Sub CboxGöster2_CheckedChanged(sender As Object, e As EventArgs) Handles CboxGöster2.CheckedChanged
        GösterÖgrenciler()
    End Sub
End Class
