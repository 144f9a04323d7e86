' Lets the user pick an event and one of its accused students, fills the form from the event row
' and any saved decision row, and writes the decision fields back to OlayÖgrenciler. Choosing an
' event clears and locks every field, then OlayBilgiYükle loads the event details and ÖgrenciYükle
' fills the student list. Selecting its first entry loads that student through ÖgrenciBilgiYükle,
' which unlocks editing so BtnKaydet can save. All queries share the connection conn, the
' recordset field rs and the keys OlayKodu, ÖgrenciAdı and ÖgretimYılı. Each method opens and
' closes rs itself, so these methods must never run while another one still holds rs open.
Imports ADODB

Partial Public Class Frm07KararOrta
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Gives the next decision number for the whole academic year by scanning every OlayÖgrenciler
    ''' row of ÖgretimYılı and adding one to the highest kararno. For example, stored values "3",
    ''' "12" and an empty one give 12, so the box shows 13. With no rows the result is 1.
    ''' </summary>
    Public Sub KararNoAl()
        KararNo = "1"
        EnBüyük = 0
        Dim suç As String = "SUÇLANAN ÖĞRENCİ"
        Dim SQL As String = "Select * from OlayÖgrenciler where ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs = New Recordset
        rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            Do While Not rs.EOF
                ' Appending "" turns a DBNull into an empty string. Val then reads only the
                ' leading digits, so an empty value counts as 0 and "12a" counts as 12.
                If Val(rs("kararno").Value & "") > EnBüyük Then EnBüyük = Val(rs("kararno").Value & "")
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
        KararNo = (EnBüyük + 1)
        TxtKararNo.Text = KararNo
    End Sub
    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        ÖgrenciBilgiKaydet()
    End Sub
    Public Sub ÖgrenciBilgiKaydet()
        ' A missing decision number blocks saving only when CMB1's selected index is 3 or higher.
        ' Lower choices, or no selection, can be saved without a number.
        If TxtKararNo.Text = "" Then
            If CMB1.SelectedIndex >= 3 Then
                MsgBox("Karar no girilmelidir. İŞLEM İPTAL EDİLDİ...", vbOKOnly + vbCritical, "UYARI")
                Exit Sub
            End If
        End If
        ' The event, student name and year together pick the row. When no row matches, a new row
        ' is added. Otherwise only the first matching row is edited in place, because the code
        ' never calls MoveNext.
        Dim SQL As String = "Select * from OlayÖgrenciler where olaykodu='" & Replace(OlayKodu, "'", "''") & "' and adsoyad='" & Replace(ÖgrenciAdı, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs = New Recordset
        rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
            'Olay Öğrenciler Kayıtları Yapılıyor...
            rs.AddNew()
            rs("kararno").Value = TxtKararNo.Text & ""
            ' The date is stored as text produced by ToShortDateString, so its format follows the
            ' current culture.
            rs("karartarihi").Value = TxtKararTarihi.Value.ToShortDateString
            rs("cezayeri").Value = TXT0.Text & ""
            rs("cezatarihi").Value = TXT1.Text & ""
            rs("cezacesidi").Value = CMB4.Text & ""
            rs("cezanedeni").Value = TXT2.Text & ""
            rs("olayözet").Value = TXT3.Text & ""
            rs("tanıkifadesi").Value = TXT4.Text & ""
            rs("deliller").Value = TXT5.Text & ""
            rs("hafifletennedenlar").Value = TXT6.Text & ""
            rs("siddetlendirennedenler").Value = TXT7.Text & ""
            rs("kurulkanaati").Value = CMB0.Text & ""
            rs("verilenceza").Value = CMB1.Text & ""
            rs("yönmaddesi").Value = CMB3.Text & ""
            rs("yönceza").Value = LBLCEZA.Text & ""
            rs("yönaçıklama").Value = TXT9.Text & ""
            rs("karar").Value = TXT10.Text & ""
            rs.Update()
        Else
            'Olay Öğrenciler Kayıtları Yapılıyor...
            rs("kararno").Value = TxtKararNo.Text & ""
            ' The update writes the same set of fields as the insert branch, so both branches
            ' leave the row holding exactly what the form shows.
            rs("karartarihi").Value = TxtKararTarihi.Value.ToShortDateString
            rs("cezayeri").Value = TXT0.Text & ""
            rs("cezatarihi").Value = TXT1.Text & ""
            rs("cezacesidi").Value = CMB4.Text & ""
            rs("cezanedeni").Value = TXT2.Text & ""
            rs("olayözet").Value = TXT3.Text & ""
            rs("tanıkifadesi").Value = TXT4.Text & ""
            rs("deliller").Value = TXT5.Text & ""
            rs("hafifletennedenlar").Value = TXT6.Text & ""
            rs("siddetlendirennedenler").Value = TXT7.Text & ""
            rs("kurulkanaati").Value = CMB0.Text & ""
            rs("verilenceza").Value = CMB1.Text & ""
            rs("yönmaddesi").Value = CMB3.Text & ""
            rs("yönceza").Value = LBLCEZA.Text & ""
            rs("yönaçıklama").Value = TXT9.Text & ""
            rs("karar").Value = TXT10.Text & ""
            rs.Update()
        End If
        rs.Close()
        rs = Nothing
        MsgBox("Kayıt tamamlandı.", vbOKOnly + vbInformation, "BİLGİ")
    End Sub
    ''' <summary>
    ''' Clearing and locking everything first keeps the previous student's values from being saved
    ''' under the newly chosen event. Editing stays locked until a student is loaded.
    ''' </summary>
    Private Sub ComboOlaylar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboOlaylar.SelectedIndexChanged
        ComboÖgrenciler.Items.Clear()
        ComboÖgrenciler.Enabled = False
        TxtKararNo.Text = ""
        TxtKararTarihi.Value = Now
        ÖgrenciTxtTemizle()
        ÖgrenciComboTemizle()
        TxtKararNo.Enabled = False
        TxtKararTarihi.Enabled = False
        ÖgrenciTxtEnbFalse()
        ÖgrenciComboEnbFalse()
        BtnKaydet.Enabled = False
        BtnYazdir.Enabled = False
        OlayBilgiYükle()
        ÖgrenciYükle()
    End Sub
    Public Sub OlayBilgiYükle()
        ' The combo text holds a seven-character code, one separator character, and then the name.
        ' For example, "ABC1234 Kavga" gives OlayKodu "ABC1234" and OlayAdı "Kavga".
        OlayKodu = Mid(ComboOlaylar.Text, 1, 7)
        OlayAdı = Mid(ComboOlaylar.Text, 9, Len(ComboOlaylar.Text) - 8)
        Dim SQL As String = "Select * from olaylar where olaykodu='" & Replace(OlayKodu, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs = New Recordset
        rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()
            ' When several event rows match, each pass overwrites the same fields, so the form
            ' ends up showing the last row.
            Do While Not rs.EOF
                TXT0.Text = rs("yer").Value & ""
                TXT1.Text = rs("tarih").Value & " - " & rs("saat").Value & ""
                CMB4.Text = ""
                TXT2.Text = rs("özet").Value & ""
                ' The evidence field starts out as a sentence built from the person and the
                ' date-and-number fields. A saved deliller value can replace it later in
                ' ÖgrenciBilgiYükle.
                TXT5.Text = rs("kişi").Value & " nın " & rs("tarihsayı").Value & " tarih ve sayılı dilekçesi"
                ' The board member whose trimmed name equals DilekçeyiVeren is replaced by the
                ' matching substitute's name and title. These shared variables keep the substitute
                ' after this call, so the swap carries over to whatever reads them later.
                If Trim(DilekçeyiVeren) = Trim(KurulBaşkanı) Then
                    KurulBaşkanı = YedekKurulBaşkanı
                    KurulBaşkanıünvan = YedekKurulBaşkanıünvan
                End If
                If Trim(DilekçeyiVeren) = Trim(Üye1) Then
                    Üye1 = YedekÜye1
                    Üye1ünvan = YedekÜye1ünvan
                End If
                If Trim(DilekçeyiVeren) = Trim(Üye2) Then
                    Üye2 = YedekÜye2
                    Üye2ünvan = YedekÜye2ünvan
                End If
                If Trim(DilekçeyiVeren) = Trim(Üye3) Then
                    Üye3 = YedekÜye3
                    Üye3ünvan = YedekÜye3ünvan
                End If
                If Trim(DilekçeyiVeren) = Trim(Üye4) Then
                    Üye4 = YedekÜye4
                    Üye4ünvan = YedekÜye4ünvan
                End If
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
    End Sub
    Public Sub ÖgrenciYükle()
        Dim suç As String = "SUÇLANAN ÖĞRENCİ"
        ' Only rows whose durumu equals the fixed accused-student text are listed, so other people
        ' linked to the event never appear as choices.
        Dim SQL As String = "Select * from OlayÖgrenciler where olaykodu='" & Replace(OlayKodu, "'", "''") & "' and durumu='" & suç & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs = New Recordset
        rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            With ComboÖgrenciler
                .Items.Clear()
                Do While Not rs.EOF
                    .Items.Add(rs("adsoyad").Value & "")
                    rs.MoveNext()
                Loop
            End With
        End If
        rs.Close()
        rs = Nothing
        ' The student combo is enabled whenever an event code exists, even when the list is empty.
        If OlayKodu <> "" Then
            ComboÖgrenciler.Enabled = True
        End If
        ' Setting the index raises SelectedIndexChanged, which calls ÖgrenciBilgiYükle. That is
        ' safe only because rs was closed just before. When the list is empty, no student is
        ' loaded and the fields stay locked.
        If ComboÖgrenciler.Items.Count > 0 Then ComboÖgrenciler.SelectedIndex = 0
    End Sub
    Public Sub ÖgrenciTxtTemizle()
        TXT0.Text = ""
        TXT1.Text = ""
        TXT2.Text = ""
        TXT3.Text = ""
        TXT4.Text = ""
        TXT5.Text = ""
        TXT6.Text = ""
        TXT7.Text = ""
        TXT9.Text = ""
        TXT10.Text = ""
    End Sub
    ''' <summary>
    ''' Item lists are emptied and then rebuilt by CMBveriYükle, so the lists are refreshed every
    ''' time the event changes.
    ''' </summary>
    Public Sub ÖgrenciComboTemizle()
        CMB0.Items.Clear()
        CMB1.Items.Clear()
        CMB3.Items.Clear()
        CMB4.Items.Clear()
        CMBveriYükle()
    End Sub
    ''' <summary>
    ''' The four enable and disable helpers cover the same text boxes and combos that the load and
    ''' save code reads and writes.
    ''' </summary>
    Public Sub ÖgrenciTxtEnbFalse()
        TXT0.Enabled = False
        TXT1.Enabled = False
        TXT2.Enabled = False
        TXT3.Enabled = False
        TXT4.Enabled = False
        TXT5.Enabled = False
        TXT6.Enabled = False
        TXT7.Enabled = False
        TXT9.Enabled = False
        TXT10.Enabled = False
    End Sub
    Public Sub ÖgrenciComboEnbFalse()
        CMB0.Enabled = False
        CMB1.Enabled = False
        CMB3.Enabled = False
        CMB4.Enabled = False
    End Sub
    Public Sub ÖgrenciTxtEnbTrue()
        TXT0.Enabled = True
        TXT1.Enabled = True
        TXT2.Enabled = True
        TXT3.Enabled = True
        TXT4.Enabled = True
        TXT5.Enabled = True
        TXT6.Enabled = True
        TXT7.Enabled = True
        TXT9.Enabled = True
        TXT10.Enabled = True
    End Sub
    Public Sub ÖgrenciComboEnbTrue()
        CMB0.Enabled = True
        CMB1.Enabled = True
        CMB3.Enabled = True
        CMB4.Enabled = True
    End Sub
    Private Sub ComboÖgrenciler_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboÖgrenciler.SelectedIndexChanged
        ÖgrenciBilgiYükle()
    End Sub
    ''' <summary>
    ''' Reads the row for the current event, student and year. That row decides between an unsaved
    ''' decision, which is merged with the event details, and a saved one, which replaces every
    ''' field.
    ''' </summary>
    Public Sub ÖgrenciBilgiYükle()
        ÖgrenciAdı = ComboÖgrenciler.Text
        Dim SQL As String = "Select * from olayÖgrenciler where olaykodu='" & Replace(OlayKodu, "'", "''") & "' and adsoyad='" & Replace(ÖgrenciAdı, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs = New Recordset
        rs.Open(SQL, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            TxtKararNo.Text = rs("kararno").Value & ""
            ' An empty stored date falls back to the current time. A non-empty one is a text value
            ' that VB converts implicitly when it is assigned to the picker.
            If rs("karartarihi").Value & "" = "" Then
                TxtKararTarihi.Value = Now
            Else
                TxtKararTarihi.Value = rs("karartarihi").Value & ""
            End If
            ' An empty kararno means no decision has been saved yet. Default statement texts are
            ' filled in first and the decision fields are emptied, and only stored non-empty
            ' fields override them or the event details.
            If rs("kararno").Value & "" = "" Then
                TXT3.Text = "DAVRANIŞININ HATALI OLDUĞUNU KABUL EDİYOR"
                TXT4.Text = "DAVRANIŞIN HATALI OLDUĞU YÖNÜNDE"
                CMB4.Text = Nothing
                TXT6.Text = ""
                CMB0.Text = Nothing
                CMB1.Text = Nothing
                CMB3.Text = Nothing
                LBLCEZA.Text = ""
                TXT9.Text = ""
                TXT10.Text = ""
                ' Event-derived values already loaded by OlayBilgiYükle stay in place unless the
                ' student row has its own non-empty value.
                If rs("cezayeri").Value & "" <> "" Then TXT0.Text = rs("cezayeri").Value & ""
                If rs("cezatarihi").Value & "" <> "" Then TXT1.Text = rs("cezatarihi").Value & ""
                If rs("cezacesidi").Value & "" <> "" Then CMB4.Text = rs("cezacesidi").Value & ""
                If rs("cezanedeni").Value & "" <> "" Then TXT2.Text = rs("cezanedeni").Value & ""
                If rs("olayözet").Value & "" <> "" Then TXT3.Text = rs("olayözet").Value & ""
                If rs("tanıkifadesi").Value & "" <> "" Then TXT4.Text = rs("tanıkifadesi").Value & ""
                If rs("deliller").Value & "" <> "" Then TXT5.Text = rs("deliller").Value & ""
                If rs("hafifletennedenlar").Value & "" <> "" Then TXT6.Text = rs("hafifletennedenlar").Value & ""
                If rs("siddetlendirennedenler").Value & "" <> "" Then
                    TXT7.Text = rs("siddetlendirennedenler").Value & ""
                Else
                    ' With no stored aggravating reasons, the box is filled with whatever
                    ' AldıgiCezalar returns for this student.
                    TXT7.Text = AldıgiCezalar(ÖgrenciAdı)
                End If
                If rs("kurulkanaati").Value & "" <> "" Then CMB0.Text = rs("kurulkanaati").Value & ""
                If rs("verilenceza").Value & "" <> "" Then CMB1.Text = rs("verilenceza").Value & ""
                If rs("yönmaddesi").Value & "" <> "" Then CMB3.Text = rs("yönmaddesi").Value & ""
                If rs("yönceza").Value & "" <> "" Then LBLCEZA.Text = rs("yönceza").Value & ""
                If rs("yönaçıklama").Value & "" <> "" Then TXT9.Text = rs("yönaçıklama").Value & ""
                If rs("karar").Value & "" <> "" Then TXT10.Text = rs("karar").Value & ""
            Else
                ' Once a decision number exists, every field is taken from the row as it is, so an
                ' empty stored value clears the box.
                TXT0.Text = rs("cezayeri").Value & ""
                TXT1.Text = rs("cezatarihi").Value & ""
                CMB4.Text = rs("cezacesidi").Value & ""
                TXT2.Text = rs("cezanedeni").Value & ""
                TXT3.Text = rs("olayözet").Value & ""
                TXT4.Text = rs("tanıkifadesi").Value & ""
                TXT5.Text = rs("deliller").Value & ""
                TXT6.Text = rs("hafifletennedenlar").Value & ""
                TXT7.Text = rs("siddetlendirennedenler").Value & ""
                CMB0.Text = rs("kurulkanaati").Value & ""
                CMB1.Text = rs("verilenceza").Value & ""
                CMB3.Text = rs("yönmaddesi").Value & ""
                LBLCEZA.Text = rs("yönceza").Value & ""
                TXT9.Text = rs("yönaçıklama").Value & ""
                TXT10.Text = rs("karar").Value & ""
            End If
        End If
        rs.Close()
        rs = Nothing
        ' Editing and both buttons unlock only when a student name is selected. When no matching
        ' row was found, the fields keep whatever values they already had but still become
        ' editable.
        If ÖgrenciAdı <> "" Then
            TxtKararNo.Enabled = True
            TxtKararTarihi.Enabled = True
            ÖgrenciTxtEnbTrue()
            ÖgrenciComboEnbTrue()
            BtnKaydet.Enabled = True
            BtnYazdir.Enabled = True
            BtnKararNoAl.Enabled = True
        End If
    End Sub
End Class
