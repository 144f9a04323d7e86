' Declares a Windows Forms window's controls and the form-level fields that hold its data. The
' constructor runs InitializeComponent, and Dispose releases the designer container before the
' base form tears down.
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm07KararLise2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GridÖgrenciBilgileri As System.Windows.Forms.DataGridView
    Friend WithEvents TxtKararTarihi As System.Windows.Forms.DateTimePicker
    Friend WithEvents BtnKararNoAl As System.Windows.Forms.Button
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CMB3 As System.Windows.Forms.ComboBox
    Friend WithEvents TXTolaykodu As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BtnKararlar As System.Windows.Forms.Button

    ''' <summary>
    ''' These are form-level state shared by the class's members. The String fields start as Nothing
    ''' and DavPuanı and EnBüyük start at 0.
    ''' </summary>
    Dim OlayKodu As String
    Dim OlayAdı, OlayYer, OlayTarih, OlayÖzet, OlayKisi, ÖgrenciAdı, CezaMaddeNo, KararNo, KararTarihi As String
    Dim DavPuanı As Integer
    Dim EnBüyük As Integer
    Dim DilekçeyiVeren As String

    'Öğrenci bilgileri
    Dim adsoyad As String
    Dim tcno As String
    Dim okulno As String
    Dim sınıf As String
    Dim dogumtarihi As String
    Dim dogumyeri As String
    Dim babaadı As String
    Dim veliadı As String
    Dim velitelno As String
    Dim veliadres As String
    Dim gündüzlü As String
    Dim basaridurumu As String
    Dim saglıkdurumu As String
    Dim ekonomikdurum As String
    Dim nerdekalıyor As String
    Dim annebabasag As String
    Dim annebabaöz As String
    Dim nerdeokuyor As String
    Dim büyüdügücevre As String
    Dim cezaaldımı As String
    Dim davranışpuanı As String
    Dim ResimYolu As String

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents control fields are assigned before
    ''' anything uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' disposing is False on finalizer calls, and components may be Nothing, so both are
            ' checked before touching it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Because this sits in Finally, the base form still disposes even if
            ' components.Dispose throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
