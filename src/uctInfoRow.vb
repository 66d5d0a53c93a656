''' <summary>
''' Shows one clsInfoRow in labels: assigning RowData stores the row and rewrites every label, so
''' the labels change only when RowData is set again.
''' </summary>
Public Class uctInfoRow
    Private m_InfoRow As clsInfoRow
    Public Property RowData As clsInfoRow
        Get
            Return m_InfoRow
        End Get
        Set(value As clsInfoRow)

            m_InfoRow = value
            ' DisplayData reads the row's members directly, so RowData must not be set to Nothing.
            Me.DisplayData()
        End Set
    End Property
    Private Sub DisplayData()
        Me.lblHeader.Text = Me.m_InfoRow.Header
        ' Each figure gets no decimals, no digit grouping and parentheses for negatives, so 1234.6
        ' shows as "1235" and -42 as "(42)".
        Me.lblReady.Text = FormatNumber(Me.m_InfoRow.ReadyHours, 0, TriState.False, TriState.True, TriState.False)
        Me.lblInput.Text = FormatNumber(Me.m_InfoRow.Input, 0, TriState.False, TriState.True, TriState.False)
        Me.lblInputCount.Text = FormatNumber(Me.m_InfoRow.InputCount, 0, TriState.False, TriState.True, TriState.False)
        Me.lblOutput.Text = FormatNumber(Me.m_InfoRow.Output, 0, TriState.False, TriState.True, TriState.False)
        Me.lblProfit.Text = FormatNumber(Me.m_InfoRow.Profit, 0, TriState.False, TriState.True, TriState.False)
        Me.lblTPUT.Text = FormatNumber(Me.m_InfoRow.TPUT, 0, TriState.False, TriState.True, TriState.False)
    End Sub
End Class
