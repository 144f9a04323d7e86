<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm00Giris
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TxtSifre = New System.Windows.Forms.TextBox()
        Me.BtnGiris = New System.Windows.Forms.Button()
        Me.BtnIptal = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ŞİFRE"
        '
        'TxtSifre
        '
        Me.TxtSifre.Location = New System.Drawing.Point(88, 15)
        Me.TxtSifre.Name = "TxtSifre"
        Me.TxtSifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtSifre.Size = New System.Drawing.Size(230, 20)
        Me.TxtSifre.TabIndex = 1
        '
        'BtnGiris
        '
        Me.BtnGiris.Location = New System.Drawing.Point(88, 50)
        Me.BtnGiris.Name = "BtnGiris"
        Me.BtnGiris.Size = New System.Drawing.Size(110, 35)
        Me.BtnGiris.TabIndex = 2
        Me.BtnGiris.Text = "GİRİŞ"
        Me.BtnGiris.UseVisualStyleBackColor = True
        '
        'BtnIptal
        '
        Me.BtnIptal.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnIptal.Location = New System.Drawing.Point(208, 50)
        Me.BtnIptal.Name = "BtnIptal"
        Me.BtnIptal.Size = New System.Drawing.Size(110, 35)
        Me.BtnIptal.TabIndex = 3
        Me.BtnIptal.Text = "İPTAL"
        Me.BtnIptal.UseVisualStyleBackColor = True
        '
        'Frm00Giris
        '
        Me.AcceptButton = Me.BtnGiris
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkKhaki
        Me.CancelButton = Me.BtnIptal
        Me.ClientSize = New System.Drawing.Size(330, 97)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtSifre)
        Me.Controls.Add(Me.BtnGiris)
        Me.Controls.Add(Me.BtnIptal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm00Giris"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GİRİŞ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TxtSifre As System.Windows.Forms.TextBox
    Friend WithEvents BtnGiris As System.Windows.Forms.Button
    Friend WithEvents BtnIptal As System.Windows.Forms.Button
End Class
