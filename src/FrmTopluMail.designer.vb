<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmTopluMail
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmTopluMail))
        Me.txtGonderenAd = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMailAdres = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtSMTPSunucu = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtKullaniciAd = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtKullaniciSifresi = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSSL = New System.Windows.Forms.CheckBox()
        Me.txtSPA = New System.Windows.Forms.CheckBox()
        Me.txtSMTPPort = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdMailTest = New System.Windows.Forms.Button()
        Me.cmdAyarlarKaydet = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label7 = New System.Windows.Forms.Label()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtGonderenAd
        '
        Me.txtGonderenAd.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtGonderenAd.Location = New System.Drawing.Point(129, 85)
        Me.txtGonderenAd.MaxLength = 160
        Me.txtGonderenAd.Name = "txtGonderenAd"
        Me.txtGonderenAd.Size = New System.Drawing.Size(303, 21)
        Me.txtGonderenAd.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(8, 87)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 18)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "GÖNDEREN"
        '
        'txtMailAdres
        '
        Me.txtMailAdres.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtMailAdres.Location = New System.Drawing.Point(129, 111)
        Me.txtMailAdres.MaxLength = 100
        Me.txtMailAdres.Name = "txtMailAdres"
        Me.txtMailAdres.Size = New System.Drawing.Size(303, 21)
        Me.txtMailAdres.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(8, 113)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(76, 18)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "MAİL ADRES"
        '
        'txtSMTPSunucu
        '
        Me.txtSMTPSunucu.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtSMTPSunucu.Location = New System.Drawing.Point(129, 137)
        Me.txtSMTPSunucu.MaxLength = 100
        Me.txtSMTPSunucu.Name = "txtSMTPSunucu"
        Me.txtSMTPSunucu.Size = New System.Drawing.Size(303, 21)
        Me.txtSMTPSunucu.TabIndex = 2
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(8, 139)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 18)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "SMTP SUNUCU"
        '
        'txtKullaniciAd
        '
        Me.txtKullaniciAd.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtKullaniciAd.Location = New System.Drawing.Point(129, 163)
        Me.txtKullaniciAd.MaxLength = 80
        Me.txtKullaniciAd.Name = "txtKullaniciAd"
        Me.txtKullaniciAd.Size = New System.Drawing.Size(193, 21)
        Me.txtKullaniciAd.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(8, 165)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(89, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "KULLANICI ADI"
        '
        'txtKullaniciSifresi
        '
        Me.txtKullaniciSifresi.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtKullaniciSifresi.Location = New System.Drawing.Point(129, 189)
        Me.txtKullaniciSifresi.MaxLength = 16
        Me.txtKullaniciSifresi.Name = "txtKullaniciSifresi"
        Me.txtKullaniciSifresi.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtKullaniciSifresi.Size = New System.Drawing.Size(193, 21)
        Me.txtKullaniciSifresi.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Location = New System.Drawing.Point(8, 191)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(109, 18)
        Me.Label5.TabIndex = 3
        Me.Label5.Text = "KULLANICI ŞİFRESİ"
        '
        'txtSSL
        '
        Me.txtSSL.AutoSize = True
        Me.txtSSL.Location = New System.Drawing.Point(129, 224)
        Me.txtSSL.Name = "txtSSL"
        Me.txtSSL.Size = New System.Drawing.Size(172, 17)
        Me.txtSSL.TabIndex = 5
        Me.txtSSL.Text = "SSL (gmail tanımlarında gerekli)"
        Me.txtSSL.UseVisualStyleBackColor = True
        '
        'txtSPA
        '
        Me.txtSPA.AutoSize = True
        Me.txtSPA.Checked = True
        Me.txtSPA.CheckState = System.Windows.Forms.CheckState.Checked
        Me.txtSPA.Location = New System.Drawing.Point(129, 253)
        Me.txtSPA.Name = "txtSPA"
        Me.txtSPA.Size = New System.Drawing.Size(193, 17)
        Me.txtSPA.TabIndex = 6
        Me.txtSPA.Text = "SPA (sunucu güvenlik doğrulaması)"
        Me.txtSPA.UseVisualStyleBackColor = True
        '
        'txtSMTPPort
        '
        Me.txtSMTPPort.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.txtSMTPPort.Location = New System.Drawing.Point(129, 279)
        Me.txtSMTPPort.MaxLength = 4
        Me.txtSMTPPort.Name = "txtSMTPPort"
        Me.txtSMTPPort.Size = New System.Drawing.Size(41, 20)
        Me.txtSMTPPort.TabIndex = 7
        Me.txtSMTPPort.Text = "587"
        Me.txtSMTPPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Location = New System.Drawing.Point(8, 281)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(91, 18)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "SMTP PORT NO"
        '
        'cmdMailTest
        '
        Me.cmdMailTest.BackColor = System.Drawing.Color.Crimson
        Me.cmdMailTest.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdMailTest.Font = New System.Drawing.Font("Lucida Sans", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdMailTest.ForeColor = System.Drawing.Color.White
        Me.cmdMailTest.Location = New System.Drawing.Point(438, 217)
        Me.cmdMailTest.Name = "cmdMailTest"
        Me.cmdMailTest.Size = New System.Drawing.Size(192, 46)
        Me.cmdMailTest.TabIndex = 8
        Me.cmdMailTest.Text = "Mail Tanımlarını" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Test Et !"
        Me.cmdMailTest.UseVisualStyleBackColor = False
        '
        'cmdAyarlarKaydet
        '
        Me.cmdAyarlarKaydet.BackColor = System.Drawing.Color.Teal
        Me.cmdAyarlarKaydet.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdAyarlarKaydet.Font = New System.Drawing.Font("Lucida Sans", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAyarlarKaydet.ForeColor = System.Drawing.Color.White
        Me.cmdAyarlarKaydet.Location = New System.Drawing.Point(438, 266)
        Me.cmdAyarlarKaydet.Name = "cmdAyarlarKaydet"
        Me.cmdAyarlarKaydet.Size = New System.Drawing.Size(192, 46)
        Me.cmdAyarlarKaydet.TabIndex = 9
        Me.cmdAyarlarKaydet.Text = "Mail Ayarlarını " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Kaydetmek İçin Tıklayın!"
        Me.cmdAyarlarKaydet.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.yellow_mail_send_icon
        Me.PictureBox1.Location = New System.Drawing.Point(438, 69)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(192, 142)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 7
        Me.PictureBox1.TabStop = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Gold
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Location = New System.Drawing.Point(3, 3)
        Me.Label7.Name = "Label7"
        Me.Label7.Padding = New System.Windows.Forms.Padding(0, 12, 0, 0)
        Me.Label7.Size = New System.Drawing.Size(630, 57)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "MAIL SUNUCU TANIMI"
        '
        'FrmTopluMail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(637, 315)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdAyarlarKaydet)
        Me.Controls.Add(Me.cmdMailTest)
        Me.Controls.Add(Me.txtSPA)
        Me.Controls.Add(Me.txtSSL)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSMTPPort)
        Me.Controls.Add(Me.txtKullaniciSifresi)
        Me.Controls.Add(Me.txtKullaniciAd)
        Me.Controls.Add(Me.txtSMTPSunucu)
        Me.Controls.Add(Me.txtMailAdres)
        Me.Controls.Add(Me.txtGonderenAd)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmTopluMail"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SMTP MAIL SUNUCU AYARLARI"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtGonderenAd As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMailAdres As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtSMTPSunucu As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtKullaniciAd As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtKullaniciSifresi As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSSL As System.Windows.Forms.CheckBox
    Friend WithEvents txtSPA As System.Windows.Forms.CheckBox
    Friend WithEvents txtSMTPPort As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cmdMailTest As System.Windows.Forms.Button
    Friend WithEvents cmdAyarlarKaydet As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
End Class
