<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Frm10DavranisPuaniCizelge
    Inherits System.Windows.Forms.Form

    'Form, bileşen listesini temizlemek için dispose işlemini geçersiz kılıyor.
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
    Private components As System.ComponentModel.IContainer

    'NOT: Aşağıdaki yordam Windows Form Tasarımcısı için gereklidir.
    'Windows Form Tasarımcısı kullanılarak değiştirilebilir.  
    'Kod düzenleyicisini kullanarak değiştirmeyin.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GridÖgrenciler = New System.Windows.Forms.DataGridView()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.BtnKapat = New System.Windows.Forms.Button()
        Me.BtnYazdir = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CboxGöster2 = New System.Windows.Forms.CheckBox()
        Me.CboxGöster1 = New System.Windows.Forms.CheckBox()
        Me.CboxGöster0 = New System.Windows.Forms.CheckBox()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column11 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column12 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column10 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column14 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column15 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.GridÖgrenciler, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.GroupBox2)
        Me.GroupBox5.Controls.Add(Me.GroupBox3)
        Me.GroupBox5.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox5.Location = New System.Drawing.Point(0, 0)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(939, 450)
        Me.GroupBox5.TabIndex = 3
        Me.GroupBox5.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.GridÖgrenciler)
        Me.GroupBox2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GroupBox2.Location = New System.Drawing.Point(3, 157)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(933, 290)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "ÖĞRENCİLER"
        '
        'GridÖgrenciler
        '
        Me.GridÖgrenciler.AllowUserToAddRows = False
        Me.GridÖgrenciler.AllowUserToDeleteRows = False
        Me.GridÖgrenciler.AllowUserToResizeColumns = False
        Me.GridÖgrenciler.AllowUserToResizeRows = False
        Me.GridÖgrenciler.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.GridÖgrenciler.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GridÖgrenciler.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GridÖgrenciler.ColumnHeadersHeight = 88
        Me.GridÖgrenciler.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.GridÖgrenciler.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column4, Me.Column8, Me.Column9, Me.Column3, Me.Column5, Me.Column6, Me.Column7, Me.Column11, Me.Column12, Me.Column10, Me.Column2, Me.Column14, Me.Column15})
        Me.GridÖgrenciler.Dock = System.Windows.Forms.DockStyle.Fill
        Me.GridÖgrenciler.Location = New System.Drawing.Point(3, 16)
        Me.GridÖgrenciler.MultiSelect = False
        Me.GridÖgrenciler.Name = "GridÖgrenciler"
        Me.GridÖgrenciler.ReadOnly = True
        Me.GridÖgrenciler.RowHeadersVisible = False
        Me.GridÖgrenciler.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GridÖgrenciler.Size = New System.Drawing.Size(927, 271)
        Me.GridÖgrenciler.TabIndex = 1
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.BtnKapat)
        Me.GroupBox3.Controls.Add(Me.BtnYazdir)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.GroupBox1)
        Me.GroupBox3.Dock = System.Windows.Forms.DockStyle.Top
        Me.GroupBox3.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(933, 141)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        '
        'BtnKapat
        '
        Me.BtnKapat.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnKapat.Location = New System.Drawing.Point(793, 82)
        Me.BtnKapat.Name = "BtnKapat"
        Me.BtnKapat.Size = New System.Drawing.Size(131, 37)
        Me.BtnKapat.TabIndex = 5
        Me.BtnKapat.Text = "KAPAT"
        Me.BtnKapat.UseVisualStyleBackColor = True
        '
        'BtnYazdir
        '
        Me.BtnYazdir.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.BtnYazdir.Location = New System.Drawing.Point(793, 39)
        Me.BtnYazdir.Name = "BtnYazdir"
        Me.BtnYazdir.Size = New System.Drawing.Size(131, 37)
        Me.BtnYazdir.TabIndex = 5
        Me.BtnYazdir.Text = "YAZDIR"
        Me.BtnYazdir.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Navy
        Me.Label4.Location = New System.Drawing.Point(299, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(488, 122)
        Me.Label4.TabIndex = 1
        Me.Label4.Text = "NOT: Genel bilgilerden öğretim yılını değiştirerek diğer dönemlerin çıktısını da " & _
            "alabilirsiniz."
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.CboxGöster2)
        Me.GroupBox1.Controls.Add(Me.CboxGöster1)
        Me.GroupBox1.Controls.Add(Me.CboxGöster0)
        Me.GroupBox1.Dock = System.Windows.Forms.DockStyle.Left
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(296, 122)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "GÖSTER"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.Location = New System.Drawing.Point(25, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(239, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "DAVRANIŞ PUANI İADE DURUMUNA GÖRE ..."
        '
        'CboxGöster2
        '
        Me.CboxGöster2.AutoSize = True
        Me.CboxGöster2.Checked = True
        Me.CboxGöster2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CboxGöster2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CboxGöster2.Location = New System.Drawing.Point(48, 95)
        Me.CboxGöster2.Name = "CboxGöster2"
        Me.CboxGöster2.Size = New System.Drawing.Size(69, 17)
        Me.CboxGöster2.TabIndex = 2
        Me.CboxGöster2.Text = "BOŞLAR"
        Me.CboxGöster2.UseVisualStyleBackColor = True
        '
        'CboxGöster1
        '
        Me.CboxGöster1.AutoSize = True
        Me.CboxGöster1.Checked = True
        Me.CboxGöster1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CboxGöster1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CboxGöster1.Location = New System.Drawing.Point(48, 73)
        Me.CboxGöster1.Name = "CboxGöster1"
        Me.CboxGöster1.Size = New System.Drawing.Size(137, 17)
        Me.CboxGöster1.TabIndex = 2
        Me.CboxGöster1.Text = "İADE EDİLMEYENLER"
        Me.CboxGöster1.UseVisualStyleBackColor = True
        '
        'CboxGöster0
        '
        Me.CboxGöster0.AutoSize = True
        Me.CboxGöster0.Checked = True
        Me.CboxGöster0.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CboxGöster0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.CboxGöster0.Location = New System.Drawing.Point(48, 50)
        Me.CboxGöster0.Name = "CboxGöster0"
        Me.CboxGöster0.Size = New System.Drawing.Size(114, 17)
        Me.CboxGöster0.TabIndex = 2
        Me.CboxGöster0.Text = "İADE EDİLENLER"
        Me.CboxGöster0.UseVisualStyleBackColor = True
        '
        'Column1
        '
        Me.Column1.FillWeight = 22.0!
        Me.Column1.HeaderText = "SIRA"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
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
        DataGridViewCellStyle4.Format = "N0"
        DataGridViewCellStyle4.NullValue = Nothing
        Me.Column8.DefaultCellStyle = DataGridViewCellStyle4
        Me.Column8.FillWeight = 31.0!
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
        Me.Column5.HeaderText = "SINIFI / NO"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.FillWeight = 55.0!
        Me.Column6.HeaderText = "DİEKÇEYİ VEREN / MÜŞTEKİ"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.FillWeight = 77.0!
        Me.Column7.HeaderText = "Cezayı Gerektiren Davranışın Çeşidi ve Nedeni"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column11
        '
        Me.Column11.FillWeight = 55.0!
        Me.Column11.HeaderText = "Cezayı Gerektiren İlgili Madde"
        Me.Column11.Name = "Column11"
        Me.Column11.ReadOnly = True
        '
        'Column12
        '
        Me.Column12.FillWeight = 66.0!
        Me.Column12.HeaderText = "Cezanın Türü Ve Süresi"
        Me.Column12.Name = "Column12"
        Me.Column12.ReadOnly = True
        '
        'Column10
        '
        Me.Column10.FillWeight = 33.0!
        Me.Column10.HeaderText = "İndirilen Davranış Puanı"
        Me.Column10.Name = "Column10"
        Me.Column10.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.FillWeight = 44.0!
        Me.Column2.HeaderText = "Cezanın Uygulama Tarihi"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column14
        '
        Me.Column14.FillWeight = 33.0!
        Me.Column14.HeaderText = "Davranış Puanı İade Tarihi"
        Me.Column14.Name = "Column14"
        Me.Column14.ReadOnly = True
        '
        'Column15
        '
        Me.Column15.FillWeight = 55.0!
        Me.Column15.HeaderText = "Davranış Puanı İade Durumu"
        Me.Column15.Name = "Column15"
        Me.Column15.ReadOnly = True
        '
        'Frm10DavranisPuaniCizelge
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(939, 450)
        Me.Controls.Add(Me.GroupBox5)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Frm10DavranisPuaniCizelge"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DAVRANIŞ PUANI İADE ÇİZELGESİ"
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        CType(Me.GridÖgrenciler, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GridÖgrenciler As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents BtnKapat As System.Windows.Forms.Button
    Friend WithEvents BtnYazdir As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CboxGöster2 As System.Windows.Forms.CheckBox
    Friend WithEvents CboxGöster1 As System.Windows.Forms.CheckBox
    Friend WithEvents CboxGöster0 As System.Windows.Forms.CheckBox
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column14 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column15 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
