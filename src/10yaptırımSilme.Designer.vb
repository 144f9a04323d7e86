<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm10yaptırımSilme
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.BtnYazdir = New System.Windows.Forms.Button()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnKaydet = New System.Windows.Forms.Button()
        Me.DTiadeTarih = New System.Windows.Forms.DateTimePicker()
        Me.CBoxiadeDurumu = New System.Windows.Forms.ComboBox()
        Me.CboxÖgretimYılı = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.OPTGöster1 = New System.Windows.Forms.RadioButton()
        Me.OPTGöster0 = New System.Windows.Forms.RadioButton()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.CBoxTümü = New System.Windows.Forms.CheckBox()
        Me.GridÖgrenciler = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.GridÖgrenciler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(988, 120)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.BtnYazdir)
        Me.GroupBox2.Controls.Add(Me.BtnKapat)
        Me.GroupBox2.Controls.Add(Me.BtnKaydet)
        Me.GroupBox2.Controls.Add(Me.DTiadeTarih)
        Me.GroupBox2.Controls.Add(Me.CBoxiadeDurumu)
        Me.GroupBox2.Controls.Add(Me.CboxÖgretimYılı)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(178, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(807, 101)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        '
        'BtnYazdir
        '
        Me.BtnYazdir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnYazdir.Location = New System.Drawing.Point(572, 19)
        Me.BtnYazdir.Name = "BtnYazdir"
        Me.BtnYazdir.Size = New System.Drawing.Size(113, 37)
        Me.BtnYazdir.TabIndex = 6
        Me.BtnYazdir.Text = "YAZDIR"
        Me.BtnYazdir.UseVisualStyleBackColor = True
        '
        'BtnKapat
        '
        Me.BtnKapat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnKapat.Location = New System.Drawing.Point(691, 19)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(113, 37)
        Me.BtnKapat.TabIndex = 4
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'BtnKaydet
        '
        Me.BtnKaydet.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnKaydet.Location = New System.Drawing.Point(453, 19)
        Me.BtnKaydet.Name = "BtnKaydet"
        Me.BtnKaydet.Size = New System.Drawing.Size(113, 37)
        Me.BtnKaydet.TabIndex = 4
        Me.BtnKaydet.Text = "KAYDET"
        Me.BtnKaydet.UseVisualStyleBackColor = True
        '
        'DTiadeTarih
        '
        Me.DTiadeTarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DTiadeTarih.Location = New System.Drawing.Point(203, 40)
        Me.DTiadeTarih.Name = "DTiadeTarih"
        Me.DTiadeTarih.Size = New System.Drawing.Size(227, 20)
        Me.DTiadeTarih.TabIndex = 3
        '
        'CBoxiadeDurumu
        '
        Me.CBoxiadeDurumu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxiadeDurumu.FormattingEnabled = True
        Me.CBoxiadeDurumu.Location = New System.Drawing.Point(203, 66)
        Me.CBoxiadeDurumu.Name = "CBoxiadeDurumu"
        Me.CBoxiadeDurumu.Size = New System.Drawing.Size(227, 21)
        Me.CBoxiadeDurumu.TabIndex = 2
        '
        'CboxÖgretimYılı
        '
        Me.CboxÖgretimYılı.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboxÖgretimYılı.FormattingEnabled = True
        Me.CboxÖgretimYılı.Location = New System.Drawing.Point(203, 13)
        Me.CboxÖgretimYılı.Name = "CboxÖgretimYılı"
        Me.CboxÖgretimYılı.Size = New System.Drawing.Size(227, 21)
        Me.CboxÖgretimYılı.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(26, 69)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(171, 13)
        Me.Label3.TabIndex = 1
        Me.Label3.Text = "DOSYADAN SİLİNME DURUMU ."
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(26, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "KARAR TARİHİ:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(85, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "ÖĞRETİM YILI :"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.OPTGöster1)
        Me.GroupBox3.Controls.Add(Me.OPTGöster0)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox3.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(175, 101)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GÖSTER"
        '
        'OPTGöster1
        '
        Me.OPTGöster1.AutoSize = True
        Me.OPTGöster1.Location = New System.Drawing.Point(17, 56)
        Me.OPTGöster1.Name = "OPTGöster1"
        Me.OPTGöster1.Size = New System.Drawing.Size(136, 17)
        Me.OPTGöster1.TabIndex = 0
        Me.OPTGöster1.Text = "Bütün öğrencileri göster"
        Me.OPTGöster1.UseVisualStyleBackColor = True
        '
        'OPTGöster0
        '
        Me.OPTGöster0.AutoSize = True
        Me.OPTGöster0.Checked = True
        Me.OPTGöster0.Location = New System.Drawing.Point(17, 27)
        Me.OPTGöster0.Name = "OPTGöster0"
        Me.OPTGöster0.Size = New System.Drawing.Size(133, 17)
        Me.OPTGöster0.TabIndex = 0
        Me.OPTGöster0.TabStop = True
        Me.OPTGöster0.Text = "Yaptırım Alanları Göster"
        Me.OPTGöster0.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CBoxTümü)
        Me.GroupBox5.Controls.Add(Me.GridÖgrenciler)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(0, 120)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(988, 388)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "ÖĞRENCİLER"
        '
        'CBoxTümü
        '
        Me.CBoxTümü.BackColor = System.Drawing.Color.LightSalmon
        Me.CBoxTümü.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CBoxTümü.Location = New System.Drawing.Point(44, 86)
        Me.CBoxTümü.Name = "CBoxTümü"
        Me.CBoxTümü.Size = New System.Drawing.Size(54, 53)
        Me.CBoxTümü.TabIndex = 2
        Me.CBoxTümü.Text = "SEÇ"
        Me.CBoxTümü.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.CBoxTümü.UseVisualStyleBackColor = False
        '
        'GridÖgrenciler
        '
        Me.GridÖgrenciler.AllowUserToAddRows = False
        Me.GridÖgrenciler.AllowUserToDeleteRows = False
        Me.GridÖgrenciler.AllowUserToResizeColumns = False
        Me.GridÖgrenciler.AllowUserToResizeRows = False
        Me.GridÖgrenciler.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.LightSalmon
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÖgrenciler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridÖgrenciler.ColumnHeadersHeight = 55
        Me.GridÖgrenciler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridÖgrenciler.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column4, Me.Column8, Me.Column9, Me.Column3, Me.Column5, Me.Column6, Me.Column11, Me.Column12, Me.Column10, Me.Column7})
        Me.GridÖgrenciler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridÖgrenciler.EnableHeadersVisualStyles = False
        Me.GridÖgrenciler.Location = New System.Drawing.Point(3, 16)
        Me.GridÖgrenciler.MultiSelect = False
        Me.GridÖgrenciler.Name = "GridÖgrenciler"
        Me.GridÖgrenciler.ReadOnly = True
        Me.GridÖgrenciler.RowHeadersVisible = False
        Me.GridÖgrenciler.RowTemplate.Height = 26
        Me.GridÖgrenciler.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridÖgrenciler.Size = New System.Drawing.Size(982, 369)
        Me.GridÖgrenciler.TabIndex = 1
        '
        'Column1
        '
        Me.Column1.FillWeight = 22.0!
        Me.Column1.HeaderText = "SIRA"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.FillWeight = 33.0!
        Me.Column2.HeaderText = "SEÇ"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.FillWeight = 66.0!
        Me.Column4.HeaderText = "ÖĞRETİM YILI"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column8
        '
        DataGridViewCellStyle2.Format = "N0"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column8.FillWeight = 25.0!
        Me.Column8.HeaderText = "KARAR NO"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.FillWeight = 55.0!
        Me.Column9.HeaderText = "KARAR TARİHİ"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "ADI SOYADI"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.FillWeight = 55.0!
        Me.Column5.HeaderText = "SINIFI"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.FillWeight = 40.0!
        Me.Column6.HeaderText = "OKUL NO"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column11
        '
        Me.Column11.FillWeight = 55.0!
        Me.Column11.HeaderText = "UYGULANAN YAPTIRIM"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        '
        'Column12
        '
        Me.Column12.FillWeight = 88.0!
        Me.Column12.HeaderText = "DAYANDIĞI YÖNETMELİK MADDESİ"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        '
        'Column10
        '
        Me.Column10.FillWeight = 44.0!
        Me.Column10.HeaderText = "KURUL TARİHİ"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.FillWeight = 66.0!
        Me.Column7.HeaderText = "YAPTIRIM KALDIRMA DURUMU"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Frm10yaptırımSilme
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Bisque
        Me.ClientSize = New System.Drawing.Size(988, 508)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "Frm10yaptırımSilme"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "YAPTIRIM SİLME"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        CType(Me.GridÖgrenciler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnKapat As System.Windows.Forms.Button
    Friend WithEvents BtnKaydet As System.Windows.Forms.Button
    Friend WithEvents DTiadeTarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents CBoxiadeDurumu As System.Windows.Forms.ComboBox
    Friend WithEvents CboxÖgretimYılı As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents OPTGöster1 As System.Windows.Forms.RadioButton
    Friend WithEvents OPTGöster0 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents CBoxTümü As System.Windows.Forms.CheckBox
    Friend WithEvents GridÖgrenciler As System.Windows.Forms.DataGridView
    Friend WithEvents BtnYazdir As System.Windows.Forms.Button
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewCheckBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
