' Builds the board's written decision for a student discipline case and reads related student and
' penalty records from the database. Changing CMB0, CMB1 or CMB3 ends with a call to KurulKararı,
' which rebuilds TXT10 from the current combo texts, LBLCEZA and TXT6/TXT7. CMB3 first looks up
' the chosen article's penalty and explanation so that the rebuild can use them. AldıgiCezalar and
' ÖgrenciBilgiAl both use the shared rs0 recordset and the shared conn connection. ÖgrenciBilgiAl
' writes into shared fields rather than returning a value, and printing collects board member
' names from a dialog before calling YazKarar.
Partial Public Class Frm07KararOrta
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Matches the student by name only, with no year filter, so penalties from every year are
    ''' returned. Rows with an empty verilenceza are skipped, and no rows gives "". For example, two
    ''' penalised rows give "yearA Öğretim Yılı X Cezası " then vbCrLf then the same pattern for the
    ''' second row.
    ''' </summary>
    Public Function AldıgiCezalar(ByVal xÖgrAdSoyad As String) As String
        AldıgiCezalar = ""
        ' Single quotes are doubled so that a name such as O'Neil stays inside the SQL string
        ' literal.
        Dim sql As String = "Select * from olayÖgrenciler where adsoyad='" & Replace(xÖgrAdSoyad, "'", "''") & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' EOF and BOF both true means the query returned no rows.
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            Do While rs0.EOF = False
                ' Appending "" turns a DBNull column into an empty string, so the comparison works
                ' on null values.
                If (rs0.Fields("verilenceza").Value & "") <> "" Then
                    ' The first penalty starts the text, and later ones are appended after a line
                    ' break, so there is no leading vbCrLf.
                    If AldıgiCezalar = "" Then
                        AldıgiCezalar = rs0.Fields("ögretimyılı").Value & " Öğretim Yılı " & rs0.Fields("verilenceza").Value & " Cezası "
                    Else
                        AldıgiCezalar = AldıgiCezalar & vbCrLf & rs0.Fields("ögretimyılı").Value & " Öğretim Yılı " & rs0.Fields("verilenceza").Value & " Cezası "
                    End If
                End If
                rs0.MoveNext()
            Loop
        End If
        ' rs0 is shared with ÖgrenciBilgiAl, so it is closed and cleared before returning.
        rs0.Close()
        rs0 = Nothing
    End Function

    Private Sub CMB0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMB0.SelectedIndexChanged
        ' Only this exact text enables the sanction and article choices. Any other choice clears
        ' them along with TXT9 and LBLCEZA, so the decision falls back to the default text.
        If CMB0.Text = "DAVRANIŞIN HATALI OLDUĞU YÖNÜNDE" Then
            CMB1.Enabled = True
            CMB3.Enabled = True
        Else
            CMB1.Text = Nothing
            CMB3.Text = Nothing
            TXT9.Text = ""
            LBLCEZA.Text = ""
            CMB1.Enabled = False
            CMB3.Enabled = False
        End If
        Call KurulKararı()
    End Sub

    Private Sub CMB1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMB1.SelectedIndexChanged
        Call KurulKararı()
    End Sub

    Private Sub CMB3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMB3.SelectedIndexChanged
        CezaMaddeNo = CMB3.Text
        TXT9.Text = ""
        LBLCEZA.Text = ""
        ' Filters on both OkulTürü and the article, so the same article number can give different
        ' penalties for different school types.
        Dim sql As String = "Select * from cezamaddeleri where okultürü='" & Replace(OkulTürü, "'", "''") & "' and madde='" & Replace(CezaMaddeNo, "'", "''") & "'"
        rs1 = New ADODB.Recordset
        rs1.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs1.EOF And rs1.BOF Then
        Else
            rs1.MoveFirst()
            ' If several rows match, the last row's values remain; if none match, both fields stay
            ' empty from the clearing above.
            Do While rs1.EOF = False
                LBLCEZA.Text = rs1.Fields("ceza").Value & ""
                TXT9.Text = rs1.Fields("açıklama").Value & ""
                rs1.MoveNext()
            Loop
        End If
        rs1.Close()
        rs1 = Nothing
        ' Runs after the lookup, so the rebuilt decision uses the new LBLCEZA.
        Call KurulKararı()
    End Sub

    Sub KurulKararı()
        ' This default stays when CMB0 is not the fault option or when CMB1 matches none of the
        ' three sanctions.
        Dim str As String = "ÖĞRENCİ DAVRANIŞLARINI DEĞERLENDİRME KURULUMUZCA YAPILAN İNCELEME, ARAŞTIRMA VE SORUŞTURMA NETİCESİNDE ÖĞRENCİNİN DAVRANIŞININ HATALI OLMADIĞINA KANAAT GETİRİLMİŞ, HERHANGİ BİR YAPTIRIM UYGULANMAMASINA OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."

        If CMB0.Text = "DAVRANIŞIN HATALI OLDUĞU YÖNÜNDE" Then
            If CMB1.Text = "UYARMA" Then
                ' TXT6 and TXT7 are joined with no separator between them.
                str = "MEB OKUL ÖNCESİ EĞİTİM VE İLKÖĞRETİM KURUMLARI YÖNETMELİĞİNİN " & CMB3.Text & " BENDİNE GÖRE " & LBLCEZA.Text &
                " YAPTIRIMINI GEREKTİREN FİİL VE DAVRANIŞLARDAN OLDUĞUNDAN  ANCAK " & TXT6.Text & TXT7.Text &
                " NEDENLERİ DİKKATE ALINARAK UYARMA YAPTIRIMI UYGULANMASINA OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."
            ElseIf CMB1.Text = "KINAMA" Then
                str = "MEB OKUL ÖNCESİ EĞİTİM VE İLKÖĞRETİM KURUMLARI YÖNETMELİĞİNİN " & CMB3.Text & " BENDİNE GÖRE " & LBLCEZA.Text &
                " YAPTIRIMINI GEREKTİREN FİİL VE DAVRANIŞLARDAN OLDUĞUNDAN  ANCAK " & TXT6.Text & TXT7.Text &
                " NEDENLERİ DİKKATE ALINARAK KINAMA YAPTIRIMI UYGULANMASINA OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."
            ElseIf CMB1.Text = "OKUL DEĞİŞTİRME" Then
                str = "MEB OKUL ÖNCESİ EĞİTİM VE İLKÖĞRETİM KURUMLARI YÖNETMELİĞİNİN " & CMB3.Text & " BENDİNE GÖRE " & LBLCEZA.Text &
                " YAPTIRIMINI GEREKTİREN FİİL VE DAVRANIŞLARDAN OLDUĞUNDAN  ANCAK " & TXT6.Text & TXT7.Text &
                " NEDENLERİ DİKKATE ALINARAK OKUL DEĞİŞTİRME YAPTIRIMI UYGULANMASINA OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."
            End If
        End If
        ' TXT10 is overwritten on every call, so any manual edits there are lost on the next combo
        ' change.
        TXT10.Text = str
    End Sub

    Private Sub BtnYazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnYazdir.Click
        ' When DemoBoolean is False, the about form is shown modally and printing stops.
        If DemoBoolean = False Then
            Dim HakkımdaForm As New Frm17Hakkinda
            HakkımdaForm.ShowDialog()
            HakkımdaForm.Dispose()
            Exit Sub
        End If
        Dim YenidenAl As New Frm07Yazdir
        Dim Cevap = YenidenAl.ShowDialog()
        ' Member names are copied and YazKarar is called only on OK, and the dialog is disposed
        ' either way.
        If Cevap = System.Windows.Forms.DialogResult.OK Then
            KurulBaşkanı = YenidenAl.yBaskan
            Üye1 = YenidenAl.yÜye1
            Üye2 = YenidenAl.yÜye2
            Üye3 = YenidenAl.yÜye3
            Üye4 = YenidenAl.yÜye4
            Call YazKarar()
        End If
        YenidenAl.Dispose()
    End Sub

    ''' <summary>
    ''' Loads the student matching both name and the current ÖgretimYılı into shared fields. If no
    ''' row matches, the fields keep their previous values; if several match, the last one wins.
    ''' </summary>
    Public Sub ÖgrenciBilgiAl(ByVal xAdSoyad As String)
        Dim sql As String = "Select * from Ögrenciler where adsoyad='" & Replace(xAdSoyad, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
        rs0 = New ADODB.Recordset
        rs0.Open(sql, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            Do While rs0.EOF = False
                adsoyad = rs0.Fields("adsoyad").Value & ""
                cinsiyet = rs0.Fields("cinsiyet").Value & ""
                okul = rs0.Fields("okul").Value & ""
                okulno = rs0.Fields("okulno").Value & ""
                sınıf = rs0.Fields("sınıf").Value & ""
                dogumtarihi = rs0.Fields("dogumtarihi").Value & ""
                ' The row's ögretimyılı is stored in YarıYıl.
                YarıYıl = rs0.Fields("ögretimyılı").Value & ""
                basaridurumu = rs0.Fields("basaridurumu").Value & ""
                saglıkdurumu = rs0.Fields("saglıkdurumu").Value & ""
                anneadı = rs0.Fields("anneadı").Value & ""
                anneyas = rs0.Fields("anneyas").Value & ""
                anneegitim = rs0.Fields("anneegitim").Value & ""
                annehayatta = rs0.Fields("annehayatta").Value & ""
                anneöz = rs0.Fields("anneöz").Value & ""
                annebirlikte = rs0.Fields("annebirlikte").Value & ""
                babaadı = rs0.Fields("babaadı").Value & ""
                babayas = rs0.Fields("babayas").Value & ""
                babaegitim = rs0.Fields("babaegitim").Value & ""
                babahayatta = rs0.Fields("babahayatta").Value & ""
                babaöz = rs0.Fields("babaöz").Value & ""
                bababirlikte = rs0.Fields("bababirlikte").Value & ""
                ekonomikdurum = rs0.Fields("ekonomikdurum").Value & ""
                kardes = rs0.Fields("kardes").Value & ""
                veliadres = rs0.Fields("veliadres").Value & ""
                cezaaldımı = rs0.Fields("cezaaldımı").Value & ""
                rs0.MoveNext()
            Loop
        End If
        rs0.Close()
        rs0 = Nothing
    End Sub
End Class
