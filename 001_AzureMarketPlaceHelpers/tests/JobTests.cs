using System;
using System.Data.Services.Client;
using System.Linq;
using System.Net;
using System.Reflection;
using AzureMarketPlace.Helpers;
using AzureMarketPlace.Helpers.Infochimps;
using AzureMarketPlace.Helpers.WolframAlpha;
using AzureMarketPlace.Helpers.WorldBank;
using AzureMarketPlace.Helpers.Zillow;
using Xunit;
using Gender = AzureMarketPlace.Helpers.UNGender2007;
using Global = AzureMarketPlace.Helpers.UNGlobalIndicators;
using Mdg = AzureMarketPlace.Helpers.UNMDG;
using Who = AzureMarketPlace.Helpers.UNWHO;
using Aids = AzureMarketPlace.Helpers.UNHIVAIDS;

/// <summary>Each job as a caller runs it, against the stand-in serving SampleData.xml.</summary>
public class JobTests : IClassFixture<StandIn>
{
    readonly StandIn standIn;

    public JobTests(StandIn standIn)
    {
        this.standIn = standIn;
    }

    [Fact]
    public void C1_GetCredentialsReadsTheAccountFromTheRegistry()
    {
        NetworkCredential credential = new MarketPlaceCredentials().GetCredentials();
        Assert.Equal(StandIn.Customer, credential.UserName);
        Assert.Equal(StandIn.Key, credential.Password);
    }

    [Fact]
    public void C2_NamesResolveBeneathEachServiceUri()
    {
        foreach (PropertyInfo address in typeof(ServiceUri).GetProperties(BindingFlags.Public | BindingFlags.Static))
        {
            Uri root = (Uri)address.GetValue(null);
            Assert.Equal(root.AbsoluteUri + "Name", new Uri(root, "Name").AbsoluteUri);
        }
        Assert.Equal("https://api.datamarket.azure.com/WolframAlpha/Facts/GetHtmlResults", new Uri(ServiceUri.WolframFacts, "GetHtmlResults").AbsoluteUri);
    }

    [Fact]
    public void C3_TrstrankByScreenNameAndByUserId()
    {
        TrstrankContainer container = standIn.Container<TrstrankContainer>(ServiceUri.Twitter);
        TrstrankEntity byName = container.GetTrstrankUsingScreenName("cedarbird").Single();
        Assert.Equal(5012002, byName.UserId);
        Assert.Null(byName.TrstrankReputationMeasure);
        TrstrankEntity byId = container.GetTrstrankUsingUserId(5012001).Single();
        Assert.Equal("harborlights", byId.ScreenName);
        Assert.Equal(7.25, byId.TrstrankReputationMeasure);
    }

    [Fact]
    public void C4_GenderStatistics()
    {
        Gender.UnitedNationsGenderInfo2007Container container = standIn.Container<Gender.UnitedNationsGenderInfo2007Container>(ServiceUri.UNGender2007);
        Assert.Equal(new[] { "GI-LIT", "GI-LFP" }, container.DataSeries.ToList().Select(s => s.Id));
        Assert.Equal("Urban areas only.", container.Footnotes.ToList()[1].Text);
        Gender.Values female = container.Values.Where(v => v.SubGroupName == "Female").Single();
        Assert.Equal("70.2", female.Value);
        Assert.Equal(404, female.CountryId);
        Assert.Equal(typeof(Gender.Values), container.ResolveType("UnitedNations.GenderInfo2007.Values"));
    }

    [Fact]
    public void C5_KeyGlobalIndicators()
    {
        Global.UnitedNationsGlobalIndicatorsContainer container = standIn.Container<Global.UnitedNationsGlobalIndicatorsContainer>(ServiceUri.UNKeyGlobalIndicators);
        Assert.Equal(new byte[] { 1, 2 }, container.DataSeries.ToList().Select(s => s.UniqueId));
        Global.Values brazil = container.Values.ToList()[1];
        Assert.Equal("Brazil", brazil.CountryName);
        Assert.Equal(191.5f, brazil.Value);
        Assert.Equal(typeof(Global.Values), container.ResolveType("UnitedNations.GlobalIndicators.Values"));
    }

    [Fact]
    public void C6_MillenniumDevelopmentGoals()
    {
        Mdg.UnitedNationsMDGContainer container = standIn.Container<Mdg.UnitedNationsMDGContainer>(ServiceUri.UNMillenniumDevelopmentGoals);
        Assert.Equal("Primary completion rate", container.DataSeries.ToList()[1].Name);
        Assert.Equal(802, container.Footnotes.ToList()[1].Id);
        Mdg.Values[] values = container.Values.ToArray();
        Assert.Equal(94.5f, values[0].Value);
        Assert.Null(values[1].Value);
        Assert.Equal(typeof(Mdg.Values), container.ResolveType("UnitedNations.MDG.Values"));
    }

