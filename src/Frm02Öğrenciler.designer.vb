<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm02Ögrenciler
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GridCezalar = New System.Windows.Forms.DataGridView()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TxtFotoYolu = New System.Windows.Forms.TextBox()
        Me.BtnFotoSil = New System.Windows.Forms.Button()
        Me.BtnFotoAc = New System.Windows.Forms.Button()
        Me.image1 = New System.Windows.Forms.PictureBox()
        Me.CBoxCinsiyet = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtAnneAdi = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TxtBabaAdi = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TxtDogumTarihi = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TxtTCNO = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TxtAdSoyad = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtOkul = New System.Windows.Forms.TextBox()
        Me.TxtSınıf = New System.Windows.Forms.TextBox()
        Me.TxtOkulno = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BtnCezaGirisi = New System.Windows.Forms.Button()
        Me.BtnKaydet = New System.Windows.Forms.Button()
        Me.BtnYeni = New System.Windows.Forms.Button()
        Me.BtnExcel = New System.Windows.Forms.Button()
        Me.BtnSil = New System.Windows.Forms.Button()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.TxtAramaSınıf = New System.Windows.Forms.TextBox()
        Me.CBoxTümü = New System.Windows.Forms.CheckBox()
        Me.TxtAramaNo = New System.Windows.Forms.TextBox()
        Me.TxtAramaAdSoyad = New System.Windows.Forms.TextBox()
        Me.GridÖgrenci = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.LblSecilen = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.BtnTopluResimEkleme = New System.Windows.Forms.Button()
        Me.BtnSinifAtlatma = New System.Windows.Forms.Button()
        Me.BtnResimKlasorBosalt = New System.Windows.Forms.Button()
        Me.BtnResimleriSil = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GridCezalar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.GridÖgrenci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox2)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(365, 544)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GridCezalar)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(2, 382)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(361, 160)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ALDIĞI YAPTIRIMLAR / CEZALAR"
        '
        'GridCezalar
        '
        Me.GridCezalar.AllowUserToAddRows = False
        Me.GridCezalar.AllowUserToDeleteRows = False
        Me.GridCezalar.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.SandyBrown
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridCezalar.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GridCezalar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridCezalar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column11, Me.Column12})
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridCezalar.DefaultCellStyle = DataGridViewCellStyle2
        Me.GridCezalar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCezalar.EnableHeadersVisualStyles = False
        Me.GridCezalar.Location = New System.Drawing.Point(3, 16)
        Me.GridCezalar.Name = "GridCezalar"
        Me.GridCezalar.ReadOnly = True
        Me.GridCezalar.RowHeadersVisible = False
        Me.GridCezalar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridCezalar.Size = New System.Drawing.Size(355, 141)
        Me.GridCezalar.TabIndex = 0
        '
        'Column11
        '
        Me.Column11.FillWeight = 30.0!
        Me.Column11.HeaderText = "ÖĞRETİM YILI"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        '
        'Column12
        '
        Me.Column12.HeaderText = "YAPTIRIM / CEZA"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtFotoYolu)
        Me.GroupBox2.Controls.Add(Me.BtnFotoSil)
        Me.GroupBox2.Controls.Add(Me.BtnFotoAc)
        Me.GroupBox2.Controls.Add(Me.image1)
        Me.GroupBox2.Controls.Add(Me.CBoxCinsiyet)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.TxtAnneAdi)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.TxtBabaAdi)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.TxtDogumTarihi)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.TxtTCNO)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.TxtAdSoyad)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.TxtOkul)
        Me.GroupBox2.Controls.Add(Me.TxtSınıf)
        Me.GroupBox2.Controls.Add(Me.TxtOkulno)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(2, 112)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(361, 270)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ÖĞRENCİ BİLGİLERİ"
        '
        'TxtFotoYolu
        '
        Me.TxtFotoYolu.Enabled = False
        Me.TxtFotoYolu.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtFotoYolu.Location = New System.Drawing.Point(94, 227)
        Me.TxtFotoYolu.Multiline = True
        Me.TxtFotoYolu.Name = "TxtFotoYolu"
        Me.TxtFotoYolu.Size = New System.Drawing.Size(257, 30)
        Me.TxtFotoYolu.TabIndex = 27
        Me.TxtFotoYolu.TabStop = False
        '
        'BtnFotoSil
        '
        Me.BtnFotoSil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnFotoSil.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnFotoSil.ImageIndex = 10
        Me.BtnFotoSil.Location = New System.Drawing.Point(249, 187)
        Me.BtnFotoSil.Name = "BtnFotoSil"
        Me.BtnFotoSil.Size = New System.Drawing.Size(102, 34)
        Me.BtnFotoSil.TabIndex = 10
        Me.BtnFotoSil.Text = "Foto Sil"
        Me.BtnFotoSil.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnFotoSil.UseVisualStyleBackColor = True
        '
        'BtnFotoAc
        '
        Me.BtnFotoAc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnFotoAc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnFotoAc.ImageIndex = 6
        Me.BtnFotoAc.Location = New System.Drawing.Point(249, 153)
        Me.BtnFotoAc.Name = "BtnFotoAc"
        Me.BtnFotoAc.Size = New System.Drawing.Size(102, 34)
        Me.BtnFotoAc.TabIndex = 9
        Me.BtnFotoAc.Text = "Foto Aç ..."
        Me.BtnFotoAc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnFotoAc.UseVisualStyleBackColor = True
        '
        'image1
        '
        Me.image1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.image1.BackColor = System.Drawing.Color.White
        Me.image1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.image1.Location = New System.Drawing.Point(250, 39)
        Me.image1.Name = "image1"
        Me.image1.Size = New System.Drawing.Size(102, 109)
        Me.image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.image1.TabIndex = 26
        Me.image1.TabStop = False
        '
        'CBoxCinsiyet
        '
        Me.CBoxCinsiyet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBoxCinsiyet.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxCinsiyet.FormattingEnabled = True
        Me.CBoxCinsiyet.Items.AddRange(New Object() {"ERKEK", "KIZ"})
        Me.CBoxCinsiyet.Location = New System.Drawing.Point(94, 200)
        Me.CBoxCinsiyet.Name = "CBoxCinsiyet"
        Me.CBoxCinsiyet.Size = New System.Drawing.Size(151, 21)
        Me.CBoxCinsiyet.TabIndex = 8
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(14, 230)
        Me.Label9.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Foto Yolu:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(14, 202)
        Me.Label8.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(49, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Cinsiyet :"
        '
        'TxtAnneAdi
        '
        Me.TxtAnneAdi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAnneAdi.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAnneAdi.Location = New System.Drawing.Point(94, 176)
        Me.TxtAnneAdi.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtAnneAdi.Name = "TxtAnneAdi"
        Me.TxtAnneAdi.Size = New System.Drawing.Size(151, 19)
        Me.TxtAnneAdi.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 179)
        Me.Label7.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(56, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Anne Adı :"
        '
        'TxtBabaAdi
        '
        Me.TxtBabaAdi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtBabaAdi.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtBabaAdi.Location = New System.Drawing.Point(94, 153)
        Me.TxtBabaAdi.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtBabaAdi.Name = "TxtBabaAdi"
        Me.TxtBabaAdi.Size = New System.Drawing.Size(151, 19)
        Me.TxtBabaAdi.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 156)
        Me.Label6.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(56, 13)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "Baba Adı :"
        '
        'TxtDogumTarihi
        '
        Me.TxtDogumTarihi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtDogumTarihi.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtDogumTarihi.Location = New System.Drawing.Point(94, 130)
        Me.TxtDogumTarihi.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtDogumTarihi.Name = "TxtDogumTarihi"
        Me.TxtDogumTarihi.Size = New System.Drawing.Size(151, 19)
        Me.TxtDogumTarihi.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 133)
        Me.Label5.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Doğum Tarihi :"
        '
        'TxtTCNO
        '
        Me.TxtTCNO.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTCNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtTCNO.Location = New System.Drawing.Point(94, 107)
        Me.TxtTCNO.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtTCNO.Name = "TxtTCNO"
        Me.TxtTCNO.Size = New System.Drawing.Size(151, 19)
        Me.TxtTCNO.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 110)
        Me.Label4.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "TC NO:"
        '
        'TxtAdSoyad
        '
        Me.TxtAdSoyad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtAdSoyad.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAdSoyad.Location = New System.Drawing.Point(94, 84)
        Me.TxtAdSoyad.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtAdSoyad.Name = "TxtAdSoyad"
        Me.TxtAdSoyad.Size = New System.Drawing.Size(151, 19)
        Me.TxtAdSoyad.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 87)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Ad Soyad :"
        '
        'TxtOkul
        '
        Me.TxtOkul.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtOkul.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtOkul.Location = New System.Drawing.Point(94, 16)
        Me.TxtOkul.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtOkul.Name = "TxtOkul"
        Me.TxtOkul.Size = New System.Drawing.Size(257, 19)
        Me.TxtOkul.TabIndex = 0
        '
        'TxtSınıf
        '
        Me.TxtSınıf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSınıf.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtSınıf.Location = New System.Drawing.Point(94, 39)
        Me.TxtSınıf.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtSınıf.Name = "TxtSınıf"
        Me.TxtSınıf.Size = New System.Drawing.Size(151, 19)
        Me.TxtSınıf.TabIndex = 1
        '
        'TxtOkulno
        '
        Me.TxtOkulno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtOkulno.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtOkulno.Location = New System.Drawing.Point(94, 62)
        Me.TxtOkulno.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtOkulno.Name = "TxtOkulno"
        Me.TxtOkulno.Size = New System.Drawing.Size(151, 19)
        Me.TxtOkulno.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(14, 18)
        Me.Label10.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Okul Adı :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 64)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Okul No :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(14, 41)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Sınıf :"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BtnCezaGirisi)
        Me.GroupBox4.Controls.Add(Me.BtnKaydet)
        Me.GroupBox4.Controls.Add(Me.BtnYeni)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(2, 15)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(361, 97)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        '
        'BtnCezaGirisi
        '
        Me.BtnCezaGirisi.Location = New System.Drawing.Point(212, 17)
        Me.BtnCezaGirisi.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnCezaGirisi.Name = "BtnCezaGirisi"
        Me.BtnCezaGirisi.Size = New System.Drawing.Size(139, 70)
        Me.BtnCezaGirisi.TabIndex = 4
        Me.BtnCezaGirisi.Text = "DAHA ÖNCE ALDIĞI CEZA / YAPTIRIM GİRİŞİ ..."
        Me.BtnCezaGirisi.UseVisualStyleBackColor = True
        '
        'BtnKaydet
        '
        Me.BtnKaydet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnKaydet.Location = New System.Drawing.Point(9, 17)
        Me.BtnKaydet.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKaydet.Name = "BtnKaydet"
        Me.BtnKaydet.Size = New System.Drawing.Size(199, 33)
        Me.BtnKaydet.TabIndex = 2
        Me.BtnKaydet.Text = "KAYDET"
        Me.BtnKaydet.UseVisualStyleBackColor = True
        '
        'BtnYeni
        '
        Me.BtnYeni.Location = New System.Drawing.Point(9, 54)
        Me.BtnYeni.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnYeni.Name = "BtnYeni"
        Me.BtnYeni.Size = New System.Drawing.Size(199, 33)
        Me.BtnYeni.TabIndex = 3
        Me.BtnYeni.Text = "YENİ"
        Me.BtnYeni.UseVisualStyleBackColor = True
        '
        'BtnExcel
        '
        Me.BtnExcel.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnExcel.Location = New System.Drawing.Point(2, 14)
        Me.BtnExcel.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(105, 82)
        Me.BtnExcel.TabIndex = 1
        Me.BtnExcel.Text = "EXCEL' DEN ÖĞRENCİ AL ..."
        Me.BtnExcel.UseVisualStyleBackColor = True
        '
        'BtnSil
        '
        Me.BtnSil.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSil.Enabled = False
        Me.BtnSil.Location = New System.Drawing.Point(107, 14)
        Me.BtnSil.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSil.Name = "BtnSil"
        Me.BtnSil.Size = New System.Drawing.Size(90, 82)
        Me.BtnSil.TabIndex = 4
        Me.BtnSil.Text = "SEÇİLİ ÖĞRENCİLERİ SİL"
        Me.ToolTip1.SetToolTip(Me.BtnSil, "SEÇİLİ ÖĞRENCİLERİ SİL")
        Me.BtnSil.UseVisualStyleBackColor = True
        '
        'BtnKapat
        '
        Me.BtnKapat.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnKapat.Location = New System.Drawing.Point(516, 14)
        Me.BtnKapat.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(68, 82)
        Me.BtnKapat.TabIndex = 4
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox7)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(365, 0)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Size = New System.Drawing.Size(680, 544)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.TxtAramaSınıf)
        Me.GroupBox7.Controls.Add(Me.CBoxTümü)
        Me.GroupBox7.Controls.Add(Me.TxtAramaNo)
        Me.GroupBox7.Controls.Add(Me.TxtAramaAdSoyad)
        Me.GroupBox7.Controls.Add(Me.GridÖgrenci)
        Me.GroupBox7.Controls.Add(Me.GroupBox8)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox7.Location = New System.Drawing.Point(2, 112)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(676, 430)
        Me.GroupBox7.TabIndex = 25
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "ÖĞRENCİLER"
        '
        'TxtAramaSınıf
        '
        Me.TxtAramaSınıf.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtAramaSınıf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAramaSınıf.Location = New System.Drawing.Point(113, 111)
        Me.TxtAramaSınıf.Name = "TxtAramaSınıf"
        Me.TxtAramaSınıf.Size = New System.Drawing.Size(50, 23)
        Me.TxtAramaSınıf.TabIndex = 24
        '
        'CBoxTümü
        '
        Me.CBoxTümü.BackColor = System.Drawing.Color.SandyBrown
        Me.CBoxTümü.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CBoxTümü.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxTümü.Location = New System.Drawing.Point(59, 111)
        Me.CBoxTümü.Name = "CBoxTümü"
        Me.CBoxTümü.Size = New System.Drawing.Size(48, 51)
        Me.CBoxTümü.TabIndex = 21
        Me.CBoxTümü.Text = "SEÇ"
        Me.CBoxTümü.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CBoxTümü.UseVisualStyleBackColor = False
        '
        'TxtAramaNo
        '
        Me.TxtAramaNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtAramaNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAramaNo.Location = New System.Drawing.Point(169, 111)
        Me.TxtAramaNo.Name = "TxtAramaNo"
        Me.TxtAramaNo.Size = New System.Drawing.Size(94, 23)
        Me.TxtAramaNo.TabIndex = 23
        '
        'TxtAramaAdSoyad
        '
        Me.TxtAramaAdSoyad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtAramaAdSoyad.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAramaAdSoyad.Location = New System.Drawing.Point(269, 111)
        Me.TxtAramaAdSoyad.Name = "TxtAramaAdSoyad"
        Me.TxtAramaAdSoyad.Size = New System.Drawing.Size(78, 23)
        Me.TxtAramaAdSoyad.TabIndex = 22
        '
        'GridÖgrenci
        '
        Me.GridÖgrenci.AllowUserToAddRows = False
        Me.GridÖgrenci.AllowUserToDeleteRows = False
        Me.GridÖgrenci.AllowUserToResizeRows = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.PaleTurquoise
        Me.GridÖgrenci.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle3
        Me.GridÖgrenci.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.SandyBrown
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÖgrenci.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GridÖgrenci.ColumnHeadersHeight = 55
        Me.GridÖgrenci.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridÖgrenci.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column10, Me.Column14, Me.Column3, Me.Column4, Me.Column2, Me.Column5, Me.Column7, Me.Column6, Me.Column8, Me.Column9, Me.Column13})
        Me.GridÖgrenci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridÖgrenci.EnableHeadersVisualStyles = False
        Me.GridÖgrenci.Location = New System.Drawing.Point(3, 50)
        Me.GridÖgrenci.Name = "GridÖgrenci"
        Me.GridÖgrenci.ReadOnly = True
        Me.GridÖgrenci.RowHeadersVisible = False
        Me.GridÖgrenci.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridÖgrenci.RowTemplate.Height = 26
        Me.GridÖgrenci.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridÖgrenci.Size = New System.Drawing.Size(670, 377)
        Me.GridÖgrenci.TabIndex = 3
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.FillWeight = 25.0!
        Me.Column1.HeaderText = "SIRA"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 32
        '
        'Column10
        '
        Me.Column10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column10.FillWeight = 33.0!
        Me.Column10.HeaderText = "SEÇ"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 42
        '
        'Column14
        '
        Me.Column14.HeaderText = "OKUL ADI"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.FillWeight = 77.0!
        Me.Column3.HeaderText = "SINIF"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.FillWeight = 55.0!
        Me.Column4.HeaderText = "OKUL NO"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "AD SOYAD"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.FillWeight = 66.0!
        Me.Column5.HeaderText = "TC NO"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.FillWeight = 55.0!
        Me.Column7.HeaderText = "DOĞUM TARİHİ"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.FillWeight = 55.0!
        Me.Column6.HeaderText = "BABA ADI"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Visible = False
        '
        'Column8
        '
        Me.Column8.FillWeight = 55.0!
        Me.Column8.HeaderText = "ANNE ADI"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        Me.Column8.Visible = False
        '
        'Column9
        '
        Me.Column9.FillWeight = 55.0!
        Me.Column9.HeaderText = "CİNSİYET"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        Me.Column9.Visible = False
        '
        'Column13
        '
        Me.Column13.HeaderText = "RESİM YOLU"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.LblSecilen)
        Me.GroupBox8.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox8.Location = New System.Drawing.Point(3, 15)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(670, 35)
        Me.GroupBox8.TabIndex = 25
        Me.GroupBox8.TabStop = False
        '
        'LblSecilen
        '
        Me.LblSecilen.Dock = System.Windows.Forms.DockStyle.Left
        Me.LblSecilen.Location = New System.Drawing.Point(3, 15)
        Me.LblSecilen.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblSecilen.Name = "LblSecilen"
        Me.LblSecilen.Size = New System.Drawing.Size(117, 17)
        Me.LblSecilen.TabIndex = 1
        Me.LblSecilen.Text = "Seçilen: 0"
        Me.LblSecilen.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.BtnKapat)
        Me.GroupBox6.Controls.Add(Me.BtnTopluResimEkleme)
        Me.GroupBox6.Controls.Add(Me.BtnSinifAtlatma)
        Me.GroupBox6.Controls.Add(Me.BtnResimKlasorBosalt)
        Me.GroupBox6.Controls.Add(Me.BtnResimleriSil)
        Me.GroupBox6.Controls.Add(Me.BtnSil)
        Me.GroupBox6.Controls.Add(Me.BtnExcel)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(2, 14)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Size = New System.Drawing.Size(676, 98)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        '
        'BtnTopluResimEkleme
        '
        Me.BtnTopluResimEkleme.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnTopluResimEkleme.Location = New System.Drawing.Point(448, 14)
        Me.BtnTopluResimEkleme.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnTopluResimEkleme.Name = "BtnTopluResimEkleme"
        Me.BtnTopluResimEkleme.Size = New System.Drawing.Size(68, 82)
        Me.BtnTopluResimEkleme.TabIndex = 5
        Me.BtnTopluResimEkleme.Text = "TOPLU RESİM EKLEME ..."
        Me.BtnTopluResimEkleme.UseVisualStyleBackColor = True
        '
        'BtnSinifAtlatma
        '
        Me.BtnSinifAtlatma.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSinifAtlatma.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSinifAtlatma.Location = New System.Drawing.Point(374, 14)
        Me.BtnSinifAtlatma.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSinifAtlatma.Name = "BtnSinifAtlatma"
        Me.BtnSinifAtlatma.Size = New System.Drawing.Size(74, 82)
        Me.BtnSinifAtlatma.TabIndex = 3
        Me.BtnSinifAtlatma.Text = "ÖĞRENCİ SINIF ATLATMA ..."
        Me.ToolTip1.SetToolTip(Me.BtnSinifAtlatma, "ÖĞRENCİLERİ YENİ ÖĞRETİM YILINA YENİ SINIFLARIYLA BİRLİKTE AKTAR")
        Me.BtnSinifAtlatma.UseVisualStyleBackColor = True
        '
        'BtnResimKlasorBosalt
        '
        Me.BtnResimKlasorBosalt.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnResimKlasorBosalt.Location = New System.Drawing.Point(277, 14)
        Me.BtnResimKlasorBosalt.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnResimKlasorBosalt.Name = "BtnResimKlasorBosalt"
        Me.BtnResimKlasorBosalt.Size = New System.Drawing.Size(97, 82)
        Me.BtnResimKlasorBosalt.TabIndex = 2
        Me.BtnResimKlasorBosalt.Text = "RESİMLER KLASÖRÜNÜ BOŞALT"
        Me.BtnResimKlasorBosalt.UseVisualStyleBackColor = True
        '
        'BtnResimleriSil
        '
        Me.BtnResimleriSil.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnResimleriSil.Enabled = False
        Me.BtnResimleriSil.Location = New System.Drawing.Point(197, 14)
        Me.BtnResimleriSil.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnResimleriSil.Name = "BtnResimleriSil"
        Me.BtnResimleriSil.Size = New System.Drawing.Size(80, 82)
        Me.BtnResimleriSil.TabIndex = 1
        Me.BtnResimleriSil.Text = "RESİMLERİ SİL"
        Me.ToolTip1.SetToolTip(Me.BtnResimleriSil, "SEÇİLİ ÖĞRENCİLERİN RESİMLERİ SİL")
        Me.BtnResimleriSil.UseVisualStyleBackColor = True
        '
        'Frm02Ögrenciler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.NavajoWhite
        Me.ClientSize = New System.Drawing.Size(1045, 544)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(929, 507)
        Me.Name = "Frm02Ögrenciler"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "ÖĞRENCİLER"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.GridCezalar, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.GridÖgrenci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents BtnKapat As Button
    Friend WithEvents BtnKaydet As Button
    Friend WithEvents BtnExcel As Button
    Friend WithEvents BtnYeni As Button
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents TxtAdSoyad As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtOkulno As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents TxtSınıf As TextBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents LblSecilen As Label
    Friend WithEvents BtnSil As Button
    Friend WithEvents TxtBabaAdi As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents TxtDogumTarihi As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents TxtTCNO As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents TxtAnneAdi As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents CBoxCinsiyet As ComboBox
    Friend WithEvents Label8 As Label
    Friend WithEvents GridÖgrenci As DataGridView
    Friend WithEvents TxtAramaAdSoyad As TextBox
    Friend WithEvents CBoxTümü As CheckBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GridCezalar As DataGridView
    Friend WithEvents TxtAramaNo As TextBox
    Friend WithEvents TxtAramaSınıf As TextBox
    Friend WithEvents TxtFotoYolu As TextBox
    Friend WithEvents BtnFotoSil As Button
    Friend WithEvents BtnFotoAc As Button
    Friend WithEvents image1 As PictureBox
    Friend WithEvents BtnResimleriSil As Button
    Friend WithEvents BtnResimKlasorBosalt As Button
    Friend WithEvents Label9 As Label
    Friend WithEvents BtnSinifAtlatma As Button
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents Column11 As DataGridViewTextBoxColumn
    Friend WithEvents Column12 As DataGridViewTextBoxColumn
    Friend WithEvents BtnTopluResimEkleme As Button
    Friend WithEvents TxtOkul As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents BtnCezaGirisi As Button
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column10 As DataGridViewCheckBoxColumn
    Friend WithEvents Column14 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
    Friend WithEvents Column13 As DataGridViewTextBoxColumn
End Class
