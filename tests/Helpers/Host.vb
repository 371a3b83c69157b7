' Test helpers: the add-in started as stubs/WordHost starts it, every form on one UI thread, and
' message boxes answered by a timer that reads their text and presses their button.
Imports System.Reflection
Imports System.Threading
Imports Word = Microsoft.Office.Interop.Word

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Host
    Private _ui As Thread
    Private _invoker As Control
    Private _app As Word.Application

    ''' <summary>Runs body on the one UI thread that owns the add-in's forms.</summary>
    Public Sub Run(body As Action)
        If _ui Is Nothing Then
            Dim ready As New ManualResetEventSlim
            _ui = New Thread(Sub()
                                 _invoker = New Control()
                                 _invoker.CreateControl()
                                 ready.Set()
                                 Application.Run()
                             End Sub)
            _ui.SetApartmentState(ApartmentState.STA)
            _ui.IsBackground = True
            _ui.Start()
            ready.Wait()
        End If
        Dim err As Exception = Nothing
        _invoker.Invoke(New MethodInvoker(Sub()
                                              Try
                                                  body()
                                              Catch ex As Exception
                                                  err = ex
                                              End Try
                                          End Sub))
        If err IsNot Nothing Then Throw New Exception(err.Message, err)
    End Sub

    ''' <summary>Lets timers and events run until done is true or the time is up.</summary>
    Public Function PumpUntil(done As Func(Of Boolean), Optional ms As Integer = 10000) As Boolean
        Dim sw As Stopwatch = Stopwatch.StartNew()
        While Not done() AndAlso sw.ElapsedMilliseconds < ms
            Application.DoEvents()
            Thread.Sleep(10)
        End While
        Return done()
    End Function

    ''' <summary>Word with the add-in loaded, once: Startup, then FrmUtama's start-up up to FrmTentang.</summary>
    Public Function Start() As Word.Application
        If _app Is Nothing Then
            ' The runner moves to the tests' folder; the add-in reads C:\talriNix\lorraLor\ from tests/run's folder.
            IO.Directory.SetCurrentDirectory(Environment.GetEnvironmentVariable("LORRALOR_RUN"))
            _app = New Word.Application()
            Dim addIn As New lorraLor.ThisAddIn(New Microsoft.Office.Tools.Word.ApplicationFactory(), New Services(_app))
            addIn.RunStartup()
            PumpUntil(Function() Application.OpenForms.OfType(Of lorraLor.FrmTentang)().Any())
        End If
        Return _app
    End Function

    ''' <summary>Runs body and puts Cfg, the ini and the forms back as they were, for the other tests.</summary>
    Public Sub Keep(body As Action)
        Start()
        Dim cfgWas As lorraLor.CfgApp = lorraLor.Cfg
        Dim iniWas As String = IO.File.ReadAllText(lorraLor.INIFileName)
        Dim formsWas As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Try
            body()
        Finally
            lorraLor.Cfg = cfgWas
            lorraLor.SudahInit = True
            IO.File.WriteAllText(lorraLor.INIFileName, iniWas)
            For Each f As Form In Application.OpenForms.Cast(Of Form)().Except(formsWas).ToList()
                f.Close()
            Next
        End Try
    End Sub

    ''' <summary>Opens text as the active document (one paragraph a line).</summary>
    Public Function Open(text As String) As Word.Document
        Dim path As String = IO.Path.GetTempFileName()
        IO.File.WriteAllText(path, text)
        Return Start().Documents.Open(path)
    End Function

    ''' <summary>Runs action, answering each message box it shows with button; gives their texts.</summary>
    Public Function Answer(button As String, action As Action) As List(Of String)
        Dim texts As New List(Of String)
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
                                       If f.GetType().Name <> "MessageBoxForm" OrElse Not f.Visible Then Continue For
                                       Dim text As String = CStr(f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                       Dim b As Button = f.Controls.OfType(Of Button)().FirstOrDefault(Function(c) c.Text.Replace("&", "") = button)
                                       If b Is Nothing Then Continue For
                                       texts.Add(text)
                                       b.PerformClick()
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
            PumpUntil(Function() Not Application.OpenForms.Cast(Of Form)().Any(Function(f) f.GetType().Name = "MessageBoxForm"), 2000)
        Finally
            timer.Stop()
        End Try
        Return texts
    End Function

    Private Class Services
        Implements IServiceProvider
        Private ReadOnly _word As Word.Application
        Public Sub New(word As Word.Application)
            _word = word
        End Sub
        Public Function GetService(serviceType As Type) As Object Implements IServiceProvider.GetService
            Return If(serviceType Is GetType(Word.Application), _word, Nothing)
        End Function
    End Class
End Module
