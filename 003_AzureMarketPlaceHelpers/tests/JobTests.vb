''' <summary>Each job as a caller runs it, against the stand-in serving SampleData.xml.</summary>
Public Class JobTests
    Implements IClassFixture(Of StandIn)

    ''' <summary>
    ''' xUnit builds this fixture once for the class and hands it to each test; it owns the server
    ''' and the registry account, so each test must leave both as it found them.
    ''' </summary>
    Private ReadOnly standIn As StandIn

    Public Sub New(standIn As StandIn)
        Me.standIn = standIn
    End Sub

    ''' <summary>A container on the dataset's root, signed in with the account from the registry.</summary>
    Private Function Container(Of T As DataServiceContext)(address As Uri) As T
        ' Only address.AbsolutePath is kept, so a ServiceUri's host is replaced by the fixture's
        ' server while the dataset path stays; T needs a public constructor taking a Uri, or
        ' CreateInstance throws MissingMethodException.
        Dim result As T = CType(Activator.CreateInstance(GetType(T), standIn.Root(address.AbsolutePath)), T)
        ' Credentials are read from the registry, so each test built through this helper also
        ' exercises MarketplaceCredentials.
        result.Credentials = New MarketplaceCredentials().GetCredentials()
        Return result
    End Function

    <Fact>
    Public Sub V1_GetCredentialsReadsTheAccountFromTheRegistry()
        ' Expects exactly the pair StoreAccount wrote: UserName from CustomerID and Password from
        ' AccountKey.
        Dim credential As NetworkCredential = New MarketplaceCredentials().GetCredentials()
        Assert.Equal(StandIn.Customer, credential.UserName)
        Assert.Equal(StandIn.Key, credential.Password)
    End Sub

    <Fact>
    Public Sub V2_NamesResolveBeneathEachServiceUri()
        ' Covers each public static property of ServiceUri, each expected to hold a Uri; a
        ' property of another type would fail the CType.
        For Each address In GetType(ServiceUri).GetProperties(Reflection.BindingFlags.Public Or Reflection.BindingFlags.Static)
            Dim root As Uri = CType(address.GetValue(Nothing), Uri)
            ' Relative resolution appends only when the root ends in a slash: root
            ' .../Zillow/MortgageInformationAPIs/ gives .../MortgageInformationAPIs/Name, but
            ' without the slash Name would replace MortgageInformationAPIs.
            Assert.Equal(root.AbsoluteUri & "Name", New Uri(root, "Name").AbsoluteUri)
        Next
        ' Pins one root by its full address, so a change of host or path in ServiceUri is caught,
        ' not only a missing slash.
        Assert.Equal("https://api.datamarket.azure.com/Zillow/MortgageInformationAPIs/GetRateSummary", New Uri(ServiceUri.ZillowMortgateInformation, "GetRateSummary").AbsoluteUri)
    End Sub

    <Fact>
    Public Sub V3_TrstrankByScreenNameAndByUserId()
        Dim trstrank = Container(Of Infochimps.TrstrankContainer)(ServiceUri.Twitter)
        ' Single() fails on zero or several rows, so each lookup must match exactly one entry in
        ' SampleData.xml.
        Assert.Equal(5012002, trstrank.GetTrstrankUsingScreenName("cedarbird").Single().UserId)
        Assert.Equal(7.25, trstrank.GetTrstrankUsingUserId(5012001).Single().TrstrankReputationMeasure)
    End Sub

    <Fact>
    Public Sub V4_GenderStatistics()
        Dim gender = Container(Of UNGender2007.UnitedNationsGenderInfo2007Container)(ServiceUri.UNGender2007)
        ' Indexes into ToList() depend on the order of rows in SampleData.xml; reordering the
        ' sample data breaks these checks.
        Assert.Equal("Labour force participation rate", gender.DataSeries.ToList()(1).Name)
        Assert.Equal(702, gender.Footnotes.ToList()(1).Id)
        Assert.Equal("77.7", gender.Values.Where(Function(v) v.SubGroupName = "Male").Single().Value)
        ' Checks that the feed's qualified type name maps to this namespace's generated class, not
        ' to a same-named Values class of another dataset.
        Assert.Equal(GetType(UNGender2007.Values), gender.ResolveType("UnitedNations.GenderInfo2007.Values"))
    End Sub

    <Fact>
    Public Sub V5_KeyGlobalIndicators()
        Dim indicators = Container(Of UNGlobalIndicators.UnitedNationsGlobalIndicatorsContainer)(ServiceUri.UNKeyGlobalIndicators)
        Assert.Equal("KGI-GDP", indicators.DataSeries.ToList()(1).Id)
        ' 62.3F and 250S are Single and Short literals, so the expected values have the property
        ' types rather than Double or Integer.
        Assert.Equal(62.3F, indicators.Values.Where(Function(v) v.CountryId = 250S).Single().Value)
        Assert.Equal(GetType(UNGlobalIndicators.Values), indicators.ResolveType("UnitedNations.GlobalIndicators.Values"))
    End Sub

    <Fact>
    Public Sub V6_MillenniumDevelopmentGoalsThroughADataServiceContext()
        ' A plain DataServiceContext on the dataset root, with no generated container, shows the
        ' UNMDG entity types can be queried by entity set name alone.
        Dim context As New DataServiceContext(standIn.Root(ServiceUri.UNMillenniumDevelopmentGoals.AbsolutePath))
        context.Credentials = New MarketplaceCredentials().GetCredentials()
        ' CreateQuery names the entity set relative to the context's base URI; the type argument
        ' decides what each row is read into.
        Assert.Equal("Modelled estimate.", context.CreateQuery(Of UNMDG.Footnotes)("Footnotes").ToList()(1).Text)
        Dim values = context.CreateQuery(Of UNMDG.Values)("Values").ToList()
        Assert.Equal(94.5F, values(0).Value)
        Assert.Equal("Nigeria", values(1).CountryName)
    End Sub

    <Fact>
    Public Sub V7_WorldHealthOrganizationIndicators()
        Dim who = Container(Of UNWHO.UnitedNationsWHOContainer)(ServiceUri.UNWorldHealthOrganization)
        Assert.Equal("WHO-IMR", who.DataSeries.ToList()(1).Id)
        Assert.Equal("83", who.Values.ToList()(0).Value)
        Assert.Equal(GetType(UNWHO.Values), who.ResolveType("UnitedNations.WHO.Values"))
    End Sub

    <Fact>
    Public Sub V8_CityCrime()
        Dim crimes = Container(Of USCrime2006_2008.datagovCrimesContainer)(ServiceUri.USCrime2006_2008)
        Dim salem = crimes.CityCrime.Where(Function(c) c.City = "Salem").Single()
        Assert.Equal(2008, salem.Year)
        Assert.Equal(520, salem.ViolentCrime)
        Assert.Equal(GetType(USCrime2006_2008.CityCrime), crimes.ResolveType("data.gov.Crimes.CityCrime"))
    End Sub

    <Fact>
    Public Sub V9_WolframFacts()
        Dim facts = Container(Of WolframAlpha.WolframAlphaFactsContainer)(ServiceUri.WolframFacts)
        ' Nothing is passed for the optional arguments; Input is the one
        ' NullRequiredArgumentsThrowBeforeAnyRequest expects to be required.
        Assert.Equal("http://images.example/pi-property.gif", facts.GetImageResults("pi", Nothing, Nothing, Nothing).ToList()(1).Img)
        Assert.Equal("<b>9.42477...</b>", facts.GetHtmlResults("Product of pi and 3", Nothing, "42.36,-71.06", 300S).Single().Markup)
        Assert.Equal("Product of pi and 3", facts.GetPlainTextResults("Product of pi and 3", Nothing, Nothing, Nothing).Single().ParentTitle)
    End Sub

    <Fact>
    Public Sub V10_WorldDevelopmentIndicators()
        Dim bank = Container(Of WorldBank.WorldDevelopmentIndicatorsContainer)(ServiceUri.WorldBankWorldDevelopmentIndicators)
        ' Each World Bank call takes the language first; the others narrow results by region,
        ' country, indicator, data source or topic.
        Assert.Equal("Nairobi", bank.GetCountries("en").ToList()(0).CapitalCity)
        Assert.Equal("KEN", bank.GetCountriesByRegion("en", "SSF").Single().CodeIso3Letter)
        Assert.Equal("39824734", bank.GetData("en", "KE", "SP.POP.TOTL").ToList()(1).Value)
        Assert.Equal("World Development Indicators", bank.GetDataSources("en").ToList()(0).Name)
        Assert.Equal("Low income", bank.GetIncomeLevels("en").ToList()(0).Name)
        Assert.Equal("NY.GDP.PCAP.CD", bank.GetIndicators("en").ToList()(1).Code)
        ' GetIndicatorsByDataSource and GetIndicatorsByTopic take integer ids, and each must
        ' narrow the sample's indicators to one row for Single().
        Assert.Equal("SP.POP.TOTL", bank.GetIndicatorsByDataSource("en", 2).Single().Code)
        Assert.Equal("NY.GDP.PCAP.CD", bank.GetIndicatorsByTopic("en", 3).Single().Code)
        Assert.Equal("IDX", bank.GetLendingTypes("en").ToList()(0).Code)
        Assert.Equal("Sub-Saharan Africa", bank.GetRegions("en").ToList()(0).Name)
        Assert.Equal("Health", bank.GetTopics("en").ToList()(1).Value)
    End Sub

    <Fact>
    Public Sub V11_HomeValuation()
        Dim valuation = Container(Of Zillow.HomeValuationApiContainer)(ServiceUri.ZillowHomeValuation)
        Dim result = valuation.GetSearchResults("12 Harbor Lane", "Seattle, WA 98109").Single()
        Assert.Equal("Seattle", result.City)
        Assert.Equal("Queen Anne", result.RegionName)
        Dim zestimate = valuation.GetZestimate(1001002).Single()
        Assert.Equal(512300.0, zestimate.ZestimateAmount)
        Assert.Equal("USD", zestimate.ZestimateAmountCurrency)
        Assert.Equal(0.81, valuation.GetComparables(1001001, 2).ToList()(1).Score)
        Assert.Equal("http://charts.example/1001001-dollar.png", valuation.GetChart(1001001, "dollar", Nothing, 200, "1year").Single().ChartUrl)
    End Sub

    <Fact>
    Public Sub V12_MortgageInformation()
        Dim mortgage = Container(Of Zillow.MortgageInformationApiContainer)(ServiceUri.ZillowMortgateInformation)
        ' Two loan types come back and are compared in order, so the feed's row order matters.
        Dim payments = mortgage.GetMonthlyPayments(300000, Nothing, 20, "98109").ToList()
        Assert.Equal({"thirtyYearFixed", "fifteenYearFixed"}, payments.Select(Function(p) p.LoanType))
        Assert.Equal(1635.0, payments(1).MonthlyPrincipalAndInterest)
        Assert.Equal(3.51, mortgage.GetRateSummary("OR").Single().ThirtyYearFixedToday)
        ' An empty answer is a valid result, not an error: Assert.Empty enumerates the query and
        ' expects no rows and no exception.
        Assert.Empty(mortgage.GetMonthlyPayments(250000, Nothing, Nothing, Nothing))
    End Sub

    <Fact>
    Public Sub V13_NeighborhoodData()
        Dim neighborhood = Container(Of Zillow.NeighborhoodDataApiContainer)(ServiceUri.ZillowNeighborhoodData)
        ' Each Get method of this container is called once with arguments the sample data answers;
        ' the many Nothing values are optional arguments left unset.
        Assert.Equal("Ballard", neighborhood.GetDemographics(2001, Nothing, Nothing, Nothing, Nothing).Single().Neighborhood)
        Assert.Equal(2010, neighborhood.GetDemographicsByCity("Seattle", "WA", Nothing).Single().RegionId)
        Assert.Equal("Fremont", neighborhood.GetDemographicsByRegionId(2002).Single().Neighborhood)
        Assert.Equal(2030, neighborhood.GetDemographicsByZipCode("98109").Single().RegionId)
        Assert.Equal(455000, neighborhood.GetRegionChart("dollar", "Seattle", Nothing, Nothing, Nothing, Nothing, Nothing, Nothing).Single().Zindex)
        Assert.Equal(301000, neighborhood.GetRegionChartByCity("dollar", "Portland", "OR", Nothing, Nothing, Nothing, Nothing).Single().Zindex)
        Assert.Equal("http://charts.example/state-wa.png", neighborhood.GetRegionChartByState("dollar", "WA", Nothing, Nothing, Nothing).Single().Url)
        Assert.Equal(276000, neighborhood.GetRegionChartByZipCode("dollar", "97205", Nothing, 400, 200, Nothing).Single().Zindex)
        Assert.Equal("USD", neighborhood.GetRegionChartUS("dollar", Nothing, Nothing, "5years").Single().ZindexCurrency)
        Assert.Equal(3001, neighborhood.GetRegionChildren(Nothing, "United States", Nothing, Nothing, "WA", Nothing).ToList()(0).RegionId)
        Assert.Equal("Ballard", neighborhood.GetRegionChildrenByCity("Seattle", "WA", "neighborhood").ToList()(0).Name)
        Assert.Equal("Seattle", neighborhood.GetRegionChildrenByCounty("King", "WA", Nothing).ToList()(0).Name)
        Assert.Equal("Ballard", neighborhood.GetRegionChildrenByRegionId(2010, "neighborhood").Single().Name)
        Assert.Equal("Multnomah", neighborhood.GetRegionChildrenByState("OR", "county").ToList()(0).Name)
    End Sub

    <Fact>
    Public Sub V14_PropertyDetails()
        Dim details = Container(Of Zillow.PropertyDetailsApiContainer)(ServiceUri.ZillowPropertyDetails)
        Dim result = details.GetDeepSearchResults("480 Cedar Street", "Portland, OR 97205").Single()
        Assert.Equal(1210.0, result.FinishedSqFt)
        Assert.Equal("Downtown", result.RegionName)
        Assert.Equal("16 Harbor Lane", details.GetDeepComparables(1001001, 2).ToList()(0).Street)
        Dim updated = details.GetUpdatedPropertyDetails(1001001).Single()
        Assert.Equal("Craftsman bungalow near the water.", updated.HomeDescription)
        Assert.Equal(12S, updated.ImagesCount)
        Assert.Equal("USD", updated.PriceCurrency)
    End Sub

    <Fact>
    Public Sub NullRequiredArgumentsThrowBeforeAnyRequest()
        ' No fixture server is at this address, so each check relies on the argument test throwing
        ' before any request is made; ParamName then names the required argument.
        Dim nowhere As New Uri("http://127.0.0.1:1/")
        ' Call New ...(...).Method(...) runs the method on a fresh container only for its
        ' exception; the Sub lambda discards any result.
        Assert.Equal("ScreenName", Assert.Throws(Of ArgumentNullException)(Sub() Call New Infochimps.TrstrankContainer(nowhere).GetTrstrankUsingScreenName(Nothing)).ParamName)
        Assert.Equal("Input", Assert.Throws(Of ArgumentNullException)(Sub() Call New WolframAlpha.WolframAlphaFactsContainer(nowhere).GetPlainTextResults(Nothing, Nothing, Nothing, Nothing)).ParamName)
        Assert.Equal("IndicatorCode", Assert.Throws(Of ArgumentNullException)(Sub() Call New WorldBank.WorldDevelopmentIndicatorsContainer(nowhere).GetData("en", "KE", Nothing)).ParamName)
        Assert.Equal("Address", Assert.Throws(Of ArgumentNullException)(Sub() Call New Zillow.HomeValuationApiContainer(nowhere).GetSearchResults(Nothing, "Seattle")).ParamName)
        Assert.Equal("ZipCode", Assert.Throws(Of ArgumentNullException)(Sub() Call New Zillow.NeighborhoodDataApiContainer(nowhere).GetRegionChartByZipCode("dollar", Nothing, Nothing, Nothing, Nothing, Nothing)).ParamName)
        Assert.Equal("Address", Assert.Throws(Of ArgumentNullException)(Sub() Call New Zillow.PropertyDetailsApiContainer(nowhere).GetDeepSearchResults(Nothing, "Seattle")).ParamName)
    End Sub

    <Fact>
    Public Sub GetCredentialsThrowsWhenTheRegistryKeyIsMissing()
        ' Deletes the account key from the test registry; the Finally block writes it back,
        ' because the other tests of this class share the fixture and its registry folder.
        StandIn.RemoveAccount()
        Try
            ' ThrowsAny accepts any exception type, so the test does not depend on which one a
            ' missing key raises.
            Assert.ThrowsAny(Of Exception)(Function() New MarketplaceCredentials().GetCredentials())
        Finally
            StandIn.StoreAccount()
        End Try
    End Sub

    <Fact>
    Public Sub AWrongAccountGetsTheServiceAnswer401()
        ' Built directly rather than through Container, so the credential can be set by hand.
        Dim crimes As New USCrime2006_2008.datagovCrimesContainer(standIn.Root(ServiceUri.USCrime2006_2008.AbsolutePath))
        ' Right customer, wrong key: AssertAnswers401 reads the 401 from the
        ' DataServiceClientException inside the DataServiceQueryException.
        crimes.Credentials = New NetworkCredential(StandIn.Customer, "not-the-key")
        ' ToList() forces the query; building the query alone sends no request.
        StandIn.AssertAnswers401(Sub() crimes.CityCrime.ToList())
    End Sub
End Class
