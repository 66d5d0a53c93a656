' Defines the data contracts exchanged with the ZENVODORWebSvc schema namespace: a version record,
' an external-operator record, an error report and a document search key. Each type keeps its
' values in private fields and exposes them through DataMember properties, so
' DataContractSerializer reads and writes the wire form through the property accessors, while the
' OptionalField markings on the fields serve the [Serializable] formatters. Every data setter
' stores a value only when it differs from the current one, then raises PropertyChanged with the
' property's name, so bound views and listeners see each real edit. Each type also has an
' ExtensionData slot that keeps members the serializer received but could not map, so they go back
' out when the object is sent again.
Option Strict On
Option Explicit On


Namespace ZENVODORCollWebSvc
    
    ''' <summary>
    ''' Carries one version record: application, customer code, database and server names, plus a
    ''' version date, a numeric ID and a version number held as text. The DataContract Name and
    ''' Namespace fix the wire identity, so renaming the VB class leaves the XML unchanged, but
    ''' editing either argument stops the serializer from matching the service's elements.
    ''' DebuggerStepThrough makes the debugger step over these accessors instead of into them.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsZENVODORVersion", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc"),  _
     System.SerializableAttribute()>  _
    Public Class clsZENVODORVersion
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from the [Serializable] formatters; DataContractSerializer fills and reads it
        ''' only through the ExtensionData property, so it travels only on the data contract path.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets a [Serializable] formatter read a stream that lacks this field,
        ''' leaving it Nothing instead of throwing; every field below carries the same marking for
        ''' the same reason.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApplicationNameField As String
        
        ''' <summary>
        ''' Holds Nothing until assigned, and a new object sends Nothing for each String member it
        ''' was never given.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CustCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DatabaseNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ServerNameField As String
        
        ''' <summary>
        ''' A Date cannot be Nothing, so an unset VersionDate holds Date.MinValue and still goes on
        ''' the wire as a real date value.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VersionDateField As Date
        
        ''' <summary>
        ''' Defaults to 0 when never assigned, so on the wire an unset VersionID cannot be told
        ''' apart from an explicit 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VersionIDField As Integer
        
        ''' <summary>
        ''' VersionNo is text, separate from the numeric VersionID, so a version such as "2.1" is
        ''' kept exactly as written and is never parsed or compared as a number here.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private VersionNoField As String
        
        ''' <summary>
        ''' Browsable(False) hides this slot from property grids and designers. Its setter has no
        ''' change test and raises no event, because it holds serializer data rather than a data
        ''' member.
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
        Public Property ApplicationName() As String
            Get
                Return Me.ApplicationNameField
            End Get
            Set
                ' Strings are compared by reference, not by text: setting the same instance again
                ' or Nothing over Nothing is skipped, but a distinct String object with identical
                ' text, for example a freshly read "ABC" replacing an existing "ABC", still stores
                ' and raises PropertyChanged.
                If (Object.ReferenceEquals(Me.ApplicationNameField, value) <> true) Then
                    Me.ApplicationNameField = value
                    ' The name string must match the property name exactly, because listeners
                    ' match on it; renaming the property without changing this literal leaves
                    ' bound views reading a stale name.
                    Me.RaisePropertyChanged("ApplicationName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CustCode() As String
            Get
                Return Me.CustCodeField
            End Get
            Set
                ' Same reference test as ApplicationName; the field is written before the event
                ' fires, so a handler that reads CustCode already sees the new value.
                If (Object.ReferenceEquals(Me.CustCodeField, value) <> true) Then
                    Me.CustCodeField = value
                    Me.RaisePropertyChanged("CustCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DatabaseName() As String
            Get
                Return Me.DatabaseNameField
            End Get
            Set
                ' Assigning Nothing to a set DatabaseName counts as a change and raises the event,
                ' since the two references differ.
                If (Object.ReferenceEquals(Me.DatabaseNameField, value) <> true) Then
                    Me.DatabaseNameField = value
                    Me.RaisePropertyChanged("DatabaseName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ServerName() As String
            Get
                Return Me.ServerNameField
            End Get
            Set
                ' Only the reference changes the outcome here; no trimming or case folding
                ' happens, so "srv" and "SRV" are distinct values.
                If (Object.ReferenceEquals(Me.ServerNameField, value) <> true) Then
                    Me.ServerNameField = value
                    Me.RaisePropertyChanged("ServerName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property VersionDate() As Date
            Get
                Return Me.VersionDateField
            End Get
            Set
                ' Date.Equals compares the stored ticks, so an equal date is skipped while one
                ' differing by even one second stores and raises PropertyChanged.
                If (Me.VersionDateField.Equals(value) <> true) Then
                    Me.VersionDateField = value
                    Me.RaisePropertyChanged("VersionDate")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property VersionID() As Integer
            Get
                Return Me.VersionIDField
            End Get
            Set
                ' Integer.Equals compares values: setting 5 over 5 is skipped, while 5 over the
                ' default 0 stores and raises the event once.
                If (Me.VersionIDField.Equals(value) <> true) Then
                    Me.VersionIDField = value
                    Me.RaisePropertyChanged("VersionID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property VersionNo() As String
            Get
                Return Me.VersionNoField
            End Get
            Set
                ' Follows the same reference test as the other String setters, so a repeated
                ' identical assignment of the same instance is silent.
                If (Object.ReferenceEquals(Me.VersionNoField, value) <> true) Then
                    Me.VersionNoField = value
                    Me.RaisePropertyChanged("VersionNo")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Handlers receive this object as sender and the changed property's name in the event
        ''' arguments; the event fires only after the backing field holds the new value.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Being Protected, it can be called by derived classes for their own properties. With no
        ''' handlers attached RaiseEvent does nothing, so a just-deserialized object can have its
        ''' setters run with no subscribers present.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Members follow the same defaulting rules as clsZENVODORVersion. Unset Integer members such as
    ''' Operation and SceID are sent as 0.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsZENVODORExternalOperator", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc"),  _
     System.SerializableAttribute()>  _
    Public Class clsZENVODORExternalOperator
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' As in clsZENVODORVersion, this unmapped-member store is skipped by the [Serializable]
        ''' formatters and filled only through ExtensionData by the data contract serializer.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' String members of this operator record start as Nothing; every one of them is marked
        ''' optional for the [Serializable] formatters.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CustomerCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private EmailAddressField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private InsCoField As String
        
        ''' <summary>
        ''' Operation is a plain Integer, so its value is always present on the wire; the type
        ''' carries no flag telling whether it was set.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OperationField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private SceIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TableNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserIDField As String
        
        ''' <summary>
        ''' Hidden from designers and raises no event, like the other ExtensionData properties;
        ''' replacing it discards whatever unmapped members the previous object held.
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
        Public Property CustomerCode() As String
            Get
                Return Me.CustomerCodeField
            End Get
            Set
                ' Reference comparison again: two calls handing in distinct String objects with
                ' the same customer code both store and raise PropertyChanged.
                If (Object.ReferenceEquals(Me.CustomerCodeField, value) <> true) Then
                    Me.CustomerCodeField = value
                    Me.RaisePropertyChanged("CustomerCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property EmailAddress() As String
            Get
                Return Me.EmailAddressField
            End Get
            Set
                ' No format check is made on EmailAddress; any string, including an empty one, is
                ' stored and raised as a change when it is a new reference.
                If (Object.ReferenceEquals(Me.EmailAddressField, value) <> true) Then
                    Me.EmailAddressField = value
                    Me.RaisePropertyChanged("EmailAddress")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property InsCo() As String
            Get
                Return Me.InsCoField
            End Get
            Set
                If (Object.ReferenceEquals(Me.InsCoField, value) <> true) Then
                    Me.InsCoField = value
                    Me.RaisePropertyChanged("InsCo")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Operation() As Integer
            Get
                Return Me.OperationField
            End Get
            Set
                ' Setting Operation to 2 twice in a row raises PropertyChanged once, because the
                ' second call finds the value already equal.
                If (Me.OperationField.Equals(value) <> true) Then
                    Me.OperationField = value
                    Me.RaisePropertyChanged("Operation")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property SceID() As Integer
            Get
                Return Me.SceIDField
            End Get
            Set
                ' Compared by value like Operation; resetting SceID to 0 after a nonzero value is
                ' a change and raises the event.
                If (Me.SceIDField.Equals(value) <> true) Then
                    Me.SceIDField = value
                    Me.RaisePropertyChanged("SceID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property TableName() As String
            Get
                Return Me.TableNameField
            End Get
            Set
                ' TableName is stored as given; the setter passes any text through without
                ' validation.
                If (Object.ReferenceEquals(Me.TableNameField, value) <> true) Then
                    Me.TableNameField = value
                    Me.RaisePropertyChanged("TableName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserID() As String
            Get
                Return Me.UserIDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UserIDField, value) <> true) Then
                    Me.UserIDField = value
                    Me.RaisePropertyChanged("UserID")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Listeners subscribe here; every data setter in this class raises it with its own
        ''' property name after the field changes.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Creates a new PropertyChangedEventArgs on each call, so each event carries only the
        ''' single property name passed in.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' Bundles one error report: where it happened (application, version, object and procedure),
    ''' the error number, description and exception text, the customer, database and server context,
    ''' operator details and notes, and an optional screen capture. Like the other types here, its
    ''' wire name and namespace are fixed by the DataContract arguments.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsErrorInfo", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc"),  _
     System.SerializableAttribute()>  _
    Public Class clsErrorInfo
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Unmapped members returned by the service for an error report are kept here by
        ''' DataContractSerializer and written back if the same object is sent again.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private AdditionalTextField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApplicationNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ApplicationVersionField As String
        
        ''' <summary>
        ''' Company is the only Integer in this contract, so it sends 0 when unset while every
        ''' String member stays Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CompanyField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CustNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private DatabaseNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ErrorDescriptionField As String
        
        ''' <summary>
        ''' ErrorNumber is a String, not a number, so a numeric error code reaches the service as
        ''' text and is compared here only by reference.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ErrorNumberField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ExceptionTextField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private LocCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ObjectNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OperatorEmailAddressField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OperatorNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OperatorNotesField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ProcedureNameField As String
        
        ''' <summary>
        ''' Holds a System.Drawing.Bitmap reference; the setter keeps the reference it receives, so
        ''' the caller and this object point at the same image object.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ScreenCaptureField As System.Drawing.Bitmap
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ServerNameField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private TagField As String
        
        ''' <summary>
        ''' Same hidden, event-free slot as in the other contracts; it is the only member of
        ''' clsErrorInfo that does not raise PropertyChanged when set.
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
        Public Property AdditionalText() As String
            Get
                Return Me.AdditionalTextField
            End Get
            Set
                ' Reference test on strings, as in every String setter of this file; an identical
                ' instance assigned twice raises the event only the first time.
                If (Object.ReferenceEquals(Me.AdditionalTextField, value) <> true) Then
                    Me.AdditionalTextField = value
                    Me.RaisePropertyChanged("AdditionalText")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ApplicationName() As String
            Get
                Return Me.ApplicationNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ApplicationNameField, value) <> true) Then
                    Me.ApplicationNameField = value
                    Me.RaisePropertyChanged("ApplicationName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ApplicationVersion() As String
            Get
                Return Me.ApplicationVersionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ApplicationVersionField, value) <> true) Then
                    Me.ApplicationVersionField = value
                    Me.RaisePropertyChanged("ApplicationVersion")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Company() As Integer
            Get
                Return Me.CompanyField
            End Get
            Set
                ' Integer comparison by value: assigning the current Company number again is
                ' skipped without an event.
                If (Me.CompanyField.Equals(value) <> true) Then
                    Me.CompanyField = value
                    Me.RaisePropertyChanged("Company")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CustName() As String
            Get
                Return Me.CustNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CustNameField, value) <> true) Then
                    Me.CustNameField = value
                    Me.RaisePropertyChanged("CustName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property DatabaseName() As String
            Get
                Return Me.DatabaseNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.DatabaseNameField, value) <> true) Then
                    Me.DatabaseNameField = value
                    Me.RaisePropertyChanged("DatabaseName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ErrorDescription() As String
            Get
                Return Me.ErrorDescriptionField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ErrorDescriptionField, value) <> true) Then
                    Me.ErrorDescriptionField = value
                    Me.RaisePropertyChanged("ErrorDescription")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ErrorNumber() As String
            Get
                Return Me.ErrorNumberField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ErrorNumberField, value) <> true) Then
                    Me.ErrorNumberField = value
                    Me.RaisePropertyChanged("ErrorNumber")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ExceptionText() As String
            Get
                Return Me.ExceptionTextField
            End Get
            Set
                ' ExceptionText may hold long multi-line text; the setter stores it whole without
                ' truncation or change of content.
                If (Object.ReferenceEquals(Me.ExceptionTextField, value) <> true) Then
                    Me.ExceptionTextField = value
                    Me.RaisePropertyChanged("ExceptionText")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property LocCode() As String
            Get
                Return Me.LocCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.LocCodeField, value) <> true) Then
                    Me.LocCodeField = value
                    Me.RaisePropertyChanged("LocCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ObjectName() As String
            Get
                Return Me.ObjectNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ObjectNameField, value) <> true) Then
                    Me.ObjectNameField = value
                    Me.RaisePropertyChanged("ObjectName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property OperatorEmailAddress() As String
            Get
                Return Me.OperatorEmailAddressField
            End Get
            Set
                ' Each operator field is independent; setting OperatorEmailAddress raises only its
                ' own name and leaves OperatorName untouched.
                If (Object.ReferenceEquals(Me.OperatorEmailAddressField, value) <> true) Then
                    Me.OperatorEmailAddressField = value
                    Me.RaisePropertyChanged("OperatorEmailAddress")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property OperatorName() As String
            Get
                Return Me.OperatorNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.OperatorNameField, value) <> true) Then
                    Me.OperatorNameField = value
                    Me.RaisePropertyChanged("OperatorName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property OperatorNotes() As String
            Get
                Return Me.OperatorNotesField
            End Get
            Set
                If (Object.ReferenceEquals(Me.OperatorNotesField, value) <> true) Then
                    Me.OperatorNotesField = value
                    Me.RaisePropertyChanged("OperatorNotes")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ProcedureName() As String
            Get
                Return Me.ProcedureNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ProcedureNameField, value) <> true) Then
                    Me.ProcedureNameField = value
                    Me.RaisePropertyChanged("ProcedureName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ScreenCapture() As System.Drawing.Bitmap
            Get
                Return Me.ScreenCaptureField
            End Get
            Set
                ' A Bitmap is compared by reference like the strings, so a different Bitmap object
                ' with identical pixels still counts as a change, while reassigning the same
                ' object is skipped.
                If (Object.ReferenceEquals(Me.ScreenCaptureField, value) <> true) Then
                    Me.ScreenCaptureField = value
                    Me.RaisePropertyChanged("ScreenCapture")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property ServerName() As String
            Get
                Return Me.ServerNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.ServerNameField, value) <> true) Then
                    Me.ServerNameField = value
                    Me.RaisePropertyChanged("ServerName")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Tag() As String
            Get
                Return Me.TagField
            End Get
            Set
                ' Tag is free text with no meaning assigned in this type; it is stored and raised
                ' like every other String member.
                If (Object.ReferenceEquals(Me.TagField, value) <> true) Then
                    Me.TagField = value
                    Me.RaisePropertyChanged("Tag")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' All eighteen data properties of clsErrorInfo raise this event through
        ''' RaisePropertyChanged; ExtensionData is the only property that does not.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Each call builds fresh event arguments holding one name, so listeners get one event per
        ''' changed property.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
    ''' <summary>
    ''' A value-type search key for documents, named basConstants.Document_Search_String on the
    ''' wire; a VB identifier cannot hold that dot, so the type here joins the parts while the
    ''' DataContract Name keeps the service's form. Being a Structure, assigning it or passing it
    ''' ByVal copies every field, so a property set on the copy changes only the copy.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="basConstants.Document_Search_String", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc"),  _
     System.SerializableAttribute()>  _
    Public Structure basConstantsDocument_Search_String
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Part of each copy of the structure: copying the search key also copies whatever unmapped
        ''' members it carries.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' Every Integer ID field of this structure is 0 in a new or default structure and is sent
        ''' as 0 unless assigned.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private nAppointIDField As Integer
        
        ''' <summary>
        ''' Typed as basConstantsDocLinkCategoryEnum; when unset it holds that enum's zero value,
        ''' whether or not the enum names a member for 0.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private nDocCatIDField As basConstantsDocLinkCategoryEnum
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private nDocIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private nDocQualifierIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private nLocationIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private nPatientIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private nVisitIDField As Integer
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szCurrentUserField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szDocTypeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private szStatusField As String
        
        ''' <summary>
        ''' Hidden from designers and with no change test, matching the ExtensionData properties of
        ''' the classes above.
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
        Public Property nAppointID() As Integer
            Get
                Return Me.nAppointIDField
            End Get
            Set
                ' Integer value comparison: setting nAppointID to 42 over 42 is skipped, 42 over 0
                ' stores and raises.
                If (Me.nAppointIDField.Equals(value) <> true) Then
                    Me.nAppointIDField = value
                    Me.RaisePropertyChanged("nAppointID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property nDocCatID() As basConstantsDocLinkCategoryEnum
            Get
                Return Me.nDocCatIDField
            End Get
            Set
                ' Equals on an enum compares the underlying values, so reassigning the current
                ' category is skipped without an event.
                If (Me.nDocCatIDField.Equals(value) <> true) Then
                    Me.nDocCatIDField = value
                    Me.RaisePropertyChanged("nDocCatID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property nDocID() As Integer
            Get
                Return Me.nDocIDField
            End Get
            Set
                If (Me.nDocIDField.Equals(value) <> true) Then
                    Me.nDocIDField = value
                    Me.RaisePropertyChanged("nDocID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property nDocQualifierID() As Integer
            Get
                Return Me.nDocQualifierIDField
            End Get
            Set
                ' Each ID setter raises only its own name, so setting several IDs produces one
                ' event per ID that actually changed.
                If (Me.nDocQualifierIDField.Equals(value) <> true) Then
                    Me.nDocQualifierIDField = value
                    Me.RaisePropertyChanged("nDocQualifierID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property nLocationID() As Integer
            Get
                Return Me.nLocationIDField
            End Get
            Set
                If (Me.nLocationIDField.Equals(value) <> true) Then
                    Me.nLocationIDField = value
                    Me.RaisePropertyChanged("nLocationID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property nPatientID() As Integer
            Get
                Return Me.nPatientIDField
            End Get
            Set
                ' Compared by value like the other IDs; a key with only nPatientID set still sends
                ' 0 for every other Integer member.
                If (Me.nPatientIDField.Equals(value) <> true) Then
                    Me.nPatientIDField = value
                    Me.RaisePropertyChanged("nPatientID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property nVisitID() As Integer
            Get
                Return Me.nVisitIDField
            End Get
            Set
                If (Me.nVisitIDField.Equals(value) <> true) Then
                    Me.nVisitIDField = value
                    Me.RaisePropertyChanged("nVisitID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szCurrentUser() As String
            Get
                Return Me.szCurrentUserField
            End Get
            Set
                ' String members of the structure use the same reference test as the classes, so
                ' distinct instances with equal text count as a change.
                If (Object.ReferenceEquals(Me.szCurrentUserField, value) <> true) Then
                    Me.szCurrentUserField = value
                    Me.RaisePropertyChanged("szCurrentUser")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szDocType() As String
            Get
                Return Me.szDocTypeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.szDocTypeField, value) <> true) Then
                    Me.szDocTypeField = value
                    Me.RaisePropertyChanged("szDocType")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property szStatus() As String
            Get
                Return Me.szStatusField
            End Get
            Set
                ' szStatus is stored as given with no check against any fixed set of values.
                If (Object.ReferenceEquals(Me.szStatusField, value) <> true) Then
                    Me.szStatusField = value
                    Me.RaisePropertyChanged("szStatus")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' The handler list lives in the structure's own storage, so a copy taken after subscribing
        ''' carries the same handlers and raises to them from the copy.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Public rather than Protected because a Structure cannot declare Protected members and
        ''' cannot be inherited; any code holding the structure can therefore raise PropertyChanged
        ''' for any name it passes.
        ''' </summary>
        Public Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Structure
    
End Namespace
