Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace VATCheck
    
    ''' <summary>
    ''' SOAP client for the VIES VAT number check. The endpoint comes from application settings.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="checkVatBinding", [Namespace]:="urn:ec.europa.eu:taxud:vies:services:checkVat")>  _
    Public Class checkVatService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        Public Sub New()
            MyBase.New
            Me.Url = My.MySettings.Default.ARES_VATCheck_checkVatService
        End Sub
        
        ''' <summary>
        ''' The call is Wrapped: countryCode and vatNumber go inside checkVat, and the answer's
        ''' checkVatResponse gives requestDate (the return value), valid, name and address. A
        ''' rejected request comes back as a SOAP fault, thrown as a SoapException whose Message is
        ''' the fault code, such as INVALID_INPUT.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", RequestNamespace:="urn:ec.europa.eu:taxud:vies:services:checkVat:types", ResponseNamespace:="urn:ec.europa.eu:taxud:vies:services:checkVat:types", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function checkVat(ByVal countryCode As String, ByVal vatNumber As String, ByRef valid As Boolean, ByRef name As String, ByRef address As String) As <System.Xml.Serialization.XmlElementAttribute("requestDate", DataType:="date")> Date
            ' results(0) holds the return value, then the ByRef parameters in signature order.
            Dim results() As Object = Me.Invoke("checkVat", New Object() {countryCode, vatNumber})
            valid = CType(results(1),Boolean)
            name = CType(results(2),String)
            address = CType(results(3),String)
            Return CType(results(0),Date)
        End Function
    End Class
End Namespace
