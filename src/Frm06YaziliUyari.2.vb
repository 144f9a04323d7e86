' Drives a Windows form that records written warnings (yazılı uyarı) against students for the
' current school year. It reads and writes the Ögrenciler, OlayÖgrenciler and cezamaddeleri tables
' through ADODB queries on the shared connection conn and the shared recordset variables rs, rs0
' and rs1. Load fills the clause list, then Göster fills GridÖgrenciler from the chosen source,
' applies the header search boxes and loads the selected student into the edit panel. Saving
' updates the student row and inserts or rewrites the ALDI record, and deleting removes that
' record. Two routines render iTextSharp PDFs, one for a single warning notice and one listing the
' visible grid rows. Helpers called from inside a recordset loop open a different shared recordset
' variable than that loop, so the caller's cursor is not replaced.
Imports System.Data.OleDb

Imports PswNET

Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports iTextSharp.license
Imports iTextSharp
Imports System.IO
Imports iTextSharp.text.html
Imports iTextSharp.text.xml

Public Class Frm06YaziliUyari

    ''' <summary>
    ''' ÖgrSınıf, ÖgrNo and ÖgrAdSoyad hold the identity of the student selected in the grid. Save
    ''' and load pass ÖgrNo and ÖgrAdSoyad as the lookup key, so they must keep the values stored in
    ''' the database until a save completes, even while the text boxes hold edited ones.
    ''' </summary>
    Dim ÖgrSınıf As String
    Dim ÖgrNo As String
    Dim ÖgrAdSoyad As String
    ''' <summary>
    ''' Holds the grid's column 4 text for the selected row; an empty value means no ALDI record was
    ''' found and decides which loader CellClick uses.
    ''' </summary>
    Dim YaziliUyari As String
    ''' <summary>
    ''' Photo path of the last student loaded into image1; the PDF routines declare a local of the
    ''' same name for the background image.
    ''' </summary>
    Dim ResimYolu As String

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a '...' SQL literal, e.g. O'Brien
    ''' becomes O''Brien; appending "" first turns Nothing into an empty string, so the result is
    ''' never Nothing.
    ''' </summary>
    Private Function SqlMetin(ByVal Deger As String) As String
        Return (Deger & "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Order matters: the clause list must be filled before Göster, because loading a student
    ''' selects items in CBoxMadde, and the search boxes are positioned only after the grid has
    ''' columns.
    ''' </summary>
    Private Sub Frm06YaziliUyari_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        KurumBilgiAl()
        Dim w As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim h As Integer = Screen.PrimaryScreen.Bounds.Height
        ' Sizes the form to three quarters of the primary screen and offsets it by one eighth on
        ' each side, which centers it; on 1920x1080 the form is 1440x810 at (240,135).
        Me.Size = New System.Drawing.Size(w - w / 4, h - h / 4)
        Me.Location = New System.Drawing.Point(w / 8, h / 8)
        ' E.g. a 1440-wide form gives the group box a width of 480.
        GroupBox1.Width = Me.Width * 1 / 3

        TxtTarih.Text = Now.Date
        ' The initial text pairs the global UyariSayi with the next running number; loading a
        ' student later replaces it through TxtTemizle, which puts the two parts into TXTUyariSayi
        ' and TXTuyariNo separately.
        TXTUyariSayi.Text = UyariSayi & " - " & UyariNoAl()
        CBoxCeza.SelectedIndex = 0
        MaddeAl()
        Göster()
        TxtAramaDüzenle()

    End Sub

    ''' <summary>
    ''' Fills CBoxMadde with the clauses stored for the penalty KINAMA only, whatever CBoxCeza
    ''' shows. Selecting the first item raises SelectedIndexChanged, which runs MaddeAciklamasi and
    ''' fills TXTdavranis with that clause's description.
    ''' </summary>
    Sub MaddeAl()
        With CBoxMadde
            .Items.Clear()
            Dim Ceza As String = "KINAMA"
            Dim Sorgu As String = "Select * from cezamaddeleri where ceza='" & Ceza & "'"
            rs = New ADODB.Recordset
            rs.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' BOF and EOF both true means the query returned no rows; the list then stays empty
            ' and no item is selected.
            If rs.EOF And rs.BOF Then
            Else
                Do Until rs.EOF
                    CBoxMadde.Items.Add(rs.Fields("madde").Value & "")
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            If .Items.Count > 0 Then
                .SelectedIndex = 0
            End If
        End With
    End Sub

    ''' <summary>
    ''' Lays the three search text boxes over the header cells of grid columns 1 (class), 2 (number)
    ''' and 3 (name), so typing in a header filters that column. The display rectangle is relative
    ''' to the grid, so the grid's own location is added to get form coordinates; the 2-point
    ''' downward shift and 4-point height cut keep each box inside its header cell. Because it runs
    ''' on every cell paint, the boxes follow column resizing and horizontal scrolling.
    ''' </summary>
    Sub TxtAramaDüzenle()

        With GridÖgrenciler

            ' Before the grid has columns, GetColumnDisplayRectangle and Columns(i) have nothing
            ' to measure.
            If .ColumnCount <= 0 Then
                Exit Sub
            End If

            'grid den text e resim aktar
            Dim i As Integer = 1
            Dim pLoc As Point = Nothing
            Dim pSize As Size = Nothing

            i = 1
            pLoc = .GetColumnDisplayRectangle(i, False).Location
            pLoc.X += .Location.X
            pLoc.Y += .Location.Y + 2
            pSize.Height = .Columns(i).HeaderCell.Size.Height - 4
            pSize.Width = .Columns(i).HeaderCell.Size.Width
            TXTaramaSınıf.Location = pLoc
            TXTaramaSınıf.Size = pSize
            TXTaramaSınıf.Visible = True

            i = 2
            pLoc = .GetColumnDisplayRectangle(i, False).Location
            pLoc.X += .Location.X
            pLoc.Y += .Location.Y + 2
            pSize.Height = .Columns(i).HeaderCell.Size.Height - 4
            pSize.Width = .Columns(i).HeaderCell.Size.Width
            TxtAramaNo.Location = pLoc
            TxtAramaNo.Size = pSize
            TxtAramaNo.Visible = True

            i = 3
            pLoc = .GetColumnDisplayRectangle(i, False).Location
            pLoc.X += .Location.X
            pLoc.Y += .Location.Y + 2
            pSize.Height = .Columns(i).HeaderCell.Size.Height - 4
            pSize.Width = .Columns(i).HeaderCell.Size.Width
            TxtAramaAd.Location = pLoc
            TxtAramaAd.Size = pSize
            TxtAramaAd.Visible = True

        End With

    End Sub

    ''' <summary>
    ''' Reloads the grid from the source picked by the radio buttons, re-applies the current search
    ''' filter and restores the selection. If a student was already selected, the visible row with
    ''' the same number and name becomes current again; the loop does not stop, so with several
    ''' matches the last one wins. Otherwise the first row is taken. In both cases the chosen
    ''' student is then loaded from the Ögrenciler table.
    ''' </summary>
    Sub Göster()
        Me.Cursor = Cursors.WaitCursor
        If OPTGöster1.Checked = True Then
            ÖgrencigösterCeza()
        ElseIf OPTGöster2.Checked = True Then
            ÖgrencigösterTümü()
        End If
        ' Filtering after the reload keeps the search text in effect, because the repopulated rows
        ' start out visible.
        Arama(GridÖgrenciler)
        With GridÖgrenciler
            If .Rows.Count > 0 Then
                If ÖgrAdSoyad <> "" Then
                    For i As Integer = 0 To .Rows.Count - 1
                        ' Only visible rows are matched, so a student hidden by the filter is not
                        ' reselected; YaziliUyari is not refreshed on this path and keeps its
                        ' previous value.
                        If .Rows(i).Visible AndAlso (ÖgrNo = .Rows(i).Cells(2).Value And ÖgrAdSoyad = .Rows(i).Cells(3).Value) Then
                            .CurrentCell = .Rows(i).Cells(1)
                            ÖgrSınıf = .Rows(.CurrentCell.RowIndex).Cells(1).Value
                            ÖgrNo = .Rows(.CurrentCell.RowIndex).Cells(2).Value
                            ÖgrAdSoyad = .Rows(.CurrentCell.RowIndex).Cells(3).Value
                        End If
                    Next
                Else
                    ' With no previous selection the first row becomes current, and its column 4
                    ' text is stored in YaziliUyari.
                    .CurrentCell = .Rows(0).Cells(1)
                    ÖgrSınıf = .Rows(.CurrentCell.RowIndex).Cells(1).Value
                    ÖgrNo = .Rows(.CurrentCell.RowIndex).Cells(2).Value
                    ÖgrAdSoyad = .Rows(.CurrentCell.RowIndex).Cells(3).Value
                    YaziliUyari = .Rows(.CurrentCell.RowIndex).Cells(4).Value
                End If
                ÖgrenciBilgiGöster(ÖgrNo, ÖgrAdSoyad, YaziliUyari)
            End If
        End With
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows students from OlayÖgrenciler in the current school year who are either marked as
    ''' accused or have a written warning; Trim on both columns lets values stored with padding
    ''' still match.
    ''' </summary>
    Sub ÖgrencigösterCeza()
        With GridÖgrenciler
            .Rows.Clear()
            Dim Sorgu As String = "Select * from OlayÖgrenciler where ögretimyılı='" & SqlMetin(ÖgretimYılı) & "' AND (Trim(durumu) = 'SUÇLANAN ÖĞRENCİ' OR Trim(yaziliuyari) = 'ALDI') "
            rs = New ADODB.Recordset
            rs.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                Do Until rs.EOF
                    ' Column 0 carries a 1-based sequence number: with 3 rows already present, i
                    ' is 4, so the new row is labelled "4" and lands at index 3, which is why the
                    ' cells are addressed with i - 1.
                    Dim i As Integer = .Rows.Count + 1
                    .Rows.Add(i.ToString)

                    .Rows(i - 1).Cells(1).Value = rs.Fields("sınıf").Value & ""
                    .Rows(i - 1).Cells(2).Value = rs.Fields("okulno").Value & ""
                    .Rows(i - 1).Cells(3).Value = rs.Fields("adsoyad").Value & ""
                    ' Column 4 is filled only for ALDI rows. Clicking a row with an empty cell
                    ' goes through ÖgrenciBilgiGöster, otherwise through ÖgrenciYaziliUyariGöster.
                    .Rows(i - 1).Cells(4).Value = If((rs.Fields("yaziliuyari").Value & "").Trim = "ALDI", rs.Fields("yaziliuyaritarihi").Value & " - " & rs.Fields("yaziliuyarisayisi").Value & "", "")
                    ' Column 5 joins the day count and the penalty text with a space.
                    .Rows(i - 1).Cells(5).Value = rs.Fields("cezagünsayısı").Value & " " & rs.Fields("verilenceza").Value & ""
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
        End With

    End Sub

    ''' <summary>
    ''' Lists every student of the school year from Ögrenciler; for each one, YaziliUyariAldiMi runs
    ''' a second query on OlayÖgrenciler to fill column 4, so this costs one extra query per
    ''' student.
    ''' </summary>
    Sub ÖgrencigösterTümü()
        With GridÖgrenciler
            .Rows.Clear()
            Dim Sorgu As String = "Select * from Ögrenciler where ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"
            rs = New ADODB.Recordset
            rs.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                Do Until rs.EOF
                    Dim i As Integer = .Rows.Count + 1
                    .Rows.Add(i.ToString)

                    .Rows(i - 1).Cells(1).Value = rs.Fields("sınıf").Value & ""
                    .Rows(i - 1).Cells(2).Value = rs.Fields("okulno").Value & ""
                    .Rows(i - 1).Cells(3).Value = rs.Fields("adsoyad").Value & ""
                    ' YaziliUyariAldiMi opens rs0, not rs, so this loop's cursor on rs is left
                    ' intact.
                    .Rows(i - 1).Cells(4).Value = YaziliUyariAldiMi(rs.Fields("adsoyad").Value & "", rs.Fields("okulno").Value & "")
                    .Rows(i - 1).Cells(5).Value = rs.Fields("cezagünsayısı").Value & " " & rs.Fields("verilenceza").Value & ""
                    rs.MoveNext()

                Loop
            End If
            rs.Close()
            rs = Nothing

        End With
    End Sub

    ''' <summary>
    ''' Returns "date - number" from the student's OlayÖgrenciler record marked ALDI in the current
    ''' school year, or "" when there is none. If several records are ALDI, the last one read wins.
    ''' The comparison here is exact, without Trim, unlike the filter in ÖgrencigösterCeza. The
    ''' number part is itself stored as "sayı - no", so a result has the form date - sayı - no.
    ''' </summary>
    Function YaziliUyariAldiMi(ByVal xAdSoyad As String, ByVal xOkulNo As String) As String

        YaziliUyariAldiMi = ""
        Dim Sorgu As String = "Select * from OlayÖgrenciler where adsoyad='" & SqlMetin(xAdSoyad) & "' and okulno='" & SqlMetin(xOkulNo) & "' and ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            Do Until rs0.EOF
                If (rs0.Fields("yaziliuyari").Value & "") = "ALDI" Then
                    YaziliUyariAldiMi = rs0.Fields("yaziliuyaritarihi").Value & " - " & rs0.Fields("yaziliuyarisayisi").Value & ""
                End If
                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing
    End Function

    Private Sub BtnGöster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnGöster.Click
        Göster()
    End Sub

    Private Sub BtnKapat_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' With DemoBoolean False, Frm17Hakkinda is shown as a dialog; the notice PDF is produced only
    ''' when it is True.
    ''' </summary>
    Private Sub BtnYazYaziliUyari_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnYazYaziliUyari.Click

        If DemoBoolean = False Then
            Dim [OF] As New Frm17Hakkinda
            [OF].ShowDialog()
        Else
            YazYaziliUyariPDF()
        End If

    End Sub

    ''' <summary>
    ''' Builds a one-page written warning notice for the student in the edit controls. The page
    ''' holds a letterhead and title, a details table, the regulation text with the principal's
    ''' signature, a delivery receipt table, and an address block fixed near the page bottom. The
    ''' file is written to the application folder and opened with the default PDF viewer.
    ''' </summary>
    Sub YazYaziliUyariPDF()

        Dim errornum As Integer
        Dim Dosya1adi As String
        Dim Dosya1Icerigi As String
        Dim sayfano As Integer = 0
        Dim say As Integer = 0

        Dosya1Icerigi = "ögrenciyaziliuyari"

' Label for the retry loop: each failed attempt to clear an existing file bumps the suffix and
' tries the next name.
tekrar1:
        errornum = 10
        ' E.g. when ögrenciyaziliuyari0.pdf cannot be removed, the next pass tries
        ' ögrenciyaziliuyari1.pdf, and so on.
        Dosya1adi = Application.StartupPath & "\" & Dosya1Icerigi & say & ".pdf"

        Try
            ' An existing file is opened, the started viewer process is killed and the file is
            ' deleted. Any exception in these steps, such as a delete refused while the file is
            ' held open, sends control back to tekrar1 with the next suffix.
            If System.IO.File.Exists(Dosya1adi) = True Then
                Dim p As New Process
                p = System.Diagnostics.Process.Start(Dosya1adi)
                p.Kill()
                System.IO.File.Delete(Dosya1adi)
            End If
        Catch ex As Exception
            say = say + 1
            GoTo tekrar1
        End Try

        sayfano = 6
        ' A4 with a 30-point left margin and 20-point right, top and bottom margins; A4 is about
        ' 595 points wide, so a full-width table here is 595 - 30 - 20 = 545 points.
        Dim myDoc As New Document(PageSize.A4, 30.0F, 20.0F, 20.0F, 20.0F)
        Dim myWrite As PdfWriter

        ' FileMode.Create replaces any file left under this name.
        myWrite = PdfWriter.GetInstance(myDoc, New System.IO.FileStream(Dosya1adi.ToString, FileMode.Create))

        ' Identity-H encoding with an embedded font keeps Turkish letters such as Ş, Ğ and İ
        ' intact; the path expects Tahoma in the Windows fonts folder. In the Font constructors
        ' below, the third argument is the style: 0 normal, 1 bold, 2 italic.
        Dim BaseFont As BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, iTextSharp.text.pdf.BaseFont.EMBEDDED)
        Dim Font16 As Font = New Font(BaseFont, 16, 1)
        Dim Font12 As Font = New Font(BaseFont, 12, 1)
        Dim Font8 As Font = New Font(BaseFont, 8, 1)
        Dim Font7 As Font = New Font(BaseFont, 7, 1)
        Dim Baslik As Font = New Font(BaseFont, 8, 0)
        Dim Yazi9 As Font = New Font(BaseFont, 7, 0)
        Dim Yazi7 As Font = New Font(BaseFont, 7, 2)
        Dim Font6 As Font = New Font(BaseFont, 6, 0)
        Dim myCell As PdfPCell

        If myDoc.IsOpen = False Then
            ' Content can be added only after Open; the IsOpen check prevents a second Open.
            myDoc.Open()
        End If

        KurumBilgiAl()

        Dim YaziArama As String = ""
        Dim myTable As PdfPTable

        'ANTETLİ KAĞIT AYARLARI
        '----------------------------------------------------------------
        '2. Frame
        '---------------------------------------------------------------------------------
        myTable = New PdfPTable(1)
        myTable.SpacingAfter = 2
        ' Together with LockedWidth, this makes the table use exactly TotalWidth rather than a
        ' percentage of the page.
        myTable.TotalWidth = myDoc.PageSize.Width - myDoc.LeftMargin - myDoc.RightMargin
        myTable.SpacingBefore = 10
        myTable.LockedWidth = True 'Tabloyu belirtilen genişliğe kilitle
        Dim Fw() As Single = {1.0F}
        myTable.SetWidths(Fw)

        YaziArama = Antet
        myCell = New PdfPCell(New Phrase(YaziArama, Font8))
        ' In iTextSharp's Element constants, VerticalAlignment 5 is middle and HorizontalAlignment
        ' 1 is center; 0 is left and vertical 6 is bottom, as used in later cells.
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 1
        myCell.BorderWidth = 0
        myCell.MinimumHeight = 35
        myTable.AddCell(myCell)

        YaziArama = "Y A Z I L I    U Y A R I    B İ L D İ R İ M İ"
        myCell = New PdfPCell(New Phrase(YaziArama, Font16))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 1
        myCell.BorderWidth = 0
        myCell.MinimumHeight = 44
        myTable.AddCell(myCell)

        myDoc.Add(myTable)

        '-------------------- MADDELERİN OLDUĞU TABLO -----------------------------------------
        '---------------------------------------------------------------------------------
        myTable = New PdfPTable(2)
        myTable.SpacingAfter = 2
        ' This table is 50 points narrower on each side: 595 - 30 - 50 - 20 - 50 = 445 points,
        ' which the 1:3 ratio splits into 111.25 for labels and 333.75 for values.
        myTable.TotalWidth = myDoc.PageSize.Width - myDoc.LeftMargin - 50 - myDoc.RightMargin - 50
        myTable.SpacingBefore = 15
        myTable.LockedWidth = True 'Tabloyu belirtilen genişliğe kilitle
        Dim Fw1() As Single = {1.0F, 3.0F}
        myTable.SetWidths(Fw1)
        ' 1.SATIR
        YaziArama = "ÖĞRENCİNİN ADI SOYADI SINIFI VE NUMARASI :"
        myCell = New PdfPCell(New Phrase(YaziArama, Baslik))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 0
        myCell.BorderWidth = 0.3
        myCell.MinimumHeight = 33
        myTable.AddCell(myCell)

        ' Values come from the edit controls rather than the database, so unsaved edits appear in
        ' the notice.
        YaziArama = TXTadsoyad.Text & " / " & TXTsınıf.Text & " - " & TXTno.Text
        myCell = New PdfPCell(New Phrase(YaziArama, Font8))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 0
        myCell.BorderWidth = 0.3
        myTable.AddCell(myCell)

        ' 2.SATIR
        YaziArama = "DOĞUM TARİHİ / YERİ :"
        myCell = New PdfPCell(New Phrase(YaziArama, Baslik))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 0
        myCell.BorderWidth = 0.3
        myCell.MinimumHeight = 33
        myTable.AddCell(myCell)

        YaziArama = TXTdogumtarihi.Text & " - " & TXTdogumyeri.Text
        myCell = New PdfPCell(New Phrase(YaziArama, Font8))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 0
        myCell.BorderWidth = 0.3
        myTable.AddCell(myCell)

        ' 3.SATIR
        YaziArama = "CEZAYI GEREKTİREN DAVRANIŞIN ÇEŞİDİ VE YÖNETMELİK MADDESİ :"
        myCell = New PdfPCell(New Phrase(YaziArama, Baslik))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 0
        myCell.BorderWidth = 0.3
        myCell.MinimumHeight = 55
        myTable.AddCell(myCell)

        ' The cell puts the penalty, the chosen clause and the behaviour description on separate
        ' lines.
        YaziArama = CBoxCeza.Text & " CEZASI" & vbNewLine & "YÖNETMELİK MADDESİ: " & CBoxMadde.Text & vbNewLine & TXTdavranis.Text
        myCell = New PdfPCell(New Phrase(YaziArama, Font8))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 0
        myCell.BorderWidth = 0.3
        myTable.AddCell(myCell)

        ' 4.SATIR
        YaziArama = "UYARI TARİH VE SAYISI:"
        myCell = New PdfPCell(New Phrase(YaziArama, Baslik))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 0
        myCell.BorderWidth = 0.3
        myCell.MinimumHeight = 33
        myTable.AddCell(myCell)

        ' TXTUyariSayi and TXTuyariNo are printed with the same " - " separator that joins them
        ' when they are stored in yaziliuyarisayisi.
        YaziArama = TxtTarih.Value.ToShortDateString & " / " & TXTUyariSayi.Text.ToString & " - " & TXTuyariNo.Text.ToString
        myCell = New PdfPCell(New Phrase(YaziArama, Font8))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 0
        myCell.BorderWidth = 0.3
        myTable.AddCell(myCell)

        myDoc.Add(myTable)

        '-------------------- İMZA TABLOSUNU OLUŞTUR----------------------------
        '---------------------------------------------------------------------------------
        myTable = New PdfPTable(3)
        myTable.SpacingAfter = 22
        myTable.TotalWidth = myDoc.PageSize.Width - myDoc.LeftMargin - 50 - myDoc.RightMargin - 50
        myTable.SpacingBefore = 22
        myTable.LockedWidth = True 'Tabloyu belirtilen genişliğe kilitle
        Dim Fw2() As Single = {1.0F, 1.0F, 1.0F}
        myTable.SetWidths(Fw2)
        ' 1.SATIR
        Dim St1 As String = StrDup(12, " ")
        ' OkulTürü "LİSE" selects the secondary-school regulation wording; any other value gets
        ' the primary-school wording.
        If OkulTürü = "LİSE" Then
            YaziArama = St1 & "Yukarıda belirtilen davranışınızın kusurlu olduğu tespit edilmiştir. MEB Ortaöğretim Kurumları Yönetmeliğinin 157. Maddesinin 7. Fıkrasına göre sizi YAZILI OLARAK UYARIR, "
            YaziArama = YaziArama & "Aynı madde gereğince Disiplin cezası gerektiren ikinci davranışınızda doğrudan Disiplin Kuruluna sevk edileceğinizi hatırlatırım. "
            YaziArama = YaziArama & vbNewLine & vbNewLine & St1 & "Olumsuz davranışlarınızın devamı hâlinde şahsınıza uygulanabilecek yaptırımlar MEB Ortaöğretim Kurumları Yönetmeliğinin Disiplin Cezaları başlıklı 163, 164, 165 ve 166. Maddelerinde açıkça belirtilmiştir. Bu kurallara uymanız ve dikkatli olmanız önem arzetmektedir. Bu Yazılı Uyarı Bildirimi size tebligat niteliğindedir."
            YaziArama = YaziArama & vbNewLine & vbNewLine & St1 & "Gereğini bilgilerinize rica ederim."
        Else
            YaziArama = St1 & "Yukarıda belirtilen davranışınızın kusurlu olduğu tespit edilmiştir. MEB İlköğretim Kurumları Yönetmeliğinin 55.. Maddesine göre sizi YAZILI OLARAK UYARIR, "
            YaziArama = YaziArama & "Aynı madde gereğince Yaptırım gerektiren ikinci davranışınızda doğrudan Öğrenci Davranışlarını Değerlendirme Kuruluna sevk edileceğinizi hatırlatırım. "
            YaziArama = YaziArama & vbNewLine & vbNewLine & St1 & "Olumsuz davranışlarınızın devamı hâlinde şahsınıza uygulanabilecek yaptırımlar MEB İlköğretim Kurumları Yönetmeliğinin Yaptırım Gerektiren Davranışlar başlıklı 55. Maddesinde açıkça belirtilmiştir. Bu kurallara uymanız ve dikkatli olmanız önem arzetmektedir. Bu Yazılı Uyarı Bildirimi size tebligat niteliğindedir."
            YaziArama = YaziArama & vbNewLine & vbNewLine & St1 & "Gereğini bilgilerinize rica ederim."
        End If

        myCell = New PdfPCell(New Phrase(YaziArama, Baslik))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 0
        ' A single cell spanning all three columns holds the whole body text.
        myCell.Colspan = 3
        myCell.BorderWidth = 0
        myCell.MinimumHeight = 77
        myTable.AddCell(myCell)

        ' 2.SATIR
        YaziArama = ""
        myCell = New PdfPCell(New Phrase(YaziArama, Baslik))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 0
        myCell.BorderWidth = 0
        myCell.MinimumHeight = 44
        ' An empty cell spanning two of the three columns pushes the principal's name and title
        ' into the right-hand third.
        myCell.Colspan = 2
        myTable.AddCell(myCell)
        YaziArama = Müdüradı & vbNewLine & "Okul Müdürü"
        myCell = New PdfPCell(New Phrase(YaziArama, Font8))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 1
        myCell.BorderWidth = 0
        myTable.AddCell(myCell)

        myDoc.Add(myTable)

        '-------------------- TEBELLÜG FORMUNU OLUŞTUR----------------------------
        '---------------------------------------------------------------------------------
        myTable = New PdfPTable(3)
        myTable.SpacingAfter = 2
        myTable.TotalWidth = myDoc.PageSize.Width - myDoc.LeftMargin - 50 - myDoc.RightMargin - 50
        myTable.SpacingBefore = 55
        myTable.LockedWidth = True 'Tabloyu belirtilen genişliğe kilitle
        ' The 1:2:2 ratio over 445 points gives 89 for the row labels and 178 for each of the
        ' delivering and receiving columns.
        Dim Fw3() As Single = {1.0F, 2.0F, 2.0F}
        myTable.SetWidths(Fw3)
        ' 1.SATIR
        YaziArama = ""
        myCell = New PdfPCell(New Phrase(YaziArama, Baslik))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 0
        myCell.BorderWidth = 0.3
        myTable.AddCell(myCell)

        YaziArama = "TEBLİĞ EDEN"
        myCell = New PdfPCell(New Phrase(YaziArama, Font8))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 1
        myCell.BorderWidth = 0.3
        myCell.MinimumHeight = 33
        myTable.AddCell(myCell)

        YaziArama = "TEBELLÜĞ EDEN"
        myCell = New PdfPCell(New Phrase(YaziArama, Font8))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 1
        myCell.BorderWidth = 0.3
        myCell.MinimumHeight = 33
        myTable.AddCell(myCell)

        ' 2.SATIR
        YaziArama = "TARİH"
        myCell = New PdfPCell(New Phrase(YaziArama, Baslik))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 0
        myCell.BorderWidth = 0.3
        myTable.AddCell(myCell)

        YaziArama = "....../....../20......"
        myCell = New PdfPCell(New Phrase(YaziArama, Baslik))
        ' Bottom alignment puts the dotted date line near the lower edge of its 44-point cell,
        ' leaving room to write above it.
        myCell.VerticalAlignment = 6
        myCell.HorizontalAlignment = 1
        myCell.BorderWidth = 0.3
        myCell.MinimumHeight = 44
        myTable.AddCell(myCell)

        YaziArama = "....../....../20......"
        myCell = New PdfPCell(New Phrase(YaziArama, Baslik))
        myCell.VerticalAlignment = 6
        myCell.HorizontalAlignment = 1
        myCell.BorderWidth = 0.3
        myCell.MinimumHeight = 33
        myTable.AddCell(myCell)

        ' 3.SATIR
        YaziArama = "ADI SOYADI"
        myCell = New PdfPCell(New Phrase(YaziArama, Baslik))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 0
        myCell.BorderWidth = 0.3
        myTable.AddCell(myCell)

        YaziArama = ""
        myCell = New PdfPCell(New Phrase(YaziArama, Baslik))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 1
        myCell.BorderWidth = 0.3
        myCell.MinimumHeight = 44
        myTable.AddCell(myCell)

        YaziArama = ""
        myCell = New PdfPCell(New Phrase(YaziArama, Baslik))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 1
        myCell.BorderWidth = 0.3
        myTable.AddCell(myCell)

        ' 4.SATIR
        YaziArama = "İMZASI"
        myCell = New PdfPCell(New Phrase(YaziArama, Baslik))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 0
        myCell.BorderWidth = 0.3
        myTable.AddCell(myCell)

        YaziArama = ""
        myCell = New PdfPCell(New Phrase(YaziArama, Baslik))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 1
        myCell.BorderWidth = 0.3
        myCell.MinimumHeight = 44
        myTable.AddCell(myCell)

        YaziArama = ""
        myCell = New PdfPCell(New Phrase(YaziArama, Baslik))
        myCell.VerticalAlignment = 5
        myCell.HorizontalAlignment = 1
        myCell.BorderWidth = 0.3
        myTable.AddCell(myCell)

        ' 4.SATIR
        YaziArama = vbNewLine & vbNewLine & "Bu yazılı bildirim 2 (iki) nüsha olarak düzenlenmiş, bir nüshası yukarıda imzası bulunan ilgiliye teslim edilmiştir."
        YaziArama = YaziArama & vbNewLine & vbNewLine & "Ayrıca bilgi amaçlı olarak İmzalı birer fotokopisi;"
        YaziArama = YaziArama & vbNewLine & St1 & "Okul Ödül ve Disiplin Kurulu ile "
        YaziArama = YaziArama & vbNewLine & St1 & "Rehberlik Servisine gönderilmiştir."
        myCell = New PdfPCell(New Phrase(YaziArama, Font8))
        myCell.VerticalAlignment = 1
        myCell.HorizontalAlignment = 0
        myCell.BorderWidth = 0
        myCell.Colspan = 3
        myCell.MinimumHeight = 66
        myTable.AddCell(myCell)

        myDoc.Add(myTable)

        'ADRES KISMI İÇİN KULLANILACAK
        YaziArama = "ADRES: " & Adres & vbNewLine & "TEL NO: " & TelNo & vbNewLine & "FAX NO: " & FaxNo
        '------------ ADRES TABLOSUNU OLUŞTUR ------------------------------------------------------
        Dim myAdres As PdfPTable
        ' The address block is drawn at a fixed position rather than added to the flow, so it
        ' stays at the foot of the page however much text comes before it.
        myAdres = New PdfPTable(1)
        ' WriteSelectedRows needs TotalWidth set, because the table is laid out outside the
        ' document's column.
        myAdres.TotalWidth = myDoc.PageSize.Width - myDoc.LeftMargin - myDoc.RightMargin
        myAdres.DefaultCell.Border = 0
        ' Empty cells act as vertical spacing above and below the address.
        myAdres.AddCell(New Paragraph)
        myAdres.AddCell(New Paragraph)
        Dim myCell2 As New PdfPCell(New Paragraph(New Chunk(YaziArama, Yazi7)))
        myCell2.HorizontalAlignment = 0
        myCell2.VerticalAlignment = 6
        myCell2.Border = 0
        ' Border 0 clears all sides, then the 2-point top width draws a rule above the address
        ' text.
        myCell2.BorderWidthTop = 2
        myAdres.AddCell(myCell2)
        myAdres.AddCell(New Paragraph)
        myAdres.AddCell(New Paragraph)

        ' Writes all rows (0 to -1) onto the page's direct content, with the table's top edge at
        ' GetBottom(20 + 30), i.e. 50 points above the bottom edge of the page.
        myAdres.WriteSelectedRows(0, -1, myDoc.LeftMargin, myDoc.PageSize.GetBottom(myDoc.BottomMargin + 30), myWrite.DirectContent)

        ' Close finishes the PDF file; the stamping below reads the finished file.
        myDoc.Close()
        ' With DemoBoolean False, the finished notice is copied to DİSİPLİNdemorapor.pdf with
        ' img.jpg drawn under the content of every page; otherwise the file is opened as written.
        If DemoBoolean = False Then

            'ITEXT DLL İLE YAZI VE RESMİN ÜST ÜSTE OLUŞTURULMASI
            '-----------------------------------------------------------------

            Dim ResimYolu As String = Application.StartupPath & "\img.jpg"
            ' The stamped output name is fixed, so each stamping run replaces the previous stamped
            ' file.
            Dim DemoDosyadi As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"

            Dim RDr As PdfReader = Nothing
            Dim RSt As PdfStamper = Nothing
            Dim Resim As Image = Nothing
            Dim PCB As PdfContentByte = Nothing
            Dim Pr As Rectangle = Nothing
            Dim LeftDistance As Single
            Dim BottomDistance As Single
            Dim Pn As Integer = 0
            RDr = New PdfReader(Dosya1adi)
            ' Page 1's size is used to center the image on every page.
            Pr = RDr.GetPageSizeWithRotation(1)
            RSt = New PdfStamper(RDr, New System.IO.FileStream(DemoDosyadi, FileMode.Create))


            ' Without img.jpg, a message is shown and the generated notice is deleted, so no
            ' unstamped copy remains.
            If System.IO.File.Exists(ResimYolu) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If System.IO.File.Exists(Dosya1adi) = True Then
                    System.IO.File.Delete(Dosya1adi)
                End If
            Else
                Resim = Image.GetInstance(ResimYolu)

                ' An image larger than the page is shrunk with its aspect ratio kept, then
                ' centered. For example, an 800x600 image on a 595x842 page scales by 595/800 to
                ' 595x446.25 and sits at (0, 197.875). A smaller image is centered at its natural
                ' size.
                If Resim.Width > Pr.Width OrElse Resim.Height > Pr.Height Then
                    'Scale koorinates, so image will fit
                    Resim.ScaleToFit(Pr.Width, Pr.Height)
                    LeftDistance = (Pr.Width - Resim.ScaledWidth) / 2.0F
                    BottomDistance = (Pr.Height - Resim.ScaledHeight) / 2.0F
                Else
                    LeftDistance = (Pr.Width - Resim.Width) / 2.0F
                    BottomDistance = (Pr.Height - Resim.Height) / 2.0F
                End If
                Resim.SetAbsolutePosition(LeftDistance, BottomDistance)
                Pn = RDr.NumberOfPages
                For i As Integer = 1 To Pn
                    ' GetUnderContent draws beneath the existing page content, so text and tables
                    ' stay on top of the image.
                    PCB = RSt.GetUnderContent(i)
                    PCB.AddImage(Resim)
                Next

                ' Closing the stamper writes DİSİPLİNdemorapor.pdf; the reader is closed after it,
                ' and only then is the source file deleted.
                RSt.Close()
                RDr.Close()

                If System.IO.File.Exists(Dosya1adi) = True Then
                    System.IO.File.Delete(Dosya1adi)
                End If
                Process.Start(DemoDosyadi)
            End If

        Else
            Process.Start(Dosya1adi)
        End If

        errornum = 100
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub GridÖgrenciler_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridÖgrenciler.CellContentClick

    End Sub

    ''' <summary>
    ''' Loads the clicked row into the edit panel. Column 4 decides the source: empty means the
    ''' student has no ALDI record and the details come from Ögrenciler; otherwise they come from
    ''' the ALDI record in OlayÖgrenciler.
    ''' </summary>
    Private Sub GridÖgrenciler_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GridÖgrenciler.CellClick
        With GridÖgrenciler

            ' Header clicks give a row index of -1 and are ignored.
            If .CurrentCell.RowIndex < 0 Then
                Exit Sub
            End If

            ÖgrSınıf = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            ÖgrNo = .Rows(.CurrentCell.RowIndex).Cells(2).Value
            ÖgrAdSoyad = .Rows(.CurrentCell.RowIndex).Cells(3).Value
            YaziliUyari = .Rows(.CurrentCell.RowIndex).Cells(4).Value
            If YaziliUyari = "" Then
                ÖgrenciBilgiGöster(ÖgrNo, ÖgrAdSoyad, YaziliUyari)
            Else
                ÖgrenciYaziliUyariGöster(ÖgrNo, ÖgrAdSoyad, YaziliUyari)
            End If

        End With

    End Sub

    ''' <summary>
    ''' Clears the panel, then fills it from the student's Ögrenciler row for the current school
    ''' year, including the photo and any stored warning fields. Empty warning fields fall back to
    ''' defaults: the first penalty and clause, today's date and the next running number. If several
    ''' rows match, the last one's values remain.
    ''' </summary>
    Sub ÖgrenciBilgiGöster(ByVal xÖgrNo As String, ByVal xÖgrAdsoyad As String, ByVal xYaziliUyari As String)
        TxtTemizle()
        Dim SorguStr As String
        SorguStr = ""
        SorguStr = "select * from ögrenciler where okulno='" & SqlMetin(xÖgrNo) & "' and adsoyad='" & SqlMetin(xÖgrAdsoyad) & "' and ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(SorguStr, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            Do Until rs0.EOF
                ResimYolu = rs0.Fields("resimyolu").Value & ""
                If System.IO.File.Exists(ResimYolu) = True Then
                    ' The photo is read through a read-only stream rather than by file name.
                    Using lr_stream As New System.IO.FileStream(ResimYolu, IO.FileMode.Open, IO.FileAccess.Read)
                        image1.Image = System.Drawing.Image.FromStream(lr_stream)
                    End Using
                End If
                TXTsınıf.Text = rs0.Fields("sınıf").Value & ""
                TXTno.Text = rs0.Fields("okulno").Value & ""
                TXTadsoyad.Text = rs0.Fields("adsoyad").Value & ""
                TXTdogumtarihi.Text = rs0.Fields("dogumtarihi").Value & ""
                TXTdogumyeri.Text = rs0.Fields("dogumyeri").Value & ""
                TXTdavranis.Text = rs0.Fields("yaziliuyaridavranis").Value & ""

                If (rs0.Fields("yaziliuyariceza").Value & "") = "" Then
                    CBoxCeza.SelectedIndex = 0
                Else
                    CBoxCeza.Text = rs0.Fields("yaziliuyariceza").Value & ""
                End If

                If (rs0.Fields("yaziliuyarimadde").Value & "") = "" Then
                    ' Setting index 0 raises SelectedIndexChanged only if the index actually
                    ' changes; calling MaddeAciklamasi directly also covers the case where item 0
                    ' was already selected.
                    CBoxMadde.SelectedIndex = 0
                    MaddeAciklamasi()
                Else
                    ' If this changes the selected item, SelectedIndexChanged runs
                    ' MaddeAciklamasi, and TXTdavranis takes that clause's description in place of
                    ' the stored text set above.
                    CBoxMadde.Text = rs0.Fields("yaziliuyarimadde").Value & ""
                End If

                If (rs0.Fields("yaziliuyaritarihi").Value & "") = "" Then
                    TxtTarih.Text = Now.Date
                Else
                    ' Parsed with the current culture, matching YaziliUyariKaydet, which stores
                    ' the date with ToShortDateString.
                    TxtTarih.Text = Convert.ToDateTime(rs0.Fields("yaziliuyaritarihi").Value & "")
                End If

                If (rs0.Fields("yaziliuyarisayisi").Value & "") <> "" Then
                    Dim DBString As String = rs0.Fields("yaziliuyarisayisi").Value & ""
                    ' The stored form is "sayı - no", e.g. "12 - 8" gives TXTUyariSayi 12 and
                    ' TXTuyariNo 8. Split cuts at every hyphen, so only the first two pieces are
                    ' used. A value with no hyphen keeps the whole text in TXTUyariSayi and takes
                    ' the next running number.
                    If DBString.Contains("-") Then
                        Dim Dizi() As String = DBString.Split("-")
                        Dim DBString1 As String = Dizi(0).Trim
                        Dim DBString2 As String = Dizi(1).Trim
                        TXTUyariSayi.Text = DBString1
                        TXTuyariNo.Text = DBString2
                    Else
                        TXTUyariSayi.Text = DBString
                        TXTuyariNo.Text = UyariNoAl()
                    End If
                End If

                rs0.MoveNext()

            Loop
        End If
        rs0.Close()
        rs0 = Nothing

    End Sub

    ''' <summary>
    ''' Fills the panel the same way as ÖgrenciBilgiGöster, but from OlayÖgrenciler records marked
    ''' ALDI. Records with any other yaziliuyari value are skipped, so a student with none leaves
    ''' the panel as TxtTemizle left it. The photo path is looked up in Ögrenciler through
    ''' ÖgrResimYolu.
    ''' </summary>
    Sub ÖgrenciYaziliUyariGöster(ByVal xÖgrNo As String, ByVal xÖgrAdsoyad As String, ByVal xYaziliUyari As String)
        TxtTemizle()
        Dim SorguStr As String
        SorguStr = ""
        SorguStr = "select * from OlayÖgrenciler where okulno='" & SqlMetin(xÖgrNo) & "' and adsoyad='" & SqlMetin(xÖgrAdsoyad) & "' and ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(SorguStr, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            Do Until rs0.EOF
                If (rs0.Fields("yaziliuyari").Value & "") = "ALDI" Then
                    ' ÖgrResimYolu uses rs, leaving this loop's rs0 cursor untouched.
                    ResimYolu = ÖgrResimYolu(xÖgrNo, xÖgrAdsoyad)
                    If System.IO.File.Exists(ResimYolu) = True Then
                        Using lr_stream As New System.IO.FileStream(ResimYolu, IO.FileMode.Open, IO.FileAccess.Read)
                            image1.Image = System.Drawing.Image.FromStream(lr_stream)
                        End Using
                    End If
                    TXTsınıf.Text = rs0.Fields("sınıf").Value & ""
                    TXTno.Text = rs0.Fields("okulno").Value & ""
                    TXTadsoyad.Text = rs0.Fields("adsoyad").Value & ""
                    TXTdogumtarihi.Text = rs0.Fields("dogumtarihi").Value & ""
                    TXTdogumyeri.Text = rs0.Fields("dogumyeri").Value & ""
                    TXTdavranis.Text = rs0.Fields("yaziliuyaridavranis").Value & ""

                    If (rs0.Fields("yaziliuyariceza").Value & "") = "" Then
                        CBoxCeza.SelectedIndex = 0
                    Else
                        CBoxCeza.Text = rs0.Fields("yaziliuyariceza").Value & ""
                    End If

                    If (rs0.Fields("yaziliuyarimadde").Value & "") = "" Then
                        CBoxMadde.SelectedIndex = 0
                        MaddeAciklamasi()
                    Else
                        CBoxMadde.Text = rs0.Fields("yaziliuyarimadde").Value & ""
                        ' Re-applied after the clause is selected, because changing CBoxMadde's
                        ' selection can run MaddeAciklamasi, which replaces TXTdavranis with the
                        ' clause's description.
                        TXTdavranis.Text = rs0.Fields("yaziliuyaridavranis").Value & ""
                    End If

                    If (rs0.Fields("yaziliuyaritarihi").Value & "") = "" Then
                        TxtTarih.Text = Now.Date
                    Else
                        TxtTarih.Text = Convert.ToDateTime(rs0.Fields("yaziliuyaritarihi").Value & "")
                    End If

                    If (rs0.Fields("yaziliuyarisayisi").Value & "") <> "" Then
                        Dim DBString As String = rs0.Fields("yaziliuyarisayisi").Value & ""
                        If DBString.Contains("-") Then
                            Dim Dizi() As String = DBString.Split("-")
                            Dim DBString1 As String = Dizi(0).Trim
                            Dim DBString2 As String = Dizi(1).Trim
                            TXTUyariSayi.Text = DBString1
                            TXTuyariNo.Text = DBString2
                        Else
                            TXTUyariSayi.Text = DBString
                            TXTuyariNo.Text = UyariNoAl()
                        End If
                    End If

                End If
                rs0.MoveNext()
            Loop
        End If

        rs0.Close()
        rs0 = Nothing

    End Sub

    ''' <summary>
    ''' Returns the resimyolu of the student's Ögrenciler row for the current school year, the last
    ''' one if several match, or "" if none does.
    ''' </summary>
    Function ÖgrResimYolu(ByVal xOkulNo As String, ByVal xAdSoyad As String) As String
        ÖgrResimYolu = ""
        rs = New ADODB.Recordset
        Dim Sorgu As String
        Sorgu = "Select * from Ögrenciler where ögretimyılı='" & SqlMetin(ÖgretimYılı) & "' and okulno=" & "'" & SqlMetin(xOkulNo) & "'" & " and adsoyad='" & SqlMetin(xAdSoyad) & "'"
        rs.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do Until rs.EOF
                ÖgrResimYolu = rs.Fields("resimyolu").Value & ""
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
    End Function

    ''' <summary>
    ''' Resets the edit panel. Setting CBoxMadde's index raises SelectedIndexChanged and refills
    ''' TXTdavranis if the index changes. The warning number defaults to the next running number.
    ''' </summary>
    Sub TxtTemizle()
        TXTsınıf.Text = ""
        TXTno.Text = ""
        TXTadsoyad.Text = ""
        TXTdogumtarihi.Text = ""
        TXTdogumyeri.Text = ""
        TXTdavranis.Text = ""
        CBoxCeza.SelectedIndex = 0
        CBoxMadde.SelectedIndex = 0
        TxtTarih.Value = Now.Date
        TXTUyariSayi.Text = UyariSayi
        TXTuyariNo.Text = UyariNoAl()
        image1.Image = Nothing
    End Sub

    ''' <summary>
    ''' Both calls key on ÖgrNo and ÖgrAdSoyad, the identity as last loaded, so a student renamed or
    ''' renumbered in the text boxes is still found. The student row is updated first, then the
    ''' warning record.
    ''' </summary>
    Private Sub BtnKaydet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnKaydet.Click
        ÖgrenciBilgiGüncelle(ÖgrNo, ÖgrAdSoyad, TXTsınıf.Text, TXTno.Text, TXTadsoyad.Text, TXTdogumtarihi.Text, TXTdogumyeri.Text)
        YaziliUyariKaydet(ÖgrNo, ÖgrAdSoyad)
    End Sub

    ''' <summary>
    ''' Counts the ALDI records in OlayÖgrenciler for the current school year and adds one: with 7
    ''' warnings recorded, the next number is 8.
    ''' </summary>
    Function UyariNoAl() As Integer
        Dim Uyari As String = "ALDI"
        UyariNoAl = 0
        Dim SorguStr As String = "SELECT COUNT(*) FROM olayÖgrenciler where yaziliuyari='" & Uyari & "' and ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"
        rs1 = New ADODB.Recordset
        rs1.Open(SorguStr, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' COUNT(*) returns a single row with one column, read by position.
        UyariNoAl = UyariNoAl + rs1.Fields(0).Value
        rs1.Close()
        rs1 = Nothing
        'Yazılı Uyarı tablosundaki yazılı uyarı sayısını kontrol et ve bir fazlasını değerlendir.
        UyariNoAl = UyariNoAl + 1
    End Function

    ''' <summary>
    ''' Rewrites class, number, name, birth date and birth place on the Ögrenciler row found by the
    ''' old number and name in the current school year; if no row matches, nothing changes.
    ''' </summary>
    Sub ÖgrenciBilgiGüncelle(ByVal xÖgrNo As String, ByVal xÖgrAd As String, ByVal xYeniSınıf As String, ByVal xYeniÖgrno As String, ByVal xYeniÖgrAd As String, ByVal xYeniDogumTarihi As String, ByVal xYeniDogumyeri As String)
        Dim SorguStr As String
        SorguStr = "update Ögrenciler set adsoyad='" & SqlMetin(xYeniÖgrAd) & "', okulno='" & SqlMetin(xYeniÖgrno) & "', sınıf='" & SqlMetin(xYeniSınıf) & "', dogumtarihi='" & SqlMetin(xYeniDogumTarihi) & "', dogumyeri='" & SqlMetin(xYeniDogumyeri) & "' where adsoyad='" & SqlMetin(xÖgrAd) & "' and okulno='" & SqlMetin(xÖgrNo) & "' and ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"
        rs0 = New ADODB.Recordset
        ' Opening a recordset on an UPDATE statement executes it; no rows come back to read.
        rs0.Open(SorguStr, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    ''' <summary>
    ''' Inserts or rewrites the student's ALDI record in OlayÖgrenciler from the edit controls, then
    ''' mirrors the saved values into the selected grid row and the selection fields. The lookup
    ''' uses the old identity passed in, while the written values come from the text boxes, so a
    ''' renamed student keeps a single record.
    ''' </summary>
    Sub YaziliUyariKaydet(ByVal xÖgrNo As String, ByVal xÖgrAdsoyad As String)

        Dim xGün As String = Now.ToShortDateString
        Dim Uyari As String = "ALDI"
        Dim SorguStr As String
        SorguStr = "select * from Olayögrenciler where okulno='" & SqlMetin(xÖgrNo) & "' and adsoyad='" & SqlMetin(xÖgrAdsoyad) & "' and yaziliuyari='" & Uyari & "' and ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(SorguStr, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' With no existing ALDI record, a new one is added with yaziliuyari set to ALDI, so this
        ' same query finds it next time.
        If rs0.EOF And rs0.BOF Then
            rs0.AddNew()
            rs0.Fields("ögretimyılı").Value = ÖgretimYılı
            rs0.Fields("sınıf").Value = TXTsınıf.Text
            rs0.Fields("okulno").Value = TXTno.Text
            rs0.Fields("adsoyad").Value = TXTadsoyad.Text
            rs0.Fields("dogumtarihi").Value = TXTdogumtarihi.Text
            rs0.Fields("dogumyeri").Value = TXTdogumyeri.Text
            rs0.Fields("yaziliuyariceza").Value = CBoxCeza.Text
            rs0.Fields("yaziliuyarimadde").Value = CBoxMadde.Text
            rs0.Fields("yaziliuyaridavranis").Value = TXTdavranis.Text
            rs0.Fields("yaziliuyaritarihi").Value = TxtTarih.Value.ToShortDateString
            ' Stored as "sayı - no"; ÖgrenciBilgiGöster and ÖgrenciYaziliUyariGöster split it back
            ' at the hyphen.
            rs0.Fields("yaziliuyarisayisi").Value = TXTUyariSayi.Text & " - " & TXTuyariNo.Text
            rs0.Fields("yaziliuyari").Value = "ALDI"
            rs0.Update()
        Else
            rs0.MoveFirst()
            ' Every matching record gets the same values, so duplicates stay identical.
            Do Until rs0.EOF
                rs0.Fields("ögretimyılı").Value = ÖgretimYılı
                rs0.Fields("sınıf").Value = TXTsınıf.Text
                rs0.Fields("okulno").Value = TXTno.Text
                rs0.Fields("adsoyad").Value = TXTadsoyad.Text
                rs0.Fields("dogumtarihi").Value = TXTdogumtarihi.Text
                rs0.Fields("dogumyeri").Value = TXTdogumyeri.Text
                rs0.Fields("yaziliuyariceza").Value = CBoxCeza.Text
                rs0.Fields("yaziliuyarimadde").Value = CBoxMadde.Text
                rs0.Fields("yaziliuyaridavranis").Value = TXTdavranis.Text
                rs0.Fields("yaziliuyaritarihi").Value = TxtTarih.Value.ToShortDateString
                rs0.Fields("yaziliuyarisayisi").Value = TXTUyariSayi.Text & " - " & TXTuyariNo.Text
                rs0.Fields("yaziliuyari").Value = "ALDI"
                rs0.Update()
                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing
        ' Updates the current grid row instead of reloading. Column 4 takes the "date - sayı - no"
        ' form that ÖgrencigösterCeza and YaziliUyariAldiMi produce, so the next click on this row
        ' goes through ÖgrenciYaziliUyariGöster. The selection fields take the new values, so the
        ' next save looks up the record by what was just written.
        With GridÖgrenciler
            .Rows(.CurrentCell.RowIndex).Cells(1).Value = TXTsınıf.Text
            .Rows(.CurrentCell.RowIndex).Cells(2).Value = TXTno.Text
            .Rows(.CurrentCell.RowIndex).Cells(3).Value = TXTadsoyad.Text
            .Rows(.CurrentCell.RowIndex).Cells(4).Value = TxtTarih.Value.ToShortDateString & " - " & TXTUyariSayi.Text.ToString & " - " & TXTuyariNo.Text.ToString
            ÖgrSınıf = TXTsınıf.Text
            ÖgrNo = TXTno.Text
            ÖgrAdSoyad = TXTadsoyad.Text
        End With

        MsgBox("KAYIT TAMAMLANDI.", MsgBoxStyle.Information, "BİLGİ")

    End Sub

    ''' <summary>
    ''' Same gate as the notice button: DemoBoolean False shows Frm17Hakkinda, and True prints the
    ''' list.
    ''' </summary>
    Private Sub BtnListeYaz_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnListeYaz.Click
        If DemoBoolean = False Then
            Dim [OF] As New Frm17Hakkinda
            [OF].ShowDialog()
        Else
            YazdirListe()
        End If
    End Sub

    ''' <summary>
    ''' Produces a PDF list of the rows currently visible in the grid. It has the school name and
    ''' year as title, the grid's header texts as column headings, and a board and principal
    ''' signature block. File naming, retry on a locked file, optional image stamping and opening
    ''' follow the same steps as YazYaziliUyariPDF.
    ''' </summary>
    Sub YazdirListe()
        Me.Cursor = Cursors.WaitCursor

        Dim errornum As Integer
        Dim Dosya1adi As String
        Dim Dosya1Icerigi As String
        Dim sayfano As Integer = 0
        Dim say As Integer = 0

        Dosya1Icerigi = "yaziliuyariliste"

tekrar1:
        errornum = 10
        Dosya1adi = Application.StartupPath & "\" & Dosya1Icerigi & say & ".pdf"

        Try
            If System.IO.File.Exists(Dosya1adi) = True Then
                Dim p As New Process
                p = System.Diagnostics.Process.Start(Dosya1adi)
                p.Kill()
                System.IO.File.Delete(Dosya1adi)
            End If
        Catch ex As Exception
            say = say + 1
            GoTo tekrar1
        End Try

        sayfano = 6
        ' Equal 20-point margins give a full table width of 595 - 40 = 555 points.
        Dim myDoc As New Document(PageSize.A4, 20.0F, 20.0F, 20.0F, 20.0F)
        Dim myWrite As PdfWriter

        myWrite = PdfWriter.GetInstance(myDoc, New System.IO.FileStream(Dosya1adi.ToString, FileMode.Create))

        Dim BaseFont As BaseFont = iTextSharp.text.pdf.BaseFont.CreateFont("C:\windows\fonts\tahoma.ttf", iTextSharp.text.pdf.BaseFont.IDENTITY_H, iTextSharp.text.pdf.BaseFont.EMBEDDED)
        Dim Font16 As Font = New Font(BaseFont, 16, 1)
        Dim Font12 As Font = New Font(BaseFont, 12, 1)
        Dim Font8 As Font = New Font(BaseFont, 8, 1)
        Dim Font7 As Font = New Font(BaseFont, 7, 1)
        Dim Baslik As Font = New Font(BaseFont, 8, 0)
        Dim Yazi9 As Font = New Font(BaseFont, 7, 0)
        Dim Yazi7 As Font = New Font(BaseFont, 7, 2)
        Dim Font6 As Font = New Font(BaseFont, 6, 0)
        Dim myCell As PdfPCell
        Dim RowHeight As Integer

        If myDoc.IsOpen = False Then
            myDoc.Open()
        End If

        KurumBilgiAl()

        RowHeight = 30
        With GridÖgrenciler
            Dim YaziArama As String = ""
            Dim myTable As PdfPTable
            'ANTETLİ KAĞIT AYARLARI
            '----------------------------------------------------------------
            '2. Frame
            '---------------------------------------------------------------------------------
            myTable = New PdfPTable(1)
            myTable.SpacingAfter = 2
            myTable.TotalWidth = myDoc.PageSize.Width - myDoc.LeftMargin - myDoc.RightMargin
            myTable.SpacingBefore = 2
            myTable.LockedWidth = True 'Tabloyu belirtilen genişliğe kilitle
            Dim Fw() As Single = {1.0F}
            myTable.SetWidths(Fw)
            YaziArama = OkulAdı & vbNewLine & "YAZILI UYARI ALAN ÖĞRENCİLER LİSTESİ  (" & ÖgretimYılı & ")"
            myCell = New PdfPCell(New Phrase(YaziArama, Font12))
            myCell.VerticalAlignment = 5
            myCell.HorizontalAlignment = 1
            myCell.BorderWidth = 0
            myCell.MinimumHeight = 22
            myTable.AddCell(myCell)
            myDoc.Add(myTable)

            myTable = New PdfPTable(6)
            myTable.SpacingAfter = 2
            myTable.TotalWidth = myDoc.PageSize.Width - myDoc.LeftMargin - myDoc.RightMargin
            myTable.SpacingBefore = 2
            myTable.LockedWidth = True 'Tabloyu belirtilen genişliğe kilitle
            ' Six ratios summing to 19 over 555 points: the sequence column gets about 29 points
            ' and the last column about 175. The table expects the grid to have six columns, since
            ' each added cell fills the next slot.
            Dim Fw4() As Single = {1.0F, 2.0F, 2.0F, 4.0F, 4.0F, 6.0F}
            myTable.SetWidths(Fw4)

            ' Heading texts come from the grid, so renaming a column header changes the PDF
            ' heading.
            For i As Integer = 0 To .ColumnCount - 1
                YaziArama = .Columns(i).HeaderText
                myCell = New PdfPCell(New Phrase(YaziArama, Font7))
                myCell.VerticalAlignment = 5
                myCell.HorizontalAlignment = 1
                myCell.BorderWidth = 0.3
                myCell.MinimumHeight = RowHeight
                myTable.AddCell(myCell)
            Next

            ' The heading row is its own table, so it appears once and is not repeated on later
            ' pages.
            myDoc.Add(myTable)

            myTable = New PdfPTable(6)
            myTable.TotalWidth = myDoc.PageSize.Width - myDoc.LeftMargin - myDoc.RightMargin
            myTable.LockedWidth = True 'Tabloyu belirtilen genişliğe kilitle
            Dim Fw5() As Single = {1.0F, 2.0F, 2.0F, 4.0F, 4.0F, 6.0F}
            myTable.SetWidths(Fw5)

            For i As Integer = 0 To .Rows.Count - 1
                ' Rows hidden by the search filter are left out, so the PDF matches what the grid
                ' shows.
                If Not .Rows(i).Visible Then Continue For
                For j As Integer = 0 To .ColumnCount - 1
                    YaziArama = .Rows(i).Cells(j).Value
                    myCell = New PdfPCell(New Phrase(YaziArama, Font6))
                    myCell.VerticalAlignment = 5
                    myCell.HorizontalAlignment = 0
                    myCell.BorderWidth = 0.3
                    myCell.MinimumHeight = 15
                    myTable.AddCell(myCell)
                Next
            Next
            myDoc.Add(myTable)

            myTable = New PdfPTable(5)
            myTable.SpacingAfter = 2
            ' 555 - 100 = 395 points, split into five 79-point signature columns.
            myTable.TotalWidth = myDoc.PageSize.Width - myDoc.LeftMargin - 50 - myDoc.RightMargin - 50
            myTable.SpacingBefore = 22
            myTable.LockedWidth = True 'Tabloyu belirtilen genişliğe kilitle
            Dim Fw6() As Single = {1.0F, 1.0F, 1.0F, 1.0F, 1.0F}
            myTable.SetWidths(Fw6)

            YaziArama = KurulBaşkanı & vbNewLine & KurulAdı & " Kurulu Başkanı"
            myCell = New PdfPCell(New Phrase(YaziArama, Yazi9))
            myCell.VerticalAlignment = 5
            myCell.HorizontalAlignment = 1
            myCell.BorderWidth = 0
            myTable.AddCell(myCell)

            YaziArama = Üye1 & vbNewLine & "Üye"
            myCell = New PdfPCell(New Phrase(YaziArama, Yazi9))
            myCell.VerticalAlignment = 5
            myCell.HorizontalAlignment = 1
            myCell.BorderWidth = 0
            myTable.AddCell(myCell)

            YaziArama = Üye2 & vbNewLine & "Üye"
            myCell = New PdfPCell(New Phrase(YaziArama, Yazi9))
            myCell.VerticalAlignment = 5
            myCell.HorizontalAlignment = 1
            myCell.BorderWidth = 0
            myTable.AddCell(myCell)

            YaziArama = Üye3 & vbNewLine & "Üye"
            myCell = New PdfPCell(New Phrase(YaziArama, Yazi9))
            myCell.VerticalAlignment = 5
            myCell.HorizontalAlignment = 1
            myCell.BorderWidth = 0
            myTable.AddCell(myCell)

            YaziArama = Üye4 & vbNewLine & "Üye"
            myCell = New PdfPCell(New Phrase(YaziArama, Yazi9))
            myCell.VerticalAlignment = 5
            myCell.HorizontalAlignment = 1
            myCell.BorderWidth = 0
            myTable.AddCell(myCell)

            YaziArama = "....../....../20......" & vbNewLine & vbNewLine & Müdüradı & vbNewLine & "Okul Müdürü"
            myCell = New PdfPCell(New Phrase(YaziArama, Yazi9))
            myCell.VerticalAlignment = 6
            myCell.HorizontalAlignment = 1
            myCell.BorderWidth = 0
            ' The final cell spans all five columns, so the date and principal line sit centered
            ' under the board signatures.
            myCell.Colspan = 5
            myCell.MinimumHeight = 44
            myTable.AddCell(myCell)

            myDoc.Add(myTable)
        End With

        myDoc.Close()
        ' The same stamping as in YazYaziliUyariPDF writes to the same DİSİPLİNdemorapor.pdf name.
        If DemoBoolean = False Then

            'ITEXT DLL İLE YAZI VE RESMİN ÜST ÜSTE OLUŞTURULMASI
            '-----------------------------------------------------------------

            Dim ResimYolu As String = Application.StartupPath & "\img.jpg"
            Dim DemoDosyadi As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"

            Dim RDr As PdfReader = Nothing
            Dim RSt As PdfStamper = Nothing
            Dim Resim As Image = Nothing
            Dim PCB As PdfContentByte = Nothing
            Dim Pr As Rectangle = Nothing
            Dim LeftDistance As Single
            Dim BottomDistance As Single
            Dim Pn As Integer = 0
            RDr = New PdfReader(Dosya1adi)
            Pr = RDr.GetPageSizeWithRotation(1)
            RSt = New PdfStamper(RDr, New System.IO.FileStream(DemoDosyadi, FileMode.Create))


            If System.IO.File.Exists(ResimYolu) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", MsgBoxStyle.Critical, "UYARI")
                If System.IO.File.Exists(Dosya1adi) = True Then
                    System.IO.File.Delete(Dosya1adi)
                End If
            Else
                Resim = Image.GetInstance(ResimYolu)

                If Resim.Width > Pr.Width OrElse Resim.Height > Pr.Height Then
                    'Scale koorinates, so image will fit
                    Resim.ScaleToFit(Pr.Width, Pr.Height)
                    LeftDistance = (Pr.Width - Resim.ScaledWidth) / 2.0F
                    BottomDistance = (Pr.Height - Resim.ScaledHeight) / 2.0F
                Else
                    LeftDistance = (Pr.Width - Resim.Width) / 2.0F
                    BottomDistance = (Pr.Height - Resim.Height) / 2.0F
                End If
                Resim.SetAbsolutePosition(LeftDistance, BottomDistance)
                Pn = RDr.NumberOfPages
                For i As Integer = 1 To Pn
                    PCB = RSt.GetUnderContent(i)
                    PCB.AddImage(Resim)
                Next

                RSt.Close()
                RDr.Close()

                If System.IO.File.Exists(Dosya1adi) = True Then
                    System.IO.File.Delete(Dosya1adi)
                End If
                Process.Start(DemoDosyadi)
            End If

        Else
            Process.Start(Dosya1adi)
        End If

        errornum = 100
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs for every painted cell, so the header search boxes are re-placed after each scroll,
    ''' resize or redraw.
    ''' </summary>
    Private Sub GridÖgrenciler_CellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs) Handles GridÖgrenciler.CellPainting
        TxtAramaDüzenle()
    End Sub

    ''' <summary>
    ''' Typing in the name box re-filters the grid at once.
    ''' </summary>
    Private Sub TxtArama_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAramaAd.TextChanged
        Arama(GridÖgrenciler)
    End Sub

    ''' <summary>
    ''' Shows a row only when its class, number and name each start with the text in the matching
    ''' search box, ignoring case. IndexOf returns 0 for an empty search text, so empty boxes show
    ''' every row. E.g. "9" in the class box keeps 9-A and 9-B and hides 10-A. An exception, such as
    ''' one from a cell holding no value, ends the pass quietly and leaves the remaining rows as
    ''' they were.
    ''' </summary>
    Sub Arama(GridAdi As DataGridView)
        Try
            For Each row As DataGridViewRow In GridAdi.Rows
                Dim Sinif As String = row.Cells(1).Value
                Dim No As String = row.Cells(2).Value
                Dim ad As String = row.Cells(3).Value
                If Sinif.IndexOf(TXTaramaSınıf.Text, StringComparison.InvariantCultureIgnoreCase) = 0 AndAlso _
                   No.IndexOf(TxtAramaNo.Text, StringComparison.InvariantCultureIgnoreCase) = 0 AndAlso _
                   ad.IndexOf(TxtAramaAd.Text, StringComparison.InvariantCultureIgnoreCase) = 0 Then
                    row.Visible = True
                Else
                    row.Visible = False
                End If
            Next
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Keeps TXTdavranis in step with the chosen clause whenever the selection changes, including
    ''' changes made from code.
    ''' </summary>
    Private Sub CBoxMadde_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBoxMadde.SelectedIndexChanged
        MaddeAciklamasi()
    End Sub

    ''' <summary>
    ''' Looks up the selected clause in cezamaddeleri and shows its description in TXTdavranis. The
    ''' box is cleared first, so a clause with no row leaves it empty, and with several rows the
    ''' last description wins. It uses rs1, so it can run from inside loops over rs or rs0.
    ''' </summary>
    Sub MaddeAciklamasi()
        Dim xMadde As String = CBoxMadde.Text
        TXTdavranis.Text = ""
        Dim Sorgu As String = "Select * from cezamaddeleri where madde='" & SqlMetin(xMadde) & "'"
        rs1 = New ADODB.Recordset
        rs1.Open(Sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs1.EOF And rs1.BOF Then
        Else
            rs1.MoveFirst()
            Do Until rs1.EOF
                TXTdavranis.Text = rs1.Fields("açıklama").Value & ""
                rs1.MoveNext()
            Loop
        End If
        rs1.Close()
        rs1 = Nothing
    End Sub


    Private Sub BtnSil_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSil.Click

        ' The delete keys on TXTno and TXTadsoyad as shown in the panel; Göster then reloads the
        ' grid and reselects, and the current row, if any, is reloaded from Ögrenciler.
        If MsgBox("Seçili öğrencini yazılı uyarısı kaldırılacak / silinecek." & vbCrLf & "EMİN MİSİNİZ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SİLME ONAYI") = MsgBoxResult.Yes Then
            UyariSil(TXTno.Text, TXTadsoyad.Text)
            Göster()
            With GridÖgrenciler
                ' The grid may be empty after the reload, leaving no current cell.
                If .CurrentCell Is Nothing OrElse .CurrentCell.RowIndex < 0 Then
                    Exit Sub
                End If

                ÖgrSınıf = .Rows(.CurrentCell.RowIndex).Cells(1).Value
                ÖgrNo = .Rows(.CurrentCell.RowIndex).Cells(2).Value
                ÖgrAdSoyad = .Rows(.CurrentCell.RowIndex).Cells(3).Value
                YaziliUyari = .Rows(.CurrentCell.RowIndex).Cells(4).Value

                ÖgrenciBilgiGöster(ÖgrNo, ÖgrAdSoyad, YaziliUyari)
            End With
        End If

    End Sub

    ''' <summary>
    ''' Deletes the whole OlayÖgrenciler record marked ALDI for this number, name and school year,
    ''' not just its warning fields.
    ''' </summary>
    Sub UyariSil(ByVal xÖgrNo As String, ByVal xÖgrad As String)
        Dim Uyari As String = "ALDI"
        Dim SorguStr As String
        SorguStr = "delete from Olayögrenciler where okulno='" & SqlMetin(xÖgrNo) & "' and adsoyad='" & SqlMetin(xÖgrad) & "' and yaziliuyari='" & Uyari & "' and ögretimyılı='" & SqlMetin(ÖgretimYılı) & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(SorguStr, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' An action query leaves no open recordset, so only the variable is released.
        rs0 = Nothing
    End Sub

    ''' <summary>
    ''' Each change in the class box re-filters the grid, like the other two search boxes.
    ''' </summary>
    Private Sub TXTaramaSınıf_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXTaramaSınıf.TextChanged
        Arama(GridÖgrenciler)
    End Sub

    Private Sub TxtAramaNo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtAramaNo.TextChanged
        Arama(GridÖgrenciler)
    End Sub
End Class
