' Sizes the form to the primary screen, loads institution settings and closes if no school year is
' set. It then fills the event combo from the olaylar table for that year, in descending order,
' and selects the first entry. That selection, like any later one, splits the entry into code and
' name and loads the event's description and students.
Imports System.Data.OleDb
Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    Private Sub Frm05ifadeTutanaklari_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon
        Dim ScreenWidth As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim ScreenHeight As Integer = Screen.PrimaryScreen.Bounds.Height
        ' Form is five-sixths of the screen and centred by a one-twelfth margin, e.g. 1920 wide
        ' gives 1600 wide at x=160.
        Me.Size = New Size(ScreenWidth - (ScreenWidth / 6), ScreenHeight - (ScreenHeight / 6))
        Me.Location = New Point(ScreenWidth / 12, ScreenHeight / 12)
        KurumBilgiAl()
        If ÖgretimYılı = "" Then
            MsgBox("Öğretim yılı girilmemiş. Genel bilgi girişinden öğretim yılını ve diğer bilgileri doldurun.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "UYARI")
            Me.Close()
        End If
        TxtTarih.Value = Now
        If OkulTürü = "LİSE" Then
            BtnSözlüUyarı.Visible = False
            BtnVeliGörüsme.Visible = False
            BtnSözlesme.Visible = False
        End If
        ' Left unsorted so the descending order built in OlayYükle is kept.
        ComboOlaylar.Sorted = False
        OlayYükle()
        If ComboOlaylar.Items.Count > 0 Then
            ' Setting the index raises SelectedIndexChanged, which loads the first event's
            ' details.
            ComboOlaylar.SelectedIndex = 0

        End If
        SeçimKontrol()


    End Sub
    Sub OlayYükle()
        Dim cmboolaylar As System.Windows.Forms.ComboBox
        cmboolaylar = Me.ComboOlaylar
        cmboolaylar.Items.Clear()
        cmboolaylar.Sorted = False
        Dim Sorgu As String
        ' Quotes in the year are doubled so it stays one SQL string literal.
        Sorgu = "Select * from olaylar where ögretimyılı='" & Replace(dsp_Modül.ÖgretimYılı, "'", "''") & "'"
        dsp_Modül.rs = New ADODB.Recordset
        dsp_Modül.rs.Open(Sorgu, dsp_Modül.conn, ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)

        ' EOF and BOF both true means no rows, so nothing is added.
        If dsp_Modül.rs.EOF And dsp_Modül.rs.BOF Then
        Else
            dsp_Modül.rs.MoveFirst()
            Do While Not dsp_Modül.rs.EOF
                cmboolaylar.Items.Add(dsp_Modül.rs.Fields("olaykodu").Value & "-" & dsp_Modül.rs.Fields("olayadı").Value & "")
                dsp_Modül.rs.MoveNext()
                Loop
        End If
        dsp_Modül.rs.Close()
        dsp_Modül.rs = Nothing
        Dim Arr_sor As New List(Of String)
        For Each item As String In cmboolaylar.Items
            Arr_sor.Add(item)
        Next
        'sort
        Arr_sor.Sort()
        ' Sort then Reverse gives descending order, e.g. "B-x" before "A-y".
        Arr_sor.Reverse()
        cmboolaylar.Items.Clear()
        cmboolaylar.Items.AddRange(Arr_sor.ToArray())
        cmboolaylar = Nothing
    End Sub

    Private Sub BtnKapat_Click(sender As Object, e As EventArgs) Handles BtnKapat.Click
        Me.Close()
    End Sub


    Private Sub ComboOlaylar_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboOlaylar.SelectedIndexChanged
        ' Expects a 7-character code, then a separator at position 8, e.g. "ABC1234-Kavga" gives
        ' code "ABC1234" and name "Kavga" (13-8=5 characters from position 9).
        OlayKodu = Mid(ComboOlaylar.Text, 1, 7)
        OlayAdı = Mid(ComboOlaylar.Text, 9, Len(ComboOlaylar.Text) - 8)
        OlayAçıklamaYükle(OlayKodu)
        OlayÖgrenciYükle(OlayKodu)
    End Sub


End Class
