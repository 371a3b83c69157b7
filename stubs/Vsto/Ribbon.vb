' Stands in for the VSTO ribbon runtime (Microsoft.Office.Tools.Ribbon): the ribbon, its tabs,
' groups and buttons as the ribbon designer builds them. Office's part (drawing them, raising
' Load and Click) is done by the host in stubs/WordHost through RaiseLoad and PerformClick.
Namespace Microsoft.Office.Tools.Ribbon

    Public Interface IRibbonExtension
    End Interface

    Public Class RibbonUIEventArgs
        Inherits EventArgs
    End Class

    Public Class RibbonControlEventArgs
        Inherits EventArgs

        Public Sub New(control As RibbonControl)
            Me.Control = control
        End Sub

        Public ReadOnly Property Control As RibbonControl
    End Class

    Public Class RibbonBase
        Inherits System.ComponentModel.Component
        Implements IRibbonExtension

        Private ReadOnly _factory As RibbonFactory

        Public Sub New(factory As RibbonFactory)
            _factory = factory
        End Sub

        Protected ReadOnly Property Factory As RibbonFactory
            Get
                Return _factory
            End Get
        End Property

        Public Property Name As String
        Public Property RibbonType As String
        Public ReadOnly Property Tabs As New List(Of RibbonTab)

        Public Event Load(sender As Object, e As RibbonUIEventArgs)

        ''' <summary>What Office does when it has loaded the ribbon.</summary>
        Public Sub RaiseLoad()
            RaiseEvent Load(Me, New RibbonUIEventArgs())
        End Sub
    End Class

    Public Class RibbonFactory

        Public ReadOnly Property RibbonPosition As New RibbonPositionFactory

        Public Function CreateRibbonTab() As RibbonTab
            Return New RibbonTab()
        End Function

        Public Function CreateRibbonGroup() As RibbonGroup
            Return New RibbonGroup()
        End Function

        Public Function CreateRibbonButton() As RibbonButton
            Return New RibbonButton()
        End Function

        Public Function CreateRibbonToggleButton() As RibbonToggleButton
            Return New RibbonToggleButton()
        End Function
    End Class

    Public Class RibbonPositionFactory
        Public Function BeforeOfficeId(officeId As String) As RibbonPosition
            Return New RibbonPosition(officeId)
        End Function
    End Class

    ''' <summary>Where a tab goes: before the Office tab with this id.</summary>
    Public Class RibbonPosition
        Public Sub New(officeId As String)
            Me.OfficeId = officeId
        End Sub

        Public ReadOnly Property OfficeId As String
    End Class

    Public MustInherit Class RibbonComponent
        Public Property Name As String
        Public Property Label As String
    End Class

    Public Class RibbonTab
        Inherits RibbonComponent

        Public ReadOnly Property Groups As New List(Of RibbonGroup)
        Public Property Position As RibbonPosition

        ''' <summary>
        ''' SuspendLayout, ResumeLayout and PerformLayout have empty bodies here, on tabs and on
        ''' groups alike, so calling them changes nothing; in VSTO they suspend the control's layout
        ''' logic and then resume or apply it.
        ''' </summary>
        Public Sub SuspendLayout()
        End Sub

        Public Sub ResumeLayout(performLayout As Boolean)
        End Sub

        Public Sub PerformLayout()
        End Sub
    End Class

    Public Class RibbonGroup
        Inherits RibbonComponent

        Public ReadOnly Property Items As New List(Of RibbonControl)

        Public Sub SuspendLayout()
        End Sub

        Public Sub ResumeLayout(performLayout As Boolean)
        End Sub

        Public Sub PerformLayout()
        End Sub
    End Class

    Public MustInherit Class RibbonControl
        Inherits RibbonComponent

        Public Property ControlSize As Microsoft.Office.Core.RibbonControlSize = Microsoft.Office.Core.RibbonControlSize.RibbonControlSizeRegular
        Public Property OfficeImageId As String
        Public Property ScreenTip As String
        Public Property SuperTip As String
        Public Property ShowImage As Boolean
        Public Property Tag As Object

        Public Event Click(sender As Object, e As RibbonControlEventArgs)

        ''' <summary>What Office does when the user clicks the control.</summary>
        Public Overridable Sub PerformClick()
            RaiseEvent Click(Me, New RibbonControlEventArgs(Me))
        End Sub
    End Class

    Public Class RibbonButton
        Inherits RibbonControl
    End Class

    Public Class RibbonToggleButton
        Inherits RibbonControl

        Public Property Checked As Boolean

        ''' <summary>Office flips the pressed state first, then raises Click.</summary>
        Public Overrides Sub PerformClick()
            Checked = Not Checked
            MyBase.PerformClick()
        End Sub
    End Class

End Namespace
