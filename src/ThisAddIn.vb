''' <summary>
''' Hooks the add-in's Startup and Shutdown events to handlers that do no work.
''' </summary>
Public Class ThisAddIn

    Private Sub ThisAddIn_Startup() Handles Me.Startup

    End Sub

    Private Sub ThisAddIn_Shutdown() Handles Me.Shutdown

    End Sub

End Class
