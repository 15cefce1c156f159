<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a data folder prepared by the start setup (prepare.sh), the main window
''' made as the program makes it (Form1's default instance, shown), and message boxes closed by
''' the test itself.
''' </summary>
Module Harness
    Public ReadOnly Root As String = FindRoot()

    ' Rows of the five files: link, description, seconds, time, hours/minutes/seconds
    Public ReadOnly First As String() = {"https://www.youtube.com/watch?v=aaa", "First song", "3", "0.05 mins", "3 secs"}
    Public ReadOnly Second As String() = {"https://www.youtube.com/watch?v=bbb", "Second song", "4", "0.07 mins", "4 secs"}
    Public ReadOnly Third As String() = {"https://www.youtube.com/watch?v=ccc", "Third song", "5", "0.08 mins", "5 secs"}
    Public ReadOnly Invalid As String() = {"www.youtube.com/watch?v=ccc", "Third song", "5", "0.08 mins", "5 secs"}

    ''' <summary>Once for all tests: the stand-ins go first on PATH.</summary>
    Sub New()
        Environment.SetEnvironmentVariable("PATH", Path.Combine(Root, "stubs") & ":" & Environment.GetEnvironmentVariable("PATH"))
        ' Web requests to other hosts than this machine go to a closed local port, so the licence
        ' lookup is refused here
        Environment.SetEnvironmentVariable("http_proxy", "http://127.0.0.1:9")
        Environment.SetEnvironmentVariable("no_proxy", "127.0.0.1")
    End Sub

    Private Function FindRoot() As String
        Dim dir = AppDomain.CurrentDomain.BaseDirectory
        While Not File.Exists(Path.Combine(dir, "prepare.sh"))
            dir = Path.GetDirectoryName(dir.TrimEnd("/"c))
        End While
        Return dir
    End Function

    ''' <summary>Prepares a new data folder holding the given rows and makes it the working folder.</summary>
    Public Function Prepare(ParamArray rows()() As String) As String
        Dim dir = Path.Combine(Path.GetTempPath(), "clp-" & Guid.NewGuid().ToString("N"))
        Dim setup = Diagnostics.Process.Start("bash", """" & Path.Combine(Root, "prepare.sh") & """ """ & dir & """")
        setup.WaitForExit()
        Dim names = {"Links.txt", "Descs.txt", "Secs.txt", "Time.txt", "hrmnsec.txt"}
        For i = 0 To names.Length - 1
            Dim column = i
            File.WriteAllLines(Path.Combine(dir, names(i)), rows.Select(Function(r) r(column)))
        Next
        Environment.CurrentDirectory = dir
        Return dir
    End Function

    ''' <summary>Shows the main window as the program starts it, in a prepared folder.</summary>
    Public Function StartMain(ParamArray rows()() As String) As Form1
        Prepare(rows)
        Dim main = Global.Christmas_Link_Player.My.MyProject.Forms.Form1
        main.Show()
        Pump(100)
        Return main
    End Function

    ''' <summary>Closes every window and drops the default instance, so the next test starts anew.</summary>
    Public Sub Finish()
        For Each f In Application.OpenForms.Cast(Of Form).ToList()
            f.Dispose()
        Next
        Global.Christmas_Link_Player.My.MyProject.Forms.Form1 = Nothing
    End Sub

    ''' <summary>The one open window of type T.</summary>
    Public Function Only(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    Public Sub Pump(ms As Integer)
        Dim until = DateTime.Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop While DateTime.Now < until
    End Sub

    ''' <summary>
    ''' Runs action, answering each message box it raises with the next of answers ("Yes", "No",
    ''' "Ok"; "Ok" once they run out), and returns the boxes' texts in order.
    ''' </summary>
    Public Function Boxes(action As Action, ParamArray answers() As String) As List(Of String)
        Dim seen As New List(Of String)
        Dim closer As New Timer With {.Interval = 50}
        AddHandler closer.Tick,
            Sub()
                Dim box = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.GetType().Name = "MessageBoxForm" AndAlso f.Visible)
                If box Is Nothing Then Return
                Dim flags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance
                seen.Add(CStr(box.GetType().GetField("msgbox_text", flags).GetValue(box)))
                Dim answer = If(seen.Count <= answers.Length, answers(seen.Count - 1), "Ok")
                box.GetType().GetMethod(answer & "Click", flags).Invoke(box, {box, EventArgs.Empty})
            End Sub
        closer.Start()
        Try
            action()
        Finally
            closer.Dispose()
        End Try
        Return seen
    End Function

    ''' <summary>
    ''' Starts a web server on a free port of 127.0.0.1 that answers each request, until Stop, with a
    ''' page whose head holds head(query). Its one prefix is the address to ask.
    ''' </summary>
    Public Function Serve(head As Func(Of String, String)) As Net.HttpListener
        Dim port = New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        port.Start()
        Dim server As New Net.HttpListener()
        server.Prefixes.Add("http://127.0.0.1:" & CType(port.LocalEndpoint, Net.IPEndPoint).Port & "/")
        port.Stop()
        server.Start()
        Dim serving As New Threading.Thread(
            Sub()
                Try
                    Do
                        Dim ctx = server.GetContext()
                        Dim body = Text.Encoding.UTF8.GetBytes("<html><head>" & head(ctx.Request.Url.Query) & "<title>x</title></head></html>")
                        ctx.Response.ContentType = "text/html; charset=utf-8"
                        ctx.Response.OutputStream.Write(body, 0, body.Length)
                        ctx.Response.Close()
                    Loop
                Catch ex As Net.HttpListenerException
                End Try
            End Sub)
        serving.Start()
        Return server
    End Function

    ''' <summary>
    ''' A file's lines. The stand-ins write their logs on their own time, so this waits up to 5 s
    ''' for at least count lines.
    ''' </summary>
    Public Function Lines(name As String, Optional count As Integer = 0) As String()
        Dim until = DateTime.Now.AddSeconds(5)
        While (Not File.Exists(name) OrElse File.ReadAllLines(name).Length < count) AndAlso DateTime.Now < until
            Threading.Thread.Sleep(50)
        End While
        Return If(File.Exists(name), File.ReadAllLines(name), New String() {})
    End Function
End Module
