' Partial Windows Forms class that declares designer controls and string fields for event,
' student, parent and decision details, plus one integer. The constructor builds the controls
' through InitializeComponent, and Dispose releases the designer component container before the
' base form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Frm07KararOrta2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TXTolaykodu As TextBox
    Friend WithEvents ComboOlaylar As ComboBox
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents BtnKapat As Button
    Friend WithEvents BtnKaydet As Button
    Friend WithEvents BtnYazdir As Button
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents BtnKararlar As Button
    Friend WithEvents ToolTip1 As ToolTip

    Dim OlayKodu, OlayAdı, OlayYer, OlayTarih, OlayÖzet, OlayKisi As String
    Dim ÖgrenciAdı, CezaMaddeNo As String
    Dim EnBüyük As Integer
    Dim DilekçeyiVeren, KararNo, KararTarihi As String
    Dim adsoyad, cinsiyet, okul, okulno, sınıf, dogumtarihi As String
    Dim YarıYıl, basaridurumu, saglıkdurumu As String
    Dim anneadı, anneyas, anneegitim, annehayatta, anneöz, annebirlikte As String
    Dim babaadı, babayas, babaegitim, babahayatta, babaöz, bababirlikte As String
    Dim ekonomikdurum, kardes, veliadres, cezaaldımı, ResimYolu As String

    ''' <summary>
    ''' Control fields stay Nothing until InitializeComponent runs, so it must come first in the
    ''' constructor.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            ' Components are released only on an explicit dispose, and the container may be
            ' Nothing when no designer components were created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Sitting in Finally, the base form's cleanup still runs even if disposing the
            ' container throws.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
