' Stand-in for SpiceLogic's WinForms HTML editor control (commercial, not to be had here): a
' multi-line text box that shows BodyHtml and lets the user edit it, with the other members that
' FrmSablonlar.Designer.vb sets kept as plain values.
Imports System.Drawing
Imports System.Windows.Forms

Namespace SpiceLogic.HtmlEditorControl.Domain.BOs
    Public Enum EditorModes
        WYSIWYG
        Source
        Preview
    End Enum

    Public Enum ScrollBarVisibility
        None
        Horizontal
        Vertical
        Both
    End Enum
End Namespace

Namespace SpiceLogic.HtmlEditorControl.FrameworkExtensions.SpellCheck.NetSpell.Spelling
    Public Enum SuggestionEnum
        Normal
        PhoneticOnly
    End Enum
End Namespace

Namespace SpiceLogic.WinHTMLEditor.WinForm

    Public Class FTPSettings
        Public Property Host As String
        Public Property Password As String
        Public Property RemoteFolderPath As String
        Public Property UrlOfTheRemoteFolderPath As String
        Public Property UserName As String
    End Class

    Public Class EditorOptions
        Public Property ConvertFileUrlsToLocalPaths As Boolean
        Public Property FooterTagNavigatorFont As Font
        Public Property FooterTagNavigatorTextColor As Color
        Public ReadOnly Property FTPSettingsForRemoteResources As New FTPSettings
        Public Property YouTubeVideoIFrameDefaultCSS As String
    End Class

    Public Class SpellCheckSettings
        Public Property DictionaryFilePath As String
        Public Property SuggestionMode As SpiceLogic.HtmlEditorControl.FrameworkExtensions.SpellCheck.NetSpell.Spelling.SuggestionEnum
        Public Property WaitAlertMessage As String
    End Class

    Public Class WinFormHtmlEditor
        Inherits UserControl

        ''' <summary>
        ''' The body is a plain text box that shows raw HTML, while the real editor renders it as
        ''' formatted text in WYSIWYG mode.
        ''' </summary>
        Private ReadOnly LcMetin As New TextBox With {.Multiline = True, .ScrollBars = System.Windows.Forms.ScrollBars.Both, .Dock = DockStyle.Fill, .WordWrap = False}

        Public Sub New()
            Controls.Add(LcMetin)
        End Sub

        ''' <summary>The HTML of the body, as the user sees and edits it.</summary>
        Public Property BodyHtml As String
            Get
                Return LcMetin.Text
            End Get
            Set(ByVal value As String)
                LcMetin.Text = value
            End Set
        End Property

        ''' <summary>
        ''' These properties only store what is set; none of them changes how this control looks or
        ''' behaves.
        ''' </summary>
        Public Property AllowWebInEditorNavigationInPreview As Boolean
        Public Property BackgroundImagePath As String
        Public Property BaseUrl As String
        Public Property BodyColor As Color
        Public Property BodyStyle As String
        Public Property Charset As String
        Public Shadows Property DefaultForeColor As Color
        Public Property DocumentCSSFilePath As String
        Public Property DocumentHtml As String
        Public Property DocumentTitle As String
        Public Property EditorContextMenuStrip As ContextMenuStrip
        Public Property EditorMode As SpiceLogic.HtmlEditorControl.Domain.BOs.EditorModes
        Public ReadOnly Property Options As New EditorOptions
        Public Property ScrollBarSetting As SpiceLogic.HtmlEditorControl.Domain.BOs.ScrollBarVisibility
        Public ReadOnly Property SpellCheckOptions As New SpellCheckSettings
        Public ReadOnly Property Toolbar1 As New ToolStrip
        Public ReadOnly Property Toolbar2 As New ToolStrip
        Public ReadOnly Property ToolbarFooter As New ToolStrip
        Public Property ToolbarContextMenuStrip As ContextMenuStrip
        Public Property z__ignore As Boolean
    End Class

End Namespace
