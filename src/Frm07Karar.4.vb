' Loads one student's disciplinary record for the current incident and school year into the
' decision form, then keeps the penalty controls consistent as the board's opinion, penalty and
' regulation article are chosen. ÖgrenciBilgiYükle reads the olayÖgrenciler row and, when
' aggravating reasons are empty, fills them from AldıgiCezalar's penalty history. The class-level
' recordsets rs, rs0 and rs1 are each opened, read, closed and released within one method.
' DavPuanı, set while loading, is the base that the CMB1 handler deducts from. Each combo handler
' finishes by calling KurulKararı once its controls are updated.
Imports ADODB
Partial Public Class Frm07Karar
    Inherits System.Windows.Forms.Form

    Public Sub ÖgrenciBilgiYükle()
        ÖgrenciAdı = ComboÖgrenciler.Text
        ' Single quotes in the incident code and student name are doubled so they stay inside the
        ' SQL string literals.
        Dim SqlÖgrenciBilgi As String = "Select * from olayÖgrenciler where olaykodu='" & Replace(OlayKodu, "'", "''") & "' and adsoyad='" & Replace(ÖgrenciAdı, "'", "''") & "' and ögretimyılı='" & ÖgretimYılı & "'"
        rs = New Recordset
        rs.Open(SqlÖgrenciBilgi, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' With no matching row, the fields keep their current contents and only the enabling step
        ' at the end runs.
        If rs.EOF = True And rs.BOF = True Then
        Else
            TxtKararNo.Text = rs.Fields("kararno").Value & ""
            ' An empty stored decision date shows the current date instead.
            If rs.Fields("karartarihi").Value & "" = "" Then
                TxtKararTarihi.Value = Now
            Else
                TxtKararTarihi.Value = CDate(rs.Fields("karartarihi").Value & "")
            End If

            ' An empty decision number means no decision has been saved yet. Defaults go in first,
            ' and each stored field replaces a control only when it is non-empty. For example, an
            ' empty olayözet leaves TXT3 as "SUÇUNU KABUL EDİYOR".
            If rs.Fields("kararno").Value & "" = "" Then
                TXT3.Text = "SUÇUNU KABUL EDİYOR"
                TXT4.Text = "SUÇLU OLDUĞU YÖNÜNDE"
                If rs.Fields("cezayeri").Value & "" <> "" Then TXT0.Text = rs.Fields("cezayeri").Value & ""
                If rs.Fields("cezatarihi").Value & "" <> "" Then TXT1.Text = rs.Fields("cezatarihi").Value & ""
                If rs.Fields("cezacesidi").Value & "" <> "" Then CMB4.Text = rs.Fields("cezacesidi").Value & ""
                If rs.Fields("cezanedeni").Value & "" <> "" Then TXT2.Text = rs.Fields("cezanedeni").Value & ""

                If rs.Fields("olayözet").Value & "" <> "" Then TXT3.Text = rs.Fields("olayözet").Value & ""
                If rs.Fields("tanıkifadesi").Value & "" <> "" Then TXT4.Text = rs.Fields("tanıkifadesi").Value & ""
                If rs.Fields("deliller").Value & "" <> "" Then TXT5.Text = rs.Fields("deliller").Value & ""
                If rs.Fields("hafifletennedenlar").Value & "" <> "" Then TXT6.Text = rs.Fields("hafifletennedenlar").Value & ""
                If rs.Fields("siddetlendirennedenler").Value & "" <> "" Then
                    TXT7.Text = rs.Fields("siddetlendirennedenler").Value & ""
                Else
                    ' When no aggravating reasons are stored, the student's penalties from all
                    ' years and incidents are proposed instead.
                    TXT7.Text = AldıgiCezalar(ÖgrenciAdı)
                End If

                If rs.Fields("cezauygulamatarihi").Value & "" <> "" Then TXT8.Text = rs.Fields("cezauygulamatarihi").Value & ""
                If rs.Fields("kurulkanaati").Value & "" <> "" Then CMB0.Text = rs.Fields("kurulkanaati").Value & ""
                If rs.Fields("verilenceza").Value & "" <> "" Then CMB1.Text = rs.Fields("verilenceza").Value & ""
                ' Only a short-term suspension uses a day count and an application date. The
                ' stored day count is assigned after this check, so it still reaches CMB2 even
                ' when CMB2 has just been disabled.
                If CMB1.Text = "OKULDAN KISA SÜRELİ UZAKLAŞTIRMA" Then
                    CMB2.Enabled = True
                    TXT8.Enabled = True
                Else
                    CMB2.Text = ""
                    CMB2.Enabled = False
                    TXT8.Text = ""
                    TXT8.Enabled = False
                End If

                If rs.Fields("cezagünsayısı").Value & "" <> "" Then CMB2.Text = rs.Fields("cezagünsayısı").Value & ""
                If rs.Fields("yönmaddesi").Value & "" <> "" Then CMB3.Text = rs.Fields("yönmaddesi").Value & ""
                If rs.Fields("yönceza").Value & "" <> "" Then LBLCEZA.Text = rs.Fields("yönceza").Value & ""
                If rs.Fields("yönaçıklama").Value & "" <> "" Then TXT9.Text = rs.Fields("yönaçıklama").Value & ""
                If rs.Fields("karar").Value & "" <> "" Then TXT10.Text = rs.Fields("karar").Value & ""
                If rs.Fields("inddavranışpuanı").Value & "" <> "" Then TXT11.Text = rs.Fields("inddavranışpuanı").Value & ""
                If rs.Fields("davranışpuanı").Value & "" <> "" Then
                    TXT12.Text = rs.Fields("davranışpuanı").Value & ""
                    ' DavPuanı keeps the stored score as the fixed base for later deductions in
                    ' the CMB1 handler.
                    DavPuanı = Val(rs.Fields("davranışpuanı").Value & "")
                End If
            Else

                ' A decision already exists, so every field is copied as stored, and empty values
                ' blank their controls.
                TXT0.Text = rs.Fields("cezayeri").Value & ""
                TXT1.Text = rs.Fields("cezatarihi").Value & ""
                CMB4.Text = rs.Fields("cezacesidi").Value & ""
                TXT2.Text = rs.Fields("cezanedeni").Value & ""

                TXT3.Text = rs.Fields("olayözet").Value & ""
                TXT4.Text = rs.Fields("tanıkifadesi").Value & ""
                TXT5.Text = rs.Fields("deliller").Value & ""
                TXT6.Text = rs.Fields("hafifletennedenlar").Value & ""
                TXT7.Text = rs.Fields("siddetlendirennedenler").Value & ""
                TXT8.Text = rs.Fields("cezauygulamatarihi").Value & ""
                CMB0.Text = rs.Fields("kurulkanaati").Value & ""
                CMB1.Text = rs.Fields("verilenceza").Value & ""
                If CMB1.Text = "OKULDAN KISA SÜRELİ UZAKLAŞTIRMA" Then
                    CMB2.Enabled = True
                    TXT8.Enabled = True
                Else
                    CMB2.Text = ""
                    CMB2.Enabled = False
                    TXT8.Text = ""
                    TXT8.Enabled = False
                End If

                CMB2.Text = rs.Fields("cezagünsayısı").Value & ""
                CMB3.Text = rs.Fields("yönmaddesi").Value & ""
                LBLCEZA.Text = rs.Fields("yönceza").Value & ""
                TXT9.Text = rs.Fields("yönaçıklama").Value & ""
                TXT10.Text = rs.Fields("karar").Value & ""
                TXT11.Text = rs.Fields("inddavranışpuanı").Value & ""
                TXT12.Text = rs.Fields("davranışpuanı").Value & ""
                ' Val gives 0 for an empty score.
                DavPuanı = Val(rs.Fields("davranışpuanı").Value & "")
            End If
        End If
        ' rs is a shared field, so it is closed and released here before other code reuses it.
        rs.Close()
        rs = Nothing

        ' Controls are enabled only when a student is selected. Nothing here disables them for an
        ' empty name.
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

    ''' <summary>
    ''' Returns one line per past penalty of this student across all incidents and years, in the
    ''' form "&lt;year&gt; Öğretim Yılı &lt;penalty&gt; Cezası ", joined with CRLF. It returns an
    ''' empty string when there are none. For example, two penalised rows give two lines.
    ''' </summary>
    Public Function AldıgiCezalar(ByVal xÖgrAdSoyad As String) As String
        Dim xAldıgiCeza As String = ""
        Dim sqlAldıgıceza As String = "Select * from olayÖgrenciler where adsoyad='" & Replace(xÖgrAdSoyad, "'", "''") & "'"
        rs0 = New Recordset
        rs0.Open(sqlAldıgıceza, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        If rs0.EOF = True And rs0.BOF = True Then
        Else
            rs0.MoveFirst()
            Do While Not rs0.EOF
                ' Rows without an imposed penalty are skipped.
                If rs0.Fields("verilenceza").Value & "" <> "" Then
                    ' The first entry has no leading line break, so the text never starts with an
                    ' empty line.
                    If xAldıgiCeza = "" Then
                        xAldıgiCeza = rs0.Fields("ögretimyılı").Value & " Öğretim Yılı " & rs0.Fields("verilenceza").Value & " Cezası "
                    Else
                        xAldıgiCeza = xAldıgiCeza & vbCrLf & rs0.Fields("ögretimyılı").Value & " Öğretim Yılı " & rs0.Fields("verilenceza").Value & " Cezası "
                    End If
                End If
                rs0.MoveNext()
            Loop
        End If

        rs0.Close()
        rs0 = Nothing

        Return xAldıgiCeza
    End Function

    Private Sub CMB0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMB0.SelectedIndexChanged
        ' Only a guilty opinion allows a penalty to be chosen. Any other opinion clears the
        ' penalty, day count, date, article, explanation and penalty label and locks those
        ' controls.
        If CMB0.Text = "SUÇLU OLDUĞU YÖNÜNDE" Then
            CMB1.Enabled = True
            CMB2.Enabled = True
            CMB3.Enabled = True
            TXT8.Enabled = True
        Else
            CMB1.Text = Nothing
            CMB2.Text = ""
            CMB3.Text = Nothing
            TXT8.Text = ""
            TXT9.Text = ""
            LBLCEZA.Text = ""
            CMB1.Enabled = False
            CMB2.Enabled = False
            CMB3.Enabled = False
            TXT8.Enabled = False
        End If

        KurulKararı()
    End Sub

    Private Sub CMB1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMB1.SelectedIndexChanged
        ' The day count and application date apply only to a short-term suspension and are cleared
        ' otherwise.
        If CMB1.Text = "OKULDAN KISA SÜRELİ UZAKLAŞTIRMA" Then
            CMB2.Enabled = True
            TXT8.Enabled = True
        Else
            CMB2.Text = ""
            CMB2.Enabled = False
            TXT8.Text = ""
            TXT8.Enabled = False
        End If

        ' Each penalty maps to fixed deduction points. Anything else, including an empty
        ' selection, deducts 0.
        If CMB1.Text = "KINAMA" Then
            TXT11.Text = "10"
        ElseIf CMB1.Text = "OKULDAN KISA SÜRELİ UZAKLAŞTIRMA" Then
            TXT11.Text = "20"
        ElseIf CMB1.Text = "OKUL DEĞİŞTİRME" Then
            TXT11.Text = "40"
        ElseIf CMB1.Text = "ÖRGÜN EĞİTİM DIŞINA ÇIKARMA" Then
            TXT11.Text = "80"
        Else
            TXT11.Text = "0"
        End If

        ' The result is always taken from the stored DavPuanı, so changing the penalty
        ' recalculates rather than compounding. For example, 100 with KINAMA gives 90, and 30 with
        ' ÖRGÜN EĞİTİM DIŞINA ÇIKARMA gives -50, which is clamped to 0.
        TXT12.Text = DavPuanı - Val(TXT11.Text)
        If Val(TXT12.Text) < 0 Then TXT12.Text = 0

        KurulKararı()
    End Sub

    Private Sub CMB3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMB3.SelectedIndexChanged
        ' The explanation and penalty label are cleared first so an article with no match leaves
        ' them empty.
        CezaMaddeNo = CMB3.Text
        TXT9.Text = ""
        LBLCEZA.Text = ""
        Dim sqlcezamaddeleri As String = "Select * from cezamaddeleri where madde='" & Replace(CezaMaddeNo, "'", "''") & "'"
        rs1 = New Recordset
        rs1.Open(sqlcezamaddeleri, conn, CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' With no matching article, LBLCEZA and TXT9 stay empty.
        If rs1.EOF = True And rs1.BOF = True Then
        Else
            rs1.MoveFirst()
            ' If several rows share the article, the last one read determines the label and
            ' explanation.
            While rs1.EOF = False
                LBLCEZA.Text = rs1.Fields("ceza").Value & ""
                TXT9.Text = rs1.Fields("açıklama").Value & ""
                rs1.MoveNext()
            End While
        End If

        rs1.Close()
        rs1 = Nothing
        ' KurulKararı runs after the label and explanation reflect the chosen article.
        KurulKararı()
    End Sub

End Class
