''' <summary>
''' The add-in's start: the host creates it with its factory and the running Excel, and asks it
''' for its ribbon; Globals hands these on to the forms and the ribbon.
''' </summary>
Partial Public Class ThisAddIn
    Inherits Microsoft.Office.Tools.AddInBase

    Friend Application As Microsoft.Office.Interop.Excel.Application

    Public Sub New(ByVal factory As Microsoft.Office.Tools.Excel.ApplicationFactory, ByVal application As Microsoft.Office.Interop.Excel.Application)
        Me.Application = application
        Globals.ThisAddIn = Me
        Globals.Factory = factory
        Globals.Ribbons = New ThisRibbonCollection(factory.GetRibbonFactory())
    End Sub

    Public Overrides Function CreateRibbonObjects() As Microsoft.Office.Tools.Ribbon.RibbonBase()
        Return New Microsoft.Office.Tools.Ribbon.RibbonBase() {New TorranoTopluMesaj()}
    End Function
End Class

Friend NotInheritable Class Globals
    Friend Shared ThisAddIn As ThisAddIn
    Friend Shared Factory As Microsoft.Office.Tools.Excel.ApplicationFactory
    Friend Shared Ribbons As ThisRibbonCollection
End Class
