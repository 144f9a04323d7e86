' Manages written warnings for the students of the school year held in dsp_Modül.ÖgretimYılı. A
' grid lists either the OlayÖgrenciler records whose durumu is SUÇLANAN ÖĞRENCİ or whose
' yaziliuyari is ALDI, or every Ögrenciler record. Filter boxes laid over the grid's header hide
' rows that do not match, and clicking a row loads that student into the form. Control runs
' through Göster, which fills the grid, applies Arama and reselects the student held in ÖgrNo and
' ÖgrAdSoyad, and then through ÖgrenciSec, which picks a loader by whether the row has a warning
' date. Saving writes the form back to Ögrenciler and to an ALDI record in OlayÖgrenciler numbered
' through UyariNoAl, and the two print buttons build iTextSharp PDFs of the notice and of the
' visible list. Queries go through SorguKomutu with positional parameters; each method opens,
' walks and closes one of the shared recordsets rs, rs0 or rs1 on dsp_Modül, and a method called
' inside another's loop uses a different one.
Imports System.IO
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports Font = iTextSharp.text.Font
Imports Rectangle = iTextSharp.text.Rectangle

''' <summary>
''' Grid column layout that every method here relies on: 0 row number, 1 okul, 2 sınıf, 3 okulno, 4
''' adsoyad, 5 warning date, 6 warning number, 7 decision text. Moving a column means changing the
''' fixed indexes in the fill, filter, select, save and print code together.
''' </summary>
Public Class Frm06YaziliUyari
    ''' <summary>
    ''' Set from columns 1 to 4 of the current grid row by Göster, ÖgrenciSec and BtnSil_Click.
    ''' Göster uses ÖgrNo and ÖgrAdSoyad as keys to reselect the same student after a reload, and
    ''' BtnKaydet_Click passes them as the old key values to the update and save methods, so form
    ''' edits must not be written into them.
    ''' </summary>
    Dim ÖgrOkul, ÖgrSınıf, ÖgrNo, ÖgrAdSoyad As String
    ''' <summary>
    ''' Hold columns 5 and 6 of the current row; an empty YaziliUyariT sends ÖgrenciSec to the
    ''' Ögrenciler loader and a filled one to the OlayÖgrenciler loader.
    ''' </summary>
    Dim YaziliUyariT, YaziliUyariS As String
    ''' <summary>
    ''' Path last read from a resimyolu field; the loaders load the photo only when a file exists at
    ''' this path.
    ''' </summary>
    Dim ResimYolu As String

    ''' <summary>
    ''' Builds a command on the shared connection whose ? placeholders are bound by position, so
    ''' Değerler must come in the order the placeholders appear. For the kodsor query in MaddeAl,
    ''' OkulTürü fills okultürü=? and "KINAMA" fills ceza=?.
    ''' </summary>
    Private Function SorguKomutu(SorguCümlesi As String, ParamArray Değerler() As String) As ADODB.Command
        Dim Komut As New ADODB.Command
        ' Every command here runs on the connection held in dsp_Modül.conn, so all reads and
        ' writes of this form share it.
        Komut.ActiveConnection = dsp_Modül.conn
        Komut.CommandText = SorguCümlesi
        For Each Değer As String In Değerler
            ' Appending "" turns a Nothing argument into an empty string, so a missing value is
            ' sent as an empty string instead of failing the parameter build.
            Dim xDeğer As String = Değer & ""
            ' Each value is appended as a Unicode variable-length input parameter sized to its
            ' text, and Math.Max keeps that size at least 1: "" gets size 1 and "9-A" gets size 3.
            Komut.Parameters.Append(Komut.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, xDeğer.Length), xDeğer))
        Next
        Return Komut
    End Function

    ''' <summary>
    ''' The setup order matters: a school year must exist before any query runs, MaddeAl must fill
    ''' CBoxMadde before Göster selects a student because the loaders pick article index 0, and
    ''' TxtAramaDüzenle needs the grid columns in place to position the filter boxes.
    ''' </summary>
    Private Sub Frm06YaziliUyari_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        dsp_Modül.KurumBilgiAl()
        Dim en As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim boy As Integer = Screen.PrimaryScreen.Bounds.Height
        ' The form takes nine tenths of the screen width and seven eighths of its height; on a
        ' 1920 by 1080 screen that gives 1728 by 945, placed at 96, 68, so the left and right
        ' margins are both 96.
        Me.Size = New Size(en - en / 10, boy - boy / 8)
        Me.Location = New Point(en / 20, boy / 16)
        ' The group box gets a third of the form width, 576 pixels in the 1728 example.
        GroupBox1.Width = Me.Width * 1 / 3

        dsp_Modül.KurumBilgiAl()
        If dsp_Modül.ÖgretimYılı = "" Then
            MsgBox("Öğretim yılı girilmemiş. Genel bilgi girişinden öğretim yılını ve diğer bilgileri doldurun.", MsgBoxStyle.Critical, "UYARI")
            ' Close does not leave this handler, so it returns here instead of running the lines
            ' below with an empty school year.
            Me.Close()
            Return
        End If

        TxtTarih.Text = Now.Date
        ' This joined text stays only when the grid ends up with no current row; otherwise
        ' ÖgrenciSec reaches TxtTemizle, which puts the number and the sequence into TXTUyariSayi
        ' and TXTuyariNo separately.
        TXTUyariSayi.Text = dsp_Modül.UyariSayi & " - " & UyariNoAl()

        GridÖgrenciler.DefaultCellStyle.WrapMode = System.Windows.Forms.DataGridViewTriState.True
        GridÖgrenciler.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
        ' TxtTemizle and both loaders fall back to this same first entry when no penalty is
        ' stored.
        CBoxCeza.SelectedIndex = 0
        MaddeAl()

        Göster()

        TxtAramaDüzenle()
    End Sub

    ''' <summary>
    ''' Refills CBoxMadde with each madde in cezamaddeleri for the school type whose ceza is KINAMA.
    ''' The penalty is fixed here and does not follow CBoxCeza. An empty result leaves the list
    ''' empty with no selection; otherwise selecting the first article raises SelectedIndexChanged,
    ''' and MaddeAciklamasi loads that article's description.
    ''' </summary>
    Sub MaddeAl()

        With CBoxMadde
            .Items.Clear()
            Dim xCeza As String = "KINAMA"
            ''''''''verilecek ceza
            Dim kodsor As String = "Select * from cezamaddeleri where okultürü=? and ceza=?"
            dsp_Modül.rs = New ADODB.Recordset
            dsp_Modül.rs.Open(SorguKomutu(kodsor, dsp_Modül.OkulTürü, xCeza), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' EOF and BOF both true means the query returned no rows, and the empty Then branch
            ' just skips the read loop; the same test guards every read in this form.
            If dsp_Modül.rs.EOF And dsp_Modül.rs.BOF Then
            Else
                While Not dsp_Modül.rs.EOF
                    .Items.Add(dsp_Modül.rs.Fields("madde").Value & "")
                    dsp_Modül.rs.MoveNext()
                End While
            End If
            dsp_Modül.rs.Close()
            dsp_Modül.rs = Nothing
            If .Items.Count > 0 Then
                .SelectedIndex = 0
            End If
        End With
    End Sub

    ''' <summary>
    ''' Lays TXTaramaSınıf, TxtAramaNo and TxtAramaAd over the headers of columns 2, 3 and 4, and
    ''' LBLyaziliUyari over the headers of columns 5 and 6, so that the filter boxes sit inside the
    ''' header row. It runs on every CellPainting, which keeps them aligned after scrolling or
    ''' resizing.
    ''' </summary>
    Public Sub TxtAramaDüzenle()
        With GridÖgrenciler
            ' Without columns, the Columns(2) lookup below would throw, so nothing is placed until
            ' the grid has columns.
            If .ColumnCount <= 0 Then
                Return
            End If

            Dim Col As Integer = 1
            Dim Konum As Point = New Point
            Dim Büyüklük As Size = New Size

            'Sınıf Alanı
            Col = 2
            ' The rectangle is relative to the grid, so the grid's Location is added to turn it
            ' into coordinates of the grid's parent, which places the boxes correctly when they
            ' share that parent. A column scrolled out of view returns an empty rectangle, so its
            ' box then lands at the grid's top-left corner.
            Konum = (.GetColumnDisplayRectangle(Col, False).Location)
            Konum.X += .Location.X
            ' Adding 2 here and taking 4 off the height below keeps the box inside the header: a
            ' 40 pixel header gives a 36 pixel box starting 2 pixels down.
            Konum.Y += .Location.Y + 2
            Büyüklük.Height = .Columns(Col).HeaderCell.Size.Height - 4
            ' The column's own width: Mono's HeaderCell.Size gives 100 whatever the column.
            Büyüklük.Width = .Columns(Col).Width
            TXTaramaSınıf.Location = Konum
            TXTaramaSınıf.Size = Büyüklük
            TXTaramaSınıf.Visible = True

            'Numara Alanı
            Col = 3
            Konum = (.GetColumnDisplayRectangle(Col, False).Location)
            Konum.X += .Location.X
            Konum.Y += .Location.Y + 2
            Büyüklük.Height = .Columns(Col).HeaderCell.Size.Height - 4
            Büyüklük.Width = .Columns(Col).Width
            TxtAramaNo.Location = Konum
            TxtAramaNo.Size = Büyüklük
            TxtAramaNo.Visible = True

            'Ad Soyad Alanı
            Col = 4
            Konum = (.GetColumnDisplayRectangle(Col, False).Location)
            Konum.X += .Location.X
            Konum.Y += .Location.Y + 2
            Büyüklük.Height = .Columns(Col).HeaderCell.Size.Height - 4
            Büyüklük.Width = .Columns(Col).Width
            TxtAramaAd.Location = Konum
            TxtAramaAd.Size = Büyüklük
            TxtAramaAd.Visible = True

            'Yazılı uyarı Alanı
            Col = 5
            Konum = (.GetColumnDisplayRectangle(Col, False).Location)
            Konum.X += .Location.X
            Konum.Y += .Location.Y + 2
            ' The label covers only the top half of the header but spans both columns 5 and 6, so
            ' their own header texts stay visible in the lower half.
            Büyüklük.Height = .Columns(Col).HeaderCell.Size.Height / 2
            Büyüklük.Width = .Columns(Col).Width + .Columns(Col + 1).Width
            LBLyaziliUyari.Location = Konum
            LBLyaziliUyari.Size = Büyüklük
            LBLyaziliUyari.Visible = True
        End With
    End Sub

    ''' <summary>
    ''' Reloads the grid from the option chosen, reapplies the header filters, and reselects the
    ''' student held in ÖgrNo and ÖgrAdSoyad. When no student was selected before, the first visible
    ''' row is taken.
    ''' </summary>
    Public Sub Göster()
        ' The wait cursor covers the reload, which in the all-students mode runs three extra
        ' queries per student.
        Me.Cursor = Cursors.WaitCursor
        ' If neither option is checked, the grid keeps its old rows and only the filter and the
        ' reselection run again.
        If OPTGöster1.Checked = True Then
            ÖgrencigösterCeza()
        ElseIf OPTGöster2.Checked = True Then
            ÖgrencigösterTümü()
        End If

        ' Filtering runs before the reselection so that the Visible tests below see the current
        ' filter and do not make a hidden row current.
        Arama(GridÖgrenciler)

        With GridÖgrenciler
            If .Rows.Count > 0 Then
                If ÖgrAdSoyad <> "" Then
                    For xi = 0 To .Rows.Count - 1
                        ' The loop does not stop at the first match, so when two visible rows
                        ' share okulno and adsoyad, as ÖgrencigösterCeza gives for a student with
                        ' two records, the later row ends up current.
                        If ÖgrNo = .Rows(xi).Cells(3).Value And ÖgrAdSoyad = .Rows(xi).Cells(4).Value AndAlso .Rows(xi).Visible Then
                            .CurrentCell = .Rows(xi).Cells(1)
                            ÖgrOkul = .Rows(.CurrentCell.RowIndex).Cells(1).Value
                            ÖgrSınıf = .Rows(.CurrentCell.RowIndex).Cells(2).Value
                            ÖgrNo = .Rows(.CurrentCell.RowIndex).Cells(3).Value
                            ÖgrAdSoyad = .Rows(.CurrentCell.RowIndex).Cells(4).Value
                        End If
                    Next
                Else
                    ' GetFirstRow returns -1 when the filter hides every row; in that case no row
                    ' is taken and the selection fields keep their old values.
                    Dim xİlk As Integer = .Rows.GetFirstRow(DataGridViewElementStates.Visible)
                    If xİlk >= 0 Then
                        .CurrentCell = .Rows(xİlk).Cells(1)
                        ÖgrOkul = .Rows(.CurrentCell.RowIndex).Cells(1).Value
                        ÖgrSınıf = .Rows(.CurrentCell.RowIndex).Cells(2).Value
                        ÖgrNo = .Rows(.CurrentCell.RowIndex).Cells(3).Value
                        ÖgrAdSoyad = .Rows(.CurrentCell.RowIndex).Cells(4).Value
                        YaziliUyariT = .Rows(.CurrentCell.RowIndex).Cells(5).Value
                        YaziliUyariS = .Rows(.CurrentCell.RowIndex).Cells(6).Value
                    End If
                End If

                ÖgrenciSec()
            End If
        End With
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Renumbers column 0 from 1 in row order and sets relative fill weights, then places the
    ''' header filter boxes again because the column widths change.
    ''' </summary>
    Public Sub GridÖgrencilerDüzenle()

        With GridÖgrenciler
            Dim Satır As Integer
            For Satır = 0 To .Rows.Count - 1
                .Rows(Satır).Cells(0).Value = Satır + 1
            Next
            For Kolon As Integer = 0 To .ColumnCount - 1
                ' Fill weights are shares, not pixels. With eight columns the weights are 33, 122,
                ' 66, 44, 122, 77, 77 and 166, a total of 707, so the last column takes 166/707,
                ' about 23 percent of the fill width.
                .Columns(Kolon).FillWeight = 77
                If Kolon = 0 Then .Columns(Kolon).FillWeight = 33
                If Kolon = 1 Then .Columns(Kolon).FillWeight = 122
                If Kolon = 2 Then .Columns(Kolon).FillWeight = 66
                If Kolon = 3 Then .Columns(Kolon).FillWeight = 44
                If Kolon = 4 Then .Columns(Kolon).FillWeight = 122
                ' This test comes last so the final column gets 166 even when it is one of columns
                ' 0 to 4.
                If Kolon = .ColumnCount - 1 Then .Columns(Kolon).FillWeight = 166
            Next
        End With
        TxtAramaDüzenle()
    End Sub

    ''' <summary>
    ''' Fills the grid from OlayÖgrenciler for the school year, one row per record, so a student
    ''' with several records appears several times. Columns 5 and 6 come straight from the record.
    ''' Column 7 gets text only when durumu is SUÇLANAN ÖĞRENCİ and olaykodu is filled.
    ''' </summary>
    Public Sub ÖgrencigösterCeza()
        With GridÖgrenciler
            .Rows.Clear()
            'Durumu suçlanan öğrenci olanlar gösterilecek
            Dim SorguCümlesi As String = "Select * from OlayÖgrenciler where ögretimyılı=? " & _
                                         "AND (Trim(durumu) = 'SUÇLANAN ÖĞRENCİ' OR Trim(yaziliuyari) = 'ALDI') "
            dsp_Modül.rs = New ADODB.Recordset
            dsp_Modül.rs.Open(SorguKomutu(SorguCümlesi, dsp_Modül.ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If dsp_Modül.rs.EOF And dsp_Modül.rs.BOF Then
            Else
                While Not dsp_Modül.rs.EOF
                    ' The row count plus one is both the 1-based number put into column 0 and,
                    ' minus one, the index through which the new row's other cells are written.
                    Dim Satırİndex As Integer = .Rows.Count + 1
                    Dim Satırİçerik() As String = {Satırİndex.ToString}
                    .Rows.Add(Satırİçerik)

                    .Rows(Satırİndex - 1).Cells(1).Value = dsp_Modül.rs.Fields("okul").Value & ""
                    .Rows(Satırİndex - 1).Cells(2).Value = dsp_Modül.rs.Fields("sınıf").Value & ""
                    .Rows(Satırİndex - 1).Cells(3).Value = dsp_Modül.rs.Fields("okulno").Value & ""
                    .Rows(Satırİndex - 1).Cells(4).Value = dsp_Modül.rs.Fields("adsoyad").Value & ""
                    .Rows(Satırİndex - 1).Cells(5).Value = dsp_Modül.rs.Fields("yaziliuyaritarihi").Value & ""
                    .Rows(Satırİndex - 1).Cells(6).Value = dsp_Modül.rs.Fields("yaziliuyarisayisi").Value & ""
                    ' The query trims durumu, but this test compares the text as stored, so a
                    ' value stored with padding is listed without any column 7 text.
                    If dsp_Modül.rs.Fields("durumu").Value & "" = "SUÇLANAN ÖĞRENCİ" And dsp_Modül.rs.Fields("olaykodu").Value & "" <> "" Then
                        If dsp_Modül.rs.Fields("verilenceza").Value & "" = "" Then
                            ' Cell 7 of a row just added has no value, and VB treats Nothing as
                            ' equal to "", so the first branch sets the text.
                            If .Rows(Satırİndex - 1).Cells(7).Value = "" Then
                                .Rows(Satırİndex - 1).Cells(7).Value = "KARAR VERİLMEMİŞ. " & dsp_Modül.rs.Fields("olaykodu").Value & ""
                            Else
                                .Rows(Satırİndex - 1).Cells(7).Value &= vbNewLine & "KARAR VERİLMEMİŞ. " & dsp_Modül.rs.Fields("olaykodu").Value & ""
                            End If
                        Else
                            If .Rows(Satırİndex - 1).Cells(7).Value = "" Then
                                ' Unlike CezaAldiMi, an empty cezagünsayısı still gets brackets
                                ' here: a verilenceza of KINAMA with no day count shows as "KINAMA
                                ' ()".
                                .Rows(Satırİndex - 1).Cells(7).Value = dsp_Modül.rs.Fields("verilenceza").Value & " (" & dsp_Modül.rs.Fields("cezagünsayısı").Value & ")"
                            Else
                                .Rows(Satırİndex - 1).Cells(7).Value &= vbNewLine & dsp_Modül.rs.Fields("verilenceza").Value & " (" & dsp_Modül.rs.Fields("cezagünsayısı").Value & ")"
                            End If
                        End If
                    End If

                    dsp_Modül.rs.MoveNext()
                End While
            End If
            dsp_Modül.rs.Close()
            dsp_Modül.rs = Nothing
        End With
    End Sub

    ''' <summary>
    ''' Fills the grid with every Ögrenciler record of the school year and looks up columns 5 to 7
    ''' for each one with three more OlayÖgrenciler queries keyed on adsoyad and okulno. A list of
    ''' 200 students therefore costs 601 queries.
    ''' </summary>
    Public Sub ÖgrencigösterTümü()
        With GridÖgrenciler
            .Rows.Clear()
            Dim SorguCümlesi As String = "Select * from Ögrenciler where ögretimyılı=?"
            dsp_Modül.rs = New ADODB.Recordset
            dsp_Modül.rs.Open(SorguKomutu(SorguCümlesi, dsp_Modül.ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If dsp_Modül.rs.EOF And dsp_Modül.rs.BOF Then
            Else
                While Not dsp_Modül.rs.EOF
                    Dim Satırİndex As Integer = .Rows.Count + 1
                    Dim Satırİçerik() As String = {Satırİndex.ToString}
                    .Rows.Add(Satırİçerik)

                    .Rows(Satırİndex - 1).Cells(1).Value = dsp_Modül.rs.Fields("okul").Value & ""
                    .Rows(Satırİndex - 1).Cells(2).Value = dsp_Modül.rs.Fields("sınıf").Value & ""
                    .Rows(Satırİndex - 1).Cells(3).Value = dsp_Modül.rs.Fields("okulno").Value & ""
                    .Rows(Satırİndex - 1).Cells(4).Value = dsp_Modül.rs.Fields("adsoyad").Value & ""
                    ' The helpers open dsp_Modül.rs0, a different recordset from the rs being
                    ' walked here, so the outer loop keeps its position.
                    Dim xxyaziliuyaritarihi As String = YaziliUyariTarihi(dsp_Modül.rs.Fields("adsoyad").Value & "", dsp_Modül.rs.Fields("okulno").Value & "")
                    If xxyaziliuyaritarihi <> "" Then
                        ' The stored text is parsed in the current culture and shown in short date
                        ' form; an empty result leaves the cell blank.
                        .Rows(Satırİndex - 1).Cells(5).Value = Convert.ToDateTime(xxyaziliuyaritarihi).ToShortDateString
                    End If
                    .Rows(Satırİndex - 1).Cells(6).Value = YaziliUyariSayisi(dsp_Modül.rs.Fields("adsoyad").Value & "", dsp_Modül.rs.Fields("okulno").Value & "")
                    .Rows(Satırİndex - 1).Cells(7).Value = CezaAldiMi(dsp_Modül.rs.Fields("adsoyad").Value & "", dsp_Modül.rs.Fields("okulno").Value & "")

                    dsp_Modül.rs.MoveNext()
                End While
            End If
            dsp_Modül.rs.Close()
            dsp_Modül.rs = Nothing
        End With
    End Sub

    ''' <summary>
    ''' Joins the yaziliuyaritarihi values of the student's ALDI records for the year with line
    ''' breaks, and returns "" when there are none. Records are matched on adsoyad and okulno as
    ''' well as the year, so two entries with the same name and number are merged into one result.
    ''' </summary>
    Function YaziliUyariTarihi(xAdSoyad As String, xOkulNo As String) As String
        Dim xTarih As String = ""
        Dim SorguCümlesi As String = "Select * from OlayÖgrenciler where adsoyad=? and okulno=? and ögretimyılı=?"
        dsp_Modül.rs0 = New ADODB.Recordset
        dsp_Modül.rs0.Open(SorguKomutu(SorguCümlesi, xAdSoyad, xOkulNo, dsp_Modül.ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If dsp_Modül.rs0.EOF And dsp_Modül.rs0.BOF Then
        Else
            While Not dsp_Modül.rs0.EOF
                If dsp_Modül.rs0.Fields("yaziliuyari").Value & "" = "ALDI" Then
                    ' For a String, = Nothing is true when the string is empty, so this tests
                    ' whether a date has been added yet.
                    If xTarih = Nothing Then
                        xTarih = dsp_Modül.rs0.Fields("yaziliuyaritarihi").Value & ""
                    Else
                        xTarih &= vbNewLine & dsp_Modül.rs0.Fields("yaziliuyaritarihi").Value & ""
                    End If
                End If
                dsp_Modül.rs0.MoveNext()
            End While
        End If
        dsp_Modül.rs0.Close()
        dsp_Modül.rs0 = Nothing

        Return xTarih
    End Function

    ''' <summary>
    ''' Makes the same walk as YaziliUyariTarihi but over yaziliuyarisayisi: two ALDI records stored
    ''' as "12 - 3" and "12 - 5" give those two values on separate lines.
    ''' </summary>
    Function YaziliUyariSayisi(xAdSoyad As String, xOkulNo As String) As String
        Dim xSayi As String = ""
        Dim SorguCümlesi As String = "Select * from OlayÖgrenciler where adsoyad=? and okulno=? and ögretimyılı=?"
        dsp_Modül.rs0 = New ADODB.Recordset
        dsp_Modül.rs0.Open(SorguKomutu(SorguCümlesi, xAdSoyad, xOkulNo, dsp_Modül.ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If dsp_Modül.rs0.EOF And dsp_Modül.rs0.BOF Then
        Else
            While Not dsp_Modül.rs0.EOF
                If dsp_Modül.rs0.Fields("yaziliuyari").Value & "" = "ALDI" Then
                    If xSayi = "" Then
                        xSayi = dsp_Modül.rs0.Fields("yaziliuyarisayisi").Value & ""
                    Else
                        xSayi &= vbNewLine & dsp_Modül.rs0.Fields("yaziliuyarisayisi").Value & ""
                    End If
                End If
                dsp_Modül.rs0.MoveNext()
            End While
        End If
        dsp_Modül.rs0.Close()
        dsp_Modül.rs0 = Nothing

        Return xSayi
    End Function

    ''' <summary>
    ''' Builds one line for each of the student's records whose durumu is exactly SUÇLANAN ÖĞRENCİ
    ''' and whose olaykodu is filled. A record with an empty verilenceza gives "KARAR VERİLMEMİŞ. "
    ''' plus olaykodu; otherwise it gives verilenceza, with the day count in brackets when there is
    ''' one. A KINAMA record with no days followed by a KINAMA record with 3 days gives "KINAMA" and
    ''' "KINAMA (3)".
    ''' </summary>
    Function CezaAldiMi(xAdSoyad As String, xOkulNo As String) As String
        Dim xSayi As String = ""
        Dim SorguCümlesi As String = "Select * from OlayÖgrenciler where adsoyad=? and okulno=? and ögretimyılı=?"
        dsp_Modül.rs0 = New ADODB.Recordset
        dsp_Modül.rs0.Open(SorguKomutu(SorguCümlesi, xAdSoyad, xOkulNo, dsp_Modül.ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If dsp_Modül.rs0.EOF And dsp_Modül.rs0.BOF Then
        Else
            While Not dsp_Modül.rs0.EOF
                If dsp_Modül.rs0.Fields("durumu").Value & "" = "SUÇLANAN ÖĞRENCİ" And dsp_Modül.rs0.Fields("olaykodu").Value & "" <> "" Then
                    If dsp_Modül.rs0.Fields("verilenceza").Value & "" = "" Then
                        If xSayi = "" Then
                            xSayi = "KARAR VERİLMEMİŞ. " & dsp_Modül.rs0.Fields("olaykodu").Value & ""
                        Else
                            xSayi &= vbNewLine & "KARAR VERİLMEMİŞ. " & dsp_Modül.rs0.Fields("olaykodu").Value & ""
                        End If
                    Else
                        If xSayi = "" Then
                            If dsp_Modül.rs0.Fields("cezagünsayısı").Value & "" = "" Then
                                xSayi = dsp_Modül.rs0.Fields("verilenceza").Value & ""
                            Else
                                xSayi = dsp_Modül.rs0.Fields("verilenceza").Value & " (" & dsp_Modül.rs0.Fields("cezagünsayısı").Value & ")"
                            End If
                        Else
                            If dsp_Modül.rs0.Fields("cezagünsayısı").Value & "" = "" Then
                                xSayi &= vbNewLine & dsp_Modül.rs0.Fields("verilenceza").Value & ""
                            Else
                                xSayi &= vbNewLine & dsp_Modül.rs0.Fields("verilenceza").Value & " (" & dsp_Modül.rs0.Fields("cezagünsayısı").Value & ")"
                            End If
                        End If
                    End If
                End If
                dsp_Modül.rs0.MoveNext()
            End While
        End If
        dsp_Modül.rs0.Close()
        dsp_Modül.rs0 = Nothing

        Return xSayi
    End Function

    Private Sub BtnGöster_Click(sender As Object, e As EventArgs) Handles BtnGöster.Click
        Göster()
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' When DemoBoolean is False, Frm17Hakkinda opens as a modal dialog and no PDF is made; the
    ''' notice is built only when DemoBoolean is True.
    ''' </summary>
    Private Sub BtnYazYaziliUyari_Click(sender As Object, e As EventArgs) Handles BtnYazYaziliUyari.Click
        If DemoBoolean = False Then
            Dim FMR As New Frm17Hakkinda
            FMR.ShowDialog()
        Else
            YazYaziliUyariPDF()
        End If
    End Sub

    ''' <summary>
    ''' Writes the notice for the student shown in the form to a numbered PDF in the application
    ''' folder and opens it with BelgeAç when it is finished.
    ''' </summary>
    Sub YazYaziliUyariPDF()
        'Öncelikle sistemimizde aynı isimde öğrenci raporu varsa silindi.
        Dim i As Integer = 0
        Dim OzelDosyaAdı As String = "ögrenciyaziliuyari"
        Dim DosyaAdı As String
' This is the retry point for the file name. Any exception while finding, killing or deleting an
' existing file raises i and tries the next name, so with ögrenciyaziliuyari0.pdf locked the
' report becomes ögrenciyaziliuyari1.pdf. The loop ends at the first name that is free or could be
' cleared.
RaporAdı:
10:     DosyaAdı = Application.StartupPath & "\" & OzelDosyaAdı & CStr(i) & ".pdf"
        Try
            If System.IO.File.Exists(DosyaAdı) = True Then
                ' The process returned by AçıkBelge is ended before the delete, and the Catch
                ' below covers a failure of either step.
                Dim AçıkRapor As Process = AçıkBelge(DosyaAdı)
                AçıkRapor.Kill()
                System.IO.File.Delete(DosyaAdı)
            End If
        Catch ex As Exception
            i = i + 1
            GoTo RaporAdı
        End Try
        Dim HataNo As Integer = 6
        'pdf özellikleri
        Dim OzelDosya As Document = New Document(iTextSharp.text.PageSize.A4, 30, 20, 20, 20)
        Dim yaz As PdfWriter = PdfWriter.GetInstance(OzelDosya, New FileStream(DosyaAdı.ToString, FileMode.Create))
        'türkçe ozel karakterler için (tahoma)
        Dim bf As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        'font kalınlik ve buyüklü
        Dim ResimUst As Font = New Font(bf, 16, 1)
        ' The third argument is the style: 1 is bold, 0 normal and 2 italic. The names do not give
        ' the sizes: tablo10Font is 8 point bold, tablo9YaziFont 8 point normal and
        ' tablo7YaziFontTırnak 7 point italic.
        Dim BaslikFont As Font = New Font(bf, 12, 1)
        Dim tablo10Font As Font = New Font(bf, 8, 1)
        Dim tablo9Font As Font = New Font(bf, 7, 1)
        Dim tablo9YaziFont As Font = New Font(bf, 8, 0)
        Dim tablo7YaziFont As Font = New Font(bf, 7, 0)
        Dim tablo7YaziFontTırnak As Font = New Font(bf, 7, 2)
        Dim tablo6YaziFont As Font = New Font(bf, 6, 0)

        'pdf dosyasini acıp, doküman ac
        If Not OzelDosya.IsOpen Then OzelDosya.Open()
        'kurum bilgileri
        dsp_Modül.KurumBilgiAl()
        Dim xCUMLE As String = ""

        'sayfa ust logo ve baslik
        Dim ArmaTablo As PdfPTable = New PdfPTable(1)
        ArmaTablo.SpacingAfter = 2
        ' LockedWidth makes TotalWidth the real width in points: 595 minus 30 and 20 gives 545,
        ' the full text width.
        ArmaTablo.TotalWidth = OzelDosya.PageSize.Width - OzelDosya.LeftMargin - OzelDosya.RightMargin
        ArmaTablo.SpacingBefore = 10
        ArmaTablo.LockedWidth = True
        Dim ArmaTabloWidth() As Single = New Single() {1}
        ArmaTablo.SetWidths(ArmaTabloWidth)

        xCUMLE = dsp_Modül.Antet
        Dim Hucre As PdfPCell = New PdfPCell(New Phrase(xCUMLE, tablo10Font))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hucre.HorizontalAlignment = Element.ALIGN_CENTER
        Hucre.BorderWidth = 0
        Hucre.MinimumHeight = 24
        ArmaTablo.AddCell(Hucre)

        Hucre = New PdfPCell(New Phrase("Y A Z I L I    U Y A R I    B İ L D İ R İ M İ", ResimUst))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hucre.HorizontalAlignment = Element.ALIGN_CENTER
        Hucre.BorderWidth = 0
        Hucre.MinimumHeight = 24
        ArmaTablo.AddCell(Hucre)

        OzelDosya.Add(ArmaTablo)

        'sayfa kimden kime baslik kismi
        Dim RA_tbl As PdfPTable = New PdfPTable(2)
        RA_tbl.SpacingAfter = 2
        ' Fifty points come off each side, so the table is 445 points wide and centred; the 1 to 3
        ' widths split it into about 111 points for the labels and 334 for the values.
        RA_tbl.TotalWidth = OzelDosya.PageSize.Width - OzelDosya.LeftMargin - 50 - OzelDosya.RightMargin - 50
        RA_tbl.SpacingBefore = 8
        RA_tbl.LockedWidth = True
        Dim RA_tbl_Width() As Single = New Single() {1, 3}
        RA_tbl.SetWidths(RA_tbl_Width)

        xCUMLE = "ÖĞRENCİNİN OKULU :"
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT
        Hucre.BorderWidth = 0.3R
        Hucre.MinimumHeight = 24
        RA_tbl.AddCell(Hucre)
        ' Values come from the form controls, not the grid or the database, so a field edited but
        ' not saved still prints as edited.
        xCUMLE = TxtOkul.Text
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo10Font))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT
        Hucre.BorderWidth = 0.3R
        RA_tbl.AddCell(Hucre)

        xCUMLE = "ADI SOYADI SINIFI VE NUMARASI :"
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT
        Hucre.BorderWidth = 0.3R
        Hucre.MinimumHeight = 24
        RA_tbl.AddCell(Hucre)
        xCUMLE = TXTadsoyad.Text & " / " & TXTsınıf.Text & " - " & TXTno.Text
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo10Font))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT
        Hucre.BorderWidth = 0.3R
        RA_tbl.AddCell(Hucre)

        xCUMLE = "DOĞUM TARİHİ / YERİ :"
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT
        Hucre.BorderWidth = 0.3R
        Hucre.MinimumHeight = 24
        RA_tbl.AddCell(Hucre)
        xCUMLE = TXTdogumtarihi.Text & " - " & TXTdogumyeri.Text
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo10Font))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT
        Hucre.BorderWidth = 0.3R
        RA_tbl.AddCell(Hucre)

        xCUMLE = "CEZAYI GEREKTİREN DAVRANIŞIN ÇEŞİDİ VE YÖNETMELİK MADDESİ :"
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT
        Hucre.BorderWidth = 0.3R
        ' The taller minimum leaves room for the three lines built for the value cell below.
        Hucre.MinimumHeight = 55
        RA_tbl.AddCell(Hucre)
        ' The three lines are the CBoxCeza text followed by " CEZASI", then the selected article,
        ' then TXTdavranis; for example, the first line reads "KINAMA CEZASI".
        xCUMLE = CBoxCeza.Text & " CEZASI" & vbNewLine & "YÖNETMELİK MADDESİ: " & CBoxMadde.Text & vbNewLine & TXTdavranis.Text
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo10Font))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT
        Hucre.BorderWidth = 0.3R
        RA_tbl.AddCell(Hucre)

        xCUMLE = "UYARI TARİH VE SAYISI:"
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT
        Hucre.BorderWidth = 0.3R
        Hucre.MinimumHeight = 24
        RA_tbl.AddCell(Hucre)
        ' The date in short form is followed by TXTUyariSayi and TXTuyariNo joined with " - ", the
        ' same form in which YaziliUyariKaydet stores yaziliuyarisayisi.
        xCUMLE = TxtTarih.Value.ToShortDateString & " / " & TXTUyariSayi.Text.ToString & " - " & TXTuyariNo.Text.ToString
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo10Font))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT
        Hucre.BorderWidth = 0.3R
        RA_tbl.AddCell(Hucre)

        OzelDosya.Add(RA_tbl)

        Dim İstemTablo As PdfPTable = New PdfPTable(3)
        İstemTablo.SpacingAfter = 22
        İstemTablo.TotalWidth = OzelDosya.PageSize.Width - OzelDosya.LeftMargin - 50 - OzelDosya.RightMargin - 50
        İstemTablo.SpacingBefore = 22
        İstemTablo.LockedWidth = True
        ' Three equal columns of about 148 points each: the text cell spans all three, and the
        ' signature row leaves two empty so the Müdüradı cell sits in the right third.
        Dim İstemTabloWidth() As Single = New Single() {1, 1, 1}
        İstemTablo.SetWidths(İstemTabloWidth)

        ' Twelve spaces open each paragraph of the body as an indent.
        Dim KonulanYer As String = StrDup(12, " ")
        ' Only the exact text "LİSE" picks the first wording; any other OkulTürü, an empty one
        ' included, gets the second.
        If dsp_Modül.OkulTürü = "LİSE" Then
            xCUMLE = KonulanYer & "Yukarıda belirtilen davranışınızın kusurlu olduğu tespit edilmiştir. MEB Ortaöğretim Kurumları Yönetmeliğinin 157. Maddesinin 7. Fıkrasına göre sizi YAZILI OLARAK UYARIR, "
            xCUMLE &= "Aynı madde gereğince Disiplin cezası gerektiren ikinci davranışınızda doğrudan Disiplin Kuruluna sevk edileceğinizi hatırlatırım. "
            xCUMLE &= vbCrLf & vbCrLf & KonulanYer & "Olumsuz davranışlarınızın devamı hâlinde şahsınıza uygulanabilecek yaptırımlar MEB Ortaöğretim Kurumları Yönetmeliğinin Disiplin Cezaları başlıklı 163, 164, 165 ve 166. Maddelerinde açıkça belirtilmiştir. Bu kurallara uymanız ve dikkatli olmanız önem arzetmektedir. Bu Yazılı Uyarı Bildirimi size tebligat niteliğindedir."
            xCUMLE &= vbCrLf & vbCrLf & KonulanYer & "Gereğini bilgilerinize rica ederim."
        Else
            xCUMLE = KonulanYer & "Yukarıda belirtilen davranışınızın kusurlu olduğu tespit edilmiştir. MEB İlköğretim Kurumları Yönetmeliğinin 55. Maddesine göre sizi YAZILI OLARAK UYARIR, "
            xCUMLE &= "Aynı madde gereğince Yaptırım gerektiren ikinci davranışınızda doğrudan Öğrenci Davranışlarını Değerlendirme Kuruluna sevk edileceğinizi hatırlatırım. "
            xCUMLE &= vbCrLf & vbCrLf & KonulanYer & "Olumsuz davranışlarınızın devamı hâlinde şahsınıza uygulanabilecek yaptırımlar MEB İlköğretim Kurumları Yönetmeliğinin Yaptırım Gerektiren Davranışlar başlıklı 55. Maddesinde açıkça belirtilmiştir. Bu kurallara uymanız ve dikkatli olmanız önem arzetmektedir. Bu Yazılı Uyarı Bildirimi size tebligat niteliğindedir."
            xCUMLE &= vbCrLf & vbCrLf & KonulanYer & "Gereğini bilgilerinize rica ederim."
        End If

        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT
        Hucre.Colspan = 3
        Hucre.BorderWidth = 0
        Hucre.MinimumHeight = 77
        İstemTablo.AddCell(Hucre)

        xCUMLE = ""
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT			'sağa göre bosluk birakma hizalama ayarı
        Hucre.BorderWidth = 0									'cizgi kalınlıgı 0 yazilmazsa varsayilan 0.5 cizgi olusur
        Hucre.MinimumHeight = 44
        Hucre.Colspan = 2									'blok yapma islemi
        İstemTablo.AddCell(Hucre)
        xCUMLE = dsp_Modül.Müdüradı & vbNewLine & "Okul Müdürü"
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo10Font))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
        Hucre.HorizontalAlignment = Element.ALIGN_CENTER			'sağa göre bosluk birakma hizalama ayarı
        Hucre.BorderWidth = 0									'cizgi kalınlıgı 0 yazilmazsa varsayilan 0.5 cizgi olusur
        İstemTablo.AddCell(Hucre)
        OzelDosya.Add(İstemTablo)

        Dim IMZATablo As PdfPTable = New PdfPTable(1)
        IMZATablo.SpacingAfter = 2
        ' With no SetWidths call, the single column takes the full 445 point width.
        IMZATablo.TotalWidth = OzelDosya.PageSize.Width - OzelDosya.LeftMargin - 50 - OzelDosya.RightMargin - 50
        IMZATablo.SpacingBefore = 6
        IMZATablo.LockedWidth = True

        xCUMLE = "SINIF ÖĞRETMENİNİN DEĞERLENDİRMESİ:"
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo10Font))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT			'sağa göre bosluk birakma hizalama ayarı
        Hucre.BorderWidth = 0									'cizgi kalınlıgı 0 yazilmazsa varsayilan 0.5 cizgi olusur
        Hucre.MinimumHeight = 15
        IMZATablo.AddCell(Hucre)

        ' Each heading is followed by three lines of 177 dots that leave room for handwriting.
        For Satır As Integer = 1 To 3
            xCUMLE = StrDup(177, ".")
            Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
            Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
            Hucre.HorizontalAlignment = Element.ALIGN_LEFT			'sağa göre bosluk birakma hizalama ayarı
            Hucre.BorderWidth = 0									'cizgi kalınlıgı 0 yazilmazsa varsayilan 0.5 cizgi olusur
            Hucre.MinimumHeight = 15
            IMZATablo.AddCell(Hucre)
        Next

        xCUMLE = "REHBER ÖĞRETMENİN DEĞERLENDİRMESİ:"
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo10Font))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT			'sağa göre bosluk birakma hizalama ayarı
        Hucre.BorderWidth = 0									'cizgi kalınlıgı 0 yazilmazsa varsayilan 0.5 cizgi olusur
        Hucre.MinimumHeight = 15
        IMZATablo.AddCell(Hucre)

        For Satır As Integer = 1 To 3
            xCUMLE = StrDup(177, ".")
            Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
            Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
            Hucre.HorizontalAlignment = Element.ALIGN_LEFT			'sağa göre bosluk birakma hizalama ayarı
            Hucre.BorderWidth = 0									'cizgi kalınlıgı 0 yazilmazsa varsayilan 0.5 cizgi olusur
            Hucre.MinimumHeight = 15
            IMZATablo.AddCell(Hucre)
        Next

        OzelDosya.Add(IMZATablo)

        Dim TazeTablo As PdfPTable = New PdfPTable(3)
        TazeTablo.SpacingAfter = 2
        TazeTablo.TotalWidth = OzelDosya.PageSize.Width - OzelDosya.LeftMargin - 50 - OzelDosya.RightMargin - 50
        TazeTablo.SpacingBefore = 21
        TazeTablo.LockedWidth = True
        ' Widths of 1, 2 and 2 out of 445 points give about 89 for the row labels and 178 for each
        ' of the other two columns. The rows are the header, TARİH, ADI SOYADI and İMZASI, then a
        ' note spanning all three columns.
        Dim TazeTabloWidth() As Single = New Single() {1, 2, 2}
        TazeTablo.SetWidths(TazeTabloWidth)

        xCUMLE = ""
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT			'sağa göre bosluk birakma hizalama ayarı
        Hucre.BorderWidth = 0.3R
        TazeTablo.AddCell(Hucre)

        xCUMLE = "TEBLİĞ EDEN"
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo10Font))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
        Hucre.HorizontalAlignment = Element.ALIGN_CENTER			'sağa göre bosluk birakma hizalama ayarı
        Hucre.BorderWidth = 0.3R
        Hucre.MinimumHeight = 33
        TazeTablo.AddCell(Hucre)

        xCUMLE = "TEBELLÜĞ EDEN"
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo10Font))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
        Hucre.HorizontalAlignment = Element.ALIGN_CENTER			'sağa göre bosluk birakma hizalama ayarı
        Hucre.BorderWidth = 0.3R
        Hucre.MinimumHeight = 33
        TazeTablo.AddCell(Hucre)

        xCUMLE = "TARİH"
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT			'sağa göre bosluk birakma hizalama ayarı
        Hucre.BorderWidth = 0.3R
        TazeTablo.AddCell(Hucre)
        ' Only "20" of the year is printed; the rest of the date is left blank to fill in by hand.
        xCUMLE = "....../....../20......"
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
        Hucre.VerticalAlignment = Element.ALIGN_BOTTOM			'uste gore bosluk birakma hizalama ayarı
        Hucre.HorizontalAlignment = Element.ALIGN_CENTER			'sağa göre bosluk birakma hizalama ayarı
        Hucre.BorderWidth = 0.3R
        Hucre.MinimumHeight = 33
        TazeTablo.AddCell(Hucre)
        xCUMLE = "....../....../20......"
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
        Hucre.VerticalAlignment = Element.ALIGN_BOTTOM			'uste gore bosluk birakma hizalama ayarı
        Hucre.HorizontalAlignment = Element.ALIGN_CENTER			'sağa göre bosluk birakma hizalama ayarı
        Hucre.BorderWidth = 0.3R
        Hucre.MinimumHeight = 33
        TazeTablo.AddCell(Hucre)

        xCUMLE = "ADI SOYADI"
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT			'sağa göre bosluk birakma hizalama ayarı
        Hucre.BorderWidth = 0.3R
        TazeTablo.AddCell(Hucre)
        xCUMLE = ""
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
        Hucre.HorizontalAlignment = Element.ALIGN_CENTER			'sağa göre bosluk birakma hizalama ayarı
        Hucre.BorderWidth = 0.3R
        Hucre.MinimumHeight = 33
        TazeTablo.AddCell(Hucre)
        xCUMLE = ""
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
        Hucre.HorizontalAlignment = Element.ALIGN_CENTER			'sağa göre bosluk birakma hizalama ayarı
        Hucre.BorderWidth = 0.3R
        TazeTablo.AddCell(Hucre)

        xCUMLE = "İMZASI"
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT			'sağa göre bosluk birakma hizalama ayarı
        Hucre.BorderWidth = 0.3R
        TazeTablo.AddCell(Hucre)
        xCUMLE = ""
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
        Hucre.HorizontalAlignment = Element.ALIGN_CENTER			'sağa göre bosluk birakma hizalama ayarı
        Hucre.BorderWidth = 0.3R
        Hucre.MinimumHeight = 33
        TazeTablo.AddCell(Hucre)
        xCUMLE = ""
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9YaziFont))
        Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
        Hucre.HorizontalAlignment = Element.ALIGN_CENTER			'sağa göre bosluk birakma hizalama ayarı
        Hucre.BorderWidth = 0.3R
        TazeTablo.AddCell(Hucre)

        ' Two leading line breaks push the note down, below the signature grid.
        xCUMLE = vbNewLine & vbNewLine & "Bu yazılı bildirim 2 (iki) nüsha olarak düzenlenmiş, bir nüshası yukarıda imzası bulunan ilgiliye teslim edilmiştir."
        xCUMLE &= vbNewLine & "Ayrıca bilgi amaçlı olarak İmzalı birer fotokopisi;"
        xCUMLE &= "Okul Ödül ve Disiplin Kurulu ile Rehberlik Servisine gönderilmiştir."
        Hucre = New PdfPCell(New Phrase(xCUMLE, tablo10Font))
        Hucre.VerticalAlignment = Element.ALIGN_CENTER
        Hucre.HorizontalAlignment = Element.ALIGN_LEFT		'sağa göre bosluk birakma hizalama ayarı
        Hucre.BorderWidth = 0								'cizgi kalınlıgı 0 yazilmazsa varsayilan 0.5 cizgi olusur
        Hucre.Colspan = 3
        Hucre.MinimumHeight = 22
        TazeTablo.AddCell(Hucre)

        OzelDosya.Add(TazeTablo)

        ' The footer text comes from the school data that KurumBilgiAl read at the start of this
        ' method.
        xCUMLE = "ADRES: " & dsp_Modül.Adres & vbNewLine & "TEL NO: " & dsp_Modül.TelNo & vbNewLine & "FAX NO: " & dsp_Modül.FaxNo

        Dim FTablo As New PdfPTable(1)
        ' WriteSelectedRows needs TotalWidth. LockedWidth is not needed because this table is
        ' drawn directly instead of through Document.Add.
        FTablo.TotalWidth = OzelDosya.PageSize.Width - OzelDosya.LeftMargin - OzelDosya.RightMargin
        FTablo.DefaultCell.Border = Rectangle.NO_BORDER
        ' The empty cells before and after the address cell act as spacer rows around it.
        FTablo.AddCell(New Paragraph)
        FTablo.AddCell(New Paragraph)
        Dim Hücre2 As New PdfPCell(New Paragraph(New Chunk(xCUMLE, tablo7YaziFontTırnak)))
        Hücre2.HorizontalAlignment = Element.ALIGN_LEFT
        Hücre2.VerticalAlignment = Element.ALIGN_BOTTOM
        Hücre2.Border = Rectangle.NO_BORDER
        ' Setting a top border width after NO_BORDER turns the top edge back on, which draws a 2
        ' point rule above the address.
        Hücre2.BorderWidthTop = 2
        FTablo.AddCell(Hücre2)
        FTablo.AddCell(New Paragraph)
        FTablo.AddCell(New Paragraph)
        ' The footer is drawn straight onto the current page's content, at the left margin, with
        ' its top edge 50 points above the page bottom (the 20 point margin plus 30). It therefore
        ' appears on the last page written and must come before Close.
        FTablo.WriteSelectedRows(0, -1, OzelDosya.LeftMargin, OzelDosya.PageSize.GetBottom(OzelDosya.BottomMargin + 30), yaz.DirectContent)

        ' Close finishes writing the file. The stamping step below reads the file back, so it has
        ' to be closed first.
        OzelDosya.Close()
        '========================================================
        'eklenecek resim
        '========================================================
        If DemoBoolean = False Then
            '2.adim pdf acilip yeniden duzenlendi.
            Dim pdfOkuyucu As PdfReader = Nothing
            Dim pdfDoldur As PdfStamper = Nothing
            Dim resim As iTextSharp.text.Image = Nothing
            Dim dctDolgu As PdfContentByte = Nothing
            Dim dikdortgen As Rectangle = Nothing
            Dim resimXp As Single
            Dim resimYp As Single
            Dim toplamSayfaSayisi As Integer = 0
            ' Whether img.jpg exists in the application folder decides the branch below. If it is
            ' missing, a message is shown and the generated file is deleted; if it is present, it
            ' is drawn behind every page of a copy saved as DİSİPLİNdemorapor.pdf.
            Dim ResimAd As String = Application.StartupPath & "\img.jpg"
            Dim RaporAdıDemo As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"
            '============================================================
            pdfOkuyucu = New PdfReader(DosyaAdı)
            ' The size of page 1, rotation included, is used to centre the image on every page.
            dikdortgen = pdfOkuyucu.GetPageSizeWithRotation(1)
            pdfDoldur = New PdfStamper(pdfOkuyucu, New FileStream(RaporAdıDemo, FileMode.Create))
            If Not System.IO.File.Exists(ResimAd) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", vbCritical, "UYARI")
                If System.IO.File.Exists(DosyaAdı) = True Then
                    System.IO.File.Delete(DosyaAdı)
                End If
            Else
                resim = iTextSharp.text.Image.GetInstance(ResimAd)
                ' An image larger than the page in either direction is scaled to fit, keeping its
                ' proportions, and centred on its scaled size: a 1190 by 842 image on A4 becomes
                ' 595 by 421, placed at x 0 and y 210.5. A smaller image is centred at its own
                ' size.
                If resim.Width > dikdortgen.Width OrElse resim.Height > dikdortgen.Height Then
                    resim.ScaleToFit(dikdortgen.Width, dikdortgen.Height)
                    resimXp = (dikdortgen.Width - resim.ScaledWidth) / 2
                    resimYp = (dikdortgen.Height - resim.ScaledHeight) / 2
                Else
                    resimXp = (dikdortgen.Width - resim.Width) / 2
                    resimYp = (dikdortgen.Height - resim.Height) / 2
                End If

                resim.SetAbsolutePosition(resimXp, resimYp)
                toplamSayfaSayisi = pdfOkuyucu.NumberOfPages
                ' The stamper writes into RaporAdıDemo, so the file just generated is only read
                ' here and stays unchanged until it is deleted below.
                For Sayfa As Integer = 1 To toplamSayfaSayisi
                    'Pdf sayfalarının fon bilgilerini doldurdum,
                    dctDolgu = pdfDoldur.GetUnderContent(Sayfa)
                    'resmin tüm sayfalara eklenmesini sağladım.
                    dctDolgu.AddImage(resim)
                Next
                ' The stamper closes before the reader so the copy is complete; then the plain
                ' file is removed and only the stamped copy is opened.
                pdfDoldur.Close()
                pdfOkuyucu.Close()
                If System.IO.File.Exists(DosyaAdı) = True Then
                    System.IO.File.Delete(DosyaAdı)
                End If
                BelgeAç(RaporAdıDemo)
            End If
        Else
            ' With DemoBoolean True, the generated file is opened as it is.
            BelgeAç(DosyaAdı)
        End If

        '========================================================
