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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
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
        Me.TxtSınıf = New System.Windows.Forms.TextBox()
        Me.TxtOkulno = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BtnKaydet = New System.Windows.Forms.Button()
        Me.BtnExcel = New System.Windows.Forms.Button()
        Me.BtnSil = New System.Windows.Forms.Button()
        Me.BtnYeni = New System.Windows.Forms.Button()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TxtAramaSınıf = New System.Windows.Forms.TextBox()
        Me.TxtAramaNo = New System.Windows.Forms.TextBox()
        Me.TxtAramaAdSoyad = New System.Windows.Forms.TextBox()
        Me.CBoxTümü = New System.Windows.Forms.CheckBox()
        Me.GridÖgrenci = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.BtnSinifAtlatma = New System.Windows.Forms.Button()
        Me.BtnResimKlasorBosalt = New System.Windows.Forms.Button()
        Me.BtnResimleriSil = New System.Windows.Forms.Button()
        Me.LblSecilen = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GridCezalar, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        CType(Me.image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.GridÖgrenci, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.GroupBox3.Location = New System.Drawing.Point(2, 399)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(361, 143)
        Me.GroupBox3.TabIndex = 8
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "ALDIĞI UYARI ve CEZALAR"
        '
        'GridCezalar
        '
        Me.GridCezalar.AllowUserToAddRows = False
        Me.GridCezalar.AllowUserToDeleteRows = False
        Me.GridCezalar.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridCezalar.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GridCezalar.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column11, Me.Column12})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridCezalar.DefaultCellStyle = DataGridViewCellStyle9
        Me.GridCezalar.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridCezalar.Location = New System.Drawing.Point(3, 16)
        Me.GridCezalar.Name = "GridCezalar"
        Me.GridCezalar.ReadOnly = True
        Me.GridCezalar.RowHeadersVisible = False
        Me.GridCezalar.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridCezalar.Size = New System.Drawing.Size(355, 124)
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
        Me.Column12.HeaderText = "UYARI / CEZA"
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
        Me.GroupBox2.Controls.Add(Me.TxtSınıf)
        Me.GroupBox2.Controls.Add(Me.TxtOkulno)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(2, 151)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox2.Size = New System.Drawing.Size(361, 248)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ÖĞRENCİ BİLGİLERİ"
        '
        'TxtFotoYolu
        '
        Me.TxtFotoYolu.Enabled = False
        Me.TxtFotoYolu.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtFotoYolu.Location = New System.Drawing.Point(94, 212)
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
        Me.BtnFotoSil.Location = New System.Drawing.Point(249, 172)
        Me.BtnFotoSil.Name = "BtnFotoSil"
        Me.BtnFotoSil.Size = New System.Drawing.Size(102, 34)
        Me.BtnFotoSil.TabIndex = 25
        Me.BtnFotoSil.Text = "Foto Sil"
        Me.BtnFotoSil.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.BtnFotoSil.UseVisualStyleBackColor = True
        '
        'BtnFotoAc
        '
        Me.BtnFotoAc.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnFotoAc.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnFotoAc.ImageIndex = 6
        Me.BtnFotoAc.Location = New System.Drawing.Point(249, 138)
        Me.BtnFotoAc.Name = "BtnFotoAc"
        Me.BtnFotoAc.Size = New System.Drawing.Size(102, 34)
        Me.BtnFotoAc.TabIndex = 24
        Me.BtnFotoAc.Text = "Foto Aç ..."
        Me.BtnFotoAc.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.BtnFotoAc.UseVisualStyleBackColor = True
        '
        'image1
        '
        Me.image1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.image1.BackColor = System.Drawing.Color.White
        Me.image1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.image1.Location = New System.Drawing.Point(250, 24)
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
        Me.CBoxCinsiyet.Location = New System.Drawing.Point(94, 185)
        Me.CBoxCinsiyet.Name = "CBoxCinsiyet"
        Me.CBoxCinsiyet.Size = New System.Drawing.Size(151, 21)
        Me.CBoxCinsiyet.TabIndex = 5
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(14, 215)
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
        Me.Label8.Location = New System.Drawing.Point(14, 187)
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
        Me.TxtAnneAdi.Location = New System.Drawing.Point(94, 161)
        Me.TxtAnneAdi.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtAnneAdi.Name = "TxtAnneAdi"
        Me.TxtAnneAdi.Size = New System.Drawing.Size(151, 19)
        Me.TxtAnneAdi.TabIndex = 7
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(14, 164)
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
        Me.TxtBabaAdi.Location = New System.Drawing.Point(94, 138)
        Me.TxtBabaAdi.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtBabaAdi.Name = "TxtBabaAdi"
        Me.TxtBabaAdi.Size = New System.Drawing.Size(151, 19)
        Me.TxtBabaAdi.TabIndex = 6
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(14, 141)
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
        Me.TxtDogumTarihi.Location = New System.Drawing.Point(94, 115)
        Me.TxtDogumTarihi.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtDogumTarihi.Name = "TxtDogumTarihi"
        Me.TxtDogumTarihi.Size = New System.Drawing.Size(151, 19)
        Me.TxtDogumTarihi.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(14, 118)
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
        Me.TxtTCNO.Location = New System.Drawing.Point(94, 92)
        Me.TxtTCNO.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtTCNO.Name = "TxtTCNO"
        Me.TxtTCNO.Size = New System.Drawing.Size(151, 19)
        Me.TxtTCNO.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(14, 95)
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
        Me.TxtAdSoyad.Location = New System.Drawing.Point(94, 69)
        Me.TxtAdSoyad.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtAdSoyad.Name = "TxtAdSoyad"
        Me.TxtAdSoyad.Size = New System.Drawing.Size(151, 19)
        Me.TxtAdSoyad.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(14, 72)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Ad Soyad :"
        '
        'TxtSınıf
        '
        Me.TxtSınıf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtSınıf.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtSınıf.Location = New System.Drawing.Point(94, 24)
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
        Me.TxtOkulno.Location = New System.Drawing.Point(94, 47)
        Me.TxtOkulno.Margin = New System.Windows.Forms.Padding(2)
        Me.TxtOkulno.Name = "TxtOkulno"
        Me.TxtOkulno.Size = New System.Drawing.Size(151, 19)
        Me.TxtOkulno.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(14, 49)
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
        Me.Label1.Location = New System.Drawing.Point(14, 26)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Sınıf :"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BtnKaydet)
        Me.GroupBox4.Controls.Add(Me.BtnExcel)
        Me.GroupBox4.Controls.Add(Me.BtnSil)
        Me.GroupBox4.Controls.Add(Me.BtnYeni)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(2, 15)
        Me.GroupBox4.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox4.Size = New System.Drawing.Size(361, 136)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        '
        'BtnKaydet
        '
        Me.BtnKaydet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnKaydet.Location = New System.Drawing.Point(10, 54)
        Me.BtnKaydet.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKaydet.Name = "BtnKaydet"
        Me.BtnKaydet.Size = New System.Drawing.Size(181, 33)
        Me.BtnKaydet.TabIndex = 9
        Me.BtnKaydet.Text = "KAYDET"
        Me.BtnKaydet.UseVisualStyleBackColor = True
        '
        'BtnExcel
        '
        Me.BtnExcel.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnExcel.Location = New System.Drawing.Point(10, 17)
        Me.BtnExcel.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnExcel.Name = "BtnExcel"
        Me.BtnExcel.Size = New System.Drawing.Size(341, 33)
        Me.BtnExcel.TabIndex = 11
        Me.BtnExcel.Text = "EXCEL' DEN ÖĞRENCİ AL ..."
        Me.BtnExcel.UseVisualStyleBackColor = True
        '
        'BtnSil
        '
        Me.BtnSil.Enabled = False
        Me.BtnSil.Location = New System.Drawing.Point(10, 91)
        Me.BtnSil.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSil.Name = "BtnSil"
        Me.BtnSil.Size = New System.Drawing.Size(341, 33)
        Me.BtnSil.TabIndex = 6
        Me.BtnSil.Text = "SEÇİLİ ÖĞRENCİLERİ SİL"
        Me.ToolTip1.SetToolTip(Me.BtnSil, "SEÇİLİ ÖĞRENCİLERİ SİL")
        Me.BtnSil.UseVisualStyleBackColor = True
        '
        'BtnYeni
        '
        Me.BtnYeni.Location = New System.Drawing.Point(195, 54)
        Me.BtnYeni.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnYeni.Name = "BtnYeni"
        Me.BtnYeni.Size = New System.Drawing.Size(156, 33)
        Me.BtnYeni.TabIndex = 10
        Me.BtnYeni.Text = "YENİ"
        Me.BtnYeni.UseVisualStyleBackColor = True
        '
        'BtnKapat
        '
        Me.BtnKapat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnKapat.Location = New System.Drawing.Point(428, 18)
        Me.BtnKapat.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(112, 33)
        Me.BtnKapat.TabIndex = 12
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TxtAramaSınıf)
        Me.GroupBox5.Controls.Add(Me.TxtAramaNo)
        Me.GroupBox5.Controls.Add(Me.TxtAramaAdSoyad)
        Me.GroupBox5.Controls.Add(Me.CBoxTümü)
        Me.GroupBox5.Controls.Add(Me.GridÖgrenci)
        Me.GroupBox5.Controls.Add(Me.GroupBox6)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(365, 0)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox5.Size = New System.Drawing.Size(548, 544)
        Me.GroupBox5.TabIndex = 2
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "ÖĞRENCİLER"
        '
        'TxtAramaSınıf
        '
        Me.TxtAramaSınıf.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtAramaSınıf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAramaSınıf.Location = New System.Drawing.Point(134, 247)
        Me.TxtAramaSınıf.Name = "TxtAramaSınıf"
        Me.TxtAramaSınıf.Size = New System.Drawing.Size(153, 23)
        Me.TxtAramaSınıf.TabIndex = 24
        '
        'TxtAramaNo
        '
        Me.TxtAramaNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtAramaNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAramaNo.Location = New System.Drawing.Point(134, 218)
        Me.TxtAramaNo.Name = "TxtAramaNo"
        Me.TxtAramaNo.Size = New System.Drawing.Size(153, 23)
        Me.TxtAramaNo.TabIndex = 23
        '
        'TxtAramaAdSoyad
        '
        Me.TxtAramaAdSoyad.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtAramaAdSoyad.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAramaAdSoyad.Location = New System.Drawing.Point(134, 189)
        Me.TxtAramaAdSoyad.Name = "TxtAramaAdSoyad"
        Me.TxtAramaAdSoyad.Size = New System.Drawing.Size(153, 23)
        Me.TxtAramaAdSoyad.TabIndex = 22
        '
        'CBoxTümü
        '
        Me.CBoxTümü.BackColor = System.Drawing.Color.White
        Me.CBoxTümü.CheckAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CBoxTümü.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CBoxTümü.Location = New System.Drawing.Point(40, 185)
        Me.CBoxTümü.Name = "CBoxTümü"
        Me.CBoxTümü.Size = New System.Drawing.Size(48, 51)
        Me.CBoxTümü.TabIndex = 21
        Me.CBoxTümü.Text = "SEÇ"
        Me.CBoxTümü.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CBoxTümü.UseVisualStyleBackColor = False
        '
        'GridÖgrenci
        '
        Me.GridÖgrenci.AllowUserToAddRows = False
        Me.GridÖgrenci.AllowUserToDeleteRows = False
        Me.GridÖgrenci.AllowUserToResizeColumns = False
        Me.GridÖgrenci.AllowUserToResizeRows = False
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.PaleTurquoise
        Me.GridÖgrenci.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.GridÖgrenci.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÖgrenci.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.GridÖgrenci.ColumnHeadersHeight = 55
        Me.GridÖgrenci.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridÖgrenci.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column10, Me.Column3, Me.Column4, Me.Column2, Me.Column5, Me.Column7, Me.Column6, Me.Column8, Me.Column9, Me.Column13})
        Me.GridÖgrenci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridÖgrenci.Location = New System.Drawing.Point(2, 112)
        Me.GridÖgrenci.Name = "GridÖgrenci"
        Me.GridÖgrenci.ReadOnly = True
        Me.GridÖgrenci.RowHeadersVisible = False
        Me.GridÖgrenci.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridÖgrenci.RowTemplate.Height = 26
        Me.GridÖgrenci.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridÖgrenci.Size = New System.Drawing.Size(544, 430)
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
        'Column3
        '
        Me.Column3.FillWeight = 45.0!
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
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.BtnKapat)
        Me.GroupBox6.Controls.Add(Me.BtnSinifAtlatma)
        Me.GroupBox6.Controls.Add(Me.BtnResimKlasorBosalt)
        Me.GroupBox6.Controls.Add(Me.BtnResimleriSil)
        Me.GroupBox6.Controls.Add(Me.LblSecilen)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(2, 14)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox6.Size = New System.Drawing.Size(544, 98)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        '
        'BtnSinifAtlatma
        '
        Me.BtnSinifAtlatma.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSinifAtlatma.Location = New System.Drawing.Point(4, 55)
        Me.BtnSinifAtlatma.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnSinifAtlatma.Name = "BtnSinifAtlatma"
        Me.BtnSinifAtlatma.Size = New System.Drawing.Size(344, 33)
        Me.BtnSinifAtlatma.TabIndex = 9
        Me.BtnSinifAtlatma.Text = "ÖĞRENCİ SINIF ATLATMA ..."
        Me.ToolTip1.SetToolTip(Me.BtnSinifAtlatma, "ÖĞRENCİLERİ YENİ ÖĞRETİM YILINA YENİ SINIFLARIYLA BİRLİKTE AKTAR")
        Me.BtnSinifAtlatma.UseVisualStyleBackColor = True
        '
        'BtnResimKlasorBosalt
        '
        Me.BtnResimKlasorBosalt.Location = New System.Drawing.Point(133, 18)
        Me.BtnResimKlasorBosalt.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnResimKlasorBosalt.Name = "BtnResimKlasorBosalt"
        Me.BtnResimKlasorBosalt.Size = New System.Drawing.Size(215, 33)
        Me.BtnResimKlasorBosalt.TabIndex = 8
        Me.BtnResimKlasorBosalt.Text = "RESİMLER KLASÖRÜNÜ BOŞALT"
        Me.BtnResimKlasorBosalt.UseVisualStyleBackColor = True
        '
        'BtnResimleriSil
        '
        Me.BtnResimleriSil.Enabled = False
        Me.BtnResimleriSil.Location = New System.Drawing.Point(4, 18)
        Me.BtnResimleriSil.Margin = New System.Windows.Forms.Padding(2)
        Me.BtnResimleriSil.Name = "BtnResimleriSil"
        Me.BtnResimleriSil.Size = New System.Drawing.Size(125, 33)
        Me.BtnResimleriSil.TabIndex = 7
        Me.BtnResimleriSil.Text = "RESİMLERİ SİL"
        Me.ToolTip1.SetToolTip(Me.BtnResimleriSil, "SEÇİLİ ÖĞRENCİLERİN RESİMLERİ SİL")
        Me.BtnResimleriSil.UseVisualStyleBackColor = True
        '
        'LblSecilen
        '
        Me.LblSecilen.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LblSecilen.Location = New System.Drawing.Point(425, 64)
        Me.LblSecilen.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LblSecilen.Name = "LblSecilen"
        Me.LblSecilen.Size = New System.Drawing.Size(117, 24)
        Me.LblSecilen.TabIndex = 1
        Me.LblSecilen.Text = "Seçilen: 0"
        Me.LblSecilen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Frm02Ögrenciler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.NavajoWhite
        Me.ClientSize = New System.Drawing.Size(913, 544)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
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
        Me.GroupBox5.PerformLayout()
        CType(Me.GridÖgrenci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
