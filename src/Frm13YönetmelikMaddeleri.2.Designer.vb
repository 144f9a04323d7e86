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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnKaydet = New System.Windows.Forms.Button()
        Me.BtnStrSil = New System.Windows.Forms.Button()
        Me.BtnStrEkle = New System.Windows.Forms.Button()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GridYönMadde = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GridYönMadde, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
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
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(588, 16)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(334, 39)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "SATIR EKLEYEREK YENİ YÖNETMELİK MADDESİ EKLEYEBİLİRSİNİZ."
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        Me.GroupBox2.Controls.Add(Me.GridYönMadde)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(0, 58)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(934, 392)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ÖĞRENCİLER"
        '
        'GridYönMadde
        '
        Me.GridYönMadde.AllowUserToAddRows = False
        Me.GridYönMadde.AllowUserToDeleteRows = False
        Me.GridYönMadde.AllowUserToResizeColumns = False
        Me.GridYönMadde.AllowUserToResizeRows = False
        Me.GridYönMadde.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridYönMadde.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridYönMadde.ColumnHeadersHeight = 44
        Me.GridYönMadde.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridYönMadde.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column4, Me.Column8})
        Me.GridYönMadde.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridYönMadde.Location = New System.Drawing.Point(3, 16)
        Me.GridYönMadde.MultiSelect = False
        Me.GridYönMadde.Name = "GridYönMadde"
        Me.GridYönMadde.RowHeadersVisible = False
        Me.GridYönMadde.RowTemplate.Height = 35
        Me.GridYönMadde.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridYönMadde.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GridYönMadde.Size = New System.Drawing.Size(928, 373)
        Me.GridYönMadde.TabIndex = 1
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
        DataGridViewCellStyle2.Format = "N0"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column8.FillWeight = 222.0!
        Me.Column8.HeaderText = "MADDE AÇIKLAMASI"
        Me.Column8.Name = "Column8"
        '
        'Frm13YönetmelikMaddeleri
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Wheat
        Me.ClientSize = New System.Drawing.Size(934, 450)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm13YönetmelikMaddeleri"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "YÖNETMELİK MADDELERİ"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.GridYönMadde, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GridYönMadde As DataGridView
    Friend WithEvents Label1 As Label
End Class
