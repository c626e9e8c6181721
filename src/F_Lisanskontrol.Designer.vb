<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_LisansKontrol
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LisansKodu = New System.Windows.Forms.TextBox()
        Me.cmdLisansla = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DarkSlateGray
        Me.Label1.Location = New System.Drawing.Point(36, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(480, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "LÜTFEN CEP TELEFONUNUZA veya MAİL ADRESİNİZE GELEN"
        '
        'LisansKodu
        '
        Me.LisansKodu.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.LisansKodu.Location = New System.Drawing.Point(70, 62)
        Me.LisansKodu.Name = "LisansKodu"
        Me.LisansKodu.Size = New System.Drawing.Size(397, 31)
        Me.LisansKodu.TabIndex = 1
        '
        'cmdLisansla
        '
        Me.cmdLisansla.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmdLisansla.ForeColor = System.Drawing.Color.MidnightBlue
        Me.cmdLisansla.Location = New System.Drawing.Point(40, 104)
        Me.cmdLisansla.Name = "cmdLisansla"
        Me.cmdLisansla.Size = New System.Drawing.Size(450, 40)
        Me.cmdLisansla.TabIndex = 2
        Me.cmdLisansla.Text = "Lisanslama İşlemini Gerçekleştirmek İçin Tıklayınız"
        Me.cmdLisansla.UseVisualStyleBackColor = True
        '
        'F_LisansKontrol
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(529, 166)
        Me.Controls.Add(Me.cmdLisansla)
        Me.Controls.Add(Me.LisansKodu)
        Me.Controls.Add(Me.Label1)
        Me.Name = "F_LisansKontrol"
        Me.Text = "Lisans Kontrol : "
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents LisansKodu As System.Windows.Forms.TextBox
    Friend WithEvents cmdLisansla As System.Windows.Forms.Button
End Class
