''' <summary>
''' The SQL helpers of basSQLProcedures and the error dialog they open.
''' </summary>
Public Class SqlProceduresTests

    <Fact>
    Public Sub FailingSelectShowsTheErrorDialogWithTheSqlText()
        Ui.Run(Sub()
                   OpenDatabaseSelect()
                   Dim dtResult As DataTable = Nothing
                   Dim lstShown As List(Of Ui.ShownForm) = Ui.Answering(Sub() dtResult = SQLSelectDT("Select * from NoSuchTable", "frmTest", "LoadTest"))
                   ' A failed select returns Nothing. The dialog text carries the form name, the
                   ' procedure name, the SQL and the database's own message.
                   Assert.Null(dtResult)
                   Assert.Equal("dlgShowError", lstShown.Single().TypeName)
                   Assert.Contains("frmTest", lstShown.Single().Text)
                   Assert.Contains("LoadTest", lstShown.Single().Text)
                   Assert.Contains("Select * from NoSuchTable", lstShown.Single().Text)
                   Assert.Contains("no such table: NoSuchTable", lstShown.Single().Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ErrorDialogShowsTheErrorNumberItIsGiven()
        Ui.Run(Sub()
                   Using dlgError As New dlgShowError("frmTest", "LoadTest", "Message")
                       ' ErrorNumber is set before Show, and the label reflects it once the dialog
                       ' is shown.
                       dlgError.ErrorNumber = 547
                       dlgError.Show()
                       Assert.Equal("547", dlgError.lErrorNumber.Text)
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub FailingExecuteShowsTheErrorDialogAndReturnsMinusOne()
        Ui.Run(Sub()
                   OpenDatabaseSelect()
                   Dim nRows As Integer = 0
                   Dim lstShown As List(Of Ui.ShownForm) = Ui.Answering(Sub() nRows = SQLExecute("UPDATE NoSuchTable SET Name = 'x'"))
                   ' SQLExecute returns -1 on failure and names itself as the procedure in the
                   ' dialog.
                   Assert.Equal(-1, nRows)
                   Assert.Contains("SQLExecute", lstShown.Single().Text)
                   Assert.Contains("UPDATE NoSuchTable SET Name = 'x'", lstShown.Single().Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ExecuteReturnsTheRowsAffected()
        Ui.Run(Sub()
                   OpenDatabaseSelect()
                   ' Setting Name to itself changes nothing, yet every matched row is counted, so
                   ' the three production locations give 3.
                   Assert.Equal(3, SQLExecute("UPDATE Location SET Name = Name WHERE IsProductionLocation = 1"))
                   Dim dtResult As DataTable = SQLSelectDT("Select LocCode from Location where Inactive = 1", "frmTest", "LoadTest")
                   Assert.Equal("W03", dtResult.Rows.Cast(Of DataRow).Single()("LocCode"))
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectDRReturnsAReaderOverTheRows()
        Ui.Run(Sub()
                   OpenDatabaseSelect()
                   ' The reader is closed by Using. One Read succeeds and the second fails, which
                   ' proves a single inactive location.
                   Using dr As SqlClient.SqlDataReader = SQLSelectDR("Select LocCode from Location where Inactive = 1", "frmTest", "LoadTest")
                       Assert.True(dr.Read())
                       Assert.Equal("W03", dr("LocCode"))
                       Assert.False(dr.Read())
                   End Using
               End Sub)
    End Sub

    <Fact>
    Public Sub SelectsWithoutAConnectionStringReturnNothing()
        ' Saves the shared connection-string global and restores it in Finally, so later tests
        ' still connect.
        Dim szConnection As String = gszConnectionstring
        gszConnectionstring = Nothing
        Try
            Assert.Null(SQLSelectDT("Select * from Location", "frmTest", "LoadTest"))
            Assert.Null(SQLSelectDR("Select * from Location", "frmTest", "LoadTest"))
        Finally
            gszConnectionstring = szConnection
        End Try
    End Sub

End Class
