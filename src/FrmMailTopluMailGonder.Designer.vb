<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmMailTopluMailGonder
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtMailCell = New System.Windows.Forms.ComboBox()
        Me.cmdVeriAnalizi = New System.Windows.Forms.Button()
        Me.ListSecili = New System.Windows.Forms.ListView()
        Me.IslemId = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.txtKayitSayisi = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtKonu = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtIcerik = New System.Windows.Forms.TextBox()
        Me.cmdSablon = New System.Windows.Forms.Button()
        Me.CmdMailGonder = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtMailCell)
        Me.GroupBox1.Controls.Add(Me.cmdVeriAnalizi)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Crimson
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(330, 56)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "ALAN BİLGİLERİ"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(8, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(70, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "MAİL ALANI"
        '
        'txtMailCell
        '
        Me.txtMailCell.Location = New System.Drawing.Point(90, 21)
        Me.txtMailCell.Name = "txtMailCell"
        Me.txtMailCell.Size = New System.Drawing.Size(60, 21)
        Me.txtMailCell.TabIndex = 1
        '
        'cmdVeriAnalizi
        '
        Me.cmdVeriAnalizi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdVeriAnalizi.ForeColor = System.Drawing.Color.DarkRed
        Me.cmdVeriAnalizi.Location = New System.Drawing.Point(170, 18)
        Me.cmdVeriAnalizi.Name = "cmdVeriAnalizi"
        Me.cmdVeriAnalizi.Size = New System.Drawing.Size(150, 27)
        Me.cmdVeriAnalizi.TabIndex = 2
        Me.cmdVeriAnalizi.Text = "Veri Analizi"
        Me.cmdVeriAnalizi.UseVisualStyleBackColor = True
        '
        'ListSecili
        '
        Me.ListSecili.CheckBoxes = True
        Me.ListSecili.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.IslemId, Me.ColumnHeader1})
        Me.ListSecili.FullRowSelect = True
        Me.ListSecili.GridLines = True
        Me.ListSecili.Location = New System.Drawing.Point(12, 76)
        Me.ListSecili.Name = "ListSecili"
        Me.ListSecili.Size = New System.Drawing.Size(330, 330)
        Me.ListSecili.TabIndex = 1
        Me.ListSecili.UseCompatibleStateImageBehavior = False
        Me.ListSecili.View = System.Windows.Forms.View.Details
        '
        'IslemId
        '
        Me.IslemId.Text = "NO"
        Me.IslemId.Width = 50
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "MAİL ADRESİ"
        Me.ColumnHeader1.Width = 250
        '
        'txtKayitSayisi
        '
        Me.txtKayitSayisi.Location = New System.Drawing.Point(12, 412)
        Me.txtKayitSayisi.Name = "txtKayitSayisi"
        Me.txtKayitSayisi.ReadOnly = True
        Me.txtKayitSayisi.Size = New System.Drawing.Size(330, 20)
        Me.txtKayitSayisi.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtKonu)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtIcerik)
        Me.GroupBox2.Controls.Add(Me.cmdSablon)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Crimson
        Me.GroupBox2.Location = New System.Drawing.Point(354, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(420, 360)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "MAİL"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label2.Location = New System.Drawing.Point(8, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(40, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "KONU"
        '
        'txtKonu
        '
        Me.txtKonu.Location = New System.Drawing.Point(90, 22)
        Me.txtKonu.MaxLength = 200
        Me.txtKonu.Name = "txtKonu"
        Me.txtKonu.Size = New System.Drawing.Size(320, 20)
        Me.txtKonu.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(8, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "İÇERİK (HTML)"
        '
        'txtIcerik
        '
        Me.txtIcerik.Location = New System.Drawing.Point(11, 70)
        Me.txtIcerik.Multiline = True
        Me.txtIcerik.Name = "txtIcerik"
        Me.txtIcerik.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtIcerik.Size = New System.Drawing.Size(399, 245)
        Me.txtIcerik.TabIndex = 3
        '
        'cmdSablon
        '
        Me.cmdSablon.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSablon.ForeColor = System.Drawing.Color.DarkRed
        Me.cmdSablon.Location = New System.Drawing.Point(11, 321)
        Me.cmdSablon.Name = "cmdSablon"
        Me.cmdSablon.Size = New System.Drawing.Size(399, 29)
        Me.cmdSablon.TabIndex = 4
        Me.cmdSablon.Text = "eMail Tasarımlarından Seç"
        Me.cmdSablon.UseVisualStyleBackColor = True
        '
        'CmdMailGonder
        '
        Me.CmdMailGonder.BackColor = System.Drawing.Color.Crimson
        Me.CmdMailGonder.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CmdMailGonder.ForeColor = System.Drawing.Color.White
        Me.CmdMailGonder.Location = New System.Drawing.Point(354, 378)
        Me.CmdMailGonder.Name = "CmdMailGonder"
        Me.CmdMailGonder.Size = New System.Drawing.Size(420, 54)
        Me.CmdMailGonder.TabIndex = 4
        Me.CmdMailGonder.Text = "Gönder"
        Me.CmdMailGonder.UseVisualStyleBackColor = False
        '
        'FrmMailTopluMailGonder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(786, 444)
        Me.Controls.Add(Me.CmdMailGonder)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.txtKayitSayisi)
        Me.Controls.Add(Me.ListSecili)
        Me.Controls.Add(Me.GroupBox1)
        Me.MaximizeBox = False
        Me.Name = "FrmMailTopluMailGonder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "TOPLU MAIL GÖNDERİMİ"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMailCell As System.Windows.Forms.ComboBox
    Friend WithEvents cmdVeriAnalizi As System.Windows.Forms.Button
    Friend WithEvents ListSecili As System.Windows.Forms.ListView
    Friend WithEvents IslemId As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents txtKayitSayisi As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtKonu As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtIcerik As System.Windows.Forms.TextBox
    Friend WithEvents cmdSablon As System.Windows.Forms.Button
    Friend WithEvents CmdMailGonder As System.Windows.Forms.Button
End Class
