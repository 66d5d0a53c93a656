''' <summary>
''' The start in activation mode, and the licence check against its stand-in, which always
''' refuses; then the download steps that lie behind the check.
''' </summary>
Public Class ActivationTests

    ''' <summary>
    ''' Runs one activation attempt on a fresh form and returns what was shown. The
    ''' connection-strings file is removed first, so the form starts in activation mode. The
    ''' endpoint global is set on every call, so a test that passes an unreachable address does not
    ''' leave it in place for the next test.
    ''' </summary>
    Private Function Activate(ByVal szKey As String, Optional ByVal szUrl As String = Nothing) As List(Of Ui.ShownForm)
        Dim lstShown As List(Of Ui.ShownForm) = Nothing
        ' A Nothing szUrl falls back to LicenceUrl through the two-argument If, so most tests
        ' reach the listening licence service.
        gszZENVODOREndPointUrl = If(szUrl, LicenceUrl)
        Ui.Run(Sub()
                   SetActivated(False)
                   Dim frmMain As New frmDatabaseSelect()
                   frmMain.txtActivationKey.Text = szKey
                   lstShown = Ui.Answering(Sub() frmMain.btnActivate.PerformClick())
                   ' A failed attempt must leave the activation panel up and give the cursor back
                   ' as Default, whichever way the attempt failed.
                   Assert.True(frmMain.pnlActivation.Visible)
                   Assert.Equal(Cursors.Default, frmMain.Cursor)
               End Sub)
        Return lstShown
    End Function

    <Fact>
    Public Sub NewInstallationStartsInActivationMode()
        Ui.Run(Sub()
                   SetActivated(False)
                   Dim frmMain As New frmDatabaseSelect()
                   Assert.Equal("Activation Required", frmMain.Text)
                   Assert.True(frmMain.pnlActivation.Visible)
                   Assert.False(frmMain.lValidationResult.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub KeyThatIsNoGuidGetsTheFormatMessage()
        ' "not-a-key" fails the GUID format check before any request is made, so exactly one
        ' message comes back.
        Dim lstShown As List(Of Ui.ShownForm) = Activate("not-a-key")
        Assert.Single(lstShown)
        Assert.Contains("does not match the expected format", lstShown(0).Text)
    End Sub

    <Fact>
    Public Sub GuidKeyIsRefusedByTheLicenceService()
        ' A GUID-shaped key passes the format check and reaches the licence service, which refuses
        ' it.
        Dim lstShown As List(Of Ui.ShownForm) = Activate("6f9619ff-8b86-d011-b42d-00c04fc964ff")
        Assert.Single(lstShown)
        Assert.Contains("does not match the key on record", lstShown(0).Text)
        ' A refusal must not write the connection-strings file, or the next start would skip
        ' activation.
        Assert.False(File.Exists(ConnectionStringsFile))
    End Sub

    <Fact>
    Public Sub UnreachableLicenceServiceShowsTheErrorDialog()
        ' Nothing listens on the discard port: the licence service is stopped.
        Dim lstShown As List(Of Ui.ShownForm) = Activate("6f9619ff-8b86-d011-b42d-00c04fc964ff", "http://127.0.0.1:9/ZENVODORCollHttp.svc/")
        Assert.Single(lstShown)
        Assert.Equal("dlgShowError", lstShown(0).TypeName)
        ' The error text carries the name of the handler that failed, btnValidate_Click.
        Assert.Contains("btnValidate_Click", lstShown(0).Text)
    End Sub

    <Fact>
    Public Sub DownloadedConnectionStringsAreDecodedAndUnzipped()
        Dim szDirectory As String = Path.Combine(Path.GetTempPath(), "RaldeVioDownload")
        Directory.CreateDirectory(szDirectory)
        Dim szContent As String = File.ReadAllText(RepositoryFile("stubs/ZENVODORConnectionStrings.xml"))
        ' The gzip stream has to be closed by End Using before oZipped.ToArray is read, because
        ' closing writes the gzip trailer; MemoryStream.ToArray still works after the stream is
        ' closed.
        Dim oZipped As New MemoryStream
        Using oGzip As New Compression.GZipStream(oZipped, Compression.CompressionMode.Compress)
            Dim abContent() As Byte = Text.Encoding.UTF8.GetBytes(szContent)
            oGzip.Write(abContent, 0, abContent.Length)
        End Using
        Ui.Run(Sub()
                   SetActivated(False)
                   Dim frmMain As New frmDatabaseSelect()
                   Dim szDownload As String = Path.Combine(szDirectory, "ZENVODORConnectionStrings.xml.gz")
                   ' Follows the download path: Base64 text is written to the .gz file, and
                   ' DecompressFile returns the path with ".gz" dropped, next to the download.
                   frmMain.ConvertFromBase64String(Convert.ToBase64String(oZipped.ToArray()), szDownload)
                   Dim szUnzipped As String = frmMain.DecompressFile(New FileInfo(szDownload))
                   Assert.Equal(Path.Combine(szDirectory, "ZENVODORConnectionStrings.xml"), szUnzipped)
                   Assert.Equal(szContent, File.ReadAllText(szUnzipped))
               End Sub)
    End Sub

    <Fact>
    Public Sub DownloadNameMustStayInsideTheFolder()
        Ui.Run(Sub()
                   SetActivated(False)
                   Dim frmMain As New frmDatabaseSelect()
                   ' Only the first call, a file directly under the folder, counts as inside.
                   ' "../evil.xml.gz" climbs out of the folder. RaldeVioDirectory & "X/file.gz"
                   ' names a sibling folder that shares the prefix, so a bare StartsWith test
                   ' would let it pass. The folder itself is not inside itself.
                   Assert.True(CBool(CallPrivate(frmMain, "IsPathInDirectory", RaldeVioDirectory, Path.Combine(RaldeVioDirectory, "ZENVODORConnectionStrings.xml.gz"))))
                   Assert.False(CBool(CallPrivate(frmMain, "IsPathInDirectory", RaldeVioDirectory, Path.Combine(RaldeVioDirectory, "../evil.xml.gz"))))
                   Assert.False(CBool(CallPrivate(frmMain, "IsPathInDirectory", RaldeVioDirectory, RaldeVioDirectory & "X/file.gz")))
                   Assert.False(CBool(CallPrivate(frmMain, "IsPathInDirectory", RaldeVioDirectory, RaldeVioDirectory)))
               End Sub)
    End Sub

End Class