100:    Me.Cursor = Cursors.Default
    End Sub

    Private Sub GridÖgrenciler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellContentClick

    End Sub

    ''' <summary>
    ''' A click on a cell reloads the form from the grid's current row.
    ''' </summary>
    Private Sub GridÖgrenciler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellClick
        ÖgrenciSec()
    End Sub

    ''' <summary>
    ''' Copies the current row into the selection fields and chooses the loader by column 5. An
    ''' empty yaziliuyaritarihi column shows the Ögrenciler record; a filled one shows the ALDI
    ''' record in OlayÖgrenciler.
    ''' </summary>
    Sub ÖgrenciSec()
        With GridÖgrenciler
            ' No current cell or a negative index means there is no current row, so nothing is
            ' loaded.
            If .CurrentCell Is Nothing OrElse .CurrentCell.RowIndex < 0 Then Return
            ÖgrOkul = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            ÖgrSınıf = .Rows(.CurrentCell.RowIndex).Cells(2).Value
            ÖgrNo = .Rows(.CurrentCell.RowIndex).Cells(3).Value
            ÖgrAdSoyad = .Rows(.CurrentCell.RowIndex).Cells(4).Value
            YaziliUyariT = .Rows(.CurrentCell.RowIndex).Cells(5).Value
            YaziliUyariS = .Rows(.CurrentCell.RowIndex).Cells(6).Value
            ' A Cells(5).Value of Nothing compares equal to "" here, so a row with no date goes to
            ' ÖgrenciBilgiGöster.
            If YaziliUyariT = "" Then
                ÖgrenciBilgiGöster(ÖgrNo, ÖgrAdSoyad)
            Else
                ÖgrenciYaziliUyariGöster(ÖgrNo, ÖgrAdSoyad, YaziliUyariT)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Loads the Ögrenciler record for the number, name and year into the form. TxtTemizle runs
    ''' first, so nothing from the previous student survives when the record is missing or a field
    ''' is empty. When several records match, each pass overwrites the form and the last one wins.
    ''' </summary>
    Sub ÖgrenciBilgiGöster(xÖgrNo As String, xÖgrAdsoyad As String)
        TxtTemizle()
        Dim SorguCümlesi As String = ""
        SorguCümlesi = "select * from ögrenciler where okulno=? and adsoyad=? and ögretimyılı=?"
        ' This loop walks rs0. UyariNoAl and MaddeAciklamasi, which are reached from inside the
        ' loop, open rs1, so they do not disturb its position.
        dsp_Modül.rs0 = New ADODB.Recordset
        dsp_Modül.rs0.Open(SorguKomutu(SorguCümlesi, xÖgrNo, xÖgrAdsoyad, dsp_Modül.ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If dsp_Modül.rs0.EOF And dsp_Modül.rs0.BOF Then
        Else
            dsp_Modül.rs0.MoveFirst()
            While Not dsp_Modül.rs0.EOF
                ResimYolu = dsp_Modül.rs0.Fields("resimyolu").Value & ""
                If System.IO.File.Exists(ResimYolu) Then
                    Dim Path As String = ResimYolu
                    ' The photo is copied into a new Bitmap and both the image and the stream are
                    ' disposed, so the file is not kept locked while it is shown; an image from
                    ' Image.FromStream alone needs its stream kept open.
                    Using Stream = New IO.FileStream(Path, IO.FileMode.Open, IO.FileAccess.Read)
                        Using xResim = System.Drawing.Image.FromStream(Stream)
                            image1.Image = New System.Drawing.Bitmap(xResim)
                        End Using
                    End Using
                End If

                TxtOkul.Text = dsp_Modül.rs0.Fields("okul").Value & ""
                TXTsınıf.Text = dsp_Modül.rs0.Fields("sınıf").Value & ""
                TXTno.Text = dsp_Modül.rs0.Fields("okulno").Value & ""
                TXTadsoyad.Text = dsp_Modül.rs0.Fields("adsoyad").Value & ""
                TXTdogumtarihi.Text = dsp_Modül.rs0.Fields("dogumtarihi").Value & ""
                TXTdogumyeri.Text = dsp_Modül.rs0.Fields("dogumyeri").Value & ""
                TXTdavranis.Text = dsp_Modül.rs0.Fields("yaziliuyaridavranis").Value & ""
                If dsp_Modül.rs0.Fields("yaziliuyariceza").Value & "" = "" Then
                    CBoxCeza.SelectedIndex = 0
                Else
                    CBoxCeza.Text = dsp_Modül.rs0.Fields("yaziliuyariceza").Value & ""
                End If
                If dsp_Modül.rs0.Fields("yaziliuyarimadde").Value & "" = "" Then
                    ' Index 0 is set only when CBoxMadde has an article. MaddeAl leaves the list
                    ' empty when cezamaddeleri has no KINAMA articles for this school type.
                    If CBoxMadde.Items.Count > 0 Then CBoxMadde.SelectedIndex = 0
                    MaddeAciklamasi()
                Else
                    ' Assigning Text raises SelectedIndexChanged when the article changes, and
                    ' that handler replaces TXTdavranis with the article's stock description,
                    ' so the stored text is loaded again below.
                    CBoxMadde.Text = dsp_Modül.rs0.Fields("yaziliuyarimadde").Value & ""
                    TXTdavranis.Text = dsp_Modül.rs0.Fields("yaziliuyaridavranis").Value & ""
                End If
                If dsp_Modül.rs0.Fields("yaziliuyaritarihi").Value & "" = "" Then
                    TxtTarih.Text = Now.Date
                Else
                    ' A stored date is parsed in the current culture; an empty one falls back to
                    ' today.
                    TxtTarih.Text = Convert.ToDateTime(dsp_Modül.rs0.Fields("yaziliuyaritarihi").Value & "")
                End If
                ' YaziliUyariKaydet stores yaziliuyarisayisi as the number, " - " and the
                ' sequence, so "12 - 8" splits into 12 for TXTUyariSayi and 8 for TXTuyariNo. Text
                ' without a dash is kept whole as the number and takes the next sequence from
                ' UyariNoAl. An empty value keeps TxtTemizle's defaults.
                If dsp_Modül.rs0.Fields("yaziliuyarisayisi").Value & "" <> "" Then

                    Dim xSayı As String = dsp_Modül.rs0.Fields("yaziliuyarisayisi").Value & ""
                    If xSayı.Contains("-") Then
                        Dim parçalar() As String = xSayı.Split("-"c)
                        Dim sayı As String = parçalar(0).Trim()
                        ' Only the first two parts are used, so a value such as "A-12 - 8" would
                        ' show A and 12.
                        Dim sıra As String = parçalar(1).Trim()
                        TXTUyariSayi.Text = sayı
                        TXTuyariNo.Text = sıra
                    Else
                        TXTUyariSayi.Text = xSayı
                        TXTuyariNo.Text = UyariNoAl()
                    End If
                End If

                dsp_Modül.rs0.MoveNext()
            End While
        End If
        dsp_Modül.rs0.Close()
        dsp_Modül.rs0 = Nothing
    End Sub

    ''' <summary>
    ''' Fills the form as ÖgrenciBilgiGöster does, but from OlayÖgrenciler and only from records
    ''' whose yaziliuyari is ALDI; the photo path is read from Ögrenciler through ÖgrResimYolu. With
    ''' no ALDI record, the form stays as TxtTemizle left it.
    ''' </summary>
    Sub ÖgrenciYaziliUyariGöster(xÖgrNo As String, xÖgrAdsoyad As String, xYaziliUyari As String)
        TxtTemizle()
        Dim SorguCümlesi As String = ""
        SorguCümlesi = "select * from OlayÖgrenciler where okulno=? and adsoyad=? and ögretimyılı=?"
        dsp_Modül.rs0 = New ADODB.Recordset
        dsp_Modül.rs0.Open(SorguKomutu(SorguCümlesi, xÖgrNo, xÖgrAdsoyad, dsp_Modül.ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If dsp_Modül.rs0.EOF And dsp_Modül.rs0.BOF Then
        Else
            dsp_Modül.rs0.MoveFirst()
            While Not dsp_Modül.rs0.EOF

                If dsp_Modül.rs0.Fields("yaziliuyari").Value & "" = "ALDI" Then
                    ' ÖgrResimYolu opens rs, not the rs0 being walked here, so this lookup inside
                    ' the loop leaves the loop's position intact.
                    ResimYolu = ÖgrResimYolu(xÖgrNo, xÖgrAdsoyad)
                    If System.IO.File.Exists(ResimYolu) Then
                        Dim Path As String = ResimYolu
                        Using Stream = New IO.FileStream(Path, IO.FileMode.Open, IO.FileAccess.Read)
                            Using xResim = System.Drawing.Image.FromStream(Stream)
                                image1.Image = New System.Drawing.Bitmap(xResim)
                            End Using
                        End Using
                    End If

                    TxtOkul.Text = dsp_Modül.rs0.Fields("okul").Value & ""
                    TXTsınıf.Text = dsp_Modül.rs0.Fields("sınıf").Value & ""
                    TXTno.Text = dsp_Modül.rs0.Fields("okulno").Value & ""
                    TXTadsoyad.Text = dsp_Modül.rs0.Fields("adsoyad").Value & ""
                    TXTdogumtarihi.Text = dsp_Modül.rs0.Fields("dogumtarihi").Value & ""
                    TXTdogumyeri.Text = dsp_Modül.rs0.Fields("dogumyeri").Value & ""
                    TXTdavranis.Text = dsp_Modül.rs0.Fields("yaziliuyaridavranis").Value & ""
                    If dsp_Modül.rs0.Fields("yaziliuyariceza").Value & "" = "" Then
                        CBoxCeza.SelectedIndex = 0
                    Else
                        CBoxCeza.Text = dsp_Modül.rs0.Fields("yaziliuyariceza").Value & ""
                    End If
                    If dsp_Modül.rs0.Fields("yaziliuyarimadde").Value & "" = "" Then
                        If CBoxMadde.Items.Count > 0 Then CBoxMadde.SelectedIndex = 0
                        MaddeAciklamasi()
                    Else
                        ' Same effect as in ÖgrenciBilgiGöster: a changed article selection
                        ' reloads TXTdavranis from cezamaddeleri, so the stored description is
                        ' set again below.
                        CBoxMadde.Text = dsp_Modül.rs0.Fields("yaziliuyarimadde").Value & ""
                        TXTdavranis.Text = dsp_Modül.rs0.Fields("yaziliuyaridavranis").Value & ""
                    End If
                    If dsp_Modül.rs0.Fields("yaziliuyaritarihi").Value & "" = "" Then
                        TxtTarih.Text = Now.Date
                    Else
                        TxtTarih.Text = Convert.ToDateTime(dsp_Modül.rs0.Fields("yaziliuyaritarihi").Value & "")
                    End If
                    If dsp_Modül.rs0.Fields("yaziliuyarisayisi").Value & "" <> "" Then

                        Dim xSayı As String = dsp_Modül.rs0.Fields("yaziliuyarisayisi").Value & ""
                        If xSayı.Contains("-") Then
                            Dim parçalar() As String = xSayı.Split("-"c)
                            Dim sayı As String = parçalar(0).Trim()
                            Dim sıra As String = parçalar(1).Trim()
                            TXTUyariSayi.Text = sayı
                            TXTuyariNo.Text = sıra
                        Else
                            TXTUyariSayi.Text = xSayı
                            TXTuyariNo.Text = UyariNoAl()
                        End If
                    End If
                End If

                dsp_Modül.rs0.MoveNext()
            End While
        End If
        dsp_Modül.rs0.Close()
        dsp_Modül.rs0 = Nothing
    End Sub

    ''' <summary>
    ''' Returns resimyolu from the Ögrenciler record matched on year, number and name. When several
    ''' records match, the last one wins; with none, the result is "".
    ''' </summary>
    Public Function ÖgrResimYolu(xOkulNo As String, xAdSoyad As String) As String
        Dim xResim As String = ""
        dsp_Modül.rs = New ADODB.Recordset
        Dim kodsor As String = "Select * from Ögrenciler where ögretimyılı=? and okulno=? and adsoyad=?"
        dsp_Modül.rs.Open(SorguKomutu(kodsor, dsp_Modül.ÖgretimYılı, xOkulNo, xAdSoyad), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If dsp_Modül.rs.EOF And dsp_Modül.rs.BOF Then
        Else
            dsp_Modül.rs.MoveFirst()
            While Not dsp_Modül.rs.EOF

                xResim = dsp_Modül.rs.Fields("resimyolu").Value & ""

                dsp_Modül.rs.MoveNext()
            End While
        End If
        dsp_Modül.rs.Close()
        dsp_Modül.rs = Nothing
        Return xResim
    End Function

    ''' <summary>
    ''' Resets the form to a blank warning: the first penalty and article, today's date,
    ''' dsp_Modül.UyariSayi as the number, the next free sequence from UyariNoAl, and no photo.
    ''' </summary>
    Public Sub TxtTemizle()
        TxtOkul.Text = ""
        TXTsınıf.Text = ""
        TXTno.Text = ""
        TXTadsoyad.Text = ""
        TXTdogumtarihi.Text = ""
        TXTdogumyeri.Text = ""
        TXTdavranis.Text = ""

        CBoxCeza.SelectedIndex = 0
        ' TXTdavranis was cleared above, but moving CBoxMadde to index 0 from another article
        ' raises SelectedIndexChanged, which fills the box with that article's description. When
        ' the index is already 0, no event is raised and the box stays empty.
        If CBoxMadde.Items.Count > 0 Then CBoxMadde.SelectedIndex = 0
        TxtTarih.Value = Now.Date
        TXTUyariSayi.Text = dsp_Modül.UyariSayi
        TXTuyariNo.Text = UyariNoAl()
        image1.Image = Nothing
    End Sub

    ''' <summary>
    ''' Saves only when the current row has no date in column 5, which keeps a student to one
    ''' written warning per school year, as the message says. The Ögrenciler update runs first,
    ''' keyed on the ÖgrNo and ÖgrAdSoyad held from the selection, so a name or number edited in the
    ''' form replaces the old one there. YaziliUyariKaydet then looks up OlayÖgrenciler with the
    ''' same old keys.
    ''' </summary>
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        With GridÖgrenciler
            If .CurrentCell Is Nothing Then Return
            ' Appending "" turns an empty cell into "", so a missing value counts as no warning.
            Dim xYaziliUyari As String = .Rows(.CurrentCell.RowIndex).Cells(5).Value & ""
            If xYaziliUyari <> "" Then
                MessageBox.Show("YAZILI UYARI ÖĞRETİM YILI BOYUNCA 1 KERE VERİLİR. BU ÖĞRENCİ DAHA ÖNCE YAZILI UYARI ALMIŞ.", "UYARI", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Else
                ÖgrenciBilgiGüncelle(ÖgrOkul, ÖgrNo, ÖgrAdSoyad, TXTsınıf.Text, TXTno.Text, TXTadsoyad.Text, TXTdogumtarihi.Text, TXTdogumyeri.Text)
                YaziliUyariKaydet(ÖgrNo, ÖgrAdSoyad)
            End If
        End With
    End Sub

    ''' <summary>
    ''' The next sequence number is one more than the larger of the count of records marked ALDI in
    ''' this school year and the highest sequence number stored in them. With 7 warnings recorded,
    ''' numbered 1 to 7, it returns 8.
    ''' </summary>
    Public Function UyariNoAl() As Integer
        Dim xceza As String = "ALDI"
        Dim sayi As Integer = 0
        Dim enBüyük As Integer = 0
        Dim SorguCümlesi As String
        SorguCümlesi = "SELECT yaziliuyarisayisi FROM olayÖgrenciler where yaziliuyari=? and ögretimyılı=?"
        dsp_Modül.rs1 = New ADODB.Recordset
        dsp_Modül.rs1.Open(SorguKomutu(SorguCümlesi, xceza, dsp_Modül.ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' No EOF/BOF check is needed: with no ALDI records the loop is skipped and the result is
        ' 1.
        While Not dsp_Modül.rs1.EOF
            sayi += 1
            ' Only the text after the last " - " counts as a sequence. Values "12 - 2", "12 - 9"
            ' and "12" give a count of 3 and a highest sequence of 9, so the result is 10. Values
            ' without the separator, or whose last part is not a whole number, only add to the
            ' count.
            Dim parçalar() As String = (dsp_Modül.rs1.Fields(0).Value & "").Split(New String() {" - "}, StringSplitOptions.None)
            Dim xNo As Integer
            If parçalar.Length > 1 AndAlso Integer.TryParse(parçalar(parçalar.Length - 1).Trim(), xNo) Then enBüyük = Math.Max(enBüyük, xNo)
            dsp_Modül.rs1.MoveNext()
        End While
        dsp_Modül.rs1.Close()
        dsp_Modül.rs1 = Nothing

        Return Math.Max(sayi, enBüyük) + 1
    End Function

    ''' <summary>
    ''' Runs an UPDATE on Ögrenciler by opening it through a recordset command. The new values are
    ''' bound to the set list, and the old adsoyad and okulno plus the year to the where clause, in
    ''' that order. The okul column is set from xÖgrOkul, the value held from the grid, so an edit
    ''' in TxtOkul is not written to this table.
    ''' </summary>
    Sub ÖgrenciBilgiGüncelle(xÖgrOkul As String, xÖgrNo As String, xÖgrAd As String, xYeniSınıf As String, xYeniÖgrno As String, xYeniÖgrAd As String, xYeniDogumTarihi As String, xYeniDogumyeri As String)
        Dim SorguCümlesi As String
        SorguCümlesi = "update Ögrenciler set adsoyad=?, okulno=?, sınıf=?, dogumtarihi=?, dogumyeri=?, okul=? where adsoyad=? and okulno=? and ögretimyılı=?"

        dsp_Modül.rs0 = New ADODB.Recordset
        dsp_Modül.rs0.Open(SorguKomutu(SorguCümlesi, xYeniÖgrAd, xYeniÖgrno, xYeniSınıf, xYeniDogumTarihi, xYeniDogumyeri, xÖgrOkul, xÖgrAd, xÖgrNo, dsp_Modül.ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    ''' <summary>
    ''' Writes the form into the student's ALDI records for the school year. With none, a new
    ''' OlayÖgrenciler row is added; otherwise every matching row is overwritten with the same
    ''' values. The current grid row is then patched so that it shows the new class, date and number
    ''' without a reload.
    ''' </summary>
    Sub YaziliUyariKaydet(xÖgrNo As String, xÖgrAdsoyad As String)
        Dim SorguCümlesi As String
        Dim xMaxSerial As String = Now.ToShortDateString
        Dim xyaziliuyari As String = "ALDI"
        SorguCümlesi = "select * from Olayögrenciler where okulno=? and adsoyad=? and yaziliuyari=? and ögretimyılı=?"
        dsp_Modül.rs0 = New ADODB.Recordset
        ' The lookup uses the old keys passed in, while the okulno and adsoyad written come from
        ' the text boxes, so an edited name or number replaces the old one in the record.
        dsp_Modül.rs0.Open(SorguKomutu(SorguCümlesi, xÖgrNo, xÖgrAdsoyad, xyaziliuyari, dsp_Modül.ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If dsp_Modül.rs0.EOF And dsp_Modül.rs0.BOF Then
            dsp_Modül.rs0.AddNew()
            dsp_Modül.rs0.Fields("ögretimyılı").Value = dsp_Modül.ÖgretimYılı
            dsp_Modül.rs0.Fields("okul").Value = TxtOkul.Text
            dsp_Modül.rs0.Fields("sınıf").Value = TXTsınıf.Text
            dsp_Modül.rs0.Fields("okulno").Value = TXTno.Text
            dsp_Modül.rs0.Fields("adsoyad").Value = TXTadsoyad.Text
            dsp_Modül.rs0.Fields("dogumtarihi").Value = TXTdogumtarihi.Text
            dsp_Modül.rs0.Fields("dogumyeri").Value = TXTdogumyeri.Text
            dsp_Modül.rs0.Fields("yaziliuyariceza").Value = CBoxCeza.Text
            dsp_Modül.rs0.Fields("yaziliuyarimadde").Value = CBoxMadde.Text
            dsp_Modül.rs0.Fields("yaziliuyaridavranis").Value = TXTdavranis.Text
            ' The date is stored as short-date text in the current culture, which the loaders
            ' later read back with Convert.ToDateTime.
            dsp_Modül.rs0.Fields("yaziliuyaritarihi").Value = TxtTarih.Value.ToShortDateString()
            dsp_Modül.rs0.Fields("yaziliuyarisayisi").Value = TXTUyariSayi.Text & " - " & TXTuyariNo.Text
            dsp_Modül.rs0.Fields("yaziliuyari").Value = "ALDI"
            dsp_Modül.rs0.Update()
        Else
            dsp_Modül.rs0.MoveFirst()
            While Not dsp_Modül.rs0.EOF

                dsp_Modül.rs0.Fields("ögretimyılı").Value = dsp_Modül.ÖgretimYılı
                dsp_Modül.rs0.Fields("okul").Value = TxtOkul.Text
                dsp_Modül.rs0.Fields("sınıf").Value = TXTsınıf.Text
                dsp_Modül.rs0.Fields("okulno").Value = TXTno.Text
                dsp_Modül.rs0.Fields("adsoyad").Value = TXTadsoyad.Text
                dsp_Modül.rs0.Fields("dogumtarihi").Value = TXTdogumtarihi.Text
                dsp_Modül.rs0.Fields("dogumyeri").Value = TXTdogumyeri.Text
                dsp_Modül.rs0.Fields("yaziliuyariceza").Value = CBoxCeza.Text
                dsp_Modül.rs0.Fields("yaziliuyarimadde").Value = CBoxMadde.Text
                dsp_Modül.rs0.Fields("yaziliuyaridavranis").Value = TXTdavranis.Text
                dsp_Modül.rs0.Fields("yaziliuyaritarihi").Value = TxtTarih.Value.ToShortDateString()
                dsp_Modül.rs0.Fields("yaziliuyarisayisi").Value = TXTUyariSayi.Text & " - " & TXTuyariNo.Text
                dsp_Modül.rs0.Fields("yaziliuyari").Value = "ALDI"
                dsp_Modül.rs0.Update()
                dsp_Modül.rs0.MoveNext()
            End While
        End If
        dsp_Modül.rs0.Close()
        dsp_Modül.rs0 = Nothing

        ' This patches the current row, whose existence BtnKaydet_Click checked; columns 3 and 4
        ' keep the old number and name until the next Göster.
        With GridÖgrenciler
            .Rows(.CurrentCell.RowIndex).Cells(2).Value = TXTsınıf.Text
            .Rows(.CurrentCell.RowIndex).Cells(5).Value = TxtTarih.Value.ToShortDateString()
            .Rows(.CurrentCell.RowIndex).Cells(6).Value = TXTUyariSayi.Text.ToString & " - " & TXTuyariNo.Text.ToString
        End With

        MsgBox("KAYIT TAMAMLANDI.", MsgBoxStyle.Information, "BİLGİ")
    End Sub

    ''' <summary>
    ''' Applies the same DemoBoolean gate as BtnYazYaziliUyari_Click, here for the list report.
    ''' </summary>
    Private Sub BtnListeYaz_Click(sender As Object, e As EventArgs) Handles BtnListeYaz.Click
        If DemoBoolean = False Then
            Dim FMR As New Frm17Hakkinda
            FMR.ShowDialog()
        Else
            YazdirListe()
        End If

    End Sub

    ''' <summary>
    ''' Prints the grid as it stands, visible rows only, to yaziliuyariliste followed by a number
    ''' and .pdf. It uses the same free-name loop, fonts and image step as YazYaziliUyariPDF, and
    ''' builds a title table, a header table, a data table with matching widths and a signature
    ''' block.
    ''' </summary>
    Sub YazdirListe()
        'Öncelikle sistemimizde aynı isimde öğrenci raporu varsa silindi.

        Me.Cursor = Cursors.WaitCursor
        Dim i As Integer = 0
        Dim OzelDosyaAdı As String = "yaziliuyariliste"
        Dim DosyaAdı As String
' Works as the retry in YazYaziliUyariPDF does: a file that cannot be cleared moves the report on
' to the next number.
RaporAdı:
10:     DosyaAdı = Application.StartupPath & "\" & OzelDosyaAdı & CStr(i) & ".pdf"
        Try
            If System.IO.File.Exists(DosyaAdı) = True Then
                Dim AçıkRapor As Process = AçıkBelge(DosyaAdı)
                AçıkRapor.Kill()
                System.IO.File.Delete(DosyaAdı)
            End If
        Catch ex As Exception
            i = i + 1
            GoTo RaporAdı
        End Try
        Dim HataNo As Integer = 6
        'pdf özellikleri
        Dim OzelDosya As Document = New Document(iTextSharp.text.PageSize.A4, 20, 20, 20, 20)
        Dim yaz As PdfWriter = PdfWriter.GetInstance(OzelDosya, New FileStream(DosyaAdı.ToString, FileMode.Create))
        'türkçe ozel karakterler için (tahoma)
        Dim bf As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf", BaseFont.IDENTITY_H, BaseFont.EMBEDDED)
        'font kalınlik ve buyuklu
        Dim ResimUst As Font = New Font(bf, 16, 1)
        Dim BaslikFont As Font = New Font(bf, 12, 1)
        Dim tablo10Font As Font = New Font(bf, 8, 1)
        Dim tablo9Font As Font = New Font(bf, 7, 1)
        Dim tablo9YaziFont As Font = New Font(bf, 8, 0)
        Dim tablo7YaziFont As Font = New Font(bf, 7, 0)
        Dim tablo7YaziFontTırnak As Font = New Font(bf, 7, 2)
        Dim tablo6YaziFont As Font = New Font(bf, 6, 0)

        'pdf dosyasini acıp, doküman ac
        If Not OzelDosya.IsOpen Then OzelDosya.Open()
        'kurum bilgileri
        dsp_Modül.KurumBilgiAl()

        ' Minimum height, in points, of each header cell in the list.
        Dim YZSayı As Integer = 30

        With GridÖgrenciler
            Dim xCUMLE As String = ""

            Dim İstemTablo As PdfPTable = New PdfPTable(1)
            İstemTablo.SpacingAfter = 2
            ' 595 minus 20 and 20 gives a table 555 points wide.
            İstemTablo.TotalWidth = OzelDosya.PageSize.Width - OzelDosya.LeftMargin - OzelDosya.RightMargin
            İstemTablo.SpacingBefore = 2
            İstemTablo.LockedWidth = True
            Dim İstemTabloWidth() As Single = New Single() {1}
            İstemTablo.SetWidths(İstemTabloWidth)

            xCUMLE = dsp_Modül.OkulAdı & vbNewLine & "YAZILI UYARI ALAN ÖĞRENCİLER LİSTESİ" & "  (" & dsp_Modül.ÖgretimYılı & ")"
            Dim Hucre As PdfPCell = New PdfPCell(New Phrase(xCUMLE, BaslikFont))
            Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
            Hucre.HorizontalAlignment = Element.ALIGN_CENTER			'sağa göre bosluk birakma hizalama ayarı
            Hucre.BorderWidth = 0									'cizgi kalınlıgı 0 yazilmazsa varsayilan 0.5 cizgi olusur
            Hucre.MinimumHeight = 22
            İstemTablo.AddCell(Hucre)

            OzelDosya.Add(İstemTablo)

            'Grid
            Dim ListeTablo As PdfPTable

            ' The PDF gets one column per grid column, hidden columns included, because
            ' ColumnCount counts them all.
            Dim ColWidth As Integer = .ColumnCount
            Dim ListeTablo2D As PdfPTable = New PdfPTable(ColWidth)
            ListeTablo2D.SpacingAfter = 2
            ListeTablo2D.TotalWidth = OzelDosya.PageSize.Width - OzelDosya.LeftMargin - OzelDosya.RightMargin
            ListeTablo2D.SpacingBefore = 2
            ListeTablo2D.LockedWidth = True
            ' Relative widths: column 0 gets 1, column 1 gets 4, column 2 gets 2, column 4 and the
            ' last column get 6, and every other column gets 3. With eight columns that is 1, 4,
            ' 2, 3, 6, 3, 3, 6, a total of 28, so column 1 gets 4/28 of 555, about 79 points.
            Dim ListeTabloWidth(ColWidth - 1) As Integer
            'Kolon genişlikleri belirleniyor.
            For Kolon As Integer = 0 To ColWidth - 1
                If Kolon = 0 Then
                    ListeTabloWidth(Kolon) = 1
                ElseIf Kolon = 1 Then
                    ListeTabloWidth(Kolon) = 4
                ElseIf Kolon = 2 Then
                    ListeTabloWidth(Kolon) = 2
                ElseIf Kolon = 4 Or Kolon = .ColumnCount - 1 Then
                    ListeTabloWidth(Kolon) = 6
                Else
                    ListeTabloWidth(Kolon) = 3
                End If
            Next
            ListeTablo2D.SetWidths(ListeTabloWidth)

            'Kolon başlıkları ekleniyor.
            For Kolon As Integer = 0 To .ColumnCount - 1
                xCUMLE = .Columns(Kolon).HeaderText
                Hucre = New PdfPCell(New Phrase(xCUMLE, tablo9Font))
                Hucre.VerticalAlignment = Element.ALIGN_MIDDLE
                Hucre.HorizontalAlignment = Element.ALIGN_CENTER
                Hucre.BorderWidth = 0.3R
                Hucre.MinimumHeight = YZSayı
                ListeTablo2D.AddCell(Hucre)
            Next
            ' The headers go in a table of their own, so they print once at the top and are not
            ' repeated on later pages; the data table reuses ListeTabloWidth so its columns line
            ' up under them.
            OzelDosya.Add(ListeTablo2D)

            'Her şey hazır, şimdi veriler ekleniyor.
            ListeTablo = New PdfPTable(ColWidth)
            ListeTablo.TotalWidth = OzelDosya.PageSize.Width - OzelDosya.LeftMargin - OzelDosya.RightMargin
            ListeTablo.LockedWidth = True
            ListeTablo.SetWidths(ListeTabloWidth)
            For SatırSayısı As Integer = 0 To .Rows.Count - 1
                ' Rows hidden by Arama are skipped, so the printout matches the current filter.
                If Not .Rows(SatırSayısı).Visible Then Continue For
                'Grid ile yazdırmak için, gridin içindeki kolonlar tekrar gidiyor.
                For KolonSayısı As Integer = 0 To .ColumnCount - 1
                    xCUMLE = .Rows(SatırSayısı).Cells(KolonSayısı).Value
                    Hucre = New PdfPCell(New Phrase(xCUMLE, tablo6YaziFont))
                    Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
                    Hucre.HorizontalAlignment = Element.ALIGN_LEFT		'sağa göre bosluk birakma hizalama ayarı
                    Hucre.BorderWidth = 0.3R									'cizgi kalınlıgı 0 yazilmazsa varsayilan 0.5 cizgi olusur
                    Hucre.MinimumHeight = 15
                    ListeTablo.AddCell(Hucre)
                Next
            Next

            OzelDosya.Add(ListeTablo)

            ' Five equal columns of 89 points hold the KurulBaşkanı and the four Üye names,
            ' followed by a full-width row with a blank date and Müdüradı.
            Dim İmzaTablo As PdfPTable = New PdfPTable(5)
            İmzaTablo.SpacingAfter = 2
            İmzaTablo.TotalWidth = OzelDosya.PageSize.Width - OzelDosya.LeftMargin - 50 - OzelDosya.RightMargin - 50
            İmzaTablo.SpacingBefore = 22
            İmzaTablo.LockedWidth = True
            Dim İmzaTabloWidth() As Single = New Single() {1, 1, 1, 1, 1}
            İmzaTablo.SetWidths(İmzaTabloWidth)

            xCUMLE = dsp_Modül.KurulBaşkanı & vbNewLine & dsp_Modül.KurulAdı & " Kurulu Başkanı"
            Hucre = New PdfPCell(New Phrase(xCUMLE, tablo7YaziFont))
            Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
            Hucre.HorizontalAlignment = Element.ALIGN_CENTER			'sağa göre bosluk birakma hizalama ayarı
            Hucre.BorderWidth = 0									'cizgi kalınlıgı 0 yazilmazsa varsayilan 0.5 cizgi olusur
            İmzaTablo.AddCell(Hucre)
            xCUMLE = dsp_Modül.Üye1 & vbNewLine & "Üye"
            Hucre = New PdfPCell(New Phrase(xCUMLE, tablo7YaziFont))
            Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
            Hucre.HorizontalAlignment = Element.ALIGN_CENTER			'sağa göre bosluk birakma hizalama ayarı
            Hucre.BorderWidth = 0									'cizgi kalınlıgı 0 yazilmazsa varsayilan 0.5 cizgi olusur
            İmzaTablo.AddCell(Hucre)
            xCUMLE = dsp_Modül.Üye2 & vbNewLine & "Üye"
            Hucre = New PdfPCell(New Phrase(xCUMLE, tablo7YaziFont))
            Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
            Hucre.HorizontalAlignment = Element.ALIGN_CENTER			'sağa göre bosluk birakma hizalama ayarı
            Hucre.BorderWidth = 0									'cizgi kalınlıgı 0 yazilmazsa varsayilan 0.5 cizgi olusur
            İmzaTablo.AddCell(Hucre)
            xCUMLE = dsp_Modül.Üye3 & vbNewLine & "Üye"
            Hucre = New PdfPCell(New Phrase(xCUMLE, tablo7YaziFont))
            Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
            Hucre.HorizontalAlignment = Element.ALIGN_CENTER			'sağa göre bosluk birakma hizalama ayarı
            Hucre.BorderWidth = 0									'cizgi kalınlıgı 0 yazilmazsa varsayilan 0.5 cizgi olusur
            İmzaTablo.AddCell(Hucre)
            xCUMLE = dsp_Modül.Üye4 & vbNewLine & "Üye"
            Hucre = New PdfPCell(New Phrase(xCUMLE, tablo7YaziFont))
            Hucre.VerticalAlignment = Element.ALIGN_MIDDLE			'uste gore bosluk birakma hizalama ayarı
            Hucre.HorizontalAlignment = Element.ALIGN_CENTER			'sağa göre bosluk birakma hizalama ayarı
            Hucre.BorderWidth = 0									'cizgi kalınlıgı 0 yazilmazsa varsayilan 0.5 cizgi olusur
            İmzaTablo.AddCell(Hucre)
            xCUMLE = "....../....../20......" & vbNewLine & vbNewLine & dsp_Modül.Müdüradı & vbNewLine & "Okul Müdürü"
            Hucre = New PdfPCell(New Phrase(xCUMLE, tablo7YaziFont))
            Hucre.VerticalAlignment = Element.ALIGN_BOTTOM			'uste gore bosluk birakma hizalama ayarı
            Hucre.HorizontalAlignment = Element.ALIGN_CENTER			'sağa göre bosluk birakma hizalama ayarı
            Hucre.BorderWidth = 0									'cizgi kalınlıgı 0 yazilmazsa varsayilan 0.5 cizgi olusur
            Hucre.Colspan = 5
            Hucre.MinimumHeight = 44
            İmzaTablo.AddCell(Hucre)

            OzelDosya.Add(İmzaTablo)
        End With

        ' Uses the same closing and optional image step as YazYaziliUyariPDF; both reports write
        ' their stamped copy to the same DİSİPLİNdemorapor.pdf.
        OzelDosya.Close()
        '========================================================
        'eklenecek resim
        '========================================================
        If DemoBoolean = False Then
            '2.adim pdf acilip yeniden duzenlendi.
            Dim pdfOkuyucu As PdfReader = Nothing
            Dim pdfDoldur As PdfStamper = Nothing
            Dim resim As iTextSharp.text.Image = Nothing
            Dim dctDolgu As PdfContentByte = Nothing
            Dim dikdortgen As Rectangle = Nothing
            Dim resimXp As Single
            Dim resimYp As Single
            Dim toplamSayfaSayisi As Integer = 0
            Dim ResimAd As String = Application.StartupPath & "\img.jpg"
            Dim RaporAdıDemo As String = Application.StartupPath & "\DİSİPLİNdemorapor.pdf"
            '============================================================
            pdfOkuyucu = New PdfReader(DosyaAdı)
            dikdortgen = pdfOkuyucu.GetPageSizeWithRotation(1)
            pdfDoldur = New PdfStamper(pdfOkuyucu, New FileStream(RaporAdıDemo, FileMode.Create))
            If Not System.IO.File.Exists(ResimAd) Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", vbCritical, "UYARI")
                If System.IO.File.Exists(DosyaAdı) = True Then
                    System.IO.File.Delete(DosyaAdı)
                End If
            Else
                resim = iTextSharp.text.Image.GetInstance(ResimAd)
                If resim.Width > dikdortgen.Width OrElse resim.Height > dikdortgen.Height Then
                    resim.ScaleToFit(dikdortgen.Width, dikdortgen.Height)
                    resimXp = (dikdortgen.Width - resim.ScaledWidth) / 2
                    resimYp = (dikdortgen.Height - resim.ScaledHeight) / 2
                Else
                    resimXp = (dikdortgen.Width - resim.Width) / 2
                    resimYp = (dikdortgen.Height - resim.Height) / 2
                End If

                resim.SetAbsolutePosition(resimXp, resimYp)
                toplamSayfaSayisi = pdfOkuyucu.NumberOfPages
                For Sayfa As Integer = 1 To toplamSayfaSayisi
                    'Pdf sayfalarının fon bilgilerini doldurdum,
                    dctDolgu = pdfDoldur.GetUnderContent(Sayfa)
                    'resmin tüm sayfalara eklenmesini sağladım.
                    dctDolgu.AddImage(resim)
                Next
                pdfDoldur.Close()
                pdfOkuyucu.Close()
                If System.IO.File.Exists(DosyaAdı) = True Then
                    System.IO.File.Delete(DosyaAdı)
                End If
                BelgeAç(RaporAdıDemo)
            End If
        Else
            BelgeAç(DosyaAdı)
        End If

        '========================================================
100:    Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs for every cell painted, so the filter boxes follow the headers through scrolling and
    ''' column resizing, and the placement repeats many times per repaint.
    ''' </summary>
    Private Sub GridÖgrenciler_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridÖgrenciler.CellPainting
        TxtAramaDüzenle()
    End Sub

    ''' <summary>
    ''' TxtAramaAd, TXTaramaSınıf and TxtAramaNo each run the same filter again on every change to
    ''' their text.
    ''' </summary>
    Private Sub TxtArama_TextChanged(sender As Object, e As EventArgs) Handles TxtAramaAd.TextChanged
        Arama(GridÖgrenciler)
    End Sub

    ''' <summary>
    ''' Shows a row only when its class, number and name each start with the text in their filter
    ''' box, ignoring case by invariant culture rules. An empty box matches everything because
    ''' IndexOf of "" returns 0. A class filter of "10" shows "10-A" and hides "9-10", where "10" is
    ''' found at position 2.
    ''' </summary>
    Public Sub Arama(GridAdi As DataGridView)

        Try
            For Each SatırBılgileri As DataGridViewRow In GridAdi.Rows
                ' An exception in any row, such as a Nothing value in columns 2 to 4, ends the
                ' pass at that row, and the empty Catch swallows it, so later rows keep their
                ' previous visibility.
                Dim xClass As String = SatırBılgileri.Cells(2).Value
                Dim xNumber As String = SatırBılgileri.Cells(3).Value
                Dim xName As String = SatırBılgileri.Cells(4).Value

                If xClass.IndexOf(TXTaramaSınıf.Text, StringComparison.InvariantCultureIgnoreCase) = 0 _
                    AndAlso xNumber.IndexOf(TxtAramaNo.Text, StringComparison.InvariantCultureIgnoreCase) = 0 _
                    AndAlso xName.IndexOf(TxtAramaAd.Text, StringComparison.InvariantCultureIgnoreCase) = 0 Then
                    SatırBılgileri.Visible = True
                Else
                    SatırBılgileri.Visible = False
                End If
            Next
        Catch ex As Exception

        End Try

    End Sub

    Private Sub CBoxMadde_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxMadde.SelectedIndexChanged
        MaddeAciklamasi()
    End Sub

    ''' <summary>
    ''' Loads açıklama for the selected article and school type into TXTdavranis. The box is cleared
    ''' first, so an article with no row leaves it empty, and with several rows the last one wins.
    ''' It opens rs1, which leaves rs0 free for the loaders that trigger it.
    ''' </summary>
    Public Sub MaddeAciklamasi()
        Dim xMadde As String = CBoxMadde.Text
        TXTdavranis.Text = ""
        Dim kodsor As String = "Select * from cezamaddeleri where okultürü=? and madde=?"
        dsp_Modül.rs1 = New ADODB.Recordset
        dsp_Modül.rs1.Open(SorguKomutu(kodsor, dsp_Modül.OkulTürü, xMadde), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If dsp_Modül.rs1.EOF And dsp_Modül.rs1.BOF Then
        Else
            dsp_Modül.rs1.MoveFirst()
            While Not dsp_Modül.rs1.EOF
                TXTdavranis.Text = dsp_Modül.rs1.Fields("açıklama").Value & ""
                dsp_Modül.rs1.MoveNext()
            End While
        End If
        dsp_Modül.rs1.Close()
        dsp_Modül.rs1 = Nothing
    End Sub

    ''' <summary>
    ''' The text boxes, not ÖgrNo and ÖgrAdSoyad, pick the records to delete, so an unsaved edit to
    ''' either box changes which records match. After Göster, the selection fields and the form are
    ''' read again from whatever row is current.
    ''' </summary>
    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        If MsgBox("Seçili öğrencinin yazılı uyarısı kaldırılacak / silinecek." & vbNewLine & "EMİN MİSİNİZ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "SİLME ONAYI") = MsgBoxResult.Yes Then
            UyariSil(TXTno.Text, TXTadsoyad.Text)
            Göster()
            With GridÖgrenciler
                ' Göster can leave no current row, for example when the filter hides every row, so
                ' this check returns before any cell is read.
                If .CurrentCell Is Nothing OrElse .CurrentCell.RowIndex < 0 Then Return
                ÖgrOkul = .Rows(.CurrentCell.RowIndex).Cells(1).Value
                ÖgrSınıf = .Rows(.CurrentCell.RowIndex).Cells(2).Value
                ÖgrNo = .Rows(.CurrentCell.RowIndex).Cells(3).Value
                ÖgrAdSoyad = .Rows(.CurrentCell.RowIndex).Cells(4).Value
                YaziliUyariT = .Rows(.CurrentCell.RowIndex).Cells(5).Value
                YaziliUyariS = .Rows(.CurrentCell.RowIndex).Cells(6).Value
            End With
            ÖgrenciSec()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the whole OlayÖgrenciler rows that carry ALDI for the student and year, not only
    ''' their warning columns, so any other data on those rows goes with them. The DELETE runs by
    ''' opening it through the recordset command.
    ''' </summary>
    Public Sub UyariSil(xÖgrNo As String, xÖgrad As String)
        Dim xyaziliuyari As String = "ALDI"

        Dim SorguCümlesi As String
        SorguCümlesi = "delete from Olayögrenciler where okulno=? and adsoyad=? and yaziliuyari=? and ögretimyılı=?"
        dsp_Modül.rs0 = New ADODB.Recordset
        dsp_Modül.rs0.Open(SorguKomutu(SorguCümlesi, xÖgrNo, xÖgrad, xyaziliuyari, dsp_Modül.ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        dsp_Modül.rs0 = Nothing

    End Sub

    Private Sub TXTaramaSınıf_TextChanged(sender As Object, e As EventArgs) Handles TXTaramaSınıf.TextChanged
        Arama(GridÖgrenciler)
    End Sub

    Private Sub TxtAramaNo_TextChanged(sender As Object, e As EventArgs) Handles TxtAramaNo.TextChanged
        Arama(GridÖgrenciler)
    End Sub

    Private Sub GridÖgrenciler_ColumnStateChanged(sender As Object, e As DataGridViewColumnStateChangedEventArgs) Handles GridÖgrenciler.ColumnStateChanged
        ' Seçim yapıldığında sütun başlık arka plan rengi kaybolur.
        Dim DataGridView As DataGridView = DirectCast(sender, DataGridView)
        ' Only in full-row select is the header's selection colour set to the normal header back
        ' colour; in other selection modes the header keeps the default selection look.
        If DataGridView.SelectionMode = DataGridViewSelectionMode.FullRowSelect Then
            e.Column.HeaderCell.Style.SelectionBackColor = DataGridView.ColumnHeadersDefaultCellStyle.BackColor
        End If
    End Sub
End Class
'DataGridView'un FullRow seçim modunda olduğunu varsayalım.
'Seçimi diğer sütunlara kaydığında, sütunun başlığı seçim rengi ile boyanır ve rengi olduğu yerde kalır.
'Bazı durumlarda istenmeyen görüntüye neden olur.

'Yukarıdaki kod bloğu DataGridView'un ColumnStateChanged olayına eklenirse _
'ilgili sütun tekrar seçilen sütun olmayınca başlğı eski rengine döner
