''' <summary>
''' The error dialog's E-Mail, through the mail server that Preferences names (the SMTP sink),
''' and Print, to the default printer (CUPS-PDF).
''' </summary>
Public Class ErrorDialogTests

    ''' <summary>
    ''' Raises the error dialog with a failing statement and presses one of its buttons.
    ''' </summary>
    Private Function PressOnErrorDialog(ByVal szButton As String) As List(Of Ui.ShownForm)
        ' The query on a missing table raises dlgShowError. The handler presses the named button
        ' only on that dialog, and Find searches nested controls. Single fails unless exactly one
        ' button has that name.
        Dim lstShown As List(Of Ui.ShownForm) = Nothing
        Ui.Run(Sub()
                   OpenDatabaseSelect()
                   lstShown = Ui.Answering(Sub() SQLSelectDT("Select * from NoSuchTable", "frmMailTest", "LoadMailTest"),
                                           Sub(f)
                                               If TypeOf f Is dlgShowError Then f.Controls.Find(szButton, True).Cast(Of Button).Single().PerformClick()
                                           End Sub)
               End Sub)
        Return lstShown
    End Function

    Private Function MailText() As String
        ' Returns an empty string while the log file does not exist yet, so the length taken
        ' before a test is 0.
        Return If(File.Exists(MailLog), File.ReadAllText(MailLog), "")
    End Function

    <Fact>
    Public Sub EMailSendsTheReportToTechSupport()
        ' The mail log keeps growing across tests, so only the text past this length belongs to
        ' this test.
        Dim nBefore As Integer = MailText().Length
        Dim lstShown As List(Of Ui.ShownForm) = PressOnErrorDialog("btnEMail")
        Assert.Equal({"dlgShowError"}, lstShown.Select(Function(s) s.TypeName))

        Dim szMail As String = ""
        ' Mail is sent in the background. The loop polls up to 50 times at 100 ms, about five
        ' seconds, for the message end.
        For nWait As Integer = 1 To 50
            szMail = MailText().Substring(nBefore)
            If szMail.Contains("END MESSAGE") Then Exit For
            Thread.Sleep(100)
        Next
        ' Exactly one end marker proves the button sent one message, not several.
        Assert.Equal(1, Text.RegularExpressions.Regex.Matches(szMail, "END MESSAGE").Count)
        Assert.Contains("From: conv.operator@raldevio.example", szMail)
        Assert.Contains("To: techsupport@raldevio.example", szMail)
        Assert.Contains("Subject: Error Report: frmMailTest LoadMailTest", szMail)
    End Sub

    <Fact>
    Public Sub EMailWithoutTheOperatorAddressAsksForConfiguration()
        Dim nBefore As Integer = MailText().Length
        Ui.Run(Sub()
                   OpenDatabaseSelect()
                   ' Clears the operator's address to cause the configuration message. The Finally
                   ' block restores it even if the press fails, so later mail tests still have a
                   ' sender.
                   SQLExecute("UPDATE Operator SET EMailAddress = NULL WHERE ID = 'CONV'")
               End Sub)
        Dim lstShown As List(Of Ui.ShownForm)
        Try
            lstShown = PressOnErrorDialog("btnEMail")
        Finally
            Ui.Run(Sub()
                       OpenDatabaseSelect()
                       SQLExecute("UPDATE Operator SET EMailAddress = 'conv.operator@raldevio.example' WHERE ID = 'CONV'")
                   End Sub)
        End Try
        ' The second shown form is the configuration message that follows the error dialog.
        Assert.Equal(2, lstShown.Count)
        Assert.StartsWith("E-Mail must be configured.", lstShown(1).Text)
        ' Waits half a second so a stray background send would have reached the log before its
        ' length is compared.
        Thread.Sleep(500)
        Assert.Equal(nBefore, MailText().Length)
    End Sub

    <Fact>
    Public Sub PrintSendsTheDialogToThePrinter()
        Dim szPdfFolder As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' Takes a snapshot of the existing PDFs so only the file printed by this test is picked
        ' up.
        Dim lstBefore As List(Of String) = If(Directory.Exists(szPdfFolder), Directory.GetFiles(szPdfFolder, "*.pdf").ToList(), New List(Of String))
        Dim lstShown As List(Of Ui.ShownForm) = PressOnErrorDialog("cmdPrint")
        Assert.Equal({"dlgShowError"}, lstShown.Select(Function(s) s.TypeName))

        Dim lstNew As New List(Of String)
        ' Waits up to 300 times 100 ms, about thirty seconds. A file of length 0 may still be
        ' being written, so the wait goes on until it has content.
        For nWait As Integer = 1 To 300
            If Directory.Exists(szPdfFolder) Then lstNew = Directory.GetFiles(szPdfFolder, "*.pdf").Except(lstBefore).ToList()
            If lstNew.Count > 0 AndAlso New FileInfo(lstNew(0)).Length > 0 Then Exit For
            Thread.Sleep(100)
        Next
        Dim szPdf As String = File.ReadAllText(lstNew.Single(), Text.Encoding.GetEncoding(28591))
        ' Replace turns the unspaced "/Type/Page" form into the spaced one, so either spelling in
        ' the PDF passes.
        Assert.Contains("/Type /Page", szPdf.Replace("/Type/Page", "/Type /Page"))
        ' An /Image entry shows the dialog was printed as a picture.
        Assert.Contains("/Image", szPdf)
    End Sub

End Class
