' The licence state the main window sets at start from the licence files (see AnaFrm's Load) and
' the document jobs read: while DemoBoolean is False the program runs in demo mode.
Module Module_Pasword
    Public Pasword As PswNET.MyTools.PassWord
    Public DemoBoolean As Boolean, TarihHatalı As Boolean
    Public UidKodu As String, KRkodu As String, BTkodu As String, PrgKodu As String, HDkodu As String
    Public Lisans1 As String, Lisans2 As String, BaşTarih As String, BitTarih As String, SonTarih As String
    Public LsnTarih As Double, SonkulTarih As Double

    ' Shows the main window's DEMO label while the program is not licensed.
    Public Sub DemoKontrol()
        AnaFrm.LBLdemo.Visible = Not DemoBoolean
    End Sub
End Module
