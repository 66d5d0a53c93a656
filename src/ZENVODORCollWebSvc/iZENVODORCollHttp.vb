' Declares the operations a client can call on a remote SOAP service through Windows Communication
' Foundation, as one service contract. A channel factory or client proxy built on this interface
' turns each method call into a request message whose action header is that method's Action value.
' It then maps the reply carrying the matching ReplyAction back to the declared return type. The
' operations cover version and file-transfer queries that return DataSet results, and document,
' image and photo operations that take a token string as their first argument. CreateToken builds
' a string from a clsToken, and ValidateToken returns a Boolean for such a string. The interface
' holds no state of its own.
Option Strict On
Option Explicit On

Imports System

Namespace ZENVODORCollWebSvc
    
    ''' <summary>
    ''' The contract attribute of a client endpoint in configuration must match ConfigurationName
    ''' exactly, or the runtime cannot pair this interface with an endpoint. No Namespace is given,
    ''' so the framework's default contract namespace applies, and it forms the prefix of every
    ''' Action string below.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.ServiceModel", "4.0.0.0"),  _
     System.ServiceModel.ServiceContractAttribute(ConfigurationName:="ZENVODORCollWebSvc.iZENVODORCollHttp")>  _
    Public Interface iZENVODORCollHttp
        
        ''' <summary>
        ''' The Action and ReplyAction strings, not the method name, are what the service matches
        ''' on. Renaming the method while keeping them leaves the wire contract intact, but editing
        ''' either string breaks calls. No operation sets IsOneWay, so each call blocks until its
        ''' reply or a fault arrives.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/CreateToken", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/CreateTokenResponse")>  _
        Function CreateToken(ByVal oToken As clsToken) As String
        
        ''' <summary>
        ''' The Boolean comes back as the reply body; a transport failure surfaces as a client
        ''' exception rather than as False.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/ValidateToken", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/ValidateTokenResponse")>  _
        Function ValidateToken(ByVal CurrentTokenString As String) As Boolean
        
        ''' <summary>
        ''' A DataSet travels as XML with its schema, so the caller receives tables and columns
        ''' exactly as the service built them and should read them by column name.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/ZENVODORVersionCompare", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/ZENVODORVersionCompareResponse")>  _
        Function ZENVODORVersionCompare(ByVal Version As clsZENVODORVersion) As System.Data.DataSet
        
        ''' <summary>
        ''' With the default formatter, parameter names become element names in the request body, so
        ''' renaming CustomerCode changes the message the service sees.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/ZENVODORApplicationUpdate", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/ZENVODORApplicationUpdateResponse")>  _
        Function ZENVODORApplicationUpdate(ByVal CustomerCode As String) As System.Data.DataSet
        
        ''' <summary>
        ''' The parameter here is named CustCode rather than CustomerCode. Because parameter names
        ''' are on the wire, each operation's name must match the service as written.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/ZENVODORConnStringDownload", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/ZENVODORConnStringDownloadResponse")>  _
        Function ZENVODORConnStringDownload(ByVal CustCode As String) As System.Data.DataSet
        
        ''' <summary>
        ''' Takes the same clsZENVODORVersion argument as ZENVODORVersionCompare but is a separate
        ''' action, so each one reaches its own service operation.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/ZENVODORVersionIDCompare", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/ZENVODORVersionIDCompareResponse")>  _
        Function ZENVODORVersionIDCompare(ByVal Version As clsZENVODORVersion) As System.Data.DataSet
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/ZENVODORAppFileTransfer", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/ZENVODORAppFileTransferResponse")>  _
        Function ZENVODORAppFileTransfer(ByVal CustomerCode As String) As System.Data.DataSet
        
        ''' <summary>
        ''' Shares its customer-code argument with ZENVODORAppFileTransfer; only the action string
        ''' distinguishes the two requests.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/ZENVODORAppFileTransferUpdate", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/ZENVODORAppFileTransferUpdateResponse")>  _
        Function ZENVODORAppFileTransferUpdate(ByVal CustomerCode As String) As System.Data.DataSet
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/ZENVODORKeyValidation", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/ZENVODORKeyValidationResponse")>  _
        Function ZENVODORKeyValidation(ByVal Key As String) As System.Data.DataSet
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/ZENVODORAppConnTransfer", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/ZENVODORAppConnTransferResponse")>  _
        Function ZENVODORAppConnTransfer(ByVal CustomerCode As String) As System.Data.DataSet
        
        ''' <summary>
        ''' Takes no arguments, so the request body is empty apart from the operation wrapper.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/ZENVODORAppUteManifest", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/ZENVODORAppUteManifestResponse")>  _
        Function ZENVODORAppUteManifest() As System.Data.DataSet
        
        ''' <summary>
        ''' The Integer array is serialized element by element. An empty array and Nothing produce
        ''' different XML, and the service may treat them differently.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/ZENVODORAppUteFileDownload", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/ZENVODORAppUteFileDownloadResponse")>  _
        Function ZENVODORAppUteFileDownload(ByVal lstFileIDs() As Integer) As System.Data.DataSet
        
        ''' <summary>
        ''' Sends a whole clsZENVODORExternalOperator, which must be serializable by the data
        ''' contract serializer, and receives only a Boolean back.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/ZENVODORExternalOperator", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/ZENVODORExternalOperatorResponse")>  _
        Function ZENVODORExternalOperator(ByVal ExtOperator As clsZENVODORExternalOperator) As Boolean
        
        ''' <summary>
        ''' Mirrors ZENVODORVersionCompare with its own action string and the same argument and
        ''' result types.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/ZENVODORTimeclockVersionCompare", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/ZENVODORTimeclockVersionCompareResponse")>  _
        Function ZENVODORTimeclockVersionCompare(ByVal Version As clsZENVODORVersion) As System.Data.DataSet
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/ZENVODORTimeclockVersionIDCompare", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/ZENVODORTimeclockVersionIDCompareResponse")>  _
        Function ZENVODORTimeclockVersionIDCompare(ByVal Version As clsZENVODORVersion) As System.Data.DataSet
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/ZENVODORTimeclockFileTransfer", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/ZENVODORTimeclockFileTransferResponse")>  _
        Function ZENVODORTimeclockFileTransfer(ByVal CustomerCode As String) As System.Data.DataSet
        
        ''' <summary>
        ''' Same shape as ZENVODORKeyValidation, a string in and a DataSet out, under a separate
        ''' action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/ZENVODORTimeclockKeyValidation", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/ZENVODORTimeclockKeyValidationResponse")>  _
        Function ZENVODORTimeclockKeyValidation(ByVal Key As String) As System.Data.DataSet
        
        ''' <summary>
        ''' The token string is passed alongside the clsErrorInfo object in the same request
        ''' message.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/SubmitErrorInfo", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/SubmitErrorInfoResponse")>  _
        Function SubmitErrorInfo(ByVal TokenString As String, ByVal SubmittedError As clsErrorInfo) As Boolean
        
        ''' <summary>
        ''' Takes no arguments. A True reply shows the endpoint answered, while an unreachable
        ''' endpoint raises a communication or timeout exception on the client instead.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/Ping", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/PingResponse")>  _
        Function Ping() As Boolean
        
        ''' <summary>
        ''' Returns a String; its content is whatever the service writes into the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/GetDocumentImageFromDocID", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/GetDocumentImageFromDocIDResponse")>  _
        Function GetDocumentImageFromDocID(ByVal TokenString As String, ByVal DocID As Integer) As String
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/GetDocumentImageFromFile", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/GetDocumentImageFromFileResponse")>  _
        Function GetDocumentImageFromFile(ByVal TokenString As String, ByVal DocumentFileNameAndPath As String) As String
        
        ''' <summary>
        ''' Only a Boolean returns, so the caller learns nothing beyond the answer for the given
        ''' path.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/CheckDocumentImageExists", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/CheckDocumentImageExistsResponse")>  _
        Function CheckDocumentImageExists(ByVal TokenString As String, ByVal TargetFileNameAndPath As String) As Boolean
        
        ''' <summary>
        ''' The image goes as Base64 text, about four characters for every three bytes. A 3 MB image
        ''' therefore becomes roughly 4 MB of message, which must fit within the binding's message
        ''' size limits.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/SaveDocumentImageToStore", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/SaveDocumentImageToStoreResponse")>  _
        Function SaveDocumentImageToStore(ByVal TokenString As String, ByVal ImageB64 As String, ByVal TargetFileNameAndPath As String) As Boolean
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/GetCustNameFromContactID", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/GetCustNameFromContactIDResponse")>  _
        Function GetCustNameFromContactID(ByVal TokenString As String, ByVal ContactID As Integer) As String
        
        ''' <summary>
        ''' FileSize is a Long sent beside the Base64 text, so it can be compared with the decoded
        ''' length without relying on the string's character count.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/SavePhotoToStore", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/SavePhotoToStoreResponse")>  _
        Function SavePhotoToStore(ByVal TokenString As String, ByVal ImageB64 As String, ByVal TargetFileNameAndPath As String, ByVal FileSize As Long) As Boolean
        
        ''' <summary>
        ''' basConstantsDocument_Search_String and clsDocument_Objects must both be serializable for
        ''' the call to succeed in either direction.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/GetDocument_Objects", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/GetDocument_ObjectsResponse")>  _
        Function GetDocument_Objects(ByVal TokenString As String, ByVal SearchString As basConstantsDocument_Search_String) As clsDocument_Objects
        
        ''' <summary>
        ''' Takes the same argument types as GetDocument_Objects but returns a
        ''' clsDocument_List_Objects under its own action.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/GetVisitDocumentsList", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/GetVisitDocumentsListResponse")>  _
        Function GetVisitDocumentsList(ByVal TokenString As String, ByVal SearchString As basConstantsDocument_Search_String) As clsDocument_List_Objects
        
        ''' <summary>
        ''' The returned clsDocument is deserialized into a new client-side object, so changes made
        ''' to it reach the service only through UpdateDocument.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/GetDocument", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/GetDocumentResponse")>  _
        Function GetDocument(ByVal TokenString As String, ByVal DocID As Integer) As clsDocument
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/UpdateDocument", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/UpdateDocumentResponse")>  _
        Function UpdateDocument(ByVal TokenString As String, ByVal Document_Class As clsDocument) As Boolean
        
        ''' <summary>
        ''' Shares its signature with UpdateDocument; the action string alone selects insert or
        ''' update on the service.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/InsertDocument", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/InsertDocumentResponse")>  _
        Function InsertDocument(ByVal TokenString As String, ByVal Document_Class As clsDocument) As Boolean
        
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/DeleteFileByFileNameFromDocumentStore", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/DeleteFileByFileNameFromDocumentStoreResponse")>  _
        Function DeleteFileByFileNameFromDocumentStore(ByVal TokenString As String, ByVal FilenameAndPath As String) As Boolean
        
        ''' <summary>
        ''' DocID is a String here, unlike the Integer DocID in GetDocument and
        ''' GetDocumentImageFromDocID, and the result is a String rather than a Boolean.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/DeleteFileByIDFromDocumentStore", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/DeleteFileByIDFromDocumentStoreResponse")>  _
        Function DeleteFileByIDFromDocumentStore(ByVal TokenString As String, ByVal DocID As String) As String
        
        ''' <summary>
        ''' Both the current and the target paths travel as plain strings, and the reply is a
        ''' String.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/RenameDocument", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/RenameDocumentResponse")>  _
        Function RenameDocument(ByVal TokenString As String, ByVal CurrentFileNameAndPath As String, ByVal TargetFileNameAndPath As String) As String
        
        ''' <summary>
        ''' PayRunID goes as an Integer and an Integer comes back. Its meaning is whatever the
        ''' service puts in the reply.
        ''' </summary>
        <System.ServiceModel.OperationContractAttribute(Action:="http://tempuri.org/iZENVODORCollHttp/CreateCheckImages", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/CreateCheckImagesResponse")>  _
        Function CreateCheckImages(ByVal TokenString As String, ByVal PayRunID As Integer) As Integer
    End Interface
    
End Namespace
