Public Class uctInfoBlock
    Private m_BlockData As clsBlock
    ''' <summary>
    ''' The width before the last resize; ScaleFont("w") scales the fonts by Width / OrigWidth.
    ''' </summary>
    Public OrigWidth As Integer

    Public Property BlockData As clsBlock
        Get
            Return m_BlockData
        End Get
        Set(value As clsBlock)
            m_BlockData = value
            ' As with uctInfoRow.RowData, the labels refresh only on assignment.
            Me.DisplayData()
        End Set
    End Property

    Public Property HeaderFont As Font
        Get
            Return lblHeader.Font
        End Get
        Set(value As Font)
            lblHeader.Font = value
        End Set
    End Property

    Public Property HoursFont As Font
        Get
            Return lblHours.Font
        End Get
        Set(value As Font)
            lblHours.Font = value
        End Set
    End Property

    ''' <summary>
    ''' The font of the caption labels.
    ''' </summary>
    Public Property MediumHeaders As Font
        Get
            Return lblHoursCaption.Font
        End Get
        Set(value As Font)
            lblHoursCaption.Font = value
            lblUnitsCaption.Font = value
            lblTPUTCaption.Font = value
            lblWDOCaption.Font = value
        End Set
    End Property

    ''' <summary>
    ''' The font of the units, TPUT and WDO figures.
    ''' </summary>
    Public Property UnitsTPUTFont As Font
        Get
            Return lblUnits.Font
        End Get
        Set(value As Font)
            lblUnits.Font = value
            lblTPUT.Font = value
            lblWDO.Font = value
        End Set
    End Property

    ''' <summary>
    ''' "w" scales every font by Width / OrigWidth.
    ''' </summary>
    Public Sub ScaleFont(ByVal szDirection As String)
        If szDirection <> "w" Then Exit Sub

        Dim nRatio As Single = CSng(Me.Width / OrigWidth)
        HeaderFont = New Font(HeaderFont.FontFamily, HeaderFont.Size * nRatio, HeaderFont.Style)
        HoursFont = New Font(HoursFont.FontFamily, HoursFont.Size * nRatio, HoursFont.Style)
        MediumHeaders = New Font(MediumHeaders.FontFamily, MediumHeaders.Size * nRatio, MediumHeaders.Style)
        UnitsTPUTFont = New Font(UnitsTPUTFont.FontFamily, UnitsTPUTFont.Size * nRatio, UnitsTPUTFont.Style)
    End Sub

    ''' <summary>
    ''' The table grows with its fonts, and the tile's height follows it.
    ''' </summary>
    Private Sub TableLayoutPanel1_Resize(sender As Object, e As EventArgs) Handles TableLayoutPanel1.Resize
        Me.Height = TableLayoutPanel1.Bottom
    End Sub

    Private Sub DisplayData()
        If m_BlockData Is Nothing Then Exit Sub

        Me.lblHeader.Text = m_BlockData.Header
        Me.lblHours.Text = FormatNumber(m_BlockData.Hours, 0, TriState.False, TriState.True, TriState.False)
        Me.lblHours.ForeColor = m_BlockData.HoursColor
        Me.lblUnits.Text = FormatNumber(m_BlockData.Units, 0, TriState.False, TriState.True, TriState.False)
        Me.lblUnits.ForeColor = m_BlockData.UnitsColor
        Me.lblTPUT.Text = FormatNumber(m_BlockData.TPUT, 0, TriState.False, TriState.True, TriState.False)
        Me.lblWDO.Text = FormatNumber(m_BlockData.WDO, 0, TriState.False, TriState.True, TriState.False)
    End Sub
End Class
