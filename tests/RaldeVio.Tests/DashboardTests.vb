''' <summary>
''' The dashboard that Start opens, its refresh, and its keys and mouse.
''' </summary>
Public Class DashboardTests

    ''' <summary>
    ''' Cast throws InvalidCastException if anything other than a uctInfoBlock sits in flwDash, so
    ''' these helpers also check that the panels hold only tiles or only rows.
    ''' </summary>
    Private Shared Function Tiles(ByVal frmDash As frmDisplayDash) As List(Of uctInfoBlock)
        Return frmDash.flwDash.Controls.Cast(Of uctInfoBlock).ToList()
    End Function

    Private Shared Function Rows(ByVal frmDash As frmDisplayDash) As List(Of uctInfoRow)
        Return frmDash.flwRows.Controls.Cast(Of uctInfoRow).ToList()
    End Function

    <Fact>
    Public Sub OneLocationShowsItsTilesRowsDateAndTitle()
        Ui.Run(Sub()
                   Dim frmDash As frmDisplayDash = OpenDashboard("North Shop")
                   Dim lstTiles As List(Of uctInfoBlock) = Tiles(frmDash)
                   ' Tiles appear in Body, Paint, Detail order for one location, and each tile's
                   ' colours are checked on their own.
                   Assert.Equal({"Body", "Paint", "Detail"}, lstTiles.Select(Function(t) t.lblHeader.Text))
                   ' Holds the first tile's four figures in label order: hours, units, TPUT and
                   ' WDO.
                   Assert.Equal({"121", "12", "15400", "3"}, {lstTiles(0).lblHours.Text, lstTiles(0).lblUnits.Text, lstTiles(0).lblTPUT.Text, lstTiles(0).lblWDO.Text})
                   Assert.Equal({Color.Red, Color.Chartreuse, Color.Yellow}, lstTiles.Select(Function(t) t.lblHours.ForeColor))
                   Assert.Equal({Color.Chartreuse, Color.Yellow, Color.Red}, lstTiles.Select(Function(t) t.lblUnits.ForeColor))
                   ' The newest tile's fonts are copied to every tile.
                   Assert.All(lstTiles, Sub(t) Assert.Same(lstTiles.Last().HoursFont, t.HoursFont))
                   ' The row of tiles is centred in Panel8 and may be wider than it by the form's border; the
                   ' tiles' padding keeps every caption and figure inside.
                   Assert.All(lstTiles, Sub(t) Assert.True(frmDash.Panel8.ClientRectangle.Contains(frmDash.Panel8.RectangleToClient(t.TableLayoutPanel1.RectangleToScreen(t.TableLayoutPanel1.ClientRectangle))), t.lblHeader.Text))

                   Dim lstRows As List(Of uctInfoRow) = Rows(frmDash)
                   Assert.Equal({"Today", "Week"}, lstRows.Select(Function(r) r.lblHeader.Text))
                   Assert.Equal({"35", "6", "52"}, {lstRows(0).lblReady.Text, lstRows(0).lblInputCount.Text, lstRows(0).lblOutput.Text})

                   ' ToLocalTime treats a Date of unspecified kind as UTC, so the expected text is
                   ' the stored time converted to local time and formatted with the current
                   ' culture.
                   Assert.Equal("Data Last Updated:  " & New Date(2026, 12, 1, 14, 30, 0).ToLocalTime().ToString(), frmDash.lblDate.Text)
                   Assert.Equal("EvlaRa Dashboard - North Shop", frmDash.lblLocation.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub AllLocationsShowATilePerLocationAndTheLatestDate()
        Ui.Run(Sub()
                   Dim frmDash As frmDisplayDash = OpenDashboard("<All Locations>")
                   ' For all locations, each category gets one tile per location, grouped by
                   ' category.
                   Assert.Equal({"Body", "Body", "Paint", "Paint", "Detail", "Detail"}, Tiles(frmDash).Select(Function(t) t.lblHeader.Text))
                   ' Six tiles are narrower than designed: the fonts shrink by the tile width over the designed
                   ' width, and every figure fits its label.
                   Dim uctDesigned As New uctInfoBlock()
                   ' With six tiles, each is narrower than designed. nRatio is tile width over
                   ' designed width, so a tile at half the designed width halves all four fonts.
                   ' Every figure must still measure no wider than its label.
                   Assert.All(Tiles(frmDash), Sub(t)
                                                  Dim nRatio As Single = CSng(t.Width / uctDesigned.Width)
                                                  Assert.True(nRatio < 1)
                                                  Assert.Equal({uctDesigned.HeaderFont.Size * nRatio, uctDesigned.HoursFont.Size * nRatio, uctDesigned.MediumHeaders.Size * nRatio, uctDesigned.UnitsTPUTFont.Size * nRatio}, {t.HeaderFont.Size, t.HoursFont.Size, t.MediumHeaders.Size, t.UnitsTPUTFont.Size})
                                                  For Each lblFigure As Label In {t.lblHours, t.lblUnits, t.lblTPUT, t.lblWDO}
                                                      Assert.True(TextRenderer.MeasureText(lblFigure.Text, lblFigure.Font).Width <= lblFigure.Width, lblFigure.Text)
                                                  Next
                                              End Sub)
                   ' uctDesigned is only a reference for the designed sizes, so it is disposed
                   ' after the comparisons.
                   uctDesigned.Dispose()
                   ' An unknown colour code shows white.
                   Assert.Equal(Color.White, Tiles(frmDash)(5).lblUnits.ForeColor)
                   Assert.Equal({"55", "235"}, Rows(frmDash).Select(Function(r) r.lblReady.Text))
                   ' The date label shows the latest update time of the locations combined.
                   Assert.Equal("Data Last Updated:  " & New Date(2026, 12, 2, 9, 15, 0).ToLocalTime().ToString(), frmDash.lblDate.Text)
                   Assert.Equal("EvlaRa Dashboard - <All Locations>", frmDash.lblLocation.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TimerTickRebuildsTheDashboard()
        Ui.Run(Sub()
                   Dim frmDash As frmDisplayDash = OpenDashboard("South Shop")
                   Assert.True(frmDash.Timer1.Enabled)
                   ' Timer.Interval is in milliseconds, so the dashboard rebuilds every two
                   ' minutes.
                   Assert.Equal(120000, frmDash.Timer1.Interval)
                   Dim lstBefore As List(Of uctInfoBlock) = Tiles(frmDash)
                   Dim lstRowsBefore As List(Of uctInfoRow) = Rows(frmDash)
                   ' As F11 gives on this screen: the rebuilt tiles are wider than designed.
                   frmDash.Width = 1280
                   ' Changes one figure so the rebuild can be seen to re-read the data. The
                   ' Finally block puts back 88 even if the tick throws, so other tests see the
                   ' original figure.
                   SQLExecute("UPDATE DCRWIP SET LaborHours = 90 WHERE LocCode = 'S02' AND Code = 'BODY'")
                   Try
                       ' OnTick is called directly instead of waiting for the two-minute interval.
                       CallPrivate(frmDash.Timer1, "OnTick", EventArgs.Empty)
                   Finally
                       SQLExecute("UPDATE DCRWIP SET LaborHours = 88 WHERE LocCode = 'S02' AND Code = 'BODY'")
                   End Try
                   Dim lstAfter As List(Of uctInfoBlock) = Tiles(frmDash)
                   Assert.Equal(lstBefore.Select(Function(t) t.lblHeader.Text), lstAfter.Select(Function(t) t.lblHeader.Text))
                   ' The rebuilt tiles are new instances, not the old ones refilled.
                   Assert.DoesNotContain(lstAfter(0), lstBefore)
                   ' The old tiles and rows are disposed, so their window handles are released.
                   Assert.All(lstBefore, Sub(t) Assert.True(t.IsDisposed))
                   Assert.All(lstRowsBefore, Sub(r) Assert.True(r.IsDisposed))
                   ' "90" shows the tick read the updated row, not cached values.
                   Assert.Equal("90", lstAfter(0).lblHours.Text)
                   ' The larger fonts grow the tile's rows, so every caption and figure holds its text.
                   Dim uctDesigned As New uctInfoBlock()
                   Assert.All(lstAfter, Sub(t)
                                            ' The window is wider than designed, so nRatio is
                                            ' above 1. Each font grows, and every label in the
                                            ' tile's layout must still hold its text, with the
                                            ' layout ending inside the tile.
                                            Assert.True(t.HoursFont.Size > uctDesigned.HoursFont.Size)
                                            For Each lblCell As Label In t.TableLayoutPanel1.Controls
                                                Dim sizeText As Size = TextRenderer.MeasureText(lblCell.Text, lblCell.Font)
                                                Assert.True(sizeText.Width <= lblCell.Width AndAlso sizeText.Height <= lblCell.Height, lblCell.Name)
                                            Next
                                            Assert.True(t.TableLayoutPanel1.Bottom <= t.Height)
                                        End Sub)
                   uctDesigned.Dispose()
                   ' A rebuild keeps the same two summary rows rather than adding to them.
                   Assert.Equal(2, Rows(frmDash).Count)
                   Assert.True(frmDash.Panel3.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub KeysAndMouseAddRowsAndTilesAndToggleFullScreen()
        Ui.Run(Sub()
                   Dim frmDash As frmDisplayDash = OpenDashboard("North Shop")

                   ' OnKeyDown is invoked directly. The first F11 makes the form borderless and
                   ' topmost and re-spreads the tiles, e.g. a 1280-wide form gives three tiles of
                   ' CInt(426.67) = 427.
                   CallPrivate(frmDash, "OnKeyDown", New KeyEventArgs(Keys.F11))
                   Assert.Equal(FormBorderStyle.None, frmDash.FormBorderStyle)
                   Assert.True(frmDash.TopMost)
                   Assert.All(Tiles(frmDash), Sub(t) Assert.Equal(CInt(frmDash.Width / 3), t.Width))
                   ' A second F11 brings back the sizable border and the Normal window state.
                   CallPrivate(frmDash, "OnKeyDown", New KeyEventArgs(Keys.F11))
                   Assert.Equal(FormBorderStyle.Sizable, frmDash.FormBorderStyle)
                   Assert.Equal(FormWindowState.Normal, frmDash.WindowState)

                   ' Enter, a double-click on the rows panel and a click on Label1 each add one
                   ' row, taking two rows to five. Each row is stretched to the panel's width.
                   CallPrivate(frmDash, "OnKeyDown", New KeyEventArgs(Keys.Enter))
                   CallPrivate(frmDash.flwRows, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                   CallPrivate(frmDash.Label1, "OnClick", EventArgs.Empty)
                   Assert.Equal(5, Rows(frmDash).Count)
                   Assert.All(Rows(frmDash), Sub(r) Assert.Equal(frmDash.flwRows.Width, r.Width))

                   ' A blank tile, without data, is laid out with the others.
                   CallPrivate(frmDash, "OnMouseDoubleClick", New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0))
                   Assert.Equal(4, Tiles(frmDash).Count)
                   Assert.Equal("", Tiles(frmDash).Last().lblHeader.Text)
                   Assert.All(Tiles(frmDash), Sub(t) Assert.Equal(CInt(frmDash.Width / 4), t.Width))

                   ' Escape and btnClose both dispose the dashboard rather than hide it.
                   CallPrivate(frmDash, "OnKeyDown", New KeyEventArgs(Keys.Escape))
                   Assert.True(frmDash.IsDisposed)

                   frmDash = OpenDashboard("North Shop")
                   frmDash.btnClose.PerformClick()
                   Assert.True(frmDash.IsDisposed)
               End Sub)
    End Sub

End Class
