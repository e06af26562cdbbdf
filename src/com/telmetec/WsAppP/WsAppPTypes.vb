Option Strict Off
Option Explicit On

Imports System.Xml.Serialization

Namespace com.telmetec.WsAppP

    ''' <summary>
    ''' The generated companions of the WsAppP proxy: each operation's Completed delegate and event
    ''' arguments, and the service's return types.
    ''' </summary>
    Public Class WsAppPCompletedEventArgs(Of T)
        Inherits System.ComponentModel.AsyncCompletedEventArgs

        ''' <summary>
        ''' Holds the operation's return values in the order the proxy hands them over; Result reads
        ''' only the first one.
        ''' </summary>
        Private results() As Object

        ''' <summary>
        ''' Friend, so only code in this assembly builds these arguments. The array is stored as
        ''' given, not copied, so later writes to it show through Result.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            ' The base class keeps the error, the cancelled flag and the caller's userState, and
            ' RaiseExceptionIfNecessary checks them later.
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub

        ''' <summary>
        ''' Throws the call's error, or InvalidOperationException when it was cancelled.
        ''' </summary>
        Public ReadOnly Property Result() As T
            Get
                ' Checked before the index so that a failed or cancelled call never reaches
                ' results. AsyncCompletedEventArgs wraps an error in TargetInvocationException,
                ' with the service's own exception as InnerException. A handler that catches a
                ' specific exception type must therefore look at InnerException.
                Me.RaiseExceptionIfNecessary()
                ' With Option Strict Off, CType converts late. A Nothing element gives False for T
                ' = Boolean and stays Nothing for String. An element of another reference type
                ' throws InvalidCastException, and an empty or Nothing array throws here before
                ' any conversion.
                Return CType(Me.results(0), T)
            End Get
        End Property
    End Class

    ''' <summary>
    ''' Every operation below gets the same pair, a delegate and an arguments class that only fixes
    ''' T. Here T is Boolean, so a handler must read Result inside a Try: a failed call throws there
    ''' instead of giving False.
    ''' </summary>
    Public Delegate Sub ConexaoAtivaCompletedEventHandler(ByVal sender As Object, ByVal e As ConexaoAtivaCompletedEventArgs)

    Public Class ConexaoAtivaCompletedEventArgs
        Inherits WsAppPCompletedEventArgs(Of Boolean)
        ''' <summary>
        ''' Only forwards to the generic base; no class in this file adds state or checks of its
        ''' own.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Result is a String, as for every serial and version operation here; nothing in these classes
    ''' parses or checks its format.
    ''' </summary>
    Public Delegate Sub LeggeNuovaSenhaSerialLotofacilCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeNuovaSenhaSerialLotofacilCompletedEventArgs)

    Public Class LeggeNuovaSenhaSerialLotofacilCompletedEventArgs
        Inherits WsAppPCompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Delegate Sub LeggeVersionePlotofacilCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeVersionePlotofacilCompletedEventArgs)

    Public Class LeggeVersionePlotofacilCompletedEventArgs
        Inherits WsAppPCompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' Result is TipoCarrinhoLotofacil, one of the memberless result types below, so a successful
    ''' call still yields an object with no tag values in it.
    ''' </summary>
    Public Delegate Sub TagCarringoLotofacilComUserCompletedEventHandler(ByVal sender As Object, ByVal e As TagCarringoLotofacilComUserCompletedEventArgs)

    Public Class TagCarringoLotofacilComUserCompletedEventArgs
        Inherits WsAppPCompletedEventArgs(Of TipoCarrinhoLotofacil)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Delegate Sub LeggeNuovaSenhaSerialMegasenaCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeNuovaSenhaSerialMegasenaCompletedEventArgs)

    Public Class LeggeNuovaSenhaSerialMegasenaCompletedEventArgs
        Inherits WsAppPCompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Delegate Sub LeggeVersionePmegasenaCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeVersionePmegasenaCompletedEventArgs)

    Public Class LeggeVersionePmegasenaCompletedEventArgs
        Inherits WsAppPCompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Delegate Sub TagCarringoMegasenaComUserCompletedEventHandler(ByVal sender As Object, ByVal e As TagCarringoMegasenaComUserCompletedEventArgs)

    Public Class TagCarringoMegasenaComUserCompletedEventArgs
        Inherits WsAppPCompletedEventArgs(Of TipoCarrinhoMegasena)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Delegate Sub LeggeNuovaSenhaSerialLotomaniaCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeNuovaSenhaSerialLotomaniaCompletedEventArgs)

    Public Class LeggeNuovaSenhaSerialLotomaniaCompletedEventArgs
        Inherits WsAppPCompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Delegate Sub LeggeVersionePlotomaniaCompletedEventHandler(ByVal sender As Object, ByVal e As LeggeVersionePlotomaniaCompletedEventArgs)

    Public Class LeggeVersionePlotomaniaCompletedEventArgs
        Inherits WsAppPCompletedEventArgs(Of String)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Delegate Sub TagCarringoLotomaniaComUserCompletedEventHandler(ByVal sender As Object, ByVal e As TagCarringoLotomaniaComUserCompletedEventArgs)

    Public Class TagCarringoLotomaniaComUserCompletedEventArgs
        Inherits WsAppPCompletedEventArgs(Of TipoCarrinhoLotomania)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' TipoCarrinhoLotomania2019 is the only result type in this file with fields, so this is the
    ''' one operation here whose Result carries tag values.
    ''' </summary>
    Public Delegate Sub TagCarringoLotomaniaComUser2019CompletedEventHandler(ByVal sender As Object, ByVal e As TagCarringoLotomaniaComUser2019CompletedEventArgs)

    Public Class TagCarringoLotomaniaComUser2019CompletedEventArgs
        Inherits WsAppPCompletedEventArgs(Of TipoCarrinhoLotomania2019)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Delegate Sub TagCarringoQuinaComUserCompletedEventHandler(ByVal sender As Object, ByVal e As TagCarringoQuinaComUserCompletedEventArgs)

    Public Class TagCarringoQuinaComUserCompletedEventArgs
        Inherits WsAppPCompletedEventArgs(Of TipoCarrinhoQuina)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    Public Delegate Sub TagCarringoDuplasenaComUserCompletedEventHandler(ByVal sender As Object, ByVal e As TagCarringoDuplasenaComUserCompletedEventArgs)

    Public Class TagCarringoDuplasenaComUserCompletedEventArgs
        Inherits WsAppPCompletedEventArgs(Of TipoCarrinhoDuplasena)
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(results, exception, cancelled, userState)
        End Sub
    End Class

    ''' <summary>
    ''' XmlSerializer matches namespaces as exact strings, so the trailing double slash must stay as
    ''' the service writes it. Serializable plays no part in XML serialization. With no fields or
    ''' properties, an instance comes back empty and any child elements the service sends are
    ''' skipped.
    ''' </summary>
    <Serializable(), XmlType([Namespace]:="http://telmetec.com//")>
    Public Class TipoCarrinhoLotofacil
    End Class

    <Serializable(), XmlType([Namespace]:="http://telmetec.com//")>
    Public Class TipoCarrinhoMegasena
    End Class

    ''' <summary>
    ''' Empty, unlike the class of the same name in com.telmetec.sorteios, which has fourteen tag
    ''' fields. The two are distinct types, and a value of one cannot be cast to the other.
    ''' </summary>
    <Serializable(), XmlType([Namespace]:="http://telmetec.com//")>
    Public Class TipoCarrinhoLotomania
    End Class

    <Serializable(), XmlType([Namespace]:="http://telmetec.com//")>
    Public Class TipoCarrinhoQuina
    End Class

    <Serializable(), XmlType([Namespace]:="http://telmetec.com//")>
    Public Class TipoCarrinhoDuplasena
    End Class

    ''' <summary>
    ''' The tag set that NavegadorWv reads late-bound, under the names of its own structure.
    ''' </summary>
    <Serializable(), XmlType([Namespace]:="http://telmetec.com//")>
    Public Class TipoCarrinhoLotomania2019
        ''' <summary>
        ''' Each public field maps to a child element of the same name, matched case-sensitively. A
        ''' missing element leaves its field Nothing. Because the reads are late-bound, renaming a
        ''' field fails only when it is read at run time, not when compiling.
        ''' </summary>
        Public NomeJogo, H1NomeJogo, DimScreen, ClassName, Hidden, Alert, Displayblock, FecharModalAlerta, Aumentarnumero, Aumentarteimosinha, ClassDataSelecionarNumero, Colocarnocarrinho, IdNumero As String
        ''' <summary>
        ''' All are Strings. Compared with TipoCarrinhoLotomania in com.telmetec.sorteios, this set
        ''' adds eight fields: Aumentarteimosinha, IdDivAlert, NomeAttributoDivAlert,
        ''' TextAttributoDivAlert, TagClass, TextClassSuaConta, TextStyleDisplay and ApostaEspelho.
        ''' Code that reads the older names late-bound finds all of them here too.
        ''' </summary>
        Public Suaconta, Navigate, IdDivAlert, NomeAttributoDivAlert, TextAttributoDivAlert, TagClass, TextClassSuaConta, TextStyleDisplay, ApostaEspelho As String
    End Class

End Namespace
