' Designer-generated partial form class that declares the form's controls as WithEvents fields,
' releases its component container on disposal and keeps a set of form-level string fields for its
' other members to share. The constructor runs InitializeComponent before anything else, so the
' control fields are set before any other code touches them.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base disposal run even if disposing the component container
        ' throws.
        Try
            ' The container may be Nothing when no component needed one. When disposing is False
            ' the call comes from finalization, so managed objects are left alone.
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
    ''' WithEvents lets Handles clauses bind handlers to each field. Assigning a new control to a
    ''' field moves those handlers to the new instance.
    ''' </summary>
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents ComboOlaylar As ComboBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtSüre1 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents TxtSüre0 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TxtOlayMetni As TextBox
    Friend WithEvents BtnKapat As Button
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TxtTarih As DateTimePicker
    Friend WithEvents GridÖgrenci As DataGridView
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents GroupBox10 As GroupBox
    Friend WithEvents BtnSikayetFormu As Button
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents GBoxOrta As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents BtnSözlüUyarı As Button
    Friend WithEvents BtnifadeTutanagi As Button
    Friend WithEvents BtnSözlesme As Button
    Friend WithEvents BtnBilgiÖgrenci As Button
    Friend WithEvents BtnBilgiVeli As Button
    Friend WithEvents BtnBilgiSınıfRehber As Button
    Friend WithEvents BtnBilgiÖgretmen As Button
    Friend WithEvents BtnBilgiOlay As Button
    Friend WithEvents BtnSavunmaTutanagi As Button
    Friend WithEvents GBoxEkSüre As GroupBox
    Friend WithEvents BtnEksüre As Button
    Friend WithEvents BtnVeliGörüsme As Button
    Friend WithEvents GroupBox9 As GroupBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    ''' <summary>
    ''' Column7 is the only checkbox column in the grid. All the other columns hold text.
    ''' </summary>
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewCheckBoxColumn
    Friend WithEvents Column10 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents BtnPansiyonDigerOkul As Button

    '//Form Genel Değişkenleri
    Dim OlayKodu As String
    ''' <summary>
    ''' Each of these String fields starts as Nothing until some code assigns it, so any reader must
    ''' allow for Nothing.
    ''' </summary>
    Dim OlayAdı As String
    Dim OlayTarihi As String
    Dim TarihSayı As String
    Dim DilekçeVerenKişi As String
    Dim ÖgrenciOkul As String
    Dim ÖgrenciSınıf As String
    Dim ÖgrenciNo As String
    Dim ÖgrenciSınıfNo As String
    Dim ÖgrenciAdSoyad As String
    Dim ifadeMetni As String
    Dim SavunmaMetni As String
    Dim OlaydakiDurumu As String
    Dim VeliAdi As String
    Dim DvGizle As String

    ''' <summary>
    ''' Controls must exist before any other initialization code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
