<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm18Lisans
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
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtUid = New System.Windows.Forms.TextBox()
        Me.TxtLisans1 = New System.Windows.Forms.TextBox()
        Me.TxtLisans2 = New System.Windows.Forms.TextBox()
        Me.BtnKaydet = New System.Windows.Forms.Button()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(12, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(110, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "UİD KODU"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(12, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(110, 20)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "LİSANS KODU 1"
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(12, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 20)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "LİSANS KODU 2"
        '
        'TxtUid
        '
        Me.TxtUid.Location = New System.Drawing.Point(128, 15)
        Me.TxtUid.Name = "TxtUid"
        Me.TxtUid.Size = New System.Drawing.Size(290, 20)
        Me.TxtUid.TabIndex = 1
        '
        'TxtLisans1
        '
        Me.TxtLisans1.Location = New System.Drawing.Point(128, 45)
        Me.TxtLisans1.Name = "TxtLisans1"
        Me.TxtLisans1.Size = New System.Drawing.Size(290, 20)
        Me.TxtLisans1.TabIndex = 3
        '
        'TxtLisans2
        '
        Me.TxtLisans2.Location = New System.Drawing.Point(128, 75)
        Me.TxtLisans2.Name = "TxtLisans2"
        Me.TxtLisans2.Size = New System.Drawing.Size(290, 20)
        Me.TxtLisans2.TabIndex = 5
        '
        'BtnKaydet
        '
        Me.BtnKaydet.Location = New System.Drawing.Point(106, 110)
        Me.BtnKaydet.Name = "BtnKaydet"
        Me.BtnKaydet.Size = New System.Drawing.Size(153, 39)
        Me.BtnKaydet.TabIndex = 6
        Me.BtnKaydet.Text = "KAYDET"
        Me.BtnKaydet.UseVisualStyleBackColor = True
        '
        'BtnKapat
        '
        Me.BtnKapat.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.BtnKapat.Location = New System.Drawing.Point(265, 110)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(153, 39)
        Me.BtnKapat.TabIndex = 7
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'Frm18Lisans
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DarkKhaki
        Me.CancelButton = Me.BtnKapat
        Me.ClientSize = New System.Drawing.Size(430, 161)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.TxtUid)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.TxtLisans1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TxtLisans2)
        Me.Controls.Add(Me.BtnKaydet)
        Me.Controls.Add(Me.BtnKapat)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm18Lisans"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "LİSANS GİRİŞİ"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TxtUid As System.Windows.Forms.TextBox
    Friend WithEvents TxtLisans1 As System.Windows.Forms.TextBox
    Friend WithEvents TxtLisans2 As System.Windows.Forms.TextBox
    Friend WithEvents BtnKaydet As System.Windows.Forms.Button
    Friend WithEvents BtnKapat As System.Windows.Forms.Button
End Class
