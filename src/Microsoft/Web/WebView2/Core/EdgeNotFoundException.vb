Imports System.Runtime.Serialization

Namespace Global.Microsoft.Web.WebView2.Core
    <Serializable>
    Friend Class EdgeNotFoundException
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
