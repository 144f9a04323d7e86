<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm01Genelbilgiler
    Inherits System.Windows.Forms.Form

    'Form, bileşen listesini temizlemek için Dispose'u geçersiz kılar.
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

    'Windows Form Tasarımcısı için gerekli

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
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
        Me.Label33 = New System.Windows.Forms.Label()
        Me.TXT24 = New System.Windows.Forms.TextBox()
        Me.TXT14 = New System.Windows.Forms.TextBox()
        Me.TXT23 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TXT13 = New System.Windows.Forms.TextBox()
        Me.TXT22 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TXT12 = New System.Windows.Forms.TextBox()
        Me.TXT21 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.TXT11 = New System.Windows.Forms.TextBox()
        Me.TXT20 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.TXT10 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.TXT44 = New System.Windows.Forms.TextBox()
        Me.TXT34 = New System.Windows.Forms.TextBox()
        Me.TXT43 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TXT33 = New System.Windows.Forms.TextBox()
        Me.TXT42 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TXT32 = New System.Windows.Forms.TextBox()
        Me.TXT41 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.TXT31 = New System.Windows.Forms.TextBox()
        Me.TXT40 = New System.Windows.Forms.TextBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.TXT30 = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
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
        Me.TabControl1.Controls.Add(Me.TabPage3)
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
        Me.TabPage2.Size = New System.Drawing.Size(786, 448)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "KURUL ÜYELERİ"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.LemonChiffon
        Me.GroupBox4.Controls.Add(Me.Label33)
        Me.GroupBox4.Controls.Add(Me.TXT24)
        Me.GroupBox4.Controls.Add(Me.TXT14)
        Me.GroupBox4.Controls.Add(Me.TXT23)
        Me.GroupBox4.Controls.Add(Me.Label15)
        Me.GroupBox4.Controls.Add(Me.TXT13)
        Me.GroupBox4.Controls.Add(Me.TXT22)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.TXT12)
        Me.GroupBox4.Controls.Add(Me.TXT21)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.TXT11)
        Me.GroupBox4.Controls.Add(Me.TXT20)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.TXT10)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(780, 442)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.ForestGreen
        Me.Label33.Location = New System.Drawing.Point(193, 79)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(152, 20)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "KURUL ÜYELERİ"
        '
        'TXT24
        '
        Me.TXT24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT24.Location = New System.Drawing.Point(530, 248)
        Me.TXT24.Name = "TXT24"
        Me.TXT24.Size = New System.Drawing.Size(170, 20)
        Me.TXT24.TabIndex = 10
        Me.TXT24.Text = "Onur Kur. 2.Bşk"
        '
        'TXT14
        '
        Me.TXT14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT14.Location = New System.Drawing.Point(197, 245)
        Me.TXT14.Name = "TXT14"
        Me.TXT14.Size = New System.Drawing.Size(244, 20)
        Me.TXT14.TabIndex = 9
        '
        'TXT23
        '
        Me.TXT23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT23.Location = New System.Drawing.Point(530, 222)
        Me.TXT23.Name = "TXT23"
        Me.TXT23.Size = New System.Drawing.Size(170, 20)
        Me.TXT23.TabIndex = 8
        Me.TXT23.Text = "Okul-Aile Birliği Üyesi"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(55, 248)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(130, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "4. Üye (Onur Kur. 2.Bşk):"
        '
        'TXT13
        '
        Me.TXT13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT13.Location = New System.Drawing.Point(197, 219)
        Me.TXT13.Name = "TXT13"
        Me.TXT13.Size = New System.Drawing.Size(244, 20)
        Me.TXT13.TabIndex = 7
        '
        'TXT22
        '
        Me.TXT22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT22.Location = New System.Drawing.Point(530, 196)
        Me.TXT22.Name = "TXT22"
        Me.TXT22.Size = New System.Drawing.Size(170, 20)
        Me.TXT22.TabIndex = 6
        Me.TXT22.Text = "Öğretmen"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(55, 222)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(139, 13)
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "3. Üye (Ok.Aile Bir. Üyesi) :"
        '
        'TXT12
        '
        Me.TXT12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT12.Location = New System.Drawing.Point(197, 193)
        Me.TXT12.Name = "TXT12"
        Me.TXT12.Size = New System.Drawing.Size(244, 20)
        Me.TXT12.TabIndex = 5
        '
        'TXT21
        '
        Me.TXT21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT21.Location = New System.Drawing.Point(530, 170)
        Me.TXT21.Name = "TXT21"
        Me.TXT21.Size = New System.Drawing.Size(170, 20)
        Me.TXT21.TabIndex = 4
        Me.TXT21.Text = "Öğretmen"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(55, 196)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(105, 13)
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "2. Üye (Öğretmen) :"
        '
        'TXT11
        '
        Me.TXT11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT11.Location = New System.Drawing.Point(197, 167)
        Me.TXT11.Name = "TXT11"
        Me.TXT11.Size = New System.Drawing.Size(244, 20)
        Me.TXT11.TabIndex = 3
        '
        'TXT20
        '
        Me.TXT20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT20.Location = New System.Drawing.Point(530, 144)
        Me.TXT20.Name = "TXT20"
        Me.TXT20.Size = New System.Drawing.Size(170, 20)
        Me.TXT20.TabIndex = 2
        Me.TXT20.Text = "Müdür Başyardımcısı"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(55, 170)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(105, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "1. Üye (Öğretmen) :"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(480, 251)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 13)
        Me.Label20.TabIndex = 2
        Me.Label20.Text = "Ünvanı:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(480, 225)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 13)
        Me.Label19.TabIndex = 2
        Me.Label19.Text = "Ünvanı:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(480, 199)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(44, 13)
        Me.Label18.TabIndex = 2
        Me.Label18.Text = "Ünvanı:"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(480, 173)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 13)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Ünvanı:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(480, 147)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 13)
        Me.Label16.TabIndex = 2
        Me.Label16.Text = "Ünvanı:"
        '
        'TXT10
        '
        Me.TXT10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT10.Location = New System.Drawing.Point(197, 141)
        Me.TXT10.Name = "TXT10"
        Me.TXT10.Size = New System.Drawing.Size(244, 20)
        Me.TXT10.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(55, 144)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(138, 13)
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Kurul Başkanı (Müdür Yrd.):"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 29)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(786, 448)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "KURUL YEDEK ÜYELERİ"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.BackColor = System.Drawing.Color.LemonChiffon
        Me.GroupBox5.Controls.Add(Me.Label32)
        Me.GroupBox5.Controls.Add(Me.TXT44)
        Me.GroupBox5.Controls.Add(Me.TXT34)
        Me.GroupBox5.Controls.Add(Me.TXT43)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.TXT33)
        Me.GroupBox5.Controls.Add(Me.TXT42)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.TXT32)
        Me.GroupBox5.Controls.Add(Me.TXT41)
        Me.GroupBox5.Controls.Add(Me.Label24)
        Me.GroupBox5.Controls.Add(Me.TXT31)
        Me.GroupBox5.Controls.Add(Me.TXT40)
        Me.GroupBox5.Controls.Add(Me.Label25)
        Me.GroupBox5.Controls.Add(Me.Label26)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.Label30)
        Me.GroupBox5.Controls.Add(Me.TXT30)
        Me.GroupBox5.Controls.Add(Me.Label31)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(786, 448)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DarkRed
        Me.Label32.Location = New System.Drawing.Point(197, 83)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(217, 20)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "KURUL YEDEK ÜYELERİ"
        '
        'TXT44
        '
        Me.TXT44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT44.Location = New System.Drawing.Point(534, 251)
        Me.TXT44.Name = "TXT44"
        Me.TXT44.Size = New System.Drawing.Size(170, 20)
        Me.TXT44.TabIndex = 10
        Me.TXT44.Text = "Onur Kurulu Üyesi"
        '
        'TXT34
        '
        Me.TXT34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT34.Location = New System.Drawing.Point(201, 248)
        Me.TXT34.Name = "TXT34"
        Me.TXT34.Size = New System.Drawing.Size(244, 20)
        Me.TXT34.TabIndex = 9
        '
        'TXT43
        '
        Me.TXT43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT43.Location = New System.Drawing.Point(534, 225)
        Me.TXT43.Name = "TXT43"
        Me.TXT43.Size = New System.Drawing.Size(170, 20)
        Me.TXT43.TabIndex = 8
        Me.TXT43.Text = "Okul-Aile Birliği Üyesi"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(59, 251)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(130, 13)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "4. Üye (Onur Kur. Üyesi):"
        '
        'TXT33
        '
        Me.TXT33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT33.Location = New System.Drawing.Point(201, 222)
        Me.TXT33.Name = "TXT33"
        Me.TXT33.Size = New System.Drawing.Size(244, 20)
        Me.TXT33.TabIndex = 7
        '
        'TXT42
        '
        Me.TXT42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT42.Location = New System.Drawing.Point(534, 199)
        Me.TXT42.Name = "TXT42"
        Me.TXT42.Size = New System.Drawing.Size(170, 20)
        Me.TXT42.TabIndex = 6
        Me.TXT42.Text = "Öğretmen"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(59, 225)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(139, 13)
        Me.Label23.TabIndex = 2
        Me.Label23.Text = "3. Üye (Ok.Aile Bir. Üyesi) :"
        '
        'TXT32
        '
        Me.TXT32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT32.Location = New System.Drawing.Point(201, 196)
        Me.TXT32.Name = "TXT32"
        Me.TXT32.Size = New System.Drawing.Size(244, 20)
        Me.TXT32.TabIndex = 5
        '
        'TXT41
        '
        Me.TXT41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT41.Location = New System.Drawing.Point(534, 173)
        Me.TXT41.Name = "TXT41"
        Me.TXT41.Size = New System.Drawing.Size(170, 20)
        Me.TXT41.TabIndex = 4
        Me.TXT41.Text = "Öğretmen"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(59, 199)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(105, 13)
        Me.Label24.TabIndex = 2
        Me.Label24.Text = "2. Üye (Öğretmen) :"
        '
        'TXT31
        '
        Me.TXT31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT31.Location = New System.Drawing.Point(201, 170)
        Me.TXT31.Name = "TXT31"
        Me.TXT31.Size = New System.Drawing.Size(244, 20)
        Me.TXT31.TabIndex = 3
        '
        'TXT40
        '
        Me.TXT40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT40.Location = New System.Drawing.Point(534, 147)
        Me.TXT40.Name = "TXT40"
        Me.TXT40.Size = New System.Drawing.Size(170, 20)
        Me.TXT40.TabIndex = 2
        Me.TXT40.Text = "Müdür Başyardımcısı"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(59, 173)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(105, 13)
        Me.Label25.TabIndex = 2
        Me.Label25.Text = "1. Üye (Öğretmen) :"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(484, 254)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(44, 13)
        Me.Label26.TabIndex = 2
        Me.Label26.Text = "Ünvanı:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(484, 228)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(44, 13)
        Me.Label27.TabIndex = 2
        Me.Label27.Text = "Ünvanı:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(484, 202)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(44, 13)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "Ünvanı:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(484, 176)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(44, 13)
        Me.Label29.TabIndex = 2
        Me.Label29.Text = "Ünvanı:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(484, 150)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(44, 13)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "Ünvanı:"
        '
        'TXT30
        '
        Me.TXT30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXT30.Location = New System.Drawing.Point(201, 144)
        Me.TXT30.Name = "TXT30"
        Me.TXT30.Size = New System.Drawing.Size(244, 20)
        Me.TXT30.TabIndex = 1
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(59, 147)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(138, 13)
        Me.Label31.TabIndex = 2
        Me.Label31.Text = "Kurul Başkanı (Müdür Yrd.):"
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
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TXT24 As System.Windows.Forms.TextBox
    Friend WithEvents TXT14 As System.Windows.Forms.TextBox
    Friend WithEvents TXT23 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TXT13 As System.Windows.Forms.TextBox
    Friend WithEvents TXT22 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TXT12 As System.Windows.Forms.TextBox
    Friend WithEvents TXT21 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TXT11 As System.Windows.Forms.TextBox
    Friend WithEvents TXT20 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents TXT10 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TXT44 As System.Windows.Forms.TextBox
    Friend WithEvents TXT34 As System.Windows.Forms.TextBox
    Friend WithEvents TXT43 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents TXT33 As System.Windows.Forms.TextBox
    Friend WithEvents TXT42 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents TXT32 As System.Windows.Forms.TextBox
    Friend WithEvents TXT41 As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents TXT31 As System.Windows.Forms.TextBox
    Friend WithEvents TXT40 As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents TXT30 As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
End Class
