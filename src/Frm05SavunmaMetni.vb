''' <summary>
''' Shows one student's incident record in a dialog, lets the user edit the defense text (including
''' through the clipboard), and saves that text to the matching OlayÖgrenciler rows. The constructor
''' stores the passed values in fields, Load copies them into the text boxes, and the save handler
''' reads the boxes back into the same fields before building a parameterized ADODB query on the
''' shared conn and rs0. A successful save closes the form with DialogResult OK.
''' </summary>
Public Class Frm05SavunmaMetni
    ''' <summary>
    ''' nOlayKodu is not set by the constructor; only the save handler fills it.
    ''' </summary>
    Dim nOlayKodu, nOlay, nSınıf, nNo, nAdSoyad, nDurum, nSavunma As String

    ''' <summary>
    ''' Values are only stored here; they reach the controls in the Load handler.
    ''' </summary>
    Public Sub New(xOlay As String, xAdSoyad As String, xSınıf As String, xNo As String, xDurum As String, xSavunma As String)
        ' This call is required by the designer.
        InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        nOlay = xOlay
        nSınıf = xSınıf
        nNo = xNo
        nAdSoyad = xAdSoyad
        nDurum = xDurum
        nSavunma = xSavunma
    End Sub
    Private Sub Frm05SavunmaMetni_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.Icon = AnaFrm.Icon
        Me.TxtOlayAdı.Text = Me.nOlay
        Me.TxtSınıf.Text = Me.nSınıf
        Me.TxtNo.Text = Me.nNo
        Me.TxtAdSoyad.Text = Me.nAdSoyad
        Me.TxtDurumu.Text = Me.nDurum
        Me.TXTSavunmaMetni.Text = Me.nSavunma
        ' If GetDataObject returns Nothing, the ?. comparison yields Nothing, which If treats as
        ' False, so Paste is disabled.
        If Clipboard.GetDataObject()?.GetFormats.Length > 0 Then
            BtnYapistir.Enabled = True
        Else
            BtnYapistir.Enabled = False
        End If
    End Sub

    Private Sub BtnSavunmaKaydet_Click(sender As Object, e As EventArgs) Handles BtnSavunmaKaydet.Click
        ' The event code is the first 7 characters of the event text; shorter text is taken whole.
        nOlayKodu = Mid(Me.TxtOlayAdı.Text, 1, 7)
        nAdSoyad = Me.TxtAdSoyad.Text
        nSınıf = Me.TxtSınıf.Text
        nNo = Me.TxtNo.Text
        nDurum = Me.TxtDurumu.Text
        nSavunma = Me.TXTSavunmaMetni.Text
        Dim kriter As String
        kriter = "Select * from OlayÖgrenciler where olaykodu=? and ögretimyılı=? and adsoyad=? and sınıf=? and okulno=?"
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = kriter
        ' The ? placeholders are bound by position, so the parameters must be appended in the same
        ' order as the WHERE clause.
        cmd.Parameters.Append(cmd.CreateParameter("olaykodu", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, nOlayKodu))
        cmd.Parameters.Append(cmd.CreateParameter("ogretimyili", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, ÖgretimYılı))
        cmd.Parameters.Append(cmd.CreateParameter("adsoyad", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, nAdSoyad))
        cmd.Parameters.Append(cmd.CreateParameter("sinif", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, nSınıf))
        cmd.Parameters.Append(cmd.CreateParameter("okulno", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, nNo))
        rs0 = New ADODB.Recordset
        ' The dynamic, optimistic cursor is what allows the rows to be updated in place.
        rs0.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' An empty result skips the loop but still closes the recordset.
        If rs0.EOF = True And rs0.BOF = True Then GoTo devam11
        rs0.MoveFirst()
        ' Every matching row gets the same defense text.
        Do Until rs0.EOF = True
            rs0.Fields("savunmametni").Value = nSavunma
            rs0.Update()
            rs0.MoveNext()
        Loop
devam11:
        rs0.Close()
        rs0 = Nothing
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub
    Private Sub BtnKopyala_Click(sender As Object, e As EventArgs) Handles BtnKopyala.Click
        If TXTSavunmaMetni.Text <> String.Empty Then
            Clipboard.SetText(TXTSavunmaMetni.Text)
            MsgBox("Savunma metni kopyalandı.", MsgBoxStyle.Information, "BİLGİ")
        Else
            ' Copying an empty text clears the clipboard instead of setting it.
            Clipboard.Clear()
            MsgBox("Savunma metni boş olduğu için Hafıza temizlendi.", MsgBoxStyle.Information, "BİLGİ")
        End If
        ' The clipboard has just changed, so the Paste button state is checked again.
        If Clipboard.GetDataObject()?.GetFormats.Length > 0 Then
            BtnYapistir.Enabled = True
        Else
            BtnYapistir.Enabled = False
        End If
    End Sub
    Private Sub BtnYapistir_Click(sender As Object, e As EventArgs) Handles BtnYapistir.Click
        ' Only text is pasted, and it replaces the whole defense text.
        If Clipboard.ContainsText() Then TXTSavunmaMetni.Text = Clipboard.GetText()
    End Sub
    Private Sub TXTSavunmaMetni_TextChanged_1(sender As Object, e As EventArgs) Handles TXTSavunmaMetni.TextChanged
        LBLKarakterSayisi.Text = "Metin Karakter Sayısı: " & TXTSavunmaMetni.Text.Length
    End Sub
End Class
