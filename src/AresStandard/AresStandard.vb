' Client for the standard SOAP query: StandardService sends an Ares_dotazy request through
' GetXmlFile and gets back an Ares_odpovedi whose odpoved entries list zaznam records. The call
' either blocks via Invoke or runs in the background via GetXmlFileAsync. The service URL comes
' from application settings. The shadowed Url and UseDefaultCredentials properties keep default
' credentials on only while the endpoint is localhost on a port of 1024 or above and no caller has
' set credentials explicitly. Asynchronous completion flows from InvokeAsync through one cached
' callback into the GetXmlFileCompleted event, whose arguments carry the result.
Imports System.ComponentModel
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization

Namespace AresStandard
    
    ''' <summary>
    ''' Inherits request building, SOAP serialization and the asynchronous machinery from
    ''' SoapHttpClientProtocol; the binding attribute names the WSDL binding that the method below
    ''' belongs to.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Web.Services.WebServiceBindingAttribute(Name:="HttpSoapStandardBinding", [Namespace]:="http://wwwinfo.mfcr.cz/ares/xml_doc/wsdl/standard.wsdl")>  _
    Public Class StandardService
        Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
        
        ''' <summary>
        ''' Created on the first asynchronous call and reused afterwards, so every call shares one
        ''' delegate to OnGetXmlFileOperationCompleted.
        ''' </summary>
        Private GetXmlFileOperationCompleted As System.Threading.SendOrPostCallback
        
        ''' <summary>
        ''' False only while default credentials were switched on automatically for a local URL. Any
        ''' explicit assignment, or a non-local URL at construction, sets it True and stops the Url
        ''' setter from touching credentials.
        ''' </summary>
        Private useDefaultCredentialsSetExplicitly As Boolean
        
        Public Sub New()
            MyBase.New
            ' Goes through the shadowed setter, which changes nothing yet because the earlier base
            ' URL is Nothing or empty and so counts as non-local.
            Me.Url = My.MySettings.Default.ARES_AresStandard_StandardService
            ' Example: a localhost host on port 8080 takes this branch, while the same host on the
            ' default HTTP port 80 does not.
            If (Me.IsLocalFileSystemWebService(Me.Url) = true) Then
                Me.UseDefaultCredentials = true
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
                ' Drops only the default credentials the constructor switched on, and only when
                ' moving from a local to a non-local URL. It writes MyBase so the explicit flag
                ' stays False.
                If (Me.IsLocalFileSystemWebService(MyBase.Url) = true AndAlso Me.useDefaultCredentialsSetExplicitly = false AndAlso Me.IsLocalFileSystemWebService(value) = false) Then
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
                ' Any assignment, even of the current value, marks credentials as chosen by the
                ' caller, so later Url changes leave them alone.
                MyBase.UseDefaultCredentials = value
                Me.useDefaultCredentialsSetExplicitly = true
            End Set
        End Property
        
        Public Event GetXmlFileCompleted As GetXmlFileCompletedEventHandler
        
        ''' <summary>
        ''' Document-literal with bare parameters: the Ares_dotazy object itself becomes the SOAP
        ''' body element in the request namespace, and the Ares_odpovedi element in the body is read
        ''' back in the answer namespace.
        ''' </summary>
        <System.Web.Services.Protocols.SoapDocumentMethodAttribute("", Use:=System.Web.Services.Description.SoapBindingUse.Literal, ParameterStyle:=System.Web.Services.Protocols.SoapParameterStyle.Bare)>  _
        Public Function GetXmlFile(<System.Xml.Serialization.XmlElementAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_request/v_1.0.1")> ByVal Ares_dotazy As Ares_dotazy) As <System.Xml.Serialization.XmlElementAttribute("Ares_odpovedi", Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_answer/v_1.0.1")> Ares_odpovedi
            ' Invoke blocks until the answer is deserialized; SOAP faults and transport errors
            ' surface as exceptions from this call.
            Dim results() As Object = Me.Invoke("GetXmlFile", New Object() {Ares_dotazy})
            Return CType(results(0),Ares_odpovedi)
        End Function
        
        Public Overloads Sub GetXmlFileAsync(ByVal Ares_dotazy As Ares_dotazy)
            ' Passes Nothing as userState, so the call cannot be told apart from other calls made
            ' without a state object.
            Me.GetXmlFileAsync(Ares_dotazy, Nothing)
        End Sub
        
        Public Overloads Sub GetXmlFileAsync(ByVal Ares_dotazy As Ares_dotazy, ByVal userState As Object)
            If (Me.GetXmlFileOperationCompleted Is Nothing) Then
                Me.GetXmlFileOperationCompleted = AddressOf Me.OnGetXmlFileOperationCompleted
            End If
            ' Returns at once; the callback runs when the call ends, whether it succeeded, failed
            ' or was cancelled.
            Me.InvokeAsync("GetXmlFile", New Object() {Ares_dotazy}, Me.GetXmlFileOperationCompleted, userState)
        End Sub
        
        Private Sub OnGetXmlFileOperationCompleted(ByVal arg As Object)
            ' GetXmlFileCompletedEvent is the event's backing delegate; with no subscriber, the
            ' result and any error are discarded.
            If (Not (Me.GetXmlFileCompletedEvent) Is Nothing) Then
                Dim invokeArgs As System.Web.Services.Protocols.InvokeCompletedEventArgs = CType(arg,System.Web.Services.Protocols.InvokeCompletedEventArgs)
                RaiseEvent GetXmlFileCompleted(Me, New GetXmlFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
            End If
        End Sub
        
        ''' <summary>
        ''' Forwards to the base class, which cancels the pending call started with the same
        ''' userState.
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
    ''' Request root, matched only as the Ares_dotazy element in the request namespace.
    ''' dotaz_datum_cas, dotaz_pocet and dotaz_typ have no Specified flags, so they are always
    ''' written, while the string attributes are omitted when Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_request/v_1.0.1")>  _
    Public Class Ares_dotazy
        
        Private dotazField() As dotaz
        
        Private dotaz_datum_casField As Date
        
        Private dotaz_pocetField As Integer
        
        Private dotaz_typField As ares_dotaz_typ
        
        Private vystup_formatField As vystup_format
        
        Private validation_XSLTField As String
        
        Private user_mailField As String
        
        ''' <summary>
        ''' DataType anyURI treats the string as a URI reference in the XML.
        ''' </summary>
        Private answerNamespaceRequiredField As String
        
        Private idField As String
        
        Public Sub New()
            MyBase.New
            ' Matches the DefaultValue below, so a new request omits vystup_format, leaving it at
            ' its default.
            Me.vystup_formatField = vystup_format.XML
        End Sub
        
        <System.Xml.Serialization.XmlElementAttribute("Dotaz")>  _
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
    ''' Root of a standard answer, read from the answer namespace that GetXmlFile names.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(AnonymousType:=true, Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_answer/v_1.0.1")>  _
    Public Class Ares_odpovedi
        
        Private odpovedField() As odpoved
        
        <System.Xml.Serialization.XmlElementAttribute("Odpoved")>  _
        Public Property Odpoved() As odpoved()
            Get
                Return Me.odpovedField
            End Get
            Set
                Me.odpovedField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Pocet_zaznamu is the number of firms found, or negative when more firms match than were
    ''' asked for.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_answer/v_1.0.1")>  _
    Public Class odpoved
        
        Private pocet_zaznamuField As Integer
        
        ''' <summary>
        ''' Filled from repeated Zaznam elements and Nothing when the entry lists none, so check it
        ''' before indexing.
        ''' </summary>
        Private zaznamField() As zaznam
        
        Public Property Pocet_zaznamu() As Integer
            Get
                Return Me.pocet_zaznamuField
            End Get
            Set
                Me.pocet_zaznamuField = value
            End Set
        End Property
        
        <System.Xml.Serialization.XmlElementAttribute("Zaznam")>  _
        Public Property Zaznam() As zaznam()
            Get
                Return Me.zaznamField
            End Get
            Set
                Me.zaznamField = value
            End Set
        End Property
    End Class
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code"),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_answer/v_1.0.1")>  _
    Public Class zaznam
        
        ''' <summary>
        ''' All three strings are plain elements that stay Nothing when missing; Identifikace
        ''' likewise stays Nothing when absent.
        ''' </summary>
        Private iCOField As String
        
        Private obchodni_firmaField As String
        
        Private priznaky_subjektuField As String
        
        Private identifikaceField As identifikace
        
        Public Property ICO() As String
            Get
                Return Me.iCOField
            End Get
            Set
                Me.iCOField = value
            End Set
        End Property
        
        Public Property Obchodni_firma() As String
            Get
                Return Me.obchodni_firmaField
            End Get
            Set
                Me.obchodni_firmaField = value
            End Set
        End Property
        
        Public Property Priznaky_subjektu() As String
            Get
                Return Me.priznaky_subjektuField
            End Get
            Set
                Me.priznaky_subjektuField = value
            End Set
        End Property
        
        Public Property Identifikace() As identifikace
            Get
                Return Me.identifikaceField
            End Get
            Set
                Me.identifikaceField = value
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Standard is the only member, so an unset dotaz_typ already holds it and is always written as
    ''' Standard.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_request/v_1.0.1")>  _
    Public Enum ares_dotaz_typ
        
        Standard
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_request/v_1.0.1")>  _
    Public Enum vystup_format
        
        XML
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_request/v_1.0.1")>  _
    Public Enum ares_vyber_typ
        
        FREE
    End Enum
    
    ''' <summary>
    ''' [OR] escapes the VB keyword Or; the XML value is still OR.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_request/v_1.0.1")>  _
    Public Enum typ_registru
        
        [OR]
        
        RES
        
        RZP
    End Enum
    
    ''' <summary>
    ''' Same members as typ_registru plus DPH, but in the datatypes namespace, so the two enums are
    ''' not interchangeable for the serializer.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.4")>  _
    Public Enum zdroj_type
        
        [OR]
        
        RES
        
        RZP
        
        DPH
    End Enum
    
    ''' <summary>
    ''' Same member names as the AresBasic enum of this name, but bound to a different XML
    ''' namespace; F is member 0 and the unset default.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.4")>  _
    Public Enum pf_osoba
        
        F
        
        P
    End Enum
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Xml", "4.7.3056.0"),  _
     System.SerializableAttribute(),  _
     System.Xml.Serialization.XmlTypeAttribute(Namespace:="http://wwwinfo.mfcr.cz/ares/xml_doc/schemas/ares/ares_datatypes/v_1.0.4")>  _
    Public Enum tzu_osoba
        
        t
        
        z
    End Enum
    
    ''' <summary>
    ''' Signature of GetXmlFileCompleted handlers; sender is the StandardService that ran the call.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0")>  _
    Public Delegate Sub GetXmlFileCompletedEventHandler(ByVal sender As Object, ByVal e As GetXmlFileCompletedEventArgs)
    
    ''' <summary>
    ''' Same shape as the AresBasic class of this name, but Result casts to this namespace's
    ''' Ares_odpovedi.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.7.3056.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.ComponentModel.DesignerCategoryAttribute("code")>  _
    Public Class GetXmlFileCompletedEventArgs
        Inherits System.ComponentModel.AsyncCompletedEventArgs
        
        Private results() As Object
        
        Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
            MyBase.New(exception, cancelled, userState)
            Me.results = results
        End Sub
        
        Public ReadOnly Property Result() As Ares_odpovedi
            Get
                ' Throws instead of returning when the call failed or was cancelled, so handlers
                ' should test Error and Cancelled before reading Result.
                Me.RaiseExceptionIfNecessary
                ' Index 0 is the deserialized Ares_odpovedi that GetXmlFile would have returned
                ' synchronously.
                Return CType(Me.results(0),Ares_odpovedi)
            End Get
        End Property
    End Class
End Namespace
