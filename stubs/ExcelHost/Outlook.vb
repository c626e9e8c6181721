' Stand-in for Outlook's Application (a host program, not to be had here), loaded with the host so
' that the add-in's CreateObject("Outlook.Application") finds it by its ProgId. Only the members
' the add-in calls: a new mail item keeps its HTMLBody and, on Display, shows it in a window.
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Windows.Forms

Namespace Outlook
    <ProgId("Outlook.Application")>
    Public Class Application
        ''' <summary>A new item; 0 is a mail item, the only kind kept here.</summary>
        Public Function CreateItem(ByVal tur As Integer) As MailItem
            If tur <> 0 Then Throw New NotSupportedException("CreateItem " & tur.ToString())
            Return New MailItem()
        End Function
    End Class

    Public Class MailItem
        Public Property HTMLBody As String

        Public Sub Display(Optional ByVal modal As Boolean = False)
            Dim LcPencere As New Form With {.Text = "İleti - Outlook", .Size = New Size(700, 500), .Tag = Me}
            LcPencere.Controls.Add(New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Both, .Text = HTMLBody})
            If modal Then
                LcPencere.ShowDialog()
            Else
                LcPencere.Show()
            End If
        End Sub
    End Class
End Namespace
