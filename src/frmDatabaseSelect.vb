' Picks which database and production location the rest of the program works against, and first
' obtains the list of databases through an activation step if needed. The constructor resolves a
' shared folder under common application data and chooses a mode by whether the connection-strings
' XML exists there. Activation checks the key's format, validates it with a web service, downloads
' a Base64 gzipped file, writes it and unpacks it into that folder, then loads the database list.
' Choosing a database decrypts its connection string into module-level globals and finds the
' database name, then refills the locations. Choosing a location sets the global location code and
' name.
Imports System.IO
Imports System.IO.Compression
Imports System.Net
Imports System.Text
Imports System.Xml
Imports System.Data.SqlClient


Public Class frmDatabaseSelect
    ''' <summary>
    ''' Passed to DisplayError so that reported errors name this form.
    ''' </summary>
    Const ObjectName As String = "frmDatabaseSelect"

    Public Sub New()
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Show()

        ' The folder is held in a global because LoadConnectionList and btnActivate_Click both
        ' build paths from it, so it must be set before either runs.
        gszRaldeVioDirectory = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), "RaldeVio")

        'Create the Lormevel directory if it does not exist
        If Not Directory.Exists(gszRaldeVioDirectory) Then
            Directory.CreateDirectory(gszRaldeVioDirectory)
        End If

        ' Only the file's presence decides the mode, and its contents are not read here. The same
        ' check at startup is what ends activation once btnActivate_Click has unpacked the file.
        If File.Exists(Path.Combine(gszRaldeVioDirectory, "ZENVODORConnectionStrings.xml")) Then
            Me.Text = "Select Database"
            pnlActivation.Visible = False
            LoadConnectionList()
        Else
            Me.Text = "Activation Required"
            pnlActivation.Visible = True
            lValidationResult.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Fills cboDatabaseList with one clsCombo per database element. The element's value attribute
    ''' becomes both Code and Description, and the OuterXml of its child elements goes into the
    ''' other fields in document order.
    ''' </summary>
    Private Sub LoadConnectionList()

        Dim xmlDoc As New XmlDocument
        Dim selectedNodes As XmlNodeList
        Dim onenode As XmlNode
        Dim aryDatabases As New ArrayList
        Dim code As String = ""
        Dim description As String = ""
        Dim other1 As String = ""
        Dim other2 As String = ""
        Dim other3 As String = ""
        Dim other4 As String = ""
        Dim other5 As String = ""

        Dim stream As IO.Stream = Nothing

        If Not (stream Is Nothing) Then

            xmlDoc.Load(stream)

            selectedNodes = xmlDoc.SelectNodes("descendant::database")

            For Each onenode In selectedNodes

                code = onenode.Attributes.GetNamedItem("value").Value
                description = code
                other1 = onenode.ChildNodes.Item(0).OuterXml
                other2 = onenode.ChildNodes.Item(1).OuterXml

                Try
                    other3 = onenode.ChildNodes.Item(2).OuterXml
                Catch ex As Exception

                End Try

                aryDatabases.Add(New clsCombo(code, description, other1, other2, other3))

            Next

            cboDatabaseList.DataSource = aryDatabases
            cboDatabaseList.DisplayMember = "Description"
            cboDatabaseList.ValueMember = "Code"
            cboDatabaseList.SelectedIndex = 0

        Else

            ' The list is read only from the folder copy. When that copy is missing, a copy at the
            ' drive root is deleted if one exists, and otherwise the program exits with a message.
            If File.Exists(Path.Combine(gszRaldeVioDirectory, "ZENVODORConnectionStrings.xml")) Then
                xmlDoc.Load(Path.Combine(gszRaldeVioDirectory, "ZENVODORConnectionStrings.xml"))
            Else
                If File.Exists("C:\ZENVODORConnectionStrings.xml") Then
                    Try
                        File.Delete("C:\ZENVODORConnectionStrings.xml")
                    Catch ex As Exception

                    End Try
                Else
                    MsgBox("Unable to find connection string settings, please contact Lormevel support!")
                    Application.Exit()
                    Exit Sub
                End If
            End If

            selectedNodes = xmlDoc.SelectNodes("descendant::database")

            For Each onenode In selectedNodes

                ' Each database element needs a value attribute and at least two child nodes, or
                ' this line or the next two throw out of the method. XmlNodeList.Item returns
                ' Nothing past the end, so a missing third or fourth child makes OuterXml throw,
                ' and the Try blocks below swallow that.
                code = onenode.Attributes.GetNamedItem("value").Value
                description = code
                other1 = onenode.ChildNodes.Item(0).OuterXml
                other2 = onenode.ChildNodes.Item(1).OuterXml

                Try
                    other3 = onenode.ChildNodes.Item(2).OuterXml
                Catch ex As Exception

                End Try

                Try
                    other4 = onenode.ChildNodes.Item(3).OuterXml
                Catch ex As Exception

                End Try

                aryDatabases.Add(New clsCombo(code, description, other1, other2, other3, other4, other5))

            Next

            cboDatabaseList.DataSource = aryDatabases
            cboDatabaseList.DisplayMember = "Description"
            cboDatabaseList.ValueMember = "Code"
            ' Setting index 0 raises SelectedIndexChanged, and that handler decrypts the first
            ' connection and loads its locations.
            cboDatabaseList.SelectedIndex = 0

        End If

        xmlDoc = Nothing
        aryDatabases = Nothing

    End Sub

    Private Sub btnStart_Click(sender As Object, e As EventArgs) Handles btnStart.Click

        ' Each click creates and shows a new dashboard, and this form stays open.
        Dim frmDash As New frmDisplayDash()
        frmDash.Show()

    End Sub

    Private Sub cboDatabaseList_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboDatabaseList.SelectedIndexChanged

        ' The index is -1 while the list has no selection, as it can when the data source is being
        ' replaced, so there is no item to read.
        If cboDatabaseList.SelectedIndex = -1 Then Exit Sub

        Dim sDatabaseDescrip As String = CStr(cboDatabaseList.SelectedItem.other1)
        Dim ZENVODORConnexVersion As String = CStr(cboDatabaseList.SelectedItem.other2)
        Dim ZENVODORCollTrigger As String = CStr(cboDatabaseList.SelectedItem.other3)
        Dim ZENVODORCollVer As String = CStr(cboDatabaseList.SelectedItem.other4)

        ' The first child's OuterXml has the form <x value="..." />. Starting 7 characters after
        ' the position of value= skips value=" and its opening quote, and the Left call below
        ' drops the trailing four characters, the quote followed by space, slash and >. For
        ' example, <c value="ABC" /> gives ABC, which is then decrypted.
        sDatabaseDescrip = Mid(sDatabaseDescrip, InStr(sDatabaseDescrip, "value=") + 7)
        gszConnectionstring = DecryptString(Strings.Left(sDatabaseDescrip, sDatabaseDescrip.Length - 4), EncryptionString)

        ' The check is case-insensitive and happens only once. A semicolon is added first when the
        ' string does not already end in one. DBMSSOCN selects the TCP/IP network library, a keyword
        ' that only the Windows SqlClient takes.
        If InStr(UCase(gszConnectionstring), "NETWORK LIBRARY") = 0 AndAlso Environment.OSVersion.Platform = PlatformID.Win32NT Then
            If Strings.Right(gszConnectionstring, 1) <> ";" Then
                gszConnectionstring = gszConnectionstring & ";Network Library=DBMSSOCN;"
            Else
                gszConnectionstring = gszConnectionstring & "Network Library=DBMSSOCN;"
            End If
        End If

        Dim asConnString() As String
        Dim lCount As Integer

        'Get the database Name
        asConnString = Split(gszConnectionstring, ";")
        ' Splitting on ";" leaves an empty last segment when the string ends in ";", and the test
        ' below skips it. For example, "Server=s;Database=Sales;" sets the name to "Sales". A
        ' later DATABASE= segment overwrites an earlier one, and when there is none the global
        ' keeps its previous value.
        For lCount = 0 To UBound(asConnString)
            If (asConnString(lCount) & "") <> "" Then
                If InStr(UCase(asConnString(lCount)), "DATABASE=") > 0 Then
                    gszDataBaseName = Mid(asConnString(lCount), InStr(asConnString(lCount), "=") + 1)
                End If
            End If
        Next

        ' Runs only after the globals above are set, so the locations come from the database just
        ' chosen.
        LoadLocations()

    End Sub

    ''' <summary>
    ''' The "&lt;All Locations&gt;" entry with an empty code is added first, so index 0 exists even
    ''' when the query returns Nothing or no rows. That keeps the SelectedIndex = 0 below valid.
    ''' </summary>
    Private Sub LoadLocations()
        Dim sbSqlStatement As New StringBuilder
        cboLocation.Items.Clear()
        Dim loCombo As New clsCombo
        loCombo.Description = "<All Locations>"
        loCombo.Code = ""
        cboLocation.Items.Add(loCombo)
        sbSqlStatement.Append("Select LocCode, Name from Location where IsProductionLocation=1 and Inactive=0")
        Using dt = SQLSelectDT(sbSqlStatement.ToString(), Me.Name, "LoadLocations")
            If Not dt Is Nothing AndAlso dt.Rows.Count > 0 Then
                For Each dr As DataRow In dt.Rows
                    loCombo = New clsCombo
                    loCombo.Description = dr("Name").ToString
                    loCombo.Code = dr("LocCode").ToString
                    cboLocation.Items.Add(loCombo)
                Next
            End If
        End Using
        cboLocation.SelectedIndex = 0
        ' SetLocation only copies the selected item's fields, so calling it again after the
        ' selection change has already run it gives the same result.
        SetLocation()
    End Sub

    Private Sub SetLocation()
        Dim loComboItem As clsCombo = cboLocation.SelectedItem
        ' An empty code here means the "<All Locations>" entry is selected.
        gLocCode = loComboItem.Code
        gLocName = loComboItem.Description
    End Sub
    Private Sub cboLocation_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboLocation.SelectedIndexChanged
        SetLocation()
    End Sub

    Private Sub btnActivate_Click(sender As Object, e As EventArgs) Handles btnActivate.Click
        Dim bValid As Boolean = False
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            ' Guid.TryParse accepts several layouts, such as 32 hex digits with or without hyphens
            ' or with braces, so the key is only checked for format before the web service judges
            ' it.
            Dim szActivationKey As String = UCase(txtActivationKey.Text)

            'Make sure it is a GUID
            bValid = ValidateGUID(szActivationKey)
            If bValid Then

                ' With no endpoint URL, the existing gZENVODORCollService is used as it stands.
                If gszZENVODOREndPointUrl <> "" Then
                    gZENVODORCollService = New ZENVODORCollWebSvc.iZENVODORCollHttpClient("BasicHttpBinding_iZENVODORCollHttp", gszZENVODOREndPointUrl)
                End If

                ' The key counts as valid only when the result is not Nothing and its first table
                ' has at least one row. Either failure shows the same invalid-key message.
                Dim gdsResult As DataSet = gZENVODORCollService.ZENVODORKeyValidation(szActivationKey)

                If Not IsNothing(gdsResult) Then

                    If gdsResult.Tables(0).Rows.Count > 0 Then

                        ' Only the first row is read. Its customer code is the argument for the
                        ' connection-string download below.
                        gszZENVODORConnexEndPoint = gdsResult.Tables(0).Rows(0)("ApplicationWebService").ToString
                        gszZENVODORConnexCustCode = gdsResult.Tables(0).Rows(0)("CustomerCode").ToString

                        Dim gdsResults As DataSet = Nothing

                        ' Use the client proxy generated by Visual Studio.
                        gdsResults = gZENVODORCollService.ZENVODORConnStringDownload(gszZENVODORConnexCustCode)

                        Dim NewFileInfo As FileInfo
                        Dim strFileBuilder As New StringBuilder

                        If Not (IsNothing(gdsResults.Tables(0))) AndAlso gdsResults.Tables(0).Rows.Count > 0 Then
                            Dim drResults = gdsResults.Tables(0).Rows(0)
                            strFileBuilder.AppendFormat("{0}\{1}", gszRaldeVioDirectory, drResults("FileName").ToString())
                            ' The server supplies the file name, so it is only used if it resolves
                            ' strictly inside the shared folder. A name such as ..\x.gz is
                            ' rejected before anything is written.
                            If Not IsPathInDirectory(gszRaldeVioDirectory, strFileBuilder.ToString()) Then
                                MsgBox("Unable to download the Connection String. Contact Lormevel Support.", vbCritical, "Lormevel Dashboard")
                                Me.Cursor = System.Windows.Forms.Cursors.Default
                                Exit Sub
                            End If
                            ' Order matters here. The Base64 bytes are written, then gunzipped to
                            ' the same name minus its last extension, then the compressed copy is
                            ' deleted. The constructor looks for ZENVODORConnectionStrings.xml, so only
                            ' a decompressed file with that name ends activation mode.
                            ConvertFromBase64String(drResults("ZENVODORConnectionString").ToString(), strFileBuilder.ToString())
                            NewFileInfo = New FileInfo(strFileBuilder.ToString())
                            DecompressFile(NewFileInfo)
                            File.Delete(strFileBuilder.ToString())
                        Else
                            MsgBox("Unable to download the Connection String. Contact Lormevel Support.", vbCritical, "Lormevel Dashboard")
                            Me.Cursor = System.Windows.Forms.Cursors.Default
                            Exit Sub
                        End If

                    Else
                        'The key requested did not match a record
                        MsgBox("The key provided does not match the key on record for your organization. Please refer to the information provided to you by Lormevel staff.", vbInformation, "Lormevel Collision Installation: Invalid Key")
                        Me.Cursor = System.Windows.Forms.Cursors.Default
                        Exit Sub
                    End If

                Else
                    'The key requested did not match a record
                    MsgBox("The key provided does not match the key on record for your organization. Please refer to the information provided to you by Lormevel staff.", vbInformation, "Lormevel Collision Installation: Invalid Key")
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    Exit Sub
                End If

            Else
                MsgBox("The key provided does not match the expected format. Please refer to the information provided to you by Lormevel staff.", vbInformation, "Lormevel Collision Installation: Invalid Key")
                Me.Cursor = System.Windows.Forms.Cursors.Default
                Exit Sub
            End If

            Me.Cursor = System.Windows.Forms.Cursors.Default
            ' Reached only after a successful unpack. Loading the list and hiding the panel switch
            ' the form to selection mode without restarting it.
            LoadConnectionList()
            pnlActivation.Visible = False
        Catch ex As Exception
            Me.Cursor = System.Windows.Forms.Cursors.Default
            DisplayError(ObjectName, "btnValidate_Click", ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' True only when candidate resolves to a path strictly below baseDir, compared without regard
    ''' to case. The appended separator stops a sibling such as "RaldeVioX" from passing the
    ''' prefix test. The length test rejects baseDir itself.
    ''' </summary>
    Private Function IsPathInDirectory(ByVal baseDir As String, ByVal candidate As String) As Boolean
        ' Trimming and then appending one separator makes "C:\Data" and "C:\Data\" give the same
        ' base, "C:\Data\". A candidate such as "C:\Data\..\x.gz" resolves to "C:\x.gz" and fails
        ' the prefix test.
        Dim fullBase As String = Path.GetFullPath(baseDir).TrimEnd(Path.DirectorySeparatorChar, Path.AltDirectorySeparatorChar) & Path.DirectorySeparatorChar
        Dim fullPath As String = Path.GetFullPath(candidate)
        Return fullPath.Length > fullBase.Length AndAlso fullPath.StartsWith(fullBase, StringComparison.OrdinalIgnoreCase)
    End Function

    Function ValidateGUID(ByVal GUIDString As String) As Boolean
        Dim bTest As Boolean
        Dim gNewGuid As Guid
        ' An empty or null string fails to parse and returns False.
        If Guid.TryParse(GUIDString, gNewGuid) Then
            bTest = True
        Else
            bTest = False
        End If
        Return bTest
    End Function

    ' Convert byte array to base64string and write it to the file to be downloaded
    Sub ConvertFromBase64String(ByVal base64String As String, destFile As String)
        Dim localByteArray As Byte()
        ' Despite the comment above, this decodes Base64 text into bytes and writes them to
        ' destFile. Text that is not valid Base64 throws FormatException, which btnActivate_Click
        ' catches and passes to DisplayError.
        localByteArray = Convert.FromBase64String(base64String)
        If IO.File.Exists(destFile) Then
            IO.File.Delete(destFile)
        End If
        Dim fs As New FileStream(destFile, FileMode.Create)
        fs.Write(localByteArray, 0, localByteArray.Length)
        fs.Close()
    End Sub

    Public Function DecompressFile(fi As FileInfo) As String
        ' Get the stream of the source file.
        Using inFile = fi.OpenRead()
            ' Get original file name, for example "report.doc" from report.doc.gz.
            Dim curFile As String = fi.FullName
            ' Only the last extension is removed, so "conn.xml.gz" becomes "conn.xml". This is how
            ' the downloaded name maps to the name the constructor looks for.
            Dim origName As String = curFile.Remove(curFile.Length - fi.Extension.Length)

            If IO.File.Exists(origName) Then
                If Path.GetFileName(origName) = "Redemption.dll" Then
                    Try
                        IO.File.Delete(origName)
                    Catch ex As Exception
                        'ignore this file as it may be in use by another instance of the program on the same workstation
                    End Try
                Else
                    IO.File.Delete(origName)
                End If
            End If

            ' Create the decompressed file.
            Using outFile As FileStream = File.Create(origName)

                ' Disposing the GZipStream also closes inFile. Returning inside the Using blocks
                ' still disposes all three streams first, so the caller can delete the compressed
                ' file straight afterwards.
                Using Decompress As New GZipStream(inFile, CompressionMode.Decompress)
                    Decompress.CopyTo(outFile)
                    Return origName
                End Using
            End Using
        End Using
    End Function

End Class
