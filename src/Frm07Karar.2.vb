' Load sizes the form from the primary screen, sets the decision date to now, fills the combo
' boxes from the database and preselects the first event. OlayYükle reads the events of the
' current ÖgretimYılı through the shared conn and rs, listing each as code-name.
Imports System
Imports System.Math
Imports System.Data.OleDb
Imports System.Windows.Forms
Imports PswNET

Partial Public Class Frm07Karar
    Inherits System.Windows.Forms.Form

    Private Sub Frm07Karar_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Icon = AnaFrm.Icon

        Dim ScreenW As Integer = Screen.PrimaryScreen.Bounds.Width
        Dim ScreenH As Integer = Screen.PrimaryScreen.Bounds.Height
        ' The 999x600 floor keeps the form usable on small screens. The form then takes two-thirds
        ' of the width and three-quarters of the height.
        If ScreenW < 999 Then ScreenW = 999
        If ScreenH < 600 Then ScreenH = 600
        Me.Size = New System.Drawing.Size(ScreenW - ScreenW / 3, ScreenH - (ScreenH / 4))
        ' On a 1920x1080 screen this gives a 1280x810 form at (320,135).
        Me.Location = New System.Drawing.Point(ScreenW / 6, ScreenH / 8)
        TxtKararTarihi.Value = Now

        CMBveriYükle()
        OlayYükle()
        BtnKararNoAl.Enabled = False
        ' The guard skips setting an index when the list is empty, which would throw.
        If ComboOlaylar.Items.Count > 0 Then ComboOlaylar.SelectedIndex = 0

    End Sub

    Sub OlayYükle()
        With ComboOlaylar
            .Items.Clear()
            Dim SQL$ = "Select * from olaylar where ögretimyılı=?"
            Dim cmd As New ADODB.Command
            cmd.ActiveConnection = conn
            cmd.CommandText = SQL
            ' The year is passed as a parameter rather than built into the SQL. Appending "" turns
            ' a Nothing year into an empty string.
            cmd.Parameters.Append(cmd.CreateParameter("ogretimyili", ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, 255, ÖgretimYılı & ""))
            rs = New ADODB.Recordset
            rs.Open(cmd, , ADODB.CursorTypeEnum.adOpenDynamic, ADODB.LockTypeEnum.adLockOptimistic)
            ' When EOF and BOF are both true, the query returned no rows, so nothing is added.
            If (rs.EOF And rs.BOF) Then
            Else
                rs.MoveFirst()
                Do While rs.EOF = False
                    .Items.Add(rs.Fields("olaykodu").Value & "-" & rs.Fields("olayadı").Value & "")
                    rs.MoveNext()
                Loop
            End If
            ' rs is a shared field, so closing and clearing it leaves no recordset open.
            rs.Close()
            rs = Nothing
        End With
    End Sub

End Class
