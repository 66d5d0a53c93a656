' Holds the data contracts for a document list and a client proxy for the document and update web
' service. clsDocument_List_Objects wraps an array of clsDocument_List_Object, and each entry
' pairs a clsDocumentFields with a clsDocumentLinkFields. GetVisitDocumentsList on the client
' returns that wrapper. Every client method passes its arguments unchanged to the channel that
' ClientBase opens for the iZENVODORCollHttp contract and returns the service's reply, so the
' client keeps no state of its own beyond that channel. From SubmitErrorInfo onward, every call
' except Ping takes a token string first, and the caller has to supply that string.
Namespace ZENVODORCollWebSvc
    
    ''' <summary>
    ''' The Name and Namespace in DataContractAttribute must match what the service sends. If either
    ''' is changed, the serializer no longer recognises the incoming element and deserialization
    ''' fails.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsDocument_List_Objects", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc.DocumentClasses")>  _
    Public Class clsDocument_List_Objects
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' The data contract serializer fills this object with any members it receives that this
        ''' class does not declare, and it writes them back out when the object is sent again. That
        ''' lets unknown fields survive a round trip. NonSerialized leaves this field out of the
        ''' separate binary serialization that SerializableAttribute enables.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField allows binary deserialization of older data that lacks this array. In that
        ''' case the array is left as Nothing, so callers must check for Nothing before looping over
        ''' DocumentList.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentListField() As clsDocument_List_Object
        
        ''' <summary>
        ''' Browsable(False) hides this property from designer property grids. The serializer still
        ''' uses it through the IExtensibleDataObject interface.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember takes its wire name from the property name. Renaming this property therefore
        ''' changes the element the serializer expects.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentList() As clsDocument_List_Object()
            Get
                Return Me.DocumentListField
            End Get
            Set
                ' The event fires only when a different array reference is assigned. Assigning the
                ' same array again, or Nothing over Nothing, raises nothing. Changing elements
                ' inside the existing array also raises nothing.
                If (Object.ReferenceEquals(Me.DocumentListField, value) <> true) Then
                    Me.DocumentListField = value
                    Me.RaisePropertyChanged("DocumentList")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners such as data bindings learn about changes only through this event. The event
        ''' is raised only by the setters in this class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' RaiseEvent does nothing when there are no subscribers, so this is harmless before
        ''' anything binds. The string passed must match the property name exactly, or listeners
        ''' will ignore the notification.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' This is one entry of DocumentList, and it follows the same contract-name rule as the wrapper
    ''' class. On the wire it is identified by the Name and Namespace given here.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.SerializableAttribute(),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsDocument_List_Object", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc.DocumentClasses")>  _
    Public Class clsDocument_List_Object
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' The misspelled name "Feilds" is kept because the public property, and with it the
        ''' serialized element name, is based on it. An entry with no fields part deserializes with
        ''' this left as Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentFeildsField As clsDocumentFields
        
        ''' <summary>
        ''' Like the fields part, this link part may be Nothing when the received data omits it.
        ''' Each entry can therefore carry either part, both parts or neither.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentLinkFeildsField As clsDocumentLinkFields
        
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' The wire element is named "DocumentFeilds", exactly as spelled here. Correcting the
        ''' spelling would stop the serializer from matching what the service sends.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentFeilds() As clsDocumentFields
            Get
                Return Me.DocumentFeildsField
            End Get
            Set
                ' The check compares references only. An equal but separate clsDocumentFields
                ' instance still counts as a change and raises the event.
                If (Object.ReferenceEquals(Me.DocumentFeildsField, value) <> true) Then
                    Me.DocumentFeildsField = value
                    Me.RaisePropertyChanged("DocumentFeilds")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The same reference check and the same wire-name rule apply to the link part.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentLinkFeilds() As clsDocumentLinkFields
            Get
                Return Me.DocumentLinkFeildsField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DocumentLinkFeildsField, value) <> true) Then
                    Me.DocumentLinkFeildsField = value
                    Me.RaisePropertyChanged("DocumentLinkFeilds")
                End If
            End Set
        End Property
        
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Every contract member is implemented by forwarding to MyBase.Channel, so the client adds no
    ''' checks, retries or caching. Failures surface as exceptions from the channel, not as return
    ''' values. After such an exception the client's channel may be faulted and unable to make
    ''' further calls.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0")>  _
    Public Class iZENVODORCollHttpClient
        Inherits System.ServiceModel.ClientBase(Of RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp)
        Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp
        
        ''' <summary>
        ''' With no arguments, ClientBase looks in the application configuration for an endpoint for
        ''' the iZENVODORCollHttp contract. It throws if it finds none, or if it finds more than one
        ''' and cannot choose.
        ''' </summary>
        Public Sub New()
            MyBase.New
        End Sub
        
        ''' <summary>
        ''' The endpoint name must match the name of a client endpoint in configuration. That
        ''' endpoint supplies both the binding and the address.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String)
            MyBase.New(endpointConfigurationName)
        End Sub
        
        ''' <summary>
        ''' The binding comes from the named configuration endpoint. The address given here replaces
        ''' the one in configuration.
        ''' </summary>
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As String)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        Public Sub New(ByVal endpointConfigurationName As String, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(endpointConfigurationName, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' This overload needs no configuration at all, because the caller supplies both the
        ''' binding and the address in code.
        ''' </summary>
        Public Sub New(ByVal binding As System.ServiceModel.Channels.Binding, ByVal remoteAddress As System.ServiceModel.EndpointAddress)
            MyBase.New(binding, remoteAddress)
        End Sub
        
        ''' <summary>
        ''' The returned string is handed back to the caller unchanged. Nothing here stores it or
        ''' attaches it to later calls.
        ''' </summary>
        Public Function CreateToken(ByVal oToken As RaldeVio.ZENVODORCollWebSvc.clsToken) As String Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.CreateToken
            Return MyBase.Channel.CreateToken(oToken)
        End Function
        
        Public Function ValidateToken(ByVal CurrentTokenString As String) As Boolean Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.ValidateToken
            Return MyBase.Channel.ValidateToken(CurrentTokenString)
        End Function
        
        ''' <summary>
        ''' The version object is serialized as sent, and the service's reply comes back as a
        ''' DataSet. The tables and columns in that DataSet are decided by the service, not by this
        ''' client.
        ''' </summary>
        Public Function ZENVODORVersionCompare(ByVal Version As RaldeVio.ZENVODORCollWebSvc.clsZENVODORVersion) As System.Data.DataSet Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.ZENVODORVersionCompare
            Return MyBase.Channel.ZENVODORVersionCompare(Version)
        End Function
        
        Public Function ZENVODORApplicationUpdate(ByVal CustomerCode As String) As System.Data.DataSet Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.ZENVODORApplicationUpdate
            Return MyBase.Channel.ZENVODORApplicationUpdate(CustomerCode)
        End Function
        
        Public Function ZENVODORConnStringDownload(ByVal CustCode As String) As System.Data.DataSet Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.ZENVODORConnStringDownload
            Return MyBase.Channel.ZENVODORConnStringDownload(CustCode)
        End Function
        
        Public Function ZENVODORVersionIDCompare(ByVal Version As RaldeVio.ZENVODORCollWebSvc.clsZENVODORVersion) As System.Data.DataSet Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.ZENVODORVersionIDCompare
            Return MyBase.Channel.ZENVODORVersionIDCompare(Version)
        End Function
        
        Public Function ZENVODORAppFileTransfer(ByVal CustomerCode As String) As System.Data.DataSet Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.ZENVODORAppFileTransfer
            Return MyBase.Channel.ZENVODORAppFileTransfer(CustomerCode)
        End Function
        
        Public Function ZENVODORAppFileTransferUpdate(ByVal CustomerCode As String) As System.Data.DataSet Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.ZENVODORAppFileTransferUpdate
            Return MyBase.Channel.ZENVODORAppFileTransferUpdate(CustomerCode)
        End Function
        
        Public Function ZENVODORKeyValidation(ByVal Key As String) As System.Data.DataSet Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.ZENVODORKeyValidation
            Return MyBase.Channel.ZENVODORKeyValidation(Key)
        End Function
        
        Public Function ZENVODORAppConnTransfer(ByVal CustomerCode As String) As System.Data.DataSet Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.ZENVODORAppConnTransfer
            Return MyBase.Channel.ZENVODORAppConnTransfer(CustomerCode)
        End Function
        
        Public Function ZENVODORAppUteManifest() As System.Data.DataSet Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.ZENVODORAppUteManifest
            Return MyBase.Channel.ZENVODORAppUteManifest
        End Function
        
        ''' <summary>
        ''' The ID array is forwarded as it is, so an empty array or Nothing reaches the service
        ''' unchanged.
        ''' </summary>
        Public Function ZENVODORAppUteFileDownload(ByVal lstFileIDs() As Integer) As System.Data.DataSet Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.ZENVODORAppUteFileDownload
            Return MyBase.Channel.ZENVODORAppUteFileDownload(lstFileIDs)
        End Function
        
        ''' <summary>
        ''' A Boolean result reports the service's answer. A transport failure throws instead of
        ''' returning False.
        ''' </summary>
        Public Function ZENVODORExternalOperator(ByVal ExtOperator As RaldeVio.ZENVODORCollWebSvc.clsZENVODORExternalOperator) As Boolean Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.ZENVODORExternalOperator
            Return MyBase.Channel.ZENVODORExternalOperator(ExtOperator)
        End Function
        
        Public Function ZENVODORTimeclockVersionCompare(ByVal Version As RaldeVio.ZENVODORCollWebSvc.clsZENVODORVersion) As System.Data.DataSet Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.ZENVODORTimeclockVersionCompare
            Return MyBase.Channel.ZENVODORTimeclockVersionCompare(Version)
        End Function
        
        Public Function ZENVODORTimeclockVersionIDCompare(ByVal Version As RaldeVio.ZENVODORCollWebSvc.clsZENVODORVersion) As System.Data.DataSet Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.ZENVODORTimeclockVersionIDCompare
            Return MyBase.Channel.ZENVODORTimeclockVersionIDCompare(Version)
        End Function
        
        Public Function ZENVODORTimeclockFileTransfer(ByVal CustomerCode As String) As System.Data.DataSet Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.ZENVODORTimeclockFileTransfer
            Return MyBase.Channel.ZENVODORTimeclockFileTransfer(CustomerCode)
        End Function
        
        Public Function ZENVODORTimeclockKeyValidation(ByVal Key As String) As System.Data.DataSet Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.ZENVODORTimeclockKeyValidation
            Return MyBase.Channel.ZENVODORTimeclockKeyValidation(Key)
        End Function
        
        ''' <summary>
        ''' SubmitErrorInfo is the first of the calls that take a token string. The token is passed
        ''' through without any check on the client side.
        ''' </summary>
        Public Function SubmitErrorInfo(ByVal TokenString As String, ByVal SubmittedError As RaldeVio.ZENVODORCollWebSvc.clsErrorInfo) As Boolean Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.SubmitErrorInfo
            Return MyBase.Channel.SubmitErrorInfo(TokenString, SubmittedError)
        End Function
        
        ''' <summary>
        ''' If the service cannot be reached, the call throws rather than returning False. Callers
        ''' that use Ping as a reachability test therefore need to catch exceptions.
        ''' </summary>
        Public Function Ping() As Boolean Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.Ping
            Return MyBase.Channel.Ping
        End Function
        
        ''' <summary>
        ''' The image arrives as a single String. How it is encoded is decided by the service.
        ''' </summary>
        Public Function GetDocumentImageFromDocID(ByVal TokenString As String, ByVal DocID As Integer) As String Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.GetDocumentImageFromDocID
            Return MyBase.Channel.GetDocumentImageFromDocID(TokenString, DocID)
        End Function
        
        Public Function GetDocumentImageFromFile(ByVal TokenString As String, ByVal DocumentFileNameAndPath As String) As String Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.GetDocumentImageFromFile
            Return MyBase.Channel.GetDocumentImageFromFile(TokenString, DocumentFileNameAndPath)
        End Function
        
        Public Function CheckDocumentImageExists(ByVal TokenString As String, ByVal TargetFileNameAndPath As String) As Boolean Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.CheckDocumentImageExists
            Return MyBase.Channel.CheckDocumentImageExists(TokenString, TargetFileNameAndPath)
        End Function
        
        ''' <summary>
        ''' ImageB64 travels as one string in the request, so a large image makes the message large.
        ''' The binding's message size limits then decide whether the call succeeds.
        ''' </summary>
        Public Function SaveDocumentImageToStore(ByVal TokenString As String, ByVal ImageB64 As String, ByVal TargetFileNameAndPath As String) As Boolean Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.SaveDocumentImageToStore
            Return MyBase.Channel.SaveDocumentImageToStore(TokenString, ImageB64, TargetFileNameAndPath)
        End Function
        
        Public Function GetCustNameFromContactID(ByVal TokenString As String, ByVal ContactID As Integer) As String Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.GetCustNameFromContactID
            Return MyBase.Channel.GetCustNameFromContactID(TokenString, ContactID)
        End Function
        
        ''' <summary>
        ''' FileSize is supplied by the caller and sent alongside the image. Nothing here computes
        ''' it from ImageB64 or checks that the two agree.
        ''' </summary>
        Public Function SavePhotoToStore(ByVal TokenString As String, ByVal ImageB64 As String, ByVal TargetFileNameAndPath As String, ByVal FileSize As Long) As Boolean Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.SavePhotoToStore
            Return MyBase.Channel.SavePhotoToStore(TokenString, ImageB64, TargetFileNameAndPath, FileSize)
        End Function
        
        ''' <summary>
        ''' Returns clsDocument_Objects. GetVisitDocumentsList, the next method, takes the same
        ''' search type but returns the clsDocument_List_Objects wrapper defined above.
        ''' </summary>
        Public Function GetDocument_Objects(ByVal TokenString As String, ByVal SearchString As RaldeVio.ZENVODORCollWebSvc.basConstantsDocument_Search_String) As RaldeVio.ZENVODORCollWebSvc.clsDocument_Objects Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.GetDocument_Objects
            Return MyBase.Channel.GetDocument_Objects(TokenString, SearchString)
        End Function
        
        Public Function GetVisitDocumentsList(ByVal TokenString As String, ByVal SearchString As RaldeVio.ZENVODORCollWebSvc.basConstantsDocument_Search_String) As RaldeVio.ZENVODORCollWebSvc.clsDocument_List_Objects Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.GetVisitDocumentsList
            Return MyBase.Channel.GetVisitDocumentsList(TokenString, SearchString)
        End Function
        
        Public Function GetDocument(ByVal TokenString As String, ByVal DocID As Integer) As RaldeVio.ZENVODORCollWebSvc.clsDocument Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.GetDocument
            Return MyBase.Channel.GetDocument(TokenString, DocID)
        End Function
        
        Public Function UpdateDocument(ByVal TokenString As String, ByVal Document_Class As RaldeVio.ZENVODORCollWebSvc.clsDocument) As Boolean Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.UpdateDocument
            Return MyBase.Channel.UpdateDocument(TokenString, Document_Class)
        End Function
        
        Public Function InsertDocument(ByVal TokenString As String, ByVal Document_Class As RaldeVio.ZENVODORCollWebSvc.clsDocument) As Boolean Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.InsertDocument
            Return MyBase.Channel.InsertDocument(TokenString, Document_Class)
        End Function
        
        Public Function DeleteFileByFileNameFromDocumentStore(ByVal TokenString As String, ByVal FilenameAndPath As String) As Boolean Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.DeleteFileByFileNameFromDocumentStore
            Return MyBase.Channel.DeleteFileByFileNameFromDocumentStore(TokenString, FilenameAndPath)
        End Function
        
        ''' <summary>
        ''' DocID is a String here, unlike the Integer parameter in GetDocument. A numeric ID must
        ''' be turned into text before this call.
        ''' </summary>
        Public Function DeleteFileByIDFromDocumentStore(ByVal TokenString As String, ByVal DocID As String) As String Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.DeleteFileByIDFromDocumentStore
            Return MyBase.Channel.DeleteFileByIDFromDocumentStore(TokenString, DocID)
        End Function
        
        ''' <summary>
        ''' The result is a String, not a Boolean, so the caller has to interpret what the service
        ''' returns.
        ''' </summary>
        Public Function RenameDocument(ByVal TokenString As String, ByVal CurrentFileNameAndPath As String, ByVal TargetFileNameAndPath As String) As String Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.RenameDocument
            Return MyBase.Channel.RenameDocument(TokenString, CurrentFileNameAndPath, TargetFileNameAndPath)
        End Function
        
        ''' <summary>
        ''' The Integer result is returned exactly as the service sends it for the given PayRunID.
        ''' </summary>
        Public Function CreateCheckImages(ByVal TokenString As String, ByVal PayRunID As Integer) As Integer Implements RaldeVio.ZENVODORCollWebSvc.iZENVODORCollHttp.CreateCheckImages
            Return MyBase.Channel.CreateCheckImages(TokenString, PayRunID)
        End Function
    End Class
End Namespace
