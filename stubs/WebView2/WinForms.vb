' Stand-in for Microsoft.Web.WebView2.WinForms.WebView2 (the WebView2 SDK's control). The page
' runs in the headless Chromium of Core.vb; the control shows it as a picture, kept current, and
' passes a mouse click on it to the page.
Imports Microsoft.Web.WebView2.Core

Namespace Microsoft.Web.WebView2.WinForms

    Public Class WebView2
        Inherits Control

        Public Event NavigationCompleted As EventHandler(Of CoreWebView2NavigationCompletedEventArgs)
        Public Event SourceChanged As EventHandler(Of CoreWebView2SourceChangedEventArgs)

        Public ReadOnly Property CoreWebView2 As CoreWebView2

        Private UiContext As Threading.SynchronizationContext
        Private CurrentSource As Uri
        Private HistoryIndex As Integer
        Private HistoryIds As New List(Of Integer)
        Private Picture As Image
        Private WithEvents PictureTimer As New Timer With {.Interval = 500}
        Private Capturing As Boolean

        Public Sub New()
            BackColor = Color.White
        End Sub

        Public Async Function EnsureCoreWebView2Async(Optional environment As CoreWebView2Environment = Nothing) As Task
            If CoreWebView2 IsNot Nothing Then Return
            If environment Is Nothing Then environment = Await CoreWebView2Environment.CreateAsync()
            UiContext = Threading.SynchronizationContext.Current
            ' The page stays 1234 by 626 until the control's next resize after start. WebView2
            ' sizes the page to the control from the outset.
            _CoreWebView2 = Await CoreWebView2.StartAsync(environment, 1234, 626)
            AddHandler CoreWebView2.ProtocolEvent, AddressOf OnProtocolEvent
            PictureTimer.Start()
        End Function

        Public Property Source As Uri
            Get
                Return CurrentSource
            End Get
            Set(value As Uri)
                ' Before EnsureCoreWebView2Async has finished, this sends nothing, because Send
                ' swallows the failure. WebView2 instead starts its own initialization and then
                ' navigates.
                CurrentSource = value
                Send("Page.navigate", New Dictionary(Of String, Object) From {{"url", value.AbsoluteUri}})
            End Set
        End Property

        Public ReadOnly Property CanGoBack As Boolean
            Get
                Return HistoryIndex > 0
            End Get
        End Property

        Public ReadOnly Property CanGoForward As Boolean
            Get
                Return HistoryIndex < HistoryIds.Count - 1
            End Get
        End Property

        Public Sub Reload()
            Send("Page.reload", Nothing)
        End Sub

        Public Sub GoBack()
            If CanGoBack Then Send("Page.navigateToHistoryEntry", New Dictionary(Of String, Object) From {{"entryId", HistoryIds(HistoryIndex - 1)}})
        End Sub

        Public Sub GoForward()
            If CanGoForward Then Send("Page.navigateToHistoryEntry", New Dictionary(Of String, Object) From {{"entryId", HistoryIds(HistoryIndex + 1)}})
        End Sub

        Private Async Sub Send(method As String, params As Dictionary(Of String, Object))
            Try
                Await CoreWebView2.SendAsync(method, params)
            Catch ex As Exception
            End Try
        End Sub

        ''' <summary>
        ''' Runs on the socket's thread: a main-frame navigation refreshes the history, then raises
        ''' SourceChanged; a finished load raises NavigationCompleted. Both are raised on the UI
        ''' thread.
        ''' </summary>
        Private Async Sub OnProtocolEvent(method As String, params As Dictionary(Of String, Object))
            Try
                If method = "Page.frameNavigated" Then
                    Dim frame = CType(params("frame"), Dictionary(Of String, Object))
                    If frame.ContainsKey("parentId") Then Return
                    Dim history = Await CoreWebView2.SendAsync("Page.getNavigationHistory", Nothing)
                    Dim entries = CType(history("entries"), ArrayList)
                    UiContext.Post(Sub()
                                       CurrentSource = New Uri(CStr(frame("url")))
                                       HistoryIndex = CInt(history("currentIndex"))
                                       HistoryIds = (From en As Dictionary(Of String, Object) In entries Select CInt(en("id"))).ToList()
                                       RaiseEvent SourceChanged(Me, New CoreWebView2SourceChangedEventArgs)
                                   End Sub, Nothing)
                ElseIf method = "Page.loadEventFired" Then
                    UiContext.Post(Sub() RaiseEvent NavigationCompleted(Me, New CoreWebView2NavigationCompletedEventArgs), Nothing)
                End If
            Catch ex As Exception
            End Try
        End Sub

        Private Async Sub PictureTimer_Tick(sender As Object, e As EventArgs) Handles PictureTimer.Tick
            If Capturing OrElse Not Visible Then Return
            Capturing = True
            Try
                Dim shot = Await CoreWebView2.SendAsync("Page.captureScreenshot", New Dictionary(Of String, Object) From {{"format", "png"}})
                Dim old = Picture
                Picture = Image.FromStream(New IO.MemoryStream(Convert.FromBase64String(CStr(shot("data")))))
                If old IsNot Nothing Then old.Dispose()
                Invalidate()
            Catch ex As Exception
            Finally
                Capturing = False
            End Try
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Picture IsNot Nothing Then e.Graphics.DrawImageUnscaled(Picture, 0, 0)
        End Sub

        Protected Overrides Sub OnResize(e As EventArgs)
            MyBase.OnResize(e)
            If CoreWebView2 IsNot Nothing AndAlso Width > 0 AndAlso Height > 0 Then
                Send("Emulation.setDeviceMetricsOverride", New Dictionary(Of String, Object) From {{"width", Width}, {"height", Height}, {"deviceScaleFactor", 1}, {"mobile", False}})
            End If
        End Sub

        Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
            MyBase.OnMouseClick(e)
            If CoreWebView2 Is Nothing OrElse e.Button <> MouseButtons.Left Then Return
            ' Only a left click reaches the page; other buttons, the wheel, movement and keys are
            ' dropped. WebView2 passes all input through.
            For Each kind In {"mousePressed", "mouseReleased"}
                Send("Input.dispatchMouseEvent", New Dictionary(Of String, Object) From {{"type", kind}, {"x", e.X}, {"y", e.Y}, {"button", "left"}, {"clickCount", 1}})
            Next
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then
                PictureTimer.Dispose()
                If CoreWebView2 IsNot Nothing Then CoreWebView2.Dispose()
                If Picture IsNot Nothing Then Picture.Dispose()
            End If
            MyBase.Dispose(disposing)
        End Sub
    End Class

End Namespace
