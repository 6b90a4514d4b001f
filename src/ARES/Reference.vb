' Holds two SOAP client proxies built on SoapHttpClientProtocol, plus the XmlSerializer data types
' their messages use. rozhraniCRPDPH sends an array of dic strings and gets back a StatusType plus
' an array of InformaceOPlatciType. BasicService sends one Ares_dotazy and gets back one
' Ares_odpovedi. Each proxy reads its endpoint from My.MySettings in its constructor. The
' constructor, the Url setter and the UseDefaultCredentials setter share one flag, so default
' credentials that were switched on for a localhost endpoint are switched off when the Url moves
' elsewhere. Synchronous calls unpack the Invoke result array by position. Async calls route
' InvokeAsync completion through a callback that raises a typed completed event.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace ARES
    
    ''' <summary>
    ''' The binding attribute ties this proxy to the named SOAP binding. The inherited Invoke and
    ''' InvokeAsync do the XML serialization and the HTTP transport, driven by the attributes on
    ''' each method.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="rozhraniCRPDPHSOAP", [Namespace]:="http://adis.mfcr.cz/rozhraniCRPDPH/")>  _
    Public Class rozhraniCRPDPH
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds the completion callback. It stays Nothing until the first async call creates it,
        ''' and that one delegate is reused for every later async call.
        ''' </summary>
        Private getStatusNespolehlivyPlatceOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Is False only when the constructor itself enabled default credentials for a localhost
        ''' endpoint. It becomes True once a caller assigns UseDefaultCredentials, or when the
        ''' configured endpoint is not local. The Url setter consults it before undoing the
        ''' credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter below, so the localhost credential rule already
            ' applies to the configured address.
            Me.Url = My.MySettings.Default.ARES_ARES_rozhraniCRPDPH
            ' Enables default credentials only for an endpoint on localhost at port 1024 or above.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must follow the assignment above: the shadowed UseDefaultCredentials setter sets
                ' the flag to True, so it is reset here to record that the constructor, not the
                ' caller, chose the credentials.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                ' A non-local endpoint marks the credentials as caller-owned, so the Url setter
                ' will never change them later.
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        ''' <summary>
        ''' Shadows rather than Overrides, so this logic runs only when the proxy is used through a
        ''' variable typed as rozhraniCRPDPH. Code holding a SoapHttpClientProtocol reference sets
        ''' the base Url and skips the check.
        ''' </summary>
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Turns default credentials off only when all three hold: the old Url is local,
                ' the constructor set the credentials, and the new Url is not local. Example:
                ' built with a localhost URL on port 8080, then pointed at a remote host,
                ' UseDefaultCredentials becomes False. Had the caller assigned
                ' UseDefaultCredentials in between, the flag would be True and the value would
                ' stay.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                ' The base Url is replaced only after the old value has been checked, because the
                ' check reads MyBase.Url.
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment, even one repeating the current value, takes ownership away from
                ' the constructor, so later Url changes leave the credentials alone.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        ''' <summary>
        ''' Is raised only from OngetStatusNespolehlivyPlatceOperationCompleted, after an async call
        ''' started by getStatusNespolehlivyPlatceAsync finishes.
        ''' </summary>
        Public Event getStatusNespolehlivyPlatceCompleted As getStatusNespolehlivyPlatceCompletedEventHandler
        
        ''' <summary>
        ''' Uses document/literal wrapped style. Each dic entry goes out as a repeated dic element
        ''' inside StatusNespolehlivyPlatceRequest. The response wrapper is read back as a status
        ''' element followed by statusPlatceDPH elements.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("http://adis.mfcr.cz/rozhraniCRPDPH/getStatusNespolehlivyPlatce", RequestElementName:="StatusNespolehlivyPlatceRequest", RequestNamespace:="http://adis.mfcr.cz/rozhraniCRPDPH/", ResponseElementName:="StatusNespolehlivyPlatceResponse", ResponseNamespace:="http://adis.mfcr.cz/rozhraniCRPDPH/", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Wrapped)>  _
        Public Function getStatusNespolehlivyPlatce(<System.Xml.Serialization.XmlElementAttribute("dic")> ByVal dic() As String, <System.Xml.Serialization.XmlElementAttribute("statusPlatceDPH")> ByRef statusPlatceDPH() As InformaceOPlatciType) As <System.Xml.Serialization.XmlElementAttribute("status")> StatusType
            ' Only dic is sent. Invoke returns the response parts in declaration order, so index 0
            ' is the return value and index 1 is the ByRef statusPlatceDPH.
            Dim results() As Object = Me.Invoke("getStatusNespolehlivyPlatce", New Object() {dic})
            ' The caller's ByRef array is always overwritten with the received array, and whatever
            ' it held before is not sent. Swapping the indexes here would raise
            ' InvalidCastException.
            statusPlatceDPH = CType(results(1),InformaceOPlatciType())
            Return CType(results(0),StatusType)
        End Function
        
        ''' <summary>
        ''' Passes Nothing as userState, so this call cannot be told apart from other calls made
        ''' with Nothing when cancelling or matching completions.
        ''' </summary>
        Public Overloads Sub getStatusNespolehlivyPlatceAsync(ByVal dic() As String)
            Me.getStatusNespolehlivyPlatceAsync(dic, Nothing)
        End Sub
        
        Public Overloads Sub getStatusNespolehlivyPlatceAsync(ByVal dic() As String, ByVal userState As Object)
            ' Creates the callback delegate once and keeps it in the field for reuse.
            If (Me.getStatusNespolehlivyPlatceOperationCompleted Is Nothing) Then
                Me.getStatusNespolehlivyPlatceOperationCompleted = AddressOf Me.OngetStatusNespolehlivyPlatceOperationCompleted
            End If
            ' Returns immediately. The same operation name and argument array as the synchronous
            ' path are used, and the callback later receives an InvokeCompletedEventArgs carrying
            ' the results, error, cancellation flag and userState.
            Me.InvokeAsync("getStatusNespolehlivyPlatce", New Object() {dic}, Me.getStatusNespolehlivyPlatceOperationCompleted, userState)
        End Sub
        
        Private Sub OngetStatusNespolehlivyPlatceOperationCompleted(ByVal arg As Object)
            ' Reads the event's hidden backing delegate. With no subscriber the completion,
            ' including any error, is dropped without notice.
            If (Not (Me.getStatusNespolehlivyPlatceCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                ' Hands the raw results array to the typed args. Casting happens only when a
                ' handler reads Result or statusPlatceDPH, so a failed call does not throw here.
                RaiseEvent getStatusNespolehlivyPlatceCompleted(Me, New getStatusNespolehlivyPlatceCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Cancels the pending async call whose userState matches the one given.
        ''' </summary>
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            MyBase.CancelAsync(userState)
        End Sub
        
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' Maps the response status element. All three values travel as XML attributes rather than
    ''' child elements.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://adis.mfcr.cz/rozhraniCRPDPH/")>  _
    Public Class StatusType
        
        ''' <summary>
        ''' DataType date keeps only the calendar date. Any time of day is dropped on write and is
        ''' midnight on read.
        ''' </summary>
        Private odpovedGenerovanaField As Date
        
        ''' <summary>
        ''' Has no Specified companion, so a missing attribute reads as 0 and a value is always
        ''' written.
        ''' </summary>
        Private statusCodeField As Integer
        
        Private statusTextField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
        Public Property odpovedGenerovana() As Date
            Get
                Return Me.odpovedGenerovanaField
            End Get
            Set
                Me.odpovedGenerovanaField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property statusCode() As Integer
            Get
                Return Me.statusCodeField
            End Get
            Set
                Me.statusCodeField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property statusText() As String
            Get
                Return Me.statusTextField
            End Get
            Set
                Me.statusTextField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Account form that carries a single cislo attribute. Any cislo text is accepted; nothing here
    ''' checks its format.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://adis.mfcr.cz/rozhraniCRPDPH/")>  _
    Public Class NestandardniUcetType
        
        Private cisloField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property cislo() As String
            Get
                Return Me.cisloField
            End Get
            Set
                Me.cisloField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Account form split into three string attributes. Strings keep leading zeros that a numeric
    ''' type would lose.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://adis.mfcr.cz/rozhraniCRPDPH/")>  _
    Public Class StandardniUcetType
        
        Private predcisliField As String
        
        Private cisloField As String
        
        Private kodBankyField As String
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property predcisli() As String
            Get
                Return Me.predcisliField
            End Get
            Set
                Me.predcisliField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property cislo() As String
            Get
                Return Me.cisloField
            End Get
            Set
                Me.cisloField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property kodBanky() As String
            Get
                Return Me.kodBankyField
            End Get
            Set
                Me.kodBankyField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One published account: the account itself in Item plus its publication dates.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://adis.mfcr.cz/rozhraniCRPDPH/")>  _
    Public Class ZverejnenyUcetType
        
        ''' <summary>
        ''' Holds either a NestandardniUcetType or a StandardniUcetType. The serializer writes
        ''' nestandardniUcet or standardniUcet according to the runtime type, and reading picks the
        ''' class by element name. An object of any other type cannot be serialized.
        ''' </summary>
        Private itemField As Object
        
        ''' <summary>
        ''' Has no Specified flag, so the date attribute is always written, as 0001-01-01 if never
        ''' set.
        ''' </summary>
        Private datumZverejneniField As Date
        
        Private datumZverejneniUkonceniField As Date
        
        ''' <summary>
        ''' Backs datumZverejneniUkonceniSpecified. It starts False, so the end date stays unwritten
        ''' until it is set.
        ''' </summary>
        Private datumZverejneniUkonceniFieldSpecified As Boolean
        
        <System.Xml.Serialization.XmlElementAttribute("nestandardniUcet", GetType(NestandardniUcetType)),  _
         System.Xml.Serialization.XmlElementAttribute("standardniUcet", GetType(StandardniUcetType))>  _
        Public Property Item() As Object
            Get
                Return Me.itemField
            End Get
            Set
                Me.itemField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
        Public Property datumZverejneni() As Date
            Get
                Return Me.datumZverejneniField
            End Get
            Set
                Me.datumZverejneniField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
        Public Property datumZverejneniUkonceni() As Date
            Get
                Return Me.datumZverejneniUkonceniField
            End Get
            Set
                Me.datumZverejneniUkonceniField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the XmlSerializer Specified pattern. datumZverejneniUkonceni is written only
        ''' while this is True, and reading sets it True only when the attribute is present. When it
        ''' is False, the date holds Date's default.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property datumZverejneniUkonceniSpecified() As Boolean
            Get
                Return Me.datumZverejneniUkonceniFieldSpecified
            End Get
            Set
                Me.datumZverejneniUkonceniFieldSpecified = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Information returned for one dic from getStatusNespolehlivyPlatce, including the accounts
    ''' published for it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://adis.mfcr.cz/rozhraniCRPDPH/")>  _
    Public Class InformaceOPlatciType
        
        Private zverejneneUctyField() As ZverejnenyUcetType
        
        Private dicField As String
        
        Private nespolehlivyPlatceField As NespolehlivyPlatceType
        
        Private datumZverejneniNespolehlivostiField As Date
        
        Private datumZverejneniNespolehlivostiFieldSpecified As Boolean
        
        Private cisloFuField As String
        
        ''' <summary>
        ''' Is serialized as a zverejneneUcty wrapper element containing one ucet child per entry.
        ''' IsNullable False means no nil entries are written, and a Nothing array writes no wrapper
        ''' at all.
        ''' </summary>
        <System.Xml.Serialization.XmlArrayItemAttribute("ucet", IsNullable:=false)>  _
        Public Property zverejneneUcty() As ZverejnenyUcetType()
            Get
                Return Me.zverejneneUctyField
            End Get
            Set
                Me.zverejneneUctyField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property dic() As String
            Get
                Return Me.dicField
            End Get
            Set
                Me.dicField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Has no Specified companion. When the attribute is absent the value reads as ANO, the
        ''' enum's first member, and it is always written.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property nespolehlivyPlatce() As NespolehlivyPlatceType
            Get
                Return Me.nespolehlivyPlatceField
            End Get
            Set
                Me.nespolehlivyPlatceField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="date")>  _
        Public Property datumZverejneniNespolehlivosti() As Date
            Get
                Return Me.datumZverejneniNespolehlivostiField
            End Get
            Set
                Me.datumZverejneniNespolehlivostiField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the Specified pattern: datumZverejneniNespolehlivosti is written only while this
        ''' is True, and reading sets it only when the attribute is present.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property datumZverejneniNespolehlivostiSpecified() As Boolean
            Get
                Return Me.datumZverejneniNespolehlivostiFieldSpecified
            End Get
            Set
                Me.datumZverejneniNespolehlivostiFieldSpecified = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property cisloFu() As String
            Get
                Return Me.cisloFuField
            End Get
            Set
                Me.cisloFuField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Carries the result of one async getStatusNespolehlivyPlatce call. It keeps the raw results
    ''' array in the same order as the synchronous method.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class getStatusNespolehlivyPlatceCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        ''' <summary>
        ''' Is Friend, so only code in this assembly, here the completion callback, creates these
        ''' args.
        ''' </summary>
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As StatusType
            Get
                ' Throws before the cast when the call failed (TargetInvocationException wrapping
                ' Error) or was cancelled (InvalidOperationException). Reading results is only
                ' valid after a successful completion.
                Me.RaiseExceptionIfNecessary
                Return CType(Me.results(0),StatusType)
            End Get
        End Property
        
        Public ReadOnly Property statusPlatceDPH() As InformaceOPlatciType()
            Get
                Me.RaiseExceptionIfNecessary
                ' Index 1 matches the ByRef parameter of the synchronous method. Each read casts
                ' the same stored array again rather than copying it.
                Return CType(Me.results(1),InformaceOPlatciType())
            End Get
        End Property
    End Class
    
    
    ''' <summary>
    ''' The member names are the exact attribute text the serializer reads and writes. Text outside
    ''' these three makes deserialization throw.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.0.30319.34234"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://adis.mfcr.cz/rozhraniCRPDPH/")>  _
    Public Enum NespolehlivyPlatceType
        
        ANO
        
        NE
        
        NENALEZEN
    End Enum
    
    ''' <summary>
    ''' Handler signature for getStatusNespolehlivyPlatceCompleted; e exposes Result and
    ''' statusPlatceDPH.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.34209")>  _
    Public Delegate Sub getStatusNespolehlivyPlatceCompletedEventHandler(ByVal sender As Object, ByVal e As getStatusNespolehlivyPlatceCompletedEventArgs)
    
End Namespace

Namespace AresBasic
    
    ''' <summary>
    ''' Works like rozhraniCRPDPH, with the same credential flag and localhost rule, but for the
    ''' single GetXmlFile operation on its own binding.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="HttpSoapBasicBinding", [Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/wsdl/basic.wsdl")>  _
    Public Class BasicService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Holds the GetXmlFile completion callback, created on the first async call and reused
        ''' after that.
        ''' </summary>
        Private GetXmlFileOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' Same ownership rule as in rozhraniCRPDPH: False only while the constructor's localhost
        ''' choice of default credentials is still in force.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed Url setter, reading the endpoint from the
            ' ARES_AresBasic_BasicService setting.
            Me.Url = My.MySettings.Default.ARES_AresBasic_BasicService
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
                ' Must come after the assignment above, which sets the flag to True through the
                ' shadowed setter.
                Me.useDefaultCredentialsSetExplicitly = false
            Else
                Me.useDefaultCredentialsSetExplicitly = true
            End If
        End Sub
        
        Public Shadows Property Url() As String
            Get
                Return MyBase.Url
            End Get
            Set
                ' Clears the credentials only when moving from a local endpoint to a non-local one
                ' while the constructor still owns them.
                If (((Me.IsLocalFileSystemWebService(MyBase.Url) = true)  _
                            AndAlso (Me.useDefaultCredentialsSetExplicitly = false))  _
                            AndAlso (Me.IsLocalFileSystemWebService(value) = false)) Then
                    MyBase.UseDefaultCredentials = false
                End If
                MyBase.Url = value
            End Set
        End Property
        
        Public Shadows Property UseDefaultCredentials() As Boolean
            Get
                Return MyBase.UseDefaultCredentials
            End Get
            Set
                MyBase.UseDefaultCredentials = value
                ' Any assignment marks the credentials as caller-owned.
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event GetXmlFileCompleted As GetXmlFileCompletedEventHandler
        
        ''' <summary>
        ''' Uses bare style with an empty SOAPAction. The Ares_dotazy object is itself the body
        ''' element, in its own namespace, with no operation wrapper. The reply's Ares_odpovedi
        ''' element is read straight into the return value.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetXmlFile(<System.Xml.Serialization.XmlElementAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_request_orrg/v_1.0.0")> ByVal Ares_dotazy As Ares_dotazy) As <System.Xml.Serialization.XmlElementAttribute("Ares_odpovedi", [Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_answer_basic/v_1.0.3")> Ares_odpovedi
            ' Bare style yields exactly one response part, so index 0 is the whole answer.
            Dim results() As Object = Me.Invoke("GetXmlFile", New Object() {Ares_dotazy})
            Return CType(results(0),Ares_odpovedi)
        End Function
        
        Public Overloads Sub GetXmlFileAsync(ByVal Ares_dotazy As Ares_dotazy)
            ' Uses Nothing as userState, like the single-argument overload of the other proxy.
            Me.GetXmlFileAsync(Ares_dotazy, Nothing)
        End Sub
        
        Public Overloads Sub GetXmlFileAsync(ByVal Ares_dotazy As Ares_dotazy, ByVal userState As Object)
            If (Me.GetXmlFileOperationCompleted Is Nothing) Then
                Me.GetXmlFileOperationCompleted = AddressOf Me.OnGetXmlFileOperationCompleted
            End If
            ' Completion comes back through OnGetXmlFileOperationCompleted with the result in
            ' Results(0).
            Me.InvokeAsync("GetXmlFile", New Object() {Ares_dotazy}, Me.GetXmlFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetXmlFileOperationCompleted(ByVal arg As Object)
            ' With no handler attached to GetXmlFileCompleted, the result and any error are
            ' discarded.
            If (Not (Me.GetXmlFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetXmlFileCompleted(Me, New GetXmlFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        Public Shadows Sub CancelAsync(ByVal userState As Object)
            ' Cancels only the pending call with a matching userState.
            MyBase.CancelAsync(userState)
        End Sub
        
        ''' <summary>
        ''' Same rule as in rozhraniCRPDPH: True only for the host localhost at port 1024 or above,
        ''' and New Uri throws on a malformed URL.
        ''' </summary>
        Private Function IsLocalFileSystemWebService(ByVal url As String) As Boolean
            If ((url Is Nothing)  _
                        OrElse (url Is String.Empty)) Then
                Return false
            End If
            Dim wsUri As System.Uri = New System.Uri(url)
            If ((wsUri.Port >= 1024)  _
                        AndAlso (String.Compare(wsUri.Host, "localHost", System.StringComparison.OrdinalIgnoreCase) = 0)) Then
                Return true
            End If
            Return false
        End Function
    End Class
    
    ''' <summary>
    ''' AnonymousType True means the class maps to the root request element itself rather than to a
    ''' named schema type. Its scalars become attributes and its queries become Dotaz children.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, [Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_request_orrg/v_1.0.0")>  _
    Public Class Ares_dotazy
        
        ''' <summary>
        ''' Each entry is written as a Dotaz element without a namespace prefix, in array order. A
        ''' Nothing array writes no Dotaz elements.
        ''' </summary>
        Private dotazField() As dotaz
        
        ''' <summary>
        ''' Has no DataType, so it is written as a full date and time, unlike the date-only fields
        ''' of the other service.
        ''' </summary>
        Private dotaz_datum_casField As Date
        
        ''' <summary>
        ''' Is stored independently of Dotaz. Nothing here keeps it equal to the array length, so
        ''' the caller must set it.
        ''' </summary>
        Private dotaz_pocetField As Integer
        
        ''' <summary>
        ''' Always written; because Basic is the enum's only and default member, it is Basic unless
        ''' changed.
        ''' </summary>
        Private dotaz_typField As ares_dotaz_typ
        
        Private vystup_formatField As vystup_format
        
        Private validation_XSLTField As String
        
        Private user_mailField As String
        
        Private answerNamespaceRequiredField As String
        
        Private idField As String
        
        Public Sub New()
            MyBase.New
            ' Sets the same value as the DefaultValue attribute on vystup_format, so a new request
            ' and the serializer agree on the default.
            Me.vystup_formatField = vystup_format.XML
        End Sub
        
        <System.Xml.Serialization.XmlElementAttribute("Dotaz", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property Dotaz() As dotaz()
            Get
                Return Me.dotazField
            End Get
            Set
                Me.dotazField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property dotaz_datum_cas() As Date
            Get
                Return Me.dotaz_datum_casField
            End Get
            Set
                Me.dotaz_datum_casField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property dotaz_pocet() As Integer
            Get
                Return Me.dotaz_pocetField
            End Get
            Set
                Me.dotaz_pocetField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property dotaz_typ() As ares_dotaz_typ
            Get
                Return Me.dotaz_typField
            End Get
            Set
                Me.dotaz_typField = value
            End Set
        End Property
        
        ''' <summary>
        ''' XmlSerializer skips an attribute whose value equals its DefaultValue. Since XML is the
        ''' only member of vystup_format, this attribute is never actually written.
        ''' </summary>
        <System.ComponentModel.DefaultValueAttribute(vystup_format.XML),  _
         System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property vystup_format() As vystup_format
            Get
                Return Me.vystup_formatField
            End Get
            Set
                Me.vystup_formatField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property validation_XSLT() As String
            Get
                Return Me.validation_XSLTField
            End Get
            Set
                Me.validation_XSLTField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property user_mail() As String
            Get
                Return Me.user_mailField
            End Get
            Set
                Me.user_mailField = value
            End Set
        End Property
        
        ''' <summary>
        ''' anyURI only changes the schema type; the string is written as given, and Nothing omits
        ''' the attribute.
        ''' </summary>
        <System.Xml.Serialization.XmlAttributeAttribute(DataType:="anyURI")>  _
        Public Property answerNamespaceRequired() As String
            Get
                Return Me.answerNamespaceRequiredField
            End Get
            Set
                Me.answerNamespaceRequiredField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property Id() As String
            Get
                Return Me.idField
            End Get
            Set
                Me.idField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' One query inside Ares_dotazy. The kind of key it holds is chosen per entry through Items and
    ''' ItemsElementName.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_request_orrg/v_1.0.0")>  _
    Public Class dotaz
        
        Private pomocne_IDField As Integer
        
        ''' <summary>
        ''' Parallel to itemsElementNameField: entry i of one pairs with entry i of the other.
        ''' </summary>
        Private itemsField() As Object
        
        Private itemsElementNameField() As ItemsChoiceType
        
        Private rozsahField As Short
        
        Private rozsahFieldSpecified As Boolean
        
        Private adr_puvField As Boolean
        
        Public Sub New()
            MyBase.New
            ' Sets the same value as DefaultValue(False) on Adr_puv.
            Me.adr_puvField = false
        End Sub
        
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property Pomocne_ID() As Integer
            Get
                Return Me.pomocne_IDField
            End Get
            Set
                Me.pomocne_IDField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Each Items(i) is written under the element named by ItemsElementName(i), and its runtime
        ''' type must match that element. For example, Items = {"12345678"} with ItemsElementName =
        ''' {ICO} writes one ICO element. The arrays must be the same length, and a mismatched type
        ''' or name makes the serializer throw.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("Aktivni", GetType(Boolean), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.Xml.Serialization.XmlElementAttribute("Datum_platnosti", GetType(Date), DataType:="date", Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.Xml.Serialization.XmlElementAttribute("ICO", GetType(String), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.Xml.Serialization.XmlElementAttribute("ID_vety", GetType(Integer), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.Xml.Serialization.XmlElementAttribute("Klic_ARES", GetType(Integer), Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.Xml.Serialization.XmlChoiceIdentifierAttribute("ItemsElementName")>  _
        Public Property Items() As Object()
            Get
                Return Me.itemsField
            End Get
            Set
                Me.itemsField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Is never serialized itself. It only tells the serializer which element name to use for
        ''' each Items entry, and is filled in the same way when a message is read.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute("ItemsElementName"),  _
         System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property ItemsElementName() As ItemsChoiceType()
            Get
                Return Me.itemsElementNameField
            End Get
            Set
                Me.itemsElementNameField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Has no DefaultValue, so it is written only when RozsahSpecified is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified)>  _
        Public Property Rozsah() As Short
            Get
                Return Me.rozsahField
            End Get
            Set
                Me.rozsahField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Must be set True alongside Rozsah; otherwise the Rozsah element is left out even when it
        ''' holds a nonzero value.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property RozsahSpecified() As Boolean
            Get
                Return Me.rozsahFieldSpecified
            End Get
            Set
                Me.rozsahFieldSpecified = value
            End Set
        End Property
        
        ''' <summary>
        ''' Because of DefaultValue(False), the Adr_puv element is written only when it is True.
        ''' </summary>
        <System.Xml.Serialization.XmlElementAttribute(Form:=System.Xml.Schema.XmlSchemaForm.Unqualified),  _
         System.ComponentModel.DefaultValueAttribute(false)>  _
        Public Property Adr_puv() As Boolean
            Get
                Return Me.adr_puvField
            End Get
            Set
                Me.adr_puvField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Fault-style payload with two plain child elements; no method in this document returns or
    ''' reads it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
    Public Class chybova_odpoved
        
        Private faultcodeField As String
        
        Private faultstringField As String
        
        ''' <summary>
        ''' Has no XML attribute, so it maps to a faultcode element named after the property.
        ''' </summary>
        Public Property faultcode() As String
            Get
                Return Me.faultcodeField
            End Get
            Set
                Me.faultcodeField = value
            End Set
        End Property
        
        Public Property faultstring() As String
            Get
                Return Me.faultstringField
            End Get
            Set
                Me.faultstringField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pairs K and T child elements with an optional aktivni attribute.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
    Public Class obor_cinnosti
        
        Private kField As String
        
        Private tField As String
        
        Private aktivniField As ano_ne
        
        Private aktivniFieldSpecified As Boolean
        
        ''' <summary>
        ''' Is written as a K element; the string is taken as is.
        ''' </summary>
        Public Property K() As String
            Get
                Return Me.kField
            End Get
            Set
                Me.kField = value
            End Set
        End Property
        
        Public Property T() As String
            Get
                Return Me.tField
            End Get
            Set
                Me.tField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlAttributeAttribute()>  _
        Public Property aktivni() As ano_ne
            Get
                Return Me.aktivniField
            End Get
            Set
                Me.aktivniField = value
            End Set
        End Property
        
        ''' <summary>
        ''' Follows the Specified pattern: aktivni is written only while this is True, and is set on
        ''' read only when present. Otherwise aktivni holds ano, the default.
        ''' </summary>
        <System.Xml.Serialization.XmlIgnoreAttribute()>  _
        Public Property aktivniSpecified() As Boolean
            Get
                Return Me.aktivniFieldSpecified
            End Get
            Set
                Me.aktivniFieldSpecified = value
            End Set
        End Property
    End Class
    
    
    ''' <summary>
    ''' Handler signature for BasicService.GetXmlFileCompleted.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub GetXmlFileCompletedEventHandler(ByVal sender As Object, ByVal e As GetXmlFileCompletedEventArgs)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_request_orrg/v_1.0.0")>  _
    Public Enum ares_dotaz_typ
        
        ''' <summary>
        ''' Is the only member, so the dotaz_typ attribute on Ares_dotazy can only ever carry Basic.
        ''' </summary>
        Basic
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_request_orrg/v_1.0.0")>  _
    Public Enum vystup_format
        
        ''' <summary>
        ''' Is the only member, which is why the DefaultValue on Ares_dotazy.vystup_format keeps the
        ''' attribute from ever being written.
        ''' </summary>
        XML
    End Enum
    
    ''' <summary>
    ''' Names the element written for each entry of dotaz.Items; the members are those element names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_request_orrg/v_1.0.0", IncludeInSchema:=false)>  _
    Public Enum ItemsChoiceType
        
        ''' <summary>
        ''' IncludeInSchema False keeps this enum out of exported schemas. The member names matter
        ''' on the wire, since each must equal an XmlElementAttribute name on dotaz.Items.
        ''' </summary>
        Aktivni
        
        Datum_platnosti
        
        ICO
        
        ID_vety
        
        Klic_ARES
    End Enum
    
    ''' <summary>
    ''' Supplies the ano and ne text values for obor_cinnosti.aktivni; any other text fails
    ''' deserialization.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute([Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.3")>  _
    Public Enum ano_ne
        
        ano
        
        ne
    End Enum
    
End Namespace
