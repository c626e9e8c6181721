<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmSablonlar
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
        Me.WB = New System.Windows.Forms.WebBrowser()
        Me.WinFormHtmlEditor1 = New SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor()
        Me.cmdSecim = New System.Windows.Forms.Button()
        Me.cmdOutlook = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.cmdLisansla = New System.Windows.Forms.Button()
        Me.WinFormHtmlEditor1.SuspendLayout()
        Me.SuspendLayout()
        '
        'WB
        '
        Me.WB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.WB.Location = New System.Drawing.Point(0, 5)
        Me.WB.MinimumSize = New System.Drawing.Size(20, 20)
        Me.WB.Name = "WB"
        Me.WB.Size = New System.Drawing.Size(423, 530)
        Me.WB.TabIndex = 0
        Me.WB.Url = New System.Uri("http://www.templates.example/EMail/0All templates.html", System.UriKind.Absolute)
        '
        'WinFormHtmlEditor1
        '
        Me.WinFormHtmlEditor1.AllowWebInEditorNavigationInPreview = False
        Me.WinFormHtmlEditor1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.WinFormHtmlEditor1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.WinFormHtmlEditor1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.WinFormHtmlEditor1.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.WinFormHtmlEditor1.BackgroundImagePath = ""
        Me.WinFormHtmlEditor1.BaseUrl = ""
        Me.WinFormHtmlEditor1.BodyColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.WinFormHtmlEditor1.BodyHtml = ""
        Me.WinFormHtmlEditor1.BodyStyle = ""
        Me.WinFormHtmlEditor1.Charset = "unicode"
        Me.WinFormHtmlEditor1.DefaultForeColor = System.Drawing.Color.Black
        Me.WinFormHtmlEditor1.DocumentCSSFilePath = ""
        Me.WinFormHtmlEditor1.DocumentHtml = "<html></html>" & Global.Microsoft.VisualBasic.ChrW(0)
        Me.WinFormHtmlEditor1.DocumentTitle = ""
        Me.WinFormHtmlEditor1.EditorContextMenuStrip = Nothing
        Me.WinFormHtmlEditor1.EditorMode = SpiceLogic.HtmlEditorControl.Domain.BOs.EditorModes.WYSIWYG
        Me.WinFormHtmlEditor1.Location = New System.Drawing.Point(429, 5)
        Me.WinFormHtmlEditor1.Name = "WinFormHtmlEditor1"
        Me.WinFormHtmlEditor1.Options.ConvertFileUrlsToLocalPaths = True
        Me.WinFormHtmlEditor1.Options.FooterTagNavigatorFont = New System.Drawing.Font("Trebuchet MS", 12.0!)
        Me.WinFormHtmlEditor1.Options.FooterTagNavigatorTextColor = System.Drawing.Color.Teal
        Me.WinFormHtmlEditor1.Options.FTPSettingsForRemoteResources.Host = Nothing
        Me.WinFormHtmlEditor1.Options.FTPSettingsForRemoteResources.Password = Nothing
        Me.WinFormHtmlEditor1.Options.FTPSettingsForRemoteResources.RemoteFolderPath = Nothing
        Me.WinFormHtmlEditor1.Options.FTPSettingsForRemoteResources.UrlOfTheRemoteFolderPath = Nothing
        Me.WinFormHtmlEditor1.Options.FTPSettingsForRemoteResources.UserName = Nothing
        Me.WinFormHtmlEditor1.Options.YouTubeVideoIFrameDefaultCSS = "border:1px;border-style:solid;border-color:gray;"
        Me.WinFormHtmlEditor1.ScrollBarSetting = SpiceLogic.HtmlEditorControl.Domain.BOs.ScrollBarVisibility.Both
        Me.WinFormHtmlEditor1.Size = New System.Drawing.Size(525, 530)
        Me.WinFormHtmlEditor1.SpellCheckOptions.DictionaryFilePath = Nothing
        Me.WinFormHtmlEditor1.SpellCheckOptions.SuggestionMode = SpiceLogic.HtmlEditorControl.FrameworkExtensions.SpellCheck.NetSpell.Spelling.SuggestionEnum.Normal
        Me.WinFormHtmlEditor1.SpellCheckOptions.WaitAlertMessage = "Searching next messpelled word..... (please wait)"
        Me.WinFormHtmlEditor1.TabIndex = 3
        Me.WinFormHtmlEditor1.Toolbar1.Location = New System.Drawing.Point(0, 0)
        Me.WinFormHtmlEditor1.Toolbar1.Name = "WinFormHtmlEditor_Toolbar1"
        Me.WinFormHtmlEditor1.Toolbar1.Size = New System.Drawing.Size(489, 29)
        Me.WinFormHtmlEditor1.Toolbar1.TabIndex = 0
        Me.WinFormHtmlEditor1.Toolbar1.Visible = False
        Me.WinFormHtmlEditor1.Toolbar2.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.WinFormHtmlEditor1.Toolbar2.Location = New System.Drawing.Point(0, 29)
        Me.WinFormHtmlEditor1.Toolbar2.Name = "WinFormHtmlEditor_Toolbar2"
        Me.WinFormHtmlEditor1.Toolbar2.Size = New System.Drawing.Size(489, 29)
        Me.WinFormHtmlEditor1.Toolbar2.TabIndex = 0
        Me.WinFormHtmlEditor1.Toolbar2.Visible = False
        Me.WinFormHtmlEditor1.ToolbarContextMenuStrip = Nothing
        Me.WinFormHtmlEditor1.ToolbarFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.WinFormHtmlEditor1.ToolbarFooter.Location = New System.Drawing.Point(0, 442)
        Me.WinFormHtmlEditor1.ToolbarFooter.Name = "WinFormHtmlEditor_ToolbarFooter"
        Me.WinFormHtmlEditor1.ToolbarFooter.Size = New System.Drawing.Size(489, 25)
        Me.WinFormHtmlEditor1.ToolbarFooter.TabIndex = 7
        Me.WinFormHtmlEditor1.ToolbarFooter.Visible = False
        Me.WinFormHtmlEditor1.z__ignore = False
        '
        'cmdSecim
        '
        Me.cmdSecim.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSecim.BackColor = System.Drawing.Color.White
        Me.cmdSecim.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdSecim.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.cmdSecim.FlatAppearance.MouseOverBackColor = System.Drawing.Color.SkyBlue
        Me.cmdSecim.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSecim.Font = New System.Drawing.Font("Neuropol", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmdSecim.ForeColor = System.Drawing.Color.DarkGray
        Me.cmdSecim.Image = My.Resources.Resources.Folders_OS_System_Metro_icon
        Me.cmdSecim.Location = New System.Drawing.Point(960, 5)
        Me.cmdSecim.Name = "cmdSecim"
        Me.cmdSecim.Size = New System.Drawing.Size(123, 138)
        Me.cmdSecim.TabIndex = 7
        Me.cmdSecim.Text = "seç"
        Me.cmdSecim.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.cmdSecim.UseVisualStyleBackColor = False
        '
        'cmdOutlook
        '
        Me.cmdOutlook.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOutlook.Cursor = System.Windows.Forms.Cursors.Hand
        Me.cmdOutlook.Font = New System.Drawing.Font("Neuropol", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmdOutlook.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.cmdOutlook.Image = My.Resources.Resources.Apps_Live_Mail_Metro_icon
        Me.cmdOutlook.Location = New System.Drawing.Point(960, 421)
        Me.cmdOutlook.Name = "cmdOutlook"
        Me.cmdOutlook.Size = New System.Drawing.Size(123, 114)
        Me.cmdOutlook.TabIndex = 8
        Me.cmdOutlook.Text = "Outlook eMail"
        Me.cmdOutlook.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        Me.cmdOutlook.UseVisualStyleBackColor = True
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(972, 306)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 9
        Me.TextBox1.Visible = False
        '
        'cmdLisansla
        '
        Me.cmdLisansla.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLisansla.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(162, Byte))
        Me.cmdLisansla.Location = New System.Drawing.Point(972, 176)
        Me.cmdLisansla.Name = "cmdLisansla"
        Me.cmdLisansla.Size = New System.Drawing.Size(100, 181)
        Me.cmdLisansla.TabIndex = 10
        Me.cmdLisansla.Text = "Tasarımlar" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "İçin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lisans" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Satın" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Alın!" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Programınızı" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lisanslamak" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "İçin" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tıkla" & _
            "yın"
        Me.cmdLisansla.UseVisualStyleBackColor = True
        '
        'FrmSablonlar
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1084, 547)
        Me.Controls.Add(Me.cmdLisansla)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.cmdOutlook)
        Me.Controls.Add(Me.cmdSecim)
        Me.Controls.Add(Me.WinFormHtmlEditor1)
        Me.Controls.Add(Me.WB)
        Me.Name = "FrmSablonlar"
        Me.Text = "Toplu eMail Gönderim Tasarımları"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.WinFormHtmlEditor1.ResumeLayout(False)
        Me.WinFormHtmlEditor1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents WB As System.Windows.Forms.WebBrowser
    Friend WithEvents WinFormHtmlEditor1 As SpiceLogic.WinHTMLEditor.WinForm.WinFormHtmlEditor
    Friend WithEvents cmdSecim As System.Windows.Forms.Button
    Friend WithEvents cmdOutlook As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdLisansla As System.Windows.Forms.Button
End Class
