' Stand-in for the Office add-in runtime's ribbon (Microsoft.Office.Tools.Ribbon) and for
' Microsoft.Office.Core's RibbonControlSize: plain objects that hold what the add-in's ribbon
' designer sets, for the stand-in host to show. Only the members that the add-in calls.
Imports System.Collections.Generic
Imports System.ComponentModel

Namespace Microsoft.Office.Core
    Public Enum RibbonControlSize
        RibbonControlSizeRegular = 0
        RibbonControlSizeLarge = 1
    End Enum
End Namespace

Namespace Microsoft.Office.Tools.Ribbon

    Public Enum RibbonControlIdType
        Custom = 0
        Office = 1
    End Enum

    Public Class RibbonUIEventArgs
        Inherits EventArgs
    End Class

    Public Class RibbonControlEventArgs
        Inherits EventArgs

        Public Sub New(ByVal control As RibbonControl)
            Me.Control = control
        End Sub

        Public ReadOnly Property Control As RibbonControl
    End Class

    Public Delegate Sub RibbonUIEventHandler(ByVal sender As Object, ByVal e As RibbonUIEventArgs)
    Public Delegate Sub RibbonControlEventHandler(ByVal sender As Object, ByVal e As RibbonControlEventArgs)

    ''' <summary>Makes the ribbon's parts, and keeps each ribbon built on it.</summary>
    Public Class RibbonFactory
        Public ReadOnly Property Ribbons As New List(Of RibbonBase)

        Public Function CreateRibbonTab() As RibbonTab
            Return New RibbonTab()
        End Function

        Public Function CreateRibbonGroup() As RibbonGroup
            Return New RibbonGroup()
        End Function

        Public Function CreateRibbonButton() As RibbonButton
            Return New RibbonButton()
        End Function

        Public Function CreateRibbonSeparator() As RibbonSeparator
            Return New RibbonSeparator()
        End Function
    End Class

    Public MustInherit Class RibbonComponent
        Public Property Name As String

        ' Layout is the host's; these keep the designer's calls.
        Public Sub SuspendLayout()
        End Sub

        Public Sub ResumeLayout(ByVal performLayout As Boolean)
        End Sub

        Public Sub PerformLayout()
        End Sub
    End Class

    Public MustInherit Class RibbonControl
        Inherits RibbonComponent
    End Class

    Public Class RibbonControlId
        Public Property ControlIdType As RibbonControlIdType
    End Class

    Public Class RibbonTab
        Inherits RibbonComponent

        Public Property Label As String
        Public ReadOnly Property ControlId As New RibbonControlId
        Public ReadOnly Property Groups As New List(Of RibbonGroup)
    End Class

    Public Class RibbonGroup
        Inherits RibbonComponent

        Public Property Label As String
        Public ReadOnly Property Items As New List(Of RibbonControl)
    End Class

    Public Class RibbonSeparator
        Inherits RibbonControl
    End Class

    Public Class RibbonButton
        Inherits RibbonControl

        Public Property Label As String
        Public Property Image As System.Drawing.Image
        Public Property ShowImage As Boolean
        Public Property ControlSize As Microsoft.Office.Core.RibbonControlSize

        Public Event Click As RibbonControlEventHandler

        ''' <summary>What a user's click does: raises Click.</summary>
        Public Sub PerformClick()
            RaiseEvent Click(Me, New RibbonControlEventArgs(Me))
        End Sub
    End Class

    ''' <summary>A ribbon: its tabs, and its Load event that the host raises once it is shown.</summary>
    Public MustInherit Class RibbonBase
        Inherits Component

        Public Event Load As RibbonUIEventHandler

        Protected Sub New(ByVal factory As RibbonFactory)
            Me.Factory = factory
            factory.Ribbons.Add(Me)
        End Sub

        Public ReadOnly Property Factory As RibbonFactory
        Public Property Name As String
        Public Property RibbonType As String
        Public ReadOnly Property Tabs As New List(Of RibbonTab)

        Public Sub OnLoad()
            RaiseEvent Load(Me, New RibbonUIEventArgs())
        End Sub
    End Class

    ''' <summary>Finds the ribbons built on one factory by their class.</summary>
    Public MustInherit Class RibbonCollectionBase
        Private ReadOnly LcFactory As RibbonFactory

        Protected Sub New(ByVal factory As RibbonFactory)
            LcFactory = factory
        End Sub

        Protected Function GetRibbon(Of T As RibbonBase)() As T
            For Each LcRibbon In LcFactory.Ribbons
                If TypeOf LcRibbon Is T Then Return DirectCast(LcRibbon, T)
            Next
            Return Nothing
        End Function
    End Class

End Namespace
