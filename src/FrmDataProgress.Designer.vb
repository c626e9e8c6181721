<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmDataProgress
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
        Me.DataSayac = New System.Windows.Forms.ProgressBar()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdVazgec = New System.Windows.Forms.Button()
        Me.Vazgec = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'DataSayac
        '
        Me.DataSayac.BackColor = System.Drawing.Color.White
        Me.DataSayac.ForeColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.DataSayac.Location = New System.Drawing.Point(0, 1)
        Me.DataSayac.Name = "DataSayac"
        Me.DataSayac.Size = New System.Drawing.Size(485, 23)
        Me.DataSayac.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.DataSayac.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.White
        Me.Label1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Label1.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(138, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(217, 14)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Verileriniz Analiz Ediliyor..."
        '
        'cmdVazgec
        '
        Me.cmdVazgec.Location = New System.Drawing.Point(191, 54)
        Me.cmdVazgec.Name = "cmdVazgec"
        Me.cmdVazgec.Size = New System.Drawing.Size(75, 23)
        Me.cmdVazgec.TabIndex = 2
        Me.cmdVazgec.Text = "Vazgeç"
        Me.cmdVazgec.UseVisualStyleBackColor = True
        '
        'Vazgec
        '
        Me.Vazgec.Location = New System.Drawing.Point(68, 54)
        Me.Vazgec.Name = "Vazgec"
        Me.Vazgec.Size = New System.Drawing.Size(100, 20)
        Me.Vazgec.TabIndex = 3
        Me.Vazgec.Text = "0"
        Me.Vazgec.Visible = False
        '
        'FrmDataProgress
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(485, 77)
        Me.Controls.Add(Me.Vazgec)
        Me.Controls.Add(Me.cmdVazgec)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.DataSayac)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "FrmDataProgress"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FrmDataProgress"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Public WithEvents DataSayac As System.Windows.Forms.ProgressBar
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdVazgec As System.Windows.Forms.Button
    Friend WithEvents Vazgec As System.Windows.Forms.TextBox
End Class
