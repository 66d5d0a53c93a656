''' <summary>
''' Represents one entry for a list or combo box: a code, a description and up to five extra objects
''' carried alongside. ToString decides what the control shows. By default that is the description,
''' falling back to the code, but once SetDisplayString has stored a non-empty template, it is that
''' template with its placeholders filled from the entry's values.
''' </summary>
Public Class clsCombo
    Private Const ObjectName As String = "clsCombo"
    Dim szCode As String
    Dim szDescription As String
    Dim oOther As Object
    Dim oOther1 As Object
    Dim oOther2 As Object
    Dim oOther3 As Object
    Dim oOther4 As Object

    Dim szDisplayString As String = ""

    ''' <summary>
    ''' Code and Description read back these same fields, so both stay Nothing until the properties
    ''' are set.
    ''' </summary>
    Public Sub New()
        szCode = Code
        szDescription = Description
    End Sub

    Public Sub New(ByVal Code As String, ByVal Description As String, ByVal Other As Object, ByVal Other1 As Object, ByVal Other2 As Object)
        szCode = Code
        szDescription = Description
        oOther = Other
        oOther1 = Other1
        oOther2 = Other2
        ' Other3 becomes an empty string and Other4 stays Nothing, so a %OTHER3% or %OTHER4%
        ' placeholder comes out empty either way.
        oOther3 = ""
    End Sub

    Public Sub New(ByVal Code As String, ByVal Description As String, ByVal Other As Object, ByVal Other1 As Object, ByVal Other2 As Object, ByVal Other3 As Object)
        szCode = Code
        szDescription = Description
        oOther = Other
        oOther1 = Other1
        oOther2 = Other2
        oOther3 = Other3
    End Sub

    Public Sub New(ByVal Code As String, ByVal Description As String, ByVal Other As Object, ByVal Other1 As Object, ByVal Other2 As Object, ByVal Other3 As Object, ByVal Other4 As Object)
        szCode = Code
        szDescription = Description
        oOther = Other
        oOther1 = Other1
        oOther2 = Other2
        oOther3 = Other3
        oOther4 = Other4
    End Sub

    Public Property Code() As String
        Get
            Return szCode
        End Get
        Set(ByVal value As String)
            szCode = value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return szDescription
        End Get
        Set(ByVal value As String)
            szDescription = value
        End Set
    End Property

    Public Property Other() As Object
        Get
            Return oOther
        End Get
        Set(ByVal value As Object)
            oOther = value
        End Set
    End Property

    Public Property Other1() As Object
        Get
            Return oOther1
        End Get
        Set(ByVal value As Object)
            oOther1 = value
        End Set
    End Property

    Public Property Other2() As Object
        Get
            Return oOther2
        End Get
        Set(ByVal value As Object)
            oOther2 = value
        End Set
    End Property

    Public Property Other3() As Object
        Get
            Return oOther3
        End Get
        Set(ByVal value As Object)
            oOther3 = value
        End Set
    End Property

    Public Property Other4() As Object
        Get
            Return oOther4
        End Get
        Set(ByVal value As Object)
            oOther4 = value
        End Set
    End Property

    Public Overrides Function ToString() As String
        If szDisplayString = "" Then
            ' VB treats Nothing as equal to "", so an unset description also falls back to the
            ' code. Both inner branches return the description.
            If Description = "" Then
                Return Code
            Else
                If Code = "" Then
                    Return Description
                Else
                    Return Description
                End If

            End If
        Else
            ' Replacement is case-sensitive and follows this order. For example, "%CODE% -
            ' %DESCRIPTION%" with code "A1" and description "Apple" gives "A1 - Apple". %OTHER%
            ' does not match inside %OTHER1%. A value containing a later placeholder gets that
            ' placeholder replaced too, and a Nothing value removes its placeholder.
            Return szDisplayString.Replace("%CODE%", Code).Replace("%DESCRIPTION%", Description).Replace("%OTHER%", CStr(Other)).Replace("%OTHER1%", CStr(Other1)).Replace("%OTHER2%", CStr(Other2)).Replace("%OTHER3%", CStr(Other3)).Replace("%OTHER4%", CStr(Other4))
        End If
    End Function

    ''' <summary>
    ''' An empty string or Nothing restores the default display.
    ''' </summary>
    Public Sub SetDisplayString(ByVal expression As String)
        szDisplayString = expression
    End Sub
End Class
