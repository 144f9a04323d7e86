' Declares a Windows Forms form class: its controls, private fields for state shared across the
' class, a constructor and a Dispose override. Control fields start as Nothing until
' InitializeComponent runs in the constructor. Dispose releases the components container first and
' then always hands off to the base Form.
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm07Karar
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods in this class attach to these controls' events with Handles clauses,
    ''' and Friend exposes each control to other code in the same assembly.
    ''' </summary>
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents ComboOlaylar As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents BtnKaydet As Button
    Friend WithEvents BtnYazdir As Button
    Friend WithEvents BtnKapat As Button
    Friend WithEvents ComboÖgrenciler As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TxtKararTarihi As DateTimePicker
    Friend WithEvents TxtKararNo As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents BtnKararNoAl As Button
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents CMB4 As ComboBox
    Friend WithEvents TXT2 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents TXT1 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TXT0 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TabPage3 As TabPage
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents TXT5 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents TXT4 As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents TXT3 As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents TabPage4 As TabPage
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents TXT7 As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents TXT6 As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents TabPage5 As TabPage
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents TXT12 As TextBox
    Friend WithEvents TXT11 As TextBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label20 As Label
    Friend WithEvents TXT9 As TextBox
    Friend WithEvents TXT8 As TextBox
    Friend WithEvents LBLCEZA As TextBox
    Friend WithEvents CMB3 As ComboBox
    Friend WithEvents Label16 As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents CMB2 As ComboBox
    Friend WithEvents Label19 As Label
    Friend WithEvents Label18 As Label
    Friend WithEvents CMB1 As ComboBox
    Friend WithEvents Label17 As Label
    Friend WithEvents CMB0 As ComboBox
    Friend WithEvents Label9 As Label
    Friend WithEvents TabPage6 As TabPage
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents TXT10 As TextBox
    Friend WithEvents Label22 As Label

    ''' <summary>
    ''' These private fields hold state shared by the class's methods; the String fields start as
    ''' Nothing and the Integer fields start at 0 until assigned.
    ''' </summary>
    Private OlayKodu, OlayAdı, ÖgrenciAdı, CezaMaddeNo, KararNo As String
    Private DavPuanı, EnBüyük As Integer
    Private DilekçeyiVeren As String
    'BİLGİLERİN ALINDIĞI DEĞİŞKENLER/////////////////////////////////////
    Private adsoyad, tcno, okulno, sınıf, dogumtarihi, dogumyeri, babaadı, veliadı, velitelno, veliadres As String
    Private gündüzlü, basaridurumu, saglıkdurumu, ekonomikdurum, nerdekalıyor, annebabasag, annebabaöz, nerdeokuyor, büyüdügücevre As String
    Private cezaaldımı, davranışpuanı As String

    ''' <summary>
    ''' InitializeComponent runs before anything else in the constructor, so whatever control setup
    ''' it does is complete by the time the constructor returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base Dispose still runs even if disposing the components
        ' container throws.
        Try
            ' disposing is False when the call comes from finalization, so managed components are
            ' released only on an explicit Dispose; the Nothing check covers the case where no
            ' container was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Form's own Dispose releases the form's window handle and its child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
