' Prepares the decision form when it loads. It sizes and places the form from the primary screen
' and closes at once if no teaching year is set. Otherwise it fills the choice lists: fixed texts,
' events for the teaching year and penalty articles for the school type. The two queries use the
' shared connection conn and the shared recordset rs, closing it before returning, so KurumBilgiAl
' must run before the lists load.
Option Strict Off
Partial Public Class Frm07KararOrta
    Inherits System.Windows.Forms.Form

    Private Sub Frm07KararOrta_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Icon = AnaFrm.Icon

        '******************************************************************************************    
        'EKRAN AYARLAMALARI

        Dim ScreenWidth As Integer
        Dim ScreenHeight As Integer
        ScreenWidth = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Width
        ScreenHeight = System.Windows.Forms.Screen.PrimaryScreen.Bounds.Height

        ' Clamping keeps the form at least 666x450, and each offset is half the leftover space.
        ' For example, 1920x1080 gives a 1280x810 form at (320,135).
        If ScreenWidth < 999 Then ScreenWidth = 999
        If ScreenHeight < 600 Then ScreenHeight = 600

        ' The divisions give Double values, which Option Strict Off converts back to Integer
        ' implicitly.
        Size = New System.Drawing.Size(ScreenWidth - (ScreenWidth / 3), ScreenHeight - (ScreenHeight / 4))
        Location = New System.Drawing.Point(CInt(ScreenWidth / 6), CInt(ScreenHeight / 8))
        '*******************************************************************************************

        KurumBilgiAl()
        ' Exit Sub after Close stops the lists from being filled for a form that is already
        ' closing.
        If ÖgretimYılı = "" Then
            MsgBox("Öğretim yılı girilmemiş. Genel bilgi girişinden öğretim yılını ve diğer bilgileri doldurun.", vbCritical + vbOKOnly, "UYARI")
            Me.Close()
            Exit Sub
        End If


        TxtKararTarihi.Value = Now

        CMBveriYükle()

        ' Sorting stays off so the descending order built in OlayYükle is not re-sorted.
        ComboOlaylar.Sorted = False
        OlayYükle()
        BtnKararNoAl.Enabled = False
        ' Setting index 0 on an empty list would throw, hence the count check.
        If ComboOlaylar.Items.Count > 0 Then ComboOlaylar.SelectedIndex = 0

    End Sub

    Public Sub OlayYükle()
        With ComboOlaylar
            .Items.Clear()
            .Sorted = False
        End With

        Dim SQL As String
        SQL = "Select * from olaylar where ögretimyılı=?"
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = SQL
        ' Appending "" turns Nothing into an empty string before it is bound to the parameter.
        cmd.Parameters.Append(cmd.CreateParameter("ögretimyılı", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, ÖgretimYılı & ""))
        rs = New ADODB.Recordset
        rs.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        ' EOF and BOF are both true only when the query returned no rows.
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()

            Do While rs.EOF = False
                ComboOlaylar.Items.Add(rs("olaykodu").Value & "-" & rs("olayadı").Value & "")
                rs.MoveNext()
            Loop
        End If

        rs.Close()
        rs = Nothing

        'SIRALAMA
        Dim dizi As List(Of String) = New List(Of String)()
        For Each item As String In ComboOlaylar.Items
            dizi.Add(item)
        Next
        ' Ascending sort then Reverse gives descending text order, so "2-A", "10-B", "3-C" become
        ' "3-C", "2-A", "10-B".
        dizi.Sort()
        dizi.Reverse()
        ComboOlaylar.Items.Clear()
        ComboOlaylar.Items.AddRange(dizi.ToArray())

    End Sub

    Public Sub CMBveriYükle()

        CMB0.Items.Clear()
        CMB0.Items.Add("DAVRANIŞIN HATALI OLDUĞU YÖNÜNDE")
        CMB0.Items.Add("DAVRANIŞIN NORMAL OLDUĞU YÖNÜNDE")

        'YAPTIRIMLAR
        CMB1.Items.Clear()
        CMB1.Items.Add("UYARMA")
        CMB1.Items.Add("KINAMA")
        CMB1.Items.Add("OKUL DEĞİŞTİRME")

        CezaMaddeYükle()

        'Savunma
        CMB4.Items.Clear()
        CMB4.Items.Add("UYARMA YAPTIRIMI GEREKTİREN DAVRANIŞ")
        CMB4.Items.Add("KINAMA YAPTIRIMI GEREKTİREN DAVRANIŞ")
        CMB4.Items.Add("OKUL DEĞİŞTİRME YAPTIRIMI GEREKTİREN DAVRANIŞ")

    End Sub
    Public Sub CezaMaddeYükle()
        With CMB3
            .Items.Clear()
        End With

        Dim SQL As String

        SQL = "Select * from cezamaddeleri where okultürü=?"
        Dim cmd As New ADODB.Command
        cmd.ActiveConnection = conn
        cmd.CommandText = SQL
        cmd.Parameters.Append(cmd.CreateParameter("okultürü", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, OkulTürü & ""))
        rs = New ADODB.Recordset
        rs.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.EOF And rs.BOF Then
        Else
            rs.MoveFirst()

            Do While rs.EOF = False
                CMB3.Items.Add(rs("madde").Value & "")
                rs.MoveNext()
            Loop
        End If

        ' rs is shared, so it is released here before another loader reuses it.
        rs.Close()
        rs = Nothing

    End Sub

    ''' <summary>
    ''' The button starts disabled at load.
    ''' </summary>
    Private Sub BtnKararNoAl_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BtnKararNoAl.Click
        KararNoAl()
    End Sub
End Class
