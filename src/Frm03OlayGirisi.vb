' A Windows Forms screen for keeping disciplinary events and the students attached to them, stored
' through ADODB in the olaylar and OlayÖgrenciler tables, and for printing them as a landscape PDF
' with iTextSharp. Göster fills GridOlaylar with either the working year's events or all events,
' selects the first row, and then fills the text boxes through OlaySeç and GridÖgrenciler through
' OlayÖgrenciyükle; clicking a row repeats those steps. Saving replaces an event by deleting and
' re-inserting it, deleting removes the event and its students, and renumbering rewrites codes in
' both tables. Parameterized queries go through KomutHazırla. The methods share the recordset
' variables rs and rs1, so a method that opens one while its caller is looping over it must use
' the other. Yazdir repeats the select-and-load steps for each grid row to build one table block
' per event.
Imports System.ComponentModel
Imports System.IO
Imports System.Linq
Imports System.Runtime.InteropServices.Marshal
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports ADODB

Public Class Frm03OlayGirisi
    ''' <summary>
    ''' Name of the selected event, set from grid column 3 or the name box; ÖgrenciOlayDüzenle and
    ''' ÖgrenciOlayDegistir read it instead of taking a parameter.
    ''' </summary>
    Dim OlayAdı As String
    ''' <summary>
    ''' Code of the selected event; OlaySil, OlayÖgrenciSil and ÖgrenciOlayDegistir read it together
    ''' with the working year ÖgretimYılı.
    ''' </summary>
    Dim OlayKodu As String
    Dim YeniOlayAdı As String
    ''' <summary>
    ''' Code computed for the current grid row during OlayDüzenle and then written to student rows
    ''' by ÖgrenciOlayDüzenle.
    ''' </summary>
    Dim SSOlayKodu As String
    ''' <summary>
    ''' Year of the selected grid row. It can differ from the working year ÖgretimYılı when all
    ''' years are listed, and OlayKaydet uses it to look up existing codes.
    ''' </summary>
    Dim OlayÖgretimYılı As String

    Private Sub Frm03OlayGirisi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon

        Dim OtherWidth As Integer
        OtherWidth = Screen.PrimaryScreen.Bounds.Width
        Dim OtherHeigth As Integer
        OtherHeigth = Screen.PrimaryScreen.Bounds.Height
        ' Fixed width of 1070 with a height of three quarters of the screen. For example, a
        ' 1080-pixel-high screen gives 1080 - 270 = 810.
        Me.Size = New Size(1070, OtherHeigth - OtherHeigth / 4)

        ' Centres the form horizontally and puts its top an eighth of the way down. On a 1920×1080
        ' screen this is (1920 - 1070) / 2 = 425 and 1080 / 8 = 135.
        Me.Location = New Point((OtherWidth - 1070) / 2, OtherHeigth / 8)

        ' Close does not stop Load, so it exits here.
        If ÖgretimYılı = "" Then
            MsgBox("Öğretim yılı girilmemiş. Genel bilgi girişinden öğretim yılını ve diğer bilgileri doldurun.", vbCritical, "UYARI")
            Me.Close()
            Exit Sub
        End If

        ' Save and delete stay off until the name box has text (see TXTolayadi_TextChanged).
        BtnKaydet.Enabled = False
        BtnSil.Enabled = False

        Call Göster()

    End Sub

    ''' <summary>
    ''' Builds a command whose "?" placeholders are bound in order, so the values must be passed in
    ''' the same order as the markers in the SQL. For example, "olaykodu=? and ögretimyılı=?" needs
    ''' the code first and the year second. Each value becomes an input adVarWChar parameter.
    ''' </summary>
    Private Function KomutHazırla(ByVal sorgu As String, ByVal ParamArray degerler() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = sorgu
        For Each deger As String In degerler
            ' Concatenating with "" turns Nothing into an empty string before the length is read.
            Dim metin As String = deger & ""
            ' The declared size is the text length, but never less than 1, so an empty value still
            ' gets a positive size.
            cmd.Parameters.Append(cmd.CreateParameter("", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Math.Max(1, metin.Length), metin))
        Next
        Return cmd
    End Function

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub BtnYeniOlay_Click(sender As Object, e As EventArgs) Handles BtnYeniOlay.Click
        Call YeniOlay()
    End Sub

    ''' <summary>
    ''' Clears the form and proposes the lowest free code, starting from the grid's row count plus
    ''' one. The code box is disabled, so the user cannot type a code.
    ''' </summary>
    Sub YeniOlay()
        Call TXTtemizle()
        TXTolaykodu.Enabled = False

        Dim YeniOlayKodu As String
        ' Assigning the Integer to a String gives plain digits such as "4", which the steps below
        ' pad to three characters.
        YeniOlayKodu = GridOlaylar.Rows.Count + 1
b1:
        ' Pads to three digits: "4" becomes "004" and "12" becomes "012"; values of three or more
        ' digits are left unchanged.
        If Len(YeniOlayKodu) = 1 Then
            YeniOlayKodu = "00" + YeniOlayKodu
        End If

        If Len(YeniOlayKodu) = 2 Then
            YeniOlayKodu = "0" + YeniOlayKodu
        End If

        With GridOlaylar
            For i = 0 To .Rows.Count - 1
                If .Rows(i).Cells(2).Value = "OLAY" + YeniOlayKodu Then
                    ' "004" + 1 is evaluated numerically as 5, which is stored back as "5", so the
                    ' jump to b1 pads it again to "005" and rescans the whole grid. The loop ends
                    ' only when no row already has the candidate code.
                    YeniOlayKodu = YeniOlayKodu + 1
                    GoTo b1
                End If
            Next
        End With

        GroupBox6.Enabled = True
        TXTolaykodu.Text = "OLAY" + YeniOlayKodu
        TXTolayadi.Select()

    End Sub

    Sub TXTtemizle()
        TXTolaykodu.Text = ""
        TXTolayadi.Text = ""
        TXTolaytarihi.Text = ""
        Txtolaysaati.Text = ""
        TXTolayyeri.Text = ""
        TXTolayözeti.Text = ""
        TXtdilekceveren.Text = ""
        TXTdilekcetarihi.Text = ""
    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        Göster()
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        Call Göster()
    End Sub

    ''' <summary>
    ''' Reloads the event grid for the chosen mode, then selects the first row and loads its details
    ''' and students. If the grid is empty, the form keeps whatever YeniOlay last left in it.
    ''' </summary>
    Sub Göster()
        If RadioButton1.Checked = True Then
            Call OlayGösterÖgretimYılı()
            ' Renumbering is only offered when all years are listed; the year-only view keeps it
            ' disabled.
            BtnDüzenle.Enabled = False
        ElseIf RadioButton2.Checked = True Then
            Call OlayGösterTümü()
            BtnDüzenle.Enabled = True
        End If

        With GridOlaylar
            If .Rows.Count > 0 Then
                .CurrentCell = .Rows(0).Cells(1)
                .Rows(0).Selected = True
                ' Runs before the reads below so the form is cleared and the code box disabled.
                ' OlaySeç then overwrites the boxes with the selected event.
                YeniOlay()
                OlayÖgretimYılı = .Rows(.CurrentCell.RowIndex).Cells(1).Value
                OlayKodu = .Rows(.CurrentCell.RowIndex).Cells(2).Value
                OlayAdı = .Rows(.CurrentCell.RowIndex).Cells(3).Value
                Call OlaySeç(OlayÖgretimYılı, OlayKodu)
                ' Called only after the grid query has closed rs, because OlayÖgrenciyükle reuses
                ' rs.
                Call OlayÖgrenciyükle(OlayÖgretimYılı, OlayKodu)
            End If
        End With

    End Sub

    ''' <summary>
    ''' Lists only events of the working year ÖgretimYılı and adds each event's student count in
    ''' column 4.
    ''' </summary>
    Sub OlayGösterÖgretimYılı()

        With GridOlaylar
            .Rows.Clear()

            rs = New ADODB.Recordset
            Dim komut As String
            komut = "Select * from olaylar where ögretimyılı=?"
            rs.Open(KomutHazırla(komut, ÖgretimYılı), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            Dim i As Integer
            If rs.EOF And rs.BOF Then
            Else
                i = 1
                rs.MoveFirst()
                Do While Not rs.EOF
                    ' The new row's index is always the current count, so row i - 1 is the row
                    ' just added. The first cell receives a provisional number that is rewritten
                    ' after sorting.
                    i = .Rows.Count + 1
                    Dim x(0) As String
                    x(0) = i.ToString
                    .Rows.Add(x)
                    .Rows(i - 1).Cells(1).Value = rs.Fields("ögretimyılı").Value & ""
                    .Rows(i - 1).Cells(2).Value = rs.Fields("olaykodu").Value & ""
                    .Rows(i - 1).Cells(3).Value = rs.Fields("olayadı").Value & ""
                    ' OlayÖgrenciSay opens rs1, so it can run while this loop is still moving
                    ' through rs.
                    .Rows(i - 1).Cells(4).Value = OlayÖgrenciSay(rs.Fields("ögretimyılı").Value & "", rs.Fields("olaykodu").Value & "")
                    rs.MoveNext()
                Loop
            End If

            rs.Close()
            rs = Nothing

            ' Sorts by the code text. Three-digit padding keeps the text order equal to numeric
            ' order, so "OLAY009" comes before "OLAY010".
            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)

            ' Renumbers the first column 1..n in the sorted order.
            For i = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next

        End With
    End Sub

    ''' <summary>
    ''' Returns how many student rows share the given code and year.
    ''' </summary>
    Function OlayÖgrenciSay(xÖgretimyılı As String, xOlayKodu As String) As Integer
        Dim SayıToplam As Integer = 0
        Dim rsSayı As Integer = 0

        Dim kms As String
        kms = "SELECT COUNT(*) FROM OlayÖgrenciler where olaykodu=? and ögretimyılı=?"

        rs1 = New ADODB.Recordset
        rs1.Open(KomutHazırla(kms, xOlayKodu, xÖgretimyılı), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' COUNT(*) always returns exactly one row, so the field is read without an EOF check; with
        ' no matches it is 0.
        rsSayı += rs1.Fields(0).Value
        rs1.Close()
        rs1 = Nothing

        SayıToplam = rsSayı

        Return SayıToplam
    End Function

    ''' <summary>
    ''' Lists events from every year without counts and sends a fixed SQL string straight to conn,
    ''' because there is nothing to bind.
    ''' </summary>
    Sub OlayGösterTümü()

        With GridOlaylar
            .Rows.Clear()

            rs = New ADODB.Recordset
            Dim komut As String
            komut = "Select * from olaylar"

            rs.Open(komut, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            Dim i As Integer
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()

                i = 1
                Do While Not rs.EOF
                    i = .Rows.Count + 1
                    Dim x(0) As String
                    x(0) = i.ToString
                    .Rows.Add(x)
                    .Rows(i - 1).Cells(1).Value = rs.Fields("ögretimyılı").Value & ""
                    .Rows(i - 1).Cells(2).Value = rs.Fields("olaykodu").Value & ""
                    .Rows(i - 1).Cells(3).Value = rs.Fields("olayadı").Value & ""
                    rs.MoveNext()
                Loop

            End If

            rs.Close()
            rs = Nothing
            .Sort(.Columns(2), System.ComponentModel.ListSortDirection.Ascending)

            For i = 0 To .Rows.Count - 1
                .Rows(i).Cells(0).Value = i + 1
            Next

        End With

    End Sub

    Private Sub BtnDüzenle_Click(sender As Object, e As EventArgs) Handles BtnDüzenle.Click

        Dim donenDeger2
        ' Warns that every event will be moved to the working year and given a new code; Göster
        ' afterwards reloads the grid to show the result.
        donenDeger2 = MsgBox("Öğretim yılı " & ÖgretimYılı & " olarak kaydedilecek, Olay kodları ise alfabetik olarak verilecek. Devam edelim mi?", vbQuestion + vbYesNo, "UYARI")

        If donenDeger2 = vbYes Then
            Call OlayDüzenle()
            Call Göster()
        Else
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Renumbers events in the current grid order, sorted by code, giving the first grid row the
    ''' code OLAY001. Every olaylar row with the same name, in any year, is moved to the current
    ''' ÖgretimYılı and gets the new code. ÖgrenciOlayDüzenle then updates student rows by name and
    ''' current year, using OlayAdı and SSOlayKodu, so both must be set before it is called.
    ''' </summary>
    Sub OlayDüzenle()

        With GridOlaylar

            ' Row j receives code number j + 1. For example, j = 11 gives "12", which is padded to
            ' "012", so the code is OLAY012.
            For j = 0 To .Rows.Count - 1
                Dim JJ As String
                JJ = Convert.ToString(j + 1)

                If Len(JJ) = 1 Then
                    JJ = "00" + JJ
                End If

                If Len(JJ) = 2 Then
                    JJ = "0" + JJ
                End If

                SSOlayKodu = "OLAY" + JJ

                ' Must be set before ÖgrenciOlayDüzenle is called, because that method matches
                ' student rows by this name.
                OlayAdı = .Rows(j).Cells(3).Value

                'Ana
                rs = New ADODB.Recordset
                Dim komut As String
                komut = "Select * from olaylar where olayadı=?"
                ' Matches by name across all years, so every event sharing this name gets the same
                ' year and code.
                rs.Open(KomutHazırla(komut, OlayAdı), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

                If rs.EOF And rs.BOF Then
                Else
                    rs.MoveFirst()
                    Do While Not rs.EOF
                        rs.Fields("ögretimyılı").Value() = ÖgretimYılı
                        rs.Fields("olaykodu").Value() = SSOlayKodu
                        rs.Update()
                        ' Runs once for each matching event row. If several events share the name,
                        ' the same student rows are rewritten again with the same values.
                        Call ÖgrenciOlayDüzenle()
                        rs.MoveNext()
                    Loop
                End If

                rs.Close()
                rs = Nothing
            Next
        End With
    End Sub

    ''' <summary>
    ''' Uses rs1 because OlayDüzenle is still moving through rs. Only student rows already in the
    ''' working year with the matching name are updated.
    ''' </summary>
    Sub ÖgrenciOlayDüzenle()
        'Yan
        rs1 = New ADODB.Recordset
        Dim komut As String
        komut = "Select * from OlayÖgrenciler where olayadı=? and ögretimyılı=?"
        rs1.Open(KomutHazırla(komut, OlayAdı, ÖgretimYılı), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If rs1.EOF And rs1.BOF Then
        Else
            rs1.MoveFirst()
            Do While Not rs1.EOF
                rs1.Fields("ögretimyılı").Value() = ÖgretimYılı
                rs1.Fields("olaykodu").Value() = SSOlayKodu
                rs1.Update()
                rs1.MoveNext()
            Loop
        End If

        rs1.Close()
        rs1 = Nothing
    End Sub

    Private Sub GridOlaylar_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridOlaylar.CellContentClick

    End Sub

    ''' <summary>
    ''' Clears the form first, then loads the clicked row's event and students. If there is no
    ''' current cell, the form is left cleared with a proposed new code.
    ''' </summary>
    Private Sub GridOlaylar_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridOlaylar.CellClick
        YeniOlay()

        With GridOlaylar
            If .CurrentCell Is Nothing Then Exit Sub
            OlayÖgretimYılı = .Rows(.CurrentCell.RowIndex).Cells(1).Value
            OlayKodu = .Rows(.CurrentCell.RowIndex).Cells(2).Value
            OlayAdı = .Rows(.CurrentCell.RowIndex).Cells(3).Value
            Call OlaySeç(OlayÖgretimYılı, OlayKodu)
        End With

        Call OlayÖgrenciyükle(OlayÖgretimYılı, OlayKodu)

    End Sub

    ''' <summary>
    ''' Refills GridÖgrenciler with the students of one event, matched by code and year.
    ''' </summary>
    Sub OlayÖgrenciyükle(xÖgretimYılı As String, xOlayKodu As String)

        With GridÖgrenciler
            ' Without defined columns, adding rows to a DataGridView fails, so the method does
            ' nothing in that case.
            If .ColumnCount <= 0 Then Exit Sub
            .Rows.Clear()

            Dim komut As String
            komut = "Select * from OlayÖgrenciler where olaykodu=? and ögretimyılı=?"
            rs = New ADODB.Recordset
            rs.Open(KomutHazırla(komut, xOlayKodu, xÖgretimYılı), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()

                Dim j As Integer = 1
                Do While Not rs.EOF
                    j = .Rows.Count + 1
                    Dim x(0) As String
                    x(0) = j.ToString
                    .Rows.Add(x)
                    .Rows(j - 1).Cells(1).Value = rs.Fields("adsoyad").Value & ""
                    .Rows(j - 1).Cells(2).Value = rs.Fields("sınıf").Value & ""
                    .Rows(j - 1).Cells(3).Value = rs.Fields("okulno").Value & ""
                    .Rows(j - 1).Cells(4).Value = rs.Fields("durumu").Value & ""
                    ' Puts the penalty and its day count on two lines in a single cell.
                    .Rows(j - 1).Cells(5).Value = rs.Fields("verilenceza").Value & vbCrLf & rs.Fields("cezagünsayısı").Value
                    ' Shows the decision date and number as "date / number".
                    .Rows(j - 1).Cells(6).Value = rs.Fields("karartarihi").Value & " / " & rs.Fields("kararno").Value
                    rs.MoveNext()
                Loop

            End If

            rs.Close()
            rs = Nothing

        End With

    End Sub

    ''' <summary>
    ''' Copies one event's stored fields into the text boxes. If nothing matches, the boxes keep
    ''' their earlier contents.
    ''' </summary>
    Sub OlaySeç(xÖgretimYılı As String, xOlayKodu As String)
        Dim komut As String
        komut = "Select * from olaylar where olaykodu=? and ögretimyılı=?"
        rs = New ADODB.Recordset
        rs.Open(KomutHazırla(komut, xOlayKodu, xÖgretimYılı), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If rs.EOF And rs.BOF Then
        Else
            TXTolaykodu.Text = rs.Fields("olaykodu").Value & ""
            TXTolayadi.Text = rs.Fields("olayadı").Value & ""
            TXTolaytarihi.Text = rs.Fields("tarih").Value & ""
            Txtolaysaati.Text = rs.Fields("saat").Value & ""
            TXTolayyeri.Text = rs.Fields("yer").Value & ""
            TXTolayözeti.Text = rs.Fields("özet").Value & ""
            TXtdilekceveren.Text = rs.Fields("kişi").Value & ""
            TXTdilekcetarihi.Text = rs.Fields("tarihsayı").Value & ""
            CBoxGizle.Checked = False
            ' The hide flag is stored as the text "ok"; any other value leaves the box unchecked.
            If rs.Fields("dvgizle").Value & "" = "ok" Then CBoxGizle.Checked = True
        End If

        rs.Close()
        rs = Nothing

    End Sub

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        Call OlayKaydet()
    End Sub

    ''' <summary>
    ''' Saves the form as an event row. When the code already exists in the selected row's year, the
    ''' user is asked to overwrite; on yes, the old row is deleted and a fresh row is inserted.
    ''' </summary>
    Sub OlayKaydet()
        Dim komut As String
        komut = "Select * from olaylar where ögretimyılı=?"
        rs = New ADODB.Recordset
        rs.Open(KomutHazırla(komut, OlayÖgretimYılı), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                If rs.Fields("olaykodu").Value = TXTolaykodu.Text Then
                    Dim donenDeger2
                    donenDeger2 = MsgBox(ÖgretimYılı & " öğretim yılında " & TXTolaykodu.Text & " kodlu olay daha önce kayıt edilmiş. Değiştirilsin mi?", vbYesNo + vbQuestion, "DEĞİŞTİRME İŞLEMİ")

                    If donenDeger2 = vbYes Then
                        OlayKodu = TXTolaykodu.Text
                        OlayAdı = TXTolayadi.Text
                        ' Renames the event's student rows before the event row is removed, so
                        ' they keep matching by name under the edited title.
                        Call ÖgrenciOlayDegistir()
                        Call OlaySil()
                    Else
                        ' On "no", the recordset is closed and nothing is written.
                        rs.Close()
                        rs = Nothing
                        Exit Sub
                    End If
                    ' Only the first matching code is handled.
                    Exit Do
                End If
                rs.MoveNext()
            Loop
        End If

        ' Both the new-event path and the overwrite path end here. The row is added through the
        ' same open recordset, using the working year ÖgretimYılı.
        rs.AddNew()
        rs.Fields("ögretimyılı").Value = ÖgretimYılı
        rs.Fields("olaykodu").Value = TXTolaykodu.Text & ""
        rs.Fields("olayadı").Value = TXTolayadi.Text & ""
        rs.Fields("tarih").Value = TXTolaytarihi.Text & ""
        rs.Fields("saat").Value = Txtolaysaati.Text & ""
        rs.Fields("yer").Value = TXTolayyeri.Text & ""
        rs.Fields("özet").Value = TXTolayözeti.Text & ""
        rs.Fields("kişi").Value = TXtdilekceveren.Text & ""
        rs.Fields("tarihsayı").Value = TXTdilekcetarihi.Text & ""
        rs.Fields("dvgizle").Value = ""
        ' Stores "ok" when the hide box is checked and an empty string otherwise, matching the
        ' check in OlaySeç.
        If CBoxGizle.Checked = True Then rs.Fields("dvgizle").Value = "ok"
        rs.Update()
        rs = Nothing
        ' Reloads the grid so the saved event appears in sorted position.
        Göster()

    End Sub

    ''' <summary>
    ''' Sets olayadı on every student row with the current code in the working year.
    ''' </summary>
    Sub ÖgrenciOlayDegistir()

        Dim komut As String
        komut = "Select * from OlayÖgrenciler where olaykodu=? and ögretimyılı=?"
        rs1 = New ADODB.Recordset
        rs1.Open(KomutHazırla(komut, OlayKodu, ÖgretimYılı), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If rs1.EOF And rs1.BOF Then
        Else
            ' Starts at the recordset's initial position, so the first matching row is included.
            Do While Not rs1.EOF
                rs1.Fields("olayadı").Value = OlayAdı
                rs1.Update()
                rs1.MoveNext()
            Loop

        End If

        rs1.Close()
        rs1 = Nothing

    End Sub

    Private Sub BtnSil_Click(sender As Object, e As EventArgs) Handles BtnSil.Click
        Dim donenDeger2
        donenDeger2 = MsgBox(TXTolaykodu.Text & " olayı ve olaydaki öğrenciler silinecek. Emin misiniz?", vbYesNo + vbQuestion, "SİLME İŞLEMİNİ ONAYLA")

        If donenDeger2 = vbYes Then
            ' Both deletes use the code from the form together with the working year ÖgretimYılı.
            OlayKodu = TXTolaykodu.Text
            Call OlaySil()
            Call OlayÖgrenciSil()
            MsgBox(OlayKodu & " olayı silindi.", vbInformation, "BİLGİ")
            ' Clears the form and proposes a code, then Göster reloads the list without the
            ' deleted event.
            Call YeniOlay()
            Call Göster()
        Else
            Exit Sub
        End If
    End Sub

    Sub OlaySil()
        Dim komut As String
        komut = "delete from olaylar where OlayKodu=? and ögretimyılı=?"
        rs1 = New ADODB.Recordset
        ' Opening a DELETE statement through the recordset runs it; no rows come back to read.
        rs1.Open(KomutHazırla(komut, OlayKodu, ÖgretimYılı), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
    End Sub

    Sub OlayÖgrenciSil()
        Dim komut As String
        komut = "delete from OlayÖgrenciler where OlayKodu=? and ögretimyılı=?"
        rs1 = New ADODB.Recordset
        rs1.Open(KomutHazırla(komut, OlayKodu, ÖgretimYılı), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
    End Sub

    Private Sub TXTolayadi_TextChanged(sender As Object, e As EventArgs) Handles TXTolayadi.TextChanged
        BtnSil.Enabled = False
        BtnKaydet.Enabled = False
        ' An empty name turns save and delete off; any text turns both on.
        If TXTolayadi.Text <> "" Then
            BtnSil.Enabled = True
            BtnKaydet.Enabled = True
        End If
    End Sub

    Private Sub TXTolayadi_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TXTolayadi.KeyPress
        ' Swaps the apostrophe and slash for an empty character, so neither is typed into the
        ' name.
        If e.KeyChar = "'" Then e.KeyChar = ""
        If e.KeyChar = "/" Then e.KeyChar = ""
    End Sub
    Private Sub BtnYazdır_Click(sender As Object, e As EventArgs) Handles BtnYazdır.Click

        ' Only when DemoBoolean is True does the report get built; otherwise the about form is
        ' shown and the click ends there.
        If DemoBoolean = False Then
            Dim Hakkinda As New Frm17Hakkinda
            Hakkinda.ShowDialog()
            Exit Sub
        End If

        Call Yazdir()

    End Sub
    ''' <summary>
    ''' Builds the events-and-students PDF: a header table, a column-header table, one table per
    ''' event that has students, and a signature block. The file is then opened with BelgeAç.
    ''' </summary>
    Sub Yazdir()
        Dim WRV_Exp As String = ""

        Me.Cursor = Cursors.WaitCursor
        Dim ek As Integer = 0
        Dim DosyaAdı As String = "olaylar-listesi"
        Dim kytfile As String

        ' Tries olaylar-listesi0.pdf first. If an existing copy cannot be released or deleted, it
        ' moves on to olaylar-listesi1.pdf and so on, until a name is free or has been cleared.
        Do
10:
            kytfile = System.Windows.Forms.Application.StartupPath &
                        "\" & DosyaAdı & ek & ".pdf"
            Try
                If File.Exists(kytfile) = True Then
                    ' Ends the process that AçıkBelge returns for the file, so that the delete
                    ' that follows can succeed.
                    Dim RDpdf As System.Diagnostics.Process = AçıkBelge(kytfile)
                    RDpdf.Kill()
                    File.Delete(kytfile)
                End If
            Catch ex As Exception
                ek += 1
                Continue Do
            End Try
            Exit Do
        Loop

        Dim sayfaust As Integer = 6
        ' Landscape A4 with 20-point margins on all sides.
        Dim doc As New Document(PageSize.A4.Rotate(), 20, 20, 20, 20)

        Dim writer As PdfWriter = PdfWriter.GetInstance(doc, New System.IO.FileStream(kytfile.ToString, System.IO.FileMode.Create))
        ' Tahoma is embedded with Identity-H encoding so that Turkish letters display in the PDF.
        Dim bfTurkish As BaseFont = BaseFont.CreateFont(FontKlasörü & "\tahoma.ttf",
                                            BaseFont.IDENTITY_H,
                                            BaseFont.EMBEDDED)
        Dim fntHeader As New Font(bfTurkish, 16, iTextSharp.text.Font.BOLD)
        Dim fntHeader22 As New Font(bfTurkish, 12, iTextSharp.text.Font.BOLD)
        Dim foont88Bold As New Font(bfTurkish, 8, iTextSharp.text.Font.BOLD)
        Dim foont77Bold As New Font(bfTurkish, 7, iTextSharp.text.Font.BOLD)
        Dim fntFont8 As New Font(bfTurkish, 8, iTextSharp.text.Font.NORMAL)
        Dim fntFont7 As New Font(bfTurkish, 7, iTextSharp.text.Font.NORMAL)
        Dim fntFont77BoldItalic As New Font(bfTurkish, 7, iTextSharp.text.Font.ITALIC)
        Dim fntFont66 As New Font(bfTurkish, 6, iTextSharp.text.Font.NORMAL)


        If Not doc.IsOpen Then
            doc.Open()
        End If
        'PDF başlangıcı

        Call KurumBilgiAl()

        Dim DatableBoşlukYükseklik As Integer = 15
        Dim txtBaşlık As String = ""

        'satır 1 - bir tablo açalım

        Dim Tbl1 As New PdfPTable(3)
        Tbl1.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        Tbl1.LockedWidth = True

        ' Width ratio 1:6:6. The five cells fill a 2×3 grid: label and school name in row 1, the
        ' title in column 3 spanning both rows, and label and year in row 2.
        Dim tb11 As Single() = {1, 6, 6}
        Tbl1.SetWidths(tb11)

        'Kolonları ekliyoruz
        txtBaşlık = "Okul Adı: "

        Dim PCell1 As New PdfPCell(New Phrase(txtBaşlık, fntFont7))
        PCell1.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        PCell1.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        PCell1.BorderWidth = 0.3
        PCell1.MinimumHeight = 22
        Tbl1.AddCell(PCell1)

        txtBaşlık = OkulAdı

        PCell1 = New PdfPCell(New Phrase(txtBaşlık, foont88Bold))
        PCell1.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        PCell1.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        PCell1.BorderWidth = 0.3
        PCell1.MinimumHeight = 22
        Tbl1.AddCell(PCell1)

        'Baslık satırı-------

        txtBaşlık = "OLAYLAR VE ÖĞRENCİLER LİSTESİ"

        PCell1 = New PdfPCell(New Phrase(txtBaşlık, fntHeader22))
        PCell1.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        PCell1.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        PCell1.BorderWidth = 0.3
        PCell1.MinimumHeight = 22
        PCell1.Rowspan = 2
        Tbl1.AddCell(PCell1)

        'baslık satiri----------bitti

        txtBaşlık = "Öğretim yılı: "

        PCell1 = New PdfPCell(New Phrase(txtBaşlık, fntFont7))
        PCell1.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        PCell1.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        PCell1.BorderWidth = 0.3
        PCell1.MinimumHeight = 22
        Tbl1.AddCell(PCell1)

        txtBaşlık = ÖgretimYılı

        PCell1 = New PdfPCell(New Phrase(txtBaşlık, foont88Bold))
        PCell1.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        PCell1.HorizontalAlignment = PdfPCell.ALIGN_LEFT
        PCell1.BorderWidth = 0.3
        PCell1.MinimumHeight = 22
        Tbl1.AddCell(PCell1)


        doc.Add(Tbl1)

        'Satır-2 (BAŞLIK SATIRI)
        'Headerlar oluşturuluyor----------------------1


        Dim Tbl2 As New PdfPTable(GridÖgrenciler.ColumnCount + 4)

        Tbl2.SpacingAfter = 2
        Tbl2.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
        Tbl2.SpacingBefore = 2
        Tbl2.LockedWidth = True


        ' One width per table column. Indexes 0–5 are 1, 2, 2, 6, 1, 4; indexes 6–7 are 2; index 9
        ' is 6; all others are 4. With seven student columns this gives 1,2,2,6,1,4,2,2,4,6,4.
        Dim t2(GridÖgrenciler.ColumnCount + 3) As Integer


        For i = 0 To GridÖgrenciler.ColumnCount + 3
            If i = 0 Then
                t2(i) = 1
            ElseIf i = 1 Then
                t2(i) = 2
            ElseIf i = 2 Then
                t2(i) = 2
            ElseIf i = 3 Then
                t2(i) = 6
            ElseIf i = 4 Then
                t2(i) = 1
            ElseIf i = 5 Then
                t2(i) = 4
            ElseIf i = 6 Or i = 7 Then
                t2(i) = 2
            ElseIf i = 9 Then
                t2(i) = 6
            Else
                t2(i) = 4
            End If
        Next

        Tbl2.SetWidths(t2)

        WRV_Exp = "SIRA"

        Dim GridCell As New PdfPCell(New Phrase(WRV_Exp, foont77Bold))

        GridCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        GridCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        GridCell.BorderWidth = 0.3
        GridCell.MinimumHeight = DatableBoşlukYükseklik
        Tbl2.AddCell(GridCell)

        WRV_Exp = "ÖĞRETİM YILI"

        GridCell = New PdfPCell(New Phrase(WRV_Exp, foont77Bold))

        GridCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        GridCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        GridCell.BorderWidth = 0.3
        GridCell.MinimumHeight = DatableBoşlukYükseklik
        Tbl2.AddCell(GridCell)

        WRV_Exp = "OLAY KODU / ADI"

        GridCell = New PdfPCell(New Phrase(WRV_Exp, foont77Bold))

        GridCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        GridCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        GridCell.BorderWidth = 0.3
        GridCell.MinimumHeight = DatableBoşlukYükseklik
        Tbl2.AddCell(GridCell)

        WRV_Exp = "OLAY AÇIKLAMASI"

        GridCell = New PdfPCell(New Phrase(WRV_Exp, foont77Bold))

        GridCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
        GridCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
        GridCell.BorderWidth = 0.3
        GridCell.MinimumHeight = DatableBoşlukYükseklik
        Tbl2.AddCell(GridCell)

        With GridÖgrenciler
            For j = 0 To .ColumnCount - 1
                WRV_Exp = .Columns(j).HeaderText

                GridCell = New PdfPCell(New Phrase(WRV_Exp, foont77Bold))

                GridCell.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                GridCell.HorizontalAlignment = PdfPCell.ALIGN_CENTER
                GridCell.BorderWidth = 0.3
                GridCell.MinimumHeight = DatableBoşlukYükseklik
                Tbl2.AddCell(GridCell)

            Next
        End With

        ' This table carries only the headings. Each event table below reuses t2, so its columns
        ' line up under them.
        doc.Add(Tbl2)

        ' For each event row, the selection is moved and the text boxes and student grid are
        ' loaded, so the values printed come from the form as it is at that moment.
        With GridOlaylar
            For i = 0 To .Rows.Count - 1
                Dim Tbl4 As PdfPTable
                ' These locals hide the class fields of the same names, so printing leaves the
                ' stored selection unchanged.
                Dim OlayÖgretimYılı As String
                Dim OlayKodu As String
                Dim OlayAdı As String
                OlayÖgretimYılı = .Rows(i).Cells(1).Value
                OlayKodu = .Rows(i).Cells(2).Value
                OlayAdı = .Rows(i).Cells(3).Value

                .CurrentCell = .Rows(i).Cells(1)

                Call OlaySeç(OlayÖgretimYılı, OlayKodu)
                Call OlayÖgrenciyükle(OlayÖgretimYılı, OlayKodu)

                ' Events without students produce no table. The sequence number still comes from
                ' the grid position, so the printed numbers can have gaps.
                If GridÖgrenciler.Rows.Count <= 0 Then
                Else
                    Dim xü As Integer = GridÖgrenciler.Rows.Count

                    Tbl4 = New PdfPTable(Tbl2.NumberOfColumns)
                    Tbl4.TotalWidth = doc.PageSize.Width - doc.LeftMargin - doc.RightMargin
                    Tbl4.SpacingAfter = 2
                    Tbl4.LockedWidth = True
                    Tbl4.SetWidths(t2)


                    WRV_Exp = (i + 1).ToString

                    Dim GridCell4 As New PdfPCell(New Phrase(WRV_Exp, fntFont66))
                    GridCell4.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    GridCell4.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    GridCell4.BorderWidth = 0.3
                    GridCell4.MinimumHeight = DatableBoşlukYükseklik
                    ' Each of the four event cells spans as many rows as there are students. With
                    ' three students they sit beside three student rows, and each student row then
                    ' fills the remaining columns.
                    GridCell4.Rowspan = xü
                    Tbl4.AddCell(GridCell4)

                    WRV_Exp = OlayÖgretimYılı

                    GridCell4 = New PdfPCell(New Phrase(WRV_Exp, fntFont66))
                    GridCell4.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    GridCell4.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    GridCell4.BorderWidth = 0.3
                    GridCell4.MinimumHeight = DatableBoşlukYükseklik
                    GridCell4.Rowspan = xü
                    Tbl4.AddCell(GridCell4)

                    WRV_Exp = OlayKodu + " - " + OlayAdı

                    GridCell4 = New PdfPCell(New Phrase(WRV_Exp, fntFont66))
                    GridCell4.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    GridCell4.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    GridCell4.BorderWidth = 0.3
                    GridCell4.MinimumHeight = DatableBoşlukYükseklik
                    GridCell4.Rowspan = xü
                    Tbl4.AddCell(GridCell4)

                    ' Reads the text boxes that OlaySeç has just filled for this event.
                    WRV_Exp = TXTolaytarihi.Text + " - " + Txtolaysaati.Text + chr(13) + chr(10) + TXTolayyeri.Text + " " + TXTolayözeti.Text

                    GridCell4 = New PdfPCell(New Phrase(WRV_Exp, fntFont66))
                    GridCell4.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                    GridCell4.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                    GridCell4.BorderWidth = 0.3
                    GridCell4.MinimumHeight = DatableBoşlukYükseklik
                    GridCell4.Rowspan = xü
                    Tbl4.AddCell(GridCell4)


                    For j = 0 To GridÖgrenciler.Rows.Count - 1

                        For c = 0 To GridÖgrenciler.ColumnCount - 1
                            ' Copies every student-grid cell, including its leading row number, in
                            ' column order.
                            WRV_Exp = GridÖgrenciler.Rows(j).Cells(c).Value
                            GridCell4 = New PdfPCell(New Phrase(WRV_Exp, fntFont66))
                            GridCell4.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
                            GridCell4.HorizontalAlignment = PdfPCell.ALIGN_LEFT
                            GridCell4.BorderWidth = 0.3
                            GridCell4.MinimumHeight = DatableBoşlukYükseklik
                            Tbl4.AddCell(GridCell4)
                        Next

                    Next

                    doc.Add(Tbl4)
                End If

50:
            Next

            'İMZALAR YAZILIYOR

            Dim tblİmza As New PdfPTable(5)
            tblİmza.SpacingAfter = 2
            ' A further 50 points is taken off each side, so the signature row is narrower than
            ' the tables above it.
            tblİmza.TotalWidth = doc.PageSize.Width - doc.LeftMargin - 50 - doc.RightMargin - 50
            tblİmza.SpacingBefore = 22
            tblİmza.LockedWidth = True

            Dim colNum(4) As Single
            colNum(0) = 1.0
            colNum(1) = 1.0
            colNum(2) = 1.0
            colNum(3) = 1.0
            colNum(4) = 1.0
            tblİmza.SetWidths(colNum)

            Dim imza1 As New PdfPCell(New Phrase(KurulBaşkanı + chr(13) + chr(10) + KurulAdı + " Kurulu Başkanı", fntFont7))
            imza1.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            imza1.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            imza1.BorderWidth = 0
            tblİmza.AddCell(imza1)

            Dim imza2 As New PdfPCell(New Phrase(Üye1 + chr(13) + chr(10) + "Üye", fntFont7))
            imza2.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            imza2.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            imza2.BorderWidth = 0
            tblİmza.AddCell(imza2)

            Dim imza3 As New PdfPCell(New Phrase(Üye2 + chr(13) + chr(10) + "Üye", fntFont7))
            imza3.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            imza3.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            imza3.BorderWidth = 0
            tblİmza.AddCell(imza3)

            Dim imza4 As New PdfPCell(New Phrase(Üye3 + chr(13) + chr(10) + "Üye", fntFont7))
            imza4.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            imza4.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            imza4.BorderWidth = 0
            tblİmza.AddCell(imza4)

            Dim imza5 As New PdfPCell(New Phrase(Üye4 + chr(13) + chr(10) + "Üye", fntFont7))
            imza5.VerticalAlignment = PdfPCell.ALIGN_MIDDLE
            imza5.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            imza5.BorderWidth = 0
            tblİmza.AddCell(imza5)


            ' Spans all five columns under the board signatures and is bottom-aligned in a cell at
            ' least 44 points high, leaving space above the principal's name.
            Dim imza6 As New PdfPCell(New Phrase("....../....../20......" + chr(13) + chr(10) + chr(13) + chr(10) + Müdüradı + chr(13) + chr(10) + "Okul Müdürü", fntFont7))
            imza6.VerticalAlignment = PdfPCell.ALIGN_BOTTOM
            imza6.HorizontalAlignment = PdfPCell.ALIGN_CENTER
            imza6.BorderWidth = 0
            imza6.Colspan = 5
            imza6.MinimumHeight = 44
            tblİmza.AddCell(imza6)


            doc.Add(tblİmza)

        End With

        ' The document must be closed before the file is read again below or opened for viewing.
        doc.Close()

        ' When DemoBoolean is False, the finished PDF is copied into DİSİPLİNdemorapor.pdf with
        ' img.jpg placed under every page's content, and that copy is opened in place of the
        ' original.
        If DemoBoolean = False Then
            'img path.
            Dim reader As PdfReader = Nothing
            Dim stamper As PdfStamper = Nothing
            Dim st As iTextSharp.text.Image = Nothing
            Dim cb1 As PdfContentByte = Nothing
            Dim Rect1 As Rectangle = Nothing
            Dim dX As Single
            Dim dY As Single
            Dim PageCount1 As Integer = Nothing

            Dim imagePath As String = Application.StartupPath + "\img.jpg"
            Dim kytFileDemo As String = (Application.StartupPath + "\DİSİPLİNdemorapor.pdf")
            'create reader instance.
            reader = New PdfReader(kytfile)

            'create stamper instance.
            Rect1 = reader.GetPageSizeWithRotation(1)

            stamper = New PdfStamper(reader, New System.IO.FileStream(kytFileDemo, System.IO.FileMode.Create))

            If File.Exists(imagePath) = False Then
                MsgBox("Programı DEMO olarak çalıştırdığınız için raporlar bölümünü kullanamazsınız.", vbCritical, "UYARI")
                If File.Exists(kytfile) = True Then
                    File.Delete(kytfile)
                End If
            Else
                'create image instance.
                st = iTextSharp.text.Image.GetInstance(imagePath)

                ' An image larger than the page is scaled to fit and then centred. On an 842×595
                ' landscape page, a 400×300 image stays full size with dX = 221 and dY = 147.5.
                If st.Width > Rect1.Width OrElse st.Height > Rect1.Height Then
                    st.ScaleToFit(Rect1.Width, Rect1.Height)
                    dX = (Rect1.Width - st.ScaledWidth) / 2
                    dY = (Rect1.Height - st.ScaledHeight) / 2
                Else
                    dX = (Rect1.Width - st.Width) / 2
                    dY = (Rect1.Height - st.Height) / 2
                End If

                st.SetAbsolutePosition(dX, dY)

                'Burada sayfa sayısını den dolaşıp her sayfaya resim koyacağız
                PageCount1 = reader.NumberOfPages
                For sayfa1 = 1 To PageCount1
                    ' Under-content puts the image beneath the existing text, so the tables stay
                    ' readable on top of it.
                    cb1 = stamper.GetUnderContent(sayfa1)
                    cb1.AddImage(st)
                Next

                stamper.Close()
                reader.Close()

                ' The unstamped file is removed once the stamped copy has been written.
                If File.Exists(kytfile) = True Then
                    File.Delete(kytfile)
                End If
                BelgeAç(kytFileDemo)
            End If
        Else
            BelgeAç(kytfile)
        End If

100:
        ' Restores the normal cursor that was swapped for the wait cursor at the start of Yazdir.
        Me.Cursor = Cursors.Default

    End Sub

End Class
