' Turns the disciplinary board's choices on this form into a decision paragraph, gates printing
' behind a flag, and loads one student's record into form fields. KurulKararı picks wording by
' school type (the "LİSE" branch cites the secondary-school regulation, every other type the
' primary one), then by the verdict in CMB0 and the penalty in CMB1, and puts the result in TXT10.
' BtnYazdir_Click stores the board member names from a dialog in shared dsp_Modül fields and then
' calls YazKarar. ÖgrenciBilgiAl opens a query through the shared dsp_Modül.rs0 recordset and
' closes it before returning.
Partial Public Class Frm07Karar
    Inherits System.Windows.Forms.Form

    Public Sub KurulKararı()
        Dim xKarar As String
        ' The two top-level branches differ only in the regulation name and the not-guilty
        ' wording, so a wording change usually has to be made in both.
        If dsp_Modül.OkulTürü = "LİSE" Then
            ' Any CMB0 text other than the exact guilty phrase, including an empty box, falls to
            ' the not-guilty paragraph.
            If CMB0.Text = "SUÇLU OLDUĞU YÖNÜNDE" Then
                If CMB1.Text = "SÖZLÜ OLARAK UYARMA" Then
                    ' The caller's mitigating reasons in TXT6 and TXT7 are joined with no
                    ' separator, so any spacing between them must come from the text boxes
                    ' themselves.
                    xKarar = "MEB ORTAÖĞRETİM KURUMLARI YÖNETMELİĞİNİN " & CMB3.Text & " BENDİNE GÖRE " & LBLCEZA.Text & " CEZASINI GEREKTİREN FİİL VE DAVRANIŞLARDAN OLDUĞUNDAN " & " ANCAK " & TXT6.Text & TXT7.Text & " NEDENLERİ DİKKATE ALINARAK SÖZLÜ OLARAK UYARILMASINA OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."
                ElseIf CMB1.Text = "TOPLUM HİZMETİ" Then
                    xKarar = "MEB ORTAÖĞRETİM KURUMLARI YÖNETMELİĞİNİN " & CMB3.Text & " BENDİNE GÖRE " & LBLCEZA.Text & " CEZASINI GEREKTİREN FİİL VE DAVRANIŞLARDAN OLDUĞUNDAN " & " ANCAK " & TXT6.Text & TXT7.Text & " NEDENLERİ DİKKATE ALINARAK BİR TOPLUM HİZMETİ VERİLMESİNE OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."
                Else
                    ' When the penalty given equals the one the act calls for (LBLCEZA), the
                    ' reasons clause is left out. Otherwise the text says a different penalty was
                    ' chosen "ANCAK" after those reasons.
                    If LBLCEZA.Text = CMB1.Text Then
                        xKarar = "1. MEB ORTAÖĞRETİM KURUMLARI YÖNETMELİĞİNİN " & CMB3.Text & " BENDİNE GÖRE " & LBLCEZA.Text & " CEZASINI GEREKTİREN FİİL VE DAVRANIŞLARDAN OLDUĞUNDAN " & CMB2.Text & " " & CMB1.Text & " CEZASI VERİLMESİNE,"
                        ' The dated second item appears only when CMB2 has text. For example, with
                        ' an empty CMB2 the result is item 1 followed directly by the closing vote
                        ' line.
                        If CMB2.Text <> "" Then
                            xKarar = xKarar & vbCrLf & "2. CEZANIN " & TXT8.Text & " TARİHİNDE/TARİHLERİNDE UYGULANMASINA"
                        End If
                    Else
                        xKarar = "1. MEB ORTAÖĞRETİM KURUMLARI YÖNETMELİĞİNİN " & CMB3.Text & " BENDİNE GÖRE " & LBLCEZA.Text & " CEZASINI GEREKTİREN FİİL VE DAVRANIŞLARDAN OLDUĞUNDAN " & " ANCAK " & TXT6.Text & TXT7.Text & " NEDENLERİ DİKKATE ALINARAK " & CMB2.Text & " " & CMB1.Text & " CEZASI VERİLMESİNE,"
                        If CMB2.Text <> "" Then
                            xKarar = xKarar & vbCrLf & "2. CEZANIN " & TXT8.Text & " TARİHİNDE/TARİHLERİNDE UYGULANMASINA,"
                        End If
                    End If
                    ' The closing vote sentence is appended after both numbered forms, so it
                    ' always ends on its own line.
                    xKarar = xKarar & vbCrLf & "OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."
                End If
            Else
                ' Unlike the other school types, the board name here comes from dsp_Modül.KurulAdı
                ' passed through TurkceYap rather than fixed text.
                xKarar = dsp_Modül.TurkceYap(dsp_Modül.KurulAdı) & " KURULUMUZCA YAPILAN İNCELEME, ARAŞTIRMA VE SORUŞTURMA NETİCESİNDE SUÇSUZ OLDUĞUNA KANAAT GETİRİLMİŞ, HERHANGİ BİR CEZAİ İŞLEM UYGULANMAMASINA OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."
            End If
        Else 'OKUL ÖNCESİ - İLKÖĞRETİM
            If CMB0.Text = "SUÇLU OLDUĞU YÖNÜNDE" Then
                If CMB1.Text = "SÖZLÜ OLARAK UYARMA" Then
                    xKarar = "MEB İLKÖĞRETİM KURUMLARI YÖNETMELİĞİNİN " & CMB3.Text & " BENDİNE GÖRE " & LBLCEZA.Text & " CEZASINI GEREKTİREN FİİL VE DAVRANIŞLARDAN OLDUĞUNDAN " & " ANCAK " & TXT6.Text & TXT7.Text & " NEDENLERİ DİKKATE ALINARAK SÖZLÜ OLARAK UYARILMASINA OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."
                ElseIf CMB1.Text = "TOPLUM HİZMETİ" Then
                    xKarar = "MEB İLKÖĞRETİM KURUMLARI YÖNETMELİĞİNİN " & CMB3.Text & " BENDİNE GÖRE " & LBLCEZA.Text & " CEZASINI GEREKTİREN FİİL VE DAVRANIŞLARDAN OLDUĞUNDAN " & " ANCAK " & TXT6.Text & TXT7.Text & " NEDENLERİ DİKKATE ALINARAK BİR TOPLUM HİZMETİ VERİLMESİNE OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."
                Else
                    If LBLCEZA.Text = CMB1.Text Then
                        xKarar = "1. MEB İLKÖĞRETİM KURUMLARI YÖNETMELİĞİNİN " & CMB3.Text & " BENDİNE GÖRE " & LBLCEZA.Text & " CEZASINI GEREKTİREN FİİL VE DAVRANIŞLARDAN OLDUĞUNDAN " & CMB2.Text & " " & CMB1.Text & " CEZASI VERİLMESİNE,"
                        If CMB2.Text <> "" Then
                            xKarar = xKarar & vbCrLf & "2. CEZANIN " & TXT8.Text & " TARİHİNDE/TARİHLERİNDE UYGULANMASINA"
                        End If
                    Else
                        xKarar = "1. MEB İLKÖĞRETİM KURUMLARI YÖNETMELİĞİNİN " & CMB3.Text & " BENDİNE GÖRE " & LBLCEZA.Text & " CEZASINI GEREKTİREN FİİL VE DAVRANIŞLARDAN OLDUĞUNDAN " & " ANCAK " & TXT6.Text & TXT7.Text & " NEDENLERİ DİKKATE ALINARAK " & CMB2.Text & " " & CMB1.Text & " CEZASI VERİLMESİNE,"
                        If CMB2.Text <> "" Then
                            xKarar = xKarar & vbCrLf & "2. CEZANIN " & TXT8.Text & " TARİHİNDE/TARİHLERİNDE UYGULANMASINA,"
                        End If
                    End If
                    xKarar = xKarar & vbCrLf & "OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."

                End If
            Else
                ' Non-"LİSE" schools use a fixed board name in the not-guilty text.
                xKarar = "ÖĞRENCİ DAVRANIŞLARINI DEĞERLENDİRME KURULUMUZCA YAPILAN İNCELEME, ARAŞTIRMA VE SORUŞTURMA NETİCESİNDE SUÇSUZ OLDUĞUNA KANAAT GETİRİLMİŞ, HERHANGİ BİR CEZAİ İŞLEM UYGULANMAMASINA OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."
            End If
        End If
        ' TXT10 is overwritten on every call, so edits typed into it are lost when the decision is
        ' rebuilt.
        TXT10.Text = xKarar
    End Sub

    Private Sub BtnYazdir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnYazdir.Click

        ' When DemoBoolean is False, the print dialog is never shown; only Frm17Hakkinda opens and
        ' the handler returns.
        If Module_Pasword.DemoBoolean = False Then
            Dim xShow As New Frm17Hakkinda
            xShow.ShowDialog()
            xShow.Dispose()
            Exit Sub
        End If
        Dim SendYazdir As New Frm07Yazdir
        Dim DR As DialogResult = SendYazdir.ShowDialog
        If DR = DialogResult.OK Then

            ' The five names are copied into shared module fields before YazKarar runs, and only
            ' when the dialog returns OK. A cancelled dialog leaves the earlier values in place.
            dsp_Modül.KurulBaşkanı = SendYazdir.yBaskan
            dsp_Modül.Üye1 = SendYazdir.yÜye1
            dsp_Modül.Üye2 = SendYazdir.yÜye2
            dsp_Modül.Üye3 = SendYazdir.yÜye3
            dsp_Modül.Üye4 = SendYazdir.yÜye4
            YazKarar()
        End If
        ' The dialog is disposed whether or not it was confirmed.
        SendYazdir.Dispose()
    End Sub
    Public Sub ÖgrenciBilgiAl(ByVal xAdSoyad As String)
        ' The ? placeholders are bound in order by the two parameters below. The student name and
        ' the current teaching year both have to match.
        Dim rssql As String = "Select * from Ögrenciler where adsoyad=? and ögretimyılı=?"
        Dim rsCmd As New ADODB.Command
        rsCmd.ActiveConnection = dsp_Modül.conn
        rsCmd.CommandText = rssql
        ' Appending "" turns a Nothing name into an empty string, so the parameter always gets a
        ' string.
        rsCmd.Parameters.Append(rsCmd.CreateParameter("adsoyad", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, xAdSoyad & ""))
        rsCmd.Parameters.Append(rsCmd.CreateParameter("ogretimyili", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, dsp_Modül.ÖgretimYılı & ""))
        dsp_Modül.rs0 = New ADODB.Recordset
        dsp_Modül.rs0.Open(rsCmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' EOF and BOF both true means no matching row. Jumping to ÇIK skips MoveFirst, which would
        ' fail on an empty set, but still closes the recordset.
        If dsp_Modül.rs0.EOF And dsp_Modül.rs0.BOF Then
            GoTo ÇIK
        End If
        dsp_Modül.rs0.MoveFirst()
        ' Every matching row overwrites the same form-level variables, so with duplicate name and
        ' year rows the last row read wins.
        Do Until dsp_Modül.rs0.EOF
            ' Concatenating with "" turns a DBNull field into an empty string instead of raising a
            ' conversion error.
            adsoyad = dsp_Modül.rs0.Fields("adsoyad").Value & ""
            tcno = dsp_Modül.rs0.Fields("tcno").Value & ""
            okulno = dsp_Modül.rs0.Fields("okulno").Value & ""
            sınıf = dsp_Modül.rs0.Fields("sınıf").Value & ""
            dogumtarihi = dsp_Modül.rs0.Fields("dogumtarihi").Value & ""
            dogumyeri = dsp_Modül.rs0.Fields("dogumyeri").Value & ""
            veliadı = dsp_Modül.rs0.Fields("veliadı").Value & ""
            velitelno = dsp_Modül.rs0.Fields("velitelno").Value & ""
            veliadres = dsp_Modül.rs0.Fields("veliadres").Value & ""
            gündüzlü = dsp_Modül.rs0.Fields("gündüzlü").Value & ""
            basaridurumu = dsp_Modül.rs0.Fields("basaridurumu").Value & ""
            saglıkdurumu = dsp_Modül.rs0.Fields("saglıkdurumu").Value & ""
            ekonomikdurum = dsp_Modül.rs0.Fields("ekonomikdurum").Value & ""
            nerdekalıyor = dsp_Modül.rs0.Fields("nerdekalıyor").Value & ""
            annebabasag = dsp_Modül.rs0.Fields("annebabasag").Value & ""
            annebabaöz = dsp_Modül.rs0.Fields("annebabaöz").Value & ""
            nerdeokuyor = dsp_Modül.rs0.Fields("nerdeokuyor").Value & ""
            büyüdügücevre = dsp_Modül.rs0.Fields("büyüdügücevre").Value & ""
            cezaaldımı = dsp_Modül.rs0.Fields("cezaaldımı").Value & ""
            davranışpuanı = dsp_Modül.rs0.Fields("davranışpuanı").Value & ""
            dsp_Modül.rs0.MoveNext()

        Loop
ÇIK:    dsp_Modül.rs0.Close()
        ' Clearing the shared rs0 after Close leaves no open recordset in the module for other
        ' code to reuse by mistake.
        dsp_Modül.rs0 = Nothing
    End Sub
End Class
