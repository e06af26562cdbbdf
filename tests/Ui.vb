Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs each test's body on one long-lived UI thread with a WinForms synchronization context, as
''' the program's own thread is, and answers the modal dialogs that the code under test opens.
''' </summary>
Friend Module Ui
    Private ReadOnly Work As New Concurrent.BlockingCollection(Of Action)
    Private ReadOnly Worker As Thread = StartWorker()
    ''' <summary>
    ''' The first failure in a dialog's responder, thrown again when the test's body ends.
    ''' </summary>
    Private Failure As Exception

    Private Function StartWorker() As Thread
        Dim t As New Thread(Sub()
                                SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
                                For Each item In Work.GetConsumingEnumerable()
                                    item()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    Sub Run(body As Action)
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEventSlim
        Work.Add(Sub()
                     Try
                         Failure = Nothing
                         body()
                         If Failure IsNot Nothing Then Throw Failure
                     Catch ex As Exception
                         failure = ex
                     Finally
                         For Each f In Application.OpenForms.Cast(Of Form).ToList()
                             f.Dispose()
                         Next
                         done.Set()
                     End Try
                 End Sub)
        If Not done.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The UI thread is stuck. " & If(Failure Is Nothing, "", Failure.ToString()))
        If failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
    End Sub

    ''' <summary>
    ''' Pumps the UI thread's messages until the condition holds; False when it never did.
    ''' </summary>
    Function WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 20) As Boolean
        Dim limit = DateTime.Now.AddSeconds(seconds)
        While Not condition()
            If DateTime.Now > limit Then Return False
            Application.DoEvents()
            Thread.Sleep(20)
        End While
        Return True
    End Function

    ''' <summary>
    ''' While the returned object lives, every modal form that opens is handed to the responder,
    ''' which closes it with a DialogResult (None leaves it open). Message boxes' texts are kept.
    ''' </summary>
    Function Answer(responder As Func(Of Form, DialogResult)) As Answers
        Return New Answers(responder)
    End Function

    Friend Class Answers
        Implements IDisposable
        Public ReadOnly Messages As New List(Of String)
        Private ReadOnly Timer As New Windows.Forms.Timer With {.Interval = 100}

        Private ReadOnly InHand As New HashSet(Of Form)

        ''' <summary>
        ''' The responder runs after the tick, so that the dialogs it opens in turn get answered
        ''' too (Mono fires no tick while one is running).
        ''' </summary>
        Sub New(responder As Func(Of Form, DialogResult))
            AddHandler Timer.Tick, Sub()
                                       For Each f In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Modal AndAlso x.Visible AndAlso Not InHand.Contains(x)).ToList()
                                           InHand.Add(f)
                                           f.BeginInvoke(Sub()
                                                             Try
                                                                 Dim text = MessageText(f)
                                                                 Dim result = responder(f)
                                                                 If result <> DialogResult.None Then
                                                                     If text IsNot Nothing Then Messages.Add(text)
                                                                     f.DialogResult = result
                                                                 End If
                                                             Catch ex As Exception
                                                                 Failure = If(Failure, ex)
                                                                 f.DialogResult = DialogResult.Abort
                                                             End Try
                                                             InHand.Remove(f)
                                                         End Sub)
                                       Next
                                   End Sub
            Timer.Start()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Timer.Dispose()
            If Failure IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(Failure).Throw()
        End Sub
    End Class

    ''' <summary>
    ''' The text of a message box (Mono's MessageBoxForm keeps it in a private field), else Nothing.
    ''' </summary>
    Function MessageText(f As Form) As String
        Dim field = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return If(field Is Nothing, Nothing, CStr(field.GetValue(f)))
    End Function

    ''' <summary>
    ''' Shows the main window and waits until its start-up activation dialog has come and gone, as
    ''' a person deals with it before using the menus.
    ''' </summary>
    Sub ShowMain(main As Inicio)
        main.Show()
        Assert.True(WaitFor(Function() Not main.TimerAtivar.Enabled AndAlso Not Application.OpenForms.OfType(Of Ativar).Any(Function(a) a.Visible)))
    End Sub

    Function PrivateField(target As Object, name As String) As Object
        Return target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    Sub SetPrivateField(target As Object, name As String, value As Object)
        target.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(target, value)
    End Sub

    Function Bet(numbers As IEnumerable(Of Integer)) As TipoColonna
        Return AddColonnaExcelListString(numbers.Select(Function(n) CStr(n)).ToArray())
    End Function

    Sub Invoke(target As Object, handler As String, Optional e As EventArgs = Nothing)
        target.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(target, {target, If(e, EventArgs.Empty)})
    End Sub

    ''' <summary>
    ''' The program's keys in Mono's registry (a home of the tests' own), removed.
    ''' </summary>
    Sub FreshRegistry()
        For Each key In {"Software\Win64", "Software\P.Lotomania"}
            Microsoft.Win32.Registry.CurrentUser.DeleteSubKeyTree(key, False)
        Next
        ListaColonne.Clear()
        UsuarioAtivo = False
        NomeJogo = ""
        AssegnaVariabiliInizio()
    End Sub
End Module
