'------------------------------------------------------------------------------
' The part of ThisAddIn that Visual Studio generates for an Office add-in: the Application
' field, the Globals class and the hand-over of the ribbon to the runtime.
'------------------------------------------------------------------------------
Partial Public NotInheritable Class ThisAddIn
    Inherits Microsoft.Office.Tools.AddInBase

    Friend WithEvents Application As Microsoft.Office.Interop.Word.Application

    Public Sub New(ByVal factory As Microsoft.Office.Tools.Word.ApplicationFactory, ByVal serviceProvider As System.IServiceProvider)
        MyBase.New(factory, serviceProvider, "AddIn", "ThisAddIn")
        Globals.Factory = factory
    End Sub

    Protected Overrides Sub Initialize()
        MyBase.Initialize()
        Me.Application = Me.GetHostItem(Of Microsoft.Office.Interop.Word.Application)(GetType(Microsoft.Office.Interop.Word.Application), "Application")
        Globals.ThisAddIn = Me
    End Sub

    Protected Overrides Function CreateRibbonObjects() As Microsoft.Office.Tools.Ribbon.IRibbonExtension()
        Return New Microsoft.Office.Tools.Ribbon.IRibbonExtension() {New Ribbon1()}
    End Function
End Class

Friend NotInheritable Class Globals
    Friend Shared ThisAddIn As ThisAddIn
    Friend Shared Factory As Microsoft.Office.Tools.Word.ApplicationFactory
End Class
