' Lets the user mark students who received a sanction in a chosen school year, record whether the
' sanction was lifted, and print the list as a landscape A4 PDF. Göster fills GridÖgrenciler from
' the olayÖgrenciler table, showing either only rows with a non-empty verilenceza or all rows,
' depending on OPTgöster0. The tick column 1 drives SeçimKontrol, which enables BtnKaydet only
' while at least one row is ticked. BtnKaydet_Click writes iadetarih and iadedurumu back through a
' parameterised ADODB query and recolours the row. Yazdir reads the grid as it is displayed, so
' the report's content and order follow the last Göster and any saves since.
Imports ADODB
Imports iTextSharp
Imports iTextSharp.text.pdf
Imports iTextSharp.text
Imports iTextSharp.awt
Imports iTextSharp.xmp
Imports iTextSharp.text.html
Imports System.IO
Imports System.Globalization.CultureInfo

Public Class Frm10yaptırımSilme

    ''' <summary>
    ''' These fields hold the values of the row being saved, and BtnKaydet_Click overwrites them for
    ''' each ticked row. iögretimYılı also holds the year that Göster last loaded.
    ''' </summary>
    Dim iögretimYılı, iTarih, iDurum, iÖgrenciKararNo, iÖgrenciKararTarihi As String
    Dim iÖgrenciAd, iÖgrenciSınıf, iÖgrenciNo As String
    Private Sub Frm10yaptırımSilme_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        Dim pbreite As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim pYükse As Integer = Screen.PrimaryScreen.Bounds.Height
        ' The form is sized to 90% of the primary screen's width and 80% of its height, and offset
        ' by 5% and 10%. For example, on a 1920x1080 screen the form is 1728x864 at (96, 108).
        Me.Size = New System.Drawing.Size(pbreite - pbreite / 10, pYükse - pYükse / 5)
        Me.Location = New System.Drawing.Point(pbreite / 20, pYükse / 10)

        ' KurumBilgiAl must run first, because it comes before the check on ÖgretimYılı. With an
        ' empty year the form closes before any control is filled.
        KurumBilgiAl()
        If ÖgretimYılı = "" Then
            MsgBox("Öğretim yılı girilmemiş. Genel bilgi girişinden öğretim yılını ve diğer bilgileri doldurun.", vbCritical, "UYARI")
            Me.Close()
            Exit Sub
        End If

        Dim i As Integer
        CboxÖgretimYılı.Items.Clear()
        ' Offers the school years 2016-2017 through 2049-2050, which is 34 entries, and preselects
        ' the one equal to ÖgretimYılı. If that year is not in the range, the first entry stays
        ' selected. Setting SelectedIndex raises SelectedIndexChanged, which calls Göster, so the
        ' grid can already load here.
        For i = 2017 To 2050
            CboxÖgretimYılı.Items.Add(i - 1 & "-" & i)
        Next
        CboxÖgretimYılı.SelectedIndex = 0
        For i = 0 To CboxÖgretimYılı.Items.Count - 1
            If CboxÖgretimYılı.Items(i) = ÖgretimYılı Then
                CboxÖgretimYılı.SelectedIndex = i : Exit For
            End If
        Next

        DTiadeTarih.Value = Now().Date

        ' These two texts are the exact values that the grid colouring compares against, so they
        ' must stay identical to those literals.
        CBoxiadeDurumu.Items.Clear()
        CBoxiadeDurumu.Items.Add("YAPTIRIM KARARI KALDIRILDI")
        CBoxiadeDurumu.Items.Add("YAPTIRIM KARARI KALDIRILMADI")
        CBoxiadeDurumu.SelectedIndex = 0


        ' Göster fills the grid before CBOXgöster reads column 1's display rectangle and before
        ' SeçimKontrol counts ticks. New rows start unticked, so BtnKaydet starts disabled.
        Göster()
        CBOXgöster()
        SeçimKontrol()
    End Sub
    ''' <summary>
    ''' Counts the rows whose column-1 value equals True and enables BtnKaydet only when the count
    ''' is above zero. An empty grid leaves the button disabled.
    ''' </summary>
    Sub SeçimKontrol()
        Dim say As Integer = 0
        BtnKaydet.Enabled = False
        With GridÖgrenciler
            Dim i As Integer
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then say += 1
            Next
        End With
        If say > 0 Then BtnKaydet.Enabled = True
    End Sub
    ''' <summary>
    ''' Places CBoxTümü over the SEÇ header cell. Both controls sit in GroupBox5, so adding the
    ''' grid's location gives coordinates in their shared parent. The 2 px offset and the 4 px
    ''' shorter height keep the header border visible. The width is the column's own: Mono gives every
    ''' header cell's Size a width of 100.
    ''' </summary>
    Sub CBOXgöster()
        With GridÖgrenciler
            Dim P As Point, Ps As New Point
            Dim BS As Size
            P = .GetColumnDisplayRectangle(1, False).Location
            P.X = P.X + .Location.X
            P.Y = P.Y + .Location.Y + 2
            BS.Height = .Columns(1).HeaderCell.Size.Height - 4
            BS.Width = .Columns(1).Width
            CBoxTümü.Location = P
            CBoxTümü.Size = BS
        End With
    End Sub
    ''' <summary>
    ''' Builds a command on the shared conn with one positional adVarWChar input parameter per
    ''' value, in the same order as the ? marks in sorgu. Appending "" turns Nothing into an empty
    ''' string. The size is kept at 1 or more, so an empty value is still sent with size 1.
    ''' </summary>
    Function KomutHazırla(ByVal sorgu As String, ByVal ParamArray değerler() As String) As ADODB.Command
        Dim komut As New ADODB.Command
        komut.ActiveConnection = conn
        komut.CommandText = sorgu
        For Each değer As String In değerler
            Dim metin As String = değer & ""
            komut.Parameters.Append(komut.CreateParameter("", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, metin.Length), metin))
        Next
        Return komut
    End Function
    ''' <summary>
    ''' Does nothing when the year list is empty. Otherwise it copies the selected year text into
    ''' iögretimYılı and loads either the filtered rows or all rows.
    ''' </summary>
    Sub Göster()

        If CboxÖgretimYılı.Items.Count > 0 Then Else Exit Sub
        iögretimYılı = CboxÖgretimYılı.text

        If OPTgöster0.Checked Then
            GösterYaptırımAlanlar()
        Else
            ÖgrencigösterTümü()
        End If


    End Sub
    ''' <summary>
    ''' Loads the year's rows whose verilenceza is not empty. Both loaders use the same layout: 0
    ''' row number, 1 tick, 2 year, 3 numeric karar no with its raw text in Tag, 4 date, 5 name, 6
    ''' class, 7 school number, 8 sanction, 9 article and explanation on two lines, 10 lifting date,
    ''' 11 lifting state.
    ''' </summary>
    Sub GösterYaptırımAlanlar()
        Dim sor As String
        sor = "Select * from olayÖgrenciler where ögretimyılı=?"
        rs = New ADODB.Recordset
        rs.Open(KomutHazırla(sor, iögretimYılı), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' EOF and BOF together mean an empty result, so the grid is just cleared.
        If (rs.EOF And rs.BOF) Then
            GridÖgrenciler.Rows.Clear()
        Else
            With GridÖgrenciler
                Dim yazıoy As String
                .Rows.Clear()
                While Not rs.EOF
                    yazıoy = rs.Fields("verilenceza").Value & ""
                    If yazıoy <> "" Then
                        ' sr is the 1-based number of the row about to be added, so the new row is
                        ' addressed as sr - 1.
                        Dim sr As Integer = .Rows.Count + 1
                        Dim str() As String = {sr.ToString}
                        .Rows.Add(str)
                        .Rows(sr - 1).Cells(1).Value = False
                        .Rows(sr - 1).Cells(2).Value = iögretimYılı
                        ' Value holds Val of the stored text so that the column sorts numerically,
                        ' for example "12" after "9". Text with no leading number gives 0. Tag
                        ' keeps the original text, which the save query matches against.
                        .Rows(sr - 1).Cells(3).Value = Val(rs.Fields("kararno").Value & "")
                        .Rows(sr - 1).Cells(3).Tag = rs.Fields("kararno").Value & ""
                        .Rows(sr - 1).Cells(4).Value = rs.Fields("karartarihi").Value & ""
                        .Rows(sr - 1).Cells(5).Value = rs.Fields("adsoyad").Value & ""
                        .Rows(sr - 1).Cells(6).Value = rs.Fields("sınıf").Value & ""
                        .Rows(sr - 1).Cells(7).Value = rs.Fields("okulno").Value & ""
                        .Rows(sr - 1).Cells(8).Value = rs.Fields("verilenceza").Value & ""
                        .Rows(sr - 1).Cells(9).Value = rs.Fields("yönmaddesi").Value & vbNewLine & rs.Fields("yönaçıklama").Value & ""
                        .Rows(sr - 1).Cells(10).Value = rs.Fields("iadetarih").Value & ""
                        .Rows(sr - 1).Cells(11).Value = rs.Fields("iadedurumu").Value & ""
                        ' Rows with a recorded decision turn green when the sanction was lifted
                        ' and pink when it was not. Any other state text keeps the default colour.
                        If .Rows(sr - 1).Cells(11).Value = "YAPTIRIM KARARI KALDIRILDI" Then
                            .Rows(sr - 1).DefaultCellStyle.BackColor = Color.GreenYellow
                        ElseIf .Rows(sr - 1).Cells(11).Value = "YAPTIRIM KARARI KALDIRILMADI" Then
                            .Rows(sr - 1).DefaultCellStyle.BackColor = Color.LightPink
                        End If
                    End If
                    rs.MoveNext()
                End While
                ' After sorting by karar no, column 0 is renumbered so the numbers follow the
                ' sorted order instead of the load order.
                .Sort(.Columns(3), ComponentModel.ListSortDirection.Ascending)

                For xyz As Integer = 0 To .Rows.Count - 1
                    .Rows(xyz).Cells(0).Value = xyz + 1
                Next
            End With
        End If
        ' rs is shared by every query in the form, so it is closed and released before the next
        ' query opens it again.
        rs.Close() : rs = Nothing
    End Sub
    ''' <summary>
    ''' Works like GösterYaptırımAlanlar but adds every row of the year, including those with an
    ''' empty verilenceza.
    ''' </summary>
    Sub ÖgrencigösterTümü()

        Dim sor As String
        sor = "Select * from olayÖgrenciler where ögretimyılı=?"
        rs = New ADODB.Recordset
        rs.Open(KomutHazırla(sor, iögretimYılı), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If (rs.EOF And rs.BOF) Then
            GridÖgrenciler.Rows.Clear()
        Else
            With GridÖgrenciler
                .Rows.Clear()
                While Not rs.EOF
                    Dim sr As Integer = .Rows.Count + 1
                    Dim str() As String = {sr.ToString}
                    .Rows.Add(str)
                    .Rows(sr - 1).Cells(1).Value = False
                    .Rows(sr - 1).Cells(2).Value = iögretimYılı
                    .Rows(sr - 1).Cells(3).Value = Val(rs.Fields("kararno").Value & "")
                    .Rows(sr - 1).Cells(3).Tag = rs.Fields("kararno").Value & ""
                    .Rows(sr - 1).Cells(4).Value = rs.Fields("karartarihi").Value & ""
                    .Rows(sr - 1).Cells(5).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(sr - 1).Cells(6).Value = rs.Fields("sınıf").Value & ""
                    .Rows(sr - 1).Cells(7).Value = rs.Fields("okulno").Value & ""
                    .Rows(sr - 1).Cells(8).Value = rs.Fields("verilenceza").Value & ""
                    .Rows(sr - 1).Cells(9).Value = rs.Fields("yönmaddesi").Value & vbNewLine & rs.Fields("yönaçıklama").Value & ""
                    .Rows(sr - 1).Cells(10).Value = rs.Fields("iadetarih").Value & ""
                    .Rows(sr - 1).Cells(11).Value = rs.Fields("iadedurumu").Value & ""
                    If .Rows(sr - 1).Cells(11).Value = "YAPTIRIM KARARI KALDIRILDI" Then
                        .Rows(sr - 1).DefaultCellStyle.BackColor = Color.GreenYellow
                    ElseIf .Rows(sr - 1).Cells(11).Value = "YAPTIRIM KARARI KALDIRILMADI" Then
                        .Rows(sr - 1).DefaultCellStyle.BackColor = Color.LightPink
                    End If
                    rs.MoveNext()
                End While
                .Sort(.Columns(3), ComponentModel.ListSortDirection.Ascending)

                For xyz As Integer = 0 To .Rows.Count - 1
                    .Rows(xyz).Cells(0).Value = xyz + 1
                Next
            End With
        End If
        rs.Close() : rs = Nothing

    End Sub

    ''' <summary>
    ''' Stamps every ticked row with the chosen date and state. The date text comes from
    ''' ToShortDateString, so its format follows the current culture.
    ''' </summary>
    Private Sub BtnKaydet_Click(sender As System.Object, e As System.EventArgs) Handles BtnKaydet.Click
        iTarih = DTiadeTarih.Value.Date.ToShortDateString() : iDurum = CBoxiadeDurumu.Text
        With GridÖgrenciler
            Dim a As Integer
            For a = 0 To .Rows.Count - 1
                If (.Rows(a).Cells(1).Value = True) Then
                    ' The key values come from the grid, not the database, so the record must
                    ' still match all six fields exactly for the lookup to find it.
                    iögretimYılı = .Rows(a).Cells(2).Value
                    iÖgrenciKararNo = .Rows(a).Cells(3).Tag & ""
                    iÖgrenciKararTarihi = .Rows(a).Cells(4).Value
                    iÖgrenciAd = .Rows(a).Cells(5).Value
                    iÖgrenciSınıf = .Rows(a).Cells(6).Value
                    iÖgrenciNo = .Rows(a).Cells(7).Value
                    ' KARAR NO shows Val(kararno); its Tag keeps the stored text, and Val of a
                    ' missing number is 0.
                    If Val(iÖgrenciKararNo) = 0 And iÖgrenciKararTarihi = "" Then
                        MsgBox(iÖgrenciAd & " adlı öğrenci için KARAR NO ve KARAR TARİHİ girilmemiş." & vbNewLine & "KAYIT EDİLMEYECEK.", vbCritical, "UYARI)")
                    Else

                        Dim dizi As String
                        dizi = "Select * from olayÖgrenciler where ögretimyılı=? and kararno=? and karartarihi=? and adsoyad=? and sınıf=? and okulno=?"
                        rs = New ADODB.Recordset
                        ' The ? placeholders are filled in this order: year, karar no text from
                        ' the Tag, date, name, class, school number.
                        rs.Open(KomutHazırla(dizi, iögretimYılı, iÖgrenciKararNo, iÖgrenciKararTarihi, iÖgrenciAd, iÖgrenciSınıf, iÖgrenciNo), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                        ' When there is no match, the row is left untouched and a warning is
                        ' shown. When several records match, only the first one, where the
                        ' recordset is positioned, is updated.
                        If (rs.EOF And rs.BOF) Then
                            MsgBox(iÖgrenciAd & " adlı öğrenci için kayıt bulunamadı." & vbNewLine & "KAYIT EDİLMEYECEK.", vbCritical, "UYARI")
                        Else
                            rs.Fields("iadetarih").Value = iTarih
                            rs.Fields("iadedurumu").Value = iDurum
                            ' The grid cells change only after Update returns, so if Update
                            ' throws, the row keeps its old values.
                            rs.Update()
                            .Rows(a).Cells(10).Value = iTarih
                            .Rows(a).Cells(11).Value = iDurum
                            If .Rows(a).Cells(11).Value = "YAPTIRIM KARARI KALDIRILDI" Then
                                .Rows(a).DefaultCellStyle.BackColor = Color.GreenYellow
                            ElseIf .Rows(a).Cells(11).Value = "YAPTIRIM KARARI KALDIRILMADI" Then
                                .Rows(a).DefaultCellStyle.BackColor = Color.LightPink
                            End If
                        End If
                        rs.Close() : rs = Nothing
                    End If
                End If

            Next
        End With
    End Sub

    ''' <summary>
    ''' Switching options raises CheckedChanged on both option buttons, so Göster runs twice per
    ''' switch. Each run clears and reloads the grid, which drops all ticks.
    ''' </summary>
    Private Sub OPTGöster0_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OPTGöster0.CheckedChanged
        Göster()
    End Sub

    Private Sub OPTGöster1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles OPTGöster1.CheckedChanged
        Göster()
    End Sub

    Private Sub GridÖgrenciler_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridÖgrenciler.CellContentClick
    End Sub

    ''' <summary>
    ''' A negative row index means a header click and is ignored. A click on the tick cell flips its
    ''' value directly instead of waiting for the editor to commit, so SeçimKontrol sees the new
    ''' state straight away.
    ''' </summary>
    Private Sub GridÖgrenciler_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridÖgrenciler.CellClick
        Dim grid As DataGridView = GridÖgrenciler
        If e.RowIndex < 0 Then Exit Sub
        If e.ColumnIndex = 1 Then
            grid(e.ColumnIndex, e.RowIndex).Style.BackColor = grid(1, e.RowIndex).Style.BackColor
            grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(grid.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            If Convert.ToBoolean(grid.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then
            End If
        End If
        SeçimKontrol()
        ' CBoxTümü is placed again from column 1's current display rectangle after every click.
        CBOXgöster()
    End Sub

    ''' <summary>
    ''' Sets column 1 in every row to match the select-all box, then rechecks BtnKaydet. Rows loaded
    ''' later still start unticked, whatever this box shows.
    ''' </summary>
    Private Sub CBoxTümü_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CBoxTümü.CheckedChanged
        With GridÖgrenciler
            If CBoxTümü.Checked Then
                Dim i As Integer
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = True
                Next
            Else
                Dim i As Integer
                For i = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = False
                Next

            End If
        End With
        SeçimKontrol()
    End Sub

    ''' <summary>
    ''' Changing the year reloads the grid and discards any ticks.
    ''' </summary>
    Private Sub CboxÖgretimYılı_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles CboxÖgretimYılı.SelectedIndexChanged
        Göster()
    End Sub

    Private Sub BtnKapat_Click(sender As System.Object, e As System.EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' When DemoBoolean is False, the Frm17Hakkinda dialog is shown instead of the report.
    ''' </summary>
    Private Sub BtnYazdir_Click(sender As System.Object, e As System.EventArgs) Handles BtnYazdir.Click

        If DemoBoolean = False Then
            Dim frmHakkinda As New Frm17Hakkinda
            frmHakkinda.ShowDialog()
        Else
            Yazdir()
        End If

    End Sub
    ''' <summary>
    ''' Builds the report from the grid as it currently appears, writes it under the application's
    ''' startup folder and opens it.
    ''' </summary>
    Sub Yazdir()
        Me.Cursor = Cursors.WaitCursor

        Dim iSayı As Integer = 0
        Dim isim As String = "yaptirim-karari-kaldirma-raporu"
        Dim yol As String
        ' Tries yaptirim-karari-kaldirma-raporu0.pdf, then 1, 2 and so on. If a file with that
        ' name exists, whatever AçıkBelge returns for it is killed and the file is deleted; if
        ' either step throws, the next number is tried. The loop stops at the first name that
        ' either does not exist or could be deleted.
        Do
            yol = Application.StartupPath & "\" & isim & iSayı & ".pdf"
            Try
                If File.Exists(yol) Then   'önceden oluşturulmuşsa siliniyor.
                    Dim isle = AçıkBelge(yol) : isle.Kill()
                    File.Delete(yol)
                End If
            Catch ex As Exception
                iSayı += 1 'isim çakışma hatasında
                Continue Do
            End Try
            Exit Do
        Loop
        Dim Sırano As Integer = 6

        ' Landscape A4 with 20 pt margins. Every table below is locked to the page width minus
        ' both margins, and its relative column widths scale to that width.
        Dim dr As New Document(PageSize.A4.Rotate(), 20, 20, 20, 20)
        Dim pd As PdfWriter = PdfWriter.GetInstance(dr, New FileStream(yol.ToString, FileMode.Create))
        ' The text uses tahoma.ttf from FontKlasörü with IDENTITY_H encoding and embedding, so
        ' Turkish letters such as Ğ and İ print. The font file must be present in that folder.
        Dim helevetica As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, True)

        Dim bslık As New Font(helevetica, 16, iTextSharp.text.Font.BOLD)
        Dim bslık2 As New Font(helevetica, 12, iTextSharp.text.Font.BOLD)
        Dim bslık3 As New Font(helevetica, 8, iTextSharp.text.Font.BOLD)
        Dim bslık4 As New Font(helevetica, 7, iTextSharp.text.Font.BOLD)
        Dim Altbaslık As New Font(helevetica, 8, iTextSharp.text.Font.NORMAL)
        Dim AltbaslıkKüçük As New Font(helevetica, 7, iTextSharp.text.Font.NORMAL)
        Dim bslık4Tirnak As New Font(helevetica, 7, iTextSharp.text.Font.ITALIC)
        Dim Altbaslı6 As New Font(helevetica, 6, iTextSharp.text.Font.NORMAL)
        If Not dr.IsOpen Then
            dr.Open()
        End If
        ' Called again so that the school name, board members and principal printed below are
        ' current.
        KurumBilgiAl()
        Dim fontYüksekligi As Integer = 30

        Dim SYdr As DataGridView = GridÖgrenciler
        Dim strng As String = ""
        Dim prgrfTablo As PdfPTable = New PdfPTable(1)
        prgrfTablo.SpacingAfter = 2 : prgrfTablo.TotalWidth = dr.PageSize.Width - dr.LeftMargin - dr.RightMargin : prgrfTablo.SpacingBefore = 2
        prgrfTablo.LockedWidth = True
        Dim cellolusan(0) As Single
        cellolusan(0) = 1

        prgrfTablo.SetWidths(cellolusan)
        strng = "ÖĞRENCİ DAVRANIŞLARINI DEĞERLENDİRME KURULU TARAFINDAN YAPTIRIM KARARI KALDIRILAN ÖĞRENCİLER ÇİZELGESİ"
        Dim pdfCell As PdfPCell = New PdfPCell(New Phrase(strng, bslık2))
        pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : pdfCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER : pdfCell.BorderWidth = 0 : pdfCell.MinimumHeight = 22
        prgrfTablo.AddCell(pdfCell)
        strng = ""
        strng = OkulAdı & "nde yaptırım uygulanan öğrencilerin MEB Okul Öncesi Eğitim ve İlköğretim Kurumları Yönetmeliğinin 62. Maddesinin 3. Fıkrası gereğince Uygulanan Yaptırımların kaldırılıp kaldırılmayacağınıgörüşmüş ve alınan kararlar öğrencinin karşısına yazılmıştır."
        pdfCell = New PdfPCell(New Phrase(strng, bslık3))
        pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : pdfCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER : pdfCell.BorderWidth = 0 : pdfCell.MinimumHeight = 22
        prgrfTablo.AddCell(pdfCell)
        dr.Add(prgrfTablo)


        ' The PDF has one column per grid column except column 1, the tick column, hence
        ' ColumnCount - 1.
        Dim kolonSayısı As Integer = GridÖgrenciler.ColumnCount - 1
        Dim Satır As Integer = GridÖgrenciler.RowCount - 1
        Dim tablo As PdfPTable = New PdfPTable(kolonSayısı)


        tablo.SpacingAfter = 2 : tablo.TotalWidth = dr.PageSize.Width - dr.LeftMargin - dr.RightMargin : tablo.SpacingBefore = 2
        tablo.LockedWidth = True

        Dim genislik As Integer()
        ReDim genislik(kolonSayısı - 1) 'dizideki eleman sayısı

        ' Relative widths: index 0 and 2 get 2, index 4 gets 5, index 7 gets 3, index 8 gets 8,
        ' the last index gets 6 and the rest get 3. These are PDF indices, and the PDF has no tick
        ' column, so PDF index 4 is grid column 5, the name. With the 12 grid columns that the
        ' loaders fill, kolonSayısı is 11, and index 10, the lifting state, gets 6.
        For i As Integer = 0 To kolonSayısı - 1 'kolon genişlikleri veriliyor
            If i = 0 Or i = 2 Then
                genislik(i) = 2
            ElseIf i = 4 Then
                genislik(i) = 5
            ElseIf i = 7 Then
                genislik(i) = 3
            ElseIf i = 8 Then
                genislik(i) = 8
            ElseIf i = kolonSayısı - 1 Then
                genislik(i) = 6
            Else                    'diğer cellar
                genislik(i) = 3
            End If
        Next
        tablo.SetWidths(genislik)

        Dim yg As Integer = 10
        '__________________________________tablonun ilk satırına basılacak kolonBaşlıkları
        Dim y As Integer
        ' Column 1 is skipped here just as it is in the data rows, so the header cells line up
        ' with the width array.
        For x As Integer = 0 To GridÖgrenciler.ColumnCount - 1
            If x = 1 Then
            Else
                strng = GridÖgrenciler.Columns(x).HeaderText
                pdfCell = New PdfPCell(New Phrase(strng, bslık4))
                pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : pdfCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER : pdfCell.BorderWidth = 0.3 : pdfCell.MinimumHeight = fontYüksekligi
                tablo.AddCell(pdfCell)
            End If
            yg = 20
        Next
        dr.Add(tablo)


        ' Each grid row becomes its own one-row table with the same widths and is added straight
        ' to the document.
        For y = 0 To SYdr.Rows.Count - 1
            'cellere yazdırma
            Dim Dbtablo As PdfPTable = New PdfPTable(kolonSayısı)
            Dbtablo.TotalWidth = dr.PageSize.Width - dr.LeftMargin - dr.RightMargin
            Dbtablo.LockedWidth = True
            Dbtablo.SetWidths(genislik)
            Dim kolonSyısı As Integer = SYdr.ColumnCount - 1
            For k As Integer = 0 To kolonSyısı
                If k = 1 Then
                Else
                    ' The cell value is converted to text here, so column 3 prints the numeric
                    ' karar no, not the text kept in its Tag.
                    strng = SYdr.Rows(y).Cells(k).Value
                    pdfCell = New PdfPCell(New Phrase(strng, Altbaslı6))
                    pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : pdfCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER : pdfCell.BorderWidth = 0.3 : pdfCell.MinimumHeight = 33
                    Dbtablo.AddCell(pdfCell)
                End If
                yg = 40
            Next
            dr.Add(Dbtablo)
        Next


        ' The signature block has five equal cells for the board chair and four members, and is
        ' 100 pt narrower than the tables above. A full-width cell below it holds the date blank
        ' and the principal.
        Dim Imzatablo As PdfPTable = New PdfPTable(5)
        Imzatablo.SpacingAfter = 2 : Imzatablo.TotalWidth = dr.PageSize.Width - dr.LeftMargin - 50 - dr.RightMargin - 50 : Imzatablo.SpacingBefore = 22
        Imzatablo.LockedWidth = True
        Dim imzolusan(4) As Single
        imzolusan(0) = 1 : imzolusan(1) = 1 : imzolusan(2) = 1 : imzolusan(3) = 1 : imzolusan(4) = 1
        Imzatablo.SetWidths(imzolusan)

        strng = KurulBaşkanı & vbNewLine & KurulAdı & " Kurulu Başkanı"
        pdfCell = New PdfPCell(New Phrase(strng, AltbaslıkKüçük))

        pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : pdfCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER : pdfCell.BorderWidth = 0
        Imzatablo.AddCell(pdfCell)

        strng = Üye1 & vbNewLine & "Üye"

        pdfCell = New PdfPCell(New Phrase(strng, AltbaslıkKüçük)) : pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : pdfCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER : pdfCell.BorderWidth = 0
        Imzatablo.AddCell(pdfCell)

        strng = Üye2 & vbNewLine & "Üye"

        pdfCell = New PdfPCell(New Phrase(strng, AltbaslıkKüçük)) : pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : pdfCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER : pdfCell.BorderWidth = 0
        Imzatablo.AddCell(pdfCell)

        strng = Üye3 & vbNewLine & "Üye"

        pdfCell = New PdfPCell(New Phrase(strng, AltbaslıkKüçük)) : pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : pdfCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER : pdfCell.BorderWidth = 0
        Imzatablo.AddCell(pdfCell)

        strng = Üye4 & vbNewLine & "Üye"

        pdfCell = New PdfPCell(New Phrase(strng, AltbaslıkKüçük)) : pdfCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE : pdfCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER : pdfCell.BorderWidth = 0
        Imzatablo.AddCell(pdfCell)
        strng = "....../....../20......" & vbNewLine & vbNewLine & Müdüradı & vbNewLine & "Okul Müdürü"
        pdfCell = New PdfPCell(New Phrase(strng, AltbaslıkKüçük)) : pdfCell.VerticalAlignment = PdfPCell.ALIGN_BOTTOM : pdfCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER : pdfCell.BorderWidth = 0
        pdfCell.Colspan = 5 : pdfCell.MinimumHeight = 44
        Imzatablo.AddCell(pdfCell)

        dr.Add(Imzatablo)

        SYdr = Nothing

        ' The document must be closed before the file at yol is complete and can be read back or
        ' opened.
        dr.Close() 'raporu kapatıyor


        ' This branch runs when DemoBoolean is not True: img.jpg is placed under the content of
        ' each page of the finished file, the result is written to a second file, and the first
        ' file is deleted. Through BtnYazdir, Yazdir runs only when DemoBoolean is True, so that
        ' call path takes the BelgeAç(yol) branch.
        If Not DemoBoolean = True Then
            Dim pdfR As PdfReader = Nothing
            Dim stamp As PdfStamper = Nothing
            Dim image As iTextSharp.text.Image = Nothing
            Dim content As PdfContentByte = Nothing
            Dim mediaBox As iTextSharp.text.Rectangle = Nothing
            Dim xPosition As Single
            Dim yPosition As Single
            Dim toplamSayfa As Integer = 0
            Dim imgYol As String = Application.StartupPath & "\img.jpg"

            Dim yeniDosya As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"
            pdfR = New PdfReader(yol)
            mediaBox = pdfR.GetPageSizeWithRotation(1)

            stamp = New PdfStamper(pdfR, New FileStream(yeniDosya, FileMode.Create))


            'Bir resim Oluştur
            If File.Exists(imgYol) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", vbCritical, "UYARI")
                If File.Exists(yol) Then File.Delete(yol)
            Else
                image = iTextSharp.text.Image.GetInstance(imgYol)


                'Resmi, sayfada tam ortalamasını ayarlıyor.
                If image.Width > mediaBox.Width OrElse image.Height > mediaBox.Height Then
                    image.ScaleToFit(mediaBox.Width, mediaBox.Height)
                    xPosition = (mediaBox.Width - image.ScaledWidth) / 2
                    yPosition = (mediaBox.Height - image.ScaledHeight) / 2
                Else
                    xPosition = (mediaBox.Width - image.Width) / 2
                    yPosition = (mediaBox.Height - image.Height) / 2
                End If
                image.SetAbsolutePosition(xPosition, yPosition)

                toplamSayfa = pdfR.NumberOfPages

                'PDF dosyasındaki sayfalara resmi basıyor.
                For i As Integer = 1 To toplamSayfa
                    content = stamp.GetUnderContent(i)   ' <- "GetUnderContent",resmin altta kalmasını sağlıyor. "GetOverContent" ile seçerseniz resim üstte kalır.
                    content.AddImage(image)
                Next

                ' The stamper is closed before the reader, so the stamped file is complete before
                ' the source file is deleted and the result is opened.
                stamp.Close()
                pdfR.Close()
                If File.Exists(yol) Then File.Delete(yol)
                BelgeAç(yeniDosya)
            End If

        Else
            BelgeAç(yol)
        End If
        yg = 100

        Me.Cursor = Cursors.Default
    End Sub
    Private Sub GridÖgrenciler_ColumnStateChanged(sender As Object, e As System.Windows.Forms.DataGridViewColumnStateChangedEventArgs) Handles GridÖgrenciler.ColumnStateChanged

        'satır seçilirken seçili başlığın arkaplan rengini varsayılan başlık renginde tutar
        Dim dg As DataGridView = DirectCast(sender, DataGridView)

        ' This handler runs for each column state change, such as a column becoming selected. In
        ' full-row mode it copies the default header back colour into that column header's
        ' selection colour.
        If dg.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = dg.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub
End Class
