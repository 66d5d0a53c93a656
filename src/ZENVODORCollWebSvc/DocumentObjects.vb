' Defines the data contracts that carry document records through DataContractSerializer.
' clsDocument_Objects wraps an array of clsDocument_Object. Each clsDocument_Object extends
' clsDocument and adds arrays of approvals, assignments, contributors, links and notes.
' clsDocumentFields holds a document's flat scalar values. Every type keeps its data in private
' backing fields exposed through DataMember properties, and each setter stores a value only when
' it counts as changed, then raises PropertyChanged with the property's name. The objects are
' plain holders: no call order is required and no setter validates its input.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization

Namespace ZENVODORCollWebSvc
    
    ''' <summary>
    ''' Wrapper contract whose only data member is Documents. The Name and Namespace given to
    ''' DataContractAttribute must match the other side's contract exactly, because the serializer
    ''' maps XML elements by that pair, and a mismatch stops the data from mapping to this type.
    ''' DebuggerStepThrough makes the debugger step over these members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsDocument_Objects", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc.DocumentClasses"),  _
     System.SerializableAttribute()>  _
    Public Class clsDocument_Objects
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Holds members from an incoming message that this contract does not declare, so they are
        ''' written back out on the next serialization instead of being dropped. NonSerialized
        ''' excludes it only from the formatter-based serialization that SerializableAttribute
        ''' enables. DataContractSerializer reaches it through IExtensibleDataObject instead.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets formatter-based deserialization accept a stream that lacks this
        ''' field. An absent array leaves the field Nothing, so readers of Documents must handle
        ''' Nothing as well as an empty array.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentsField() As clsDocument_Object
        
        ''' <summary>
        ''' Browsable(false) hides this from designer property grids. The serializer fills and reads
        ''' it, and nothing in this class inspects its contents.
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
        ''' DataMember sits on the property, not the field, so the serializer writes through this
        ''' setter. An object being deserialized normally has no subscribers yet, so the setter's
        ''' event reaches no one at that point.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Documents() As clsDocument_Object()
            Get
                Return Me.DocumentsField
            End Get
            Set
                ' Only a different array reference counts as a change. Assigning a new array
                ' raises Documents, but setting elements of the current array in place raises
                ' nothing, so code that edits entries must assign a new array for listeners to
                ' hear about it.
                If (Object.ReferenceEquals(Me.DocumentsField, value) <> true) Then
                    Me.DocumentsField = value
                    ' The field is stored before the event fires, so a handler that reads
                    ' Documents sees the new array.
                    Me.RaisePropertyChanged("Documents")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' VB backs this event with a hidden PropertyChangedEvent field, which RaisePropertyChanged
        ''' reads directly. Subscribing here reports only replacement of the Documents array.
        ''' Changes inside the documents it holds are not forwarded by any code in this class.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Invokes every subscribed handler with this object as sender. The name each setter passes
        ''' must equal its property's name, because listeners such as data bindings match on that
        ''' string, and a stale name left after a rename leaves them unrefreshed.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' The delegate is copied to a local first, so a handler removed on another thread
            ' between the check and the call cannot turn the value to Nothing under the
            ' invocation.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            ' Not binds looser than Is, so this reads as Not (propertyChanged Is Nothing). With no
            ' subscribers the call does nothing.
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
    
    ''' <summary>
    ''' One document together with its related lists. It extends clsDocument, so it also carries
    ''' whatever that base contract declares. Its setters notify through the RaisePropertyChanged it
    ''' inherits.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsDocument_Object", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc.DocumentClasses"),  _
     System.SerializableAttribute()>  _
    Public Class clsDocument_Object
        Inherits clsDocument
        
        ''' <summary>
        ''' The five related lists are independent arrays, and nothing here keeps them in step with
        ''' each other. Each is optional and stays Nothing when it is absent from incoming data,
        ''' because deserialization leaves unset fields at their defaults, so test for Nothing
        ''' before iterating.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApprovalListField() As clsDocumentApproval
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssignmentListField() As clsDocumentAssignment
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ContributorListField() As clsDocumentContributor
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LinkListField() As clsDocumentLink
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NoteListField() As clsDocumentNote
        
        ''' <summary>
        ''' Same change rule as Documents: a new array reference stores the array and raises
        ''' ApprovalList, while editing elements of the current array in place raises nothing.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ApprovalList() As clsDocumentApproval()
            Get
                Return Me.ApprovalListField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ApprovalListField, value) <> true) Then
                    Me.ApprovalListField = value
                    Me.RaisePropertyChanged("ApprovalList")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssignmentList() As clsDocumentAssignment()
            Get
                Return Me.AssignmentListField
            End Get
            Set
                ' Passing Nothing when the field already holds Nothing counts as no change,
                ' because ReferenceEquals(Nothing, Nothing) is True. Clearing a non-empty list to
                ' Nothing does raise AssignmentList.
                If (Object.ReferenceEquals(Me.AssignmentListField, value) <> true) Then
                    Me.AssignmentListField = value
                    Me.RaisePropertyChanged("AssignmentList")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ContributorList() As clsDocumentContributor()
            Get
                Return Me.ContributorListField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ContributorListField, value) <> true) Then
                    Me.ContributorListField = value
                    Me.RaisePropertyChanged("ContributorList")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LinkList() As clsDocumentLink()
            Get
                Return Me.LinkListField
            End Get
            Set
                If (Object.ReferenceEquals(Me.LinkListField, value) <> true) Then
                    Me.LinkListField = value
                    Me.RaisePropertyChanged("LinkList")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The quoted name in each setter is the only link between the event and its property. Keep
        ''' it equal to the property name on any rename.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NoteList() As clsDocumentNote()
            Get
                Return Me.NoteListField
            End Get
            Set
                If (Object.ReferenceEquals(Me.NoteListField, value) <> true) Then
                    Me.NoteListField = value
                    Me.RaisePropertyChanged("NoteList")
                End If
            End Set
        End Property
    End Class
    
    ''' <summary>
    ''' Flat record of a document's scalar values. Every member is optional, and a missing one keeps
    ''' its type's default: 0, False, Nothing, or the enum value 0. The two KnownType entries let
    ''' the DataContractSerializer accept clsDocument and clsDocument_Object instances where this
    ''' contract is expected. Its contract namespace differs from the one used by the two classes
    ''' above, and each must match the other side separately.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsDocumentFields", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc"),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsDocument)),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(clsDocument_Object)),  _
     System.SerializableAttribute()>  _
    Public Class clsDocumentFields
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Round-trip store for undeclared members, as in clsDocument_Objects, and likewise
        ''' excluded from formatter-based serialization.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Boolean, Integer and enum fields cannot be Nothing. A member absent from the message is
        ''' therefore indistinguishable, on this object, from one sent explicitly as False or 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AllowEditField As Boolean
        
        ''' <summary>
        ''' Dates here and in the other date members are kept as String and never parsed by this
        ''' class. Their format is whatever the sender wrote, and any parsing, with its culture and
        ''' failure handling, is up to the code that reads them.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApprovalDateField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApprovedByField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ArchiveBatchIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CategoryField As Integer
        
        ''' <summary>
        ''' DataContractSerializer writes enum values by member name, so the enum definition must
        ''' list every value the other side uses. A value it lacks cannot be mapped.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompanyTypeField As basConstantsCompany_Type
        
        ''' <summary>
        ''' Compression_Encrypted is an Integer rather than a Boolean, and this class attaches no
        ''' meaning to its values. The same holds for Xml_String_Compressed.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Compression_EncryptedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Compression_PrefixField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Compression_RatioField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Compression_SuffixField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocSourceTypeField As basConstantsDoc_Source_Type
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentCategoryField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentCurrentUserField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentDateField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentFilenameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentLastUpdatedDateField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentLedgerPositionField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentNoteField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentPathField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentScanDateField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentStatusField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentTypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EHRControlIDField As Integer
        
        ''' <summary>
        ''' FileNameAndPath is stored independently of DocumentPath and DocumentFilename. Setting
        ''' one never updates the others, so whoever fills them is responsible for keeping them
        ''' consistent.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private FileNameAndPathField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IsLiveField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IsPrivateField As basConstantsPublic_Or_Private_Mode
        
        ''' <summary>
        ''' MasterID, OriginalID and RevisionID are plain Integers that default to 0 when absent.
        ''' Nothing here checks them against each other or against DocumentID.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private MasterIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OriginalIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RemovedFromLiveField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RequiresApprovalField As Boolean
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private RevisionIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SetAsLiveField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Text_EncodingField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private XmlStringField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private Xml_String_CompressedField As Integer
        
        ''' <summary>
        ''' Hidden from designers and otherwise untouched by this class. Only the serializer reads
        ''' and writes it.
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
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AllowEdit() As Boolean
            Get
                Return Me.AllowEditField
            End Get
            Set
                ' Value-typed setters compare with Equals, so writing the current value again does
                ' nothing. If AllowEdit is False, setting False raises no event, while setting
                ' True stores True and raises AllowEdit once.
                If (Me.AllowEditField.Equals(value) <> true) Then
                    Me.AllowEditField = value
                    Me.RaisePropertyChanged("AllowEdit")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ApprovalDate() As String
            Get
                Return Me.ApprovalDateField
            End Get
            Set
                ' String setters compare references, not text. Assigning a different String
                ' instance with the same characters still stores it and raises ApprovalDate.
                ' Assigning the same instance, or Nothing over Nothing, raises nothing.
                If (Object.ReferenceEquals(Me.ApprovalDateField, value) <> true) Then
                    Me.ApprovalDateField = value
                    Me.RaisePropertyChanged("ApprovalDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ApprovedBy() As String
            Get
                Return Me.ApprovedByField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ApprovedByField, value) <> true) Then
                    Me.ApprovedByField = value
                    Me.RaisePropertyChanged("ApprovedBy")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ArchiveBatchID() As Integer
            Get
                Return Me.ArchiveBatchIDField
            End Get
            Set
                If (Me.ArchiveBatchIDField.Equals(value) <> true) Then
                    Me.ArchiveBatchIDField = value
                    Me.RaisePropertyChanged("ArchiveBatchID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Category() As Integer
            Get
                Return Me.CategoryField
            End Get
            Set
                If (Me.CategoryField.Equals(value) <> true) Then
                    Me.CategoryField = value
                    Me.RaisePropertyChanged("Category")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CompanyType() As basConstantsCompany_Type
            Get
                Return Me.CompanyTypeField
            End Get
            Set
                ' For enum members, Equals compares the underlying values. Reassigning the current
                ' member is a no-op, and any other member raises CompanyType.
                If (Me.CompanyTypeField.Equals(value) <> true) Then
                    Me.CompanyTypeField = value
                    Me.RaisePropertyChanged("CompanyType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Compression_Encrypted() As Integer
            Get
                Return Me.Compression_EncryptedField
            End Get
            Set
                If (Me.Compression_EncryptedField.Equals(value) <> true) Then
                    Me.Compression_EncryptedField = value
                    Me.RaisePropertyChanged("Compression_Encrypted")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Compression_Prefix() As String
            Get
                Return Me.Compression_PrefixField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Compression_PrefixField, value) <> true) Then
                    Me.Compression_PrefixField = value
                    Me.RaisePropertyChanged("Compression_Prefix")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Compression_Ratio() As String
            Get
                Return Me.Compression_RatioField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Compression_RatioField, value) <> true) Then
                    Me.Compression_RatioField = value
                    Me.RaisePropertyChanged("Compression_Ratio")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Compression_Suffix() As String
            Get
                Return Me.Compression_SuffixField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Compression_SuffixField, value) <> true) Then
                    Me.Compression_SuffixField = value
                    Me.RaisePropertyChanged("Compression_Suffix")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocSourceType() As basConstantsDoc_Source_Type
            Get
                Return Me.DocSourceTypeField
            End Get
            Set
                If (Me.DocSourceTypeField.Equals(value) <> true) Then
                    Me.DocSourceTypeField = value
                    Me.RaisePropertyChanged("DocSourceType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentCategory() As Integer
            Get
                Return Me.DocumentCategoryField
            End Get
            Set
                If (Me.DocumentCategoryField.Equals(value) <> true) Then
                    Me.DocumentCategoryField = value
                    Me.RaisePropertyChanged("DocumentCategory")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentCurrentUser() As String
            Get
                Return Me.DocumentCurrentUserField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DocumentCurrentUserField, value) <> true) Then
                    Me.DocumentCurrentUserField = value
                    Me.RaisePropertyChanged("DocumentCurrentUser")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentDate() As String
            Get
                Return Me.DocumentDateField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DocumentDateField, value) <> true) Then
                    Me.DocumentDateField = value
                    Me.RaisePropertyChanged("DocumentDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentFilename() As String
            Get
                Return Me.DocumentFilenameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DocumentFilenameField, value) <> true) Then
                    Me.DocumentFilenameField = value
                    Me.RaisePropertyChanged("DocumentFilename")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentID() As Integer
            Get
                Return Me.DocumentIDField
            End Get
            Set
                ' Worked case: with DocumentID at 5, setting 5 leaves the field alone and raises
                ' nothing. Setting 6 stores 6 and raises DocumentID once.
                If (Me.DocumentIDField.Equals(value) <> true) Then
                    Me.DocumentIDField = value
                    Me.RaisePropertyChanged("DocumentID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentLastUpdatedDate() As String
            Get
                Return Me.DocumentLastUpdatedDateField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DocumentLastUpdatedDateField, value) <> true) Then
                    Me.DocumentLastUpdatedDateField = value
                    Me.RaisePropertyChanged("DocumentLastUpdatedDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentLedgerPosition() As Integer
            Get
                Return Me.DocumentLedgerPositionField
            End Get
            Set
                If (Me.DocumentLedgerPositionField.Equals(value) <> true) Then
                    Me.DocumentLedgerPositionField = value
                    Me.RaisePropertyChanged("DocumentLedgerPosition")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentName() As String
            Get
                Return Me.DocumentNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DocumentNameField, value) <> true) Then
                    Me.DocumentNameField = value
                    Me.RaisePropertyChanged("DocumentName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentNote() As String
            Get
                Return Me.DocumentNoteField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DocumentNoteField, value) <> true) Then
                    Me.DocumentNoteField = value
                    Me.RaisePropertyChanged("DocumentNote")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentPath() As String
            Get
                Return Me.DocumentPathField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DocumentPathField, value) <> true) Then
                    Me.DocumentPathField = value
                    Me.RaisePropertyChanged("DocumentPath")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentScanDate() As String
            Get
                Return Me.DocumentScanDateField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DocumentScanDateField, value) <> true) Then
                    Me.DocumentScanDateField = value
                    Me.RaisePropertyChanged("DocumentScanDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentStatus() As String
            Get
                Return Me.DocumentStatusField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DocumentStatusField, value) <> true) Then
                    Me.DocumentStatusField = value
                    Me.RaisePropertyChanged("DocumentStatus")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentType() As String
            Get
                Return Me.DocumentTypeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DocumentTypeField, value) <> true) Then
                    Me.DocumentTypeField = value
                    Me.RaisePropertyChanged("DocumentType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EHRControlID() As Integer
            Get
                Return Me.EHRControlIDField
            End Get
            Set
                If (Me.EHRControlIDField.Equals(value) <> true) Then
                    Me.EHRControlIDField = value
                    Me.RaisePropertyChanged("EHRControlID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property FileNameAndPath() As String
            Get
                Return Me.FileNameAndPathField
            End Get
            Set
                If (Object.ReferenceEquals(Me.FileNameAndPathField, value) <> true) Then
                    Me.FileNameAndPathField = value
                    Me.RaisePropertyChanged("FileNameAndPath")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' IsLive is a Boolean, while SetAsLive and RemovedFromLive are Strings. This class does
        ''' not keep the three consistent, so any relationship between them is up to the code that
        ''' sets them.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IsLive() As Boolean
            Get
                Return Me.IsLiveField
            End Get
            Set
                If (Me.IsLiveField.Equals(value) <> true) Then
                    Me.IsLiveField = value
                    Me.RaisePropertyChanged("IsLive")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' IsPrivate holds a basConstantsPublic_Or_Private_Mode value rather than a Boolean. With
        ''' Option Strict On, code must compare it against that enum's members, not True or False.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IsPrivate() As basConstantsPublic_Or_Private_Mode
            Get
                Return Me.IsPrivateField
            End Get
            Set
                If (Me.IsPrivateField.Equals(value) <> true) Then
                    Me.IsPrivateField = value
                    Me.RaisePropertyChanged("IsPrivate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property MasterID() As Integer
            Get
                Return Me.MasterIDField
            End Get
            Set
                If (Me.MasterIDField.Equals(value) <> true) Then
                    Me.MasterIDField = value
                    Me.RaisePropertyChanged("MasterID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property OriginalID() As Integer
            Get
                Return Me.OriginalIDField
            End Get
            Set
                If (Me.OriginalIDField.Equals(value) <> true) Then
                    Me.OriginalIDField = value
                    Me.RaisePropertyChanged("OriginalID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RemovedFromLive() As String
            Get
                Return Me.RemovedFromLiveField
            End Get
            Set
                If (Object.ReferenceEquals(Me.RemovedFromLiveField, value) <> true) Then
                    Me.RemovedFromLiveField = value
                    Me.RaisePropertyChanged("RemovedFromLive")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RequiresApproval() As Boolean
            Get
                Return Me.RequiresApprovalField
            End Get
            Set
                If (Me.RequiresApprovalField.Equals(value) <> true) Then
                    Me.RequiresApprovalField = value
                    Me.RaisePropertyChanged("RequiresApproval")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property RevisionID() As Integer
            Get
                Return Me.RevisionIDField
            End Get
            Set
                If (Me.RevisionIDField.Equals(value) <> true) Then
                    Me.RevisionIDField = value
                    Me.RaisePropertyChanged("RevisionID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SetAsLive() As String
            Get
                Return Me.SetAsLiveField
            End Get
            Set
                If (Object.ReferenceEquals(Me.SetAsLiveField, value) <> true) Then
                    Me.SetAsLiveField = value
                    Me.RaisePropertyChanged("SetAsLive")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Text_Encoding() As String
            Get
                Return Me.Text_EncodingField
            End Get
            Set
                If (Object.ReferenceEquals(Me.Text_EncodingField, value) <> true) Then
                    Me.Text_EncodingField = value
                    Me.RaisePropertyChanged("Text_Encoding")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' XmlString is plain text as far as this class goes. The compression and encoding members
        ''' sit beside it, but nothing here reads them to transform XmlString, so any decoding is
        ''' done by the caller.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property XmlString() As String
            Get
                Return Me.XmlStringField
            End Get
            Set
                ' Because the check is by reference, assigning a newly built XML string always
                ' raises XmlString, even when its text matches the old value. No character
                ' comparison of a possibly large string is made.
                If (Object.ReferenceEquals(Me.XmlStringField, value) <> true) Then
                    Me.XmlStringField = value
                    Me.RaisePropertyChanged("XmlString")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Xml_String_Compressed() As Integer
            Get
                Return Me.Xml_String_CompressedField
            End Get
            Set
                ' Setting the same Integer again raises nothing. Changing it does not alter
                ' XmlString or any other member.
                If (Me.Xml_String_CompressedField.Equals(value) <> true) Then
                    Me.Xml_String_CompressedField = value
                    Me.RaisePropertyChanged("Xml_String_Compressed")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Independent of the event in clsDocument_Objects. Each class raises only for its own
        ''' properties, and nothing forwards changes from one object to another.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so only this class and types derived from it can raise the event. Every
        ''' setter above calls it after storing the new value, so handlers always read the updated
        ''' property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            ' Same local-copy guard as in clsDocument_Objects, so a concurrent unsubscribe cannot
            ' leave the call on Nothing.
            Dim propertyChanged As System.ComponentModel.PropertyChangedEventHandler = Me.PropertyChangedEvent
            If (Not (propertyChanged) Is Nothing) Then
                propertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
            End If
        End Sub
    End Class
End Namespace