    [Fact]
    public void C7_WorldHealthOrganizationIndicators()
    {
        Who.UnitedNationsWHOContainer container = standIn.Container<Who.UnitedNationsWHOContainer>(ServiceUri.UNWorldHealthOrganization);
        Assert.Equal("Infant mortality rate", container.DataSeries.ToList()[1].Name);
        Who.Values peru = container.Values.ToList()[1];
        Assert.Equal("PER", peru.CountryCode);
        Assert.Equal(2009, peru.YearCode);
        Assert.Equal(typeof(Who.Values), container.ResolveType("UnitedNations.WHO.Values"));
    }

    [Fact]
    public void C8_HivAidsThroughADataServiceContext()
    {
        DataServiceContext context = new DataServiceContext(standIn.Root(ServiceUri.UNHIVAIDS));
        context.Credentials = new MarketPlaceCredentials().GetCredentials();
        Assert.Equal("AIDS-ART", context.CreateQuery<Aids.DataSeries>("DataSeries").ToList()[1].Id);
        Assert.Equal("Sentinel surveillance.", context.CreateQuery<Aids.Footnotes>("Footnotes").ToList()[1].Text);
        Assert.Equal("15.3", context.CreateQuery<Aids.Values>("Values").ToList()[0].Value);
    }

    [Fact]
    public void C9_WolframFacts()
    {
        WolframAlphaFactsContainer container = standIn.Container<WolframAlphaFactsContainer>(ServiceUri.WolframFacts);
        Assert.Equal(new[] { "Decimal approximation", "Property" }, container.GetImageResults("pi", null, null, null).ToList().Select(p => p.Title));
        Assert.Equal("Result", container.GetHtmlResults("Product of pi and 3", null, null, 300).Single().Id);
        Assert.Equal("3.14159...", container.GetPlainTextResults("pi", "Boston", null, null).Single().PlainText);
    }

    [Fact]
    public void C10_WorldDevelopmentIndicators()
    {
        WorldDevelopmentIndicatorsContainer container = standIn.Container<WorldDevelopmentIndicatorsContainer>(ServiceUri.WorldBankWorldDevelopmentIndicators);
        Assert.Equal(new[] { "Kenya", "Peru" }, container.GetCountries("en").ToList().Select(c => c.Name));
        Assert.Equal("PER", container.GetCountriesByRegion("en", "LCN").Single().CodeIso3Letter);
        Assert.Equal(new[] { "2010", "2009" }, container.GetData("en", "KE", "SP.POP.TOTL").ToList().Select(d => d.Date));
        Assert.Equal(11, container.GetDataSources("en").ToList()[1].Id);
        Assert.Equal("HIC", container.GetIncomeLevels("en").ToList()[1].Id);
        Assert.Equal(3, container.GetIndicators("en").ToList()[1].TopicId1);
        Assert.Equal("AG.LND.AGRI.ZS", container.GetIndicatorsByDataSource("en", 11).Single().Code);
        Assert.Equal("Health", container.GetIndicatorsByTopic("en", 8).Single().TopicName1);
        Assert.Equal("IBRD", container.GetLendingTypes("en").ToList()[1].Name);
        Assert.Equal("LCN", container.GetRegions("en").ToList()[1].Code);
        Assert.Equal(8, container.GetTopics("en").ToList()[1].Id);
        Assert.Empty(container.GetCountries("fr"));
    }

    [Fact]
    public void C11_HomeValuation()
    {
        HomeValuationApiContainer container = standIn.Container<HomeValuationApiContainer>(ServiceUri.ZillowHomeValuation);
        SearchResultsEntity result = container.GetSearchResults("480 Cedar Street", "Portland, OR 97205").Single();
        Assert.Equal(1001002, result.ZillowPropertyId);
        Assert.Equal("Downtown", result.RegionName);
        ZestimateEntity zestimate = container.GetZestimate(1001001).Single();
        Assert.Equal("12 Harbor Lane", zestimate.Street);
        Assert.Equal(735000, zestimate.ZestimateAmount);
        Assert.Equal(new[] { "16 Harbor Lane", "3 Pier Court" }, container.GetComparables(1001001, 2).ToList().Select(c => c.Street));
        Assert.Equal("http://charts.example/1001001-percent.png", container.GetChart(1001001, "percent", 400, null, null).Single().ChartUrl);
    }

