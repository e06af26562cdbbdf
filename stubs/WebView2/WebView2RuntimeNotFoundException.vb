' Stand-in, part of the WebView2 package's stand-in: the exception that CreateAsync throws when
' no browser engine is found.
Imports System.Runtime.Serialization

Namespace Microsoft.Web.WebView2.Core
    <Serializable>
    Public Class WebView2RuntimeNotFoundException
        Inherits Exception

        Public Sub New()
        End Sub

        Public Sub New(message As String)
            MyBase.New(message)
        End Sub

        Public Sub New(message As String, innerException As Exception)
            MyBase.New(message, innerException)
        End Sub

        ''' <summary>
        ''' Needed because the class is Serializable, so a serialized instance can be rebuilt with
        ''' its message.
        ''' </summary>
        Protected Sub New(info As SerializationInfo, context As StreamingContext)
            MyBase.New(info, context)
        End Sub
    End Class
End Namespace
