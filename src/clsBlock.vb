''' <summary>
''' Holds the values for one display block: a header, hours, units, a TPUT figure, a WDO count and
''' the colours used to show hours and units. clsBlockFields stores the raw values, and clsBlock
''' wraps a single private instance of it. Each clsBlock property passes straight through to one
''' field with no calculation or checking, so TPUT holds only what was assigned and is never worked
''' out from hours and units.
''' </summary>
Public Class clsBlockFields
    Public szHeader As String
    Public nHours As Decimal
    Public nUnits As Integer
    Public nTPUT As Decimal
    Public colorHours As Color
    Public colorUnits As Color
    Public nWDO As Integer

    Public Sub New()

        szHeader = ""
        nHours = 0
        nUnits = 0
        nTPUT = 0
        ' Both colours start as Yellow until a caller sets them.
        colorHours = Color.Yellow
        colorUnits = Color.Yellow
        nWDO = 0

    End Sub

    ''' <summary>
    ''' Resets the header and the numbers but keeps both colours and nWDO, so a reused block retains
    ''' its colouring and WDO value.
    ''' </summary>
    Public Sub clear()

        szHeader = ""
        nHours = 0
        nUnits = 0
        nTPUT = 0

    End Sub
End Class

Public Class clsBlock
    ''' <summary>
    ''' Created along with each clsBlock, so the properties never read from a Nothing backing
    ''' object.
    ''' </summary>
    Private m_BlockFields As New clsBlockFields
    Public Property Header() As String
        Get
            Return m_BlockFields.szHeader
        End Get
        Set(ByVal value As String)
            m_BlockFields.szHeader = value
        End Set
    End Property

    Public Property Hours() As Decimal
        Get
            Return m_BlockFields.nHours
        End Get
        Set(ByVal value As Decimal)
            m_BlockFields.nHours = value
        End Set
    End Property

    Public Property Units() As Integer
        Get
            Return m_BlockFields.nUnits
        End Get
        Set(ByVal value As Integer)
            m_BlockFields.nUnits = value
        End Set
    End Property

    Public Property WDO() As Integer
        Get
            Return m_BlockFields.nWDO
        End Get
        Set(ByVal value As Integer)
            m_BlockFields.nWDO = value
        End Set
    End Property

    Public Property TPUT() As Decimal
        Get
            Return m_BlockFields.nTPUT
        End Get
        Set(ByVal value As Decimal)
            m_BlockFields.nTPUT = value
        End Set
    End Property

    Public Property HoursColor() As Color
        Get
            Return m_BlockFields.colorHours
        End Get
        Set(ByVal value As Color)
            m_BlockFields.colorHours = value
        End Set
    End Property

    Public Property UnitsColor() As Color
        Get
            Return m_BlockFields.colorUnits
        End Get
        Set(ByVal value As Color)
            m_BlockFields.colorUnits = value
        End Set
    End Property
End Class