    [Fact]
    public void C12_NeighborhoodData()
    {
        NeighborhoodDataApiContainer container = standIn.Container<NeighborhoodDataApiContainer>(ServiceUri.ZillowNeighborhoodData);
        Assert.Equal("Fremont", container.GetDemographics(2002, null, null, null, null).Single().Neighborhood);
        Assert.Equal(2020, container.GetDemographicsByCity("Portland", "OR", null).Single().RegionId);
        Assert.Equal("Ballard", container.GetDemographicsByRegionId(2001).Single().Neighborhood);
        Assert.Equal(2040, container.GetDemographicsByZipCode("97205").Single().RegionId);
        Assert.Equal(301000, container.GetRegionChart("dollar", "Portland", null, null, null, null, null, null).Single().Zindex);
        Assert.Equal("http://charts.example/city-seattle.png", container.GetRegionChartByCity("dollar", "Seattle", "WA", null, 400, 200, "1year").Single().Url);
        Assert.Equal(243000, container.GetRegionChartByState("dollar", "OR", null, null, null).Single().Zindex);
        Assert.Equal(512000, container.GetRegionChartByZipCode("dollar", "98109", null, null, null, null).Single().Zindex);
        Assert.Null(container.GetRegionChartUS("percent", null, null, null).Single().Zindex);
        Assert.Equal(new[] { "King", "Pierce" }, container.GetRegionChildren(null, null, null, null, "WA", "county").ToList().Select(r => r.Name));
        Assert.Equal("Fremont", container.GetRegionChildrenByCity("Seattle", "WA", null).ToList()[1].Name);
        Assert.Equal("Bellevue", container.GetRegionChildrenByCounty("King", "WA", "city").ToList()[1].Name);
        Assert.Equal("Pearl District", container.GetRegionChildrenByRegionId(2020, null).Single().Name);
        Assert.Equal(3102, container.GetRegionChildrenByState("OR", null).ToList()[1].RegionId);
    }

    [Fact]
    public void C13_PropertyDetails()
    {
        PropertyDetailsApiContainer container = standIn.Container<PropertyDetailsApiContainer>(ServiceUri.ZillowPropertyDetails);
        DeepSearchResultsEntity result = container.GetDeepSearchResults("12 Harbor Lane", "Seattle, WA 98109").Single();
        Assert.Equal(1928, result.YearBuilt);
        Assert.Equal("Queen Anne", result.RegionName);
        DeepComparablesEntity comparable = container.GetDeepComparables(1001001, 2).ToList()[1];
        Assert.Equal(1001001, comparable.PrincipalZillowPropertyId);
        Assert.Equal(0.81, comparable.Score);
        UpdatedPropertyDetailsEntity updated = container.GetUpdatedPropertyDetails(1001002).Single();
        Assert.Equal("Flat", updated.EditedFactsRoof);
        Assert.Equal("USD", updated.PriceCurrency);
    }

    [Fact]
    public void NullRequiredArgumentsThrowBeforeAnyRequest()
    {
        Uri nowhere = new Uri("http://127.0.0.1:1/");
        Assert.Equal("ScreenName", Assert.Throws<ArgumentNullException>(() => new TrstrankContainer(nowhere).GetTrstrankUsingScreenName(null)).ParamName);
        Assert.Equal("Input", Assert.Throws<ArgumentNullException>(() => new WolframAlphaFactsContainer(nowhere).GetHtmlResults(null, "x", null, null)).ParamName);
        Assert.Equal("RegionCode", Assert.Throws<ArgumentNullException>(() => new WorldDevelopmentIndicatorsContainer(nowhere).GetCountriesByRegion("en", null)).ParamName);
        Assert.Equal("UnitType", Assert.Throws<ArgumentNullException>(() => new HomeValuationApiContainer(nowhere).GetChart(1, null, null, null, null)).ParamName);
        Assert.Equal("State", Assert.Throws<ArgumentNullException>(() => new NeighborhoodDataApiContainer(nowhere).GetRegionChildrenByCounty("King", null, null)).ParamName);
        Assert.Equal("CityStateAndZipCode", Assert.Throws<ArgumentNullException>(() => new PropertyDetailsApiContainer(nowhere).GetDeepSearchResults("1 Main St", null)).ParamName);
    }

    [Fact]
    public void GetCredentialsThrowsWhenTheRegistryKeyIsMissing()
    {
        StandIn.RemoveAccount();
        try
        {
            Assert.ThrowsAny<Exception>(() => new MarketPlaceCredentials().GetCredentials());
        }
        finally
        {
            StandIn.StoreAccount();
        }
    }

    [Fact]
    public void AWrongAccountGetsTheServiceAnswer401()
    {
        HomeValuationApiContainer container = new HomeValuationApiContainer(standIn.Root(ServiceUri.ZillowHomeValuation));
        container.Credentials = new NetworkCredential(StandIn.Customer, "not-the-key");
        DataServiceQueryException error = Assert.Throws<DataServiceQueryException>(() => container.GetZestimate(1001001).ToList());
        Assert.Equal(401, ((DataServiceClientException)error.InnerException).StatusCode);
    }
}
