' Lists the student incident records for one school year in a grid, optionally only those whose
' behaviour score is below 100, and saves a return date and return status onto the rows the user
' ticks. Load fills the year and status lists, then Göster reloads the grid through one of two
' nearly identical readers, and each reader builds its query through KomutOluştur. Column 1 of the
' grid holds the tick box, and SeçimKontrol enables the save button whenever at least one row is
' ticked. CBOXgöster keeps the select-all box drawn over that column's header. The class fields
' carry the selected year and the current row's key values between these methods.
Imports ADODB

Public Class Frm09DavranisPuaniGirisi
    ''' <summary>
    ''' iögretimYılı is set from the combo by Göster, and BtnKaydet_Click overwrites it with each
    ''' saved row's year.
    ''' </summary>
    Dim iögretimYılı, iTarih, iDurum As String
    Dim iÖgrenciKararNo, iÖgrenciKararTarihi As String
    Dim iÖgrenciAd, iÖgrenciSınıf, iÖgrenciNo As String
    Private Sub Frm09DavranisPuaniGirisi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon

        KurumBilgiAl() :                            '#Kurum Bilgilerin okunması 
        CboxÖgretimYılı.Items.Clear()
        ' Builds the years "2016-2017" through "2049-2050", which is 34 entries.
        For ilk = 2017 To 2050
            CboxÖgretimYılı.Items.Add(CStr(ilk - 1) & "-" & CStr(ilk))
        Next
        ' Setting the index raises SelectedIndexChanged, so Göster already runs here. If no entry
        ' matches ÖgretimYılı below, the first year stays selected.
        CboxÖgretimYılı.SelectedIndex = 0
        For ilk = 0 To CboxÖgretimYılı.Items.Count - 1
            If CboxÖgretimYılı.Items(ilk) = ÖgretimYılı Then CboxÖgretimYılı.SelectedIndex = ilk : Exit For
        Next
        DTiadeTarih.Value = Now.Date
        CBoxiadeDurumu.Items.Clear()
        CBoxiadeDurumu.Items.Add("İADE EDİLDİ")
        CBoxiadeDurumu.Items.Add("İADE EDİLMEDİ")
        CBoxiadeDurumu.SelectedIndex = 0

        Göster()
        CBOXgöster()
        SeçimKontrol()
    End Sub
    ''' <summary>
    ''' Appends one positional input parameter per value, in the order given, so the values must
    ''' follow the order of the ? marks in sSQL. The &amp; "" turns Nothing into an empty string.
    ''' The size is the length plus one, so "2023-2024" gets a size of 10 and an empty value gets 1.
    ''' </summary>
    Function KomutOluştur(sSQL As String, ParamArray değerler() As String) As Command
        Dim cmd As New Command
        cmd.ActiveConnection = conn
        cmd.CommandText = sSQL
        For Each değer In değerler
            cmd.Parameters.Append(cmd.CreateParameter(, DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, Len(değer & "") + 1, değer & ""))
        Next
        Return cmd
    End Function
    ''' <summary>
    ''' Does nothing on an empty grid, so the select-all box keeps its last position until rows
    ''' exist.
    ''' </summary>
    Sub CBOXgöster()
        With Me.GridÖgrenciler
            If .Rows.Count > 0 Then
                Dim dPoint As Point : dPoint = New Point
                Dim dSize As Size : dSize = New Size
                ' The rectangle is relative to the grid, so the grid's own location is added to
                ' place the box in the form's coordinates. The +2 on Y and the -4 on the height
                ' inset the box 2 pixels from the top and bottom of the header.
                dPoint = .GetColumnDisplayRectangle(1, False).Location
                dPoint.X() += .Location.X()
                dPoint.Y() += .Location.Y() + 2
                dSize.Height = .Columns.Item(1).HeaderCell.Size.Height - 4
                ' The column's width: under Mono HeaderCell.Size is 100 wide whatever the column.
                dSize.Width = .Columns.Item(1).Width
                CBoxTümü.Location() = dPoint
                CBoxTümü.Size() = dSize
            End If
        End With
    End Sub
    Sub Göster()
        ' Skips loading when the year list is empty, because there would be no year to query.
        If CboxÖgretimYılı.Items.Count <= 0 Then Exit Sub

        iögretimYılı = CboxÖgretimYılı.Text

        If OPTGöster0.Checked = True Then
            GösterDavranışPuanıindirilenler()
        Else
            ÖgrencigösterTümü()
        End If

    End Sub
    ''' <summary>
    ''' Reads every record of the selected year but adds only those with a score below 100. For
    ''' example, "85" is shown and "100" is not. An empty score gives Val 0, so that row is shown.
    ''' </summary>
    Sub GösterDavranışPuanıindirilenler()
        Dim sSQL As String
        sSQL = "Select * from olayÖgrenciler where ögretimyılı=?"
        rs = New ADODB.Recordset
        rs.Open(KomutOluştur(sSQL, iögretimYılı), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        GridÖgrenciler.Rows.Clear()
        If rs.EOF And rs.BOF Then
        Else
            Dim sira As Integer
            Dim dp As Integer
            Dim bSatır As Long
            With GridÖgrenciler
                While Not rs.EOF
                    dp = Val(rs.Fields("davranışpuanı").Value & "")
                    If dp < 100 Then
                        bSatır = .Rows.Count + 1
                        ' The new row's number is Rows.Count + 1, so bSatır - 1 is the index of
                        ' the row just added.
                        .Rows.Add(New String() {bSatır.ToString()})
                        .Rows(bSatır - 1).Cells(1).Value = False                               'SEÇ
                        .Rows(bSatır - 1).Cells(2).Value = iögretimYılı                               'ÖĞRETİM YILI
                        ' The cell holds the number so that sorting is numeric, placing 9 before
                        ' 10. The Tag keeps the original text, which the save uses to find the
                        ' record.
                        .Rows(bSatır - 1).Cells(3).Value = Val(rs.Fields("kararno").Value & "") 'KARAR NO
                        .Rows(bSatır - 1).Cells(3).Tag = rs.Fields("kararno").Value & ""
                        .Rows(bSatır - 1).Cells(4).Value = rs.Fields("karartarihi").Value & ""                    'KARAR TARİHİ
                        .Rows(bSatır - 1).Cells(5).Value = rs.Fields("adsoyad").Value & ""                    'Ad Soyad
                        .Rows(bSatır - 1).Cells(6).Value = rs.Fields("sınıf").Value & ""                    'Sınıf
                        .Rows(bSatır - 1).Cells(7).Value = rs.Fields("okulno").Value & ""                    'OKUL No
                        .Rows(bSatır - 1).Cells(8).Value = rs.Fields("davranışpuanı").Value & ""                    'Davranış puanı 
                        .Rows(bSatır - 1).Cells(9).Value = rs.Fields("iadetarih").Value & ""                    'İADE tarih
                        .Rows(bSatır - 1).Cells(10).Value = rs.Fields("iadedurumu").Value & ""                    'İADE edildi/edilmedi
                        ' Rows with any other status text keep the default colour.
                        If .Rows(bSatır - 1).Cells(10).Value = "İADE EDİLDİ" Then .Rows.Item(bSatır - 1).DefaultCellStyle.BackColor = Color.GreenYellow
                        If .Rows(bSatır - 1).Cells(10).Value = "İADE EDİLMEDİ" Then .Rows.Item(bSatır - 1).DefaultCellStyle.BackColor = Color.IndianRed

                    End If
                    rs.MoveNext()
                End While
                ' Sorting reorders the rows, so column 0 is renumbered afterwards to run 1, 2, 3
                ' down the grid.
                GridÖgrenciler.Sort(GridÖgrenciler.Columns(3), System.ComponentModel.ListSortDirection.Ascending)
                For S = 0 To .Rows.Count - 1 : .Rows(S).Cells(0).Value = S + 1 : Next S
            End With
        End If
        rs.Close()
        rs = Nothing
    End Sub
    ''' <summary>
    ''' Same as GösterDavranışPuanıindirilenler but without the score filter, so every record of the
    ''' year is listed.
    ''' </summary>
    Sub ÖgrencigösterTümü()
        Dim sSQL As String
        sSQL = "Select * from olayÖgrenciler where ögretimyılı=?"
        rs = New ADODB.Recordset
        rs.Open(KomutOluştur(sSQL, iögretimYılı), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        GridÖgrenciler.Rows.Clear()
        If rs.EOF And rs.BOF Then
        Else
            Dim sira As Integer
            Dim bSatır As Long
            With GridÖgrenciler
                While Not rs.EOF
                    bSatır = .Rows.Count + 1
                    .Rows.Add(New String() {bSatır.ToString()})
                    .Rows(bSatır - 1).Cells(1).Value = False                               'SEÇ
                    .Rows(bSatır - 1).Cells(2).Value = iögretimYılı                               'ÖĞRETİM YILI
                    .Rows(bSatır - 1).Cells(3).Value = Val(rs.Fields("kararno").Value & "") 'KARAR NO
                    .Rows(bSatır - 1).Cells(3).Tag = rs.Fields("kararno").Value & ""
                    .Rows(bSatır - 1).Cells(4).Value = rs.Fields("karartarihi").Value & ""                    'KARAR TARİHİ
                    .Rows(bSatır - 1).Cells(5).Value = rs.Fields("adsoyad").Value & ""                    'Ad Soyad
                    .Rows(bSatır - 1).Cells(6).Value = rs.Fields("sınıf").Value & ""                    'Sınıf
                    .Rows(bSatır - 1).Cells(7).Value = rs.Fields("okulno").Value & ""                    'OKUL No
                    .Rows(bSatır - 1).Cells(8).Value = rs.Fields("davranışpuanı").Value & ""                    'Davranış puanı 
                    .Rows(bSatır - 1).Cells(9).Value = rs.Fields("iadetarih").Value & ""                    'İADE tarih
                    .Rows(bSatır - 1).Cells(10).Value = rs.Fields("iadedurumu").Value & ""                    'İADE edildi/edilmedi
                    If .Rows(bSatır - 1).Cells(10).Value = "İADE EDİLDİ" Then .Rows.Item(bSatır - 1).DefaultCellStyle.BackColor = Color.GreenYellow
                    If .Rows(bSatır - 1).Cells(10).Value = "İADE EDİLMEDİ" Then .Rows.Item(bSatır - 1).DefaultCellStyle.BackColor = Color.IndianRed
                    rs.MoveNext()
                End While
                GridÖgrenciler.Sort(GridÖgrenciler.Columns(3), System.ComponentModel.ListSortDirection.Ascending)
                For S = 0 To .Rows.Count - 1 : .Rows(S).Cells(0).Value = S + 1 : Next S
            End With
        End If
        rs.Close()
        rs = Nothing
    End Sub
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        ' ToShortDateString follows the current culture, so the stored text takes that format. The
        ' date and status are read once and applied to every ticked row.
        iTarih = DTiadeTarih.Value.Date.ToShortDateString : iDurum = CBoxiadeDurumu.Text
        With Me.GridÖgrenciler
            For satır = 0 To .Rows.Count - 1
                ' Each ticked row is handled on its own, so one skipped or unmatched row does not
                ' stop the others.
                If .Rows(satır).Cells(1).Value = True Then
                    iögretimYılı = .Rows(satır).Cells(2).Value
                    iÖgrenciKararNo = .Rows(satır).Cells(3).Tag & ""
                    iÖgrenciKararTarihi = .Rows(satır).Cells(4).Value
                    iÖgrenciAd = .Rows(satır).Cells(5).Value
                    iÖgrenciSınıf = .Rows(satır).Cells(6).Value
                    iÖgrenciNo = .Rows(satır).Cells(7).Value
                    Dim mesaj As String
                    ' A row is skipped only when both KARAR NO (0 when empty) and KARAR TARİHİ are empty.
                    If Val(iÖgrenciKararNo) = 0 And iÖgrenciKararTarihi = "" Then
                        mesaj = iÖgrenciAd & " adlı öğrenci için KARAR NO ve KARAR TARİHİ girilmemiş." & vbNewLine & "KAYIT EDİLMEYECEK."
                        MsgBox(mesaj, MsgBoxStyle.Critical, "UYARI)") : Continue For
                    End If
                    Dim sSQL As String
                    ' The record is found by matching all six shown values, with the raw Tag text
                    ' used as the decision number.
                    sSQL = "Select * from olayÖgrenciler where ögretimyılı=? and kararno=? and karartarihi=? and adsoyad=? and sınıf=? and okulno=?"
                    rs = New Recordset
                    rs.Open(KomutOluştur(sSQL, iögretimYılı, iÖgrenciKararNo, iÖgrenciKararTarihi, iÖgrenciAd, iÖgrenciSınıf, iÖgrenciNo), , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    If rs.EOF And rs.BOF Then
                        MsgBox(iÖgrenciAd & " adlı öğrenci için kayıt bulunamadı." & vbNewLine & "KAYIT EDİLMEYECEK.", MsgBoxStyle.Critical, "UYARI")
                    Else
                        ' Only the current record of the recordset is updated, which is the first
                        ' match if several rows share all six values.
                        rs.Fields("iadetarih").Value = iTarih : rs.Fields("iadedurumu").Value = iDurum : rs.Update()
                        ' The grid cells and colour are updated only after a successful update, so
                        ' an unmatched row keeps its old values.
                        .Rows(satır).Cells(9).Value = iTarih
                        .Rows(satır).Cells(10).Value = iDurum
                        If .Rows(satır).Cells(10).Value = "İADE EDİLDİ" Then .Rows.Item(satır).DefaultCellStyle.BackColor = Color.GreenYellow
                        If .Rows(satır).Cells(10).Value = "İADE EDİLMEDİ" Then .Rows.Item(satır).DefaultCellStyle.BackColor = Color.IndianRed
                    End If
                    rs.Close() : rs = Nothing
                End If
            Next satır
        End With
    End Sub
    Private Sub OPTGöster0_CheckedChanged(sender As Object, e As EventArgs) Handles OPTGöster0.CheckedChanged
        Call Göster()
    End Sub
    Private Sub OPTGöster1_CheckedChanged(sender As Object, e As EventArgs) Handles OPTGöster1.CheckedChanged
        Call Göster()
    End Sub
    Private Sub GridÖgrenciler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellContentClick


    End Sub
    ''' <summary>
    ''' Header clicks have RowIndex -1 and are ignored.
    ''' </summary>
    Private Sub GridÖgrenciler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellClick
        With Me.GridÖgrenciler
            If e.RowIndex < 0 Then Exit Sub
            If (e.ColumnIndex = 1) Then
                .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                ' The tick is flipped in code rather than left to the cell editor, so the value is
                ' already current when SeçimKontrol counts it.
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then
                End If
            End If
        End With

        ' Runs after any cell click, so the save button state and the select-all box position
        ' follow every change.
        SeçimKontrol()
        CBOXgöster()
    End Sub
    ''' <summary>
    ''' The button starts disabled and is enabled only when the count is above zero, so an empty
    ''' grid leaves it off.
    ''' </summary>
    Sub SeçimKontrol()
        Dim sayac As Integer
        sayac = 0
        BtnKaydet.Enabled = False
        With Me.GridÖgrenciler
            For S = 0 To .Rows.Count - 1
                If .Rows(S).Cells(1).Value = True Then sayac = sayac + 1
            Next S
        End With
        If sayac > 0 Then BtnKaydet.Enabled = True
    End Sub

    ''' <summary>
    ''' Setting the cells from code does not raise CellClick, so SeçimKontrol is called here
    ''' directly. Unchecking the box clears every tick.
    ''' </summary>
    Private Sub CBoxTümü_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxTümü.CheckedChanged
        With Me.GridÖgrenciler
            If CBoxTümü.Checked = True Then
                For S = 0 To .Rows.Count - 1
                    .Rows(S).Cells(1).Value = True
                Next S
            Else
                For S = 0 To .Rows.Count - 1
                    .Rows(S).Cells(1).Value = False
                Next S
            End If
        End With
        SeçimKontrol()
    End Sub

    ''' <summary>
    ''' Changing the year reloads the grid, which clears all ticks.
    ''' </summary>
    Private Sub CboxÖgretimYılı_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CboxÖgretimYılı.SelectedIndexChanged
        Göster()
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub


End Class
