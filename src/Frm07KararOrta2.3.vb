' Builds the board's decision text for one student and saves the grid's entries to the
' OlayÖgrenciler table through ADODB. Every value is read from column 1 of GridÖgrenciBilgileri,
' with a fixed row index for each field. KurulKararı composes the decision from rows 9 to 15 and
' writes it to row 16. ÖgrenciBilgiKaydet then inserts or updates one record, matched by event
' code, student name and school year, using the class-level rs, conn and ÖgretimYılı. Saving
' stores row 16 as it stands, so KurulKararı must run first for the text to match the other rows.
Partial Public Class Frm07KararOrta2
    Inherits System.Windows.Forms.Form

    Public Sub KurulKararı()


        ' This default text is kept when row 11 is not exactly "DAVRANIŞIN HATALI OLDUĞU YÖNÜNDE".
        ' It is also kept when row 11 matches but row 15 names none of the three sanctions below.
        Dim karar As String = "ÖĞRENCİ DAVRANIŞLARINI DEĞERLENDİRME KURULUMUZCA YAPILAN İNCELEME, ARAŞTIRMA VE SORUŞTURMA NETİCESİNDE ÖĞRENCİNİN DAVRANIŞININ HATALI OLMADIĞINA KANAAT GETİRİLMİŞ, HERHANGİ BİR YAPTIRIM UYGULANMAMASINA OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."

        With GridÖgrenciBilgileri
            If .Rows(11).Cells(1).Value = "DAVRANIŞIN HATALI OLDUĞU YÖNÜNDE" Then
                If .Rows(15).Cells(1).Value = "UYARMA" Then
                    ' The three branches build the same sentence. It uses rows 12 and 13 as
                    ' "article (clause)", row 15 as the sanction name, and rows 9 and 10 joined by
                    ' a space. Only the sanction word near the end differs, so a change to the
                    ' wording must be made in all three branches.
                    karar = "MEB OKUL ÖNCESİ EĞİTİM VE İLKÖĞRETİM KURUMLARI YÖNETMELİĞİNİN " & .Rows(12).Cells(1).Value & " (" & .Rows(13).Cells(1).Value & ") BENDİNE GÖRE " & .Rows(15).Cells(1).Value & " YAPTIRIMINI GEREKTİREN FİİL VE DAVRANIŞLARDAN OLDUĞUNDAN " & " ANCAK " & .Rows(9).Cells(1).Value & " " & .Rows(10).Cells(1).Value & " NEDENLERİ DİKKATE ALINARAK UYARMA YAPTIRIMI UYGULANMASINA OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."
                ElseIf .Rows(15).Cells(1).Value = "KINAMA" Then
                    karar = "MEB OKUL ÖNCESİ EĞİTİM VE İLKÖĞRETİM KURUMLARI YÖNETMELİĞİNİN " & .Rows(12).Cells(1).Value & " (" & .Rows(13).Cells(1).Value & ") BENDİNE GÖRE " & .Rows(15).Cells(1).Value & " YAPTIRIMINI GEREKTİREN FİİL VE DAVRANIŞLARDAN OLDUĞUNDAN " & " ANCAK " & .Rows(9).Cells(1).Value & " " & .Rows(10).Cells(1).Value & " NEDENLERİ DİKKATE ALINARAK KINAMA YAPTIRIMI UYGULANMASINA OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."
                ElseIf .Rows(15).Cells(1).Value = "OKUL DEĞİŞTİRME" Then
                    karar = "MEB OKUL ÖNCESİ EĞİTİM VE İLKÖĞRETİM KURUMLARI YÖNETMELİĞİNİN " & .Rows(12).Cells(1).Value & " (" & .Rows(13).Cells(1).Value & ") BENDİNE GÖRE " & .Rows(15).Cells(1).Value & " YAPTIRIMINI GEREKTİREN FİİL VE DAVRANIŞLARDAN OLDUĞUNDAN " & " ANCAK " & .Rows(9).Cells(1).Value & " " & .Rows(10).Cells(1).Value & " NEDENLERİ DİKKATE ALINARAK OKUL DEĞİŞTİRME YAPTIRIMI UYGULANMASINA OY BİRLİĞİ İLE KARAR VERİLMİŞTİR."
                End If
            End If
            ' Row 16 is overwritten on every call, so any manual edit there is lost.
            .Rows(16).Cells(1).Value = karar
        End With
    End Sub

    ''' <summary>
    ''' Commits the edit as soon as the cell becomes dirty, so code that reads Value sees the new
    ''' entry while the cell is still being edited.
    ''' </summary>
    Private Sub GridÖgrenciBilgileri_CurrentCellDirtyStateChanged(sender As Object, e As EventArgs) Handles GridÖgrenciBilgileri.CurrentCellDirtyStateChanged
        If GridÖgrenciBilgileri.IsCurrentCellDirty Then
            GridÖgrenciBilgileri.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub


    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        ÖgrenciBilgiKaydet()
    End Sub
    Public Sub ÖgrenciBilgiKaydet()
        With GridÖgrenciBilgileri
            Dim sorgu As String
            ' Row 0 is required. Focus moves to it, and the save stops before any database access.
            If .Rows(0).Cells(1).Value = "" Then
                .CurrentCell = .Rows(0).Cells(1)
                MsgBox("Karar no girilmelidir. İŞLEM İPTAL EDİLDİ...", MsgBoxStyle.Critical, "UYARI")
                Exit Sub
            End If


            ÖgrenciAdı = LBLögrenci.Text
            OlayKodu = TXTolaykodu.Text


            ' Row 1 is replaced with the date picker's short date string, so the stored date
            ' always follows the picker in the current culture's format.
            .Rows(1).Cells(1).Value = TxtKararTarihi.Value.ToShortDateString
            ' Single quotes are doubled so each value stays inside its SQL literal, for example
            ' O'Brien becomes O''Brien.
            sorgu = "Select * from OlayÖgrenciler where olaykodu='" & Replace(OlayKodu, "'", "''") & "' and adsoyad='" & Replace(ÖgrenciAdı, "'", "''") & "' and ögretimyılı='" & Replace(ÖgretimYılı, "'", "''") & "'"
            rs = New ADODB.Recordset
            ' A dynamic cursor with optimistic locking lets AddNew and Update be called on this
            ' result.
            rs.Open(sorgu, conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            Try
            ' EOF and BOF are both true only when no record matched, so a new record is added.
            ' Otherwise the current, first matching record is updated.
            If rs.EOF And rs.BOF Then
                rs.AddNew()
                ' Appending "" turns a Nothing cell value into an empty string. Row-to-field pairs
                ' are repeated in the update branch below, and both lists must stay in the same
                ' order.
                rs.Fields("kararno").Value = .Rows(0).Cells(1).Value & ""
                rs.Fields("karartarihi").Value = .Rows(1).Cells(1).Value & ""
                rs.Fields("cezayeri").Value = .Rows(2).Cells(1).Value & ""
                rs.Fields("cezatarihi").Value = .Rows(3).Cells(1).Value & ""
                rs.Fields("cezacesidi").Value = .Rows(4).Cells(1).Value & ""
                rs.Fields("cezanedeni").Value = .Rows(5).Cells(1).Value & ""
                rs.Fields("olayözet").Value = .Rows(6).Cells(1).Value & ""
                rs.Fields("tanıkifadesi").Value = .Rows(7).Cells(1).Value & ""
                rs.Fields("deliller").Value = .Rows(8).Cells(1).Value & ""
                rs.Fields("hafifletennedenlar").Value = .Rows(9).Cells(1).Value & ""
                rs.Fields("siddetlendirennedenler").Value = .Rows(10).Cells(1).Value & ""
                rs.Fields("kurulkanaati").Value = .Rows(11).Cells(1).Value & ""
                rs.Fields("yönmaddesi").Value = .Rows(12).Cells(1).Value & ""
                rs.Fields("yönceza").Value = .Rows(13).Cells(1).Value & ""
                rs.Fields("yönaçıklama").Value = .Rows(14).Cells(1).Value & ""
                rs.Fields("verilenceza").Value = .Rows(15).Cells(1).Value & ""
                rs.Fields("karar").Value = .Rows(16).Cells(1).Value & ""
                rs.Update()
            Else


                rs.Fields("kararno").Value = .Rows(0).Cells(1).Value & ""
                rs.Fields("karartarihi").Value = .Rows(1).Cells(1).Value & ""
                rs.Fields("cezayeri").Value = .Rows(2).Cells(1).Value & ""
                rs.Fields("cezatarihi").Value = .Rows(3).Cells(1).Value & ""
                rs.Fields("cezacesidi").Value = .Rows(4).Cells(1).Value & ""
                rs.Fields("cezanedeni").Value = .Rows(5).Cells(1).Value & ""
                rs.Fields("olayözet").Value = .Rows(6).Cells(1).Value & ""
                rs.Fields("tanıkifadesi").Value = .Rows(7).Cells(1).Value & ""
                rs.Fields("deliller").Value = .Rows(8).Cells(1).Value & ""
                rs.Fields("hafifletennedenlar").Value = .Rows(9).Cells(1).Value & ""
                rs.Fields("siddetlendirennedenler").Value = .Rows(10).Cells(1).Value & ""
                rs.Fields("kurulkanaati").Value = .Rows(11).Cells(1).Value & ""
                rs.Fields("yönmaddesi").Value = .Rows(12).Cells(1).Value & ""
                rs.Fields("yönceza").Value = .Rows(13).Cells(1).Value & ""
                rs.Fields("yönaçıklama").Value = .Rows(14).Cells(1).Value & ""
                rs.Fields("verilenceza").Value = .Rows(15).Cells(1).Value & ""
                rs.Fields("karar").Value = .Rows(16).Cells(1).Value & ""
                rs.Update()

            End If
            Finally
                ' If Update threw, the record is still in edit mode. ADO raises an error when
                ' Close is called during an edit, so pending changes are discarded first.
                If rs.EditMode <> ADODB.EditModeEnum.adEditNone Then rs.CancelUpdate()
                rs.Close()
                rs = Nothing
            End Try
            ' This message is reached only when the Try block finished without an exception.
            ' Otherwise the exception leaves the method after Finally runs.
            MsgBox("Kayıt tamamlandı.", MsgBoxStyle.Information, "BİLGİ")
        End With

    End Sub

End Class
