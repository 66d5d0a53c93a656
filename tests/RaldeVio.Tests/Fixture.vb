''' <summary>
''' What the tests share: the RaldeVio folder the program reads, the stand-ins' files that .ci/run
''' starts them with, and the program's own forms opened as a user opens them.
''' </summary>
Public Module Fixture

    Public ReadOnly RaldeVioDirectory As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "RaldeVio")
    Public ReadOnly ConnectionStringsFile As String = Path.Combine(RaldeVioDirectory, "ZENVODORConnectionStrings.xml")
    ''' <summary>
    ''' The licence stand-in that .ci/run and stubs/run start.
    ''' </summary>
    Public ReadOnly LicenceUrl As String = "http://127.0.0.1:8731/ZENVODORCollHttp.svc/"
    ''' <summary>
    ''' Where .ci/run and stubs/run have the SMTP sink print what it receives.
    ''' </summary>
    Public ReadOnly MailLog As String = "/tmp/raldevio/mail.log"

    Public Function RepositoryFile(ByVal szRelativePath As String) As String
        Dim oDirectory As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While Not Directory.Exists(Path.Combine(oDirectory.FullName, "stubs"))
            oDirectory = oDirectory.Parent
        End While
        Return Path.Combine(oDirectory.FullName, szRelativePath)
    End Function

    ''' <summary>
    ''' An activated installation holds the connection-strings file; a new one does not.
    ''' </summary>
    Public Sub SetActivated(ByVal bActivated As Boolean)
        Directory.CreateDirectory(RaldeVioDirectory)
        If bActivated Then
            File.Copy(RepositoryFile("stubs/ZENVODORConnectionStrings.xml"), ConnectionStringsFile, True)
        ElseIf File.Exists(ConnectionStringsFile) Then
            File.Delete(ConnectionStringsFile)
        End If
    End Sub

    ''' <summary>
    ''' The main form of an activated installation, with its first database chosen.
    ''' </summary>
    Public Function OpenDatabaseSelect() As frmDatabaseSelect
        SetActivated(True)
        Return New frmDatabaseSelect()
    End Function

    ''' <summary>
    ''' Chooses a location and presses Start, and returns the dashboard that opens.
    ''' </summary>
    Public Function OpenDashboard(ByVal szLocationName As String) As frmDisplayDash
        Dim frmSelect As frmDatabaseSelect = OpenDatabaseSelect()
        frmSelect.cboLocation.SelectedItem = frmSelect.cboLocation.Items.Cast(Of clsCombo).First(Function(c) c.Description = szLocationName)
        frmSelect.btnStart.PerformClick()
        Return Application.OpenForms.OfType(Of frmDisplayDash).Last()
    End Function

    Public Sub CloseForms()
        For Each oForm As Form In Application.OpenForms.Cast(Of Form).ToList()
            oForm.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Encrypts as the connection strings in ZENVODORConnectionStrings.xml are: Base64 of the IV and
    ''' the AES-256-CBC cipher text, the key being the SHA-256 hash of the key text.
    ''' </summary>
    Public Function Encrypt(ByVal szText As String, ByVal szKey As String) As String
        Using oAes As Security.Cryptography.Aes = Security.Cryptography.Aes.Create()
            oAes.Key = Security.Cryptography.SHA256.Create().ComputeHash(Text.Encoding.UTF8.GetBytes(szKey))
            Dim abPlain() As Byte = Text.Encoding.UTF8.GetBytes(szText)
            Dim abCipher() As Byte = oAes.CreateEncryptor().TransformFinalBlock(abPlain, 0, abPlain.Length)
            Return Convert.ToBase64String(oAes.IV.Concat(abCipher).ToArray())
        End Using
    End Function

End Module
