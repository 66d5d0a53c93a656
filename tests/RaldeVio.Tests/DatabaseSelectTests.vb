''' <summary>
''' The databases from ZENVODORConnectionStrings.xml, and the locations from SQL Server (its
''' stand-in).
''' </summary>
Public Class DatabaseSelectTests

    <Fact>
    Public Sub ActivatedInstallationListsDatabasesAndLocations()
        Ui.Run(Sub()
                   Dim frmMain As frmDatabaseSelect = OpenDatabaseSelect()
                   Assert.Equal("Select Database", frmMain.Text)
                   Assert.False(frmMain.pnlActivation.Visible)
                   Assert.Equal({"RaldeVio Demo", "RaldeVio Training"}, frmMain.cboDatabaseList.Items.Cast(Of clsCombo).Select(Function(c) c.Description))

                   ' Choosing a database sets the connection-string and database-name globals and
                   ' reloads the location list.
                   frmMain.cboDatabaseList.SelectedIndex = 1
                   Assert.StartsWith("Data Source=127.0.0.1,1433;Database=RaldeVioTraining;", gszConnectionstring)
                   Assert.Equal("RaldeVioTraining", gszDataBaseName)
                   ' "<All Locations>" is listed first and maps to an empty location code, which
                   ' is the state right after a database is chosen.
                   Assert.Equal({"<All Locations>", "North Shop", "South Shop"}, frmMain.cboLocation.Items.Cast(Of clsCombo).Select(Function(c) c.Description))
                   Assert.Equal("", gLocCode)
                   Assert.Equal("<All Locations>", gLocName)

                   ' Index 2 is South Shop, whose code S02 becomes the global location code.
                   frmMain.cboLocation.SelectedIndex = 2
                   Assert.Equal("S02", gLocCode)
                   Assert.Equal("South Shop", gLocName)
               End Sub)
    End Sub

    <Fact>
    Public Sub UnreachableDatabaseLeavesOnlyAllLocations()
        Ui.Run(Sub()
                   Dim frmMain As frmDatabaseSelect = OpenDatabaseSelect()
                   ' Nothing answers on port 9, and Connect Timeout=2 keeps the failed connect to
                   ' about two seconds.
                   gszConnectionstring = "Data Source=127.0.0.1,9;Database=RaldeVioDemo;User ID=raldevio;Password=standin;Connect Timeout=2"
                   Dim lstShown As List(Of Ui.ShownForm) = Ui.Answering(Sub() CallPrivate(frmMain, "LoadLocations"))
                   Assert.Equal("dlgShowError", lstShown.Single().TypeName)
                   Assert.Contains("LoadLocations", lstShown.Single().Text)
                   ' After the failure only the "<All Locations>" entry remains and the location
                   ' code stays empty.
                   Assert.Equal(1, frmMain.cboLocation.Items.Count)
                   Assert.Equal("", gLocCode)
               End Sub)
    End Sub

End Class
