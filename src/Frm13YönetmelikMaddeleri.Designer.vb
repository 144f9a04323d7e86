<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm13YönetmelikMaddeleri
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
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TxtArama = New System.Windows.Forms.TextBox()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnKaydet = New System.Windows.Forms.Button()
        Me.BtnStrSil = New System.Windows.Forms.Button()
        Me.BtnStrEkle = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GridYönMaddeLise = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GridYönMaddeOrta = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GridYönMaddeLise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GridYönMaddeOrta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Controls.Add(Me.BtnKapat)
        Me.GroupBox1.Controls.Add(Me.BtnKaydet)
        Me.GroupBox1.Controls.Add(Me.BtnStrSil)
        Me.GroupBox1.Controls.Add(Me.BtnStrEkle)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(934, 58)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TxtArama)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox4.Location = New System.Drawing.Point(653, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(278, 39)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "ARAMA"
        '
        'TxtArama
        '
        Me.TxtArama.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TxtArama.Location = New System.Drawing.Point(3, 16)
        Me.TxtArama.Name = "TxtArama"
        Me.TxtArama.Size = New System.Drawing.Size(272, 20)
        Me.TxtArama.TabIndex = 0
        '
        'BtnKapat
        '
        Me.BtnKapat.Location = New System.Drawing.Point(439, 19)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(119, 29)
        Me.BtnKapat.TabIndex = 0
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'BtnKaydet
        '
        Me.BtnKaydet.Location = New System.Drawing.Point(262, 19)
        Me.BtnKaydet.Name = "BtnKaydet"
        Me.BtnKaydet.Size = New System.Drawing.Size(171, 29)
        Me.BtnKaydet.TabIndex = 0
        Me.BtnKaydet.Text = "KAYDET / DEĞİŞTİR"
        Me.BtnKaydet.UseVisualStyleBackColor = True
        '
        'BtnStrSil
        '
        Me.BtnStrSil.Location = New System.Drawing.Point(137, 19)
        Me.BtnStrSil.Name = "BtnStrSil"
        Me.BtnStrSil.Size = New System.Drawing.Size(119, 29)
        Me.BtnStrSil.TabIndex = 0
        Me.BtnStrSil.Text = "SATIR SİL"
        Me.BtnStrSil.UseVisualStyleBackColor = True
        '
        'BtnStrEkle
        '
        Me.BtnStrEkle.Location = New System.Drawing.Point(12, 19)
        Me.BtnStrEkle.Name = "BtnStrEkle"
        Me.BtnStrEkle.Size = New System.Drawing.Size(119, 29)
        Me.BtnStrEkle.TabIndex = 0
        Me.BtnStrEkle.Text = "SATIR EKLE"
        Me.BtnStrEkle.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GridYönMaddeLise)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(920, 356)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "LİSE"
        '
        'GridYönMaddeLise
        '
        Me.GridYönMaddeLise.AllowUserToAddRows = False
        Me.GridYönMaddeLise.AllowUserToDeleteRows = False
        Me.GridYönMaddeLise.AllowUserToResizeColumns = False
        Me.GridYönMaddeLise.AllowUserToResizeRows = False
        Me.GridYönMaddeLise.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridYönMaddeLise.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.GridYönMaddeLise.ColumnHeadersHeight = 44
        Me.GridYönMaddeLise.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridYönMaddeLise.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column4, Me.Column8})
        Me.GridYönMaddeLise.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridYönMaddeLise.EnableHeadersVisualStyles = False
        Me.GridYönMaddeLise.Location = New System.Drawing.Point(3, 16)
        Me.GridYönMaddeLise.MultiSelect = False
        Me.GridYönMaddeLise.Name = "GridYönMaddeLise"
        Me.GridYönMaddeLise.RowHeadersVisible = False
        Me.GridYönMaddeLise.RowTemplate.Height = 35
        Me.GridYönMaddeLise.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridYönMaddeLise.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GridYönMaddeLise.Size = New System.Drawing.Size(914, 337)
        Me.GridYönMaddeLise.TabIndex = 1
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.FillWeight = 88.0!
        Me.Column1.HeaderText = "CEZA"
        Me.Column1.Name = "Column1"
        Me.Column1.Width = 234
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.Column4.FillWeight = 44.0!
        Me.Column4.HeaderText = "MADDE NO"
        Me.Column4.Name = "Column4"
        Me.Column4.Width = 83
        '
        'Column8
        '
        DataGridViewCellStyle18.Format = "N0"
        DataGridViewCellStyle18.NullValue = Nothing
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle18
        Me.Column8.FillWeight = 222.0!
        Me.Column8.HeaderText = "MADDE AÇIKLAMASI"
        Me.Column8.Name = "Column8"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ItemSize = New System.Drawing.Size(99, 22)
        Me.TabControl1.Location = New System.Drawing.Point(0, 58)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(934, 392)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 6
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 26)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(926, 362)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "LİSE"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 26)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(926, 362)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ORTAOKUL"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GridYönMaddeOrta)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(920, 356)
        Me.GroupBox3.TabIndex = 6
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ORTAOKUL"
        '
        'GridYönMaddeOrta
        '
        Me.GridYönMaddeOrta.AllowUserToAddRows = False
        Me.GridYönMaddeOrta.AllowUserToDeleteRows = False
        Me.GridYönMaddeOrta.AllowUserToResizeColumns = False
        Me.GridYönMaddeOrta.AllowUserToResizeRows = False
        Me.GridYönMaddeOrta.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.NavajoWhite
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridYönMaddeOrta.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.GridYönMaddeOrta.ColumnHeadersHeight = 44
        Me.GridYönMaddeOrta.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridYönMaddeOrta.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.GridYönMaddeOrta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridYönMaddeOrta.EnableHeadersVisualStyles = False
        Me.GridYönMaddeOrta.Location = New System.Drawing.Point(3, 16)
        Me.GridYönMaddeOrta.MultiSelect = False
        Me.GridYönMaddeOrta.Name = "GridYönMaddeOrta"
        Me.GridYönMaddeOrta.RowHeadersVisible = False
        Me.GridYönMaddeOrta.RowTemplate.Height = 35
        Me.GridYönMaddeOrta.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridYönMaddeOrta.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GridYönMaddeOrta.Size = New System.Drawing.Size(914, 337)
        Me.GridYönMaddeOrta.TabIndex = 1
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn1.FillWeight = 88.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "YAPTIRIM"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Width = 234
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.ColumnHeader
        Me.DataGridViewTextBoxColumn2.FillWeight = 44.0!
        Me.DataGridViewTextBoxColumn2.HeaderText = "MADDE NO"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.Width = 83
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle22.Format = "N0"
        DataGridViewCellStyle22.NullValue = Nothing
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn3.FillWeight = 222.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "MADDE AÇIKLAMASI"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        '
        'Frm13YönetmelikMaddeleri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Wheat
        Me.ClientSize = New System.Drawing.Size(934, 450)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm13YönetmelikMaddeleri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "YÖNETMELİK MADDELERİ"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.GridYönMaddeLise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.GridYönMaddeOrta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents BtnKapat As Button
    Friend WithEvents BtnKaydet As Button
    Friend WithEvents BtnStrSil As Button
    Friend WithEvents BtnStrEkle As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents GridYönMaddeLise As DataGridView
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GridYönMaddeOrta As DataGridView
    Friend WithEvents DataGridViewTextBoxColumn1 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As DataGridViewTextBoxColumn
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents TxtArama As TextBox
End Class
