' Holds the designer-managed part of a Windows Forms form: a constructor, a Dispose override, the
' control fields and a block of private state fields. The constructor builds the control tree, and
' Dispose later releases the designer's component container. The controls are Friend WithEvents
' fields, so other code in the same assembly can reach them, and methods using Handles clauses
' stay attached to whichever control instance the field currently holds. The private fields are
' ordinary instance state, visible to every part of this partial class.
Imports Microsoft.VisualBasic.ApplicationServices
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.ProgressBar
Imports iTextSharp.text
Imports iTextSharp.text.pdf
Imports Org.BouncyCastle.Security

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Frm07KararOrta
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The control fields stay Nothing until InitializeComponent assigns them, so nothing in the
    ''' constructor may touch a control before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base form's Dispose still runs, freeing the window handle and
        ' child controls, even if disposing the component container throws.
        Try
            ' When disposing is False the call comes from the finalizer, and managed objects must
            ' not be touched then. The container is also Nothing when no designer component needed
            ' one, so both checks are required.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to a WithEvents field detaches Handles-based event handlers from the
    ''' old instance and attaches them to the new one.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnKaydet As System.Windows.Forms.Button
    Friend WithEvents BtnYazdir As System.Windows.Forms.Button
    Friend WithEvents BtnKapat As System.Windows.Forms.Button
    Friend WithEvents ComboÖgrenciler As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ComboOlaylar As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TxtKararTarihi As System.Windows.Forms.DateTimePicker
    Friend WithEvents TxtKararNo As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents BtnKararNoAl As System.Windows.Forms.Button
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents CMB4 As System.Windows.Forms.ComboBox
    Friend WithEvents TXT2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TXT1 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TXT0 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TXT5 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TXT4 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents TXT3 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TXT7 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TXT6 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As Windows.Forms.GroupBox
    Friend WithEvents TXT9 As Windows.Forms.TextBox
    ''' <summary>
    ''' Despite its prefix, this field is a TextBox and not a Label, so code must use TextBox
    ''' members on it.
    ''' </summary>
    Friend WithEvents LBLCEZA As Windows.Forms.TextBox
    Friend WithEvents CMB3 As Windows.Forms.ComboBox
    Friend WithEvents Label16 As Windows.Forms.Label
    Friend WithEvents Label22 As Windows.Forms.Label
    Friend WithEvents Label15 As Windows.Forms.Label
    Friend WithEvents CMB1 As Windows.Forms.ComboBox
    Friend WithEvents Label17 As Windows.Forms.Label
    Friend WithEvents CMB0 As Windows.Forms.ComboBox
    Friend WithEvents Label9 As Windows.Forms.Label
    Friend WithEvents GroupBox9 As Windows.Forms.GroupBox
    Friend WithEvents TXT10 As Windows.Forms.TextBox

    ''' <summary>
    ''' None of these fields is initialised here, so the String fields start as Nothing and EnBüyük
    ''' starts at 0 until other code of the class assigns them.
    ''' </summary>
    Private OlayKodu As String
    Private OlayAdı As String
    Private ÖgrenciAdı As String
    Private CezaMaddeNo As String
    Private EnBüyük As Integer
    Private DilekçeyiVeren As String
    Private KararNo As String
    ''' <summary>
    ''' KararTarihi is kept as a String rather than a DateTime, so any comparison or sorting on it
    ''' is textual, not chronological.
    ''' </summary>
    Private KararTarihi As String

    ''' <summary>
    ''' This block is all String fields with no initial values. Any code that reads one before it is
    ''' assigned gets Nothing, so string concatenation or writing it out must allow for that.
    ''' </summary>
    Private adsoyad As String
    Private cinsiyet As String
    Private okul As String
    Private okulno As String
    Private sınıf As String
    Private dogumtarihi As String
    Private YarıYıl As String
    Private basaridurumu As String
    Private saglıkdurumu As String
    Private anneadı As String
    Private anneyas As String
    Private anneegitim As String
    Private annehayatta As String
    Private anneöz As String
    Private annebirlikte As String
    Private babaadı As String
    Private babayas As String
    Private babaegitim As String
    Private babahayatta As String
    Private babaöz As String
    Private bababirlikte As String
    Private ekonomikdurum As String
    Private kardes As String
    Private veliadres As String
    Private cezaaldımı As String

End Class
