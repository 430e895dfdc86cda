''' <summary>
''' Starts the stand-in for the marketplace's feeds with the sample data, and keeps the account in
''' a registry folder of the test's own (MONO_REGISTRY_PATH). The Visual Basic test projects of
''' 002, 004 and 005 share this file.
''' </summary>
Public NotInheritable Class StandIn
    Implements IDisposable

    Public Const Customer As String = "customer-7"
    Public Const Key As String = "key-7"
    Private Const AccountKeyPath As String = "SOFTWARE\TALRONOR\ON VB\AzureMarketplace"
    Private ReadOnly server As DataMarket.DataMarketServer

    Public Sub New()
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", IO.Path.Combine(IO.Path.GetTempPath(), "registry-" & Guid.NewGuid().ToString()))
        StoreAccount()
        Dim probe As New Sockets.TcpListener(IPAddress.Loopback, 0)
        probe.Start()
        Dim port As Integer = CType(probe.LocalEndpoint, IPEndPoint).Port
        probe.Stop()
        server = DataMarket.DataMarketServer.Start(port, IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "SampleData.xml"), Customer, Key)
    End Sub

    Public Shared Sub StoreAccount()
        Using account = Global.Microsoft.Win32.Registry.LocalMachine.CreateSubKey(AccountKeyPath)
            account.SetValue("CustomerID", Customer)
            account.SetValue("AccountKey", Key)
        End Using
    End Sub

    Public Shared Sub RemoveAccount()
        Global.Microsoft.Win32.Registry.LocalMachine.DeleteSubKeyTree(AccountKeyPath)
    End Sub

    ''' <summary>A dataset's path, such as /UnitedNations/MDG/, under the stand-in's address.</summary>
    Public Function Root(datasetPath As String) As Uri
        Return New Uri(New Uri(server.Address), datasetPath)
    End Function

    ''' <summary>Runs the query and expects the service's 401 answer.</summary>
    Public Shared Sub AssertAnswers401(query As Action)
        Dim failure = Assert.Throws(Of DataServiceQueryException)(query)
        Assert.Equal(401, CType(failure.InnerException, DataServiceClientException).StatusCode)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        server.Dispose()
        IO.Directory.Delete(Environment.GetEnvironmentVariable("MONO_REGISTRY_PATH"), True)
    End Sub
End Class
