' Declares four integer-backed enums that pass as data contracts between this client and the
' collection web service. Each value crosses the wire by its member name, not its number. The
' DataContract Name gives each enum a dotted wire name such as basConstants.Company_Type under the
' service's schema namespace rather than the VB type name. That name and namespace must match the
' service's contract, or values sent or received will not be recognized. Members carry explicit
' numbers, so the integers used in code stay fixed even if declarations are reordered.
Option Strict On
Option Explicit On


Namespace ZENVODORCollWebSvc
    
    ''' <summary>
    ''' Company kinds start at 1 and have no member for 0. Callers must assign one of the listed
    ''' values before sending, because a field left at its default of 0 is not a declared EnumMember
    ''' value and the DataContractSerializer cannot write it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="basConstants.Company_Type", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc")>  _
    Public Enum basConstantsCompany_Type As Integer
        
        ''' <summary>
        ''' The serializer emits the member name, not the number. Renaming C_MEDICAL therefore
        ''' changes what goes over the wire even if its value stays 1.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_MEDICAL = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_COLLISION = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_PAYROLL = 3
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_FOLDER = 4
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_EHR = 5
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_WINMED = 6
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_APPOINT = 7
    End Enum
    
    '''<summary>
    '''This Doc Link Category Enum is currently used by the client-side front end to specify the DocLinkCategory parameter 
    '''when invoking the SaveDocToScanner interfaces. The following is based on what values are empirically set by the 
    '''current NEXconnex caller.  Note that additional DocLnkCategory enumerations can be defined as required in support 
    ''' of any new NEXconnex future caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="basConstants.DocLinkCategoryEnum", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc")>  _
    Public Enum basConstantsDocLinkCategoryEnum As Integer
        
        ''' <summary>
        ''' C_NONE is the zero member, so a category parameter left at its default still serializes,
        ''' as C_NONE.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_NONE = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_PERSON_CATEGORY = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_CARRIER_CATEGORY = 2
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_PROVIDER_CATEGORY = 3
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_REFERRAL_CATEGORY = 4
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_APPOINT_CATEGORY = 5
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_LEDGER_CATEGORY = 6
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_OPERATOR_CATEGORY = 7
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_CHARGE_CATEGORY = 8
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_STATEMENT_CATEGORY = 9
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_LOCATION_CATEGORY = 10
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_CPT_CATEGORY = 11
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_APPTTYPE_CATEGORY = 12
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_FILECABINET_CATEGORY = 13
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_VITALS_CATEGORY = 14
        
        ''' <summary>
        ''' The mixed case of C_Injection_CATEGORY is kept on the wire, because an EnumMember
        ''' attribute without a Value uses the member name exactly as written.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_Injection_CATEGORY = 15
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_NOTE_CATEGORY = 16
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_RELATIVE_CATEGORY = 17
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_ALLERGY_CATEGORY = 18
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_RECORDSRELEASE_CATEGORY = 19
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_HIPAARELEASE_CATEGORY = 20
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_EMPLOYER_CATEGORY = 21
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_EQUIPMENT_CATEGORY = 22
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_VISIT_CATEGORY = 23
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_RESOURCES_CATEGORY = 24
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_NONPHYSRESOURCE_CATEGORY = 25
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_TECHNICIAN_CATEGORY = 26
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_DIAGNOSIS_CATEGORY = 27
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_AUTHORIZATION_CATEGORY = 28
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_LAB_CATEGORY = 29
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_APPTLINE_CATEGORY = 30
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_DOCUMENT_CATEGORY = 31
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_DRUG_CATEGORY = 32
        
        ''' <summary>
        ''' Category numbers run without gaps from 0 to 33. A new category needs a new member here
        ''' whose name the service side also declares, since an unknown name fails deserialization
        ''' on the receiving end.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_LAB_CODES_CATEGORY = 33
    End Enum
    
    '''<summary>
    '''This Doc Source Type Enum is used to specify the Doc Source Type parameter when invoking SaveDocToScanner interface. 
    '''The following is based on what values are empirically set by the current NEXconnex caller. Note that additional Doc Source Type 
    '''can be defined as required in support of any new NEXconnex future caller.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="basConstants.Doc_Source_Type", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc")>  _
    Public Enum basConstantsDoc_Source_Type As Integer
        
        ''' <summary>
        ''' Like Company_Type, this enum has no 0 member. Only C_SCAN_DOCUMENT (1) and
        ''' C_EXAM_DOCUMENT (2) can be sent, so the source type must always be set explicitly.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_SCAN_DOCUMENT = 1
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        C_EXAM_DOCUMENT = 2
    End Enum
    
    ''' <summary>
    ''' Unlike the enums above, this one defines a zero member. A default-initialized value
    ''' therefore serializes as PublicAndPrivate instead of failing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="basConstants.Public_Or_Private_Mode", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc")>  _
    Public Enum basConstantsPublic_Or_Private_Mode As Integer
        
        ''' <summary>
        ''' Zero is the combined mode, and 1 and 2 select a single visibility. For example, sending
        ''' IsPublic puts the member name IsPublic on the wire, not the number 2.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        PublicAndPrivate = 0
        
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        IsPrivate = 1
        
        ''' <summary>
        ''' Any new mode needs a number not already in use here, because existing code may store or
        ''' compare these integers directly.
        ''' </summary>
        <System.Runtime.Serialization.EnumMemberAttribute()>  _
        IsPublic = 2
    End Enum
End Namespace
