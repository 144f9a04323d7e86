' Links students to events of the current school year and keeps each student's detail record up to
' date, working on the olaylar, OlayÖgrenciler and Ögrenciler tables. On load the 21-row detail
' grid is built and the event combo is filled. Choosing an event splits the combo text into code
' and name, shows the event description, lists the linked students and loads the first one's
' details. Saving runs three steps in order: insert the student if missing, update all detail
' columns, then insert or overwrite the event link, and finally reload the list. All queries go
' through KomutHazırla on the shared conn and filter by ÖgretimYılı; nested lookups use a
' different shared recordset variable (rs, rs0, rs1) than the one their caller still holds open.
' The fixed row indexes 0 to 20 of GridÖgrenciBilgileri are the contract between the grid layout,
' the loaders, the savers and the drop-down handler.
Imports ADODB
Imports System.IO
Imports System.Data.OleDb


''' <summary>
''' The fields below hold the current event (OlayKodu, OlayAdı) and student (ÖgrenciAdı, ResimYolu)
''' between event handlers; the combo handler, OlayÖgrenciYükle, the save handler and the grid click
''' all overwrite them, so a method that reads them sees the most recent selection.
''' </summary>
Public Class Frm04OlayögrenciEkle
    ''' <summary>
    ''' Set to the part of the combo text after the dash; it appears in the delete confirmation and
    ''' is passed on to ÖgrenciOlayKaydet.
    ''' </summary>
    Dim OlayAdı As String
    ''' <summary>
    ''' Taken from the first seven characters of the combo text and refreshed from TXTolaykodu in
    ''' OlayÖgrenciYükle; it is the event key for reading, saving and deleting links.
    ''' </summary>
    Dim OlayKodu As String

    ''' <summary>
    ''' Name of the student in the current row of GridÖgrenciler; together with the school year, the
    ''' name is the lookup key in both student tables.
    ''' </summary>
    Dim ÖgrenciAdı As String
    ''' <summary>
    ''' Filled from detail row 2 on save, or from the picker form, and used with the name to find
    ''' the Ögrenciler record.
    ''' </summary>
    Dim OkulNo As String
    Dim TCNo As String
    Dim Sınıf As String
    ''' <summary>
    ''' Picture path of the current student, read from column 2 of GridÖgrenciler.
    ''' </summary>
    Dim ResimYolu As String
    Public FrmÖgrenciAdı As String
    Public FrmOkulNo As String


    Public Sub New(ByVal FrmÖgrenciAdı As String, ByVal FrmOkulNo As String)
        'Bu çağrı Tasarımcı tarafından gerekli
        InitializeComponent()
        ' InitializeComponent() çağrısından sonra herhangi bir kod ekleyin.
        FrmÖgrenciAdı = ""
        FrmOkulNo = ""
    End Sub
    ''' <summary>
    ''' Sizes the form to two thirds of the primary screen and offsets it by one sixth on each side,
    ''' which centres it. For example, on a 1920x1080 screen the form is 1280x720 at (320, 180).
    ''' </summary>
    Private Sub Frm04OlayögrenciEkle_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = My.Forms.AnaFrm.Icon
        Dim genişlik As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim yükseklik As Integer = Screen.PrimaryScreen.Bounds.Height
        Me.Size = New Size(genişlik - genişlik / 3, yükseklik - yükseklik / 3) ' ekrana göre boyutlandır.
        Me.Location = New Point(genişlik / 6, yükseklik / 6) ' forma stları hesapla.
        ' The detail rows must exist before an event is selected, because the selection handler
        ' ends in ÖgrenciBilgiYükleGrid, which writes into Rows(0) to Rows(20) by index.
        GridÖgrenciBilgileriDüzenle()
        OlayYükle()
        ' The buttons stay off until an event's students are listed; OlayÖgrenciYükle turns
        ' BtnYeniÖgrenci back on, and showing a named student enables all three.
        BtnYeniÖgrenci.Enabled = False
        BtnKaydet.Enabled = False
        BtnÖgrenciSil.Enabled = False
        ' Setting the index fires ComboOlaylar_SelectedIndexChanged, which loads the first event;
        ' with no events nothing is selected and the buttons stay disabled.
        If ComboOlaylar.Items.Count > 0 Then ComboOlaylar.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Turns the value cell of rows 0 and 10 to 18 into a drop-down at the moment it is clicked, so
    ''' all other cells stay plain text. Each click on one of these cells in column 1 replaces it
    ''' with a fresh combo cell. Clicks in column 0 or on other rows do nothing. The row numbers
    ''' tested here must match the labels laid out in GridÖgrenciBilgileriDüzenle.
    ''' </summary>
    Private Sub GridÖgrenciBilgileri_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciBilgileri.CellClick
        With GridÖgrenciBilgileri
            If e.ColumnIndex = 1 Then
                If e.RowIndex = 0 Then 'Suçlanan,Müştekil,Tanık
                    ' The current text is read before the cell is swapped, because the new combo
                    ' cell starts empty; appending "" turns a Nothing value into an empty string.
                    Dim zn As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim Combo As New DataGridViewComboBoxCell()
                    Combo.Items.AddRange(New Object() {"SUÇLANAN ÖĞRENCİ", "TANIK", "MÜŞTEKİ"})
                    ' Assigning a new cell object to the row discards the old text cell together
                    ' with its value.
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = Combo
                    ' Değeri ayarlamadan hemen önce sağlamlık kontrolü yapıyoruz.
                    If zn Is Nothing Then
                    ElseIf zn = "" Then
                    Else
                        ' A stored value that is not one of the fixed choices, such as an older or
                        ' hand-typed entry, is added as an extra item, because a combo cell whose
                        ' value is not among its items makes the grid raise a data error.
                        If Not Combo.Items.Contains(zn) Then Combo.Items.Add(zn)
                    End If
                    ' An empty value leaves the drop-down with nothing selected.
                    Combo.Value = zn
                End If

                ' The same pattern follows for each row below, and only the item list differs; the
                ' text chosen in row 10 is saved to the gündüzlü column by ÖgrenciBilgiGüncelle.
                If e.RowIndex = 10 Then 'Paralı / parasız yatılı / gündüzlü olduğu
                    Dim zn As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim Combo As New DataGridViewComboBoxCell()
                    Combo.Items.AddRange(New Object() {"PARALI", "PARASIZ YATILI", "GÜNDÜZLÜ"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = Combo
                    ' Değeri ayarlamadan hemen önce sağlamlık kontrolü yapıyoruz.
                    If zn Is Nothing Then
                    ElseIf zn = "" Then
                    Else
                        If Not Combo.Items.Contains(zn) Then Combo.Items.Add(zn)
                    End If
                    Combo.Value = zn
                End If

                ' Row 11 is saved to basaridurumu; row 13 below offers the same three choices but
                ' is saved to ekonomikdurum.
                If e.RowIndex = 11 Then 'Başarı durumu
                    Dim zn As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim Combo As New DataGridViewComboBoxCell()
                    Combo.Items.AddRange(New Object() {"İYİ", "ORTA", "ZAYIF"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = Combo
                    ' Değeri ayarlamadan hemen önce sağlamlık kontrolü yapıyoruz.
                    If zn Is Nothing Then
                    ElseIf zn = "" Then
                    Else
                        If Not Combo.Items.Contains(zn) Then Combo.Items.Add(zn)
                    End If
                    Combo.Value = zn
                End If

                ' Row 12 is saved to saglıkdurumu and offers only two choices.
                If e.RowIndex = 12 Then 'Sağlık durumu
                    Dim zn As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim Combo As New DataGridViewComboBoxCell()
                    Combo.Items.AddRange(New Object() {"İYİ", "KÖTÜ"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = Combo
                    ' Değeri ayarlamadan hemen önce sağlamlık kontrolü yapıyoruz.
                    If zn Is Nothing Then
                    ElseIf zn = "" Then
                    Else
                        If Not Combo.Items.Contains(zn) Then Combo.Items.Add(zn)
                    End If
                    Combo.Value = zn
                End If

                If e.RowIndex = 13 Then 'Ailesinin ekonomik durumu
                    Dim zn As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim Combo As New DataGridViewComboBoxCell()
                    Combo.Items.AddRange(New Object() {"İYİ", "ORTA", "ZAYIF"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = Combo
                    ' Değeri ayarlamadan hemen önce sağlamlık kontrolü yapıyoruz.
                    If zn Is Nothing Then
                    ElseIf zn = "" Then
                    Else
                        If Not Combo.Items.Contains(zn) Then Combo.Items.Add(zn)
                    End If
                    Combo.Value = zn
                End If

                ' Row 14 is saved to nerdekalıyor, and row 15 below is saved to annebabasag.
                If e.RowIndex = 14 Then 'Ailesi ile birlikte oturup oturmadığı
                    Dim zn As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim Combo As New DataGridViewComboBoxCell()
                    Combo.Items.AddRange(New Object() {"AİLESİYLE BİRLİKTE OTURUYOR", "ANNESİYLE BİRLİKTE OTURUYOR", "BABASIYLA BİRLİKTE OTURUYOR", "AKRABASIYLA BİRLİKTE OTURUYOR"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = Combo
                    ' Değeri ayarlamadan hemen önce sağlamlık kontrolü yapıyoruz.
                    If zn Is Nothing Then
                    ElseIf zn = "" Then
                    Else
                        If Not Combo.Items.Contains(zn) Then Combo.Items.Add(zn)
                    End If
                    Combo.Value = zn
                End If

                If e.RowIndex = 15 Then 'Anne-babanın sağ olup olmadığı
                    Dim zn As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim Combo As New DataGridViewComboBoxCell()
                    Combo.Items.AddRange(New Object() {"ANNE/BABA SAĞ", "ANNE SAĞ/BABA ÖLÜ", "ANNE ÖLÜ/BABA SAĞ", "ANNE/BABA ÖLÜ"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = Combo
                    ' Değeri ayarlamadan hemen önce sağlamlık kontrolü yapıyoruz.
                    If zn Is Nothing Then
                    ElseIf zn = "" Then
                    Else
                        If Not Combo.Items.Contains(zn) Then Combo.Items.Add(zn)
                    End If
                    Combo.Value = zn
                End If

                ' Row 16 is saved to annebabaöz, and row 17 below is saved to nerdeokuyor.
                If e.RowIndex = 16 Then 'Anne-babanın öz olup olmadığı
                    Dim zn As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim Combo As New DataGridViewComboBoxCell()
                    Combo.Items.AddRange(New Object() {"ÖZ", "ANNE ÜVEY", "BABA ÜVEY"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = Combo
                    ' Değeri ayarlamadan hemen önce sağlamlık kontrolü yapıyoruz.
                    If zn Is Nothing Then
                    ElseIf zn = "" Then
                    Else
                        If Not Combo.Items.Contains(zn) Then Combo.Items.Add(zn)
                    End If
                    Combo.Value = zn
                End If

                If e.RowIndex = 17 Then 'Ailesinin yanında okuyup okumadığı
                    Dim zn As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim Combo As New DataGridViewComboBoxCell()
                    Combo.Items.AddRange(New Object() {"AİLESİNİN YANINDA OKUYOR", "PANSİYONDA KALIYOR", "DİĞER"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = Combo
                    ' Değeri ayarlamadan hemen önce sağlamlık kontrolü yapıyoruz.
                    If zn Is Nothing Then
                    ElseIf zn = "" Then
                    Else
                        If Not Combo.Items.Contains(zn) Then Combo.Items.Add(zn)
                    End If
                    Combo.Value = zn
                End If
                ' Row 18 is the last drop-down row and is saved to büyüdügücevre; rows 1 to 9, 19
                ' and 20 stay free-text cells.
                If e.RowIndex = 18 Then 'Büyüyüp yetiştiği çevre:
                    Dim zn As String = .Rows(e.RowIndex).Cells(e.ColumnIndex).Value & ""
                    Dim Combo As New DataGridViewComboBoxCell()
                    Combo.Items.AddRange(New Object() {"İL MERKEZİ", "İLÇE MERKEZİ", "KASABA", "KÖY", "MEZRA"})
                    .Rows(e.RowIndex).Cells(e.ColumnIndex) = Combo
                    ' Değeri ayarlamadan hemen önce sağlamlık kontrolü yapıyoruz.
                    If zn Is Nothing Then
                    ElseIf zn = "" Then
                    Else
                        If Not Combo.Items.Contains(zn) Then Combo.Items.Add(zn)
                    End If
                    Combo.Value = zn
                End If
            End If
        End With
    End Sub

    ''' <summary>
    ''' Builds the fixed label/value layout of the detail grid: labels go in column 0 and empty
    ''' values in column 1. The index of each row is what the loaders, savers and drop-down handler
    ''' rely on, so inserting or reordering a row shifts every one of those mappings. Rows.Clear
    ''' runs first, so calling this again does not duplicate rows.
    ''' </summary>
    Sub GridÖgrenciBilgileriDüzenle()
        With GridÖgrenciBilgileri
            .Rows.Clear()
            ' Wrapping together with AllCells auto-sizing lets long labels, such as the address
            ' row, grow taller than the 22-pixel template height.
            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .RowTemplate.Height = 22
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells
            Dim ix As Integer = 0
            Dim row As String() = {ix.ToString}
            Dim AD_SOYAD As String = ""
            ' Each pass from 0 to 20 adds exactly one row, so row i carries label i, and the grid
            ' ends with 21 rows.
            For i = 0 To 20
                If i = 0 Then AD_SOYAD = "Olaydaki Durumu: " : .Rows.Add(AD_SOYAD, "")
                If i = 1 Then AD_SOYAD = "TC NO:" : .Rows.Add(AD_SOYAD, "")
                If i = 2 Then AD_SOYAD = "Okul NO:" : .Rows.Add(AD_SOYAD, "")
                If i = 3 Then AD_SOYAD = "Sınıfı:" : .Rows.Add(AD_SOYAD, "")
                If i = 4 Then AD_SOYAD = "Doğum Tarihi:" : .Rows.Add(AD_SOYAD, "")
                If i = 5 Then AD_SOYAD = "Doğum Yeri:" : .Rows.Add(AD_SOYAD, "")
                If i = 6 Then AD_SOYAD = "Baba Adı:" : .Rows.Add(AD_SOYAD, "")
                If i = 7 Then AD_SOYAD = "Veli Adı Soyadı:" : .Rows.Add(AD_SOYAD, "")
                If i = 8 Then AD_SOYAD = "Veli Telefon No:" : .Rows.Add(AD_SOYAD, "")
                If i = 9 Then AD_SOYAD = "Ailesinin / velisinin oturduğu yer ve açık adresi :" : .Rows.Add(AD_SOYAD, "")
                If i = 10 Then AD_SOYAD = "Paralı / parasız yatılı / gündüzlü olduğu :" : .Rows.Add(AD_SOYAD, "")
                If i = 11 Then AD_SOYAD = "Başarı durumu :" : .Rows.Add(AD_SOYAD, "")
                If i = 12 Then AD_SOYAD = "Sağlık durumu :" : .Rows.Add(AD_SOYAD, "")
                If i = 13 Then AD_SOYAD = "Ailesinin ekonomik durumu :" : .Rows.Add(AD_SOYAD, "")
                If i = 14 Then AD_SOYAD = "Ailesi ile birlikte oturup oturmadığı :" : .Rows.Add(AD_SOYAD, "")
                If i = 15 Then AD_SOYAD = "Anne-babanın sağ olup olmadığı :" : .Rows.Add(AD_SOYAD, "")
                If i = 16 Then AD_SOYAD = "Anne-babanın öz olup olmadığı :" : .Rows.Add(AD_SOYAD, "")
                If i = 17 Then AD_SOYAD = "Ailesinin yanında okuyup okumadığı :" : .Rows.Add(AD_SOYAD, "")
                If i = 18 Then AD_SOYAD = "Büyüyüp yetiştiği çevre :" : .Rows.Add(AD_SOYAD, "")
                If i = 19 Then AD_SOYAD = "Şimdiye kadar aldığı cezalar ve genel durumu :" : .Rows.Add(AD_SOYAD, "")

                If i = 20 Then AD_SOYAD = "Davranış Puanı:" : .Rows.Add(AD_SOYAD, "")
            Next
        End With
    End Sub

    ''' <summary>
    ''' Builds a parameterized ADODB command on the shared conn. Values are bound to the ?
    ''' placeholders by position, so the argument order must follow the placeholder order in qry.
    ''' Each value is converted to text, so numbers and grid cell values are sent as strings.
    ''' </summary>
    Private Function KomutHazırla(ByVal qry As String, ByVal ParamArray değerler() As Object) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = qry
        For Each değer As Object In değerler
            Dim metin As String = değer & ""
            ' Appending "" turns Nothing into an empty string. Every value is sent as adVarWChar
            ' with a size of at least 1, so an empty string still gets a valid length; for
            ' example, "9A" gets size 2 and "" gets size 1.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, metin.Length), metin))
        Next
        Return cmd
    End Function

    ''' <summary>
    ''' Fills ComboOlaylar with "code-name" entries for every olaylar record of the current year.
    ''' ComboOlaylar_SelectedIndexChanged later splits these entries by position. The list is
    ''' cleared first, so repeated calls do not duplicate entries.
    ''' </summary>
    Public Sub OlayYükle()
        With ComboOlaylar
            .Items.Clear()
            Dim qry As String = "Select * from olaylar where ögretimyılı=?"
            rs = New ADODB.Recordset
            rs.Open(KomutHazırla(qry, ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic,
                    ADODB.LockTypeEnum.adLockOptimistic)
            ' EOF and BOF are both true only for an empty result; in that case the combo stays
            ' empty.
            If Not (rs.EOF And rs.BOF) Then
                rs.MoveFirst()
                Do While Not rs.EOF()
                    .Items.Add(rs.Fields("olaykodu").Value & "-" & rs.Fields("olayadı").Value & "")
                    rs.MoveNext()
                Loop
            End If
            ' rs is a shared variable, so it is closed and released here before another method
            ' opens it again.
            rs.Close() : rs = Nothing
        End With
    End Sub

    Private Sub ComboOlaylar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboOlaylar.SelectedIndexChanged
        ' The text is split by position: characters 1 to 7 are the code, character 8 is the dash,
        ' and the name starts at 9. For example, "ABC1234-Kavga" (13 characters) gives the code
        ' "ABC1234" and the name Mid(text, 9, 5) = "Kavga". This needs seven-character codes and
        ' text at least eight characters long.
        OlayKodu = Mid(ComboOlaylar.Text, 1, 7)
        OlayAdı = Mid(ComboOlaylar.Text, 9, Len(ComboOlaylar.Text) - 8)
        OlayAçıklamaYükle(OlayKodu, OlayAdı)
        OlayÖgrenciYükle(OlayKodu)
    End Sub

    ''' <summary>
    ''' Builds the event description label from olaylar records that match the name, code and year.
    ''' Each record rebuilds the text from scratch, so when several records match, the last one is
    ''' shown. When dvgizle is "ok", the petition sentence built from kişi and tarihsayı is left
    ''' out; any other value adds it after the summary line.
    ''' </summary>
    Public Sub OlayAçıklamaYükle(ByVal xOlayKodu As String, ByVal xOlayAdı As String)
        ' The text box mirrors the current event code; OlayÖgrenciYükle reads it back, and
        ' ÖgrenciOlayKaydet writes it into link records, so it must be set before they run.
        TXTolaykodu.Text = OlayKodu
        With LBLolayaçıklama
            .Text = ""
            Dim qry As String = "Select * from olaylar where olayadı=? and olaykodu=? and ögretimyılı=?"
            rs = New ADODB.Recordset
            rs.Open(KomutHazırla(qry, xOlayAdı, xOlayKodu, ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic,
                    ADODB.LockTypeEnum.adLockOptimistic)
            If Not (rs.EOF And rs.BOF) Then
                rs.MoveFirst()
                Do While Not rs.EOF()
                    If rs.Fields("dvgizle").Value & "" = "ok" Then
                        .Text = rs.Fields("tarih").Value & " tarihinde saat " & rs.Fields("saat").Value & " da "
                        .Text = .Text & rs.Fields("yer").Value & " da "
                        .Text = .Text & rs.Fields("özet").Value & vbNewLine
                    Else
                        .Text = rs.Fields("tarih").Value & " tarihinde saat " & rs.Fields("saat").Value & " da "
                        .Text = .Text & rs.Fields("yer").Value & " da "
                        .Text = .Text & rs.Fields("özet").Value & vbNewLine
                        .Text = .Text & rs.Fields("kişi").Value & " nın " & rs.Fields("tarihsayı").Value & " tarih ve sayılı dilekçesi"
                    End If
                    rs.MoveNext()
                Loop
            End If
            rs.Close() : rs = Nothing
        End With
    End Sub

    ''' <summary>
    ''' Lists the students linked to the event in GridÖgrenciler: column 0 holds a running number,
    ''' column 1 the name, and column 2 the picture path looked up per student. Save and delete are
    ''' disabled until a student's details are shown. After listing, the detail grid is cleared and
    ''' the first student, if any, is selected and loaded, which enables the buttons again. With no
    ''' students, only BtnYeniÖgrenci ends up enabled.
    ''' </summary>
    Public Sub OlayÖgrenciYükle(ByVal xOlayKodu As String)
        BtnKaydet.Enabled = False
        BtnÖgrenciSil.Enabled = False
        ' OlayKodu is refreshed from the text box that OlayAçıklamaYükle filled.
        OlayKodu = TXTolaykodu.Text
        Dim qry As String
        With GridÖgrenciler
            .Rows.Clear()
            qry = "Select * from OlayÖgrenciler where olaykodu=? and ögretimyılı=?"
            rs = New ADODB.Recordset
            rs.Open(KomutHazırla(qry, xOlayKodu, ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic,
                    ADODB.LockTypeEnum.adLockOptimistic)
            If Not (rs.EOF And rs.BOF) Then
                Do While Not rs.EOF
                    ' ix is the one-based number shown in column 0, and after Add the new row sits
                    ' at ix - 1; for example, with two rows listed, the third row shows "3" at
                    ' index 2.
                    Dim ix As Integer = .Rows.Count + 1
                    Dim row As String() = {ix.ToString}
                    .Rows.Add(row)
                    .Rows(ix - 1).Cells(1).Value = rs.Fields("adsoyad").Value & ""
                    ' ResimYoluAl works on rs1 rather than rs, because rs is still open and being
                    ' walked by this loop; reusing rs would replace the recordset under the loop.
                    .Rows(ix - 1).Cells(2).Value = ResimYoluAl(rs.Fields("adsoyad").Value & "")
                    rs.MoveNext()
                Loop
            End If
            rs.Close() : rs = Nothing
            BtnYeniÖgrenci.Enabled = True
            GridÖgrenciBilgiTemizle()
            If GridÖgrenciler.Rows.Count > 0 Then
                ' Moving the current cell to the first row selects that student; the name and path
                ' are then read from the row into the shared fields.
                .CurrentCell = .Rows(0).Cells(1)
                ÖgrenciAdı = GridÖgrenciler.Rows(.CurrentCell.RowIndex).Cells(1).Value.ToString
                ResimYolu = GridÖgrenciler.Rows(.CurrentCell.RowIndex).Cells(2).Value.ToString
                ÖgrenciBilgiYükleGrid(ÖgrenciAdı, ResimYolu)
            End If
        End With
    End Sub

    ''' <summary>
    ''' Returns the resimyolu of the Ögrenciler record matching the name and year, or "" when
    ''' nothing matches; the loop overwrites the result, so with several matches the last path wins.
    ''' </summary>
    Public Function ResimYoluAl(ByVal xÖgrAd As String) As String
        ResimYoluAl = ""
        Dim qry As String = "Select * from Ögrenciler where adsoyad=? and ögretimyılı=?"
        rs1 = New ADODB.Recordset
        rs1.Open(KomutHazırla(qry, xÖgrAd, ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic,
                ADODB.LockTypeEnum.adLockOptimistic)
        If Not (rs1.EOF And rs1.BOF) Then
            rs1.MoveFirst()
            Do While Not rs1.EOF()
                ResimYoluAl = rs1.Fields("resimyolu").Value & ""
                rs1.MoveNext()
            Loop
        End If
        rs1.Close() : rs1 = Nothing
    End Function



    ''' <summary>
    ''' Returns the durumu value (the student's role in the event) from the first matching
    ''' OlayÖgrenciler record, or "" when there is none. It uses rs1 because its caller holds rs
    ''' open.
    ''' </summary>
    Public Function OlaydakiDurumu(ByVal xOlaykodu As String, ByVal xAdSoyad As String) As String
        OlaydakiDurumu = ""
        Dim qry As String = "Select * from OlayÖgrenciler where adsoyad=? and olaykodu=? and ögretimyılı=?"
        rs1 = New ADODB.Recordset
        rs1.Open(KomutHazırla(qry, xAdSoyad, xOlaykodu, ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic,
                ADODB.LockTypeEnum.adLockOptimistic)
        If Not (rs1.EOF And rs1.BOF) Then
            OlaydakiDurumu = rs1.Fields("durumu").Value & ""
        End If
        rs1.Close() : rs1 = Nothing
    End Function



    ''' <summary>
    ''' Empties the value column of every row, the student label and the picture, while the labels
    ''' in column 0 stay so the grid can be refilled by index. It returns early if the grid has not
    ''' been built yet.
    ''' </summary>
    Public Sub GridÖgrenciBilgiTemizle()
        With GridÖgrenciBilgileri
            If .Rows.Count <= 0 Then Exit Sub
            For Each itm As DataGridViewRow In .Rows
                itm.Cells(1).Value = Nothing
            Next
            LBLögrenci.Text = ""
            image1.Image = Nothing
        End With
    End Sub
    ''' <summary>
    ''' Clears the detail grid, then fills it from the Ögrenciler record matching the name and year.
    ''' Row 0 comes from the event link instead, because a student's role differs per event. If no
    ''' record matches, for example for a newly typed name, the grid stays empty but the label still
    ''' shows the name. The three buttons are enabled whenever the name is not empty.
    ''' </summary>
    Public Sub ÖgrenciBilgiYükleGrid(ByVal xÖgrenciAdı As String, ByVal xResimYolu As String)
        GridÖgrenciBilgiTemizle()
        With GridÖgrenciBilgileri
            If .Rows.Count <= 0 Then Exit Sub
            LBLögrenci.Text = xÖgrenciAdı
            Dim qry As String = "Select * from Ögrenciler where adsoyad=? and ögretimyılı=?"
            rs = New ADODB.Recordset
            rs.Open(KomutHazırla(qry, xÖgrenciAdı, ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic,
                    ADODB.LockTypeEnum.adLockOptimistic)
            If Not (rs.EOF And rs.BOF) Then
                ' The role is read with the OlayKodu field rather than a parameter, so the current
                ' event must already be set; OlaydakiDurumu uses rs1 while rs is open here.
                .Rows(0).Cells(1).Value = OlaydakiDurumu(OlayKodu, xÖgrenciAdı)
                .Rows(1).Cells(1).Value = rs.Fields("tcno").Value & ""
                .Rows(2).Cells(1).Value = rs.Fields("okulno").Value & ""
                .Rows(3).Cells(1).Value = rs.Fields("sınıf").Value & ""
                .Rows(4).Cells(1).Value = rs.Fields("dogumtarihi").Value & ""
                .Rows(5).Cells(1).Value = rs.Fields("dogumyeri").Value & ""
                .Rows(6).Cells(1).Value = rs.Fields("babaadı").Value & ""
                .Rows(7).Cells(1).Value = rs.Fields("veliadı").Value & ""
                .Rows(8).Cells(1).Value = rs.Fields("velitelno").Value & ""
                .Rows(9).Cells(1).Value = rs.Fields("veliadres").Value & ""
                .Rows(10).Cells(1).Value = rs.Fields("gündüzlü").Value & ""
                .Rows(11).Cells(1).Value = rs.Fields("basaridurumu").Value & ""
                .Rows(12).Cells(1).Value = rs.Fields("saglıkdurumu").Value & ""
                .Rows(13).Cells(1).Value = rs.Fields("ekonomikdurum").Value & ""
                .Rows(14).Cells(1).Value = rs.Fields("nerdekalıyor").Value & ""
                .Rows(15).Cells(1).Value = rs.Fields("annebabasag").Value & ""
                .Rows(16).Cells(1).Value = rs.Fields("annebabaöz").Value & ""
                .Rows(17).Cells(1).Value = rs.Fields("nerdeokuyor").Value & ""
                .Rows(18).Cells(1).Value = rs.Fields("büyüdügücevre").Value & ""
                .Rows(19).Cells(1).Value = rs.Fields("cezaaldımı").Value & ""
                .Rows(20).Cells(1).Value = rs.Fields("davranışpuanı").Value & ""

                ' File.Exists returns False for "" or a missing path, so in that case no picture
                ' is shown and no exception is raised.
                If System.IO.File.Exists(xResimYolu) Then
                    Dim filePath As String = xResimYolu
                    Using fileStream As New IO.FileStream(filePath, IO.FileMode.Open, IO.FileAccess.Read)
                        Using kaynak As System.Drawing.Image = System.Drawing.Image.FromStream(fileStream)
                            ' An image made by Image.FromStream needs its stream for its whole
                            ' life; copying it into a new Bitmap gives an independent image, so
                            ' the stream and the source can be disposed and the file is not kept
                            ' open.
                            image1.Image = New System.Drawing.Bitmap(kaynak)
                        End Using
                    End Using
                End If
            End If

            rs.Close() : rs = Nothing
        End With
        ' The buttons are enabled here as well as in the grid click and load paths, so any route
        ' that shows a named student allows saving and deleting.
        If xÖgrenciAdı <> "" Then
            BtnYeniÖgrenci.Enabled = True
            BtnKaydet.Enabled = True
            BtnÖgrenciSil.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Asks for a name; Cancel or an empty entry returns "" and aborts. A name already in the list
    ''' (exact string match) is refused. Otherwise a row without a picture path is appended and
    ''' selected, and its details are loaded, which gives an empty grid if Ögrenciler has no such
    ''' name. Nothing reaches the database until BtnKaydet is pressed.
    ''' </summary>
    Private Sub BtnYeniÖgrenci_Click(sender As Object, e As EventArgs) Handles BtnYeniÖgrenci.Click
        Dim sr As String = InputBox("Öğrencinin Adını soyadını girin:", "Bilgi")
        If sr = "" Then Exit Sub

        With GridÖgrenciler
            For Each r As DataGridViewRow In .Rows
                If sr = r.Cells(1).Value.ToString Then
                    MessageBox.Show("Bu öğrenci bu olayda Kayıtlı. " & vbNewLine & vbNewLine & "Öğrenci: " & sr)
                    Exit Sub
                End If
            Next
            Dim ix As Integer = .Rows.Count + 1
            Dim row As String() = {ix.ToString}
            ' Rows.Add places the new row at index ix - 1, the index used on the next lines.
            .Rows.Add(row) '<== Add tan sonra index olur.
            .Rows(ix - 1).Cells(1).Value = sr
            .CurrentCell = .Rows(ix - 1).Cells(1)
            ÖgrenciBilgiYükleGrid(sr, "")
            BtnKaydet.Enabled = True
        End With
    End Sub

    ''' <summary>
    ''' Saves the selected student. The okul no in row 2 and the role in row 0 are required.
    ''' YeniÖgrenciEkle runs first, so that an Ögrenciler record exists for the UPDATE in
    ''' ÖgrenciBilgiGüncelle to change, because an UPDATE does not create rows. ÖgrenciOlayKaydet
    ''' then writes the event link, and the list is reloaded.
    ''' </summary>
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        ÖgrenciAdı = GridÖgrenciler.Rows(GridÖgrenciler.CurrentCell.RowIndex).Cells(1).Value & ""
        ResimYolu = GridÖgrenciler.Rows(GridÖgrenciler.CurrentCell.RowIndex).Cells(2).Value & ""
        OkulNo = GridÖgrenciBilgileri.Rows(2).Cells(1).Value & ""
        ' Without an okul no, the lookups in YeniÖgrenciEkle and ÖgrenciOlayKaydet would key on an
        ' empty number, so the save stops here.
        If OkulNo = "" Then MsgBox("Öğrencinin okul numarasını giriniz.", vbInformation, "UYARI") : Exit Sub
        If GridÖgrenciBilgileri.Rows(0).Cells(1).Value & "" = "" Then MsgBox("Öğrencinin olaydaki durumunu giriniz.", vbInformation, "UYARI") : Exit Sub
        YeniÖgrenciEkle(ÖgrenciAdı, OkulNo)
        ÖgrenciBilgiGüncelle(ÖgrenciAdı, OkulNo)
        ÖgrenciOlayKaydet(ÖgrenciAdı, OkulNo, OlayKodu, OlayAdı)
        MsgBox("Kayıt tamamlandı.", vbInformation, "BİLGİ")
        ' OlayÖgrenciYükle selects the first row and overwrites ÖgrenciAdı, so the saved name is
        ' kept here to find its row again afterwards.
        Dim kayıtlıAd As String = ÖgrenciAdı
        OlayÖgrenciYükle(OlayKodu)
        For Each r As DataGridViewRow In GridÖgrenciler.Rows
            ' If the same name appears in several rows, the last matching row ends up selected.
            If r.Cells(1).Value & "" = kayıtlıAd Then GridÖgrenciler.CurrentCell = r.Cells(1) : ÖgrenciAdı = kayıtlıAd : ResimYolu = r.Cells(2).Value & ""
        Next
        ÖgrenciBilgiYükleGrid(ÖgrenciAdı, ResimYolu)
    End Sub

    ''' <summary>
    ''' Writes the event–student link in OlayÖgrenciler, keyed by name, okul no, event code and
    ''' year. A new record gets the year, the code from TXTolaykodu, the full combo text
    ''' ("code-name") as olayadı, and the values of detail rows 0 to 5 and 7. An existing record is
    ''' overwritten with the same fields only after the user answers Yes, and is left untouched on
    ''' No. The other detail rows are stored only in Ögrenciler.
    ''' </summary>
    Public Sub ÖgrenciOlayKaydet(ByVal xAdSoyad As String, _
                                 ByVal xOkulNo As String, _
                                 ByVal xOlayKodu As String, _
                                 ByVal xOlayAdı As String)

        Dim qry As String = "Select * from OlayÖgrenciler where adsoyad=? and okulno=? and olaykodu=? and ögretimyılı=?"
        rs = New ADODB.Recordset
        rs.Open(KomutHazırla(qry, xAdSoyad, xOkulNo, xOlayKodu, ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic,
                ADODB.LockTypeEnum.adLockOptimistic)
        ' EOF and BOF both true means no record matches the four keys.
        If rs.EOF And rs.BOF Then
            '=== Tamamen yeni kayıt
            rs.AddNew()
            rs.Fields("ögretimyılı").Value = ÖgretimYılı
            rs.Fields("olaykodu").Value = TXTolaykodu.Text & ""
            rs.Fields("olayadı").Value = ComboOlaylar.Text & ""
            rs.Fields("adsoyad").Value = xAdSoyad
            rs.Fields("durumu").Value = GridÖgrenciBilgileri.Rows(0).Cells(1).Value & ""
            rs.Fields("tcno").Value = GridÖgrenciBilgileri.Rows(1).Cells(1).Value & ""
            rs.Fields("okulno").Value = GridÖgrenciBilgileri.Rows(2).Cells(1).Value & ""
            rs.Fields("sınıf").Value = GridÖgrenciBilgileri.Rows(3).Cells(1).Value & ""
            rs.Fields("dogumtarihi").Value = GridÖgrenciBilgileri.Rows(4).Cells(1).Value & ""
            rs.Fields("dogumyeri").Value = GridÖgrenciBilgileri.Rows(5).Cells(1).Value & ""
            rs.Fields("veliadı").Value = GridÖgrenciBilgileri.Rows(7).Cells(1).Value & ""
            rs.Update()
        Else
            ' The open recordset is positioned on the first match, so a Yes answer edits that
            ' record in place.
            If MsgBox("Bu olayda " & xOkulNo & " - " & xAdSoyad & " adlı bir öğrenci kayıtlı. DEĞİŞTİRİLSİN Mİ?", vbQuestion + vbYesNo, "UYARI") = MsgBoxResult.Yes Then
                rs.Fields("olaykodu").Value = TXTolaykodu.Text & ""
                rs.Fields("olayadı").Value = ComboOlaylar.Text & ""
                rs.Fields("adsoyad").Value = xAdSoyad
                rs.Fields("durumu").Value = GridÖgrenciBilgileri.Rows(0).Cells(1).Value & ""
                rs.Fields("tcno").Value = GridÖgrenciBilgileri.Rows(1).Cells(1).Value & ""
                rs.Fields("okulno").Value = GridÖgrenciBilgileri.Rows(2).Cells(1).Value & ""
                rs.Fields("sınıf").Value = GridÖgrenciBilgileri.Rows(3).Cells(1).Value & ""
                rs.Fields("dogumtarihi").Value = GridÖgrenciBilgileri.Rows(4).Cells(1).Value & ""
                rs.Fields("dogumyeri").Value = GridÖgrenciBilgileri.Rows(5).Cells(1).Value & ""
                rs.Fields("veliadı").Value = GridÖgrenciBilgileri.Rows(7).Cells(1).Value & ""
                rs.Update()
            End If
        End If
        rs.Close() : rs = Nothing
    End Sub

    ''' <summary>
    ''' Inserts a minimal Ögrenciler record holding only the okul no, name and year when none
    ''' matches all three, and does nothing otherwise; ÖgrenciBilgiGüncelle fills the remaining
    ''' columns right after.
    ''' </summary>
    Public Sub YeniÖgrenciEkle(ByVal xAdSoyad As String, ByVal xOkulNo As String)
        Dim qry As String
        qry = "select * from ögrenciler where okulno=? and adsoyad=? and ögretimyılı=?"
        rs0 = New ADODB.Recordset
        rs0.Open(KomutHazırla(qry, xOkulNo, xAdSoyad, ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
            '=== Tamamen yeni kayıt
            rs0.AddNew()
            rs0.Fields("okulno").Value = xOkulNo
            rs0.Fields("adsoyad").Value = xAdSoyad
            rs0.Fields("ögretimyılı").Value = ÖgretimYılı
            rs0.Update()
        End If
        rs0.Close() : rs0 = Nothing
    End Sub

    ''' <summary>
    ''' Runs a single UPDATE that sets the name and the 20 detail columns of the Ögrenciler records
    ''' matching the name, okul no and year. The 24 values are bound by position: the name, rows 1
    ''' to 20, then the name, okul no and year for the WHERE clause. Row 0 is not stored here. Empty
    ''' cells are sent as "" by KomutHazırla. In BtnKaydet, xOkulNo is read from row 2, so the new
    ''' okulno equals the one matched.
    ''' </summary>
    Public Sub ÖgrenciBilgiGüncelle(ByVal xAdSoyad As String, ByVal xOkulNo As String)
        Dim qry As String
        qry = "update Ögrenciler set adsoyad=?, " & _
                                              "tcno=?" & _
                                              ", okulno=?" & _
                                              ", sınıf=?" & _
                                              ", dogumtarihi=?" & _
                                              ", dogumyeri=?" & _
                                              ", babaadı=?" & _
                                              ", veliadı=?" & _
                                              ", velitelno=?" & _
                                              ", veliadres=?" & _
                                              ", gündüzlü=?" & _
                                              ", basaridurumu=?" & _
                                              ", saglıkdurumu=?" & _
                                              ", ekonomikdurum=?" & _
                                              ", nerdekalıyor=?" & _
                                              ", annebabasag=?" & _
                                              ", annebabaöz=?" & _
                                              ", nerdeokuyor=?" & _
                                              ", büyüdügücevre=?" & _
                                              ", cezaaldımı=?" & _
                                              ", davranışpuanı=?" & _
                                              " where adsoyad=? and okulno=? and ögretimyılı=?"
        ' The action query is run through Recordset.Open and returns no rows.
        rs0 = New ADODB.Recordset
        rs0.Open(KomutHazırla(qry, xAdSoyad, _
                              GridÖgrenciBilgileri.Rows(1).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(2).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(3).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(4).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(5).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(6).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(7).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(8).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(9).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(10).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(11).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(12).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(13).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(14).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(15).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(16).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(17).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(18).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(19).Cells(1).Value, _
                              GridÖgrenciBilgileri.Rows(20).Cells(1).Value, _
                              xAdSoyad, xOkulNo, ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    ''' <summary>
    ''' Removes the selected student from the current event after confirmation; only a No answer
    ''' aborts. The list is then reloaded, which selects the first remaining student.
    ''' </summary>
    Private Sub BtnÖgrenciSil_Click(sender As Object, e As EventArgs) Handles BtnÖgrenciSil.Click
        ÖgrenciAdı = GridÖgrenciler.Rows(GridÖgrenciler.CurrentCell.RowIndex).Cells(1).Value.ToString
        If MsgBox(ÖgrenciAdı & " adlı öğrenci " & OlayKodu & "-" & OlayAdı & " olayından silinecek. Emin misiniz?", vbQuestion + vbYesNo, "SİLME İŞLEMİNİ ONAYLA") = MsgBoxResult.No Then Exit Sub
        OlayÖgrenciSil(OlayKodu, ÖgrenciAdı)
        OlayÖgrenciYükle(OlayKodu)
    End Sub

    ''' <summary>
    ''' Deletes every OlayÖgrenciler record matching the code, name and year; the student's
    ''' Ögrenciler record is kept, so the student stays available for other events.
    ''' </summary>
    Public Sub OlayÖgrenciSil(ByVal xOlaykodu As String, ByVal xAdSoyad As String)
        Dim qry As String
        qry = "delete from olayögrenciler where olaykodu=? and adsoyad=? and ögretimyılı=?"
        rs1 = New ADODB.Recordset
        rs1.Open(KomutHazırla(qry, xOlaykodu, xAdSoyad, ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub

    ''' <summary>
    ''' Opens Frm04OgrenciAl modally; only an OK result copies its picked name and numbers and adds
    ''' the student through ÖgrenciBilgiYükle2. The local rs here holds the dialog result and hides
    ''' the shared recordset inside this handler.
    ''' </summary>
    Private Sub BtnÖgrAl_Click(sender As Object, e As EventArgs) Handles BtnÖgrAl.Click
        Dim f As New Frm04OgrenciAl
        Dim rs As DialogResult = f.ShowDialog
        If rs = Windows.Forms.DialogResult.OK Then
            ÖgrenciAdı = f.FrmÖgrenciAdı
            OkulNo = f.FrmOkulNo
            TCNo = f.FrmTCNo
            Sınıf = f.FrmSınıf
            ÖgrenciBilgiYükle2(f.FrmÖgrenciAdı, f.FrmOkulNo)

        End If
    End Sub

    ''' <summary>
    ''' Adds a picked student to the current event's list and fills the details from the Ögrenciler
    ''' record matching the name, okul no and year. The detail grid is cleared before the duplicate
    ''' check, so a refused duplicate leaves the grid empty. The picture path goes into a local
    ''' variable that hides the ResimYolu field. Nothing is saved until BtnKaydet is pressed.
    ''' </summary>
    Public Sub ÖgrenciBilgiYükle2(ByVal xAdSoyad As String, ByVal xOkulNo As String)
        GridÖgrenciBilgiTemizle()
        Dim ResimYolu As String = ResimYoluAl(xAdSoyad)
        With GridÖgrenciler
            For Each r As DataGridViewRow In .Rows
                If xAdSoyad = r.Cells(1).Value.ToString Then
                    MessageBox.Show("Bu öğrenci bu olayda Kayıtlı. " & vbNewLine & vbNewLine & "Öğrenci: " & xAdSoyad)
                    Exit Sub
                End If
            Next
            Dim ix As Integer = .Rows.Count + 1
            Dim row As String() = {ix.ToString}
            ' Rows.Add places the new row at index ix - 1, which the next lines fill with the name
            ' and picture path.
            .Rows.Add(row) '<== Add tan sonra index olur.
            .Rows(ix - 1).Cells(1).Value = xAdSoyad
            .Rows(ix - 1).Cells(2).Value = ResimYolu
            .CurrentCell = .Rows(ix - 1).Cells(1)
        End With

        Dim qry As String = "Select * from Ögrenciler where adsoyad=? and okulno=? and ögretimyılı=?"
        rs0 = New ADODB.Recordset
        rs0.Open(KomutHazırla(qry, xAdSoyad, xOkulNo, ÖgretimYılı), , ADODB.CursorTypeEnum.adOpenDynamic,
                ADODB.LockTypeEnum.adLockOptimistic)
        If Not (rs0.EOF And rs0.BOF) Then
            With GridÖgrenciBilgileri
                ' No link exists yet, so the role defaults to the first drop-down choice; the user
                ' can change it before saving.
                .Rows(0).Cells(1).Value = "SUÇLANAN ÖĞRENCİ"
                .Rows(1).Cells(1).Value = rs0.Fields("tcno").Value & ""
                .Rows(2).Cells(1).Value = rs0.Fields("okulno").Value & ""
                .Rows(3).Cells(1).Value = rs0.Fields("sınıf").Value & ""
                .Rows(4).Cells(1).Value = rs0.Fields("dogumtarihi").Value & ""
                .Rows(5).Cells(1).Value = rs0.Fields("dogumyeri").Value & ""
                .Rows(6).Cells(1).Value = rs0.Fields("babaadı").Value & ""
                .Rows(7).Cells(1).Value = rs0.Fields("veliadı").Value & ""
                .Rows(8).Cells(1).Value = rs0.Fields("velitelno").Value & ""
                .Rows(9).Cells(1).Value = rs0.Fields("veliadres").Value & ""
                .Rows(10).Cells(1).Value = rs0.Fields("gündüzlü").Value & ""
                .Rows(11).Cells(1).Value = rs0.Fields("basaridurumu").Value & ""
                .Rows(12).Cells(1).Value = rs0.Fields("saglıkdurumu").Value & ""
                .Rows(13).Cells(1).Value = rs0.Fields("ekonomikdurum").Value & ""
                .Rows(14).Cells(1).Value = rs0.Fields("nerdekalıyor").Value & ""
                .Rows(15).Cells(1).Value = rs0.Fields("annebabasag").Value & ""
                .Rows(16).Cells(1).Value = rs0.Fields("annebabaöz").Value & ""
                .Rows(17).Cells(1).Value = rs0.Fields("nerdeokuyor").Value & ""
                .Rows(18).Cells(1).Value = rs0.Fields("büyüdügücevre").Value & ""
                .Rows(19).Cells(1).Value = rs0.Fields("cezaaldımı").Value & ""
                .Rows(20).Cells(1).Value = rs0.Fields("davranışpuanı").Value & ""
            End With
            LBLögrenci.Text = xAdSoyad

            If System.IO.File.Exists(ResimYolu) Then
                Dim filePath As String = ResimYolu
                Using fileStream As New IO.FileStream(filePath, IO.FileMode.Open, IO.FileAccess.Read)
                    Using kaynak As System.Drawing.Image = System.Drawing.Image.FromStream(fileStream)
                        image1.Image = New System.Drawing.Bitmap(kaynak)
                    End Using
                End Using
            End If
        End If

        rs0.Close() : rs0 = Nothing
        ' As in ÖgrenciBilgiYükleGrid, showing a named student enables new, save and delete.
        If xAdSoyad <> "" Then
            BtnYeniÖgrenci.Enabled = True
            BtnKaydet.Enabled = True
            BtnÖgrenciSil.Enabled = True
        End If
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub GroupBox5_Enter(sender As Object, e As EventArgs)

    End Sub

    Private Sub GridÖgrenciler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellContentClick

    End Sub

    ''' <summary>
    ''' A click on any cell of the student list loads that row's details into the detail grid; when
    ''' the grid has no current cell, there is nothing to load.
    ''' </summary>
    Private Sub GridÖgrenciler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellClick
        With GridÖgrenciler
            If .CurrentCell Is Nothing Then Exit Sub
            ÖgrenciAdı = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            ResimYolu = .Rows(.CurrentCell.RowIndex).Cells(2).Value
            ÖgrenciBilgiYükleGrid(ÖgrenciAdı, ResimYolu)
        End With
    End Sub

    Private Sub GridÖgrenciBilgileri_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciBilgileri.CellContentClick

    End Sub
End Class
