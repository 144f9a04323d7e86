<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm07Yazdir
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnYazdir = New System.Windows.Forms.Button()
        Me.Btniptal = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.RBbaskanyedek = New System.Windows.Forms.RadioButton()
        Me.RBbaskan = New System.Windows.Forms.RadioButton()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.RBüye4yedek = New System.Windows.Forms.RadioButton()
        Me.RBüye4 = New System.Windows.Forms.RadioButton()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.RBüye1yedek = New System.Windows.Forms.RadioButton()
        Me.RBüye1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.RBüye3yedek = New System.Windows.Forms.RadioButton()
        Me.RBüye3 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RBüye2yedek = New System.Windows.Forms.RadioButton()
        Me.RBüye2 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnYazdir)
        Me.GroupBox1.Controls.Add(Me.Btniptal)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(0, 340)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(596, 65)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'BtnYazdir
        '
        Me.BtnYazdir.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnYazdir.Location = New System.Drawing.Point(11, 16)
        Me.BtnYazdir.Name = "BtnYazdir"
        Me.BtnYazdir.Size = New System.Drawing.Size(291, 46)
        Me.BtnYazdir.TabIndex = 1
        Me.BtnYazdir.Text = "YAZDIR"
        Me.BtnYazdir.UseVisualStyleBackColor = True
        '
        'Btniptal
        '
        Me.Btniptal.Dock = System.Windows.Forms.DockStyle.Right
        Me.Btniptal.Location = New System.Drawing.Point(302, 16)
        Me.Btniptal.Name = "Btniptal"
        Me.Btniptal.Size = New System.Drawing.Size(291, 46)
        Me.Btniptal.TabIndex = 0
        Me.Btniptal.Text = "İPTAL"
        Me.Btniptal.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GroupBox8)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(596, 340)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.GroupBox3)
        Me.GroupBox8.Controls.Add(Me.GroupBox7)
        Me.GroupBox8.Controls.Add(Me.GroupBox4)
        Me.GroupBox8.Controls.Add(Me.GroupBox6)
        Me.GroupBox8.Controls.Add(Me.GroupBox5)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(22, 19)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(555, 310)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "KURUL ÜYELERİ"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.RBbaskanyedek)
        Me.GroupBox3.Controls.Add(Me.RBbaskan)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(19, 31)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(515, 50)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Kurul Başkanı"
        '
        'RBbaskanyedek
        '
        Me.RBbaskanyedek.AutoSize = True
        Me.RBbaskanyedek.Location = New System.Drawing.Point(274, 19)
        Me.RBbaskanyedek.Name = "RBbaskanyedek"
        Me.RBbaskanyedek.Size = New System.Drawing.Size(95, 17)
        Me.RBbaskanyedek.TabIndex = 0
        Me.RBbaskanyedek.Text = "Yedek Başkan"
        Me.RBbaskanyedek.UseVisualStyleBackColor = True
        '
        'RBbaskan
        '
        Me.RBbaskan.AutoSize = True
        Me.RBbaskan.Checked = True
        Me.RBbaskan.Location = New System.Drawing.Point(32, 22)
        Me.RBbaskan.Name = "RBbaskan"
        Me.RBbaskan.Size = New System.Drawing.Size(61, 17)
        Me.RBbaskan.TabIndex = 0
        Me.RBbaskan.TabStop = True
        Me.RBbaskan.Text = "Başkan"
        Me.RBbaskan.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.RBüye4yedek)
        Me.GroupBox7.Controls.Add(Me.RBüye4)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(19, 255)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(515, 50)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Üye 4"
        '
        'RBüye4yedek
        '
        Me.RBüye4yedek.AutoSize = True
        Me.RBüye4yedek.Location = New System.Drawing.Point(274, 19)
        Me.RBüye4yedek.Name = "RBüye4yedek"
        Me.RBüye4yedek.Size = New System.Drawing.Size(53, 17)
        Me.RBüye4yedek.TabIndex = 0
        Me.RBüye4yedek.Text = "Üye 4"
        Me.RBüye4yedek.UseVisualStyleBackColor = True
        '
        'RBüye4
        '
        Me.RBüye4.AutoSize = True
        Me.RBüye4.Checked = True
        Me.RBüye4.Location = New System.Drawing.Point(32, 22)
        Me.RBüye4.Name = "RBüye4"
        Me.RBüye4.Size = New System.Drawing.Size(53, 17)
        Me.RBüye4.TabIndex = 0
        Me.RBüye4.TabStop = True
        Me.RBüye4.Text = "Üye 4"
        Me.RBüye4.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.RBüye1yedek)
        Me.GroupBox4.Controls.Add(Me.RBüye1)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(19, 87)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(515, 50)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Üye 1"
        '
        'RBüye1yedek
        '
        Me.RBüye1yedek.AutoSize = True
        Me.RBüye1yedek.Location = New System.Drawing.Point(274, 19)
        Me.RBüye1yedek.Name = "RBüye1yedek"
        Me.RBüye1yedek.Size = New System.Drawing.Size(53, 17)
        Me.RBüye1yedek.TabIndex = 0
        Me.RBüye1yedek.Text = "Üye 1"
        Me.RBüye1yedek.UseVisualStyleBackColor = True
        '
        'RBüye1
        '
        Me.RBüye1.AutoSize = True
        Me.RBüye1.Checked = True
        Me.RBüye1.Location = New System.Drawing.Point(32, 22)
        Me.RBüye1.Name = "RBüye1"
        Me.RBüye1.Size = New System.Drawing.Size(53, 17)
        Me.RBüye1.TabIndex = 0
        Me.RBüye1.TabStop = True
        Me.RBüye1.Text = "Üye 1"
        Me.RBüye1.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.RBüye3yedek)
        Me.GroupBox6.Controls.Add(Me.RBüye3)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(19, 199)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(515, 50)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Üye 3"
        '
        'RBüye3yedek
        '
        Me.RBüye3yedek.AutoSize = True
        Me.RBüye3yedek.Location = New System.Drawing.Point(274, 19)
        Me.RBüye3yedek.Name = "RBüye3yedek"
        Me.RBüye3yedek.Size = New System.Drawing.Size(53, 17)
        Me.RBüye3yedek.TabIndex = 0
        Me.RBüye3yedek.Text = "Üye 3"
        Me.RBüye3yedek.UseVisualStyleBackColor = True
        '
        'RBüye3
        '
        Me.RBüye3.AutoSize = True
        Me.RBüye3.Checked = True
        Me.RBüye3.Location = New System.Drawing.Point(32, 22)
        Me.RBüye3.Name = "RBüye3"
        Me.RBüye3.Size = New System.Drawing.Size(53, 17)
        Me.RBüye3.TabIndex = 0
        Me.RBüye3.TabStop = True
        Me.RBüye3.Text = "Üye 3"
        Me.RBüye3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RBüye2yedek)
        Me.GroupBox5.Controls.Add(Me.RBüye2)
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(19, 143)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(515, 50)
        Me.GroupBox5.TabIndex = 0
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Üye 2"
        '
        'RBüye2yedek
        '
        Me.RBüye2yedek.AutoSize = True
        Me.RBüye2yedek.Location = New System.Drawing.Point(274, 19)
        Me.RBüye2yedek.Name = "RBüye2yedek"
        Me.RBüye2yedek.Size = New System.Drawing.Size(53, 17)
        Me.RBüye2yedek.TabIndex = 0
        Me.RBüye2yedek.Text = "Üye 2"
        Me.RBüye2yedek.UseVisualStyleBackColor = True
        '
        'RBüye2
        '
        Me.RBüye2.AutoSize = True
        Me.RBüye2.Checked = True
        Me.RBüye2.Location = New System.Drawing.Point(32, 22)
        Me.RBüye2.Name = "RBüye2"
        Me.RBüye2.Size = New System.Drawing.Size(53, 17)
        Me.RBüye2.TabIndex = 0
        Me.RBüye2.TabStop = True
        Me.RBüye2.Text = "Üye 2"
        Me.RBüye2.UseVisualStyleBackColor = True
        '
        'Frm07Yazdir
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LavenderBlush
        Me.ClientSize = New System.Drawing.Size(596, 405)
        Me.ControlBox = False
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "Frm07Yazdir"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "YAZDIR"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents BtnYazdir As Button
    Friend WithEvents Btniptal As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents RBbaskanyedek As RadioButton
    Friend WithEvents RBbaskan As RadioButton
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents RBüye4yedek As RadioButton
    Friend WithEvents RBüye4 As RadioButton
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents RBüye1yedek As RadioButton
    Friend WithEvents RBüye1 As RadioButton
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents RBüye3yedek As RadioButton
    Friend WithEvents RBüye3 As RadioButton
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents RBüye2yedek As RadioButton
    Friend WithEvents RBüye2 As RadioButton
End Class
