<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSmsDurumRapor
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSmsDurumRapor))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.ListSecili = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader7 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtKayitSayisi = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtGonderimAdet = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtBasarili = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtBasarisiz = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtZamanAsim = New System.Windows.Forms.TextBox()
        Me.txtBekleyen = New System.Windows.Forms.TextBox()
        Me.txtDiger = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtIade = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.KrBasTarih = New System.Windows.Forms.DateTimePicker()
        Me.KrBitTarih = New System.Windows.Forms.DateTimePicker()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GrupSMSKullanici = New System.Windows.Forms.GroupBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cmdKullaniciKontrol = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtSMSSifre = New System.Windows.Forms.TextBox()
        Me.txtSMSKullanici = New System.Windows.Forms.TextBox()
        Me.cmdSmsDetayExcel = New System.Windows.Forms.Button()
        Me.cmdSmsExcel = New System.Windows.Forms.Button()
        Me.GrupSMSKullanici.SuspendLayout()
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'Button1
        '
        Me.Button1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.Button1.BackColor = System.Drawing.Color.Crimson
        Me.Button1.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Button1.Enabled = false
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.Button1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(2, 436)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(295, 33)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "SMS DURUM RAPORU AL"
        Me.Button1.UseVisualStyleBackColor = false
        '
        'ListSecili
        '
        Me.ListSecili.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom)  _
            Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.ListSecili.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.ListSecili.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListSecili.FullRowSelect = true
        Me.ListSecili.GridLines = true
        Me.ListSecili.Location = New System.Drawing.Point(2, 4)
        Me.ListSecili.MultiSelect = false
        Me.ListSecili.Name = "ListSecili"
        Me.ListSecili.Size = New System.Drawing.Size(853, 381)
        Me.ListSecili.TabIndex = 2
        Me.ListSecili.UseCompatibleStateImageBehavior = false
        Me.ListSecili.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "PAKET KOD"
        Me.ColumnHeader1.Width = 0
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "GÖNDERİM TARİH"
        Me.ColumnHeader2.Width = 110
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "SMS DURUM"
        Me.ColumnHeader3.Width = 90
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "BAŞLIK"
        Me.ColumnHeader4.Width = 80
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "KREDİ"
        Me.ColumnHeader5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader5.Width = 0
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "GÖN.ADET"
        Me.ColumnHeader6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader6.Width = 80
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "BAŞARILI"
        Me.ColumnHeader7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader7.Width = 80
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "BAŞARISIZ"
        Me.ColumnHeader8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader8.Width = 80
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "ZAMAN AŞIM"
        Me.ColumnHeader9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader9.Width = 80
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "BEKLEYEN"
        Me.ColumnHeader10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader10.Width = 80
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "DİĞER"
        Me.ColumnHeader11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader11.Width = 70
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "İADE"
        Me.ColumnHeader12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.ColumnHeader12.Width = 70
        '
        'txtKayitSayisi
        '
        Me.txtKayitSayisi.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.txtKayitSayisi.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.txtKayitSayisi.Location = New System.Drawing.Point(776, 442)
        Me.txtKayitSayisi.Name = "txtKayitSayisi"
        Me.txtKayitSayisi.ReadOnly = true
        Me.txtKayitSayisi.Size = New System.Drawing.Size(72, 23)
        Me.txtKayitSayisi.TabIndex = 3
        Me.txtKayitSayisi.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = true
        Me.Label1.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label1.Location = New System.Drawing.Point(691, 446)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 18)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "KAYIT SAYISI"
        '
        'txtGonderimAdet
        '
        Me.txtGonderimAdet.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.txtGonderimAdet.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.txtGonderimAdet.Location = New System.Drawing.Point(439, 390)
        Me.txtGonderimAdet.Name = "txtGonderimAdet"
        Me.txtGonderimAdet.ReadOnly = true
        Me.txtGonderimAdet.Size = New System.Drawing.Size(77, 23)
        Me.txtGonderimAdet.TabIndex = 3
        Me.txtGonderimAdet.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.Label2.AutoSize = true
        Me.Label2.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label2.Location = New System.Drawing.Point(333, 392)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(105, 18)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "GÖNDERİM ADET"
        '
        'txtBasarili
        '
        Me.txtBasarili.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.txtBasarili.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.txtBasarili.Location = New System.Drawing.Point(439, 416)
        Me.txtBasarili.Name = "txtBasarili"
        Me.txtBasarili.ReadOnly = true
        Me.txtBasarili.Size = New System.Drawing.Size(77, 23)
        Me.txtBasarili.TabIndex = 3
        Me.txtBasarili.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.Label3.AutoSize = true
        Me.Label3.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label3.Location = New System.Drawing.Point(333, 420)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "BAŞARILI"
        '
        'txtBasarisiz
        '
        Me.txtBasarisiz.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.txtBasarisiz.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.txtBasarisiz.Location = New System.Drawing.Point(439, 442)
        Me.txtBasarisiz.Name = "txtBasarisiz"
        Me.txtBasarisiz.ReadOnly = true
        Me.txtBasarisiz.Size = New System.Drawing.Size(77, 23)
        Me.txtBasarisiz.TabIndex = 3
        Me.txtBasarisiz.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.Label4.AutoSize = true
        Me.Label4.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label4.Location = New System.Drawing.Point(333, 446)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 18)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "BAŞARISIZ"
        '
        'txtZamanAsim
        '
        Me.txtZamanAsim.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.txtZamanAsim.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.txtZamanAsim.Location = New System.Drawing.Point(607, 390)
        Me.txtZamanAsim.Name = "txtZamanAsim"
        Me.txtZamanAsim.ReadOnly = true
        Me.txtZamanAsim.Size = New System.Drawing.Size(76, 23)
        Me.txtZamanAsim.TabIndex = 3
        Me.txtZamanAsim.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtBekleyen
        '
        Me.txtBekleyen.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.txtBekleyen.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.txtBekleyen.Location = New System.Drawing.Point(607, 416)
        Me.txtBekleyen.Name = "txtBekleyen"
        Me.txtBekleyen.ReadOnly = true
        Me.txtBekleyen.Size = New System.Drawing.Size(76, 23)
        Me.txtBekleyen.TabIndex = 3
        Me.txtBekleyen.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDiger
        '
        Me.txtDiger.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.txtDiger.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.txtDiger.Location = New System.Drawing.Point(607, 442)
        Me.txtDiger.Name = "txtDiger"
        Me.txtDiger.ReadOnly = true
        Me.txtDiger.Size = New System.Drawing.Size(76, 23)
        Me.txtDiger.TabIndex = 3
        Me.txtDiger.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.Label5.AutoSize = true
        Me.Label5.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label5.Location = New System.Drawing.Point(522, 392)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 18)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "ZAMAN AŞIMI"
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.Label6.AutoSize = true
        Me.Label6.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label6.Location = New System.Drawing.Point(522, 420)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 18)
        Me.Label6.TabIndex = 4
        Me.Label6.Text = "BEKLEYEN"
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = true
        Me.Label7.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label7.Location = New System.Drawing.Point(522, 446)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(44, 18)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "DİĞER"
        '
        'txtIade
        '
        Me.txtIade.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.txtIade.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.txtIade.Location = New System.Drawing.Point(776, 390)
        Me.txtIade.Name = "txtIade"
        Me.txtIade.ReadOnly = true
        Me.txtIade.Size = New System.Drawing.Size(72, 23)
        Me.txtIade.TabIndex = 3
        Me.txtIade.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.Label8.AutoSize = true
        Me.Label8.Font = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.Label8.Location = New System.Drawing.Point(691, 392)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 18)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "İADE"
        '
        'KrBasTarih
        '
        Me.KrBasTarih.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.KrBasTarih.CalendarFont = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.KrBasTarih.CustomFormat = "dd-MM-yyyy HH:mm"
        Me.KrBasTarih.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.KrBasTarih.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.KrBasTarih.Location = New System.Drawing.Point(121, 391)
        Me.KrBasTarih.Name = "KrBasTarih"
        Me.KrBasTarih.Size = New System.Drawing.Size(176, 22)
        Me.KrBasTarih.TabIndex = 5
        '
        'KrBitTarih
        '
        Me.KrBitTarih.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.KrBitTarih.CalendarFont = New System.Drawing.Font("Trebuchet MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.KrBitTarih.CustomFormat = "dd-MM-yyyy HH:mm"
        Me.KrBitTarih.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162,Byte))
        Me.KrBitTarih.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.KrBitTarih.Location = New System.Drawing.Point(121, 414)
        Me.KrBitTarih.Name = "KrBitTarih"
        Me.KrBitTarih.Size = New System.Drawing.Size(176, 22)
        Me.KrBitTarih.TabIndex = 6
        '
        'Label9
        '
        Me.Label9.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.Label9.AutoSize = true
        Me.Label9.Location = New System.Drawing.Point(-1, 395)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(103, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "BAŞLANGIÇ TARİH"
        '
        'Label10
        '
        Me.Label10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left),System.Windows.Forms.AnchorStyles)
        Me.Label10.AutoSize = true
        Me.Label10.Location = New System.Drawing.Point(-1, 418)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(70, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "BİTİŞ TARİH"
        '
        'GrupSMSKullanici
        '
        Me.GrupSMSKullanici.Controls.Add(Me.PictureBox1)
        Me.GrupSMSKullanici.Controls.Add(Me.cmdKullaniciKontrol)
        Me.GrupSMSKullanici.Controls.Add(Me.Label11)
        Me.GrupSMSKullanici.Controls.Add(Me.Label12)
        Me.GrupSMSKullanici.Controls.Add(Me.txtSMSSifre)
        Me.GrupSMSKullanici.Controls.Add(Me.txtSMSKullanici)
        Me.GrupSMSKullanici.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        Me.GrupSMSKullanici.ForeColor = System.Drawing.Color.Navy
        Me.GrupSMSKullanici.Location = New System.Drawing.Point(298, 138)
        Me.GrupSMSKullanici.Name = "GrupSMSKullanici"
        Me.GrupSMSKullanici.Size = New System.Drawing.Size(236, 99)
        Me.GrupSMSKullanici.TabIndex = 7
        Me.GrupSMSKullanici.TabStop = false
        Me.GrupSMSKullanici.Text = "SMS KULLANICI BİLGİLERİ"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.preferences_desktop_user_password
        Me.PictureBox1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.PictureBox1.Location = New System.Drawing.Point(3, 18)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(73, 77)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = false
        '
        'cmdKullaniciKontrol
        '
        Me.cmdKullaniciKontrol.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdKullaniciKontrol.ForeColor = System.Drawing.Color.DarkRed
        Me.cmdKullaniciKontrol.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.cmdKullaniciKontrol.Location = New System.Drawing.Point(76, 72)
        Me.cmdKullaniciKontrol.Name = "cmdKullaniciKontrol"
        Me.cmdKullaniciKontrol.Size = New System.Drawing.Size(156, 23)
        Me.cmdKullaniciKontrol.TabIndex = 2
        Me.cmdKullaniciKontrol.Text = "KULLANICI KONTROL"
        Me.cmdKullaniciKontrol.UseVisualStyleBackColor = true
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Font = New System.Drawing.Font("Trebuchet MS", 9!)
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(78, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(36, 18)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "ŞİFRE"
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.Font = New System.Drawing.Font("Trebuchet MS", 9!)
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0,Byte),Integer), CType(CType(0,Byte),Integer), CType(CType(64,Byte),Integer))
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(78, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(63, 18)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "KULLANICI"
        '
        'txtSMSSifre
        '
        Me.txtSMSSifre.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtSMSSifre.Location = New System.Drawing.Point(143, 46)
        Me.txtSMSSifre.Multiline = false
        Me.txtSMSSifre.Name = "txtSMSSifre"
        Me.txtSMSSifre.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSMSSifre.Size = New System.Drawing.Size(89, 22)
        Me.txtSMSSifre.TabIndex = 1
        '
        'txtSMSKullanici
        '
        Me.txtSMSKullanici.Font = New System.Drawing.Font("Trebuchet MS", 8.25!, System.Drawing.FontStyle.Bold)
        Me.txtSMSKullanici.Location = New System.Drawing.Point(143, 19)
        Me.txtSMSKullanici.Multiline = true
        Me.txtSMSKullanici.Name = "txtSMSKullanici"
        Me.txtSMSKullanici.Size = New System.Drawing.Size(89, 22)
        Me.txtSMSKullanici.TabIndex = 0
        '
        'cmdSmsDetayExcel
        '
        Me.cmdSmsDetayExcel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSmsDetayExcel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdSmsDetayExcel.Image = My.Resources.Resources.document_excel_icon
        Me.cmdSmsDetayExcel.Location = New System.Drawing.Point(857, 72)
        Me.cmdSmsDetayExcel.Name = "cmdSmsDetayExcel"
        Me.cmdSmsDetayExcel.Size = New System.Drawing.Size(39, 40)
        Me.cmdSmsDetayExcel.TabIndex = 8
        Me.cmdSmsDetayExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSmsDetayExcel.UseVisualStyleBackColor = true
        '
        'cmdSmsExcel
        '
        Me.cmdSmsExcel.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.cmdSmsExcel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSmsExcel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmdSmsExcel.Image = My.Resources.Resources.Excel_icon
        Me.cmdSmsExcel.Location = New System.Drawing.Point(857, 29)
        Me.cmdSmsExcel.Name = "cmdSmsExcel"
        Me.cmdSmsExcel.Size = New System.Drawing.Size(39, 40)
        Me.cmdSmsExcel.TabIndex = 8
        Me.cmdSmsExcel.Tag = "Sms Durum Bilgilerini Excel'e Çıkmak İçin Tıklayın"
        Me.cmdSmsExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSmsExcel.UseVisualStyleBackColor = true
        '
        'FrmSmsDurumRapor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(902, 472)
        Me.Controls.Add(Me.cmdSmsDetayExcel)
        Me.Controls.Add(Me.cmdSmsExcel)
        Me.Controls.Add(Me.GrupSMSKullanici)
        Me.Controls.Add(Me.KrBitTarih)
        Me.Controls.Add(Me.KrBasTarih)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtDiger)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtBekleyen)
        Me.Controls.Add(Me.txtIade)
        Me.Controls.Add(Me.txtBasarisiz)
        Me.Controls.Add(Me.txtZamanAsim)
        Me.Controls.Add(Me.txtBasarili)
        Me.Controls.Add(Me.txtGonderimAdet)
        Me.Controls.Add(Me.txtKayitSayisi)
        Me.Controls.Add(Me.ListSecili)
        Me.Controls.Add(Me.Button1)
        Me.Icon = CType(resources.GetObject("$this.Icon"),System.Drawing.Icon)
        Me.Name = "FrmSmsDurumRapor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "SMS DURUM KONTROL LİSTESİ :"
        Me.GrupSMSKullanici.ResumeLayout(false)
        Me.GrupSMSKullanici.PerformLayout
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ListSecili As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtKayitSayisi As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtGonderimAdet As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtBasarili As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtBasarisiz As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtZamanAsim As System.Windows.Forms.TextBox
    Friend WithEvents txtBekleyen As System.Windows.Forms.TextBox
    Friend WithEvents txtDiger As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtIade As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents KrBasTarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents KrBitTarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents GrupSMSKullanici As System.Windows.Forms.GroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdKullaniciKontrol As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtSMSSifre As System.Windows.Forms.TextBox
    Friend WithEvents txtSMSKullanici As System.Windows.Forms.TextBox
    Friend WithEvents cmdSmsExcel As System.Windows.Forms.Button
    Friend WithEvents cmdSmsDetayExcel As System.Windows.Forms.Button
End Class
