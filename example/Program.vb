''' <summary>
''' Prints the Zestimate of one property: reads the account with MarketplaceCredentials, builds
''' HomeValuationApiContainer on the home valuation path under the marketplace address and runs
''' GetZestimate.
''' Usage: ZestimateExample.exe [marketplace address] ZillowPropertyID
''' </summary>
Module Program
    Function Main(args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: ZestimateExample.exe [marketplace address] ZillowPropertyID")
            Return 2
        End If
        Dim marketplace As String = If(args.Length > 1, args(0), ServiceUri.ZillowHomeValuation.GetLeftPart(UriPartial.Authority))
        Dim propertyId As Integer = Integer.Parse(args(args.Length - 1))
        Dim container As New HomeValuationApiContainer(New Uri(New Uri(marketplace), ServiceUri.ZillowHomeValuation.AbsolutePath))
        container.Credentials = New MarketplaceCredentials().GetCredentials()
        Try
            For Each zestimate As ZestimateEntity In container.GetZestimate(propertyId)
                Console.WriteLine(zestimate.Street)
                Console.WriteLine(zestimate.City)
                Console.WriteLine("{0} {1}", zestimate.ZestimateAmount, zestimate.ZestimateAmountCurrency)
            Next
        Catch ex As DataServiceQueryException
            Dim answer As DataServiceClientException = TryCast(ex.InnerException, DataServiceClientException)
            Console.Error.WriteLine("The service answered {0}: {1}", If(answer Is Nothing, "", CStr(answer.StatusCode)), ex.InnerException.Message)
            Return 1
        End Try
        Return 0
    End Function
End Module
