''' <summary>
''' STAND-IN for the vendor's activation (licence) web service, which a run here cannot reach. It
''' is not part of RaldeVio. It hosts the contract iZENVODORCollHttp (namespace
''' http://tempuri.org/) on a basicHttpBinding at the URL on its command line, and serves only
''' ZENVODORKeyValidation, the one operation a run reaches. It always refuses: whatever the key,
''' the first table of its DataSet has the columns the program reads and no rows.
''' Usage: mono LicenceStandIn.exe http://127.0.0.1:8731/ZENVODORCollHttp.svc/
''' </summary>
Module LicenceStandIn

    <ServiceContract(Name:="iZENVODORCollHttp", [Namespace]:="http://tempuri.org/")>
    Public Interface iZENVODORCollHttp
        <OperationContract(Action:="http://tempuri.org/iZENVODORCollHttp/ZENVODORKeyValidation", ReplyAction:="http://tempuri.org/iZENVODORCollHttp/ZENVODORKeyValidationResponse")>
        Function ZENVODORKeyValidation(ByVal Key As String) As DataSet
    End Interface

    Public Class KeyValidationService
        Implements iZENVODORCollHttp

        Public Function ZENVODORKeyValidation(ByVal Key As String) As DataSet Implements iZENVODORCollHttp.ZENVODORKeyValidation
            Console.WriteLine("key refused: " & Key)
            Dim dsResult As New DataSet("ZENVODORKeyValidation")
            Dim dtKey As DataTable = dsResult.Tables.Add("Key")
            dtKey.Columns.Add("ApplicationWebService", GetType(String))
            dtKey.Columns.Add("CustomerCode", GetType(String))
            Return dsResult
        End Function
    End Class

    Sub Main(ByVal args() As String)
        Dim szUrl As String = If(args.Length > 0, args(0), "http://127.0.0.1:8731/ZENVODORCollHttp.svc/")
        Using oHost As New ServiceHost(GetType(KeyValidationService), New Uri(szUrl))
            oHost.AddServiceEndpoint(GetType(iZENVODORCollHttp), New BasicHttpBinding(), "")
            oHost.Open()
            Console.WriteLine("Licence stand-in listening on " & szUrl)
            Threading.Thread.Sleep(Threading.Timeout.Infinite)
        End Using
    End Sub

End Module
