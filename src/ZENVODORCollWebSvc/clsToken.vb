' Carries a caller's credentials and connection context (user name, password, operator ID,
' customer code, IP address and connection string) as a serializable data contract. Every property
' setter stores the new string and, when the reference changes, raises PropertyChanged so bound
' controls can refresh. Members received that this class does not declare are kept in
' ExtensionData, so they survive being sent back out.
Option Strict On
Option Explicit On


Namespace ZENVODORCollWebSvc
    
    ''' <summary>
    ''' The contract name and namespace here must match those used by the other side of the
    ''' exchange, or its messages will no longer map onto this class.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsToken", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc"),  _
     System.SerializableAttribute()>  _
    Public Class clsToken
        Inherits Object
        Implements System.Runtime.Serialization.IExtensibleDataObject, System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Excluded from binary serialization under SerializableAttribute; the data contract
        ''' serializer fills it through ExtensionData instead, with members this class does not
        ''' declare.
        ''' </summary>
        <System.NonSerializedAttribute()>  _
        Private extensionDataField As System.Runtime.Serialization.ExtensionDataObject
        
        ''' <summary>
        ''' OptionalField lets binary deserialization accept older streams that lack this field,
        ''' leaving it Nothing; the same holds for the five fields below.
        ''' </summary>
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private ConnectionStringField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private CustCodeField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private IPAddressField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private OperIDField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private PasswordField As String
        
        <System.Runtime.Serialization.OptionalFieldAttribute()>  _
        Private UserNameField As String
        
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
        Public Property ConnectionString() As String
            Get
                Return Me.ConnectionStringField
            End Get
            Set
                ' Compares references, not text. Assigning the same string instance raises
                ' nothing, while an equal string from another instance is stored and still raises
                ' PropertyChanged. Every setter below follows this pattern under its own name.
                If (Object.ReferenceEquals(Me.ConnectionStringField, value) <> true) Then
                    Me.ConnectionStringField = value
                    ' The name passed must equal the property name exactly, or listeners bound to
                    ' that property won't refresh.
                    Me.RaisePropertyChanged("ConnectionString")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property CustCode() As String
            Get
                Return Me.CustCodeField
            End Get
            Set
                If (Object.ReferenceEquals(Me.CustCodeField, value) <> true) Then
                    Me.CustCodeField = value
                    Me.RaisePropertyChanged("CustCode")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property IPAddress() As String
            Get
                Return Me.IPAddressField
            End Get
            Set
                If (Object.ReferenceEquals(Me.IPAddressField, value) <> true) Then
                    Me.IPAddressField = value
                    Me.RaisePropertyChanged("IPAddress")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property OperID() As String
            Get
                Return Me.OperIDField
            End Get
            Set
                If (Object.ReferenceEquals(Me.OperIDField, value) <> true) Then
                    Me.OperIDField = value
                    Me.RaisePropertyChanged("OperID")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property Password() As String
            Get
                Return Me.PasswordField
            End Get
            Set
                If (Object.ReferenceEquals(Me.PasswordField, value) <> true) Then
                    Me.PasswordField = value
                    Me.RaisePropertyChanged("Password")
                End If
            End Set
        End Property
        
        <System.Runtime.Serialization.DataMemberAttribute()>  _
        Public Property UserName() As String
            Get
                Return Me.UserNameField
            End Get
            Set
                If (Object.ReferenceEquals(Me.UserNameField, value) <> true) Then
                    Me.UserNameField = value
                    Me.RaisePropertyChanged("UserName")
                End If
            End Set
        End Property
        
        ''' <summary>
        ''' Raised only from the data member setters; changing ExtensionData does not raise it.
        ''' </summary>
        Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Protected, so subclasses can signal their own properties. RaiseEvent does nothing when
        ''' no handler is attached.
        ''' </summary>
        Protected Sub RaisePropertyChanged(ByVal propertyName As String)
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs(propertyName))
        End Sub
    End Class
    
End Namespace
