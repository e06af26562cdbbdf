Option Strict Off
Option Explicit On

Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace com.telmetec.sorteios

    ''' <summary>
    ''' SOAP client proxy of the draws service, with the one operation that Navegador calls. The
    ''' address comes from the application settings entry.
    ''' </summary>
    <System.ComponentModel.DesignerCategoryAttribute("code"),
     WebServiceBindingAttribute(Name:="SorteiosSoap", [Namespace]:="http://telmetec.com//")>
    Public Class Sorteios
        Inherits SoapHttpClientProtocol

        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.P_Lotomania_com_telmetec_sorteios_Sorteios
        End Sub

        <SoapDocumentMethodAttribute("http://telmetec.com//TagCarringoLotomania", RequestNamespace:="http://telmetec.com//", ResponseNamespace:="http://telmetec.com//", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=SoapParameterStyle.Wrapped)>
        Public Function TagCarringoLotomania() As TipoCarrinhoLotomania
            Dim results() As Object = Me.Invoke("TagCarringoLotomania", New Object() {})
            Return CType(results(0), TipoCarrinhoLotomania)
        End Function
    End Class

    ''' <summary>
    ''' The tag set that Navegador reads late-bound, under the names of its own structure.
    ''' </summary>
    <Serializable(), XmlType([Namespace]:="http://telmetec.com//")>
    Public Class TipoCarrinhoLotomania
        Public NomeJogo, H1NomeJogo, DimScreen, ClassName, Hidden, Alert, Displayblock, FecharModalAlerta, Aumentarnumero, ClassDataSelecionarNumero, Colocarnocarrinho, IdNumero, Suaconta, Navigate As String
    End Class

End Namespace
