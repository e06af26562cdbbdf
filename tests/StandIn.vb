''' <summary>
''' The WsAppP stand-in server, started on a free localhost port for one test, with the program's
''' client and the update's folder pointed at it.
''' </summary>
Friend Class StandIn
    Implements IDisposable

    Private ReadOnly Server As Process
    Public ReadOnly Url As String

    Sub New(ParamArray args As String())
        Dim exe = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "WsAppP.exe")
        Server = Process.Start(New ProcessStartInfo("mono", """" & exe & """ " & String.Join(" ", args)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Url = Server.StandardOutput.ReadLine()
        WsAppP.Url = Url
        Global.P.Lotomania.My.MySettings.Default("PastaSetupMsi") = Url.Replace("WsAppP.asmx", "msi/")
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        If Not Server.HasExited Then Server.Kill()
        Server.WaitForExit()
    End Sub
End Class
