''' <summary>
''' Holds one row of figures, a header plus hours, input amount and count, output, profit and TPUT,
''' in a plain field class, and exposes them through clsInfoRow, which owns a private instance and
''' passes each property straight to its matching field. No property validates, converts or computes
''' anything, so callers must keep any relation between input, output and profit themselves.
''' </summary>
Public Class clsInfoRowFields
    Public szHeader As String
    Public nReadyHours As Integer
    Public nInput As Decimal
    Public nInputCount As Integer
    Public nOutput As Decimal
    Public nProfit As Decimal
    Public nTPUT As Integer

    Public Sub New()

        szHeader = ""
        nInput = 0
        nInputCount = 0
        nOutput = 0
        nProfit = 0
        nTPUT = 0

    End Sub

    ''' <summary>
    ''' Unlike the constructor, this also resets nReadyHours; both leave every field at zero or "".
    ''' </summary>
    Public Sub clear()

        szHeader = ""
        nReadyHours = 0
        nInput = 0
        nInputCount = 0
        nOutput = 0
        nProfit = 0
        nTPUT = 0

    End Sub
End Class

Public Class clsInfoRow
    ''' <summary>
    ''' Created with each clsInfoRow and never replaced or exposed, so each row owns its own fields
    ''' and a change to one row never shows up in another.
    ''' </summary>
    Private m_InfoRow As New clsInfoRowFields
    Public Property Header() As String
        Get
            Return m_InfoRow.szHeader
        End Get
        Set(ByVal value As String)
            m_InfoRow.szHeader = value
        End Set
    End Property

    Public Property Input() As Decimal
        Get
            Return m_InfoRow.nInput
        End Get
        Set(ByVal value As Decimal)
            m_InfoRow.nInput = value
        End Set
    End Property

    ''' <summary>
    ''' clear() is not reachable through this wrapper, so resetting a row means setting each
    ''' property again or making a new clsInfoRow.
    ''' </summary>
    Public Property ReadyHours() As Integer
        Get
            Return m_InfoRow.nReadyHours
        End Get
        Set(ByVal value As Integer)
            m_InfoRow.nReadyHours = value
        End Set
    End Property

    Public Property InputCount() As Integer
        Get
            Return m_InfoRow.nInputCount
        End Get
        Set(ByVal value As Integer)
            m_InfoRow.nInputCount = value
        End Set
    End Property

    Public Property Output() As Decimal
        Get
            Return m_InfoRow.nOutput
        End Get
        Set(ByVal value As Decimal)
            m_InfoRow.nOutput = value
        End Set
    End Property

    Public Property Profit() As Decimal
        Get
            Return m_InfoRow.nProfit
        End Get
        Set(ByVal value As Decimal)
            m_InfoRow.nProfit = value
        End Set
    End Property

    Public Property TPUT() As Integer
        Get
            Return m_InfoRow.nTPUT
        End Get
        Set(ByVal value As Integer)
            m_InfoRow.nTPUT = value
        End Set
    End Property

End Class
