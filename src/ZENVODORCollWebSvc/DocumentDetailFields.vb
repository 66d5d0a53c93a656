' Defines five data-contract classes that carry approval, assignment, contributor, link and note
' records for documents between a web service and its callers. Each class holds its values in
' private fields, exposes them through properties marked as data members, and keeps any
' unrecognised incoming elements in ExtensionData. The serializer reads and writes through the
' property getters and setters, so values arriving from a message pass through the same change
' checks as values set in code. Every setter raises PropertyChanged only when its stored value is
' replaced, which lets bound user interfaces refresh. The classes share no state with one another.
Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization

Namespace ZENVODORCollWebSvc
    
    ''' <summary>
    ''' The Name and Namespace given in the contract attribute, not the CLR class name or namespace,
    ''' are what appear on the wire, so both strings must match the service's contract exactly or no
    ''' members will bind. KnownType lets the serializer accept an instance of the listed type
    ''' wherever this contract is expected. DebuggerStepThrough makes the debugger step over these
    ''' accessors.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsDocumentApprovalFields", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc.DocumentClasses"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(RaldeVio.ZENVODORCollWebSvc.clsDocumentApproval))>  _
    Public Class clsDocumentApprovalFields
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps this buffer out of formatter-based serialization, which follows
        ''' SerializableAttribute; the data-contract serializer fills and reads it through
        ''' ExtensionData instead.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField only matters to formatter-based serialization: a stream written without
        ''' this field still deserializes, and the field is left at its default (Nothing for
        ''' strings, 0 for integers). It has no effect on the data-contract path, which uses the
        ''' properties below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApprovalDateField As String
        
        ''' <summary>
        ''' Integer members can't hold Nothing, so a message that omits ApprovalID leaves 0 here;
        ''' callers can't tell an explicit 0 from a missing element.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApprovalIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentLinkCatIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VerificationKeyField As String
        
        ''' <summary>
        ''' Holds elements from an incoming message that match no data member, so they are written
        ''' back out when the object is sent again and newer fields survive a round trip.
        ''' Browsable(false) hides it from property grids.
        ''' </summary>
        <Global.System.ComponentModel.BrowsableAttribute(false)>  _
        Public Property ExtensionData() As System.Runtime.Serialization.ExtensionDataObject Implements System.Runtime.Serialization.IExtensibleDataObject.ExtensionData
            Get
                Return Me.extensionDataField
            End Get
            Set
                ' Unlike the data properties, this setter replaces the buffer without a change
                ' check and raises no PropertyChanged.
                Me.extensionDataField = value
            End Set
        End Property
        
        ''' <summary>
        ''' DataMember sits on the property, so the serializer calls this getter when writing and
        ''' this setter when reading. With no Order set, members go on the wire in alphabetical
        ''' order, which the declaration order here happens to match. IsRequired defaults to false,
        ''' so a missing element just leaves the field unset.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ApprovalDate() As String
            Get
                Return Me.ApprovalDateField
            End Get
            Set
                ' Strings are compared by reference, not by text: two distinct String instances
                ' holding the same characters count as a change and raise the event, while
                ' assigning the very same instance, or Nothing over Nothing, does not.
                If (Object.ReferenceEquals(Me.ApprovalDateField, value) <> true) Then
                    Me.ApprovalDateField = value
                    ' The field is written before the event is raised, so handlers that read
                    ' ApprovalDate see the new value.
                    Me.RaisePropertyChanged("ApprovalDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ApprovalID() As Integer
            Get
                Return Me.ApprovalIDField
            End Get
            Set
                ' Integer.Equals compares values: setting ApprovalID from 5 to 5 raises nothing,
                ' while 5 to 7 stores 7 and raises one PropertyChanged with the name "ApprovalID".
                If (Me.ApprovalIDField.Equals(value) <> true) Then
                    Me.ApprovalIDField = value
                    Me.RaisePropertyChanged("ApprovalID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentID() As Integer
            Get
                Return Me.DocumentIDField
            End Get
            Set
                If (Me.DocumentIDField.Equals(value) <> true) Then
                    Me.DocumentIDField = value
                    Me.RaisePropertyChanged("DocumentID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentLinkCatID() As Integer
            Get
                Return Me.DocumentLinkCatIDField
            End Get
            Set
                If (Me.DocumentLinkCatIDField.Equals(value) <> true) Then
                    Me.DocumentLinkCatIDField = value
                    Me.RaisePropertyChanged("DocumentLinkCatID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserID() As String
            Get
                Return Me.UserIDField
            End Get
            Set
                ' Same reference rule as ApprovalDate: reassigning the identical instance is
                ' ignored, and any other instance, even with equal text, replaces the field and
                ' notifies.
                If (Object.ReferenceEquals(Me.UserIDField, value) <> true) Then
                    Me.UserIDField = value
                    Me.RaisePropertyChanged("UserID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property VerificationKey() As String
            Get
                Return Me.VerificationKeyField
            End Get
            Set
                ' Assigning Nothing when a key is stored is a change and raises the event;
                ' assigning Nothing again afterwards does not.
                If (Object.ReferenceEquals(Me.VerificationKeyField, value) <> true) Then
                    Me.VerificationKeyField = value
                    Me.RaisePropertyChanged("VerificationKey")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers run synchronously on whichever thread calls a setter, including the thread
        ''' doing deserialization, and the setter doesn't return until they finish.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Every setter funnels its notification through here. The string passed must equal the
        ''' property's name exactly, because binding code matches on it; renaming a property without
        ''' changing its literal leaves listeners watching a name that never fires. RaiseEvent does
        ''' nothing when no handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Same contract pattern as the approval class, for assignment records. The wire name
    ''' clsDocumentAssignmentFields and the contract namespace must match the service, and KnownType
    ''' admits the listed type in place of this one.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsDocumentAssignmentFields", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc.DocumentClasses"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(RaldeVio.ZENVODORCollWebSvc.clsDocumentAssignment))>  _
    Public Class clsDocumentAssignmentFields
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from formatter-based serialization; the data-contract serializer reaches it
        ''' only through ExtensionData.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets older formatter streams lacking this field load without error; the
        ''' field then stays Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssignedByField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssignedDateField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssignedToField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AssignmentIDField As Integer
        
        ''' <summary>
        ''' Completed is carried as an Integer rather than a Boolean, so any Integer value passes
        ''' through unchecked, and an omitted element reads as 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompletedField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompletedDateField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentIDField As Integer
        
        ''' <summary>
        ''' Preserves unrecognised message elements across a read and write; hidden from designers
        ''' and not change-notified.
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
        Public Property AssignedBy() As String
            Get
                Return Me.AssignedByField
            End Get
            Set
                ' Reference comparison, so a fresh String with the same text as the stored one
                ' still raises PropertyChanged for AssignedBy.
                If (Object.ReferenceEquals(Me.AssignedByField, value) <> true) Then
                    Me.AssignedByField = value
                    Me.RaisePropertyChanged("AssignedBy")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssignedDate() As String
            Get
                Return Me.AssignedDateField
            End Get
            Set
                ' The date travels as a String, so no format or range check happens here; whatever
                ' text arrives is stored as is.
                If (Object.ReferenceEquals(Me.AssignedDateField, value) <> true) Then
                    Me.AssignedDateField = value
                    Me.RaisePropertyChanged("AssignedDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssignedTo() As String
            Get
                Return Me.AssignedToField
            End Get
            Set
                ' Same reference test as the other string setters; setting Nothing over Nothing is
                ' the only way a repeated assignment of equal text is guaranteed to be silent.
                If (Object.ReferenceEquals(Me.AssignedToField, value) <> true) Then
                    Me.AssignedToField = value
                    Me.RaisePropertyChanged("AssignedTo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property AssignmentID() As Integer
            Get
                Return Me.AssignmentIDField
            End Get
            Set
                ' Value comparison on Integer: assigning the current AssignmentID again raises
                ' nothing.
                If (Me.AssignmentIDField.Equals(value) <> true) Then
                    Me.AssignmentIDField = value
                    Me.RaisePropertyChanged("AssignmentID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Completed() As Integer
            Get
                Return Me.CompletedField
            End Get
            Set
                ' Example: with Completed at 0, setting 1 stores 1 and raises "Completed"; setting
                ' 1 a second time finds Equals true and does nothing.
                If (Me.CompletedField.Equals(value) <> true) Then
                    Me.CompletedField = value
                    Me.RaisePropertyChanged("Completed")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CompletedDate() As String
            Get
                Return Me.CompletedDateField
            End Get
            Set
                ' Stored without parsing; a caller that needs a date value must convert this text
                ' itself.
                If (Object.ReferenceEquals(Me.CompletedDateField, value) <> true) Then
                    Me.CompletedDateField = value
                    Me.RaisePropertyChanged("CompletedDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentID() As Integer
            Get
                Return Me.DocumentIDField
            End Get
            Set
                ' DocumentID appears in every class here with the same Integer value-compare
                ' setter; a message without it leaves 0.
                If (Me.DocumentIDField.Equals(value) <> true) Then
                    Me.DocumentIDField = value
                    Me.RaisePropertyChanged("DocumentID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners attached here receive one notification per changed property, each carrying
        ''' that property's name.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so a derived type can raise notifications for its own properties through the
        ''' same event.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Contract for contributor records, following the same pattern; it has four data members plus
    ''' ExtensionData, and its wire name and namespace must match the service's.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsDocumentContributorFields", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc.DocumentClasses"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(RaldeVio.ZENVODORCollWebSvc.clsDocumentContributor))>  _
    Public Class clsDocumentContributorFields
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' NonSerialized keeps the extension buffer out of formatter streams.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' A missing ContributionDate in an older formatter stream is tolerated and leaves Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ContributionDateField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ContributorIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserIDField As String
        
        ''' <summary>
        ''' Round-trips unknown message elements; the setter swaps the buffer silently.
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
        Public Property ContributionDate() As String
            Get
                Return Me.ContributionDateField
            End Get
            Set
                ' Compared by reference: setting the same String instance is ignored, and any
                ' other instance raises "ContributionDate".
                If (Object.ReferenceEquals(Me.ContributionDateField, value) <> true) Then
                    Me.ContributionDateField = value
                    Me.RaisePropertyChanged("ContributionDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ContributorID() As Integer
            Get
                Return Me.ContributorIDField
            End Get
            Set
                ' Example: ContributorID 0 set to 12 raises one event; setting 12 again raises
                ' none.
                If (Me.ContributorIDField.Equals(value) <> true) Then
                    Me.ContributorIDField = value
                    Me.RaisePropertyChanged("ContributorID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentID() As Integer
            Get
                Return Me.DocumentIDField
            End Get
            Set
                ' Value comparison, so repeated assignment of the same DocumentID never notifies.
                If (Me.DocumentIDField.Equals(value) <> true) Then
                    Me.DocumentIDField = value
                    Me.RaisePropertyChanged("DocumentID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserID() As String
            Get
                Return Me.UserIDField
            End Get
            Set
                ' Reference comparison on UserID, as in the other classes: equal text held in a
                ' separate instance still counts as a change.
                If (Object.ReferenceEquals(Me.UserIDField, value) <> true) Then
                    Me.UserIDField = value
                    Me.RaisePropertyChanged("UserID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised synchronously from the setters, after the new value is stored.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The property-name literals in this class's setters must stay in step with the property
        ''' names for bindings to update.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Contract for document link records, the largest class here with eleven data members plus
    ''' ExtensionData; the wire name and namespace must match the service, and KnownType admits the
    ''' listed type.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsDocumentLinkFields", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc.DocumentClasses"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(RaldeVio.ZENVODORCollWebSvc.clsDocumentLink))>  _
    Public Class clsDocumentLinkFields
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Kept out of formatter-based serialization; filled only by the data-contract serializer
        ''' through ExtensionData.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField here and on the other link fields means a formatter stream missing any of
        ''' them still loads, leaving Nothing or 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CreatedDateField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentCatIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentIDField As Integer
        
        ''' <summary>
        ''' Stored as an Integer with no range check; an omitted element reads as 0, the same as an
        ''' explicit 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentLedgerPositionField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentLinkIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentQualifierIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentTypeField As String
        
        ''' <summary>
        ''' IsLive is an Integer, not a Boolean, so values other than 0 and 1 are stored unchanged,
        ''' and a missing element reads as 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IsLiveField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LastPrintedDateField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserIDField As String
        
        ''' <summary>
        ''' Lets elements this contract doesn't declare survive a read and write of a link record.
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
        Public Property CreatedDate() As String
            Get
                Return Me.CreatedDateField
            End Get
            Set
                ' Reference comparison: assigning a new String with identical text still raises
                ' "CreatedDate".
                If (Object.ReferenceEquals(Me.CreatedDateField, value) <> true) Then
                    Me.CreatedDateField = value
                    Me.RaisePropertyChanged("CreatedDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentCatID() As Integer
            Get
                Return Me.DocumentCatIDField
            End Get
            Set
                ' Value comparison, so re-setting the current DocumentCatID is silent.
                If (Me.DocumentCatIDField.Equals(value) <> true) Then
                    Me.DocumentCatIDField = value
                    Me.RaisePropertyChanged("DocumentCatID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentID() As Integer
            Get
                Return Me.DocumentIDField
            End Get
            Set
                ' Example: DocumentID 3 set to 4 stores 4 and raises "DocumentID"; setting 4 again
                ' does nothing.
                If (Me.DocumentIDField.Equals(value) <> true) Then
                    Me.DocumentIDField = value
                    Me.RaisePropertyChanged("DocumentID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentLedgerPosition() As Integer
            Get
                Return Me.DocumentLedgerPositionField
            End Get
            Set
                ' The setter stores any Integer, negative values included, and notifies only when
                ' the value actually differs.
                If (Me.DocumentLedgerPositionField.Equals(value) <> true) Then
                    Me.DocumentLedgerPositionField = value
                    Me.RaisePropertyChanged("DocumentLedgerPosition")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentLinkID() As Integer
            Get
                Return Me.DocumentLinkIDField
            End Get
            Set
                ' Same Integer value check as the other ID setters in this class.
                If (Me.DocumentLinkIDField.Equals(value) <> true) Then
                    Me.DocumentLinkIDField = value
                    Me.RaisePropertyChanged("DocumentLinkID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentName() As String
            Get
                Return Me.DocumentNameField
            End Get
            Set
                ' Stored as given; the name text is neither trimmed nor validated here.
                If (Object.ReferenceEquals(Me.DocumentNameField, value) <> true) Then
                    Me.DocumentNameField = value
                    Me.RaisePropertyChanged("DocumentName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentQualifierID() As String
            Get
                Return Me.DocumentQualifierIDField
            End Get
            Set
                ' Carried as a String although it is named as an ID, so it uses the reference test
                ' of the string setters rather than the value test of the Integer ones.
                If (Object.ReferenceEquals(Me.DocumentQualifierIDField, value) <> true) Then
                    Me.DocumentQualifierIDField = value
                    Me.RaisePropertyChanged("DocumentQualifierID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentType() As String
            Get
                Return Me.DocumentTypeField
            End Get
            Set
                ' Reference comparison; a different instance with equal text raises
                ' "DocumentType".
                If (Object.ReferenceEquals(Me.DocumentTypeField, value) <> true) Then
                    Me.DocumentTypeField = value
                    Me.RaisePropertyChanged("DocumentType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IsLive() As Integer
            Get
                Return Me.IsLiveField
            End Get
            Set
                ' Example: IsLive 1 set to 0 raises "IsLive"; setting 0 again raises nothing.
                If (Me.IsLiveField.Equals(value) <> true) Then
                    Me.IsLiveField = value
                    Me.RaisePropertyChanged("IsLive")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LastPrintedDate() As String
            Get
                Return Me.LastPrintedDateField
            End Get
            Set
                ' The date stays as text; no parse takes place, so malformed text is stored and
                ' serialized back unchanged.
                If (Object.ReferenceEquals(Me.LastPrintedDateField, value) <> true) Then
                    Me.LastPrintedDateField = value
                    Me.RaisePropertyChanged("LastPrintedDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserID() As String
            Get
                Return Me.UserIDField
            End Get
            Set
                ' Reference comparison on UserID, consistent with the other string properties.
                If (Object.ReferenceEquals(Me.UserIDField, value) <> true) Then
                    Me.UserIDField = value
                    Me.RaisePropertyChanged("UserID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' One event per changed property, raised on the calling thread before the setter returns.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The literal in each setter must match its property name; a mismatch leaves bound views
        ''' stale without any error.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Contract for document notes, with five data members plus ExtensionData; the wire name and
    ''' namespace must match the service, and KnownType admits the listed type.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsDocumentNoteFields", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc.DocumentClasses"),  _
     System.SerializableAttribute(),  _
     System.Runtime.Serialization.KnownTypeAttribute(GetType(RaldeVio.ZENVODORCollWebSvc.clsDocumentNote))>  _
    Public Class clsDocumentNoteFields
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Not written by formatter-based serialization; only the data-contract serializer uses it,
        ''' through ExtensionData.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CreationDateField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DocumentIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NoteIDField As Integer
        
        ''' <summary>
        ''' A formatter stream without NoteText still loads, leaving Nothing here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private NoteTextField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserIDField As String
        
        ''' <summary>
        ''' Preserves unrecognised note elements for the return trip; the setter raises no change
        ''' event.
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
        Public Property CreationDate() As String
            Get
                Return Me.CreationDateField
            End Get
            Set
                ' Reference comparison, so setting a fresh String with the same creation date text
                ' still notifies.
                If (Object.ReferenceEquals(Me.CreationDateField, value) <> true) Then
                    Me.CreationDateField = value
                    Me.RaisePropertyChanged("CreationDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DocumentID() As Integer
            Get
                Return Me.DocumentIDField
            End Get
            Set
                ' Value comparison: re-setting the current DocumentID does nothing.
                If (Me.DocumentIDField.Equals(value) <> true) Then
                    Me.DocumentIDField = value
                    Me.RaisePropertyChanged("DocumentID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NoteID() As Integer
            Get
                Return Me.NoteIDField
            End Get
            Set
                ' Example: NoteID 0 set to 21 raises "NoteID" once; any further assignment of 21
                ' is ignored.
                If (Me.NoteIDField.Equals(value) <> true) Then
                    Me.NoteIDField = value
                    Me.RaisePropertyChanged("NoteID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property NoteText() As String
            Get
                Return Me.NoteTextField
            End Get
            Set
                ' Note text of any length is stored as given, and no trimming or length limit is
                ' applied here; a change notification fires unless the identical instance is
                ' reassigned.
                If (Object.ReferenceEquals(Me.NoteTextField, value) <> true) Then
                    Me.NoteTextField = value
                    Me.RaisePropertyChanged("NoteText")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserID() As String
            Get
                Return Me.UserIDField
            End Get
            Set
                ' Same reference rule as the UserID properties in the other classes.
                If (Object.ReferenceEquals(Me.UserIDField, value) <> true) Then
                    Me.UserIDField = value
                    Me.RaisePropertyChanged("UserID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Synchronous notification: handlers finish before the setter returns to its caller.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' The string passed from each setter is the property name listeners match on; keep it
        ''' equal to the property's name.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
