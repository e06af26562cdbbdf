' Stand-in for Microsoft.Web.WebView2.Core (the WebView2 SDK), which needs Microsoft Edge's
' runtime. It hands the page to Debian's Chromium, started headless, and speaks the DevTools
' protocol to it over a WebSocket. Only the members that P.Lotomania calls are here.
Imports System.Net.WebSockets
Imports System.Text
Imports System.Threading
Imports System.Web.Script.Serialization

Namespace Microsoft.Web.WebView2.Core

    ''' <summary>
    ''' Where the browser is found and where its profile lives.
    ''' </summary>
    Public Class CoreWebView2Environment
        Friend ReadOnly BrowserExecutable As String
        Friend ReadOnly UserDataFolder As String

        Private Sub New(browserExecutable As String, userDataFolder As String)
            Me.BrowserExecutable = browserExecutable
            Me.UserDataFolder = userDataFolder
        End Sub

        ''' <summary>
        ''' Fails, as WebView2 does without its runtime, when no Chromium is found: in
        ''' browserExecutableFolder when one is given, else on the PATH.
        ''' </summary>
        Public Shared Function CreateAsync(Optional browserExecutableFolder As String = Nothing, Optional userDataFolder As String = Nothing, Optional options As Object = Nothing) As Task(Of CoreWebView2Environment)
            ' The options argument is never read in this stub, unlike WebView2, which applies the
            ' given CoreWebView2EnvironmentOptions.
            Dim folders = If(browserExecutableFolder, Environment.GetEnvironmentVariable("PATH")).Split(IO.Path.PathSeparator)
            Dim exe = (From f In folders From n In {"chromium", "chromium-browser"}
                       Let p = IO.Path.Combine(f, n) Where IO.File.Exists(p) Select p).FirstOrDefault()
            If exe Is Nothing Then Throw New WebView2RuntimeNotFoundException("Chromium não encontrado. Instale o pacote chromium.")
            ' WebView2 defaults the profile to a folder beside the executable, named after it and
            ' kept between runs. This stub makes a fresh temporary folder on every call, so
            ' cookies and logins do not survive a restart.
            If userDataFolder Is Nothing Then userDataFolder = IO.Path.Combine(IO.Path.GetTempPath(), "WebView2-" & Guid.NewGuid().ToString("N"))
            Return Task.FromResult(New CoreWebView2Environment(exe, userDataFolder.Replace("\"c, "/"c)))
        End Function
    End Class

    Public Class CoreWebView2Settings
        ''' <summary>
        ''' Nothing in this stub reads the flag, so setting it to False leaves scripts running.
        ''' WebView2 disables scripts from the next navigation.
        ''' </summary>
        Public Property IsScriptEnabled As Boolean = True
    End Class

    Public Class CoreWebView2NavigationCompletedEventArgs
        Inherits EventArgs
    End Class

    Public Class CoreWebView2SourceChangedEventArgs
        Inherits EventArgs
    End Class

    ''' <summary>
    ''' One headless Chromium with one page, driven over its DevTools WebSocket.
    ''' </summary>
    Public Class CoreWebView2
        Implements IDisposable

        Public ReadOnly Property Settings As New CoreWebView2Settings

        Friend Event ProtocolEvent(method As String, params As Dictionary(Of String, Object))

        Private ReadOnly Browser As Process
        Private ReadOnly Socket As New ClientWebSocket
        Private ReadOnly SendLock As New SemaphoreSlim(1)
        Private ReadOnly Pending As New Concurrent.ConcurrentDictionary(Of Integer, TaskCompletionSource(Of Dictionary(Of String, Object)))
        Private ReadOnly Json As New JavaScriptSerializer With {.MaxJsonLength = Integer.MaxValue}
        Private NextId As Integer

        Private Sub New(browser As Process)
            Me.Browser = browser
        End Sub

        Friend Shared Async Function StartAsync(env As CoreWebView2Environment, width As Integer, height As Integer) As Task(Of CoreWebView2)
            IO.Directory.CreateDirectory(env.UserDataFolder)
            Dim portFile = IO.Path.Combine(env.UserDataFolder, "DevToolsActivePort")
            IO.File.Delete(portFile)
            Dim args = "--headless --no-sandbox --disable-gpu --remote-debugging-port=0 --no-first-run --disable-background-networking --disable-component-update --disable-sync" &
                       " --window-size=" & width & "," & height & " --user-data-dir=""" & env.UserDataFolder & """ about:blank"
            Dim core As New CoreWebView2(Process.Start(New ProcessStartInfo(env.BrowserExecutable, args) With {.UseShellExecute = False, .RedirectStandardError = True}))
            core.Browser.BeginErrorReadLine()
            Try
                Dim port As String = Nothing
                For i = 1 To 300
                    If IO.File.Exists(portFile) Then port = IO.File.ReadAllLines(portFile).FirstOrDefault()
                    If Not String.IsNullOrEmpty(port) Then Exit For
                    If core.Browser.HasExited Then Throw New InvalidOperationException("Chromium terminou ao iniciar.")
                    Await Task.Delay(100)
                Next
                Dim list As String
                Using http As New Net.Http.HttpClient
                    list = Await http.GetStringAsync("http://127.0.0.1:" & port & "/json/list")
                End Using
                Dim page = core.Json.Deserialize(Of List(Of Dictionary(Of String, Object)))(list).First(Function(t) CStr(t("type")) = "page")
                Await core.Socket.ConnectAsync(New Uri(CStr(page("webSocketDebuggerUrl"))), CancellationToken.None)
                Task.Run(AddressOf core.ReceiveLoop)
                Await core.SendAsync("Page.enable", Nothing)
                Return core
            Catch
                core.Dispose()
                Throw
            End Try
        End Function

        ''' <summary>
        ''' Sends one protocol command and gives back its result, or throws with the error it got.
        ''' </summary>
        Friend Async Function SendAsync(method As String, params As Object) As Task(Of Dictionary(Of String, Object))
            Dim id = Interlocked.Increment(NextId)
            Dim answer As New TaskCompletionSource(Of Dictionary(Of String, Object))(TaskCreationOptions.RunContinuationsAsynchronously)
            Pending(id) = answer
            Dim message = Json.Serialize(New Dictionary(Of String, Object) From {{"id", id}, {"method", method}, {"params", If(params, New Dictionary(Of String, Object))}})
            Await SendLock.WaitAsync()
            Try
                Await Socket.SendAsync(New ArraySegment(Of Byte)(Encoding.UTF8.GetBytes(message)), WebSocketMessageType.Text, True, CancellationToken.None)
            Finally
                SendLock.Release()
            End Try
            Return Await answer.Task
        End Function

        Private Async Function ReceiveLoop() As Task
            Dim buffer(65535) As Byte
            Dim message As New IO.MemoryStream
            Try
                While Socket.State = WebSocketState.Open
                    Dim got = Await Socket.ReceiveAsync(New ArraySegment(Of Byte)(buffer), CancellationToken.None)
                    If got.MessageType = WebSocketMessageType.Close Then Exit While
                    message.Write(buffer, 0, got.Count)
                    If Not got.EndOfMessage Then Continue While
                    Dim data = Json.Deserialize(Of Dictionary(Of String, Object))(Encoding.UTF8.GetString(message.ToArray()))
                    message.SetLength(0)
                    Dim answer As TaskCompletionSource(Of Dictionary(Of String, Object)) = Nothing
                    If data.ContainsKey("id") AndAlso Pending.TryRemove(CInt(data("id")), answer) Then
                        If data.ContainsKey("error") Then
                            answer.SetException(New InvalidOperationException(Json.Serialize(data("error"))))
                        Else
                            answer.SetResult(CType(data("result"), Dictionary(Of String, Object)))
                        End If
                    ElseIf data.ContainsKey("method") Then
                        RaiseEvent ProtocolEvent(CStr(data("method")), If(TryCast(If(data.ContainsKey("params"), data("params"), Nothing), Dictionary(Of String, Object)), New Dictionary(Of String, Object)))
                    End If
                End While
            Catch ex As Exception
            End Try
            For Each id In Pending.Keys
                Dim answer As TaskCompletionSource(Of Dictionary(Of String, Object)) = Nothing
                If Pending.TryRemove(id, answer) Then answer.TrySetException(New ObjectDisposedException("CoreWebView2"))
            Next
        End Function

        ''' <summary>
        ''' What WebView2 answers: the script's value as JSON text, and "null" for undefined, null
        ''' or a script that throws.
        ''' </summary>
        Public Async Function ExecuteScriptAsync(javaScript As String) As Task(Of String)
            Dim answer = Await SendAsync("Runtime.evaluate", New Dictionary(Of String, Object) From {{"expression", javaScript}, {"returnByValue", True}})
            Dim value = CType(answer("result"), Dictionary(Of String, Object))
            If answer.ContainsKey("exceptionDetails") OrElse Not value.ContainsKey("value") OrElse value("value") Is Nothing Then Return "null"
            Return Json.Serialize(value("value"))
        End Function

        Public Sub Dispose() Implements IDisposable.Dispose
            Try
                Socket.Abort()
                Socket.Dispose()
                If Not Browser.HasExited Then Browser.Kill()
                Browser.WaitForExit(5000)
            Catch ex As Exception
            End Try
        End Sub
    End Class

End Namespace
