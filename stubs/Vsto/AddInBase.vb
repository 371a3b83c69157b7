' Stands in for the VSTO runtime (Microsoft.Office.Tools, Microsoft.Office.Tools.Word): the base
' of an add-in and the factory that Word's add-in loader hands to it. The loader's part (start,
' ribbons, shutdown) is done by the host in stubs/WordHost through the public Run/Get methods.
Namespace Microsoft.Office.Tools

    Public MustInherit Class AddInBase

        Private ReadOnly _serviceProvider As IServiceProvider

        Protected Sub New(factory As Microsoft.Office.Tools.Word.ApplicationFactory, serviceProvider As IServiceProvider,
                          primaryCookie As String, identifier As String)
            _serviceProvider = serviceProvider
        End Sub

        Public Event Startup As EventHandler
        Public Event Shutdown As EventHandler

        Protected Overridable Sub Initialize()
        End Sub

        Protected Overridable Function CreateRibbonObjects() As Ribbon.IRibbonExtension()
            Return New Ribbon.IRibbonExtension() {}
        End Function

        ''' <summary>The host item (Word's Application) that the service provider hands out for the type.</summary>
        Protected Function GetHostItem(Of T)(type As Type, name As String) As T
            Return DirectCast(_serviceProvider.GetService(type), T)
        End Function

        ''' <summary>What the runtime does when Word loads the add-in: Initialize, then Startup.</summary>
        Public Sub RunStartup()
            Initialize()
            RaiseEvent Startup(Me, EventArgs.Empty)
        End Sub

        ''' <summary>The ribbons the add-in hands to the runtime.</summary>
        Public Function GetRibbons() As Ribbon.IRibbonExtension()
            Return CreateRibbonObjects()
        End Function

        ''' <summary>What the runtime does when Word unloads the add-in.</summary>
        Public Sub RunShutdown()
            RaiseEvent Shutdown(Me, EventArgs.Empty)
        End Sub

    End Class

End Namespace

Namespace Microsoft.Office.Tools.Word

    Public Class ApplicationFactory

        Private ReadOnly _ribbonFactory As New Microsoft.Office.Tools.Ribbon.RibbonFactory()

        Public Function GetRibbonFactory() As Microsoft.Office.Tools.Ribbon.RibbonFactory
            Return _ribbonFactory
        End Function

    End Class

End Namespace
