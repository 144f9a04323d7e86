''' <summary>
''' Records a disciplinary penalty for one student, whose school, name, class and number come
''' through the constructor and are shown read-only on load. Load also fills the academic-year and
''' penalty lists, then loads the article numbers for the current school type from cezamaddeleri.
''' Choosing an article looks up its penalty and explanation and shows them. Saving appends one row
''' to OlayÖgrenciler from these fields and returns OK. Queries go through SorguKomutu and the
''' shared rs, rs1 and conn variables.
''' </summary>
Public Class Frm02CezaGirisi
    Private nOkul As String
    Private nSınıf As String
    Private nNo As String
    Private nAdSoyad As String
    Private YönCeza As String
    Private YönAciklama As String

    Public Sub New(xOkul As String, xAdSoyad As String, xSınıf As String, xNo As String)
        InitializeComponent()
        nOkul = xOkul
        nSınıf = xSınıf
        nNo = xNo
        nAdSoyad = xAdSoyad
    End Sub
    Private Sub Frm02CezaGirisi_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        TxtOkul.Text = nOkul
        TxtSınıf.Text = nSınıf
        TxtNo.Text = nNo
        TxtAdSoyad.Text = nAdSoyad
        Dim x As Integer
        CboxÖgretimYılı.Items.Clear()

        ' Produces items from "2016-2017" to "2150-2151", 135 in all, so index 0 is "2016-2017".
        For x = 2016 To 2150
            CboxÖgretimYılı.Items.Add(x & "-" & x + 1)
        Next

        ' With no stored year the first entry is chosen; otherwise the stored year string must
        ' match an item's text exactly to be selected.
        If ÖgretimYılı = "" Then
            CboxÖgretimYılı.SelectedIndex = 0
        Else
            CboxÖgretimYılı.SelectedItem = ÖgretimYılı
        End If

        CBoxCeza.Items.Clear()

        CBoxCeza.Items.Add("SÖZLÜ OLARAK UYARMA")
        CBoxCeza.Items.Add("YAZILI OLARAK UYARMA")
        CBoxCeza.Items.Add("TOPLUM HİZMETİ")
        CBoxCeza.Items.Add("KINAMA")
        CBoxCeza.Items.Add("OKULDAN KISA SÜRELİ UZAKLAŞTIRMA")
        CBoxCeza.Items.Add("OKUL DEĞİŞTİRME")
        CBoxCeza.Items.Add("ÖRGÜN EĞİTİM DIŞINA ÇIKARMA")

        CezaMaddeYükle()
    End Sub

    ''' <summary>
    ''' Each value becomes a positional input parameter, in the same order as the ? marks in the
    ''' query text.
    ''' </summary>
    Private Function SorguKomutu(xSorgu As String, ParamArray xDegerler() As String) As ADODB.Command
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = xSorgu
        For Each xDeger As String In xDegerler
            ' Appending "" turns a Nothing value into an empty string.
            Dim xMetin As String = xDeger & ""
            ' The declared size is at least 1, even for an empty value.
            cmd.Parameters.Append(cmd.CreateParameter("", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(1, xMetin.Length), xMetin))
        Next
        Return cmd
    End Function

    Sub CezaMaddeYükle()

        With CBoxMadde
            Dim x_Sorgu As String
            CBoxMadde.Items.Clear()
            x_Sorgu = "Select * from cezamaddeleri where okultürü=?"
            rs = New ADODB.Recordset
            rs.Open(SorguKomutu(x_Sorgu, OkulTürü), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' EOF and BOF both true means no rows, so the list stays empty.
            If rs.EOF And rs.BOF Then
            Else
                rs.MoveFirst()
                Do While Not rs.EOF
                    .Items.Add(rs.Fields("madde").Value & "")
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

    Private Sub CBoxMadde_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CBoxMadde.SelectedIndexChanged
        MaddeAçıklamaAl(CBoxMadde.Text)
        LBLCEZA.Text = YönCeza
        TxtAciklama.Text = YönAciklama
    End Sub

    Sub MaddeAçıklamaAl(xCezaMaddeNo As String)

        Dim x_Sorgu As String

        ' Clearing first means an article with no matching row blanks the label and the text box.
        YönCeza = ""
        YönAciklama = ""

        x_Sorgu = "Select * from cezamaddeleri where okultürü=? and madde=?"

        rs1 = New ADODB.Recordset
        rs1.Open(SorguKomutu(x_Sorgu, OkulTürü, xCezaMaddeNo), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs1.EOF And rs1.BOF Then
        Else
            rs1.MoveFirst()
            ' If several rows match, the last row's values are the ones kept.
            Do While Not rs1.EOF
                YönCeza = rs1.Fields("ceza").Value & ""
                YönAciklama = rs1.Fields("açıklama").Value & ""
                rs1.MoveNext()
            Loop
        End If
        rs1.Close()
        rs1 = Nothing
    End Sub

    Private Sub BtnKaydet_Click(sender As Object, e As EventArgs) Handles BtnKaydet.Click
        Dim x_sorgu As String
        x_sorgu = "Select * from OlayÖgrenciler where okulno=? and adsoyad=? and okul=?"
        rs = New ADODB.Recordset
        ' The select only opens an updatable recordset on the table. AddNew appends a row whether
        ' or not matching rows exist, so saving twice stores two rows.
        rs.Open(SorguKomutu(x_sorgu, nNo, nAdSoyad, nOkul), , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        rs.AddNew()
        rs.Fields("okul").Value = nOkul
        rs.Fields("okulno").Value = nNo
        rs.Fields("adsoyad").Value = nAdSoyad
        rs.Fields("ögretimyılı").Value = CboxÖgretimYılı.Text & ""
        rs.Fields("verilenceza").Value = CBoxCeza.Text & ""
        rs.Fields("yönmaddesi").Value = CBoxMadde.Text & ""
        ' Values are read back from the controls, so any edit to TxtAciklama is what gets stored.
        rs.Fields("yönceza").Value = LBLCEZA.Text & ""
        rs.Fields("yönaçıklama").Value = TxtAciklama.Text & ""
        rs.Update()
        rs.Close()
        rs = Nothing
        ' OK tells the caller a row was saved. Closing with BtnKapat leaves this result unset.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
End Class
