' Shows the incidents of the current academic year in a dropdown. For the chosen incident, it
' fills a summary text box and a grid of involved students from the olaylar and OlayÖgrenciler
' tables over an ADODB connection. On load, the form sizes itself, fills the dropdown and selects
' the first item, which fires the selection handler. That handler splits the item text into code
' and name, then loads the summary before the students. Each loader opens and closes the shared
' recordset rs within its call and writes into shared variables such as TarihSayı, DvGizle and
' ifadeMetni.
Imports ADODB

Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    Private Sub Frm05ifadeTutanaklari_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        Dim ScreenWidth As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim ScreenHeight As Integer = Screen.PrimaryScreen.Bounds.Height
        ' Each dimension shrinks by a quarter, with a minimum of 999x600. A 1920x1080 screen gives
        ' 1440x810, placed at (180, 101).
        ScreenWidth -= (ScreenWidth / 4)
        ScreenHeight -= (ScreenHeight / 4)
        If ScreenWidth < 999 Then ScreenWidth = 999
        If ScreenHeight < 600 Then ScreenHeight = 600
        Me.Size = New Size(ScreenWidth, ScreenHeight)
        Me.Location = New Point(ScreenWidth / 8, ScreenHeight / 8)

        TxtTarih.Text = Now

        OlayYükle()
        ' Setting SelectedIndex raises SelectedIndexChanged, which loads the first incident's text
        ' and students.
        If ComboOlaylar.Items.Count > 0 Then
            ComboOlaylar.SelectedIndex = 0
        End If

        SeçimKontrol()

    End Sub

    Sub OlayYükle()

        With ComboOlaylar
            ComboOlaylar.Items.Clear()

            ' Single quotes are doubled so the year stays a valid SQL string literal.
            Dim SQL As String = "Select * from olaylar where ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            ' EOF and BOF both true means no rows, so the dropdown stays empty.
            If (rs.EOF) And (rs.BOF) Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF

                    ' The item text is code, dash, name; the selection handler relies on this
                    ' layout to split it.
                    .Items.Add(rs.Fields("olaykodu").Value & "-" & rs.Fields("olayadı").Value & "")

                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing

        End With

    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub ComboOlaylar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboOlaylar.SelectedIndexChanged
        ' This assumes a seven-character code, so the dash is at position 8 and the name starts at
        ' 9; "ABC1234-Kavga" gives "ABC1234" and "Kavga".
        OlayKodu = Mid(ComboOlaylar.Text, 1, 7)
        OlayAdı = Mid(ComboOlaylar.Text, 9, Len(ComboOlaylar.Text) - 8)
        ' The summary loads first because it sets DvGizle, which the student loader checks.
        OlayAçıklamaYükle(OlayKodu)
        OlayÖgrenciYükle(OlayKodu)
    End Sub

    Sub OlayAçıklamaYükle(xOlayKodu As String)
        TarihSayı = ""
        DvGizle = ""

        With TxtOlayMetni
            TxtOlayMetni.Text = ""

            Dim SQL As String = "Select * from olaylar where olaykodu='" & Replace(xOlayKodu, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If (rs.EOF) And (rs.BOF) Then
            Else
                rs.MoveFirst()
                ' Each row overwrites the text box and variables, so if several rows match only
                ' the last remains.
                Do While Not rs.EOF

                    TxtOlayMetni.Text = rs.Fields("tarih").Value & " tarihinde saat " & rs.Fields("saat").Value & " da "
                    TxtOlayMetni.Text = TxtOlayMetni.Text & rs.Fields("yer").Value & " da "
                    TxtOlayMetni.Text = TxtOlayMetni.Text & rs.Fields("özet").Value & ""

                    TarihSayı = rs.Fields("tarihsayı").Value & ""
                    DilekçeVerenKişi = rs.Fields("kişi").Value & ""

                    DvGizle = rs.Fields("dvgizle").Value & ""

                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing

        End With

        ' When the incident's dvgizle field is "ok", the statement text is blanked.
        If DvGizle = "ok" Then
            ifadeMetni = ""
        End If

    End Sub

    Sub OlayÖgrenciYükle(xOlayKodu As String)

        With GridÖgrenci
            .Rows.Clear()

            .DefaultCellStyle.WrapMode = DataGridViewTriState.True
            .AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.AllCells

            ifadeMetni = ""
            Dim SQL As String = "Select * from OlayÖgrenciler where olaykodu='" & Replace(xOlayKodu, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
            rs = New ADODB.Recordset
            rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

            If (rs.EOF) And (rs.BOF) Then
            Else
                Do While Not rs.EOF
                    ' Column 0 receives the one-based row number, and the other columns are filled
                    ' by index, so the grid's column order must match these indexes.
                    Dim Satır As Integer = .Rows.Count + 1
                    Dim dr() As String = {Satır.ToString}
                    .Rows.Add(dr)

                    .Rows(Satır - 1).Cells.Item(1).Value = False                            'Seçim
                    ' Appending an empty string turns a database Null into an empty string.
                    .Rows(Satır - 1).Cells.Item(2).Value = rs.Fields("adsoyad").Value & ""  'Adsoyad
                    .Rows(Satır - 1).Cells.Item(3).Value = rs.Fields("sınıf").Value & ""    'Sınıf
                    .Rows(Satır - 1).Cells.Item(4).Value = rs.Fields("okulno").Value & ""   'Okulno
                    .Rows(Satır - 1).Cells.Item(5).Value = rs.Fields("durumu").Value & ""   'Durumu
                    .Rows(Satır - 1).Cells.Item(6).Value = rs.Fields("veliadı").Value & ""  'Veli
                    .Rows(Satır - 1).Cells.Item(7).Value = rs.Fields("ifademetni").Value & ""   'İfade Metni

                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing

        End With

        With GridÖgrenci
            ' The first student's details are copied into shared variables as the default
            ' selection.
            If .Rows.Count > 0 Then

                ÖgrenciSınıfNo = .Rows(0).Cells.Item(2).Value & " (" & .Rows(0).Cells.Item(3).Value & " - " & .Rows(0).Cells.Item(4).Value & ")"
                OlaydakiDurumu = .Rows(0).Cells.Item(5).Value
                VeliAdi = .Rows(0).Cells.Item(6).Value
                ifadeMetni = .Rows(0).Cells.Item(7).Value

                ' DvGizle, set earlier by OlayAçıklamaYükle, suppresses the statement text here as
                ' well.
                If DvGizle = "ok" Then
                    ifadeMetni = ""
                End If

                SeçimKontrol()

            End If
        End With

    End Sub

End Class
