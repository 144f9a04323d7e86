' Copies the checked student records of one school year and class into a new school year and class
' in the Ögrenciler table. Choosing an old year runs SınıfYükle, which lists that year's distinct
' classes and, through ÖgrenciYukle, fills the grid with the first class's students, all checked.
' Column 1 holds the check marks, and columns 5 and 6 echo the target year and class. BtnKaydet
' copies every field of each checked record into a record keyed by the new year, the new class and
' the same school number, inserting it or overwriting it. All queries share the module-level
' recordset rs and connection conn, so each query closes rs before the next one opens it.
Imports ADODB
Public Class Frm02SinifAtlatma
    ''' <summary>
    ''' These four fields hold the current old and new year and class as text; they are set by the
    ''' change handlers and read when filling grid columns 5 and 6, so they stay Nothing until their
    ''' control first raises its event.
    ''' </summary>
    Dim EskiÖgretimYılı As String
    Dim YeniÖgretimYılı As String
    Dim EskiSinif As String
    Dim YeniSinif As String
    Private Sub Frm02SinifAtlatma_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        Dim sEskiÖYılı As String
        Dim sYeniÖYılı As String
        Dim i As Integer
        CBoxEskiÖYılı.Items.Clear()
        CBoxEYeniÖYılı.Items.Clear()
        ' Because + binds tighter than &, i + 1 is computed before joining, so i = 2016 gives
        ' "2016-2017"; the list runs to "2150-2151", and index 0 is "2016-2017".
        For i = 2016 To 2150
            sEskiÖYılı = i & "-" & i + 1
            sYeniÖYılı = sEskiÖYılı
            CBoxEskiÖYılı.Items.Add(sEskiÖYılı)
            CBoxEYeniÖYılı.Items.Add(sYeniÖYılı)
        Next
        ' Picking an entry in the old-year box raises its SelectedIndexChanged, which loads that
        ' year's classes and students.
        If ÖgretimYılı = "" Then
            CBoxEskiÖYılı.SelectedIndex = 0
            CBoxEYeniÖYılı.SelectedIndex = 0
        Else
            CBoxEskiÖYılı.Text = ÖgretimYılı
            CBoxEYeniÖYılı.Text = ÖgretimYılı
        End If
        CBOXgöster()
    End Sub
    ''' <summary>
    ''' Lays CBoxTümü over column 1's header cell. The column rectangle is relative to the grid, so
    ''' the grid's location is added, and the box is inset by xEk vertically; for example, a
    ''' 24-pixel header gives a box 20 pixels high, placed 2 pixels below the header's top.
    ''' </summary>
    Sub CBOXgöster()
        With Me.GridÖgrenciler
            Dim iCLMNindex As Integer = 1
            Dim oRectangle As New Point
            Dim oSize As New Size
            Const xEk = 2

            iCLMNindex = 1
            oRectangle = .GetColumnDisplayRectangle(iCLMNindex, False).Location
            oRectangle.X += .Location.X
            oRectangle.Y += .Location.Y + xEk
            oSize.Height = .Columns(iCLMNindex).HeaderCell.Size.Height - (2 * xEk)
            ' The column's own width: under Mono HeaderCell.Size is 100 wide whatever the column.
            oSize.Width = .Columns(iCLMNindex).Width

            Me.CBoxTümü.Location = oRectangle
            Me.CBoxTümü.Size = oSize
        End With
    End Sub

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        EskiÖgretimYılı = CBoxEskiÖYılı.Text
        EskiSinif = CBoxEskiSinif.Text
        YeniÖgretimYılı = CBoxEYeniÖYılı.Text
        YeniSinif = TBoxYeniSinif.Text
        ' Only the years are compared, so copying within one year is refused even when the class
        ' differs.
        If EskiÖgretimYılı = YeniÖgretimYılı Then
            MsgBox("YENİ ÖĞRETİM YILI, ESKİ ÖĞRETİM YILINDAN FARKLI OLMALIDIR.", vbCritical, "UYARI")
            Exit Sub
        End If
        If YeniSinif = "" Then
            MsgBox("YENİ SINIF adını giriniz.", MsgBoxStyle.Critical, "UYARI")
            Exit Sub
        End If
        With GridÖgrenciler
            For i As Integer = 0 To .Rows.Count - 1
                ' Only checked rows are copied; a row's class comes from cell 2 and its school
                ' number from cell 3.
                If .Rows(i).Cells(1).Value = True Then
                    Dim Sorgu As String = "Select * from Ögrenciler where ögretimyılı='" & Replace(EskiÖgretimYılı, "'", "''") & "' and sınıf='" & Replace(.Rows(i).Cells(2).Value.ToString, "'", "''") & "' and okulno='" & Replace(.Rows(i).Cells(3).Value.ToString, "'", "''") & "'"
                    rs = New ADODB.Recordset
                    rs.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                    ' EOF and BOF both true means the source query returned no rows, so nothing is
                    ' copied for this student.
                    If rs.EOF And rs.BOF Then
                    Else
                        'KayıtVarsa AktarılacakDeğerlerTablo'ya Atıyor
                        Dim DeğerlerGrid As New Dictionary(Of String, Object)
                        ' Every column, year and class included, is stored by field name before rs
                        ' is closed and reused for the target query.
                        For iy As Integer = 0 To rs.Fields.Count - 1
                            DeğerlerGrid.Add(rs.Fields.Item(iy).Name, rs.Fields.Item(iy).Value)
                        Next
                        rs.Close()
                        rs = Nothing
                        ' The target is looked up by the new year and the new class, YeniSinif.
                        Sorgu = "Select * from Ögrenciler where ögretimyılı='" & Replace(YeniÖgretimYılı, "'", "''") & "' and sınıf='" & Replace(YeniSinif, "'", "''") & "' and okulno='" & Replace(.Rows(i).Cells(3).Value.ToString, "'", "''") & "'"
                        rs = New ADODB.Recordset
                        rs.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
                        ' With no target record, a new one gets all copied fields and then the new
                        ' year and class, so it does not repeat the source key; otherwise every
                        ' matching target record is overwritten the same way.
                        If rs.EOF And rs.BOF Then
                            'Boş Kayıt açıyor yeni kayıt yapacak
                            rs.AddNew()
                            For Each kvp As KeyValuePair(Of String, Object) In DeğerlerGrid
                                rs.Fields(kvp.Key).Value = kvp.Value 'İlgili recordset'e aktarmaları yapıyor
                            Next
                            rs.Fields("ögretimyılı").Value = YeniÖgretimYılı
                            rs.Fields("sınıf").Value = YeniSinif
                            rs.Update() 'Güncelleme yapıyor
                        Else
                            'kayıt var bunların üstüne yazacak
                            rs.MoveFirst()
                            Do While rs.EOF = False
                                For Each kvp As KeyValuePair(Of String, Object) In DeğerlerGrid
                                    rs.Fields(kvp.Key).Value = kvp.Value 'İlgili recordset'e aktarmaları yapıyor
                                Next
                                rs.Fields("ögretimyılı").Value = YeniÖgretimYılı
                                rs.Fields("sınıf").Value = YeniSinif
                                rs.Update() 'Güncelleme yapıyor
                                rs.MoveNext()
                            Loop
                        End If
                    End If
                    ' This closes whichever recordset is open: the source one when the source was
                    ' empty, otherwise the target one.
                    rs.Close()
                    rs = Nothing
                End If
            Next
        End With
        ' Reloading resets the class list to its first entry and rebuilds the grid from the
        ' database.
        EskiÖgretimYılı = CBoxEskiÖYılı.Text
        SınıfYükle(EskiÖgretimYılı)
        MsgBox("KAYIT TAMAMLANDI.", vbInformation, "BİLGİ")
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' SınıfYükle rebuilds the grid rows, so the target year and class are written into columns 5
    ''' and 6 again.
    ''' </summary>
    Private Sub CBoxEskiÖYılı_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxEskiÖYılı.SelectedIndexChanged
        EskiÖgretimYılı = CBoxEskiÖYılı.Text
        SınıfYükle(EskiÖgretimYılı)
        YeniÖgretimYılıAktar(YeniÖgretimYılı)
        YeniSinifAktar(YeniSinif)
    End Sub

    ''' <summary>
    ''' Collects the year's distinct sınıf values in first-seen order by scanning the items already
    ''' added, so rows 9A, 9B, 9A give the list 9A, 9B; a null sınıf becomes "" through the &amp;
    ''' "".
    ''' </summary>
    Sub SınıfYükle(ByVal xÖgretimYılı As String)
        GridÖgrenciler.Rows.Clear()
        CBoxEskiSinif.Items.Clear()
        rs = New ADODB.Recordset
        Dim Sorgu As String = "Select * from Ögrenciler where ögretimyılı='" & Replace(xÖgretimYılı, "'", "''") & "'"
        rs.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            Do While rs.EOF = False
                For i As Integer = 0 To CBoxEskiSinif.Items.Count - 1
                    If CBoxEskiSinif.Items(i) = rs("sınıf").Value & "" Then
                        GoTo MuGeçmekDesin1
                    End If
                Next
                CBoxEskiSinif.Items.Add(rs("sınıf").Value & "")
MuGeçmekDesin1:
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
        ' With at least one class, the first is selected and its students are loaded; when the
        ' year has no records, the grid and list stay empty.
        If CBoxEskiSinif.Items.Count > 0 Then
            CBoxEskiSinif.SelectedIndex = 0
            EskiSinif = CBoxEskiSinif.Text
            ÖgrenciYukle(EskiSinif, EskiÖgretimYılı)
        End If
    End Sub

    Private Sub GridÖgrenciler_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellContentClick

    End Sub

    ''' <summary>
    ''' Repositioning on each cell paint keeps the select-all box over column 1 when columns are
    ''' resized or scrolled.
    ''' </summary>
    Private Sub GridÖgrenciler_CellPainting(sender As Object, e As DataGridViewCellPaintingEventArgs) Handles GridÖgrenciler.CellPainting
        Me.CBOXgöster()
    End Sub

    ''' <summary>
    ''' ÖgrenciYukle sets Checked to False and then True, so this handler also runs on every grid
    ''' reload.
    ''' </summary>
    Private Sub CBoxTümü_CheckedChanged(sender As Object, e As EventArgs) Handles CBoxTümü.CheckedChanged
        With GridÖgrenciler
            If CBoxTümü.Checked = True Then
                For i As Integer = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = True
                Next
            Else
                For i As Integer = 0 To .Rows.Count - 1
                    .Rows(i).Cells(1).Value = False
                Next
            End If
        End With
        SeçimKontrol()
    End Sub
    ''' <summary>
    ''' Save is enabled only while at least one row is checked; an empty grid leaves it disabled.
    ''' </summary>
    Sub SeçimKontrol()
        Dim xSayıSeçili As Integer = 0
        BtnKaydet.Enabled = False
        With GridÖgrenciler
            For i As Integer = 0 To .Rows.Count - 1
                If .Rows(i).Cells(1).Value = True Then
                    xSayıSeçili = xSayıSeçili + 1
                End If
            Next
        End With
        If xSayıSeçili > 0 Then BtnKaydet.Enabled = True
    End Sub
    ''' <summary>
    ''' Clicks on the header row (RowIndex -1) are ignored. Column 1 is toggled by hand, and
    ''' Convert.ToBoolean turns a Nothing value into False, so the first click on an unset cell
    ''' makes it True.
    ''' </summary>
    Private Sub GridÖgrenciler_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GridÖgrenciler.CellClick
        With GridÖgrenciler
            If e.RowIndex < 0 Then Exit Sub
            If e.ColumnIndex = 1 Then
                .Item(e.ColumnIndex, e.RowIndex).Style.BackColor = .Item(1, e.RowIndex).Style.BackColor
                .Rows(e.RowIndex).Cells(e.ColumnIndex).Value = Not Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
                If Convert.ToBoolean(.Rows(e.RowIndex).Cells(e.ColumnIndex).EditedFormattedValue) = True Then

                Else

                End If
            End If
        End With
        SeçimKontrol()
    End Sub

    ''' <summary>
    ''' Reloads the students of the chosen class within the current old year, then refills the
    ''' target columns of the rebuilt rows.
    ''' </summary>
    Private Sub CBoxEskiSinif_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxEskiSinif.SelectedIndexChanged
        EskiSinif = CBoxEskiSinif.Text
        ÖgrenciYukle(EskiSinif, EskiÖgretimYılı)
        YeniÖgretimYılıAktar(YeniÖgretimYılı)
        YeniSinifAktar(YeniSinif)
    End Sub
    ''' <summary>
    ''' Fills the grid from the records matching the year and class: column 0 holds a 1-based row
    ''' number, and columns 2 to 4 hold class, school number and name; every row starts checked.
    ''' </summary>
    Sub ÖgrenciYukle(ByVal xSinifAdi As String, ByVal xÖgretimYılı As String)
        Me.Cursor = Cursors.WaitCursor
        With GridÖgrenciler
            .Rows.Clear()
            CBoxTümü.Checked = False
            Dim Sorgu As String = "Select * from Ögrenciler where ögretimyılı='" & Replace(xÖgretimYılı, "'", "''") & "' and sınıf='" & Replace(xSinifAdi, "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(Sorgu, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While rs.EOF = False
                    ' SayI is one more than the current row count, so the new row has index SayI -
                    ' 1; after two rows it is 3, and the new row shows "3" at index 2.
                    Dim SayI As Integer = .Rows.Count + 1
                    Dim Dizi() As String = {SayI.ToString}
                    .Rows.Add(Dizi)
                    .Rows(SayI - 1).Cells(1).Value = True
                    .Rows(SayI - 1).Cells(2).Value = rs("sınıf").Value & ""
                    .Rows(SayI - 1).Cells(3).Value = rs("okulno").Value & ""
                    .Rows(SayI - 1).Cells(4).Value = rs("adsoyad").Value & ""
                    SayI = SayI + 1
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
            ' Setting the select-all box checks every row again and updates the save button; with
            ' no rows it stays unchecked.
            If .Rows.Count > 0 Then
                CBoxTümü.Checked = True
                SeçimKontrol()
            End If
        End With
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Sends the new target year to column 5 and repeats the target class in column 6.
    ''' </summary>
    Private Sub CBoxEYeniÖYılı_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxEYeniÖYılı.SelectedIndexChanged
        YeniÖgretimYılı = CBoxEYeniÖYılı.Text
        YeniÖgretimYılıAktar(YeniÖgretimYılı)
        YeniSinifAktar(YeniSinif)
    End Sub
    ''' <summary>
    ''' Writes the same target year into column 5 of every row; it has no effect on an empty grid.
    ''' </summary>
    Sub YeniÖgretimYılıAktar(ByVal xYeniÖgretimYılı As String)
        With GridÖgrenciler
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(5).Value = xYeniÖgretimYılı
            Next
        End With
    End Sub

    ''' <summary>
    ''' Runs on every keystroke, so column 6 always matches the text box.
    ''' </summary>
    Private Sub TBoxYeniSinif_TextChanged(sender As Object, e As EventArgs) Handles TBoxYeniSinif.TextChanged
        YeniSinif = TBoxYeniSinif.Text
        YeniÖgretimYılıAktar(YeniÖgretimYılı)
        YeniSinifAktar(YeniSinif)
    End Sub
    ''' <summary>
    ''' Writes the same target class into column 6 of every row, for display only; saving reads
    ''' YeniSinif, not the grid.
    ''' </summary>
    Sub YeniSinifAktar(ByVal xYeniSinif As String)
        With GridÖgrenciler
            For i As Integer = 0 To .Rows.Count - 1
                .Rows(i).Cells(6).Value = xYeniSinif
            Next
        End With
    End Sub
End Class
