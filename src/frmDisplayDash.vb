''' <summary>
''' Builds a full-screen dashboard: a strip of tiles (uctInfoBlock) in flwDash and full-width rows
''' (uctInfoRow) in flwRows, filled from the database when the form is built and again on every
''' Timer1 tick. CheckData drives each refresh: it disposes the old controls, reads dsbSections,
''' calls LoadBlock for each "B" section and then LoadRow once, and finally shows dateRow, which
''' those two loaders set. Adding or removing a tile raises ControlAdded/ControlRemoved, which call
''' ResizeDashPanel to share the form width among the tiles and re-centre the strip. Adding rows or
''' resizing the form stretches every row to the width of flwRows. Escape closes the form, Enter
''' adds a blank row, and F11 switches between borderless topmost maximized and the size captured at
''' Load.
''' </summary>
Public Class frmDisplayDash
    Private screenSize As Size = SystemInformation.PrimaryMonitorSize
    Private dateBlock As Date
    Private dateRow As Date
    Private sizeOriginal As Size
    Private bFullScreen As Boolean = False

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()
        ' The timer is started before the first load, so the first tick rebuilds everything that
        ' CheckData builds here.
        Timer1.Start()
        CheckData()
        ' Add any initialization after the InitializeComponent() call.
    End Sub

    ''' <summary>
    ''' Clamps flwDash to Panel8, centres it, then sets its height to Panel8 less Panel7. For
    ''' example, with Panel8 at 800x600 and flwDash at 900x500, the width becomes 800, Left becomes
    ''' 0 and Top becomes 50, and then the height is reset.
    ''' </summary>
    Private Sub ResizeDashPanel()
        ResizeControls()


        If flwDash.Width > Panel8.Width Then
            flwDash.Width = Panel8.Width
        End If

        If flwDash.Height > Panel8.Height Then
            flwDash.Height = Panel8.Height
        End If

        ' The division yields a Double that is converted on assignment with ties to even, so (801
        ' - 800) / 2 = 0.5 gives a Left of 0.
        flwDash.Left = ((Panel8.Width - flwDash.Width) / 2)

        flwDash.Top = ((Panel8.Height - flwDash.Height) / 2)

        flwDash.Height = Panel8.Height - Panel7.Height
    End Sub

    Private Sub ResizeControls()
        If flwDash.Controls.Count = 0 Then
            Exit Sub
        End If

        ' Width is taken from the whole form, not Panel8. For example, a form 1000 wide with 3
        ' tiles gives CInt(333.33) = 333 per tile.
        Dim newWidth As Integer = CInt(Me.Width / flwDash.Controls.Count)

        ' The loop casts every child to uctInfoBlock, so any other control type added to flwDash
        ' throws InvalidCastException here. OrigWidth is overwritten on each pass, so it holds the
        ' width from the previous layout.
        For Each c As uctInfoBlock In flwDash.Controls
            c.OrigWidth = c.Width
            c.Width = newWidth

        Next

    End Sub
    Private Sub flwDash_ControlAdded(sender As Object, e As System.Windows.Forms.ControlEventArgs) Handles flwDash.ControlAdded
        ' Resizing runs first, so the new tile already has its shared width when its font is
        ' scaled below.
        ResizeDashPanel()

        ' Font syncing starts only with the third tile. The control just added is last, because
        ' Add appends.
        If flwDash.Controls.Count > 2 Then
            Dim currentBlock As uctInfoBlock = flwDash.Controls(flwDash.Controls.Count - 1)

            currentBlock.ScaleFont("w")

            For Each b As uctInfoBlock In flwDash.Controls

                ' Every tile copies the newest tile's fonts, so all tiles share one font size.
                b.HeaderFont = currentBlock.HeaderFont
                b.HoursFont = currentBlock.HoursFont
                b.MediumHeaders = currentBlock.MediumHeaders
                b.UnitsTPUTFont = currentBlock.UnitsTPUTFont
            Next
        End If
    End Sub

    Private Sub flwDash_ControlRemoved(sender As Object, e As System.Windows.Forms.ControlEventArgs) Handles flwDash.ControlRemoved

        ResizeDashPanel()

    End Sub

    Private Sub frmDisplayDash_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' Load runs after the constructor, at first show. The size it records here is what F11
        ' restores when leaving full screen.
        sizeOriginal = Me.Size
    End Sub

    Private Sub frmDisplayDash_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            e.Handled = True
            MyBase.Dispose()
        End If

        If e.KeyCode = Keys.Enter Then
            e.Handled = True
            ' The Enter key adds an empty row with no RowData and no FocusScreen click handler.
            Dim currentRow As New uctInfoRow
            currentRow.Width = flwRows.Width
            flwRows.Controls.Add(currentRow)

        End If

        If e.KeyCode = Keys.F11 Then
            ' Full screen removes the border and sets TopMost before maximizing. Leaving full
            ' screen restores the border and the recorded size, then the Normal state. Both
            ' branches re-lay out the tiles.
            If Not bFullScreen Then
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
                Me.TopMost = True
                Me.WindowState = FormWindowState.Maximized
                bFullScreen = True
                ResizeDashPanel()
            Else
                Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
                Me.TopMost = False
                Me.Size = sizeOriginal
                bFullScreen = False
                Me.WindowState = FormWindowState.Normal
                ResizeDashPanel()
            End If
        End If
    End Sub

    Private Sub frmDisplayDash_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDoubleClick
        ' Adds an empty tile, which triggers the ControlAdded layout and font syncing.
        Dim dashBlock As New uctInfoBlock
        flwDash.Controls.Add(dashBlock)
    End Sub

    ''' <summary>
    ''' Takes a dsbSections row and calls the block procedure with the location and the section's
    ''' Code, doubling any single quotes. It adds one tile per result row. If the procedure returns
    ''' nothing, it adds one tile carrying only the header.
    ''' </summary>
    Private Sub LoadBlock(ByVal incRow As DataRow)
        Dim dataBlock As New clsBlock
        Dim sqlBlock As New System.Text.StringBuilder
        Dim dashBlock As uctInfoBlock

        dataBlock.Header = incRow.Item("Description").ToString

        sqlBlock.Clear()

        sqlBlock.AppendFormat("exec dbo.DCRLoadDSBBlock '{0}', '{1}'", Replace(gLocCode, "'", "''"), Replace(incRow.Item("Code").ToString, "'", "''"))

        Using dtSections As DataTable = SQLSelectDT(sqlBlock.ToString, Me.Name, "GetSections")
            If dtSections IsNot Nothing AndAlso _
                   dtSections.Rows.Count > 0 Then

                For Each r As DataRow In dtSections.Rows
                    ' Val returns 0 for an empty or non-numeric value (a DBNull gives an empty
                    ' string) and reads only the leading number, so "12.5h" becomes 12.5.
                    dataBlock.Hours = Val(r.Item("LaborHours").ToString)
                    dataBlock.TPUT = Val(r.Item("Amount").ToString)
                    dataBlock.Units = Val(r.Item("RepairCount").ToString)
                    dataBlock.WDO = Val(r.Item("WDOCount").ToString)

                    ' Only an exact "R", "G" or "Y" selects red, chartreuse or yellow. Anything
                    ' else, including empty, falls back to white.
                    Select Case r.Item("RepairCountColor").ToString
                        Case "R"
                            dataBlock.UnitsColor = Color.Red
                        Case "G"
                            dataBlock.UnitsColor = Color.Chartreuse
                        Case "Y"
                            dataBlock.UnitsColor = Color.Yellow
                        Case Else
                            dataBlock.UnitsColor = Color.White
                    End Select

                    Select Case r.Item("LaborHoursColor").ToString
                        Case "R"
                            dataBlock.HoursColor = Color.Red
                        Case "G"
                            dataBlock.HoursColor = Color.Chartreuse
                        Case "Y"
                            dataBlock.HoursColor = Color.Yellow
                        Case Else
                            dataBlock.HoursColor = Color.White
                    End Select

                    dashBlock = New uctInfoBlock
                    dashBlock.BlockData = dataBlock

                    AddHandler dashBlock.MouseClick, AddressOf FocusScreen

                    flwDash.Controls.Add(dashBlock)
                Next
            Else
                dashBlock = New uctInfoBlock
                dashBlock.BlockData = dataBlock

                AddHandler dashBlock.MouseClick, AddressOf FocusScreen

                flwDash.Controls.Add(dashBlock)
            End If
        End Using

        sqlBlock.Clear()

        ' Returns the newest UpdateDateUTC, or the server's current UTC time when no row matches.
        ' The query filters by location only when gLocCode is non-empty.
        sqlBlock.Append("Select IsNull( Max(UpdateDateUTC), GetUTCDate()) as date from DCRWIP ")
        If gLocCode <> "" Then
            sqlBlock.AppendFormat(" WHERE LocCode = '{0}'", Replace(gLocCode, "'", "''"))
        End If

        Using dtSections As DataTable = SQLSelectDT(sqlBlock.ToString, Me.Name, "GetSections")

            If dtSections IsNot Nothing AndAlso _
                  dtSections.Rows.Count > 0 Then

                ' The value goes through a string and is parsed back. ToLocalTime treats a parsed
                ' time of unspecified kind as UTC and shifts it to local time.
                dateRow = Convert.ToDateTime(dtSections.Rows(0).Item(0).ToString).ToLocalTime
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Loads the rows from the row procedure for the current location, then refreshes dateRow with
    ''' the same query LoadBlock uses. Because this runs after every LoadBlock call, its date is the
    ''' one displayed.
    ''' </summary>
    Private Sub LoadRow()
        Dim dataRowBlock As New clsInfoRow
        Dim sqlRowBlock As New System.Text.StringBuilder
        Dim infoRowBlock As uctInfoRow

        sqlRowBlock.Clear()

        sqlRowBlock.AppendFormat("Exec dbo.DCRLoadDSBRow '{0}'", Replace(gLocCode, "'", "''"))

        Using dtRows As DataTable = SQLSelectDT(sqlRowBlock.ToString, Me.Name, "GetSections")
            If dtRows IsNot Nothing AndAlso _
                dtRows.Rows.Count > 0 Then
                For Each r As DataRow In dtRows.Rows
                    dataRowBlock.Header = r.Item("Description").ToString
                    ' Val yields a Double, which is then converted to Decimal.
                    dataRowBlock.ReadyHours = Convert.ToDecimal(Val(r.Item("ReadyHours").ToString))
                    dataRowBlock.Input = Convert.ToDecimal(Val(r.Item("LaborHoursIn").ToString))
                    dataRowBlock.Output = Convert.ToDecimal(Val(r.Item("LaborHoursOut").ToString))
                    dataRowBlock.InputCount = Val(r.Item("jobsin").ToString)

                    infoRowBlock = New uctInfoRow
                    infoRowBlock.RowData = dataRowBlock
                    ' This width is replaced when flwRows_ControlAdded stretches every row to the
                    ' width of flwRows.
                    infoRowBlock.Width = TableLayoutPanel1.Width

                    AddHandler infoRowBlock.MouseClick, AddressOf FocusScreen

                    flwRows.Controls.Add(infoRowBlock)
                Next
            End If
        End Using

        sqlRowBlock.Clear()

        sqlRowBlock.Append("Select IsNull( Max(UpdateDateUTC), GetUTCDate()) as date from DCRWIP ")
        If gLocCode <> "" Then
            sqlRowBlock.AppendFormat(" WHERE LocCode = '{0}'", Replace(gLocCode, "'", "''"))
        End If

        Using dtSections As DataTable = SQLSelectDT(sqlRowBlock.ToString, Me.Name, "GetSections")

            If dtSections IsNot Nothing AndAlso _
                  dtSections.Rows.Count > 0 Then

                dateRow = Convert.ToDateTime(dtSections.Rows(0).Item(0).ToString).ToLocalTime

            End If
        End Using

    End Sub

    Private Sub CheckData()
        Dim sqlSections As New System.Text.StringBuilder

        ' Clearing fires ControlRemoved, which runs ResizeDashPanel for each removed tile. Clear
        ' does not dispose what it removes, so the old tiles and rows are disposed after it.
        Dim aryRemoved As New ArrayList(flwDash.Controls)
        aryRemoved.AddRange(flwRows.Controls)
        flwDash.Controls.Clear()
        flwRows.Controls.Clear()
        For Each c As Control In aryRemoved
            c.Dispose()
        Next

        ' Sections are sorted by SectionOrder within each BlockOrRow group, so the tiles appear in
        ' SectionOrder.
        sqlSections.Append("Select * from dsbSections Order By BlockOrRow Desc, SectionOrder Asc")

        Using dtSections As DataTable = SQLSelectDT(sqlSections.ToString, Me.Name, "GetSections")
            If dtSections IsNot Nothing AndAlso _
                dtSections.Rows.Count > 0 Then

                For Each r As DataRow In dtSections.Rows
                    ' Only "B" sections are handled here. LoadRow makes its own query for the
                    ' rows.
                    Select Case r.Item("BlockOrRow").ToString
                        Case "B"
                            LoadBlock(r)
                    End Select
                Next
            End If
        End Using

        LoadRow()

        ' If no date query returned a row, dateRow keeps its previous value, or Date.MinValue on
        ' the first load.
        lblDate.Text = "Data Last Updated:  " & dateRow.ToString

        lblLocation.Text = "EvlaRa Dashboard - " & gLocName

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As System.EventArgs) Handles Timer1.Tick
        ' Panel3 is hidden while the controls are rebuilt and shown again afterwards.
        Panel3.Visible = False
        CheckData()
        Panel3.Visible = True
    End Sub

    Private Sub flwRows_MouseDoubleClick(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles flwRows.MouseDoubleClick
        Dim infoRowBlock As New uctInfoRow

        infoRowBlock.Width = flwRows.Width

        flwRows.Controls.Add(infoRowBlock)

        AddHandler infoRowBlock.MouseClick, AddressOf FocusScreen
    End Sub

    Private Sub Label1_Click(sender As Object, e As System.EventArgs) Handles Label1.Click
        Dim infoRowBlock As New uctInfoRow

        infoRowBlock.Width = flwRows.Width

        AddHandler infoRowBlock.MouseClick, AddressOf FocusScreen

        flwRows.Controls.Add(infoRowBlock)
    End Sub

    ''' <summary>
    ''' Clicking a tile or a row returns focus to the form itself, so the Escape, Enter and F11
    ''' handling keeps receiving keys. VB's relaxed delegates let this parameterless sub handle
    ''' MouseClick.
    ''' </summary>
    Private Sub FocusScreen()
        MyBase.Select()
        Me.Focus()
    End Sub

    Private Sub flwRows_ControlAdded(sender As Object, e As ControlEventArgs) Handles flwRows.ControlAdded
        ' Re-stretches every row after each addition. Every child must be a uctInfoRow for the
        ' cast to succeed.
        For Each u As uctInfoRow In flwRows.Controls
            u.Width = flwRows.Width
        Next
    End Sub

    Private Sub frmDisplayDash_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        ' Only the rows are re-stretched on resize. Tile widths change only through
        ' ResizeDashPanel.
        If flwRows.Controls.Count = 0 Then
            Exit Sub
        End If

        For Each u As uctInfoRow In flwRows.Controls
            u.Width = flwRows.Width
        Next

    End Sub

    Private Sub btnClose_Click(sender As Object, e As EventArgs) Handles btnClose.Click
        MyBase.Dispose()
    End Sub

    Private Sub frmDisplayDash_ResizeEnd(sender As Object, e As EventArgs) Handles Me.ResizeEnd

    End Sub

    Private Sub frmDisplayDash_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged

    End Sub
End Class
