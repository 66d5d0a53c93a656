Option Strict On
Option Explicit On

Imports System
Imports System.Runtime.Serialization

Namespace ZENVODORCollWebSvc
    
    ''' <summary>
    ''' DataContractSerializer reads and writes this type under the Name and Namespace given here,
    ''' not under the CLR class name. Renaming the class changes nothing on the wire, but editing
    ''' either string stops it matching the XML elements it exchanges. Unlike the five contracts
    ''' below, its namespace has no .DocumentClasses suffix. The body is empty, so any serialised
    ''' member comes from the base class.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsDocument", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc"),  _
     System.SerializableAttribute()>  _
    Public Class clsDocument
        Inherits RaldeVio.ZENVODORCollWebSvc.clsDocumentFields
    End Class
    
    ''' <summary>
    ''' This is the first of five contracts that share the .DocumentClasses namespace. As with
    ''' clsDocument, the Name string must stay equal to the element name used in the XML, and all of
    ''' its data comes from the inherited members.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsDocumentApproval", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc.DocumentClasses"),  _
     System.SerializableAttribute()>  _
    Public Class clsDocumentApproval
        Inherits RaldeVio.ZENVODORCollWebSvc.clsDocumentApprovalFields
    End Class
    
    ''' <summary>
    ''' The same pattern applies here: only the Name differs from its siblings, and it has to match
    ''' the XML element exactly, including case.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsDocumentAssignment", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc.DocumentClasses"),  _
     System.SerializableAttribute()>  _
    Public Class clsDocumentAssignment
        Inherits RaldeVio.ZENVODORCollWebSvc.clsDocumentAssignmentFields
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsDocumentContributor", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc.DocumentClasses"),  _
     System.SerializableAttribute()>  _
    Public Class clsDocumentContributor
        Inherits RaldeVio.ZENVODORCollWebSvc.clsDocumentContributorFields
    End Class
    
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsDocumentLink", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc.DocumentClasses"),  _
     System.SerializableAttribute()>  _
    Public Class clsDocumentLink
        Inherits RaldeVio.ZENVODORCollWebSvc.clsDocumentLinkFields
    End Class
    
    ''' <summary>
    ''' The Name here is matched exactly, including case, in the same way as the other contracts.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThroughAttribute(),  _
     System.CodeDom.Compiler.GeneratedCodeAttribute("System.Runtime.Serialization", "4.0.0.0"),  _
     System.Runtime.Serialization.DataContractAttribute(Name:="clsDocumentNote", [Namespace]:="http://schemas.datacontract.org/2004/07/ZENVODORWebSvc.DocumentClasses"),  _
     System.SerializableAttribute()>  _
    Public Class clsDocumentNote
        Inherits RaldeVio.ZENVODORCollWebSvc.clsDocumentNoteFields
    End Class
End Namespace
