Imports System.Collections.Concurrent
Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports TSViewer

''' <summary>
''' Runs the program's forms on one thread, as the program does, with the web stand-in (a copy of
''' stubs/web) as proxy.
''' </summary>
Public NotInheritable Class Hilfe

    ''' <summary>
    ''' This is the folder of the assembly that holds INIDatei. The INI the tests edit is therefore
    ''' the one the program itself reads.
    ''' </summary>
    Public Shared ReadOnly Ordner As String = Path.GetDirectoryName(GetType(INIDatei).Assembly.Location)
    Public Shared ReadOnly INI As String = Path.Combine(Ordner, "TS-Viewer-Desktop.ini")
    ''' <summary>
    ''' The process id in the name gives each test run its own copy of the web files.
    ''' </summary>
    Public Shared ReadOnly Web As String = Path.Combine(Path.GetTempPath(), "tsviewer-web-" & Process.GetCurrentProcess().Id)
    ''' <summary>
    ''' This collects every line the web server prints, one per request. Tests search it to see
    ''' which addresses the program asked for.
    ''' </summary>
    Public Shared ReadOnly WebLog As New ConcurrentQueue(Of String)
    ''' <summary>
    ''' Steps queued here run one after another on the single STA thread created below.
    ''' </summary>
    Private Shared ReadOnly Auftraege As New BlockingCollection(Of Action)

    ''' <summary>
    ''' Runs once, before the first use of Hilfe. It copies the web files, starts the server, routes
    ''' all web requests through it, and starts the forms' thread.
    ''' </summary>
    Shared Sub New()
        ' Four levels up from the build output is taken as the repository root. This depends on
        ' the output folder layout.
        Dim repo As String = Path.GetFullPath(Path.Combine(Ordner, "..", "..", "..", ".."))
        Microsoft.VisualBasic.FileIO.FileSystem.CopyDirectory(Path.Combine(repo, "stubs", "web"), Web)

        ' Port 0 lets the system choose a free port. The listener is stopped again at once, so the
        ' server can bind that port.
        Dim frei As New TcpListener(IPAddress.Loopback, 0)
        frei.Start()
        Dim port As Integer = CType(frei.LocalEndpoint, IPEndPoint).Port
        frei.Stop()
        ' The server gets the port, the web folder and the certificate path. Redirecting standard
        ' output makes its lines readable below.
        Dim stub As New ProcessStartInfo("mono", """" & Path.Combine(Ordner, "WebStub.exe") & """ " & port & " """ & Web & """ """ & Path.Combine(repo, "stubs", ".certs", "server.pfx") & """") With {.UseShellExecute = False, .RedirectStandardOutput = True}
        Dim p As Process = Process.Start(stub)
        Dim log As ConcurrentQueue(Of String) = WebLog
        ' A null Data marks the end of the stream and is skipped.
        AddHandler p.OutputDataReceived, Sub(s, e) If e.Data IsNot Nothing Then log.Enqueue(e.Data)
        p.BeginOutputReadLine()
        ' The server is killed when the test domain unloads, so it does not outlive the run.
        AddHandler AppDomain.CurrentDomain.DomainUnload, Sub() If Not p.HasExited Then p.Kill()
        ' Every WebRequest without its own proxy now goes through the server.
        WebRequest.DefaultWebProxy = New WebProxy("127.0.0.1", port)
        ' The first printed line is taken as the sign that the server is ready. There is no time
        ' limit.
        Do Until WebLog.Count > 0
            Thread.Sleep(50)
        Loop

        Dim auftraege_ As BlockingCollection(Of Action) = Auftraege
        Dim t As New Thread(Sub()
                                ' GetConsumingEnumerable blocks while the queue is empty, so the
                                ' thread waits for work instead of ending. IsBackground keeps it
                                ' from holding the process open.
                                For Each a As Action In auftraege_.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        ' Windows Forms expects its controls on a single-threaded apartment thread.
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
    End Sub

    ''' <summary>Runs the step on the forms' thread and passes on its failure.</summary>
    Public Shared Sub UI(ByVal schritt As Action)
        ' ExceptionDispatchInfo keeps the original stack trace, so the failure is rethrown on the
        ' caller's thread as if it happened there.
        Dim fehler As ExceptionDispatchInfo = Nothing
        Dim fertig As New ManualResetEventSlim
        Auftraege.Add(Sub()
                          Try
                              schritt()
                          Catch ex As Exception
                              fehler = ExceptionDispatchInfo.Capture(ex)
                          End Try
                          ' Set runs after the catch, so the caller wakes up whether the step
                          ' succeeds or fails.
                          fertig.Set()
                      End Sub)
        ' The caller blocks until the step is done. A step that calls UI itself would wait
        ' forever, because the only forms thread is busy running it.
        fertig.Wait()
        If fehler IsNot Nothing Then fehler.Throw()
    End Sub

    ''' <summary>
    ''' Starts the sidebar on the given INI text (Nothing: a fresh folder without INI), as the
    ''' program's start does.
    ''' </summary>
    Public Shared Function Starten(Optional ByVal ini_text As String = Nothing) As Form_TS_Viewer
        ' Deleting the INI means each start sees exactly the given text, or no file at all.
        Schliessen()
        If File.Exists(INI) Then File.Delete(INI)
        If ini_text IsNot Nothing Then File.WriteAllText(INI, ini_text)
        ' This program-wide flag keeps its value between tests, so it is cleared here. Tests can
        ' then tell whether their own step set it.
        einstellungen_speichern = 0
        ' Schliessen sets the default instance to Nothing, so this access creates a new form, and
        ' each start runs the form's loading code again.
        Dim f As Form_TS_Viewer = Global.TSViewer.My.MyProject.Forms.Form_TS_Viewer
        f.Show()
        ' Show raises Load directly. DoEvents then handles the messages still queued, before the
        ' test looks at the form.
        Application.DoEvents()
        Return f
    End Function

    Public Shared Sub Schliessen()
        ' ToArray copies the list first, because closing a form removes it from OpenForms during
        ' the loop. Dialogs are closed before the main form.
        For Each offen As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If Not TypeOf offen Is Form_TS_Viewer Then offen.Close()
        Next
        If Global.TSViewer.My.MyProject.Forms.Form_TS_Viewer.Visible Then Global.TSViewer.My.MyProject.Forms.Form_TS_Viewer.Close()
        ' Setting the My.Forms default instance to Nothing disposes the form.
        Global.TSViewer.My.MyProject.Forms.Form_TS_Viewer = Nothing
    End Sub

    ''' <summary>Calls a private method of a form, such as an event handler.</summary>
    Public Shared Function Aufruf(ByVal ziel As Object, ByVal name As String, ParamArray args As Object()) As Object
        ' Only methods of the runtime type are searched. An unknown name gives Nothing and fails
        ' on the next line, and an overloaded name raises AmbiguousMatchException.
        Dim m As MethodInfo = ziel.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        ' This shortcut fills in an event handler's sender and EventArgs.Empty. Handlers that need
        ' MouseEventArgs must be given their arguments, such as Links().
        If args.Length = 0 And m.GetParameters().Length = 2 Then args = {Nothing, EventArgs.Empty}
        Try
            Return m.Invoke(ziel, args)
        Catch ex As TargetInvocationException
            ' The reflection wrapper is removed, so tests see the handler's own exception. The
            ' Return after it is never reached.
            ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
            Return Nothing
        End Try
    End Function

    ''' <summary>Runs the step and returns what it printed, such as the audio stand-in's lines.</summary>
    Public Shared Function Gedruckt(ByVal schritt As Action) As String
        ' Console output is redirected only while the step runs. Finally restores it even when the
        ' step throws.
        Dim ausgabe As New StringWriter
        Dim vorher As TextWriter = Console.Out
        Console.SetOut(ausgabe)
        Try
            schritt()
        Finally
            Console.SetOut(vorher)
        End Try
        Return ausgabe.ToString
    End Function

    Public Shared Function Links() As MouseEventArgs
        ' A single left click at (10, 5) within the control.
        Return New MouseEventArgs(MouseButtons.Left, 1, 10, 5, 0)
    End Function

    Public Shared Function Wert(ByVal ziel As Object, ByVal name As String) As Object
        ' Only non-public instance fields declared on the runtime type are found. A name that is
        ' not found gives Nothing and fails on GetValue.
        Return ziel.GetType().GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(ziel)
    End Function

    Public Shared Function IniWert(ByVal sektion As String, ByVal schluessel As String) As String
        ' A missing key and an empty value both read as "".
        Return New INIDatei With {.Pfad = INI}.WertLesen(sektion, schluessel, "", 1024)
    End Function

End Class
