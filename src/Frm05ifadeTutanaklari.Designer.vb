Partial Class Frm05ifadeTutanaklari
    Inherits System.Windows.Forms.Form

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GridÖgrenci = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewCheckBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.GBoxOrta = New System.Windows.Forms.GroupBox()
        Me.BtnPansiyonDigerOkul = New System.Windows.Forms.Button()
        Me.BtnBilgiÖgrenci = New System.Windows.Forms.Button()
        Me.BtnBilgiVeli = New System.Windows.Forms.Button()
        Me.BtnBilgiSınıfRehber = New System.Windows.Forms.Button()
        Me.BtnBilgiÖgretmen = New System.Windows.Forms.Button()
        Me.BtnBilgiOlay = New System.Windows.Forms.Button()
        Me.BtnSavunmaTutanagi = New System.Windows.Forms.Button()
        Me.BtnifadeTutanagi = New System.Windows.Forms.Button()
        Me.BtnVeliGörüsme = New System.Windows.Forms.Button()
        Me.BtnSözlesme = New System.Windows.Forms.Button()
        Me.BtnSözlüUyarı = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.GBoxEkSüre = New System.Windows.Forms.GroupBox()
        Me.BtnEksüre = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TxtSüre0 = New System.Windows.Forms.TextBox()
        Me.TxtSüre1 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TxtOlayMetni = New System.Windows.Forms.TextBox()
        Me.ComboOlaylar = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.TxtTarih = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.BtnSikayetFormu = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.GridÖgrenci, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GBoxOrta.SuspendLayout()
        Me.GBoxEkSüre.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.GroupBox3)
        Me.GroupBox1.Controls.Add(Me.GroupBox9)
        Me.GroupBox1.Controls.Add(Me.GroupBox5)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox1.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1092, 573)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.GridÖgrenci)
        Me.GroupBox3.Controls.Add(Me.GroupBox7)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox3.Location = New System.Drawing.Point(3, 356)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1086, 214)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "OLAYDAKİ ÖĞRENCİLER"
        '
        'GridÖgrenci
        '
        Me.GridÖgrenci.AllowUserToAddRows = False
        Me.GridÖgrenci.AllowUserToDeleteRows = False
        Me.GridÖgrenci.AllowUserToResizeColumns = False
        Me.GridÖgrenci.AllowUserToResizeRows = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.PaleTurquoise
        Me.GridÖgrenci.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle7
        Me.GridÖgrenci.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.DarkTurquoise
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÖgrenci.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.GridÖgrenci.ColumnHeadersHeight = 44
        Me.GridÖgrenci.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridÖgrenci.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column7, Me.Column10, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column8, Me.Column9})
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridÖgrenci.DefaultCellStyle = DataGridViewCellStyle9
        Me.GridÖgrenci.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridÖgrenci.EnableHeadersVisualStyles = False
        Me.GridÖgrenci.Location = New System.Drawing.Point(3, 58)
        Me.GridÖgrenci.Name = "GridÖgrenci"
        Me.GridÖgrenci.ReadOnly = True
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÖgrenci.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GridÖgrenci.RowHeadersVisible = False
        Me.GridÖgrenci.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.GridÖgrenci.RowTemplate.Height = 33
        Me.GridÖgrenci.RowTemplate.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GridÖgrenci.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridÖgrenci.Size = New System.Drawing.Size(1080, 153)
        Me.GridÖgrenci.TabIndex = 5
        '
        'Column1
        '
        Me.Column1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column1.FillWeight = 25.0!
        Me.Column1.HeaderText = "SIRA"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        Me.Column1.Width = 41
        '
        'Column7
        '
        Me.Column7.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column7.FillWeight = 25.0!
        Me.Column7.HeaderText = "SEÇ"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        Me.Column7.Width = 41
        '
        'Column10
        '
        Me.Column10.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column10.HeaderText = "OKUL ADI"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        Me.Column10.Width = 125
        '
        'Column2
        '
        Me.Column2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column2.HeaderText = "AD SOYAD"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        Me.Column2.Width = 110
        '
        'Column3
        '
        Me.Column3.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column3.FillWeight = 45.0!
        Me.Column3.HeaderText = "SINIF"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        Me.Column3.Width = 73
        '
        'Column4
        '
        Me.Column4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column4.FillWeight = 55.0!
        Me.Column4.HeaderText = "OKUL NO"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        Me.Column4.Width = 60
        '
        'Column5
        '
        Me.Column5.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.Column5.HeaderText = "OLAYDAKİ DURUMU"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        Me.Column5.Width = 70
        '
        'Column6
        '
        Me.Column6.FillWeight = 55.0!
        Me.Column6.HeaderText = "VELİ ADI"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        Me.Column6.Visible = False
        '
        'Column8
        '
        Me.Column8.HeaderText = "İFADE SORU METNİ"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.HeaderText = "SAVUNMA SORU METNİ"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label3)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox7.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(1080, 42)
        Me.GroupBox7.TabIndex = 6
        Me.GroupBox7.TabStop = False
        '
        'Label3
        '
        Me.Label3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(1074, 23)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "İFADE SORU METNİ yada SAVUNMA SORU METNİNİ GÖRMEK VE DÜZENLEMEK İÇİN METNİN ÜZERİ" &
    "NE ÇİFT TIKLATIN."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.GBoxOrta)
        Me.GroupBox9.Controls.Add(Me.GBoxEkSüre)
        Me.GroupBox9.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox9.Location = New System.Drawing.Point(3, 167)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(1086, 189)
        Me.GroupBox9.TabIndex = 15
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "YAZDIR / RAPORLA"
        '
        'GBoxOrta
        '
        Me.GBoxOrta.Controls.Add(Me.BtnPansiyonDigerOkul)
        Me.GBoxOrta.Controls.Add(Me.BtnBilgiÖgrenci)
        Me.GBoxOrta.Controls.Add(Me.BtnBilgiVeli)
        Me.GBoxOrta.Controls.Add(Me.BtnBilgiSınıfRehber)
        Me.GBoxOrta.Controls.Add(Me.BtnBilgiÖgretmen)
        Me.GBoxOrta.Controls.Add(Me.BtnBilgiOlay)
        Me.GBoxOrta.Controls.Add(Me.BtnSavunmaTutanagi)
        Me.GBoxOrta.Controls.Add(Me.BtnifadeTutanagi)
        Me.GBoxOrta.Controls.Add(Me.BtnVeliGörüsme)
        Me.GBoxOrta.Controls.Add(Me.BtnSözlesme)
        Me.GBoxOrta.Controls.Add(Me.BtnSözlüUyarı)
        Me.GBoxOrta.Controls.Add(Me.Button2)
        Me.GBoxOrta.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBoxOrta.Location = New System.Drawing.Point(3, 16)
        Me.GBoxOrta.Name = "GBoxOrta"
        Me.GBoxOrta.Size = New System.Drawing.Size(752, 170)
        Me.GBoxOrta.TabIndex = 13
        Me.GBoxOrta.TabStop = False
        '
        'BtnPansiyonDigerOkul
        '
        Me.BtnPansiyonDigerOkul.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnPansiyonDigerOkul.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnPansiyonDigerOkul.Location = New System.Drawing.Point(542, 16)
        Me.BtnPansiyonDigerOkul.Name = "BtnPansiyonDigerOkul"
        Me.BtnPansiyonDigerOkul.Size = New System.Drawing.Size(49, 151)
        Me.BtnPansiyonDigerOkul.TabIndex = 16
        Me.BtnPansiyonDigerOkul.Text = "ÖĞRENCİNİN OKULUNDAN BİLGİ TALEP YAZISI"
        Me.BtnPansiyonDigerOkul.UseVisualStyleBackColor = True
        '
        'BtnBilgiÖgrenci
        '
        Me.BtnBilgiÖgrenci.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnBilgiÖgrenci.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnBilgiÖgrenci.Location = New System.Drawing.Point(493, 16)
        Me.BtnBilgiÖgrenci.Name = "BtnBilgiÖgrenci"
        Me.BtnBilgiÖgrenci.Size = New System.Drawing.Size(49, 151)
        Me.BtnBilgiÖgrenci.TabIndex = 14
        Me.BtnBilgiÖgrenci.Text = "BİLGİ TOPLAMA FORMU - Öğrenciler için"
        Me.BtnBilgiÖgrenci.UseVisualStyleBackColor = True
        '
        'BtnBilgiVeli
        '
        Me.BtnBilgiVeli.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnBilgiVeli.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnBilgiVeli.Location = New System.Drawing.Point(444, 16)
        Me.BtnBilgiVeli.Name = "BtnBilgiVeli"
        Me.BtnBilgiVeli.Size = New System.Drawing.Size(49, 151)
        Me.BtnBilgiVeli.TabIndex = 13
        Me.BtnBilgiVeli.Text = "BİLGİ TOPLAMA FORMU - Veliler için"
        Me.BtnBilgiVeli.UseVisualStyleBackColor = True
        '
        'BtnBilgiSınıfRehber
        '
        Me.BtnBilgiSınıfRehber.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnBilgiSınıfRehber.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnBilgiSınıfRehber.Location = New System.Drawing.Point(395, 16)
        Me.BtnBilgiSınıfRehber.Name = "BtnBilgiSınıfRehber"
        Me.BtnBilgiSınıfRehber.Size = New System.Drawing.Size(49, 151)
        Me.BtnBilgiSınıfRehber.TabIndex = 12
        Me.BtnBilgiSınıfRehber.Text = "BİLGİ TOPLAMA FORMU - Sınıf Rehber Öğretmen için"
        Me.BtnBilgiSınıfRehber.UseVisualStyleBackColor = True
        '
        'BtnBilgiÖgretmen
        '
        Me.BtnBilgiÖgretmen.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnBilgiÖgretmen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnBilgiÖgretmen.Location = New System.Drawing.Point(346, 16)
        Me.BtnBilgiÖgretmen.Name = "BtnBilgiÖgretmen"
        Me.BtnBilgiÖgretmen.Size = New System.Drawing.Size(49, 151)
        Me.BtnBilgiÖgretmen.TabIndex = 11
        Me.BtnBilgiÖgretmen.Text = "BİLGİ TOPLAMA FORMU - Öğretmenler için"
        Me.BtnBilgiÖgretmen.UseVisualStyleBackColor = True
        '
        'BtnBilgiOlay
        '
        Me.BtnBilgiOlay.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnBilgiOlay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnBilgiOlay.Location = New System.Drawing.Point(297, 16)
        Me.BtnBilgiOlay.Name = "BtnBilgiOlay"
        Me.BtnBilgiOlay.Size = New System.Drawing.Size(49, 151)
        Me.BtnBilgiOlay.TabIndex = 10
        Me.BtnBilgiOlay.Text = "BİLGİ TOPLAMA FORMU - Olayla ilgili"
        Me.BtnBilgiOlay.UseVisualStyleBackColor = True
        '
        'BtnSavunmaTutanagi
        '
        Me.BtnSavunmaTutanagi.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSavunmaTutanagi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSavunmaTutanagi.Location = New System.Drawing.Point(248, 16)
        Me.BtnSavunmaTutanagi.Name = "BtnSavunmaTutanagi"
        Me.BtnSavunmaTutanagi.Size = New System.Drawing.Size(49, 151)
        Me.BtnSavunmaTutanagi.TabIndex = 9
        Me.BtnSavunmaTutanagi.Text = "SAVUNMA TUTANAĞI"
        Me.BtnSavunmaTutanagi.UseVisualStyleBackColor = True
        '
        'BtnifadeTutanagi
        '
        Me.BtnifadeTutanagi.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnifadeTutanagi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnifadeTutanagi.Location = New System.Drawing.Point(199, 16)
        Me.BtnifadeTutanagi.Name = "BtnifadeTutanagi"
        Me.BtnifadeTutanagi.Size = New System.Drawing.Size(49, 151)
        Me.BtnifadeTutanagi.TabIndex = 8
        Me.BtnifadeTutanagi.Text = "İFADE TUTANAĞI"
        Me.BtnifadeTutanagi.UseVisualStyleBackColor = True
        '
        'BtnVeliGörüsme
        '
        Me.BtnVeliGörüsme.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnVeliGörüsme.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnVeliGörüsme.Location = New System.Drawing.Point(150, 16)
        Me.BtnVeliGörüsme.Name = "BtnVeliGörüsme"
        Me.BtnVeliGörüsme.Size = New System.Drawing.Size(49, 151)
        Me.BtnVeliGörüsme.TabIndex = 15
        Me.BtnVeliGörüsme.Text = "VELİ GÖRÜŞME TUTANAĞI"
        Me.BtnVeliGörüsme.UseVisualStyleBackColor = True
        '
        'BtnSözlesme
        '
        Me.BtnSözlesme.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSözlesme.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSözlesme.Location = New System.Drawing.Point(101, 16)
        Me.BtnSözlesme.Name = "BtnSözlesme"
        Me.BtnSözlesme.Size = New System.Drawing.Size(49, 151)
        Me.BtnSözlesme.TabIndex = 7
        Me.BtnSözlesme.Text = "ÖĞRENCİ SÖZLEŞMESİ"
        Me.BtnSözlesme.UseVisualStyleBackColor = True
        '
        'BtnSözlüUyarı
        '
        Me.BtnSözlüUyarı.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnSözlüUyarı.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSözlüUyarı.Location = New System.Drawing.Point(52, 16)
        Me.BtnSözlüUyarı.Name = "BtnSözlüUyarı"
        Me.BtnSözlüUyarı.Size = New System.Drawing.Size(49, 151)
        Me.BtnSözlüUyarı.TabIndex = 0
        Me.BtnSözlüUyarı.Text = "SÖZLÜ UYARI TUTANAĞI"
        Me.BtnSözlüUyarı.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Left
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button2.Location = New System.Drawing.Point(3, 16)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(49, 151)
        Me.Button2.TabIndex = 8
        Me.Button2.Text = "REHBER ÖĞRETMEN GÖRÜŞ FORMU"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'GBoxEkSüre
        '
        Me.GBoxEkSüre.Controls.Add(Me.BtnEksüre)
        Me.GBoxEkSüre.Controls.Add(Me.Label8)
        Me.GBoxEkSüre.Controls.Add(Me.TxtSüre0)
        Me.GBoxEkSüre.Controls.Add(Me.TxtSüre1)
        Me.GBoxEkSüre.Controls.Add(Me.Label9)
        Me.GBoxEkSüre.Dock = System.Windows.Forms.DockStyle.Right
        Me.GBoxEkSüre.Location = New System.Drawing.Point(755, 16)
        Me.GBoxEkSüre.Name = "GBoxEkSüre"
        Me.GBoxEkSüre.Size = New System.Drawing.Size(328, 170)
        Me.GBoxEkSüre.TabIndex = 14
        Me.GBoxEkSüre.TabStop = False
        '
        'BtnEksüre
        '
        Me.BtnEksüre.Dock = System.Windows.Forms.DockStyle.Top
        Me.BtnEksüre.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnEksüre.Location = New System.Drawing.Point(3, 16)
        Me.BtnEksüre.Name = "BtnEksüre"
        Me.BtnEksüre.Size = New System.Drawing.Size(322, 28)
        Me.BtnEksüre.TabIndex = 15
        Me.BtnEksüre.Text = "EK SÜRE TALEP FORMU"
        Me.BtnEksüre.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label8.Location = New System.Drawing.Point(24, 58)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(94, 13)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "Ek süre kaç gün : "
        '
        'TxtSüre0
        '
        Me.TxtSüre0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtSüre0.Location = New System.Drawing.Point(124, 55)
        Me.TxtSüre0.Name = "TxtSüre0"
        Me.TxtSüre0.Size = New System.Drawing.Size(68, 20)
        Me.TxtSüre0.TabIndex = 10
        '
        'TxtSüre1
        '
        Me.TxtSüre1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TxtSüre1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtSüre1.Location = New System.Drawing.Point(27, 100)
        Me.TxtSüre1.Multiline = True
        Me.TxtSüre1.Name = "TxtSüre1"
        Me.TxtSüre1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtSüre1.Size = New System.Drawing.Size(295, 64)
        Me.TxtSüre1.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label9.Location = New System.Drawing.Point(24, 84)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Ek süre nedeni : "
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox2)
        Me.GroupBox5.Controls.Add(Me.GroupBox4)
        Me.GroupBox5.Controls.Add(Me.GroupBox10)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox5.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1086, 151)
        Me.GroupBox5.TabIndex = 4
        Me.GroupBox5.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtOlayMetni)
        Me.GroupBox2.Controls.Add(Me.ComboOlaylar)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(557, 132)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "OLAYLAR"
        '
        'TxtOlayMetni
        '
        Me.TxtOlayMetni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TxtOlayMetni.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtOlayMetni.Location = New System.Drawing.Point(105, 54)
        Me.TxtOlayMetni.Multiline = True
        Me.TxtOlayMetni.Name = "TxtOlayMetni"
        Me.TxtOlayMetni.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TxtOlayMetni.Size = New System.Drawing.Size(434, 72)
        Me.TxtOlayMetni.TabIndex = 4
        '
        'ComboOlaylar
        '
        Me.ComboOlaylar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.ComboOlaylar.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboOlaylar.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.ComboOlaylar.FormattingEnabled = True
        Me.ComboOlaylar.Location = New System.Drawing.Point(105, 24)
        Me.ComboOlaylar.Name = "ComboOlaylar"
        Me.ComboOlaylar.Size = New System.Drawing.Size(434, 24)
        Me.ComboOlaylar.Sorted = True
        Me.ComboOlaylar.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 59)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(84, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Olay Açıklaması:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Olay seçiniz:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.TxtTarih)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox4.Location = New System.Drawing.Point(560, 16)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(195, 132)
        Me.GroupBox4.TabIndex = 12
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "FORM - TUTANAK TARİHİ"
        '
        'TxtTarih
        '
        Me.TxtTarih.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TxtTarih.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.TxtTarih.Location = New System.Drawing.Point(15, 59)
        Me.TxtTarih.Name = "TxtTarih"
        Me.TxtTarih.Size = New System.Drawing.Size(161, 21)
        Me.TxtTarih.TabIndex = 4
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.BtnKapat)
        Me.GroupBox10.Controls.Add(Me.Button1)
        Me.GroupBox10.Controls.Add(Me.BtnSikayetFormu)
        Me.GroupBox10.Dock = System.Windows.Forms.DockStyle.Right
        Me.GroupBox10.Location = New System.Drawing.Point(755, 16)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(328, 132)
        Me.GroupBox10.TabIndex = 6
        Me.GroupBox10.TabStop = False
        '
        'BtnKapat
        '
        Me.BtnKapat.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnKapat.Location = New System.Drawing.Point(3, 16)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(322, 55)
        Me.BtnKapat.TabIndex = 5
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button1.Location = New System.Drawing.Point(3, 71)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(322, 29)
        Me.Button1.TabIndex = 7
        Me.Button1.Text = "VELİ GÖRÜŞME FORMU"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'BtnSikayetFormu
        '
        Me.BtnSikayetFormu.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.BtnSikayetFormu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSikayetFormu.Location = New System.Drawing.Point(3, 100)
        Me.BtnSikayetFormu.Name = "BtnSikayetFormu"
        Me.BtnSikayetFormu.Size = New System.Drawing.Size(322, 29)
        Me.BtnSikayetFormu.TabIndex = 6
        Me.BtnSikayetFormu.Text = "ŞİKAYET FORMU"
        Me.BtnSikayetFormu.UseVisualStyleBackColor = True
        '
        'Frm05ifadeTutanaklari
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Honeydew
        Me.ClientSize = New System.Drawing.Size(1092, 573)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1108, 612)
        Me.Name = "Frm05ifadeTutanaklari"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TUTANAK VE FORMLAR"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        CType(Me.GridÖgrenci, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GBoxOrta.ResumeLayout(False)
        Me.GBoxEkSüre.ResumeLayout(False)
        Me.GBoxEkSüre.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
