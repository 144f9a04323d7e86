' Runs a form for recording the decision on a student in a disciplinary event. Choosing an event
' in ComboOlaylar resets and locks the inputs. It then loads the event's row through the shared
' recordset rs and connection conn, and lists the event's students whose durumu matches a fixed
' status; selecting one calls ÖgrenciBilgiYükle. Saving writes every input into the OlayÖgrenciler
' row for OlayKodu, ÖgrenciAdı and ÖgretimYılı, then copies TXT12 into the Ögrenciler table.
' OlayBilgiYükle must set OlayKodu before ÖgrenciYükle or a save uses it, and every query filters
' on ÖgretimYılı.
Partial Public Class Frm07Karar
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Refills the fixed choice lists and the database-driven CMB3, clearing each list first so
    ''' repeated calls never duplicate items.
    ''' </summary>
    Sub CMBveriYükle()
        '**********************************************************
        CMB0.Items.Clear()
        CMB0.Items.Add("SUÇLU OLDUĞU YÖNÜNDE")
        CMB0.Items.Add("SUÇSUZ OLDUĞU YÖNÜNDE")
        '**********************************************************
        CMB1.Items.Clear()
        ' Item order matters: ÖgrenciBilgiKaydet and BtnKaydet_Click treat SelectedIndex 3 and
        ' above (the fourth item onward) as needing a decision number.
        CMB1.Items.Add("SÖZLÜ OLARAK UYARMA")
        CMB1.Items.Add("YAZILI OLARAK UYARMA")
        CMB1.Items.Add("TOPLUM HİZMETİ")
        CMB1.Items.Add("KINAMA")
        CMB1.Items.Add("OKULDAN KISA SÜRELİ UZAKLAŞTIRMA")
        CMB1.Items.Add("OKUL DEĞİŞTİRME")
        CMB1.Items.Add("ÖRGÜN EĞİTİM DIŞINA ÇIKARMA")
        '**********************************************************
        CMB2.Items.Clear()
        ' The empty first item lets the user leave the day count blank, which is then saved as an
        ' empty string.
        CMB2.Items.Add("")
        CMB2.Items.Add("1 GÜN")
        CMB2.Items.Add("2 GÜN")
        CMB2.Items.Add("3 GÜN")
        CMB2.Items.Add("4 GÜN")
        CMB2.Items.Add("5 GÜN")
        '**********************************************************
        CezaMaddeYükle()
        '**********************************************************
        CMB4.Items.Clear()
        CMB4.Items.Add("KINAMA CEZASINI GEREKTİREN DAVRANIŞ")
        CMB4.Items.Add("OKULDAN KISA SÜRELİ UZAKLAŞTIRMA CEZASINI GEREKTİREN DAVRANIŞ")
        CMB4.Items.Add("OKUL DEĞİŞTİRME CEZASINI GEREKTİREN DAVRANIŞ")
        CMB4.Items.Add("ÖRGÜN EĞİTİM DIŞINA ÇIKARMA CEZASINI GEREKTİREN DAVRANIŞ")
        '**********************************************************
    End Sub

    ''' <summary>
    ''' Fills CMB3 with the madde column of every cezamaddeleri row, in recordset order, and leaves
    ''' it empty when the table has no rows.
    ''' </summary>
    Sub CezaMaddeYükle()
        With CMB3
            .Items.Clear()
            Dim SQL As String
            SQL = "Select * from cezamaddeleri"
            rs = New ADODB.Recordset
            rs.Open(SQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            If rs.EOF And rs.BOF = True Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    ' Appending "" turns a Null field into an empty string, so Items.Add never
                    ' receives DBNull.
                    .Items.Add(rs.Fields("madde").Value & "")
                    rs.MoveNext()
                Loop
            End If
            rs.Close()
            rs = Nothing
        End With
    End Sub

    Private Sub BtnKararNoAl_Click(sender As System.Object, e As System.EventArgs) Handles BtnKararNoAl.Click
        KararNoAl()
    End Sub
    ''' <summary>
    ''' Proposes the next decision number for the year by scanning every OlayÖgrenciler row of
    ''' ÖgretimYılı, whatever its event or status, and adding one to the largest value. For example,
    ''' kararno values "9", "12" and "" give 9, 12 and 0 through Val, so the text box gets 13. With
    ''' no rows for the year it gets 1.
    ''' </summary>
    Sub KararNoAl()
        KararNo = "1"
        EnBüyük = 0
        Dim SQL As String
        Dim durum As String
        durum = "SUÇLANAN ÖĞRENCİ"
        SQL = "Select * from OlayÖgrenciler where ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(SQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF = True Then
        Else
            Do While Not rs.EOF
                ' Val compares numerically, so "12" beats "9", where a string comparison would
                ' not; text that does not start with digits counts as 0.
                If Val(rs.Fields("kararno").Value & "") > EnBüyük Then
                    EnBüyük = Val(rs.Fields("kararno").Value & "")
                End If
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
        KararNo = EnBüyük + 1
        TxtKararNo.Text = KararNo
    End Sub

    Private Sub BtnKaydet_Click(sender As System.Object, e As System.EventArgs) Handles BtnKaydet.Click
        ÖgrenciBilgiKaydet()
        ' The same guard is repeated here because Exit Sub inside ÖgrenciBilgiKaydet only leaves
        ' that method, and without it the score update below would still run after a cancelled
        ' save.
        If TxtKararNo.Text = "" AndAlso CMB1.SelectedIndex >= 3 Then Exit Sub
        ÖgrenciBilgiGüncelle(ComboÖgrenciler.Text)
    End Sub
    ''' <summary>
    ''' Insert-or-update keyed on event code, student name and year: it adds a row when the query
    ''' returns nothing, otherwise overwrites the first matching row. Both branches write the same
    ''' field list, so a new column must be added to both.
    ''' </summary>
    Sub ÖgrenciBilgiKaydet()
        If TxtKararNo.Text = "" Then
            ' A decision number is required only for the fourth and later penalty choices; lighter
            ' penalties may be saved without one.
            If CMB1.SelectedIndex >= 3 Then
                MsgBox("Karar no girilmelidir. İŞLEM İPTAL EDİLDİ...", MsgBoxStyle.Critical, "UYARI")
                Exit Sub
            End If
        End If
        Dim SQL As String
        SQL = "Select * from OlayÖgrenciler where olaykodu='" & Replace(OlayKodu, "'", "''") & "' and adsoyad='" & Replace(ÖgrenciAdı, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(SQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF = True Then
            rs.AddNew()
            rs.Fields("kararno").Value = TxtKararNo.Text & ""
            ' The date is stored as a short date string, so its format follows the current
            ' culture.
            rs.Fields("karartarihi").Value = TxtKararTarihi.Value.ToShortDateString
            rs.Fields("cezayeri").Value = TXT0.Text & ""
            rs.Fields("cezatarihi").Value = TXT1.Text & ""
            rs.Fields("cezacesidi").Value = CMB4.Text & ""
            rs.Fields("cezanedeni").Value = TXT2.Text & ""
            rs.Fields("olayözet").Value = TXT3.Text & ""
            rs.Fields("tanıkifadesi").Value = TXT4.Text & ""
            rs.Fields("deliller").Value = TXT5.Text & ""
            rs.Fields("hafifletennedenlar").Value = TXT6.Text & ""
            rs.Fields("siddetlendirennedenler").Value = TXT7.Text & ""
            rs.Fields("kurulkanaati").Value = CMB0.Text & ""
            rs.Fields("verilenceza").Value = CMB1.Text & ""
            rs.Fields("cezagünsayısı").Value = CMB2.Text & ""
            rs.Fields("yönmaddesi").Value = CMB3.Text & ""
            rs.Fields("yönceza").Value = LBLCEZA.Text & ""
            rs.Fields("cezauygulamatarihi").Value = TXT8.Text & ""
            rs.Fields("yönaçıklama").Value = TXT9.Text & ""
            rs.Fields("karar").Value = TXT10.Text & ""
            rs.Fields("inddavranışpuanı").Value = TXT11.Text & ""
            rs.Fields("davranışpuanı").Value = TXT12.Text & ""
            rs.Update()
        Else
            rs.Fields("kararno").Value = TxtKararNo.Text & ""
            rs.Fields("karartarihi").Value = TxtKararTarihi.Value.ToShortDateString
            rs.Fields("cezayeri").Value = TXT0.Text & ""
            rs.Fields("cezatarihi").Value = TXT1.Text & ""
            rs.Fields("cezacesidi").Value = CMB4.Text & ""
            rs.Fields("cezanedeni").Value = TXT2.Text & ""
            rs.Fields("olayözet").Value = TXT3.Text & ""
            rs.Fields("tanıkifadesi").Value = TXT4.Text & ""
            rs.Fields("deliller").Value = TXT5.Text & ""
            rs.Fields("hafifletennedenlar").Value = TXT6.Text & ""
            rs.Fields("siddetlendirennedenler").Value = TXT7.Text & ""
            rs.Fields("kurulkanaati").Value = CMB0.Text & ""
            rs.Fields("verilenceza").Value = CMB1.Text & ""
            rs.Fields("cezagünsayısı").Value = CMB2.Text & ""
            rs.Fields("yönmaddesi").Value = CMB3.Text & ""
            rs.Fields("yönceza").Value = LBLCEZA.Text & ""
            rs.Fields("cezauygulamatarihi").Value = TXT8.Text & ""
            rs.Fields("yönaçıklama").Value = TXT9.Text & ""
            rs.Fields("karar").Value = TXT10.Text & ""
            rs.Fields("inddavranışpuanı").Value = TXT11.Text & ""
            rs.Fields("davranışpuanı").Value = TXT12.Text & ""
            rs.Update()
        End If
        rs.Close()
        rs = Nothing
        MsgBox("Kayıt tamamlandı.", MsgBoxStyle.Information, "BİLGİ")
    End Sub
    ''' <summary>
    ''' Copies the score in TXT12 into the Ögrenciler row matching the given name and the current
    ''' year, running the UPDATE statement through Recordset.Open on the shared connection.
    ''' </summary>
    Sub ÖgrenciBilgiGüncelle(xAdSoyad As String)
        Dim SQL As String
        SQL = "update Ögrenciler set davranışpuanı='" & Replace(TXT12.Text, "'", "''") & "' where adsoyad='" & Replace(xAdSoyad, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(SQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
    End Sub
    ''' <summary>
    ''' Resets the form for a newly chosen event: clears the student list, decision fields and all
    ''' inputs, disables them and both buttons, then loads the event before its students, because
    ''' ÖgrenciYükle filters on the OlayKodu that OlayBilgiYükle sets.
    ''' </summary>
    Private Sub ComboOlaylar_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboOlaylar.SelectedIndexChanged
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

    ''' <summary>
    ''' Splits the combo text into a seven-character code and the name after it, skipping the eighth
    ''' character. For example, "ABC1234 Fight" gives OlayKodu "ABC1234" and OlayAdı "Fight". It
    ''' then fills the event text boxes from the matching olaylar row.
    ''' </summary>
    Sub OlayBilgiYükle()
        OlayKodu = Mid(ComboOlaylar.Text, 1, 7)
        OlayAdı = Mid(ComboOlaylar.Text, 9, Len(ComboOlaylar.Text) - 8)
        Dim SQL As String
        SQL = "Select * from olaylar where olaykodu='" & Replace(OlayKodu, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(SQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF = True Then
        Else
            rs.MoveFirst()
            Do While Not rs.EOF
                ' Each row overwrites the same boxes, so when several rows match, the last one's
                ' values remain.
                TXT0.Text = rs.Fields("yer").Value & "" 'YER
                TXT1.Text = rs.Fields("tarih").Value & " - " & rs.Fields("saat").Value & "" 'TARİH VE SAAT
                CMB4.Text = "" 'CEZA YÖNELTİLECEK
                TXT2.Text = rs.Fields("özet").Value & "" 'OLAY ÖZETİ
                TXT5.Text = rs.Fields("kişi").Value & " nın " & rs.Fields("tarihsayı").Value & " tarih ve sayılı dilekçesi"
                '==================================================================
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
                '==================================================================
                rs.MoveNext()
            Loop
        End If
        rs.Close()
        rs = Nothing
    End Sub
    ''' <summary>
    ''' Lists the students of the current event and year that have the fixed status text, then
    ''' selects the first one. Setting SelectedIndex raises ComboÖgrenciler_SelectedIndexChanged,
    ''' which loads that student at once.
    ''' </summary>
    Sub ÖgrenciYükle()
        Dim SQL As String
        Dim durum As String
        durum = "SUÇLANAN ÖĞRENCİ"
        SQL = "Select * from OlayÖgrenciler where olaykodu='" & Replace(OlayKodu, "'", "''") & "' and durumu='" & durum & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs = New ADODB.Recordset
        rs.Open(SQL, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF = True Then
        Else
            With ComboÖgrenciler
                .Items.Clear()
                Do While Not rs.EOF
                    .Items.Add(rs.Fields("adsoyad").Value & "")
                    rs.MoveNext()
                Loop
            End With
        End If
        rs.Close()
        rs = Nothing
        ' The list is enabled only once an event code exists, even when no students were found.
        If OlayKodu <> "" Then
            ComboÖgrenciler.Enabled = True
        End If
        If ComboÖgrenciler.Items.Count > 0 Then
            ComboÖgrenciler.SelectedIndex = 0
        End If
    End Sub

    Sub ÖgrenciTxtTemizle()
        TXT0.Text = ""
        TXT1.Text = ""
        TXT2.Text = ""
        TXT3.Text = ""
        TXT4.Text = ""
        TXT5.Text = ""
        TXT6.Text = ""
        TXT7.Text = ""
        TXT8.Text = ""
        TXT9.Text = ""
        TXT10.Text = ""
        TXT11.Text = ""
        TXT12.Text = ""
    End Sub
    ''' <summary>
    ''' The explicit clears are followed by CMBveriYükle, which clears again and refills, so the
    ''' combos end up repopulated with their choices rather than empty.
    ''' </summary>
    Sub ÖgrenciComboTemizle()
        CMB0.Items.Clear()
        CMB1.Items.Clear()
        CMB2.Items.Clear()
        CMB3.Items.Clear()
        CMB4.Items.Clear()
        CMBveriYükle()
    End Sub
    Sub ÖgrenciTxtEnbFalse()
        TXT0.Enabled = False
        TXT1.Enabled = False
        TXT2.Enabled = False
        TXT3.Enabled = False
        TXT4.Enabled = False
        TXT5.Enabled = False
        TXT6.Enabled = False
        TXT7.Enabled = False
        TXT8.Enabled = False
        TXT9.Enabled = False
        TXT10.Enabled = False
        TXT11.Enabled = False
        TXT12.Enabled = False
    End Sub
    Sub ÖgrenciComboEnbFalse()
        CMB0.Enabled = False
        CMB1.Enabled = False
        CMB2.Enabled = False
        CMB3.Enabled = False
        CMB4.Enabled = False
    End Sub
    Sub ÖgrenciTxtEnbTrue()
        TXT0.Enabled = True
        TXT1.Enabled = True
        TXT2.Enabled = True
        TXT3.Enabled = True
        TXT4.Enabled = True
        TXT5.Enabled = True
        TXT6.Enabled = True
        TXT7.Enabled = True
        TXT8.Enabled = True
        TXT9.Enabled = True
        TXT10.Enabled = True
        TXT11.Enabled = True
        TXT12.Enabled = True
    End Sub
    Sub ÖgrenciComboEnbTrue()
        CMB0.Enabled = True
        CMB1.Enabled = True
        CMB2.Enabled = True
        CMB3.Enabled = True
        CMB4.Enabled = True
    End Sub

    ''' <summary>
    ''' Reloads the student data on every selection change, including the automatic selection made
    ''' at the end of ÖgrenciYükle.
    ''' </summary>
    Private Sub ComboÖgrenciler_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboÖgrenciler.SelectedIndexChanged
        ÖgrenciBilgiYükle()
    End Sub

End Class
