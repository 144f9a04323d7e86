<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm01Genelbilgiler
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Frm01Genelbilgiler))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TXT4 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.CBoxOkulTürü = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.CboxÖgretimYılı = New System.Windows.Forms.ComboBox()
        Me.TXT9 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TXT8 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TXT7 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TXT5 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TXT6 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TXT3 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TXT2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TXT00 = New System.Windows.Forms.TextBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.TXT1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TXT0 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.DGVkurul = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GBoxOrta = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GBoxLise = New System.Windows.Forms.GroupBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.DGVkurul, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GBoxOrta.SuspendLayout()
        Me.GBoxLise.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TabControl1)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 62)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(800, 501)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.TabControl1.ItemSize = New System.Drawing.Size(140, 25)
        Me.TabControl1.Location = New System.Drawing.Point(3, 17)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(794, 481)
        Me.TabControl1.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 29)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(786, 448)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "KURUM"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.LemonChiffon
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.TXT4)
        Me.GroupBox3.Controls.Add(Me.Label34)
        Me.GroupBox3.Controls.Add(Me.CBoxOkulTürü)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.CboxÖgretimYılı)
        Me.GroupBox3.Controls.Add(Me.TXT9)
        Me.GroupBox3.Controls.Add(Me.Label9)
        Me.GroupBox3.Controls.Add(Me.TXT8)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.TXT7)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.TXT5)
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.TXT6)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.TXT3)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.TXT2)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.TXT00)
        Me.GroupBox3.Controls.Add(Me.Label36)
        Me.GroupBox3.Controls.Add(Me.TXT1)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.TXT0)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(780, 442)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label35.Location = New System.Drawing.Point(217, 27)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(472, 18)
        Me.Label35.TabIndex = 13
        Me.Label35.Text = "KURUM BİLGİLERİNİ GİRİNİZ. RAPORLAR İÇİN GEREKLİDİR."
        '
        'TXT4
        '
        Me.TXT4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT4.Location = New System.Drawing.Point(220, 407)
        Me.TXT4.Name = "TXT4"
        Me.TXT4.Size = New System.Drawing.Size(187, 21)
        Me.TXT4.TabIndex = 12
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label34.Location = New System.Drawing.Point(58, 410)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(156, 13)
        Me.Label34.TabIndex = 12
        Me.Label34.Text = "Yazılı Uyarı Bildirimi EBYS Sayısı:"
        '
        'CBoxOkulTürü
        '
        Me.CBoxOkulTürü.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxOkulTürü.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxOkulTürü.FormattingEnabled = True
        Me.CBoxOkulTürü.Items.AddRange(New Object() {"LİSE", "ORTAOKUL"})
        Me.CBoxOkulTürü.Location = New System.Drawing.Point(220, 64)
        Me.CBoxOkulTürü.Name = "CBoxOkulTürü"
        Me.CBoxOkulTürü.Size = New System.Drawing.Size(187, 21)
        Me.CBoxOkulTürü.TabIndex = 0
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label21.Location = New System.Drawing.Point(58, 67)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(76, 13)
        Me.Label21.TabIndex = 11
        Me.Label21.Text = "OKUL TÜRÜ :"
        '
        'CboxÖgretimYılı
        '
        Me.CboxÖgretimYılı.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboxÖgretimYılı.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CboxÖgretimYılı.FormattingEnabled = True
        Me.CboxÖgretimYılı.Location = New System.Drawing.Point(220, 91)
        Me.CboxÖgretimYılı.Name = "CboxÖgretimYılı"
        Me.CboxÖgretimYılı.Size = New System.Drawing.Size(187, 21)
        Me.CboxÖgretimYılı.TabIndex = 1
        '
        'TXT9
        '
        Me.TXT9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT9.Location = New System.Drawing.Point(513, 380)
        Me.TXT9.Name = "TXT9"
        Me.TXT9.Size = New System.Drawing.Size(176, 21)
        Me.TXT9.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(430, 383)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(75, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Kurum fax no:"
        '
        'TXT8
        '
        Me.TXT8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT8.Location = New System.Drawing.Point(220, 380)
        Me.TXT8.Name = "TXT8"
        Me.TXT8.Size = New System.Drawing.Size(187, 21)
        Me.TXT8.TabIndex = 10
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(58, 383)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Kurum telefon No:"
        '
        'TXT7
        '
        Me.TXT7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT7.Location = New System.Drawing.Point(220, 319)
        Me.TXT7.Multiline = True
        Me.TXT7.Name = "TXT7"
        Me.TXT7.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TXT7.Size = New System.Drawing.Size(469, 55)
        Me.TXT7.TabIndex = 9
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(58, 322)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Kurum adresi:"
        '
        'TXT5
        '
        Me.TXT5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT5.Location = New System.Drawing.Point(220, 234)
        Me.TXT5.Multiline = True
        Me.TXT5.Name = "TXT5"
        Me.TXT5.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TXT5.Size = New System.Drawing.Size(469, 53)
        Me.TXT5.TabIndex = 7
        Me.TXT5.Text = "T.C." & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "............ KAYMAKAMLIĞI" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "....................... Lisesi Müdürlüğü"
        Me.TXT5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(58, 237)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(72, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Kurum anteti:"
        '
        'TXT6
        '
        Me.TXT6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT6.Location = New System.Drawing.Point(220, 293)
        Me.TXT6.Name = "TXT6"
        Me.TXT6.Size = New System.Drawing.Size(469, 21)
        Me.TXT6.TabIndex = 8
        Me.TXT6.Text = "................................ .225.02/"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(58, 296)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(136, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Kurum resmi yazışma kodu:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(58, 94)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "ÖĞRETİM YILI :"
        '
        'TXT3
        '
        Me.TXT3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT3.Location = New System.Drawing.Point(220, 207)
        Me.TXT3.Name = "TXT3"
        Me.TXT3.Size = New System.Drawing.Size(187, 21)
        Me.TXT3.TabIndex = 6
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(58, 210)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(92, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Müdür adı soyadı:"
        '
        'TXT2
        '
        Me.TXT2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT2.Location = New System.Drawing.Point(220, 181)
        Me.TXT2.Name = "TXT2"
        Me.TXT2.Size = New System.Drawing.Size(469, 21)
        Me.TXT2.TabIndex = 5
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(58, 184)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(49, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Okul adı:"
        '
        'TXT00
        '
        Me.TXT00.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT00.Location = New System.Drawing.Point(220, 118)
        Me.TXT00.Name = "TXT00"
        Me.TXT00.Size = New System.Drawing.Size(187, 21)
        Me.TXT00.TabIndex = 2
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label36.Location = New System.Drawing.Point(58, 121)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(85, 13)
        Me.Label36.TabIndex = 0
        Me.Label36.Text = "KURUM KODU:"
        '
        'TXT1
        '
        Me.TXT1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT1.Location = New System.Drawing.Point(513, 155)
        Me.TXT1.Name = "TXT1"
        Me.TXT1.Size = New System.Drawing.Size(176, 21)
        Me.TXT1.TabIndex = 4
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(479, 158)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(28, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "İlçe:"
        '
        'TXT0
        '
        Me.TXT0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT0.Location = New System.Drawing.Point(220, 155)
        Me.TXT0.Name = "TXT0"
        Me.TXT0.Size = New System.Drawing.Size(187, 21)
        Me.TXT0.TabIndex = 3
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(58, 158)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(68, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Bulunduğu il:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 29)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(786, 449)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "KURUL ÜYELERİ"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.LemonChiffon
        Me.GroupBox4.Controls.Add(Me.DGVkurul)
        Me.GroupBox4.Controls.Add(Me.GBoxOrta)
        Me.GroupBox4.Controls.Add(Me.GBoxLise)
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(780, 443)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'DGVkurul
        '
        Me.DGVkurul.AllowUserToAddRows = False
        Me.DGVkurul.AllowUserToDeleteRows = False
        Me.DGVkurul.AllowUserToResizeColumns = False
        Me.DGVkurul.AllowUserToResizeRows = False
        Me.DGVkurul.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.DGVkurul.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DGVkurul.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.Gold
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DGVkurul.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DGVkurul.ColumnHeadersHeight = 44
        Me.DGVkurul.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column4, Me.Column3, Me.Column5})
        Me.DGVkurul.EnableHeadersVisualStyles = False
        Me.DGVkurul.Location = New System.Drawing.Point(19, 60)
        Me.DGVkurul.Name = "DGVkurul"
        Me.DGVkurul.RowHeadersVisible = False
        Me.DGVkurul.RowTemplate.Height = 33
        Me.DGVkurul.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.DGVkurul.Size = New System.Drawing.Size(740, 214)
        Me.DGVkurul.TabIndex = 14
        '
        'Column1
        '
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.Moccasin
        Me.Column1.DefaultCellStyle = DataGridViewCellStyle2
        Me.Column1.FillWeight = 33.0!
        Me.Column1.HeaderText = "ÜYE"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.LightCyan
        Me.Column2.DefaultCellStyle = DataGridViewCellStyle3
        Me.Column2.FillWeight = 66.0!
        Me.Column2.HeaderText = "ASİL ADI SOYADI"
        Me.Column2.Name = "Column2"
        '
        'Column4
        '
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.LightCyan
        Me.Column4.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column4.FillWeight = 44.0!
        Me.Column4.HeaderText = "ASİL ÜNVAN"
        Me.Column4.Name = "Column4"
        '
        'Column3
        '
        Me.Column3.FillWeight = 66.0!
        Me.Column3.HeaderText = "YEDEK ADI SOYADI"
        Me.Column3.Name = "Column3"
        '
        'Column5
        '
        Me.Column5.FillWeight = 44.0!
        Me.Column5.HeaderText = "YEDEK ÜNVAN"
        Me.Column5.Name = "Column5"
        '
        'GBoxOrta
        '
        Me.GBoxOrta.Controls.Add(Me.Label11)
        Me.GBoxOrta.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GBoxOrta.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GBoxOrta.Location = New System.Drawing.Point(3, 153)
        Me.GBoxOrta.Name = "GBoxOrta"
        Me.GBoxOrta.Size = New System.Drawing.Size(774, 154)
        Me.GBoxOrta.TabIndex = 15
        Me.GBoxOrta.TabStop = False
        Me.GBoxOrta.Text = "AÇIKLAMA"
        '
        'Label11
        '
        Me.Label11.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(3, 17)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(768, 134)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = resources.GetString("Label11.Text")
        '
        'GBoxLise
        '
        Me.GBoxLise.Controls.Add(Me.Label37)
        Me.GBoxLise.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GBoxLise.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GBoxLise.Location = New System.Drawing.Point(3, 307)
        Me.GBoxLise.Name = "GBoxLise"
        Me.GBoxLise.Size = New System.Drawing.Size(774, 133)
        Me.GBoxLise.TabIndex = 13
        Me.GBoxLise.TabStop = False
        Me.GBoxLise.Text = "AÇIKLAMA"
        '
        'Label37
        '
        Me.Label37.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label37.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label37.Location = New System.Drawing.Point(3, 17)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(768, 113)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = resources.GetString("Label37.Text")
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label33.Location = New System.Drawing.Point(283, 26)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(212, 20)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "K U R U L   Ü Y E L E R İ"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Button2)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(800, 62)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(568, 19)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(107, 37)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "KAYDET"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(681, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(107, 37)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "KAPAT"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Frm01Genelbilgiler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LemonChiffon
        Me.ClientSize = New System.Drawing.Size(800, 563)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm01Genelbilgiler"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "GENEL BİLGİ GİRİŞİ"
        Me.GroupBox1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.DGVkurul, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GBoxOrta.ResumeLayout(False)
        Me.GBoxLise.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TabControl1 As TabControl
    Friend WithEvents TabPage1 As TabPage
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents TXT8 As TextBox
    Friend WithEvents Label8 As Label
    Friend WithEvents TXT7 As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents TXT6 As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents TXT3 As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TXT2 As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TXT1 As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents TXT0 As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents TabPage2 As TabPage
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Button2 As Button
    Friend WithEvents Button1 As Button
    Friend WithEvents CboxÖgretimYılı As ComboBox
    Friend WithEvents TXT9 As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents TXT5 As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents CBoxOkulTürü As ComboBox
    Friend WithEvents Label21 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents TXT4 As TextBox
    Friend WithEvents Label34 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents TXT00 As TextBox
    Friend WithEvents Label36 As Label
    Friend WithEvents GBoxLise As GroupBox
    Friend WithEvents Label37 As Label
    Friend WithEvents DGVkurul As DataGridView
    Friend WithEvents GBoxOrta As GroupBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents ToolTip1 As ToolTip
End Class
