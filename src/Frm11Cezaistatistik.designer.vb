<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm11Cezaistatistik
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
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea2 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend2 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series2 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim ChartArea3 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend3 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series3 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GridOlaylar = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Grafik1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GridCezalar = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Grafik3 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GridYön = New System.Windows.Forms.DataGridView()
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RBsayfadikey = New System.Windows.Forms.RadioButton()
        Me.RBsayfayatay = New System.Windows.Forms.RadioButton()
        Me.CBgrafikYazdir = New System.Windows.Forms.CheckBox()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnYazdir = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Grafik2 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GridOlaylar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.Grafik1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridCezalar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        CType(Me.Grafik3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GridYön, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        CType(Me.Grafik2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Grafik2)
        Me.GroupBox3.Controls.Add(Me.GridOlaylar)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(970, 550)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "OLAYLAR"
        '
        'GridOlaylar
        '
        Me.GridOlaylar.AllowUserToAddRows = False
        Me.GridOlaylar.AllowUserToDeleteRows = False
        Me.GridOlaylar.AllowUserToResizeColumns = False
        Me.GridOlaylar.AllowUserToResizeRows = False
        Me.GridOlaylar.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridOlaylar.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridOlaylar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridOlaylar.ColumnHeadersHeight = 55
        Me.GridOlaylar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridOlaylar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn3})
        Me.GridOlaylar.Dock = System.Windows.Forms.DockStyle.Left
        Me.GridOlaylar.Location = New System.Drawing.Point(3, 16)
        Me.GridOlaylar.MultiSelect = False
        Me.GridOlaylar.Name = "GridOlaylar"
        Me.GridOlaylar.ReadOnly = True
        Me.GridOlaylar.RowHeadersVisible = False
        Me.GridOlaylar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridOlaylar.Size = New System.Drawing.Size(537, 531)
        Me.GridOlaylar.TabIndex = 2
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn1.FillWeight = 18.0!
        Me.DataGridViewTextBoxColumn1.HeaderText = "SIRA"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.ReadOnly = True
        Me.DataGridViewTextBoxColumn1.Width = 33
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.HeaderText = "OLAY"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        Me.DataGridViewTextBoxColumn2.ReadOnly = True
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn3.FillWeight = 33.0!
        Me.DataGridViewTextBoxColumn3.HeaderText = "OLAYDAKİ ÖĞRENCİ SAYISI"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Width = 66
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Grafik1)
        Me.GroupBox2.Controls.Add(Me.GridCezalar)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(970, 550)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "CEZALAR"
        '
        'Grafik1
        '
        ChartArea1.AxisX.Interval = 1.0R
        ChartArea1.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisX.IsLabelAutoFit = False
        ChartArea1.AxisX.LabelAutoFitMinFontSize = 8
        ChartArea1.AxisX.MajorGrid.Enabled = False
        ChartArea1.AxisX.MaximumAutoSize = 50.0!
        ChartArea1.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.DashDot
        ChartArea1.Name = "ChartArea1"
        Me.Grafik1.ChartAreas.Add(ChartArea1)
        Me.Grafik1.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Enabled = False
        Legend1.Name = "Legend1"
        Me.Grafik1.Legends.Add(Legend1)
        Me.Grafik1.Location = New System.Drawing.Point(447, 16)
        Me.Grafik1.Name = "Grafik1"
        Me.Grafik1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.SemiTransparent
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series1.CustomProperties = "DrawingStyle=Cylinder"
        Series1.EmptyPointStyle.IsValueShownAsLabel = True
        Series1.IsValueShownAsLabel = True
        Series1.Legend = "Legend1"
        Series1.Name = "Series1"
        Me.Grafik1.Series.Add(Series1)
        Me.Grafik1.Size = New System.Drawing.Size(520, 531)
        Me.Grafik1.TabIndex = 3
        Me.Grafik1.Text = "Chart1"
        '
        'GridCezalar
        '
        Me.GridCezalar.AllowUserToAddRows = False
        Me.GridCezalar.AllowUserToDeleteRows = False
        Me.GridCezalar.AllowUserToResizeColumns = False
        Me.GridCezalar.AllowUserToResizeRows = False
        Me.GridCezalar.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridCezalar.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridCezalar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.GridCezalar.ColumnHeadersHeight = 55
        Me.GridCezalar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridCezalar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3})
        Me.GridCezalar.Dock = System.Windows.Forms.DockStyle.Left
        Me.GridCezalar.Location = New System.Drawing.Point(3, 16)
        Me.GridCezalar.MultiSelect = False
        Me.GridCezalar.Name = "GridCezalar"
        Me.GridCezalar.ReadOnly = True
        Me.GridCezalar.RowHeadersVisible = False
        Me.GridCezalar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridCezalar.Size = New System.Drawing.Size(444, 531)
        Me.GridCezalar.TabIndex = 2
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.FillWeight = 18.0!
        Me.Column1.HeaderText = "SIRA"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 33
        '
        'Column2
        '
        Me.Column2.HeaderText = "CEZA"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column3.FillWeight = 33.0!
        Me.Column3.HeaderText = "CEZA ALAN ÖĞRENCİ SAYISI"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 77
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Grafik3)
        Me.GroupBox4.Controls.Add(Me.GridYön)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(970, 550)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "YÖNETMELİK MADDELERİNE GÖRE ÖĞRENCİ SAYISI"
        '
        'Grafik3
        '
        ChartArea2.AxisX.Interval = 1.0R
        ChartArea2.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea2.AxisX.IsLabelAutoFit = False
        ChartArea2.AxisX.LabelAutoFitMinFontSize = 8
        ChartArea2.AxisX.MajorGrid.Enabled = False
        ChartArea2.AxisX.MaximumAutoSize = 50.0!
        ChartArea2.AxisY.MajorGrid.LineDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.DashDotDot
        ChartArea2.Name = "ChartArea1"
        Me.Grafik3.ChartAreas.Add(ChartArea2)
        Me.Grafik3.Dock = System.Windows.Forms.DockStyle.Fill
        Legend2.Enabled = False
        Legend2.Name = "Legend1"
        Me.Grafik3.Legends.Add(Legend2)
        Me.Grafik3.Location = New System.Drawing.Point(543, 16)
        Me.Grafik3.Name = "Grafik3"
        Me.Grafik3.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Excel
        Series2.ChartArea = "ChartArea1"
        Series2.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series2.CustomProperties = "DrawingStyle=Cylinder"
        Series2.IsValueShownAsLabel = True
        Series2.Legend = "Legend1"
        Series2.Name = "Series1"
        Me.Grafik3.Series.Add(Series2)
        Me.Grafik3.Size = New System.Drawing.Size(424, 531)
        Me.Grafik3.TabIndex = 5
        Me.Grafik3.Text = "Chart1"
        '
        'GridYön
        '
        Me.GridYön.AllowUserToAddRows = False
        Me.GridYön.AllowUserToDeleteRows = False
        Me.GridYön.AllowUserToResizeColumns = False
        Me.GridYön.AllowUserToResizeRows = False
        Me.GridYön.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridYön.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridYön.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridYön.ColumnHeadersHeight = 55
        Me.GridYön.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridYön.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.Column4, Me.DataGridViewTextBoxColumn6})
        Me.GridYön.Dock = System.Windows.Forms.DockStyle.Left
        Me.GridYön.Location = New System.Drawing.Point(3, 16)
        Me.GridYön.MultiSelect = False
        Me.GridYön.Name = "GridYön"
        Me.GridYön.ReadOnly = True
        Me.GridYön.RowHeadersVisible = False
        Me.GridYön.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridYön.Size = New System.Drawing.Size(540, 531)
        Me.GridYön.TabIndex = 2
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn4.FillWeight = 18.0!
        Me.DataGridViewTextBoxColumn4.HeaderText = "SIRA"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.ReadOnly = True
        Me.DataGridViewTextBoxColumn4.Width = 33
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn5.FillWeight = 44.0!
        Me.DataGridViewTextBoxColumn5.HeaderText = "YÖNETMELİK MADDESİ"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 77
        '
        'Column4
        '
        Me.Column4.FillWeight = 133.0!
        Me.Column4.HeaderText = "MADDE AÇIKLAMASI"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.DataGridViewTextBoxColumn6.FillWeight = 33.0!
        Me.DataGridViewTextBoxColumn6.HeaderText = "ÖĞRENCİ SAYISI"
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Width = 66
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RBsayfadikey)
        Me.GroupBox5.Controls.Add(Me.RBsayfayatay)
        Me.GroupBox5.Controls.Add(Me.CBgrafikYazdir)
        Me.GroupBox5.Controls.Add(Me.BtnKapat)
        Me.GroupBox5.Controls.Add(Me.BtnYazdir)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(984, 57)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "RAPOR SEÇENEKLERİ"
        '
        'RBsayfadikey
        '
        Me.RBsayfadikey.AutoSize = True
        Me.RBsayfadikey.Location = New System.Drawing.Point(395, 23)
        Me.RBsayfadikey.Name = "RBsayfadikey"
        Me.RBsayfadikey.Size = New System.Drawing.Size(94, 17)
        Me.RBsayfadikey.TabIndex = 9
        Me.RBsayfadikey.Text = "DİKEY SAYFA"
        Me.RBsayfadikey.UseVisualStyleBackColor = True
        '
        'RBsayfayatay
        '
        Me.RBsayfayatay.AutoSize = True
        Me.RBsayfayatay.Checked = True
        Me.RBsayfayatay.Location = New System.Drawing.Point(273, 22)
        Me.RBsayfayatay.Name = "RBsayfayatay"
        Me.RBsayfayatay.Size = New System.Drawing.Size(97, 17)
        Me.RBsayfayatay.TabIndex = 9
        Me.RBsayfayatay.TabStop = True
        Me.RBsayfayatay.Text = "YATAY SAYFA"
        Me.RBsayfayatay.UseVisualStyleBackColor = True
        '
        'CBgrafikYazdir
        '
        Me.CBgrafikYazdir.AutoSize = True
        Me.CBgrafikYazdir.Checked = True
        Me.CBgrafikYazdir.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CBgrafikYazdir.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBgrafikYazdir.Location = New System.Drawing.Point(86, 23)
        Me.CBgrafikYazdir.Name = "CBgrafikYazdir"
        Me.CBgrafikYazdir.Size = New System.Drawing.Size(126, 17)
        Me.CBgrafikYazdir.TabIndex = 8
        Me.CBgrafikYazdir.Text = "GRAFİĞİ YAZDIR"
        Me.CBgrafikYazdir.UseVisualStyleBackColor = True
        '
        'BtnKapat
        '
        Me.BtnKapat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnKapat.Location = New System.Drawing.Point(847, 12)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(131, 37)
        Me.BtnKapat.TabIndex = 6
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'BtnYazdir
        '
        Me.BtnYazdir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnYazdir.Location = New System.Drawing.Point(710, 12)
        Me.BtnYazdir.Name = "BtnYazdir"
        Me.BtnYazdir.Size = New System.Drawing.Size(131, 37)
        Me.BtnYazdir.TabIndex = 7
        Me.BtnYazdir.Text = "YAZDIR"
        Me.BtnYazdir.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ItemSize = New System.Drawing.Size(151, 33)
        Me.TabControl1.Location = New System.Drawing.Point(0, 57)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(984, 597)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 4
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.Color.White
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 37)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(976, 556)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "CEZALAR"
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.Color.White
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 37)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(976, 556)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "OLAYLAR"
        '
        'TabPage3
        '
        Me.TabPage3.BackColor = System.Drawing.Color.White
        Me.TabPage3.Controls.Add(Me.GroupBox4)
        Me.TabPage3.Location = New System.Drawing.Point(4, 37)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(976, 556)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "YÖNETMELİK MADDESİ"
        '
        'Grafik2
        '
        Me.Grafik2.BorderlineColor = System.Drawing.Color.OliveDrab
        ChartArea3.Area3DStyle.LightStyle = System.Windows.Forms.DataVisualization.Charting.LightStyle.Realistic
        ChartArea3.AxisX.Interval = 1.0R
        ChartArea3.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea3.AxisX.IsLabelAutoFit = False
        ChartArea3.AxisX.IsMarksNextToAxis = False
        ChartArea3.AxisX.IsReversed = True
        ChartArea3.AxisX.IsStartedFromZero = False
        ChartArea3.AxisX.LabelAutoFitMaxFontSize = 8
        ChartArea3.AxisX.LabelAutoFitMinFontSize = 5
        ChartArea3.AxisX.MajorGrid.Enabled = False
        ChartArea3.AxisX.ScaleBreakStyle.BreakLineStyle = System.Windows.Forms.DataVisualization.Charting.BreakLineStyle.None
        ChartArea3.AxisX2.IsReversed = True
        ChartArea3.AxisY.ScaleView.Zoomable = False
        ChartArea3.BackColor = System.Drawing.Color.Transparent
        ChartArea3.IsSameFontSizeForAllAxes = True
        ChartArea3.Name = "ChartArea1"
        Me.Grafik2.ChartAreas.Add(ChartArea3)
        Me.Grafik2.Dock = System.Windows.Forms.DockStyle.Fill
        Legend3.BackColor = System.Drawing.Color.Transparent
        Legend3.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top
        Legend3.IsDockedInsideChartArea = False
        Legend3.IsTextAutoFit = False
        Legend3.Name = "Legend1"
        Legend3.TitleSeparator = System.Windows.Forms.DataVisualization.Charting.LegendSeparatorStyle.ThickLine
        Me.Grafik2.Legends.Add(Legend3)
        Me.Grafik2.Location = New System.Drawing.Point(540, 16)
        Me.Grafik2.Name = "Grafik2"
        Me.Grafik2.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Excel
        Series3.BorderColor = System.Drawing.Color.Transparent
        Series3.ChartArea = "ChartArea1"
        Series3.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series3.CustomProperties = "PieStartAngle=180"
        Series3.EmptyPointStyle.CustomProperties = "BarLabelStyle=Center"
        Series3.EmptyPointStyle.MarkerSize = 1
        Series3.IsValueShownAsLabel = True
        Series3.IsVisibleInLegend = False
        Series3.IsXValueIndexed = True
        Series3.LabelBackColor = System.Drawing.Color.Transparent
        Series3.LabelBorderColor = System.Drawing.Color.Transparent
        Series3.Legend = "Legend1"
        Series3.MarkerStyle = System.Windows.Forms.DataVisualization.Charting.MarkerStyle.Diamond
        Series3.Name = "OLAYLAR"
        Series3.ShadowOffset = 3
        Series3.YAxisType = System.Windows.Forms.DataVisualization.Charting.AxisType.Secondary
        Me.Grafik2.Series.Add(Series3)
        Me.Grafik2.Size = New System.Drawing.Size(427, 531)
        Me.Grafik2.TabIndex = 14
        Me.Grafik2.Text = "Chart2"
        '
        'Frm11Cezaistatistik
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(984, 654)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox5)
        Me.MinimizeBox = False
        Me.Name = "Frm11Cezaistatistik"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "CEZA İSTATİSTİKSEL BİLGİLER"
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.GridOlaylar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.Grafik1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridCezalar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.Grafik3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GridYön, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        CType(Me.Grafik2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GridOlaylar As System.Windows.Forms.DataGridView
    Friend WithEvents GridCezalar As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GridYön As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnKapat As System.Windows.Forms.Button
    Friend WithEvents BtnYazdir As System.Windows.Forms.Button
    Friend WithEvents Grafik1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents DataGridViewTextBoxColumn1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Grafik3 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents CBgrafikYazdir As System.Windows.Forms.CheckBox
    Friend WithEvents RBsayfadikey As System.Windows.Forms.RadioButton
    Friend WithEvents RBsayfayatay As System.Windows.Forms.RadioButton
    Friend WithEvents Grafik2 As System.Windows.Forms.DataVisualization.Charting.Chart
End Class
