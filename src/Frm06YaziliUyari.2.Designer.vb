<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm06YaziliUyari
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TXTaramaSınıf = New System.Windows.Forms.TextBox()
        Me.TxtAramaNo = New System.Windows.Forms.TextBox()
        Me.TxtAramaAd = New System.Windows.Forms.TextBox()
        Me.GridÖgrenciler = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column13 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnSil = New System.Windows.Forms.Button()
        Me.BtnListeYaz = New System.Windows.Forms.Button()
        Me.OPTGöster2 = New System.Windows.Forms.RadioButton()
        Me.BtnGöster = New System.Windows.Forms.Button()
        Me.OPTGöster1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.image1 = New System.Windows.Forms.PictureBox()
        Me.CBoxMadde = New System.Windows.Forms.ComboBox()
        Me.CBoxCeza = New System.Windows.Forms.ComboBox()
        Me.TXTdavranis = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TXTuyariNo = New System.Windows.Forms.TextBox()
        Me.TXTUyariSayi = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtTarih = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TXTdogumyeri = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TXTdogumtarihi = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TXTadsoyad = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TXTno = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TXTsınıf = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.BtnKaydet = New System.Windows.Forms.Button()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnYazYaziliUyari = New System.Windows.Forms.Button()
        Me.GroupBox5.SuspendLayout()
        CType(Me.GridÖgrenciler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.image1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.TXTaramaSınıf)
        Me.GroupBox5.Controls.Add(Me.TxtAramaNo)
        Me.GroupBox5.Controls.Add(Me.TxtAramaAd)
        Me.GroupBox5.Controls.Add(Me.GridÖgrenciler)
        Me.GroupBox5.Controls.Add(Me.GroupBox3)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(628, 521)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "ÖĞRENCİLER"
        '
        'TXTaramaSınıf
        '
        Me.TXTaramaSınıf.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TXTaramaSınıf.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXTaramaSınıf.Location = New System.Drawing.Point(43, 176)
        Me.TXTaramaSınıf.Name = "TXTaramaSınıf"
        Me.TXTaramaSınıf.Size = New System.Drawing.Size(68, 23)
        Me.TXTaramaSınıf.TabIndex = 21
        '
        'TxtAramaNo
        '
        Me.TxtAramaNo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtAramaNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAramaNo.Location = New System.Drawing.Point(117, 176)
        Me.TxtAramaNo.Name = "TxtAramaNo"
        Me.TxtAramaNo.Size = New System.Drawing.Size(63, 23)
        Me.TxtAramaNo.TabIndex = 20
        '
        'TxtAramaAd
        '
        Me.TxtAramaAd.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.TxtAramaAd.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtAramaAd.Location = New System.Drawing.Point(186, 176)
        Me.TxtAramaAd.Name = "TxtAramaAd"
        Me.TxtAramaAd.Size = New System.Drawing.Size(153, 23)
        Me.TxtAramaAd.TabIndex = 19
        '
        'GridÖgrenciler
        '
        Me.GridÖgrenciler.AllowUserToAddRows = False
        Me.GridÖgrenciler.AllowUserToDeleteRows = False
        Me.GridÖgrenciler.AllowUserToResizeColumns = False
        Me.GridÖgrenciler.AllowUserToResizeRows = False
        Me.GridÖgrenciler.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridÖgrenciler.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.BottomCenter
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÖgrenciler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.GridÖgrenciler.ColumnHeadersHeight = 44
        Me.GridÖgrenciler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridÖgrenciler.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column3, Me.Column4, Me.Column8, Me.Column13, Me.Column2})
        Me.GridÖgrenciler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridÖgrenciler.Location = New System.Drawing.Point(3, 124)
        Me.GridÖgrenciler.MultiSelect = False
        Me.GridÖgrenciler.Name = "GridÖgrenciler"
        Me.GridÖgrenciler.ReadOnly = True
        Me.GridÖgrenciler.RowHeadersVisible = False
        Me.GridÖgrenciler.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridÖgrenciler.Size = New System.Drawing.Size(622, 394)
        Me.GridÖgrenciler.TabIndex = 1
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.FillWeight = 22.0!
        Me.Column1.HeaderText = "SIRA"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 44
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column3.FillWeight = 55.0!
        Me.Column3.HeaderText = "SINIF"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 66
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column4.FillWeight = 45.0!
        Me.Column4.HeaderText = "NO"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 55
        '
        'Column8
        '
        Me.Column8.FillWeight = 155.0!
        Me.Column8.HeaderText = "ADI SOYADI"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column13
        '
        Me.Column13.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column13.FillWeight = 66.0!
        Me.Column13.HeaderText = "YAZILI UYARI TARİH - SAYI - NO"
        Me.Column13.Name = "Column13"
        Me.Column13.ReadOnly = True
        Me.Column13.Width = 210
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column2.FillWeight = 77.0!
        Me.Column2.HeaderText = "CEZA"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 155
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.BtnSil)
        Me.GroupBox3.Controls.Add(Me.BtnListeYaz)
        Me.GroupBox3.Controls.Add(Me.OPTGöster2)
        Me.GroupBox3.Controls.Add(Me.BtnGöster)
        Me.GroupBox3.Controls.Add(Me.OPTGöster1)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(622, 108)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "GÖSTER"
        '
        'BtnSil
        '
        Me.BtnSil.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnSil.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSil.Location = New System.Drawing.Point(393, 63)
        Me.BtnSil.Name = "BtnSil"
        Me.BtnSil.Size = New System.Drawing.Size(223, 39)
        Me.BtnSil.TabIndex = 5
        Me.BtnSil.Text = "YAZILI UYARIYI KALDIR / SİL"
        Me.BtnSil.UseVisualStyleBackColor = True
        '
        'BtnListeYaz
        '
        Me.BtnListeYaz.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnListeYaz.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnListeYaz.Location = New System.Drawing.Point(502, 19)
        Me.BtnListeYaz.Name = "BtnListeYaz"
        Me.BtnListeYaz.Size = New System.Drawing.Size(114, 39)
        Me.BtnListeYaz.TabIndex = 4
        Me.BtnListeYaz.Text = "LİSTEYİ YAZDIR"
        Me.BtnListeYaz.UseVisualStyleBackColor = True
        '
        'OPTGöster2
        '
        Me.OPTGöster2.AutoSize = True
        Me.OPTGöster2.Checked = True
        Me.OPTGöster2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.OPTGöster2.Location = New System.Drawing.Point(24, 37)
        Me.OPTGöster2.Name = "OPTGöster2"
        Me.OPTGöster2.Size = New System.Drawing.Size(136, 17)
        Me.OPTGöster2.TabIndex = 0
        Me.OPTGöster2.TabStop = True
        Me.OPTGöster2.Text = "Bütün öğrencileri göster"
        Me.OPTGöster2.UseVisualStyleBackColor = True
        '
        'BtnGöster
        '
        Me.BtnGöster.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnGöster.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnGöster.Location = New System.Drawing.Point(393, 19)
        Me.BtnGöster.Name = "BtnGöster"
        Me.BtnGöster.Size = New System.Drawing.Size(103, 39)
        Me.BtnGöster.TabIndex = 3
        Me.BtnGöster.Text = "GÖSTER"
        Me.BtnGöster.UseVisualStyleBackColor = True
        '
        'OPTGöster1
        '
        Me.OPTGöster1.AutoSize = True
        Me.OPTGöster1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.OPTGöster1.Location = New System.Drawing.Point(24, 60)
        Me.OPTGöster1.Name = "OPTGöster1"
        Me.OPTGöster1.Size = New System.Drawing.Size(224, 17)
        Me.OPTGöster1.TabIndex = 1
        Me.OPTGöster1.Text = "Yazılı Uyarı ve Ceza alan öğrencileri göster"
        Me.OPTGöster1.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox6)
        Me.GroupBox1.Controls.Add(Me.GroupBox4)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox1.Location = New System.Drawing.Point(628, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(415, 521)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.image1)
        Me.GroupBox6.Controls.Add(Me.CBoxMadde)
        Me.GroupBox6.Controls.Add(Me.CBoxCeza)
        Me.GroupBox6.Controls.Add(Me.TXTdavranis)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.TXTuyariNo)
        Me.GroupBox6.Controls.Add(Me.TXTUyariSayi)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.TxtTarih)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.TXTdogumyeri)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.TXTdogumtarihi)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.TXTadsoyad)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.TXTno)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.TXTsınıf)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(3, 93)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(409, 425)
        Me.GroupBox6.TabIndex = 7
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "ÖĞRENCİ BİLGİLERİ"
        '
        'image1
        '
        Me.image1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.image1.BackColor = System.Drawing.Color.White
        Me.image1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.image1.Location = New System.Drawing.Point(291, 99)
        Me.image1.Name = "image1"
        Me.image1.Size = New System.Drawing.Size(108, 124)
        Me.image1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.image1.TabIndex = 27
        Me.image1.TabStop = False
        '
        'CBoxMadde
        '
        Me.CBoxMadde.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBoxMadde.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxMadde.FormattingEnabled = True
        Me.CBoxMadde.Items.AddRange(New Object() {"KINAMA"})
        Me.CBoxMadde.Location = New System.Drawing.Point(108, 256)
        Me.CBoxMadde.Name = "CBoxMadde"
        Me.CBoxMadde.Size = New System.Drawing.Size(291, 21)
        Me.CBoxMadde.Sorted = True
        Me.CBoxMadde.TabIndex = 7
        '
        'CBoxCeza
        '
        Me.CBoxCeza.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CBoxCeza.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CBoxCeza.FormattingEnabled = True
        Me.CBoxCeza.Items.AddRange(New Object() {"KINAMA"})
        Me.CBoxCeza.Location = New System.Drawing.Point(108, 229)
        Me.CBoxCeza.Name = "CBoxCeza"
        Me.CBoxCeza.Size = New System.Drawing.Size(291, 21)
        Me.CBoxCeza.TabIndex = 6
        '
        'TXTdavranis
        '
        Me.TXTdavranis.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXTdavranis.Location = New System.Drawing.Point(108, 283)
        Me.TXTdavranis.Multiline = True
        Me.TXTdavranis.Name = "TXTdavranis"
        Me.TXTdavranis.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TXTdavranis.Size = New System.Drawing.Size(291, 131)
        Me.TXTdavranis.TabIndex = 8
        '
        'Label11
        '
        Me.Label11.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label11.Location = New System.Drawing.Point(288, 55)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "UYARI NO :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.Location = New System.Drawing.Point(15, 55)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "UYARI SAYISI :"
        '
        'TXTuyariNo
        '
        Me.TXTuyariNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXTuyariNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXTuyariNo.Location = New System.Drawing.Point(359, 52)
        Me.TXTuyariNo.Name = "TXTuyariNo"
        Me.TXTuyariNo.Size = New System.Drawing.Size(40, 20)
        Me.TXTuyariNo.TabIndex = 11
        Me.TXTuyariNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TXTUyariSayi
        '
        Me.TXTUyariSayi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXTUyariSayi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXTUyariSayi.Location = New System.Drawing.Point(108, 52)
        Me.TXTUyariSayi.Name = "TXTUyariSayi"
        Me.TXTUyariSayi.Size = New System.Drawing.Size(174, 20)
        Me.TXTUyariSayi.TabIndex = 10
        '
        'Label10
        '
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label10.Location = New System.Drawing.Point(16, 289)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 33)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "MADDE AÇIKLAMA :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(16, 259)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "MADDE :"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(16, 232)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "CEZA :"
        '
        'TxtTarih
        '
        Me.TxtTarih.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TxtTarih.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtTarih.Location = New System.Drawing.Point(107, 26)
        Me.TxtTarih.Name = "TxtTarih"
        Me.TxtTarih.Size = New System.Drawing.Size(292, 20)
        Me.TxtTarih.TabIndex = 0
        Me.TxtTarih.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(15, 29)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(85, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "UYARI TARİHİ :"
        '
        'TXTdogumyeri
        '
        Me.TXTdogumyeri.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXTdogumyeri.Location = New System.Drawing.Point(108, 203)
        Me.TXTdogumyeri.Name = "TXTdogumyeri"
        Me.TXTdogumyeri.Size = New System.Drawing.Size(174, 20)
        Me.TXTdogumyeri.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.Location = New System.Drawing.Point(16, 206)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "DOĞUM YERİ :"
        '
        'TXTdogumtarihi
        '
        Me.TXTdogumtarihi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXTdogumtarihi.Location = New System.Drawing.Point(108, 177)
        Me.TXTdogumtarihi.Name = "TXTdogumtarihi"
        Me.TXTdogumtarihi.Size = New System.Drawing.Size(174, 20)
        Me.TXTdogumtarihi.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.Location = New System.Drawing.Point(16, 180)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(93, 13)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "DOĞUM TARİHİ :"
        '
        'TXTadsoyad
        '
        Me.TXTadsoyad.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXTadsoyad.Location = New System.Drawing.Point(108, 151)
        Me.TXTadsoyad.Name = "TXTadsoyad"
        Me.TXTadsoyad.Size = New System.Drawing.Size(174, 20)
        Me.TXTadsoyad.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.Location = New System.Drawing.Point(16, 154)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(74, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "ADI SOYADI :"
        '
        'TXTno
        '
        Me.TXTno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXTno.Location = New System.Drawing.Point(108, 125)
        Me.TXTno.Name = "TXTno"
        Me.TXTno.Size = New System.Drawing.Size(174, 20)
        Me.TXTno.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.Location = New System.Drawing.Point(16, 128)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "NO :"
        '
        'TXTsınıf
        '
        Me.TXTsınıf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TXTsınıf.Location = New System.Drawing.Point(108, 99)
        Me.TXTsınıf.Name = "TXTsınıf"
        Me.TXTsınıf.Size = New System.Drawing.Size(174, 20)
        Me.TXTsınıf.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(16, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "SINIF :"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.BtnKaydet)
        Me.GroupBox4.Controls.Add(Me.BtnKapat)
        Me.GroupBox4.Controls.Add(Me.BtnYazYaziliUyari)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox4.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(409, 77)
        Me.GroupBox4.TabIndex = 6
        Me.GroupBox4.TabStop = False
        '
        'BtnKaydet
        '
        Me.BtnKaydet.Location = New System.Drawing.Point(5, 19)
        Me.BtnKaydet.Name = "BtnKaydet"
        Me.BtnKaydet.Size = New System.Drawing.Size(97, 39)
        Me.BtnKaydet.TabIndex = 11
        Me.BtnKaydet.Text = "KAYDET"
        Me.BtnKaydet.UseVisualStyleBackColor = True
        '
        'BtnKapat
        '
        Me.BtnKapat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnKapat.Location = New System.Drawing.Point(288, 19)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(111, 39)
        Me.BtnKapat.TabIndex = 13
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'BtnYazYaziliUyari
        '
        Me.BtnYazYaziliUyari.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnYazYaziliUyari.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnYazYaziliUyari.Location = New System.Drawing.Point(108, 19)
        Me.BtnYazYaziliUyari.Name = "BtnYazYaziliUyari"
        Me.BtnYazYaziliUyari.Size = New System.Drawing.Size(174, 39)
        Me.BtnYazYaziliUyari.TabIndex = 12
        Me.BtnYazYaziliUyari.Text = "YAZDIR - YAZILI UYARI BİLDİRİMİ"
        Me.BtnYazYaziliUyari.UseVisualStyleBackColor = True
        '
        'Frm06YaziliUyari
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Bisque
        Me.ClientSize = New System.Drawing.Size(1043, 521)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(913, 539)
        Me.Name = "Frm06YaziliUyari"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "YAZILI UYARI"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.GridÖgrenciler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.image1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
