Partial Class Form1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.PAZAR_AC_KAPA_ADET = New System.Windows.Forms.ComboBox()
        Me.CUMARTESI_AC_KAPA_ADET = New System.Windows.Forms.ComboBox()
        Me.CUMA_AC_KAPA_ADET = New System.Windows.Forms.ComboBox()
        Me.PAZARTESI_AC_KAPA_ADET = New System.Windows.Forms.ComboBox()
        Me.YUKLENIYOR = New System.Windows.Forms.Label()
        Me.CUMA_BT = New System.Windows.Forms.Button()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.COM = New System.Windows.Forms.Label()
        Me.GONDER_BUTON = New System.Windows.Forms.Button()
        Me.OKU_BUTON = New System.Windows.Forms.Button()
        Me.PAZAR_BT = New System.Windows.Forms.Button()
        Me.CUMARTESI_BT = New System.Windows.Forms.Button()
        Me.GUN_TEXT = New System.Windows.Forms.TextBox()
        Me.TARIH_TEXT = New System.Windows.Forms.TextBox()
        Me.SAAT_TEXT = New System.Windows.Forms.TextBox()
        Me.COMPORT = New System.Windows.Forms.ComboBox()
        Me.PAZARTESI_BT = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.PERSEMBE_BT = New System.Windows.Forms.Button()
        Me.CARSAMBA_BT = New System.Windows.Forms.Button()
        Me.SALI_BT = New System.Windows.Forms.Button()
        Me.PERSEMBE_AC_KAPA_ADET = New System.Windows.Forms.ComboBox()
        Me.CARSAMBA_AC_KAPA_ADET = New System.Windows.Forms.ComboBox()
        Me.SALI_AC_KAPA_ADET = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SIFIRLA_BT = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(432, 334)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 453
        Me.Label5.Text = "GÜN"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(288, 334)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(45, 13)
        Me.Label4.TabIndex = 452
        Me.Label4.Text = "TARİH"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(143, 334)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 451
        Me.Label3.Text = "SAAT"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(646, 41)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 450
        Me.Label2.Text = "ADET"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PAZAR_AC_KAPA_ADET
        '
        Me.PAZAR_AC_KAPA_ADET.FormattingEnabled = True
        Me.PAZAR_AC_KAPA_ADET.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.PAZAR_AC_KAPA_ADET.Location = New System.Drawing.Point(642, 274)
        Me.PAZAR_AC_KAPA_ADET.Name = "PAZAR_AC_KAPA_ADET"
        Me.PAZAR_AC_KAPA_ADET.Size = New System.Drawing.Size(44, 21)
        Me.PAZAR_AC_KAPA_ADET.TabIndex = 449
        '
        'CUMARTESI_AC_KAPA_ADET
        '
        Me.CUMARTESI_AC_KAPA_ADET.FormattingEnabled = True
        Me.CUMARTESI_AC_KAPA_ADET.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.CUMARTESI_AC_KAPA_ADET.Location = New System.Drawing.Point(642, 239)
        Me.CUMARTESI_AC_KAPA_ADET.Name = "CUMARTESI_AC_KAPA_ADET"
        Me.CUMARTESI_AC_KAPA_ADET.Size = New System.Drawing.Size(44, 21)
        Me.CUMARTESI_AC_KAPA_ADET.TabIndex = 448
        '
        'CUMA_AC_KAPA_ADET
        '
        Me.CUMA_AC_KAPA_ADET.FormattingEnabled = True
        Me.CUMA_AC_KAPA_ADET.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.CUMA_AC_KAPA_ADET.Location = New System.Drawing.Point(642, 204)
        Me.CUMA_AC_KAPA_ADET.Name = "CUMA_AC_KAPA_ADET"
        Me.CUMA_AC_KAPA_ADET.Size = New System.Drawing.Size(44, 21)
        Me.CUMA_AC_KAPA_ADET.TabIndex = 447
        '
        'PAZARTESI_AC_KAPA_ADET
        '
        Me.PAZARTESI_AC_KAPA_ADET.FormattingEnabled = True
        Me.PAZARTESI_AC_KAPA_ADET.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.PAZARTESI_AC_KAPA_ADET.Location = New System.Drawing.Point(642, 64)
        Me.PAZARTESI_AC_KAPA_ADET.Name = "PAZARTESI_AC_KAPA_ADET"
        Me.PAZARTESI_AC_KAPA_ADET.Size = New System.Drawing.Size(44, 21)
        Me.PAZARTESI_AC_KAPA_ADET.TabIndex = 446
        '
        'YUKLENIYOR
        '
        Me.YUKLENIYOR.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.YUKLENIYOR.AutoSize = True
        Me.YUKLENIYOR.Location = New System.Drawing.Point(590, 318)
        Me.YUKLENIYOR.Name = "YUKLENIYOR"
        Me.YUKLENIYOR.Size = New System.Drawing.Size(86, 13)
        Me.YUKLENIYOR.TabIndex = 445
        Me.YUKLENIYOR.Text = "YÜKLENİYOR"
        Me.YUKLENIYOR.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.YUKLENIYOR.Visible = False
        '
        'CUMA_BT
        '
        Me.CUMA_BT.BackColor = System.Drawing.Color.DarkGreen
        Me.CUMA_BT.Location = New System.Drawing.Point(695, 199)
        Me.CUMA_BT.Name = "CUMA_BT"
        Me.CUMA_BT.Size = New System.Drawing.Size(105, 29)
        Me.CUMA_BT.TabIndex = 444
        Me.CUMA_BT.Text = "CUMA"
        Me.CUMA_BT.UseVisualStyleBackColor = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(695, 309)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(103, 22)
        Me.ProgressBar1.TabIndex = 443
        Me.ProgressBar1.Visible = False
        '
        'COM
        '
        Me.COM.AutoSize = True
        Me.COM.Location = New System.Drawing.Point(649, 12)
        Me.COM.Name = "COM"
        Me.COM.Size = New System.Drawing.Size(68, 13)
        Me.COM.TabIndex = 442
        Me.COM.Text = "COMPORT"
        '
        'GONDER_BUTON
        '
        Me.GONDER_BUTON.BackColor = System.Drawing.Color.DodgerBlue
        Me.GONDER_BUTON.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GONDER_BUTON.Location = New System.Drawing.Point(695, 341)
        Me.GONDER_BUTON.Name = "GONDER_BUTON"
        Me.GONDER_BUTON.Size = New System.Drawing.Size(105, 41)
        Me.GONDER_BUTON.TabIndex = 441
        Me.GONDER_BUTON.Text = "CİHAZA" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "GÖNDER"
        Me.GONDER_BUTON.UseVisualStyleBackColor = False
        '
        'OKU_BUTON
        '
        Me.OKU_BUTON.BackColor = System.Drawing.Color.DodgerBlue
        Me.OKU_BUTON.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.OKU_BUTON.Location = New System.Drawing.Point(581, 341)
        Me.OKU_BUTON.Name = "OKU_BUTON"
        Me.OKU_BUTON.Size = New System.Drawing.Size(105, 41)
        Me.OKU_BUTON.TabIndex = 440
        Me.OKU_BUTON.Text = "CIHAZDAN" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " OKU"
        Me.OKU_BUTON.UseVisualStyleBackColor = False
        '
        'PAZAR_BT
        '
        Me.PAZAR_BT.BackColor = System.Drawing.Color.DarkGreen
        Me.PAZAR_BT.Location = New System.Drawing.Point(695, 269)
        Me.PAZAR_BT.Name = "PAZAR_BT"
        Me.PAZAR_BT.Size = New System.Drawing.Size(105, 29)
        Me.PAZAR_BT.TabIndex = 439
        Me.PAZAR_BT.Text = "PAZAR"
        Me.PAZAR_BT.UseVisualStyleBackColor = False
        '
        'CUMARTESI_BT
        '
        Me.CUMARTESI_BT.BackColor = System.Drawing.Color.DarkGreen
        Me.CUMARTESI_BT.Location = New System.Drawing.Point(695, 234)
        Me.CUMARTESI_BT.Name = "CUMARTESI_BT"
        Me.CUMARTESI_BT.Size = New System.Drawing.Size(105, 29)
        Me.CUMARTESI_BT.TabIndex = 438
        Me.CUMARTESI_BT.Text = "CUMARTESİ"
        Me.CUMARTESI_BT.UseVisualStyleBackColor = False
        '
        'GUN_TEXT
        '
        Me.GUN_TEXT.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.GUN_TEXT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GUN_TEXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.GUN_TEXT.ForeColor = System.Drawing.Color.DarkBlue
        Me.GUN_TEXT.Location = New System.Drawing.Point(401, 350)
        Me.GUN_TEXT.Name = "GUN_TEXT"
        Me.GUN_TEXT.Size = New System.Drawing.Size(104, 22)
        Me.GUN_TEXT.TabIndex = 437
        Me.GUN_TEXT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TARIH_TEXT
        '
        Me.TARIH_TEXT.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.TARIH_TEXT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TARIH_TEXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.TARIH_TEXT.ForeColor = System.Drawing.Color.DarkBlue
        Me.TARIH_TEXT.Location = New System.Drawing.Point(257, 350)
        Me.TARIH_TEXT.Name = "TARIH_TEXT"
        Me.TARIH_TEXT.Size = New System.Drawing.Size(104, 22)
        Me.TARIH_TEXT.TabIndex = 436
        Me.TARIH_TEXT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SAAT_TEXT
        '
        Me.SAAT_TEXT.BackColor = System.Drawing.SystemColors.ActiveBorder
        Me.SAAT_TEXT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SAAT_TEXT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.SAAT_TEXT.ForeColor = System.Drawing.Color.DarkBlue
        Me.SAAT_TEXT.Location = New System.Drawing.Point(111, 350)
        Me.SAAT_TEXT.Name = "SAAT_TEXT"
        Me.SAAT_TEXT.Size = New System.Drawing.Size(104, 22)
        Me.SAAT_TEXT.TabIndex = 435
        Me.SAAT_TEXT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'COMPORT
        '
        Me.COMPORT.FormattingEnabled = True
        Me.COMPORT.Location = New System.Drawing.Point(723, 4)
        Me.COMPORT.Name = "COMPORT"
        Me.COMPORT.Size = New System.Drawing.Size(75, 21)
        Me.COMPORT.TabIndex = 434
        '
        'PAZARTESI_BT
        '
        Me.PAZARTESI_BT.BackColor = System.Drawing.Color.DarkGreen
        Me.PAZARTESI_BT.Location = New System.Drawing.Point(695, 59)
        Me.PAZARTESI_BT.Name = "PAZARTESI_BT"
        Me.PAZARTESI_BT.Size = New System.Drawing.Size(105, 29)
        Me.PAZARTESI_BT.TabIndex = 433
        Me.PAZARTESI_BT.Text = "PAZARTESI"
        Me.PAZARTESI_BT.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'SerialPort1
        '
        Me.SerialPort1.ReadTimeout = 3000
        Me.SerialPort1.WriteTimeout = 3000
        '
        'PERSEMBE_BT
        '
        Me.PERSEMBE_BT.BackColor = System.Drawing.Color.DarkGreen
        Me.PERSEMBE_BT.Location = New System.Drawing.Point(695, 164)
        Me.PERSEMBE_BT.Name = "PERSEMBE_BT"
        Me.PERSEMBE_BT.Size = New System.Drawing.Size(105, 29)
        Me.PERSEMBE_BT.TabIndex = 454
        Me.PERSEMBE_BT.Text = "PERŞEMBE"
        Me.PERSEMBE_BT.UseVisualStyleBackColor = False
        '
        'CARSAMBA_BT
        '
        Me.CARSAMBA_BT.BackColor = System.Drawing.Color.DarkGreen
        Me.CARSAMBA_BT.Location = New System.Drawing.Point(695, 129)
        Me.CARSAMBA_BT.Name = "CARSAMBA_BT"
        Me.CARSAMBA_BT.Size = New System.Drawing.Size(105, 29)
        Me.CARSAMBA_BT.TabIndex = 455
        Me.CARSAMBA_BT.Text = "ÇARŞAMBA"
        Me.CARSAMBA_BT.UseVisualStyleBackColor = False
        '
        'SALI_BT
        '
        Me.SALI_BT.BackColor = System.Drawing.Color.DarkGreen
        Me.SALI_BT.Location = New System.Drawing.Point(695, 94)
        Me.SALI_BT.Name = "SALI_BT"
        Me.SALI_BT.Size = New System.Drawing.Size(105, 29)
        Me.SALI_BT.TabIndex = 456
        Me.SALI_BT.Text = "SALI"
        Me.SALI_BT.UseVisualStyleBackColor = False
        '
        'PERSEMBE_AC_KAPA_ADET
        '
        Me.PERSEMBE_AC_KAPA_ADET.FormattingEnabled = True
        Me.PERSEMBE_AC_KAPA_ADET.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.PERSEMBE_AC_KAPA_ADET.Location = New System.Drawing.Point(642, 169)
        Me.PERSEMBE_AC_KAPA_ADET.Name = "PERSEMBE_AC_KAPA_ADET"
        Me.PERSEMBE_AC_KAPA_ADET.Size = New System.Drawing.Size(44, 21)
        Me.PERSEMBE_AC_KAPA_ADET.TabIndex = 457
        '
        'CARSAMBA_AC_KAPA_ADET
        '
        Me.CARSAMBA_AC_KAPA_ADET.FormattingEnabled = True
        Me.CARSAMBA_AC_KAPA_ADET.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.CARSAMBA_AC_KAPA_ADET.Location = New System.Drawing.Point(642, 134)
        Me.CARSAMBA_AC_KAPA_ADET.Name = "CARSAMBA_AC_KAPA_ADET"
        Me.CARSAMBA_AC_KAPA_ADET.Size = New System.Drawing.Size(44, 21)
        Me.CARSAMBA_AC_KAPA_ADET.TabIndex = 458
        '
        'SALI_AC_KAPA_ADET
        '
        Me.SALI_AC_KAPA_ADET.FormattingEnabled = True
        Me.SALI_AC_KAPA_ADET.Items.AddRange(New Object() {"00", "01", "02", "03", "04", "05", "06", "07", "08", "09", "10", "11", "12", "13", "14", "15", "16", "17", "18", "19", "20", "21", "22", "23", "24"})
        Me.SALI_AC_KAPA_ADET.Location = New System.Drawing.Point(642, 99)
        Me.SALI_AC_KAPA_ADET.Name = "SALI_AC_KAPA_ADET"
        Me.SALI_AC_KAPA_ADET.Size = New System.Drawing.Size(44, 21)
        Me.SALI_AC_KAPA_ADET.TabIndex = 459
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(720, 41)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 460
        Me.Label1.Text = "GÜNLER"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'SIFIRLA_BT
        '
        Me.SIFIRLA_BT.BackColor = System.Drawing.Color.DodgerBlue
        Me.SIFIRLA_BT.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.SIFIRLA_BT.Location = New System.Drawing.Point(8, 341)
        Me.SIFIRLA_BT.Name = "SIFIRLA_BT"
        Me.SIFIRLA_BT.Size = New System.Drawing.Size(95, 41)
        Me.SIFIRLA_BT.TabIndex = 461
        Me.SIFIRLA_BT.Text = "SIFIRLA"
        Me.SIFIRLA_BT.UseVisualStyleBackColor = False
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackColor = System.Drawing.SystemColors.ActiveCaption
        Me.ClientSize = New System.Drawing.Size(812, 389)
        Me.Controls.Add(Me.SIFIRLA_BT)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SALI_AC_KAPA_ADET)
        Me.Controls.Add(Me.CARSAMBA_AC_KAPA_ADET)
        Me.Controls.Add(Me.PERSEMBE_AC_KAPA_ADET)
        Me.Controls.Add(Me.SALI_BT)
        Me.Controls.Add(Me.CARSAMBA_BT)
        Me.Controls.Add(Me.PERSEMBE_BT)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PAZAR_AC_KAPA_ADET)
        Me.Controls.Add(Me.CUMARTESI_AC_KAPA_ADET)
        Me.Controls.Add(Me.CUMA_AC_KAPA_ADET)
        Me.Controls.Add(Me.PAZARTESI_AC_KAPA_ADET)
        Me.Controls.Add(Me.YUKLENIYOR)
        Me.Controls.Add(Me.CUMA_BT)
        Me.Controls.Add(Me.ProgressBar1)
        Me.Controls.Add(Me.COM)
        Me.Controls.Add(Me.GONDER_BUTON)
        Me.Controls.Add(Me.OKU_BUTON)
        Me.Controls.Add(Me.PAZAR_BT)
        Me.Controls.Add(Me.CUMARTESI_BT)
        Me.Controls.Add(Me.GUN_TEXT)
        Me.Controls.Add(Me.TARIH_TEXT)
        Me.Controls.Add(Me.SAAT_TEXT)
        Me.Controls.Add(Me.COMPORT)
        Me.Controls.Add(Me.PAZARTESI_BT)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "HAFTALIK AÇ-KAPA ZAMANLAYICI"
        Me.TransparencyKey = System.Drawing.Color.Blue
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents PAZAR_AC_KAPA_ADET As System.Windows.Forms.ComboBox
    Friend WithEvents SIFIRLA_BT As System.Windows.Forms.Button
End Class
