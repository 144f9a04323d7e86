' Shows one student's entry for an incident in a dialog and lets the user edit, copy or paste the
' statement text before saving it. The constructor only stores the passed values, and Load copies
' them into the text boxes. Saving reads the boxes back and runs a parameterized ADODB query on
' the shared connection `conn`, using the recordset `rs0`. It writes the text into every matching
' OlayÖgrenciler row and then closes the dialog with OK.
Imports ADODB
Public Class Frm05ifadeMetni
    Dim nOlayKodu, nOlay, nSınıf, nNo, nAdSoyad, nDurum, nİfade As String

    Sub New(xOlay As String, xAdSoyad As String, xSınıf As String, xNo As String, xDurum As String, xİfade As String)
        ' This call is required by the designer.
        InitializeComponent()

        ' The values are held in fields until Load, which is where the controls get filled.
        nOlay = xOlay
        nSınıf = xSınıf
        nNo = xNo
        nAdSoyad = xAdSoyad
        nDurum = xDurum
        nİfade = xİfade
    End Sub

    Private Sub Frm05ifadeMetni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Icon = AnaFrm.Icon
        ' receives
        TxtOlayAdı.Text = nOlay
        TxtSınıf.Text = nSınıf
        TxtNo.Text = nNo
        TxtAdSoyad.Text = nAdSoyad
        TxtDurumu.Text = nDurum
        TXTifadeMetni.Text = nİfade

        ' Paste is enabled when the clipboard holds any format at all; if GetDataObject returns
        ' Nothing, the comparison yields Nothing and the button is disabled.
        If System.Windows.Forms.Clipboard.GetDataObject()?.GetFormats().Length > 0 Then BtnYapistir.Enabled = True Else BtnYapistir.Enabled = False
    End Sub

    Private Sub TXTifadeMetni_TextChanged(sender As Object, e As EventArgs) Handles TXTifadeMetni.TextChanged
        ' This also runs when Load assigns the initial text, so the count is correct from the
        ' start.
        LBLKarakterSayisi.Text = "Metin Karakter Sayısı: " & TXTifadeMetni.Text.Length
    End Sub

    Private Sub BtnİfadeKaydet_Click(sender As Object, e As EventArgs) Handles BtnİfadeKaydet.Click
        Dim nSql As String

        ' The incident code is the first 7 characters of the incident box, so "OLY0012 - Kavga"
        ' gives "OLY0012"; shorter text is used whole.
        nOlayKodu = Mid(TxtOlayAdı.Text, 1, 7)
        nAdSoyad = TxtAdSoyad.Text
        nSınıf = TxtSınıf.Text
        nNo = TxtNo.Text
        nDurum = TxtDurumu.Text
        nİfade = TXTifadeMetni.Text
        nSql = "Select * from OlayÖgrenciler where olaykodu=? and ögretimyılı=? and adsoyad=?" &
            " and sınıf=? and okulno=?"
        Dim nKomut As New Command
        nKomut.ActiveConnection = conn
        nKomut.CommandText = nSql
        ' ADODB binds the parameters by position, so the Append order must match the order of the
        ' ? placeholders.
        nKomut.Parameters.Append(nKomut.CreateParameter("olaykodu", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, nOlayKodu))
        nKomut.Parameters.Append(nKomut.CreateParameter("ogretimyili", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, ÖgretimYılı))
        nKomut.Parameters.Append(nKomut.CreateParameter("adsoyad", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, nAdSoyad))
        nKomut.Parameters.Append(nKomut.CreateParameter("sinif", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, nSınıf))
        nKomut.Parameters.Append(nKomut.CreateParameter("okulno", DataTypeEnum.adVarWChar, ParameterDirectionEnum.adParamInput, 255, nNo))
        rs0 = New Recordset
        ' An updatable cursor with optimistic locking is needed so the loop below can write to the
        ' rows.
        rs0.Open(nKomut, , CursorTypeEnum.adOpenDynamic, LockTypeEnum.adLockOptimistic)

        ' When EOF and BOF are both true, no row matched; nothing is written, but the dialog still
        ' returns OK.
        If rs0.EOF And rs0.BOF Then
        Else
            rs0.MoveFirst()
            Do Until rs0.EOF
                ' Duplicate matching rows all receive the same text.
                rs0.Fields("ifademetni").Value = nİfade
                rs0.Update()
                rs0.MoveNext()
            Loop
        End If

        rs0.Close()
        rs0 = Nothing
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub

    Private Sub BtnKopyala_Click(sender As Object, e As EventArgs) Handles BtnKopyala.Click
        If TXTifadeMetni.Text <> String.Empty Then
            System.Windows.Forms.Clipboard.SetText(TXTifadeMetni.Text)
            MsgBox("İfade metni kopyalandı.", MsgBoxStyle.Information, "BİLGİ")
        Else
            System.Windows.Forms.Clipboard.Clear()
            MsgBox("İfade metni boş olduğu için Hafıza temizlendi.", MsgBoxStyle.Information, "BİLGİ")
        End If
        ' The paste state is checked again because Clear leaves the clipboard with no formats.
        If System.Windows.Forms.Clipboard.GetDataObject()?.GetFormats().Length > 0 Then BtnYapistir.Enabled = True Else BtnYapistir.Enabled = False
    End Sub

    Private Sub BtnYapistir_Click(sender As Object, e As EventArgs) Handles BtnYapistir.Click
        ' This replaces the whole text; non-text clipboard content leaves it as it is.
        If System.Windows.Forms.Clipboard.ContainsText() Then TXTifadeMetni.Text = System.Windows.Forms.Clipboard.GetText
    End Sub
End Class
