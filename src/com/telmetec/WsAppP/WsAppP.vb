' Gives the program a SOAP-over-HTTP client for one remote web service. Each public function sends
' a document/literal request and returns the first element of the reply, cast to the declared
' type. Every operation comes in three shapes: a blocking function, a pair of Async overloads that
' return at once, and a private callback that turns the base class's completion arguments into a
' typed Completed event. The constructor reads the endpoint URL from application settings. The
' shadowed Url and UseDefaultCredentials properties share one flag, so default credentials
' switched on for a localhost endpoint are switched off again when the URL moves elsewhere, unless
' a caller set them explicitly.
Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.telmetec.WsAppP
    
    ''' <summary>
    ''' The binding name and namespace in these attributes must match the service description,
    ''' because the base class uses them to build every request. DebuggerStepThrough makes the
    ''' debugger step over this class's members.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.8.9037.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="WsAppPSoap", [Namespace]:="http://telmetec.com//")>  _
    Public Class WsAppP
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Completion callbacks are cached one per operation. Each Async overload fills its field
        ''' on first use and reuses it afterwards, so repeated calls do not allocate a new delegate.
        ''' </summary>
        Private ConexaoAtivaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LeggeNuovaSenhaSerialLotofacilOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LeggeVersionePlotofacilOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagCarringoLotofacilComUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LeggeNuovaSenhaSerialMegasenaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LeggeVersionePmegasenaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagCarringoMegasenaComUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LeggeNuovaSenhaSerialLotomaniaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private LeggeVersionePlotomaniaOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagCarringoLotomaniaComUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' The 2019 variant has its own callback field, event and result type, separate from
        ''' TagCarringoLotomaniaComUser, so their completions never mix.
        ''' </summary>
        Private TagCarringoLotomaniaComUser2019OperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagCarringoQuinaComUserOperationCompleted As System.Threading.SendOrPostCallback
        
        Private TagCarringoDuplasenaComUserOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' True once a caller has set UseDefaultCredentials, or when the constructor found a
        ''' non-local URL. While it is False, the Url setter may turn default credentials off again.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        ''' <summary>
        ''' After construction the client points at the settings URL, and default credentials are on
        ''' only when that URL passes IsLocalFileSystemWebService.
        ''' </summary>
        Public Sub New()
            MyBase.New
            ' This assignment goes through the shadowed Url setter. MyBase.Url has not been set
            ' yet at this point, so the setter's credential check does not fire and the value is
            ' stored as it is.
            Me.Url = My.MySettings.Default.P_Lotomania_com_telmetec_WsAppP_WsAppP
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                ' Going through the shadowed property marks the credentials as explicitly set, so
                ' the next line must come after this one to clear the flag again.
                Me.UseDefaultCredentials = true
                ' With the flag cleared, the credentials count as chosen automatically, and a
                ' later move to a non-local URL will undo them.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' For a non-local URL the current credential setting is treated as final, so later
                ' Url changes never touch it.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows MyBase.Url so that changing the endpoint can also reset the credential choice
        ''' made in the constructor.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' All three conditions must hold: the old URL was local, no caller chose
                ' credentials, and the new URL is not local. Moving from one local URL to another,
                ' or setting credentials by hand first, leaves the current value alone.
                ' IsLocalFileSystemWebService builds a Uri, so a malformed non-empty value throws
                ' here before anything is stored.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    ' This writes MyBase directly instead of the shadowed property, so the flag
                    ' stays False and later URL changes are still checked the same way.
                    MyBase.UseDefaultCredentials = false
                End If
                ' The new URL is stored only after the credential decision, because the check
                ' above needs the old value from MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        ''' <summary>
        ''' Shadows the base property so that any assignment, even one that repeats the current
        ''' value, records an explicit caller choice.
        ''' </summary>
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Once this is True, the Url setter never changes the credentials again for the
                ' life of this instance.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Raised once for each ConexaoAtivaAsync call when it completes, fails or is cancelled.
        ''' Handlers should check Error and Cancelled before reading the result.
        ''' </summary>
        Public Event ConexaoAtivaCompleted As ConexaoAtivaCompletedEventHandler
        
        Public Event LeggeNuovaSenhaSerialLotofacilCompleted As LeggeNuovaSenhaSerialLotofacilCompletedEventHandler
        
        Public Event LeggeVersionePlotofacilCompleted As LeggeVersionePlotofacilCompletedEventHandler
        
        Public Event TagCarringoLotofacilComUserCompleted As TagCarringoLotofacilComUserCompletedEventHandler
        
        Public Event LeggeNuovaSenhaSerialMegasenaCompleted As LeggeNuovaSenhaSerialMegasenaCompletedEventHandler
        
        Public Event LeggeVersionePmegasenaCompleted As LeggeVersionePmegasenaCompletedEventHandler
        
        Public Event TagCarringoMegasenaComUserCompleted As TagCarringoMegasenaComUserCompletedEventHandler
        
        Public Event LeggeNuovaSenhaSerialLotomaniaCompleted As LeggeNuovaSenhaSerialLotomaniaCompletedEventHandler
        
        Public Event LeggeVersionePlotomaniaCompleted As LeggeVersionePlotomaniaCompletedEventHandler
        
        Public Event TagCarringoLotomaniaComUserCompleted As TagCarringoLotomaniaComUserCompletedEventHandler
        
        Public Event TagCarringoLotomaniaComUser2019Completed As TagCarringoLotomaniaComUser2019CompletedEventHandler
        
        Public Event TagCarringoQuinaComUserCompleted As TagCarringoQuinaComUserCompletedEventHandler
        
        Public Event TagCarringoDuplasenaComUserCompleted As TagCarringoDuplasenaComUserCompletedEventHandler
        
        ''' <summary>
        ''' The first argument is the SOAPAction header. Wrapped literal style puts the parameters
        ''' as child elements of one element named after the operation, in the given namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telmetec.com//ConexaoAtiva", RequestNamespace:="http://telmetec.com//", ResponseNamespace:="http://telmetec.com//", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function ConexaoAtiva(ByVal Pw As String) As Boolean
            ' Blocks the calling thread until the reply arrives. The name passed to Invoke must
            ' match this method's name, because the base class finds the SOAP attributes by
            ' looking that name up on this class. The array is serialized by position, so its
            ' order must follow the parameter list. Transport failures surface as WebException and
            ' server faults as SoapException.
            Dim results() As Object = Me.Invoke("ConexaoAtiva", New Object() {Pw})
            ' The reply's first element holds the return value. With Option Strict Off, CType
            ' converts it at run time and throws if the types do not fit.
            Return CType(results(0),Boolean)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState. Such a call cannot be singled out later through
        ''' CancelAsync.
        ''' </summary>
        Public Overloads Sub ConexaoAtivaAsync(ByVal Pw As String)
            Me.ConexaoAtivaAsync(Pw, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once, and the result arrives through ConexaoAtivaCompleted. The base class
        ''' requires a userState that is not already in use by another pending call. It passes the
        ''' same object back in the event arguments so the caller can match replies to requests.
        ''' </summary>
        Public Overloads Sub ConexaoAtivaAsync(ByVal Pw As String, ByVal userState As Object)
            If (Me.ConexaoAtivaOperationCompleted Is Nothing) Then
                Me.ConexaoAtivaOperationCompleted = AddressOf Me.OnConexaoAtivaOperationCompleted
            End If
            ' The base class captures the current synchronization context here. The callback is
            ' later posted through it, so in a UI program the Completed event runs on the thread
            ' that started the call.
            Me.InvokeAsync("ConexaoAtiva", New Object() {Pw}, Me.ConexaoAtivaOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' arg is the InvokeCompletedEventArgs built by the base class. It carries the result
        ''' array, any exception, the cancelled flag and the caller's userState.
        ''' </summary>
        Private Sub OnConexaoAtivaOperationCompleted(ByVal arg As Object)
            ' ConexaoAtivaCompletedEvent is the hidden field that backs the event in Visual Basic.
            ' When no handler is attached, the completion is dropped and the reply is never read.
            If (Not (Me.ConexaoAtivaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' The arguments are copied unchanged into the typed event args. Reading a result
                ' from them when Error is set or Cancelled is True is left to that type.
                RaiseEvent ConexaoAtivaCompleted(Me, New ConexaoAtivaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The request carries four string elements, in the order SenhaDigitada, Mac, Serial,
        ''' NomePc. The server maps them by name, so renaming a parameter changes the request.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telmetec.com//LeggeNuovaSenhaSerialLotofacil", RequestNamespace:="http://telmetec.com//", ResponseNamespace:="http://telmetec.com//", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LeggeNuovaSenhaSerialLotofacil(ByVal SenhaDigitada As String, ByVal Mac As String, ByVal Serial As String, ByVal NomePc As String) As String
            ' Same blocking pattern as ConexaoAtiva. The object array must keep the four values in
            ' parameter order.
            Dim results() As Object = Me.Invoke("LeggeNuovaSenhaSerialLotofacil", New Object() {SenhaDigitada, Mac, Serial, NomePc})
            ' A String reply. A missing element comes back as Nothing rather than raising an error
            ' here.
            Return CType(results(0),String)
        End Function
        
        ''' <summary>
        ''' Convenience overload that passes Nothing as userState, the same as ConexaoAtivaAsync's
        ''' short form.
        ''' </summary>
        Public Overloads Sub LeggeNuovaSenhaSerialLotofacilAsync(ByVal SenhaDigitada As String, ByVal Mac As String, ByVal Serial As String, ByVal NomePc As String)
            Me.LeggeNuovaSenhaSerialLotofacilAsync(SenhaDigitada, Mac, Serial, NomePc, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once. The string result is delivered through
        ''' LeggeNuovaSenhaSerialLotofacilCompleted, and any error arrives in the event args instead
        ''' of being thrown here.
        ''' </summary>
        Public Overloads Sub LeggeNuovaSenhaSerialLotofacilAsync(ByVal SenhaDigitada As String, ByVal Mac As String, ByVal Serial As String, ByVal NomePc As String, ByVal userState As Object)
            If (Me.LeggeNuovaSenhaSerialLotofacilOperationCompleted Is Nothing) Then
                Me.LeggeNuovaSenhaSerialLotofacilOperationCompleted = AddressOf Me.OnLeggeNuovaSenhaSerialLotofacilOperationCompleted
            End If
            ' The operation name and argument order here must match the blocking method above
            ' exactly.
            Me.InvokeAsync("LeggeNuovaSenhaSerialLotofacil", New Object() {SenhaDigitada, Mac, Serial, NomePc}, Me.LeggeNuovaSenhaSerialLotofacilOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the completion only when a handler is attached, as
        ''' OnConexaoAtivaOperationCompleted does.
        ''' </summary>
        Private Sub OnLeggeNuovaSenhaSerialLotofacilOperationCompleted(ByVal arg As Object)
            If (Not (Me.LeggeNuovaSenhaSerialLotofacilCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LeggeNuovaSenhaSerialLotofacilCompleted(Me, New LeggeNuovaSenhaSerialLotofacilCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Takes a single Pwws string element and replies with a string.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telmetec.com//LeggeVersionePlotofacil", RequestNamespace:="http://telmetec.com//", ResponseNamespace:="http://telmetec.com//", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LeggeVersionePlotofacil(ByVal Pwws As String) As String
            ' Blocks until the reply arrives, following the same Invoke pattern as the other
            ' operations.
            Dim results() As Object = Me.Invoke("LeggeVersionePlotofacil", New Object() {Pwws})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LeggeVersionePlotofacilAsync(ByVal Pwws As String)
            Me.LeggeVersionePlotofacilAsync(Pwws, Nothing)
        End Sub
        
        Public Overloads Sub LeggeVersionePlotofacilAsync(ByVal Pwws As String, ByVal userState As Object)
            If (Me.LeggeVersionePlotofacilOperationCompleted Is Nothing) Then
                Me.LeggeVersionePlotofacilOperationCompleted = AddressOf Me.OnLeggeVersionePlotofacilOperationCompleted
            End If
            Me.InvokeAsync("LeggeVersionePlotofacil", New Object() {Pwws}, Me.LeggeVersionePlotofacilOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Raises LeggeVersionePlotofacilCompleted with the result, error, cancelled flag and
        ''' userState, or does nothing when no handler is attached.
        ''' </summary>
        Private Sub OnLeggeVersionePlotofacilOperationCompleted(ByVal arg As Object)
            If (Not (Me.LeggeVersionePlotofacilCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LeggeVersionePlotofacilCompleted(Me, New LeggeVersionePlotofacilCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply element is deserialized into TipoCarrinhoLotofacil through XML serialization,
        ''' so that type's shape must match the element the server sends.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telmetec.com//TagCarringoLotofacilComUser", RequestNamespace:="http://telmetec.com//", ResponseNamespace:="http://telmetec.com//", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagCarringoLotofacilComUser(ByVal UserName As String) As TipoCarrinhoLotofacil
            Dim results() As Object = Me.Invoke("TagCarringoLotofacilComUser", New Object() {UserName})
            ' The cast succeeds only when the serializer produced a TipoCarrinhoLotofacil, or
            ' Nothing for an empty reply.
            Return CType(results(0),TipoCarrinhoLotofacil)
        End Function
        
        Public Overloads Sub TagCarringoLotofacilComUserAsync(ByVal UserName As String)
            Me.TagCarringoLotofacilComUserAsync(UserName, Nothing)
        End Sub
        
        ''' <summary>
        ''' The result type reaches handlers through TagCarringoLotofacilComUserCompletedEventArgs,
        ''' built from the raw result array.
        ''' </summary>
        Public Overloads Sub TagCarringoLotofacilComUserAsync(ByVal UserName As String, ByVal userState As Object)
            If (Me.TagCarringoLotofacilComUserOperationCompleted Is Nothing) Then
                Me.TagCarringoLotofacilComUserOperationCompleted = AddressOf Me.OnTagCarringoLotofacilComUserOperationCompleted
            End If
            Me.InvokeAsync("TagCarringoLotofacilComUser", New Object() {UserName}, Me.TagCarringoLotofacilComUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagCarringoLotofacilComUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagCarringoLotofacilComUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TagCarringoLotofacilComUserCompleted(Me, New TagCarringoLotofacilComUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same four-string request shape as the Lotofacil variant, under a different SOAPAction
        ''' and operation name.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telmetec.com//LeggeNuovaSenhaSerialMegasena", RequestNamespace:="http://telmetec.com//", ResponseNamespace:="http://telmetec.com//", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LeggeNuovaSenhaSerialMegasena(ByVal SenhaDigitada As String, ByVal Mac As String, ByVal Serial As String, ByVal NomePc As String) As String
            ' Argument order SenhaDigitada, Mac, Serial, NomePc must stay in step with the
            ' parameter list.
            Dim results() As Object = Me.Invoke("LeggeNuovaSenhaSerialMegasena", New Object() {SenhaDigitada, Mac, Serial, NomePc})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LeggeNuovaSenhaSerialMegasenaAsync(ByVal SenhaDigitada As String, ByVal Mac As String, ByVal Serial As String, ByVal NomePc As String)
            Me.LeggeNuovaSenhaSerialMegasenaAsync(SenhaDigitada, Mac, Serial, NomePc, Nothing)
        End Sub
        
        Public Overloads Sub LeggeNuovaSenhaSerialMegasenaAsync(ByVal SenhaDigitada As String, ByVal Mac As String, ByVal Serial As String, ByVal NomePc As String, ByVal userState As Object)
            If (Me.LeggeNuovaSenhaSerialMegasenaOperationCompleted Is Nothing) Then
                Me.LeggeNuovaSenhaSerialMegasenaOperationCompleted = AddressOf Me.OnLeggeNuovaSenhaSerialMegasenaOperationCompleted
            End If
            Me.InvokeAsync("LeggeNuovaSenhaSerialMegasena", New Object() {SenhaDigitada, Mac, Serial, NomePc}, Me.LeggeNuovaSenhaSerialMegasenaOperationCompleted, userState)
        End Sub
        
        Private Sub OnLeggeNuovaSenhaSerialMegasenaOperationCompleted(ByVal arg As Object)
            If (Not (Me.LeggeNuovaSenhaSerialMegasenaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LeggeNuovaSenhaSerialMegasenaCompleted(Me, New LeggeNuovaSenhaSerialMegasenaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same single-Pwws, string-reply shape as LeggeVersionePlotofacil.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telmetec.com//LeggeVersionePmegasena", RequestNamespace:="http://telmetec.com//", ResponseNamespace:="http://telmetec.com//", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LeggeVersionePmegasena(ByVal Pwws As String) As String
            ' The string passed to Invoke must equal this method's name for the base class to find
            ' its SOAP attributes.
            Dim results() As Object = Me.Invoke("LeggeVersionePmegasena", New Object() {Pwws})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LeggeVersionePmegasenaAsync(ByVal Pwws As String)
            Me.LeggeVersionePmegasenaAsync(Pwws, Nothing)
        End Sub
        
        Public Overloads Sub LeggeVersionePmegasenaAsync(ByVal Pwws As String, ByVal userState As Object)
            If (Me.LeggeVersionePmegasenaOperationCompleted Is Nothing) Then
                Me.LeggeVersionePmegasenaOperationCompleted = AddressOf Me.OnLeggeVersionePmegasenaOperationCompleted
            End If
            Me.InvokeAsync("LeggeVersionePmegasena", New Object() {Pwws}, Me.LeggeVersionePmegasenaOperationCompleted, userState)
        End Sub
        
        Private Sub OnLeggeVersionePmegasenaOperationCompleted(ByVal arg As Object)
            If (Not (Me.LeggeVersionePmegasenaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LeggeVersionePmegasenaCompleted(Me, New LeggeVersionePmegasenaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply element is read into TipoCarrinhoMegasena through XML serialization.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telmetec.com//TagCarringoMegasenaComUser", RequestNamespace:="http://telmetec.com//", ResponseNamespace:="http://telmetec.com//", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagCarringoMegasenaComUser(ByVal UserName As String) As TipoCarrinhoMegasena
            Dim results() As Object = Me.Invoke("TagCarringoMegasenaComUser", New Object() {UserName})
            ' Throws at run time if the deserialized value is not a TipoCarrinhoMegasena.
            Return CType(results(0),TipoCarrinhoMegasena)
        End Function
        
        Public Overloads Sub TagCarringoMegasenaComUserAsync(ByVal UserName As String)
            Me.TagCarringoMegasenaComUserAsync(UserName, Nothing)
        End Sub
        
        Public Overloads Sub TagCarringoMegasenaComUserAsync(ByVal UserName As String, ByVal userState As Object)
            If (Me.TagCarringoMegasenaComUserOperationCompleted Is Nothing) Then
                Me.TagCarringoMegasenaComUserOperationCompleted = AddressOf Me.OnTagCarringoMegasenaComUserOperationCompleted
            End If
            Me.InvokeAsync("TagCarringoMegasenaComUser", New Object() {UserName}, Me.TagCarringoMegasenaComUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagCarringoMegasenaComUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagCarringoMegasenaComUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TagCarringoMegasenaComUserCompleted(Me, New TagCarringoMegasenaComUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same four-string request shape as the Lotofacil and Megasena variants.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telmetec.com//LeggeNuovaSenhaSerialLotomania", RequestNamespace:="http://telmetec.com//", ResponseNamespace:="http://telmetec.com//", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LeggeNuovaSenhaSerialLotomania(ByVal SenhaDigitada As String, ByVal Mac As String, ByVal Serial As String, ByVal NomePc As String) As String
            ' Blocks the caller. The four values are serialized in the order given here.
            Dim results() As Object = Me.Invoke("LeggeNuovaSenhaSerialLotomania", New Object() {SenhaDigitada, Mac, Serial, NomePc})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LeggeNuovaSenhaSerialLotomaniaAsync(ByVal SenhaDigitada As String, ByVal Mac As String, ByVal Serial As String, ByVal NomePc As String)
            Me.LeggeNuovaSenhaSerialLotomaniaAsync(SenhaDigitada, Mac, Serial, NomePc, Nothing)
        End Sub
        
        Public Overloads Sub LeggeNuovaSenhaSerialLotomaniaAsync(ByVal SenhaDigitada As String, ByVal Mac As String, ByVal Serial As String, ByVal NomePc As String, ByVal userState As Object)
            If (Me.LeggeNuovaSenhaSerialLotomaniaOperationCompleted Is Nothing) Then
                Me.LeggeNuovaSenhaSerialLotomaniaOperationCompleted = AddressOf Me.OnLeggeNuovaSenhaSerialLotomaniaOperationCompleted
            End If
            Me.InvokeAsync("LeggeNuovaSenhaSerialLotomania", New Object() {SenhaDigitada, Mac, Serial, NomePc}, Me.LeggeNuovaSenhaSerialLotomaniaOperationCompleted, userState)
        End Sub
        
        Private Sub OnLeggeNuovaSenhaSerialLotomaniaOperationCompleted(ByVal arg As Object)
            If (Not (Me.LeggeNuovaSenhaSerialLotomaniaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LeggeNuovaSenhaSerialLotomaniaCompleted(Me, New LeggeNuovaSenhaSerialLotomaniaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Same single-Pwws, string-reply shape as the other LeggeVersione operations.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telmetec.com//LeggeVersionePlotomania", RequestNamespace:="http://telmetec.com//", ResponseNamespace:="http://telmetec.com//", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function LeggeVersionePlotomania(ByVal Pwws As String) As String
            Dim results() As Object = Me.Invoke("LeggeVersionePlotomania", New Object() {Pwws})
            Return CType(results(0),String)
        End Function
        
        Public Overloads Sub LeggeVersionePlotomaniaAsync(ByVal Pwws As String)
            Me.LeggeVersionePlotomaniaAsync(Pwws, Nothing)
        End Sub
        
        Public Overloads Sub LeggeVersionePlotomaniaAsync(ByVal Pwws As String, ByVal userState As Object)
            If (Me.LeggeVersionePlotomaniaOperationCompleted Is Nothing) Then
                Me.LeggeVersionePlotomaniaOperationCompleted = AddressOf Me.OnLeggeVersionePlotomaniaOperationCompleted
            End If
            Me.InvokeAsync("LeggeVersionePlotomania", New Object() {Pwws}, Me.LeggeVersionePlotomaniaOperationCompleted, userState)
        End Sub
        
        Private Sub OnLeggeVersionePlotomaniaOperationCompleted(ByVal arg As Object)
            If (Not (Me.LeggeVersionePlotomaniaCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent LeggeVersionePlotomaniaCompleted(Me, New LeggeVersionePlotomaniaCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply element is read into TipoCarrinhoLotomania.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telmetec.com//TagCarringoLotomaniaComUser", RequestNamespace:="http://telmetec.com//", ResponseNamespace:="http://telmetec.com//", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagCarringoLotomaniaComUser(ByVal UserName As String) As TipoCarrinhoLotomania
            Dim results() As Object = Me.Invoke("TagCarringoLotomaniaComUser", New Object() {UserName})
            ' Throws at run time if the deserialized value is not a TipoCarrinhoLotomania.
            Return CType(results(0),TipoCarrinhoLotomania)
        End Function
        
        Public Overloads Sub TagCarringoLotomaniaComUserAsync(ByVal UserName As String)
            Me.TagCarringoLotomaniaComUserAsync(UserName, Nothing)
        End Sub
        
        Public Overloads Sub TagCarringoLotomaniaComUserAsync(ByVal UserName As String, ByVal userState As Object)
            If (Me.TagCarringoLotomaniaComUserOperationCompleted Is Nothing) Then
                Me.TagCarringoLotomaniaComUserOperationCompleted = AddressOf Me.OnTagCarringoLotomaniaComUserOperationCompleted
            End If
            Me.InvokeAsync("TagCarringoLotomaniaComUser", New Object() {UserName}, Me.TagCarringoLotomaniaComUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagCarringoLotomaniaComUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagCarringoLotomaniaComUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TagCarringoLotomaniaComUserCompleted(Me, New TagCarringoLotomaniaComUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' A separate operation from TagCarringoLotomaniaComUser, with its own SOAPAction and
        ''' result type TipoCarrinhoLotomania2019.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telmetec.com//TagCarringoLotomaniaComUser2019", RequestNamespace:="http://telmetec.com//", ResponseNamespace:="http://telmetec.com//", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagCarringoLotomaniaComUser2019(ByVal UserName As String) As TipoCarrinhoLotomania2019
            Dim results() As Object = Me.Invoke("TagCarringoLotomaniaComUser2019", New Object() {UserName})
            ' The cast targets TipoCarrinhoLotomania2019, not TipoCarrinhoLotomania, so the two
            ' result types cannot be swapped.
            Return CType(results(0),TipoCarrinhoLotomania2019)
        End Function
        
        Public Overloads Sub TagCarringoLotomaniaComUser2019Async(ByVal UserName As String)
            Me.TagCarringoLotomaniaComUser2019Async(UserName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Uses its own cached callback, so its completions raise only
        ''' TagCarringoLotomaniaComUser2019Completed.
        ''' </summary>
        Public Overloads Sub TagCarringoLotomaniaComUser2019Async(ByVal UserName As String, ByVal userState As Object)
            If (Me.TagCarringoLotomaniaComUser2019OperationCompleted Is Nothing) Then
                Me.TagCarringoLotomaniaComUser2019OperationCompleted = AddressOf Me.OnTagCarringoLotomaniaComUser2019OperationCompleted
            End If
            Me.InvokeAsync("TagCarringoLotomaniaComUser2019", New Object() {UserName}, Me.TagCarringoLotomaniaComUser2019OperationCompleted, userState)
        End Sub
        
        Private Sub OnTagCarringoLotomaniaComUser2019OperationCompleted(ByVal arg As Object)
            If (Not (Me.TagCarringoLotomaniaComUser2019CompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TagCarringoLotomaniaComUser2019Completed(Me, New TagCarringoLotomaniaComUser2019CompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply element is read into TipoCarrinhoQuina.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telmetec.com//TagCarringoQuinaComUser", RequestNamespace:="http://telmetec.com//", ResponseNamespace:="http://telmetec.com//", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagCarringoQuinaComUser(ByVal UserName As String) As TipoCarrinhoQuina
            Dim results() As Object = Me.Invoke("TagCarringoQuinaComUser", New Object() {UserName})
            ' Throws at run time if the deserialized value is not a TipoCarrinhoQuina.
            Return CType(results(0),TipoCarrinhoQuina)
        End Function
        
        Public Overloads Sub TagCarringoQuinaComUserAsync(ByVal UserName As String)
            Me.TagCarringoQuinaComUserAsync(UserName, Nothing)
        End Sub
        
        Public Overloads Sub TagCarringoQuinaComUserAsync(ByVal UserName As String, ByVal userState As Object)
            If (Me.TagCarringoQuinaComUserOperationCompleted Is Nothing) Then
                Me.TagCarringoQuinaComUserOperationCompleted = AddressOf Me.OnTagCarringoQuinaComUserOperationCompleted
            End If
            Me.InvokeAsync("TagCarringoQuinaComUser", New Object() {UserName}, Me.TagCarringoQuinaComUserOperationCompleted, userState)
        End Sub
        
        Private Sub OnTagCarringoQuinaComUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagCarringoQuinaComUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TagCarringoQuinaComUserCompleted(Me, New TagCarringoQuinaComUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' The reply element is read into TipoCarrinhoDuplasena.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://telmetec.com//TagCarringoDuplasenaComUser", RequestNamespace:="http://telmetec.com//", ResponseNamespace:="http://telmetec.com//", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function TagCarringoDuplasenaComUser(ByVal UserName As String) As TipoCarrinhoDuplasena
            Dim results() As Object = Me.Invoke("TagCarringoDuplasenaComUser", New Object() {UserName})
            ' Throws at run time if the deserialized value is not a TipoCarrinhoDuplasena.
            Return CType(results(0),TipoCarrinhoDuplasena)
        End Function
        
        Public Overloads Sub TagCarringoDuplasenaComUserAsync(ByVal UserName As String)
            Me.TagCarringoDuplasenaComUserAsync(UserName, Nothing)
        End Sub
        
        ''' <summary>
        ''' Returns at once. The result, or the error, is delivered through
        ''' TagCarringoDuplasenaComUserCompleted.
        ''' </summary>
        Public Overloads Sub TagCarringoDuplasenaComUserAsync(ByVal UserName As String, ByVal userState As Object)
            If (Me.TagCarringoDuplasenaComUserOperationCompleted Is Nothing) Then
                Me.TagCarringoDuplasenaComUserOperationCompleted = AddressOf Me.OnTagCarringoDuplasenaComUserOperationCompleted
            End If
            ' Same Invoke name and argument order as the blocking method above.
            Me.InvokeAsync("TagCarringoDuplasenaComUser", New Object() {UserName}, Me.TagCarringoDuplasenaComUserOperationCompleted, userState)
        End Sub
        
        ''' <summary>
        ''' Forwards the completion only when a handler is attached, as the other callbacks do.
        ''' </summary>
        Private Sub OnTagCarringoDuplasenaComUserOperationCompleted(ByVal arg As Object)
            If (Not (Me.TagCarringoDuplasenaComUserCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent TagCarringoDuplasenaComUserCompleted(Me, New TagCarringoDuplasenaComUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending asynchronous call that was started with this userState. Its
        ''' Completed event still fires, with Cancelled set to True.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Calls started with a Nothing userState cannot be picked out this way.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Decides whether the client should use default credentials automatically: a URL counts
        ''' only when its host is localhost and its port is 1024 or higher.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            ' Nothing and the empty-string object return False before any Uri is built. This lets
            ' the Url setter run before MyBase.Url has ever been set.
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            ' A relative or malformed URL throws UriFormatException here, so such values are
            ' rejected before they reach MyBase.Url.
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                ' Only a high-port localhost endpoint reaches this point. The constructor then
                ' turns default credentials on for it.
                Return true
            End If
            ' Any other host, including an IP address for the local machine, is treated as not
            ' local.
            Return false
        End Function
    End Class
    
End Namespace
