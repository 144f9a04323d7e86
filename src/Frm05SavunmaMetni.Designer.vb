<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Frm05SavunmaMetni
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
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.GrpSanık = New System.Windows.Forms.GroupBox()
        Me.TXTSavunmaMetni = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnYapistir = New System.Windows.Forms.Button()
        Me.BtnKopyala = New System.Windows.Forms.Button()
        Me.LBLKarakterSayisi = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TxtDurumu = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TxtOlayAdı = New System.Windows.Forms.TextBox()
        Me.TxtAdSoyad = New System.Windows.Forms.TextBox()
        Me.TxtNo = New System.Windows.Forms.TextBox()
        Me.TxtSınıf = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.BtnSavunmaKaydet = New System.Windows.Forms.Button()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.GrpSanık.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GrpSanık
        '
        Me.GrpSanık.BackColor = System.Drawing.Color.Pink
        Me.GrpSanık.Controls.Add(Me.TXTSavunmaMetni)
        Me.GrpSanık.Controls.Add(Me.GroupBox3)
        Me.GrpSanık.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GrpSanık.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GrpSanık.Location = New System.Drawing.Point(0, 100)
        Me.GrpSanık.Name = "GrpSanık"
        Me.GrpSanık.Size = New System.Drawing.Size(676, 279)
        Me.GrpSanık.TabIndex = 4
        Me.GrpSanık.TabStop = False
        Me.GrpSanık.Text = "Savunma Soru Metni"
        '
        'TXTSavunmaMetni
        '
        Me.TXTSavunmaMetni.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TXTSavunmaMetni.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TXTSavunmaMetni.Location = New System.Drawing.Point(3, 70)
        Me.TXTSavunmaMetni.MaxLength = 0
        Me.TXTSavunmaMetni.Multiline = True
        Me.TXTSavunmaMetni.Name = "TXTSavunmaMetni"
        Me.TXTSavunmaMetni.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TXTSavunmaMetni.Size = New System.Drawing.Size(670, 206)
        Me.TXTSavunmaMetni.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.BtnYapistir)
        Me.GroupBox3.Controls.Add(Me.BtnKopyala)
        Me.GroupBox3.Controls.Add(Me.LBLKarakterSayisi)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(3, 19)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(670, 51)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'BtnYapistir
        '
        Me.BtnYapistir.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnYapistir.Location = New System.Drawing.Point(182, 19)
        Me.BtnYapistir.Name = "BtnYapistir"
        Me.BtnYapistir.Size = New System.Drawing.Size(181, 29)
        Me.BtnYapistir.TabIndex = 5
        Me.BtnYapistir.Text = "Metni Yapıştır"
        Me.BtnYapistir.UseVisualStyleBackColor = True
        '
        'BtnKopyala
        '
        Me.BtnKopyala.Dock = System.Windows.Forms.DockStyle.Left
        Me.BtnKopyala.Location = New System.Drawing.Point(3, 19)
        Me.BtnKopyala.Name = "BtnKopyala"
        Me.BtnKopyala.Size = New System.Drawing.Size(179, 29)
        Me.BtnKopyala.TabIndex = 4
        Me.BtnKopyala.Text = "Metni Kopyala"
        Me.BtnKopyala.UseVisualStyleBackColor = True
        '
        'LBLKarakterSayisi
        '
        Me.LBLKarakterSayisi.Dock = System.Windows.Forms.DockStyle.Right
        Me.LBLKarakterSayisi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LBLKarakterSayisi.Location = New System.Drawing.Point(458, 19)
        Me.LBLKarakterSayisi.Name = "LBLKarakterSayisi"
        Me.LBLKarakterSayisi.Size = New System.Drawing.Size(209, 29)
        Me.LBLKarakterSayisi.TabIndex = 3
        Me.LBLKarakterSayisi.Text = "Metin Karakter Sayısı:"
        Me.LBLKarakterSayisi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.TxtDurumu)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.TxtOlayAdı)
        Me.GroupBox2.Controls.Add(Me.TxtAdSoyad)
        Me.GroupBox2.Controls.Add(Me.TxtNo)
        Me.GroupBox2.Controls.Add(Me.TxtSınıf)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(676, 100)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ÖĞRENCİ"
        '
        'TxtDurumu
        '
        Me.TxtDurumu.Enabled = False
        Me.TxtDurumu.Location = New System.Drawing.Point(91, 74)
        Me.TxtDurumu.Name = "TxtDurumu"
        Me.TxtDurumu.Size = New System.Drawing.Size(194, 20)
        Me.TxtDurumu.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(30, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Durumu:"
        '
        'TxtOlayAdı
        '
        Me.TxtOlayAdı.Enabled = False
        Me.TxtOlayAdı.Location = New System.Drawing.Point(91, 22)
        Me.TxtOlayAdı.Name = "TxtOlayAdı"
        Me.TxtOlayAdı.Size = New System.Drawing.Size(573, 20)
        Me.TxtOlayAdı.TabIndex = 1
        '
        'TxtAdSoyad
        '
        Me.TxtAdSoyad.Enabled = False
        Me.TxtAdSoyad.Location = New System.Drawing.Point(291, 48)
        Me.TxtAdSoyad.Name = "TxtAdSoyad"
        Me.TxtAdSoyad.Size = New System.Drawing.Size(373, 20)
        Me.TxtAdSoyad.TabIndex = 1
        '
        'TxtNo
        '
        Me.TxtNo.Enabled = False
        Me.TxtNo.Location = New System.Drawing.Point(191, 48)
        Me.TxtNo.Name = "TxtNo"
        Me.TxtNo.Size = New System.Drawing.Size(94, 20)
        Me.TxtNo.TabIndex = 1
        '
        'TxtSınıf
        '
        Me.TxtSınıf.Enabled = False
        Me.TxtSınıf.Location = New System.Drawing.Point(91, 48)
        Me.TxtSınıf.Name = "TxtSınıf"
        Me.TxtSınıf.Size = New System.Drawing.Size(94, 20)
        Me.TxtSınıf.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(30, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Öğrenci:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "OLAY:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.BtnSavunmaKaydet)
        Me.GroupBox1.Controls.Add(Me.BtnKapat)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.GroupBox1.Location = New System.Drawing.Point(0, 379)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(676, 64)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        '
        'BtnSavunmaKaydet
        '
        Me.BtnSavunmaKaydet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.BtnSavunmaKaydet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.BtnSavunmaKaydet.Location = New System.Drawing.Point(3, 16)
        Me.BtnSavunmaKaydet.Name = "BtnSavunmaKaydet"
        Me.BtnSavunmaKaydet.Size = New System.Drawing.Size(420, 45)
        Me.BtnSavunmaKaydet.TabIndex = 1
        Me.BtnSavunmaKaydet.Text = "SAVUNMA SORU METNİ KAYDET"
        Me.BtnSavunmaKaydet.UseVisualStyleBackColor = True
        '
        'BtnKapat
        '
        Me.BtnKapat.Dock = System.Windows.Forms.DockStyle.Right
        Me.BtnKapat.Location = New System.Drawing.Point(423, 16)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(250, 45)
        Me.BtnKapat.TabIndex = 0
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'Frm05SavunmaMetni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LavenderBlush
        Me.ClientSize = New System.Drawing.Size(676, 443)
        Me.Controls.Add(Me.GrpSanık)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(692, 482)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(692, 482)
        Me.Name = "Frm05SavunmaMetni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SAVUNMA METNİ"
        Me.GrpSanık.ResumeLayout(False)
        Me.GrpSanık.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GrpSanık As GroupBox
    Friend WithEvents TXTSavunmaMetni As TextBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents BtnYapistir As Button
    Friend WithEvents BtnKopyala As Button
    Friend WithEvents LBLKarakterSayisi As Label
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents TxtDurumu As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TxtOlayAdı As TextBox
    Friend WithEvents TxtAdSoyad As TextBox
    Friend WithEvents TxtNo As TextBox
    Friend WithEvents TxtSınıf As TextBox
    Friend WithEvents Label2 As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents BtnSavunmaKaydet As Button
    Friend WithEvents BtnKapat As Button
End Class
