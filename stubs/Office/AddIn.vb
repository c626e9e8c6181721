' Stand-in for the part of the Office add-in runtime (Microsoft.Office.Tools) that starts an
' add-in: the host creates the add-in with a factory and the running Excel, raises Startup, asks
' it for its ribbons, and raises Shutdown when it closes.
Imports Microsoft.Office.Tools.Ribbon

Namespace Microsoft.Office.Tools.Excel
    Public Class ApplicationFactory
        Private ReadOnly LcRibbonFactory As New RibbonFactory

        Public Function GetRibbonFactory() As RibbonFactory
            Return LcRibbonFactory
        End Function
    End Class
End Namespace

Namespace Microsoft.Office.Tools
    Public MustInherit Class AddInBase
        Public Event Startup As EventHandler
        Public Event Shutdown As EventHandler

        Public Sub OnStartup()
            RaiseEvent Startup(Me, EventArgs.Empty)
        End Sub

        Public Sub OnShutdown()
            RaiseEvent Shutdown(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The ribbons that the add-in shows in the host.</summary>
        Public MustOverride Function CreateRibbonObjects() As RibbonBase()
    End Class
End Namespace
