<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSMSGonder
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmSMSGonder))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.cmdKullaniciKontrol = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSMSSifre = New System.Windows.Forms.TextBox
        Me.txtSMSKullanici = New System.Windows.Forms.TextBox
        Me.grupOrjinator = New System.Windows.Forms.GroupBox
        Me.txtCbOrjinator = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.cmdKontorAl = New System.Windows.Forms.Button
        Me.txtHesapAdet = New System.Windows.Forms.TextBox
        Me.txtGrupGonderimZaman = New System.Windows.Forms.GroupBox
        Me.txtMesajTarih = New System.Windows.Forms.DateTimePicker
        Me.txtSonra = New System.Windows.Forms.RadioButton
        Me.txtHemen = New System.Windows.Forms.RadioButton
        Me.txtMesaj = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.txtCbAlanEkle = New System.Windows.Forms.ComboBox
        Me.txtKontorSayisi = New System.Windows.Forms.TextBox
        Me.txtKarakterSayisi = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.txtOzel5Cell = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtOzel4Cell = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtOzel3Cell = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtCepCell2 = New System.Windows.Forms.ComboBox
        Me.txtSatirCell = New System.Windows.Forms.MaskedTextBox
        Me.cmdVeriAnalizi = New System.Windows.Forms.Button
        Me.txtOzel2Cell = New System.Windows.Forms.ComboBox
        Me.txtOzel1Cell = New System.Windows.Forms.ComboBox
        Me.txtSoyadCell = New System.Windows.Forms.ComboBox
        Me.txtAdCell = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtCepCell = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ListSecili = New System.Windows.Forms.ListView
        Me.IslemId = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader
        Me.CmdSmsGonder = New System.Windows.Forms.Button
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtKayitSayisi = New System.Windows.Forms.TextBox
        Me.HazirMesajListesi = New System.Windows.Forms.GroupBox
        Me.cmdKapat = New System.Windows.Forms.Button
        Me.ListHazirMesaj = New System.Windows.Forms.ListView
        Me.MESAJ = New System.Windows.Forms.ColumnHeader
        Me.TAMMESAJ = New System.Windows.Forms.ColumnHeader
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip
        Me.cmdHazirMesaj = New System.Windows.Forms.ToolStripButton
        Me.toolStripSeparator = New System.Windows.Forms.ToolStripSeparator
        Me.HelpToolStripButton = New System.Windows.Forms.ToolStripButton
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.txtSonMesajTarih = New System.Windows.Forms.DateTimePicker
        Me.Label11 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grupOrjinator.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.txtGrupGonderimZaman.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.HazirMesajListesi.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.cmdKullaniciKontrol)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtSMSSifre)
        Me.GroupBox1.Controls.Add(Me.txtSMSKullanici)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.ForeColor = System.Drawing.Color.Crimson
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = My.Resources.Resources.preferences_desktop_user_password
        resources.ApplyResources(Me.PictureBox1, "PictureBox1")
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.TabStop = False
        '
        'cmdKullaniciKontrol
        '
        Me.cmdKullaniciKontrol.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdKullaniciKontrol.ForeColor = System.Drawing.Color.DarkRed
        resources.ApplyResources(Me.cmdKullaniciKontrol, "cmdKullaniciKontrol")
        Me.cmdKullaniciKontrol.Name = "cmdKullaniciKontrol"
        Me.cmdKullaniciKontrol.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Name = "Label2"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Name = "Label1"
        '
        'txtSMSSifre
        '
        resources.ApplyResources(Me.txtSMSSifre, "txtSMSSifre")
        Me.txtSMSSifre.Name = "txtSMSSifre"
        '
        'txtSMSKullanici
        '
        resources.ApplyResources(Me.txtSMSKullanici, "txtSMSKullanici")
        Me.txtSMSKullanici.Name = "txtSMSKullanici"
        '
        'grupOrjinator
        '
        Me.grupOrjinator.Controls.Add(Me.txtCbOrjinator)
        resources.ApplyResources(Me.grupOrjinator, "grupOrjinator")
        Me.grupOrjinator.ForeColor = System.Drawing.Color.Crimson
        Me.grupOrjinator.Name = "grupOrjinator"
        Me.grupOrjinator.TabStop = False
        '
        'txtCbOrjinator
        '
        Me.txtCbOrjinator.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtCbOrjinator.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        resources.ApplyResources(Me.txtCbOrjinator, "txtCbOrjinator")
        Me.txtCbOrjinator.ForeColor = System.Drawing.Color.Red
        Me.txtCbOrjinator.FormattingEnabled = True
        Me.txtCbOrjinator.Name = "txtCbOrjinator"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.PictureBox2)
        Me.GroupBox3.Controls.Add(Me.cmdKontorAl)
        Me.GroupBox3.Controls.Add(Me.txtHesapAdet)
        resources.ApplyResources(Me.GroupBox3, "GroupBox3")
        Me.GroupBox3.ForeColor = System.Drawing.Color.Crimson
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.TabStop = False
        '
        'PictureBox2
        '
        resources.ApplyResources(Me.PictureBox2, "PictureBox2")
        Me.PictureBox2.Image = My.Resources.Resources.KONTOR
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.TabStop = False
        '
        'cmdKontorAl
        '
        Me.cmdKontorAl.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdKontorAl.ForeColor = System.Drawing.Color.DarkRed
        resources.ApplyResources(Me.cmdKontorAl, "cmdKontorAl")
        Me.cmdKontorAl.Name = "cmdKontorAl"
        Me.cmdKontorAl.UseVisualStyleBackColor = True
        '
        'txtHesapAdet
        '
        Me.txtHesapAdet.BackColor = System.Drawing.Color.White
        resources.ApplyResources(Me.txtHesapAdet, "txtHesapAdet")
        Me.txtHesapAdet.ForeColor = System.Drawing.Color.DarkRed
        Me.txtHesapAdet.Name = "txtHesapAdet"
        Me.txtHesapAdet.ReadOnly = True
        '
        'txtGrupGonderimZaman
        '
        Me.txtGrupGonderimZaman.Controls.Add(Me.txtMesajTarih)
        Me.txtGrupGonderimZaman.Controls.Add(Me.txtSonra)
        Me.txtGrupGonderimZaman.Controls.Add(Me.txtHemen)
        resources.ApplyResources(Me.txtGrupGonderimZaman, "txtGrupGonderimZaman")
        Me.txtGrupGonderimZaman.ForeColor = System.Drawing.Color.Crimson
        Me.txtGrupGonderimZaman.Name = "txtGrupGonderimZaman"
        Me.txtGrupGonderimZaman.TabStop = False
        '
        'txtMesajTarih
        '
        resources.ApplyResources(Me.txtMesajTarih, "txtMesajTarih")
        Me.txtMesajTarih.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtMesajTarih.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtMesajTarih.MaxDate = New Date(2030, 12, 31, 0, 0, 0, 0)
        Me.txtMesajTarih.MinDate = New Date(2012, 12, 1, 0, 0, 0, 0)
        Me.txtMesajTarih.Name = "txtMesajTarih"
        Me.txtMesajTarih.Value = New Date(2012, 12, 25, 23, 59, 59, 0)
        '
        'txtSonra
        '
        resources.ApplyResources(Me.txtSonra, "txtSonra")
        Me.txtSonra.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtSonra.Name = "txtSonra"
        Me.txtSonra.TabStop = True
        Me.txtSonra.UseVisualStyleBackColor = True
        '
        'txtHemen
        '
        resources.ApplyResources(Me.txtHemen, "txtHemen")
        Me.txtHemen.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.txtHemen.Name = "txtHemen"
        Me.txtHemen.TabStop = True
        Me.txtHemen.UseVisualStyleBackColor = True
        '
        'txtMesaj
        '
        Me.txtMesaj.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txtMesaj, "txtMesaj")
        Me.txtMesaj.Name = "txtMesaj"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.PictureBox3)
        Me.GroupBox5.Controls.Add(Me.txtCbAlanEkle)
        Me.GroupBox5.Controls.Add(Me.txtKontorSayisi)
        Me.GroupBox5.Controls.Add(Me.txtKarakterSayisi)
        Me.GroupBox5.Controls.Add(Me.txtMesaj)
        resources.ApplyResources(Me.GroupBox5, "GroupBox5")
        Me.GroupBox5.ForeColor = System.Drawing.Color.Crimson
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.TabStop = False
        '
        'PictureBox3
        '
        resources.ApplyResources(Me.PictureBox3, "PictureBox3")
        Me.PictureBox3.Image = My.Resources.Resources.sms
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.TabStop = False
        '
        'txtCbAlanEkle
        '
        Me.txtCbAlanEkle.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtCbAlanEkle.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtCbAlanEkle.FormattingEnabled = True
        Me.txtCbAlanEkle.Items.AddRange(New Object() {resources.GetString("txtCbAlanEkle.Items"), resources.GetString("txtCbAlanEkle.Items1"), resources.GetString("txtCbAlanEkle.Items2"), resources.GetString("txtCbAlanEkle.Items3"), resources.GetString("txtCbAlanEkle.Items4"), resources.GetString("txtCbAlanEkle.Items5"), resources.GetString("txtCbAlanEkle.Items6")})
        resources.ApplyResources(Me.txtCbAlanEkle, "txtCbAlanEkle")
        Me.txtCbAlanEkle.Name = "txtCbAlanEkle"
        '
        'txtKontorSayisi
        '
        Me.txtKontorSayisi.BackColor = System.Drawing.Color.White
        Me.txtKontorSayisi.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.txtKontorSayisi, "txtKontorSayisi")
        Me.txtKontorSayisi.Name = "txtKontorSayisi"
        Me.txtKontorSayisi.ReadOnly = True
        '
        'txtKarakterSayisi
        '
        Me.txtKarakterSayisi.BackColor = System.Drawing.Color.White
        Me.txtKarakterSayisi.BorderStyle = System.Windows.Forms.BorderStyle.None
        resources.ApplyResources(Me.txtKarakterSayisi, "txtKarakterSayisi")
        Me.txtKarakterSayisi.Name = "txtKarakterSayisi"
        Me.txtKarakterSayisi.ReadOnly = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.txtOzel5Cell)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.txtOzel4Cell)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtOzel3Cell)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtCepCell2)
        Me.GroupBox2.Controls.Add(Me.txtSatirCell)
        Me.GroupBox2.Controls.Add(Me.cmdVeriAnalizi)
        Me.GroupBox2.Controls.Add(Me.txtOzel2Cell)
        Me.GroupBox2.Controls.Add(Me.txtOzel1Cell)
        Me.GroupBox2.Controls.Add(Me.txtSoyadCell)
        Me.GroupBox2.Controls.Add(Me.txtAdCell)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtCepCell)
        Me.GroupBox2.Controls.Add(Me.Label3)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.ForeColor = System.Drawing.Color.Crimson
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        '
        'txtOzel5Cell
        '
        Me.txtOzel5Cell.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtOzel5Cell.DropDownHeight = 160
        Me.txtOzel5Cell.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOzel5Cell.DropDownWidth = 222
        Me.txtOzel5Cell.FormattingEnabled = True
        resources.ApplyResources(Me.txtOzel5Cell, "txtOzel5Cell")
        Me.txtOzel5Cell.Items.AddRange(New Object() {resources.GetString("txtOzel5Cell.Items"), resources.GetString("txtOzel5Cell.Items1"), resources.GetString("txtOzel5Cell.Items2"), resources.GetString("txtOzel5Cell.Items3"), resources.GetString("txtOzel5Cell.Items4"), resources.GetString("txtOzel5Cell.Items5"), resources.GetString("txtOzel5Cell.Items6"), resources.GetString("txtOzel5Cell.Items7"), resources.GetString("txtOzel5Cell.Items8"), resources.GetString("txtOzel5Cell.Items9"), resources.GetString("txtOzel5Cell.Items10"), resources.GetString("txtOzel5Cell.Items11"), resources.GetString("txtOzel5Cell.Items12"), resources.GetString("txtOzel5Cell.Items13"), resources.GetString("txtOzel5Cell.Items14"), resources.GetString("txtOzel5Cell.Items15"), resources.GetString("txtOzel5Cell.Items16"), resources.GetString("txtOzel5Cell.Items17"), resources.GetString("txtOzel5Cell.Items18"), resources.GetString("txtOzel5Cell.Items19"), resources.GetString("txtOzel5Cell.Items20"), resources.GetString("txtOzel5Cell.Items21"), resources.GetString("txtOzel5Cell.Items22"), resources.GetString("txtOzel5Cell.Items23"), resources.GetString("txtOzel5Cell.Items24"), resources.GetString("txtOzel5Cell.Items25"), resources.GetString("txtOzel5Cell.Items26"), resources.GetString("txtOzel5Cell.Items27"), resources.GetString("txtOzel5Cell.Items28"), resources.GetString("txtOzel5Cell.Items29"), resources.GetString("txtOzel5Cell.Items30"), resources.GetString("txtOzel5Cell.Items31"), resources.GetString("txtOzel5Cell.Items32"), resources.GetString("txtOzel5Cell.Items33"), resources.GetString("txtOzel5Cell.Items34"), resources.GetString("txtOzel5Cell.Items35"), resources.GetString("txtOzel5Cell.Items36"), resources.GetString("txtOzel5Cell.Items37"), resources.GetString("txtOzel5Cell.Items38"), resources.GetString("txtOzel5Cell.Items39"), resources.GetString("txtOzel5Cell.Items40"), resources.GetString("txtOzel5Cell.Items41"), resources.GetString("txtOzel5Cell.Items42"), resources.GetString("txtOzel5Cell.Items43"), resources.GetString("txtOzel5Cell.Items44"), resources.GetString("txtOzel5Cell.Items45"), resources.GetString("txtOzel5Cell.Items46"), resources.GetString("txtOzel5Cell.Items47"), resources.GetString("txtOzel5Cell.Items48"), resources.GetString("txtOzel5Cell.Items49"), resources.GetString("txtOzel5Cell.Items50"), resources.GetString("txtOzel5Cell.Items51")})
        Me.txtOzel5Cell.Name = "txtOzel5Cell"
        '
        'Label10
        '
        resources.ApplyResources(Me.Label10, "Label10")
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label10.Name = "Label10"
        '
        'txtOzel4Cell
        '
        Me.txtOzel4Cell.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtOzel4Cell.DropDownHeight = 160
        Me.txtOzel4Cell.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOzel4Cell.DropDownWidth = 222
        Me.txtOzel4Cell.FormattingEnabled = True
        resources.ApplyResources(Me.txtOzel4Cell, "txtOzel4Cell")
        Me.txtOzel4Cell.Items.AddRange(New Object() {resources.GetString("txtOzel4Cell.Items"), resources.GetString("txtOzel4Cell.Items1"), resources.GetString("txtOzel4Cell.Items2"), resources.GetString("txtOzel4Cell.Items3"), resources.GetString("txtOzel4Cell.Items4"), resources.GetString("txtOzel4Cell.Items5"), resources.GetString("txtOzel4Cell.Items6"), resources.GetString("txtOzel4Cell.Items7"), resources.GetString("txtOzel4Cell.Items8"), resources.GetString("txtOzel4Cell.Items9"), resources.GetString("txtOzel4Cell.Items10"), resources.GetString("txtOzel4Cell.Items11"), resources.GetString("txtOzel4Cell.Items12"), resources.GetString("txtOzel4Cell.Items13"), resources.GetString("txtOzel4Cell.Items14"), resources.GetString("txtOzel4Cell.Items15"), resources.GetString("txtOzel4Cell.Items16"), resources.GetString("txtOzel4Cell.Items17"), resources.GetString("txtOzel4Cell.Items18"), resources.GetString("txtOzel4Cell.Items19"), resources.GetString("txtOzel4Cell.Items20"), resources.GetString("txtOzel4Cell.Items21"), resources.GetString("txtOzel4Cell.Items22"), resources.GetString("txtOzel4Cell.Items23"), resources.GetString("txtOzel4Cell.Items24"), resources.GetString("txtOzel4Cell.Items25"), resources.GetString("txtOzel4Cell.Items26"), resources.GetString("txtOzel4Cell.Items27"), resources.GetString("txtOzel4Cell.Items28"), resources.GetString("txtOzel4Cell.Items29"), resources.GetString("txtOzel4Cell.Items30"), resources.GetString("txtOzel4Cell.Items31"), resources.GetString("txtOzel4Cell.Items32"), resources.GetString("txtOzel4Cell.Items33"), resources.GetString("txtOzel4Cell.Items34"), resources.GetString("txtOzel4Cell.Items35"), resources.GetString("txtOzel4Cell.Items36"), resources.GetString("txtOzel4Cell.Items37"), resources.GetString("txtOzel4Cell.Items38"), resources.GetString("txtOzel4Cell.Items39"), resources.GetString("txtOzel4Cell.Items40"), resources.GetString("txtOzel4Cell.Items41"), resources.GetString("txtOzel4Cell.Items42"), resources.GetString("txtOzel4Cell.Items43"), resources.GetString("txtOzel4Cell.Items44"), resources.GetString("txtOzel4Cell.Items45"), resources.GetString("txtOzel4Cell.Items46"), resources.GetString("txtOzel4Cell.Items47"), resources.GetString("txtOzel4Cell.Items48"), resources.GetString("txtOzel4Cell.Items49"), resources.GetString("txtOzel4Cell.Items50"), resources.GetString("txtOzel4Cell.Items51")})
        Me.txtOzel4Cell.Name = "txtOzel4Cell"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label8.Name = "Label8"
        '
        'txtOzel3Cell
        '
        Me.txtOzel3Cell.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtOzel3Cell.DropDownHeight = 160
        Me.txtOzel3Cell.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOzel3Cell.DropDownWidth = 222
        Me.txtOzel3Cell.FormattingEnabled = True
        resources.ApplyResources(Me.txtOzel3Cell, "txtOzel3Cell")
        Me.txtOzel3Cell.Items.AddRange(New Object() {resources.GetString("txtOzel3Cell.Items"), resources.GetString("txtOzel3Cell.Items1"), resources.GetString("txtOzel3Cell.Items2"), resources.GetString("txtOzel3Cell.Items3"), resources.GetString("txtOzel3Cell.Items4"), resources.GetString("txtOzel3Cell.Items5"), resources.GetString("txtOzel3Cell.Items6"), resources.GetString("txtOzel3Cell.Items7"), resources.GetString("txtOzel3Cell.Items8"), resources.GetString("txtOzel3Cell.Items9"), resources.GetString("txtOzel3Cell.Items10"), resources.GetString("txtOzel3Cell.Items11"), resources.GetString("txtOzel3Cell.Items12"), resources.GetString("txtOzel3Cell.Items13"), resources.GetString("txtOzel3Cell.Items14"), resources.GetString("txtOzel3Cell.Items15"), resources.GetString("txtOzel3Cell.Items16"), resources.GetString("txtOzel3Cell.Items17"), resources.GetString("txtOzel3Cell.Items18"), resources.GetString("txtOzel3Cell.Items19"), resources.GetString("txtOzel3Cell.Items20"), resources.GetString("txtOzel3Cell.Items21"), resources.GetString("txtOzel3Cell.Items22"), resources.GetString("txtOzel3Cell.Items23"), resources.GetString("txtOzel3Cell.Items24"), resources.GetString("txtOzel3Cell.Items25"), resources.GetString("txtOzel3Cell.Items26"), resources.GetString("txtOzel3Cell.Items27"), resources.GetString("txtOzel3Cell.Items28"), resources.GetString("txtOzel3Cell.Items29"), resources.GetString("txtOzel3Cell.Items30"), resources.GetString("txtOzel3Cell.Items31"), resources.GetString("txtOzel3Cell.Items32"), resources.GetString("txtOzel3Cell.Items33"), resources.GetString("txtOzel3Cell.Items34"), resources.GetString("txtOzel3Cell.Items35"), resources.GetString("txtOzel3Cell.Items36"), resources.GetString("txtOzel3Cell.Items37"), resources.GetString("txtOzel3Cell.Items38"), resources.GetString("txtOzel3Cell.Items39"), resources.GetString("txtOzel3Cell.Items40"), resources.GetString("txtOzel3Cell.Items41"), resources.GetString("txtOzel3Cell.Items42"), resources.GetString("txtOzel3Cell.Items43"), resources.GetString("txtOzel3Cell.Items44"), resources.GetString("txtOzel3Cell.Items45"), resources.GetString("txtOzel3Cell.Items46"), resources.GetString("txtOzel3Cell.Items47"), resources.GetString("txtOzel3Cell.Items48"), resources.GetString("txtOzel3Cell.Items49"), resources.GetString("txtOzel3Cell.Items50"), resources.GetString("txtOzel3Cell.Items51")})
        Me.txtOzel3Cell.Name = "txtOzel3Cell"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label5.Name = "Label5"
        '
        'txtCepCell2
        '
        Me.txtCepCell2.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtCepCell2.DropDownHeight = 160
        Me.txtCepCell2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtCepCell2.DropDownWidth = 20
        Me.txtCepCell2.FormattingEnabled = True
        resources.ApplyResources(Me.txtCepCell2, "txtCepCell2")
        Me.txtCepCell2.Items.AddRange(New Object() {resources.GetString("txtCepCell2.Items"), resources.GetString("txtCepCell2.Items1"), resources.GetString("txtCepCell2.Items2"), resources.GetString("txtCepCell2.Items3"), resources.GetString("txtCepCell2.Items4"), resources.GetString("txtCepCell2.Items5"), resources.GetString("txtCepCell2.Items6"), resources.GetString("txtCepCell2.Items7"), resources.GetString("txtCepCell2.Items8"), resources.GetString("txtCepCell2.Items9"), resources.GetString("txtCepCell2.Items10"), resources.GetString("txtCepCell2.Items11"), resources.GetString("txtCepCell2.Items12"), resources.GetString("txtCepCell2.Items13"), resources.GetString("txtCepCell2.Items14"), resources.GetString("txtCepCell2.Items15"), resources.GetString("txtCepCell2.Items16"), resources.GetString("txtCepCell2.Items17"), resources.GetString("txtCepCell2.Items18"), resources.GetString("txtCepCell2.Items19"), resources.GetString("txtCepCell2.Items20"), resources.GetString("txtCepCell2.Items21"), resources.GetString("txtCepCell2.Items22"), resources.GetString("txtCepCell2.Items23"), resources.GetString("txtCepCell2.Items24"), resources.GetString("txtCepCell2.Items25"), resources.GetString("txtCepCell2.Items26"), resources.GetString("txtCepCell2.Items27"), resources.GetString("txtCepCell2.Items28"), resources.GetString("txtCepCell2.Items29"), resources.GetString("txtCepCell2.Items30"), resources.GetString("txtCepCell2.Items31"), resources.GetString("txtCepCell2.Items32"), resources.GetString("txtCepCell2.Items33"), resources.GetString("txtCepCell2.Items34"), resources.GetString("txtCepCell2.Items35"), resources.GetString("txtCepCell2.Items36"), resources.GetString("txtCepCell2.Items37"), resources.GetString("txtCepCell2.Items38"), resources.GetString("txtCepCell2.Items39"), resources.GetString("txtCepCell2.Items40"), resources.GetString("txtCepCell2.Items41"), resources.GetString("txtCepCell2.Items42"), resources.GetString("txtCepCell2.Items43"), resources.GetString("txtCepCell2.Items44"), resources.GetString("txtCepCell2.Items45"), resources.GetString("txtCepCell2.Items46"), resources.GetString("txtCepCell2.Items47"), resources.GetString("txtCepCell2.Items48"), resources.GetString("txtCepCell2.Items49"), resources.GetString("txtCepCell2.Items50"), resources.GetString("txtCepCell2.Items51")})
        Me.txtCepCell2.Name = "txtCepCell2"
        '
        'txtSatirCell
        '
        resources.ApplyResources(Me.txtSatirCell, "txtSatirCell")
        Me.txtSatirCell.Name = "txtSatirCell"
        Me.txtSatirCell.ValidatingType = GetType(Integer)
        '
        'cmdVeriAnalizi
        '
        Me.cmdVeriAnalizi.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.cmdVeriAnalizi, "cmdVeriAnalizi")
        Me.cmdVeriAnalizi.ForeColor = System.Drawing.Color.DarkRed
        Me.cmdVeriAnalizi.Name = "cmdVeriAnalizi"
        Me.cmdVeriAnalizi.UseVisualStyleBackColor = True
        '
        'txtOzel2Cell
        '
        Me.txtOzel2Cell.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtOzel2Cell.DropDownHeight = 160
        Me.txtOzel2Cell.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOzel2Cell.DropDownWidth = 222
        Me.txtOzel2Cell.FormattingEnabled = True
        resources.ApplyResources(Me.txtOzel2Cell, "txtOzel2Cell")
        Me.txtOzel2Cell.Items.AddRange(New Object() {resources.GetString("txtOzel2Cell.Items"), resources.GetString("txtOzel2Cell.Items1"), resources.GetString("txtOzel2Cell.Items2"), resources.GetString("txtOzel2Cell.Items3"), resources.GetString("txtOzel2Cell.Items4"), resources.GetString("txtOzel2Cell.Items5"), resources.GetString("txtOzel2Cell.Items6"), resources.GetString("txtOzel2Cell.Items7"), resources.GetString("txtOzel2Cell.Items8"), resources.GetString("txtOzel2Cell.Items9"), resources.GetString("txtOzel2Cell.Items10"), resources.GetString("txtOzel2Cell.Items11"), resources.GetString("txtOzel2Cell.Items12"), resources.GetString("txtOzel2Cell.Items13"), resources.GetString("txtOzel2Cell.Items14"), resources.GetString("txtOzel2Cell.Items15"), resources.GetString("txtOzel2Cell.Items16"), resources.GetString("txtOzel2Cell.Items17"), resources.GetString("txtOzel2Cell.Items18"), resources.GetString("txtOzel2Cell.Items19"), resources.GetString("txtOzel2Cell.Items20"), resources.GetString("txtOzel2Cell.Items21"), resources.GetString("txtOzel2Cell.Items22"), resources.GetString("txtOzel2Cell.Items23"), resources.GetString("txtOzel2Cell.Items24"), resources.GetString("txtOzel2Cell.Items25"), resources.GetString("txtOzel2Cell.Items26"), resources.GetString("txtOzel2Cell.Items27"), resources.GetString("txtOzel2Cell.Items28"), resources.GetString("txtOzel2Cell.Items29"), resources.GetString("txtOzel2Cell.Items30"), resources.GetString("txtOzel2Cell.Items31"), resources.GetString("txtOzel2Cell.Items32"), resources.GetString("txtOzel2Cell.Items33"), resources.GetString("txtOzel2Cell.Items34"), resources.GetString("txtOzel2Cell.Items35"), resources.GetString("txtOzel2Cell.Items36"), resources.GetString("txtOzel2Cell.Items37"), resources.GetString("txtOzel2Cell.Items38"), resources.GetString("txtOzel2Cell.Items39"), resources.GetString("txtOzel2Cell.Items40"), resources.GetString("txtOzel2Cell.Items41"), resources.GetString("txtOzel2Cell.Items42"), resources.GetString("txtOzel2Cell.Items43"), resources.GetString("txtOzel2Cell.Items44"), resources.GetString("txtOzel2Cell.Items45"), resources.GetString("txtOzel2Cell.Items46"), resources.GetString("txtOzel2Cell.Items47"), resources.GetString("txtOzel2Cell.Items48"), resources.GetString("txtOzel2Cell.Items49"), resources.GetString("txtOzel2Cell.Items50"), resources.GetString("txtOzel2Cell.Items51")})
        Me.txtOzel2Cell.Name = "txtOzel2Cell"
        '
        'txtOzel1Cell
        '
        Me.txtOzel1Cell.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtOzel1Cell.DropDownHeight = 160
        Me.txtOzel1Cell.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtOzel1Cell.DropDownWidth = 222
        Me.txtOzel1Cell.FormattingEnabled = True
        resources.ApplyResources(Me.txtOzel1Cell, "txtOzel1Cell")
        Me.txtOzel1Cell.Items.AddRange(New Object() {resources.GetString("txtOzel1Cell.Items"), resources.GetString("txtOzel1Cell.Items1"), resources.GetString("txtOzel1Cell.Items2"), resources.GetString("txtOzel1Cell.Items3"), resources.GetString("txtOzel1Cell.Items4"), resources.GetString("txtOzel1Cell.Items5"), resources.GetString("txtOzel1Cell.Items6"), resources.GetString("txtOzel1Cell.Items7"), resources.GetString("txtOzel1Cell.Items8"), resources.GetString("txtOzel1Cell.Items9"), resources.GetString("txtOzel1Cell.Items10"), resources.GetString("txtOzel1Cell.Items11"), resources.GetString("txtOzel1Cell.Items12"), resources.GetString("txtOzel1Cell.Items13"), resources.GetString("txtOzel1Cell.Items14"), resources.GetString("txtOzel1Cell.Items15"), resources.GetString("txtOzel1Cell.Items16"), resources.GetString("txtOzel1Cell.Items17"), resources.GetString("txtOzel1Cell.Items18"), resources.GetString("txtOzel1Cell.Items19"), resources.GetString("txtOzel1Cell.Items20"), resources.GetString("txtOzel1Cell.Items21"), resources.GetString("txtOzel1Cell.Items22"), resources.GetString("txtOzel1Cell.Items23"), resources.GetString("txtOzel1Cell.Items24"), resources.GetString("txtOzel1Cell.Items25"), resources.GetString("txtOzel1Cell.Items26"), resources.GetString("txtOzel1Cell.Items27"), resources.GetString("txtOzel1Cell.Items28"), resources.GetString("txtOzel1Cell.Items29"), resources.GetString("txtOzel1Cell.Items30"), resources.GetString("txtOzel1Cell.Items31"), resources.GetString("txtOzel1Cell.Items32"), resources.GetString("txtOzel1Cell.Items33"), resources.GetString("txtOzel1Cell.Items34"), resources.GetString("txtOzel1Cell.Items35"), resources.GetString("txtOzel1Cell.Items36"), resources.GetString("txtOzel1Cell.Items37"), resources.GetString("txtOzel1Cell.Items38"), resources.GetString("txtOzel1Cell.Items39"), resources.GetString("txtOzel1Cell.Items40"), resources.GetString("txtOzel1Cell.Items41"), resources.GetString("txtOzel1Cell.Items42"), resources.GetString("txtOzel1Cell.Items43"), resources.GetString("txtOzel1Cell.Items44"), resources.GetString("txtOzel1Cell.Items45"), resources.GetString("txtOzel1Cell.Items46"), resources.GetString("txtOzel1Cell.Items47"), resources.GetString("txtOzel1Cell.Items48"), resources.GetString("txtOzel1Cell.Items49"), resources.GetString("txtOzel1Cell.Items50"), resources.GetString("txtOzel1Cell.Items51")})
        Me.txtOzel1Cell.Name = "txtOzel1Cell"
        '
        'txtSoyadCell
        '
        Me.txtSoyadCell.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtSoyadCell.DropDownHeight = 160
        Me.txtSoyadCell.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtSoyadCell.DropDownWidth = 222
        Me.txtSoyadCell.FormattingEnabled = True
        resources.ApplyResources(Me.txtSoyadCell, "txtSoyadCell")
        Me.txtSoyadCell.Items.AddRange(New Object() {resources.GetString("txtSoyadCell.Items"), resources.GetString("txtSoyadCell.Items1"), resources.GetString("txtSoyadCell.Items2"), resources.GetString("txtSoyadCell.Items3"), resources.GetString("txtSoyadCell.Items4"), resources.GetString("txtSoyadCell.Items5"), resources.GetString("txtSoyadCell.Items6"), resources.GetString("txtSoyadCell.Items7"), resources.GetString("txtSoyadCell.Items8"), resources.GetString("txtSoyadCell.Items9"), resources.GetString("txtSoyadCell.Items10"), resources.GetString("txtSoyadCell.Items11"), resources.GetString("txtSoyadCell.Items12"), resources.GetString("txtSoyadCell.Items13"), resources.GetString("txtSoyadCell.Items14"), resources.GetString("txtSoyadCell.Items15"), resources.GetString("txtSoyadCell.Items16"), resources.GetString("txtSoyadCell.Items17"), resources.GetString("txtSoyadCell.Items18"), resources.GetString("txtSoyadCell.Items19"), resources.GetString("txtSoyadCell.Items20"), resources.GetString("txtSoyadCell.Items21"), resources.GetString("txtSoyadCell.Items22"), resources.GetString("txtSoyadCell.Items23"), resources.GetString("txtSoyadCell.Items24"), resources.GetString("txtSoyadCell.Items25"), resources.GetString("txtSoyadCell.Items26"), resources.GetString("txtSoyadCell.Items27"), resources.GetString("txtSoyadCell.Items28"), resources.GetString("txtSoyadCell.Items29"), resources.GetString("txtSoyadCell.Items30"), resources.GetString("txtSoyadCell.Items31"), resources.GetString("txtSoyadCell.Items32"), resources.GetString("txtSoyadCell.Items33"), resources.GetString("txtSoyadCell.Items34"), resources.GetString("txtSoyadCell.Items35"), resources.GetString("txtSoyadCell.Items36"), resources.GetString("txtSoyadCell.Items37"), resources.GetString("txtSoyadCell.Items38"), resources.GetString("txtSoyadCell.Items39"), resources.GetString("txtSoyadCell.Items40"), resources.GetString("txtSoyadCell.Items41"), resources.GetString("txtSoyadCell.Items42"), resources.GetString("txtSoyadCell.Items43"), resources.GetString("txtSoyadCell.Items44"), resources.GetString("txtSoyadCell.Items45"), resources.GetString("txtSoyadCell.Items46"), resources.GetString("txtSoyadCell.Items47"), resources.GetString("txtSoyadCell.Items48"), resources.GetString("txtSoyadCell.Items49"), resources.GetString("txtSoyadCell.Items50"), resources.GetString("txtSoyadCell.Items51")})
        Me.txtSoyadCell.Name = "txtSoyadCell"
        '
        'txtAdCell
        '
        Me.txtAdCell.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtAdCell.DropDownHeight = 160
        Me.txtAdCell.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtAdCell.DropDownWidth = 120
        Me.txtAdCell.FormattingEnabled = True
        resources.ApplyResources(Me.txtAdCell, "txtAdCell")
        Me.txtAdCell.Items.AddRange(New Object() {resources.GetString("txtAdCell.Items"), resources.GetString("txtAdCell.Items1"), resources.GetString("txtAdCell.Items2"), resources.GetString("txtAdCell.Items3"), resources.GetString("txtAdCell.Items4"), resources.GetString("txtAdCell.Items5"), resources.GetString("txtAdCell.Items6"), resources.GetString("txtAdCell.Items7"), resources.GetString("txtAdCell.Items8"), resources.GetString("txtAdCell.Items9"), resources.GetString("txtAdCell.Items10"), resources.GetString("txtAdCell.Items11"), resources.GetString("txtAdCell.Items12"), resources.GetString("txtAdCell.Items13"), resources.GetString("txtAdCell.Items14"), resources.GetString("txtAdCell.Items15"), resources.GetString("txtAdCell.Items16"), resources.GetString("txtAdCell.Items17"), resources.GetString("txtAdCell.Items18"), resources.GetString("txtAdCell.Items19"), resources.GetString("txtAdCell.Items20"), resources.GetString("txtAdCell.Items21"), resources.GetString("txtAdCell.Items22"), resources.GetString("txtAdCell.Items23"), resources.GetString("txtAdCell.Items24"), resources.GetString("txtAdCell.Items25"), resources.GetString("txtAdCell.Items26"), resources.GetString("txtAdCell.Items27"), resources.GetString("txtAdCell.Items28"), resources.GetString("txtAdCell.Items29"), resources.GetString("txtAdCell.Items30"), resources.GetString("txtAdCell.Items31"), resources.GetString("txtAdCell.Items32"), resources.GetString("txtAdCell.Items33"), resources.GetString("txtAdCell.Items34"), resources.GetString("txtAdCell.Items35"), resources.GetString("txtAdCell.Items36"), resources.GetString("txtAdCell.Items37"), resources.GetString("txtAdCell.Items38"), resources.GetString("txtAdCell.Items39"), resources.GetString("txtAdCell.Items40"), resources.GetString("txtAdCell.Items41"), resources.GetString("txtAdCell.Items42"), resources.GetString("txtAdCell.Items43"), resources.GetString("txtAdCell.Items44"), resources.GetString("txtAdCell.Items45"), resources.GetString("txtAdCell.Items46"), resources.GetString("txtAdCell.Items47"), resources.GetString("txtAdCell.Items48"), resources.GetString("txtAdCell.Items49"), resources.GetString("txtAdCell.Items50"), resources.GetString("txtAdCell.Items51")})
        Me.txtAdCell.Name = "txtAdCell"
        '
        'Label9
        '
        resources.ApplyResources(Me.Label9, "Label9")
        Me.Label9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label9.Name = "Label9"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label7.Name = "Label7"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label6.Name = "Label6"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label4.Name = "Label4"
        '
        'txtCepCell
        '
        Me.txtCepCell.BackColor = System.Drawing.Color.White
        Me.txtCepCell.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtCepCell.DropDownHeight = 160
        Me.txtCepCell.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.txtCepCell.DropDownWidth = 20
        Me.txtCepCell.FormattingEnabled = True
        resources.ApplyResources(Me.txtCepCell, "txtCepCell")
        Me.txtCepCell.Items.AddRange(New Object() {resources.GetString("txtCepCell.Items"), resources.GetString("txtCepCell.Items1"), resources.GetString("txtCepCell.Items2"), resources.GetString("txtCepCell.Items3"), resources.GetString("txtCepCell.Items4"), resources.GetString("txtCepCell.Items5"), resources.GetString("txtCepCell.Items6"), resources.GetString("txtCepCell.Items7"), resources.GetString("txtCepCell.Items8"), resources.GetString("txtCepCell.Items9"), resources.GetString("txtCepCell.Items10"), resources.GetString("txtCepCell.Items11"), resources.GetString("txtCepCell.Items12"), resources.GetString("txtCepCell.Items13"), resources.GetString("txtCepCell.Items14"), resources.GetString("txtCepCell.Items15"), resources.GetString("txtCepCell.Items16"), resources.GetString("txtCepCell.Items17"), resources.GetString("txtCepCell.Items18"), resources.GetString("txtCepCell.Items19"), resources.GetString("txtCepCell.Items20"), resources.GetString("txtCepCell.Items21"), resources.GetString("txtCepCell.Items22"), resources.GetString("txtCepCell.Items23"), resources.GetString("txtCepCell.Items24"), resources.GetString("txtCepCell.Items25"), resources.GetString("txtCepCell.Items26"), resources.GetString("txtCepCell.Items27"), resources.GetString("txtCepCell.Items28"), resources.GetString("txtCepCell.Items29"), resources.GetString("txtCepCell.Items30"), resources.GetString("txtCepCell.Items31"), resources.GetString("txtCepCell.Items32"), resources.GetString("txtCepCell.Items33"), resources.GetString("txtCepCell.Items34"), resources.GetString("txtCepCell.Items35"), resources.GetString("txtCepCell.Items36"), resources.GetString("txtCepCell.Items37"), resources.GetString("txtCepCell.Items38"), resources.GetString("txtCepCell.Items39"), resources.GetString("txtCepCell.Items40"), resources.GetString("txtCepCell.Items41"), resources.GetString("txtCepCell.Items42"), resources.GetString("txtCepCell.Items43"), resources.GetString("txtCepCell.Items44"), resources.GetString("txtCepCell.Items45"), resources.GetString("txtCepCell.Items46"), resources.GetString("txtCepCell.Items47"), resources.GetString("txtCepCell.Items48"), resources.GetString("txtCepCell.Items49"), resources.GetString("txtCepCell.Items50"), resources.GetString("txtCepCell.Items51")})
        Me.txtCepCell.Name = "txtCepCell"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Name = "Label3"
        '
        'ListSecili
        '
        Me.ListSecili.BackColor = System.Drawing.Color.LightYellow
        Me.ListSecili.CheckBoxes = True
        Me.ListSecili.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.IslemId, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader3, Me.ColumnHeader6, Me.ColumnHeader7})
        resources.ApplyResources(Me.ListSecili, "ListSecili")
        Me.ListSecili.ForeColor = System.Drawing.Color.DarkRed
        Me.ListSecili.FullRowSelect = True
        Me.ListSecili.Name = "ListSecili"
        Me.ListSecili.UseCompatibleStateImageBehavior = False
        '
        'IslemId
        '
        resources.ApplyResources(Me.IslemId, "IslemId")
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'ColumnHeader2
        '
        resources.ApplyResources(Me.ColumnHeader2, "ColumnHeader2")
        '
        'ColumnHeader4
        '
        resources.ApplyResources(Me.ColumnHeader4, "ColumnHeader4")
        '
        'ColumnHeader5
        '
        resources.ApplyResources(Me.ColumnHeader5, "ColumnHeader5")
        '
        'ColumnHeader3
        '
        resources.ApplyResources(Me.ColumnHeader3, "ColumnHeader3")
        '
        'ColumnHeader6
        '
        resources.ApplyResources(Me.ColumnHeader6, "ColumnHeader6")
        '
        'ColumnHeader7
        '
        resources.ApplyResources(Me.ColumnHeader7, "ColumnHeader7")
        '
        'CmdSmsGonder
        '
        Me.CmdSmsGonder.BackColor = System.Drawing.Color.OrangeRed
        Me.CmdSmsGonder.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.CmdSmsGonder, "CmdSmsGonder")
        Me.CmdSmsGonder.ForeColor = System.Drawing.Color.White
        Me.CmdSmsGonder.Name = "CmdSmsGonder"
        Me.CmdSmsGonder.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtKayitSayisi)
        Me.GroupBox4.Controls.Add(Me.ListSecili)
        resources.ApplyResources(Me.GroupBox4, "GroupBox4")
        Me.GroupBox4.ForeColor = System.Drawing.Color.Navy
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.TabStop = False
        '
        'txtKayitSayisi
        '
        Me.txtKayitSayisi.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        resources.ApplyResources(Me.txtKayitSayisi, "txtKayitSayisi")
        Me.txtKayitSayisi.Name = "txtKayitSayisi"
        Me.txtKayitSayisi.ReadOnly = True
        '
        'HazirMesajListesi
        '
        Me.HazirMesajListesi.BackColor = System.Drawing.Color.DimGray
        Me.HazirMesajListesi.Controls.Add(Me.cmdKapat)
        Me.HazirMesajListesi.Controls.Add(Me.ListHazirMesaj)
        resources.ApplyResources(Me.HazirMesajListesi, "HazirMesajListesi")
        Me.HazirMesajListesi.ForeColor = System.Drawing.Color.Snow
        Me.HazirMesajListesi.Name = "HazirMesajListesi"
        Me.HazirMesajListesi.TabStop = False
        '
        'cmdKapat
        '
        Me.cmdKapat.BackColor = System.Drawing.Color.DimGray
        Me.cmdKapat.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.cmdKapat, "cmdKapat")
        Me.cmdKapat.Name = "cmdKapat"
        Me.cmdKapat.UseVisualStyleBackColor = False
        '
        'ListHazirMesaj
        '
        Me.ListHazirMesaj.BackColor = System.Drawing.Color.Linen
        Me.ListHazirMesaj.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.MESAJ, Me.TAMMESAJ})
        Me.ListHazirMesaj.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.ListHazirMesaj, "ListHazirMesaj")
        Me.ListHazirMesaj.ForeColor = System.Drawing.Color.Black
        Me.ListHazirMesaj.FullRowSelect = True
        Me.ListHazirMesaj.GridLines = True
        Me.ListHazirMesaj.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.ListHazirMesaj.Name = "ListHazirMesaj"
        Me.ListHazirMesaj.UseCompatibleStateImageBehavior = False
        '
        'MESAJ
        '
        resources.ApplyResources(Me.MESAJ, "MESAJ")
        '
        'TAMMESAJ
        '
        resources.ApplyResources(Me.TAMMESAJ, "TAMMESAJ")
        '
        'ToolStrip1
        '
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmdHazirMesaj, Me.toolStripSeparator, Me.HelpToolStripButton})
        Me.ToolStrip1.Name = "ToolStrip1"
        '
        'cmdHazirMesaj
        '
        Me.cmdHazirMesaj.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.cmdHazirMesaj.Image = My.Resources.Resources.sticky_note_pad_and_pencil
        resources.ApplyResources(Me.cmdHazirMesaj, "cmdHazirMesaj")
        Me.cmdHazirMesaj.Name = "cmdHazirMesaj"
        '
        'toolStripSeparator
        '
        Me.toolStripSeparator.Name = "toolStripSeparator"
        resources.ApplyResources(Me.toolStripSeparator, "toolStripSeparator")
        '
        'HelpToolStripButton
        '
        Me.HelpToolStripButton.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        resources.ApplyResources(Me.HelpToolStripButton, "HelpToolStripButton")
        Me.HelpToolStripButton.Name = "HelpToolStripButton"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtSonMesajTarih)
        resources.ApplyResources(Me.GroupBox6, "GroupBox6")
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.TabStop = False
        '
        'txtSonMesajTarih
        '
        resources.ApplyResources(Me.txtSonMesajTarih, "txtSonMesajTarih")
        Me.txtSonMesajTarih.Cursor = System.Windows.Forms.Cursors.Hand
        Me.txtSonMesajTarih.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.txtSonMesajTarih.MaxDate = New Date(2030, 12, 31, 0, 0, 0, 0)
        Me.txtSonMesajTarih.MinDate = New Date(2012, 12, 1, 0, 0, 0, 0)
        Me.txtSonMesajTarih.Name = "txtSonMesajTarih"
        Me.txtSonMesajTarih.Value = New Date(2012, 12, 25, 23, 59, 59, 0)
        '
        'Label11
        '
        resources.ApplyResources(Me.Label11, "Label11")
        Me.Label11.Name = "Label11"
        '
        'FrmSMSGonder
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.HazirMesajListesi)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.CmdSmsGonder)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.txtGrupGonderimZaman)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.grupOrjinator)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.Name = "FrmSMSGonder"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grupOrjinator.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.txtGrupGonderimZaman.ResumeLayout(False)
        Me.txtGrupGonderimZaman.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.HazirMesajListesi.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdKullaniciKontrol As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSMSSifre As System.Windows.Forms.TextBox
    Friend WithEvents txtSMSKullanici As System.Windows.Forms.TextBox
    Friend WithEvents grupOrjinator As System.Windows.Forms.GroupBox
    Friend WithEvents txtCbOrjinator As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdKontorAl As System.Windows.Forms.Button
    Friend WithEvents txtHesapAdet As System.Windows.Forms.TextBox
    Friend WithEvents txtGrupGonderimZaman As System.Windows.Forms.GroupBox
    Friend WithEvents txtMesajTarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtSonra As System.Windows.Forms.RadioButton
    Friend WithEvents txtHemen As System.Windows.Forms.RadioButton
    Friend WithEvents txtMesaj As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents txtCbAlanEkle As System.Windows.Forms.ComboBox
    Friend WithEvents txtKontorSayisi As System.Windows.Forms.TextBox
    Friend WithEvents txtKarakterSayisi As System.Windows.Forms.TextBox
    Friend WithEvents CmdSmsGonder As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtCepCell As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdVeriAnalizi As System.Windows.Forms.Button
    Friend WithEvents ListSecili As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtOzel2Cell As System.Windows.Forms.ComboBox
    Friend WithEvents txtOzel1Cell As System.Windows.Forms.ComboBox
    Friend WithEvents txtSoyadCell As System.Windows.Forms.ComboBox
    Friend WithEvents txtAdCell As System.Windows.Forms.ComboBox
    Friend WithEvents txtSatirCell As System.Windows.Forms.MaskedTextBox
    Friend WithEvents IslemId As System.Windows.Forms.ColumnHeader
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents HazirMesajListesi As System.Windows.Forms.GroupBox
    Friend WithEvents ListHazirMesaj As System.Windows.Forms.ListView
    Friend WithEvents MESAJ As System.Windows.Forms.ColumnHeader
    Friend WithEvents TAMMESAJ As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtKayitSayisi As System.Windows.Forms.TextBox
    Friend WithEvents txtCepCell2 As System.Windows.Forms.ComboBox
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents cmdHazirMesaj As System.Windows.Forms.ToolStripButton
    Friend WithEvents toolStripSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents HelpToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmdKapat As System.Windows.Forms.Button
    Friend WithEvents txtOzel5Cell As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtOzel4Cell As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtOzel3Cell As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtSonMesajTarih As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
End Class
