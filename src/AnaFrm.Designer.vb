<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AnaFrm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(AnaFrm))
        Dim ChartArea1 As System.Windows.Forms.DataVisualization.Charting.ChartArea = New System.Windows.Forms.DataVisualization.Charting.ChartArea()
        Dim Legend1 As System.Windows.Forms.DataVisualization.Charting.Legend = New System.Windows.Forms.DataVisualization.Charting.Legend()
        Dim Series1 As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series()
        Me.imgListMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.GBoxDiger = New System.Windows.Forms.GroupBox()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GBoxKarar = New System.Windows.Forms.GroupBox()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.GBoxGiris = New System.Windows.Forms.GroupBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.LblOkulAdi = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LBLdemo = New System.Windows.Forms.Label()
        Me.LBLÖgretimYılı = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Chart1 = New System.Windows.Forms.DataVisualization.Charting.Chart()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GBoxDiger.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GBoxKarar.SuspendLayout()
        Me.GBoxGiris.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'imgListMenu
        '
        Me.imgListMenu.ImageStream = CType(resources.GetObject("imgListMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgListMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imgListMenu.Images.SetKeyName(0, "onebit_01 (2).png")
        Me.imgListMenu.Images.SetKeyName(1, "onebit_04 (2)1.png")
        Me.imgListMenu.Images.SetKeyName(2, "onebit_16 (2).png")
        Me.imgListMenu.Images.SetKeyName(3, "onebit_16.png")
        Me.imgListMenu.Images.SetKeyName(4, "onebit_17 (2).png")
        Me.imgListMenu.Images.SetKeyName(5, "onebit_18.png")
        Me.imgListMenu.Images.SetKeyName(6, "onebit_20 (2).png")
        Me.imgListMenu.Images.SetKeyName(7, "onebit_20.png")
        Me.imgListMenu.Images.SetKeyName(8, "onebit_39.png")
        Me.imgListMenu.Images.SetKeyName(9, "onebit_12 (2).png")
        Me.imgListMenu.Images.SetKeyName(10, "yedekleme1.png")
        Me.imgListMenu.Images.SetKeyName(11, "geriyükleme1.png")
        Me.imgListMenu.Images.SetKeyName(12, "x1.png")
        Me.imgListMenu.Images.SetKeyName(13, "onebit_17 (2).png")
        Me.imgListMenu.Images.SetKeyName(14, "form4.png")
        Me.imgListMenu.Images.SetKeyName(15, "karar4.png")
        Me.imgListMenu.Images.SetKeyName(16, "karar3.png")
        Me.imgListMenu.Images.SetKeyName(17, "onay1.png")
        Me.imgListMenu.Images.SetKeyName(18, "yazdır2.png")
        Me.imgListMenu.Images.SetKeyName(19, "ögrenci2.png")
        Me.imgListMenu.Images.SetKeyName(20, "data1.png")
        Me.imgListMenu.Images.SetKeyName(21, "onebit_38.png")
        Me.imgListMenu.Images.SetKeyName(22, "onebit_34.png")
        Me.imgListMenu.Images.SetKeyName(23, "ögr-ekle.ico")
        Me.imgListMenu.Images.SetKeyName(24, "onebit_10.png")
        Me.imgListMenu.Images.SetKeyName(25, "onebit_04 (2)1.png")
        Me.imgListMenu.Images.SetKeyName(26, "youtube-logo.png")
        Me.imgListMenu.Images.SetKeyName(27, "bonus48x48_10.png")
        '
        'GBoxDiger
        '
        Me.GBoxDiger.Controls.Add(Me.Button17)
        Me.GBoxDiger.Controls.Add(Me.Button16)
        Me.GBoxDiger.Controls.Add(Me.Button15)
        Me.GBoxDiger.Controls.Add(Me.Button14)
        Me.GBoxDiger.Controls.Add(Me.Button12)
        Me.GBoxDiger.Controls.Add(Me.Button13)
        Me.GBoxDiger.Controls.Add(Me.Button18)
        Me.GBoxDiger.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GBoxDiger.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GBoxDiger.Location = New System.Drawing.Point(343, 17)
        Me.GBoxDiger.Name = "GBoxDiger"
        Me.GBoxDiger.Size = New System.Drawing.Size(175, 440)
        Me.GBoxDiger.TabIndex = 17
        Me.GBoxDiger.TabStop = False
        Me.GBoxDiger.Text = "DİĞER"
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.Transparent
        Me.Button17.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button17.FlatAppearance.BorderSize = 0
        Me.Button17.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button17.ImageKey = "data1.png"
        Me.Button17.ImageList = Me.imgListMenu
        Me.Button17.Location = New System.Drawing.Point(3, 365)
        Me.Button17.Margin = New System.Windows.Forms.Padding(2)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(169, 58)
        Me.Button17.TabIndex = 9
        Me.Button17.Text = "Dizi Pusulası"
        Me.Button17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button17.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Transparent
        Me.Button16.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button16.FlatAppearance.BorderSize = 0
        Me.Button16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button16.ImageKey = "onebit_18.png"
        Me.Button16.ImageList = Me.imgListMenu
        Me.Button16.Location = New System.Drawing.Point(3, 307)
        Me.Button16.Margin = New System.Windows.Forms.Padding(2)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(169, 58)
        Me.Button16.TabIndex = 8
        Me.Button16.Text = "Yönetmelik Maddeleri"
        Me.Button16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button16.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Transparent
        Me.Button15.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button15.FlatAppearance.BorderSize = 0
        Me.Button15.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button15.ImageKey = "ögrenci2.png"
        Me.Button15.ImageList = Me.imgListMenu
        Me.Button15.Location = New System.Drawing.Point(3, 249)
        Me.Button15.Margin = New System.Windows.Forms.Padding(2)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(169, 58)
        Me.Button15.TabIndex = 7
        Me.Button15.Text = "Ceza Alan Öğrenciler"
        Me.Button15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Transparent
        Me.Button14.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button14.ImageKey = "onebit_16.png"
        Me.Button14.ImageList = Me.imgListMenu
        Me.Button14.Location = New System.Drawing.Point(3, 191)
        Me.Button14.Margin = New System.Windows.Forms.Padding(2)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(169, 58)
        Me.Button14.TabIndex = 6
        Me.Button14.Text = "İstatistik (Ceza / Olay)"
        Me.Button14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Transparent
        Me.Button12.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button12.ImageKey = "yazdır2.png"
        Me.Button12.ImageList = Me.imgListMenu
        Me.Button12.Location = New System.Drawing.Point(3, 133)
        Me.Button12.Margin = New System.Windows.Forms.Padding(2)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(169, 58)
        Me.Button12.TabIndex = 4
        Me.Button12.Text = "Davranış Puanı İade Çizelgesi"
        Me.Button12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button12.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Transparent
        Me.Button13.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button13.ImageKey = "onay1.png"
        Me.Button13.ImageList = Me.imgListMenu
        Me.Button13.Location = New System.Drawing.Point(3, 75)
        Me.Button13.Margin = New System.Windows.Forms.Padding(2)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(169, 58)
        Me.Button13.TabIndex = 5
        Me.Button13.Text = "Davranış Puanı İade Girişi"
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button13.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.Transparent
        Me.Button18.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button18.FlatAppearance.BorderSize = 0
        Me.Button18.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button18.ImageKey = "onay1.png"
        Me.Button18.ImageList = Me.imgListMenu
        Me.Button18.Location = New System.Drawing.Point(3, 17)
        Me.Button18.Margin = New System.Windows.Forms.Padding(2)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(169, 58)
        Me.Button18.TabIndex = 10
        Me.Button18.Text = "Yaptırımı Dosyadan Silme"
        Me.Button18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button18.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Transparent
        Me.Button11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button11.ImageKey = "karar3.png"
        Me.Button11.ImageList = Me.imgListMenu
        Me.Button11.Location = New System.Drawing.Point(3, 266)
        Me.Button11.Margin = New System.Windows.Forms.Padding(2)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(164, 83)
        Me.Button11.TabIndex = 4
        Me.Button11.Text = "Ceza Tebligatı"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button11.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Transparent
        Me.Button6.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button6.ImageKey = "karar4.png"
        Me.Button6.ImageList = Me.imgListMenu
        Me.Button6.Location = New System.Drawing.Point(3, 183)
        Me.Button6.Margin = New System.Windows.Forms.Padding(2)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(164, 83)
        Me.Button6.TabIndex = 4
        Me.Button6.Text = "K A R A R"
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button6.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox6.Location = New System.Drawing.Point(3, 457)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(515, 42)
        Me.GroupBox6.TabIndex = 18
        Me.GroupBox6.TabStop = False
        '
        'Label4
        '
        Me.Label4.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Label4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(3, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(509, 22)
        Me.Label4.TabIndex = 2
        Me.Label4.Text = "www.vendor.example"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GBoxKarar
        '
        Me.GBoxKarar.Controls.Add(Me.Button20)
        Me.GBoxKarar.Controls.Add(Me.Button11)
        Me.GBoxKarar.Controls.Add(Me.Button6)
        Me.GBoxKarar.Controls.Add(Me.Button5)
        Me.GBoxKarar.Controls.Add(Me.Button8)
        Me.GBoxKarar.Dock = System.Windows.Forms.DockStyle.Left
        Me.GBoxKarar.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GBoxKarar.Location = New System.Drawing.Point(173, 17)
        Me.GBoxKarar.Name = "GBoxKarar"
        Me.GBoxKarar.Size = New System.Drawing.Size(170, 440)
        Me.GBoxKarar.TabIndex = 16
        Me.GBoxKarar.TabStop = False
        Me.GBoxKarar.Text = "KARAR"
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.Transparent
        Me.Button20.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button20.FlatAppearance.BorderSize = 0
        Me.Button20.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button20.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button20.ImageKey = "bonus48x48_10.png"
        Me.Button20.ImageList = Me.imgListMenu
        Me.Button20.Location = New System.Drawing.Point(3, 349)
        Me.Button20.Margin = New System.Windows.Forms.Padding(2)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(164, 83)
        Me.Button20.TabIndex = 5
        Me.Button20.Text = "Sene Başı / Sene Sonu" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kurul Tutanakları"
        Me.Button20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button20.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Transparent
        Me.Button5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button5.ImageKey = "onebit_20.png"
        Me.Button5.ImageList = Me.imgListMenu
        Me.Button5.Location = New System.Drawing.Point(3, 100)
        Me.Button5.Margin = New System.Windows.Forms.Padding(2)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(164, 83)
        Me.Button5.TabIndex = 4
        Me.Button5.Text = "Tutanak ve Formlar"
        Me.Button5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Transparent
        Me.Button8.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button8.ImageKey = "onebit_39.png"
        Me.Button8.ImageList = Me.imgListMenu
        Me.Button8.Location = New System.Drawing.Point(3, 17)
        Me.Button8.Margin = New System.Windows.Forms.Padding(2)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(164, 83)
        Me.Button8.TabIndex = 2
        Me.Button8.Text = "Çağrı Pusulaları"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Transparent
        Me.Button10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button10.ImageKey = "onebit_10.png"
        Me.Button10.ImageList = Me.imgListMenu
        Me.Button10.Location = New System.Drawing.Point(3, 337)
        Me.Button10.Margin = New System.Windows.Forms.Padding(2)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(164, 80)
        Me.Button10.TabIndex = 5
        Me.Button10.Text = "YAZILI UYARI"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button10.UseVisualStyleBackColor = True
        '
        'GBoxGiris
        '
        Me.GBoxGiris.Controls.Add(Me.Button10)
        Me.GBoxGiris.Controls.Add(Me.Button4)
        Me.GBoxGiris.Controls.Add(Me.Button3)
        Me.GBoxGiris.Controls.Add(Me.Button2)
        Me.GBoxGiris.Controls.Add(Me.Button1)
        Me.GBoxGiris.Dock = System.Windows.Forms.DockStyle.Left
        Me.GBoxGiris.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GBoxGiris.Location = New System.Drawing.Point(3, 17)
        Me.GBoxGiris.Name = "GBoxGiris"
        Me.GBoxGiris.Size = New System.Drawing.Size(170, 440)
        Me.GBoxGiris.TabIndex = 14
        Me.GBoxGiris.TabStop = False
        Me.GBoxGiris.Text = "GİRİŞLER"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button4.ImageKey = "ögr-ekle.ico"
        Me.Button4.ImageList = Me.imgListMenu
        Me.Button4.Location = New System.Drawing.Point(3, 257)
        Me.Button4.Margin = New System.Windows.Forms.Padding(2)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(164, 80)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "Olaya Öğrenci Ekleme"
        Me.Button4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button3.ImageKey = "onebit_16 (2).png"
        Me.Button3.ImageList = Me.imgListMenu
        Me.Button3.Location = New System.Drawing.Point(3, 177)
        Me.Button3.Margin = New System.Windows.Forms.Padding(2)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(164, 80)
        Me.Button3.TabIndex = 2
        Me.Button3.Text = "Olay Girişi"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button2.ImageKey = "onebit_17 (2).png"
        Me.Button2.ImageList = Me.imgListMenu
        Me.Button2.Location = New System.Drawing.Point(3, 97)
        Me.Button2.Margin = New System.Windows.Forms.Padding(2)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(164, 80)
        Me.Button2.TabIndex = 1
        Me.Button2.Text = "Öğrenciler"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Transparent
        Me.Button1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button1.ImageKey = "onebit_01 (2).png"
        Me.Button1.ImageList = Me.imgListMenu
        Me.Button1.Location = New System.Drawing.Point(3, 17)
        Me.Button1.Margin = New System.Windows.Forms.Padding(2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(164, 80)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Genel Bilgiler"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button1.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button23)
        Me.GroupBox4.Controls.Add(Me.Button22)
        Me.GroupBox4.Controls.Add(Me.Button24)
        Me.GroupBox4.Controls.Add(Me.LblOkulAdi)
        Me.GroupBox4.Controls.Add(Me.Button9)
        Me.GroupBox4.Controls.Add(Me.Button7)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.LBLdemo)
        Me.GroupBox4.Controls.Add(Me.LBLÖgretimYılı)
        Me.GroupBox4.Controls.Add(Me.PictureBox1)
        Me.GroupBox4.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox4.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(256, 502)
        Me.GroupBox4.TabIndex = 15
        Me.GroupBox4.TabStop = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.Transparent
        Me.Button23.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button23.FlatAppearance.BorderSize = 0
        Me.Button23.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button23.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button23.ImageKey = "yedekleme1.png"
        Me.Button23.ImageList = Me.imgListMenu
        Me.Button23.Location = New System.Drawing.Point(3, 234)
        Me.Button23.Margin = New System.Windows.Forms.Padding(2)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(250, 39)
        Me.Button23.TabIndex = 15
        Me.Button23.Text = "Yedekleme"
        Me.Button23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button23.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.Transparent
        Me.Button22.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button22.FlatAppearance.BorderSize = 0
        Me.Button22.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button22.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button22.ImageKey = "geriyükleme1.png"
        Me.Button22.ImageList = Me.imgListMenu
        Me.Button22.Location = New System.Drawing.Point(3, 273)
        Me.Button22.Margin = New System.Windows.Forms.Padding(2)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(250, 39)
        Me.Button22.TabIndex = 16
        Me.Button22.Text = "Geri Yükleme"
        Me.Button22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button22.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button22.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.Transparent
        Me.Button24.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button24.FlatAppearance.BorderSize = 0
        Me.Button24.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button24.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button24.ImageKey = "onebit_04 (2)1.png"
        Me.Button24.ImageList = Me.imgListMenu
        Me.Button24.Location = New System.Drawing.Point(3, 312)
        Me.Button24.Margin = New System.Windows.Forms.Padding(2)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(250, 39)
        Me.Button24.TabIndex = 17
        Me.Button24.Text = "Lisans Girişi"
        Me.Button24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button24.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button24.UseVisualStyleBackColor = False
        '
        'LblOkulAdi
        '
        Me.LblOkulAdi.Dock = System.Windows.Forms.DockStyle.Top
        Me.LblOkulAdi.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LblOkulAdi.Location = New System.Drawing.Point(3, 120)
        Me.LblOkulAdi.Name = "LblOkulAdi"
        Me.LblOkulAdi.Size = New System.Drawing.Size(250, 72)
        Me.LblOkulAdi.TabIndex = 22
        Me.LblOkulAdi.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Transparent
        Me.Button9.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button9.ImageKey = "onebit_38.png"
        Me.Button9.ImageList = Me.imgListMenu
        Me.Button9.Location = New System.Drawing.Point(3, 351)
        Me.Button9.Margin = New System.Windows.Forms.Padding(2)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(250, 39)
        Me.Button9.TabIndex = 18
        Me.Button9.Text = "Hakkında"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Transparent
        Me.Button7.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.SandyBrown
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.Bisque
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Button7.ImageKey = "youtube-logo.png"
        Me.Button7.ImageList = Me.imgListMenu
        Me.Button7.Location = New System.Drawing.Point(3, 390)
        Me.Button7.Margin = New System.Windows.Forms.Padding(2)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(250, 39)
        Me.Button7.TabIndex = 24
        Me.Button7.Text = "Yardım videoları"
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(3, 429)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(250, 42)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Program Güncelleme Tarihi:"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLdemo
        '
        Me.LBLdemo.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.LBLdemo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLdemo.ForeColor = System.Drawing.Color.Red
        Me.LBLdemo.Location = New System.Drawing.Point(3, 471)
        Me.LBLdemo.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LBLdemo.Name = "LBLdemo"
        Me.LBLdemo.Size = New System.Drawing.Size(250, 28)
        Me.LBLdemo.TabIndex = 23
        Me.LBLdemo.Text = "DEMO"
        Me.LBLdemo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LBLÖgretimYılı
        '
        Me.LBLÖgretimYılı.Dock = System.Windows.Forms.DockStyle.Top
        Me.LBLÖgretimYılı.Font = New System.Drawing.Font("Times New Roman", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LBLÖgretimYılı.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.LBLÖgretimYılı.Location = New System.Drawing.Point(3, 92)
        Me.LBLÖgretimYılı.Name = "LBLÖgretimYılı"
        Me.LBLÖgretimYılı.Size = New System.Drawing.Size(250, 28)
        Me.LBLÖgretimYılı.TabIndex = 25
        Me.LBLÖgretimYılı.Text = "2025 - 2026"
        Me.LBLÖgretimYılı.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.Dock = System.Windows.Forms.DockStyle.Top
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 17)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(250, 75)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 20
        Me.PictureBox1.TabStop = False
        '
        'Chart1
        '
        Me.Chart1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        ChartArea1.Area3DStyle.Rotation = 60
        ChartArea1.AxisX.Interval = 1.0R
        ChartArea1.AxisX.IntervalAutoMode = System.Windows.Forms.DataVisualization.Charting.IntervalAutoMode.VariableCount
        ChartArea1.AxisX.IsReversed = True
        ChartArea1.AxisX.MajorGrid.Enabled = False
        ChartArea1.AxisX2.IsReversed = True
        ChartArea1.AxisY.Enabled = System.Windows.Forms.DataVisualization.Charting.AxisEnabled.[False]
        ChartArea1.AxisY.MajorGrid.Enabled = False
        ChartArea1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        ChartArea1.Name = "ChartArea1"
        Me.Chart1.ChartAreas.Add(ChartArea1)
        Me.Chart1.Dock = System.Windows.Forms.DockStyle.Fill
        Legend1.Alignment = System.Drawing.StringAlignment.Center
        Legend1.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Legend1.Docking = System.Windows.Forms.DataVisualization.Charting.Docking.Top
        Legend1.Name = "Legend1"
        Legend1.Title = "CEZA ALAN ÖĞRENCİ SAYILARI"
        Legend1.TitleBackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.Chart1.Legends.Add(Legend1)
        Me.Chart1.Location = New System.Drawing.Point(3, 17)
        Me.Chart1.Name = "Chart1"
        Me.Chart1.Palette = System.Windows.Forms.DataVisualization.Charting.ChartColorPalette.Pastel
        Series1.BorderColor = System.Drawing.Color.LightGoldenrodYellow
        Series1.BorderDashStyle = System.Windows.Forms.DataVisualization.Charting.ChartDashStyle.NotSet
        Series1.BorderWidth = 0
        Series1.ChartArea = "ChartArea1"
        Series1.ChartType = System.Windows.Forms.DataVisualization.Charting.SeriesChartType.Bar
        Series1.CustomProperties = "DrawSideBySide=True, EmptyPointValue=Zero, DrawingStyle=Cylinder, PieDrawingStyle" & _
    "=SoftEdge"
        Series1.EmptyPointStyle.IsVisibleInLegend = False
        Series1.Legend = "Legend1"
        Series1.MarkerBorderColor = System.Drawing.Color.LightGray
        Series1.Name = "CEZA"
        Me.Chart1.Series.Add(Series1)
        Me.Chart1.Size = New System.Drawing.Size(235, 482)
        Me.Chart1.TabIndex = 23
        Me.Chart1.Text = "Chart1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Chart1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(777, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(241, 502)
        Me.GroupBox2.TabIndex = 24
        Me.GroupBox2.TabStop = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.GBoxDiger)
        Me.GroupBox7.Controls.Add(Me.GBoxKarar)
        Me.GroupBox7.Controls.Add(Me.GBoxGiris)
        Me.GroupBox7.Controls.Add(Me.GroupBox6)
        Me.GroupBox7.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox7.Location = New System.Drawing.Point(256, 0)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(521, 502)
        Me.GroupBox7.TabIndex = 25
        Me.GroupBox7.TabStop = False
        '
        'AnaFrm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightGoldenrodYellow
        Me.ClientSize = New System.Drawing.Size(1018, 502)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox4)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(1034, 534)
        Me.Name = "AnaFrm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DİSİPLİN "
        Me.GBoxDiger.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GBoxKarar.ResumeLayout(False)
        Me.GBoxGiris.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Chart1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgListMenu As System.Windows.Forms.ImageList
    Friend WithEvents GBoxDiger As System.Windows.Forms.GroupBox
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents GBoxKarar As System.Windows.Forms.GroupBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents GBoxGiris As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents LblOkulAdi As System.Windows.Forms.Label
    Friend WithEvents Chart1 As System.Windows.Forms.DataVisualization.Charting.Chart
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents LBLdemo As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents LBLÖgretimYılı As System.Windows.Forms.Label
    Friend WithEvents Button20 As System.Windows.Forms.Button
End Class
