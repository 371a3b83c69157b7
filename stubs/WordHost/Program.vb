' The short example that does Word's part for the add-in: what Word and the VSTO runtime do
' when they load it, and no more. Usage: WordHost.exe [document.txt]
Imports Microsoft.Office.Tools.Ribbon
Imports Word = Microsoft.Office.Interop.Word

Module Program

    <STAThread>
    Sub Main(args As String())
        Application.EnableVisualStyles()
        Application.SetCompatibleTextRenderingDefault(False)

        ' Word starts with one new, empty document; a file on the command line is opened and
        ' becomes the active document.
        Dim app As New Word.Application()
        If args.Length > 0 Then app.Documents.Open(args(0))

        ' The VSTO runtime: create the add-in, hand it Word's Application, raise Startup, then
        ' ask for its ribbons and raise their Load.
        Dim addIn As New lorraLor.ThisAddIn(New Microsoft.Office.Tools.Word.ApplicationFactory(), New WordServices(app))
        addIn.RunStartup()
        Dim ribbons As New List(Of RibbonBase)
        For Each extension In addIn.GetRibbons()
            Dim ribbon = DirectCast(extension, RibbonBase)
            ribbon.RaiseLoad()
            ribbons.Add(ribbon)
        Next

        Application.Run(New HostWindow(app, addIn, ribbons))
    End Sub

    ''' <summary>Hands out Word's Application to the add-in (GetHostItem).</summary>
    Private Class WordServices
        Implements IServiceProvider

        Private ReadOnly _app As Word.Application

        Public Sub New(app As Word.Application)
            _app = app
        End Sub

        Public Function GetService(serviceType As Type) As Object Implements IServiceProvider.GetService
            Return If(serviceType Is GetType(Word.Application), _app, Nothing)
        End Function
    End Class

End Module
