/*
 * Defines the record shape and the query builder for a home-valuation OData service.
 * HomeValuationApiContainer is a DataServiceContext bound to a service root URI, and each of its
 * Get methods creates a query against a named service operation and attaches the arguments as
 * custom query options. String arguments are percent-escaped and wrapped in single quotes;
 * integers are passed as they are. The methods only build a DataServiceQuery, and nothing is sent
 * until the caller enumerates or executes it, at which point the client fills in the requested
 * type, such as SearchResultsEntity for address searches, whose nullable value types let absent
 * values arrive as null.
 */
using System;
using System.Data.Services.Client;
using System.Data.Services.Common;

namespace AzureMarketPlace.Helpers.Zillow
{
	public class SearchResultsEntity
	{

				
		
		/// <summary>
		/// The one value-type property here that cannot be null. It has the same type and name as
		/// the ZillowPropertyID argument of the container's methods, so a search result's id can be
		/// passed straight to them.
		/// </summary>
		private int _ZillowPropertyId;
		
		public int ZillowPropertyId 
		{
			get { return _ZillowPropertyId; }
			set { _ZillowPropertyId = value;}
		} // ZillowPropertyId

		
		
		/// <summary>
		/// The link properties are plain strings with no URI parsing, so Uri.TryCreate is needed
		/// before treating one as an address.
		/// </summary>
		private string _HomeDetailsLink;
		
		public string HomeDetailsLink 
		{
			get { return _HomeDetailsLink; }
			set { _HomeDetailsLink = value;}
		} // HomeDetailsLink

		
		
		private string _GraphsAndDataLink;
		
		public string GraphsAndDataLink 
		{
			get { return _GraphsAndDataLink; }
			set { _GraphsAndDataLink = value;}
		} // GraphsAndDataLink

		
		
		private string _MapThisHomeLink;
		
		public string MapThisHomeLink 
		{
			get { return _MapThisHomeLink; }
			set { _MapThisHomeLink = value;}
		} // MapThisHomeLink

		
		
		private string _MyEstimatorLink;
		
		public string MyEstimatorLink 
		{
			get { return _MyEstimatorLink; }
			set { _MyEstimatorLink = value;}
		} // MyEstimatorLink

		
		
		private string _MyZestimatorLink;
		
		public string MyZestimatorLink 
		{
			get { return _MyZestimatorLink; }
			set { _MyZestimatorLink = value;}
		} // MyZestimatorLink

		
		
		private string _ComparablesLink;
		
		public string ComparablesLink 
		{
			get { return _ComparablesLink; }
			set { _ComparablesLink = value;}
		} // ComparablesLink

		
		
		private string _Street;
		
		public string Street 
		{
			get { return _Street; }
			set { _Street = value;}
		} // Street

		
		
		private string _ZipCode;
		
		public string ZipCode 
		{
			get { return _ZipCode; }
			set { _ZipCode = value;}
		} // ZipCode

		
		
		private string _City;
		
		public string City 
		{
			get { return _City; }
			set { _City = value;}
		} // City

		
		
		private string _State;
		
		public string State 
		{
			get { return _State; }
			set { _State = value;}
		} // State

		
		
		/// <summary>
		/// These coordinates are double?, whereas RegionChildrenEntity keeps its own Latitude and
		/// Longitude as strings, so code shared by the two has to convert.
		/// </summary>
		private double? _Latitude;
		
		public double? Latitude 
		{
			get { return _Latitude; }
			set { _Latitude = value;}
		} // Latitude

		
		
		private double? _Longitude;
		
		public double? Longitude 
		{
			get { return _Longitude; }
			set { _Longitude = value;}
		} // Longitude

		
		
		/// <summary>
		/// Amount and currency are separate fields: ZestimateAmount holds only the number and
		/// ZestimateAmountCurrency its unit, so formatting or comparing amounts needs both. The
		/// value change and both valuation range ends below are paired the same way.
		/// </summary>
		private double? _ZestimateAmount;
		
		public double? ZestimateAmount 
		{
			get { return _ZestimateAmount; }
			set { _ZestimateAmount = value;}
		} // ZestimateAmount

		
		
		private string _ZestimateAmountCurrency;
		
		public string ZestimateAmountCurrency 
		{
			get { return _ZestimateAmountCurrency; }
			set { _ZestimateAmountCurrency = value;}
		} // ZestimateAmountCurrency

		
		
		/// <summary>
		/// Kept as text, not DateTime, so it must be parsed before dates can be compared or sorted.
		/// </summary>
		private string _ZestimateLastUpdated;
		
		public string ZestimateLastUpdated 
		{
			get { return _ZestimateLastUpdated; }
			set { _ZestimateLastUpdated = value;}
		} // ZestimateLastUpdated

		
		
		private double? _ZestimateOneWeekChange;
		
		public double? ZestimateOneWeekChange 
		{
			get { return _ZestimateOneWeekChange; }
			set { _ZestimateOneWeekChange = value;}
		} // ZestimateOneWeekChange

		
		
		/// <summary>
		/// Three-state flag where null is distinct from false; check HasValue first, because
		/// reading Value throws InvalidOperationException when it is null.
		/// </summary>
		private bool? _ZestimateOneWeekChangeDeprecated;
		
		public bool? ZestimateOneWeekChangeDeprecated 
		{
			get { return _ZestimateOneWeekChangeDeprecated; }
			set { _ZestimateOneWeekChangeDeprecated = value;}
		} // ZestimateOneWeekChangeDeprecated

		
		
		private double? _ZestimateValueChange;
		
		public double? ZestimateValueChange 
		{
			get { return _ZestimateValueChange; }
			set { _ZestimateValueChange = value;}
		} // ZestimateValueChange

		
		
		/// <summary>
		/// A bare integer paired with ZestimateValueChange; this class attaches no unit to it.
		/// </summary>
		private int? _ZestimateValueChangeDuration;
		
		public int? ZestimateValueChangeDuration 
		{
			get { return _ZestimateValueChangeDuration; }
			set { _ZestimateValueChangeDuration = value;}
		} // ZestimateValueChangeDuration

		
		
		private string _ZestimateValueChangeCurrency;
		
		public string ZestimateValueChangeCurrency 
		{
			get { return _ZestimateValueChangeCurrency; }
			set { _ZestimateValueChangeCurrency = value;}
		} // ZestimateValueChangeCurrency

		
		
		/// <summary>
		/// Low and high are independent nullable fields; nothing here requires low &lt;= high or
		/// that both are present together.
		/// </summary>
		private double? _ZestimateValuationRangeLow;
		
		public double? ZestimateValuationRangeLow 
		{
			get { return _ZestimateValuationRangeLow; }
			set { _ZestimateValuationRangeLow = value;}
		} // ZestimateValuationRangeLow

		
		
		private string _ZestimateValuationRangeLowCurrency;
		
		public string ZestimateValuationRangeLowCurrency 
		{
			get { return _ZestimateValuationRangeLowCurrency; }
			set { _ZestimateValuationRangeLowCurrency = value;}
		} // ZestimateValuationRangeLowCurrency

		
		
		private double? _ZestimateValuationRangeHigh;
		
		public double? ZestimateValuationRangeHigh 
		{
			get { return _ZestimateValuationRangeHigh; }
			set { _ZestimateValuationRangeHigh = value;}
		} // ZestimateValuationRangeHigh

		
		
		private string _ZestimateValuationRangeHighCurrency;
		
		public string ZestimateValuationRangeHighCurrency 
		{
			get { return _ZestimateValuationRangeHighCurrency; }
			set { _ZestimateValuationRangeHighCurrency = value;}
		} // ZestimateValuationRangeHighCurrency

		
		
		private double? _ZestimatePercentile;
		
		public double? ZestimatePercentile 
		{
			get { return _ZestimatePercentile; }
			set { _ZestimatePercentile = value;}
		} // ZestimatePercentile

		
		
		/// <summary>
		/// The LocalRealEstate group describes a region separately from the Region group further
		/// down. Its Zindex value is double? while RegionZindexValue is int?, so only this one can
		/// hold a fractional value.
		/// </summary>
		private int? _LocalRealEstateRegionId;
		
		public int? LocalRealEstateRegionId 
		{
			get { return _LocalRealEstateRegionId; }
			set { _LocalRealEstateRegionId = value;}
		} // LocalRealEstateRegionId

		
		
		private string _LocalRealEstateType;
		
		public string LocalRealEstateType 
		{
			get { return _LocalRealEstateType; }
			set { _LocalRealEstateType = value;}
		} // LocalRealEstateType

		
		
		private string _LocalRealEstateName;
		
		public string LocalRealEstateName 
		{
			get { return _LocalRealEstateName; }
			set { _LocalRealEstateName = value;}
		} // LocalRealEstateName

		
		
		private double? _LocalRealEstateZindexValue;
		
		public double? LocalRealEstateZindexValue 
		{
			get { return _LocalRealEstateZindexValue; }
			set { _LocalRealEstateZindexValue = value;}
		} // LocalRealEstateZindexValue

		
		
		private double? _LocalRealEstateZindexOneYearChange;
		
		public double? LocalRealEstateZindexOneYearChange 
		{
			get { return _LocalRealEstateZindexOneYearChange; }
			set { _LocalRealEstateZindexOneYearChange = value;}
		} // LocalRealEstateZindexOneYearChange

		
		
		private string _LocalRealEstateOverviewLink;
		
		public string LocalRealEstateOverviewLink 
		{
			get { return _LocalRealEstateOverviewLink; }
			set { _LocalRealEstateOverviewLink = value;}
		} // LocalRealEstateOverviewLink

		
		
		private string _LocalRealEstateForSaleByOwnerLink;
		
		public string LocalRealEstateForSaleByOwnerLink 
		{
			get { return _LocalRealEstateForSaleByOwnerLink; }
			set { _LocalRealEstateForSaleByOwnerLink = value;}
		} // LocalRealEstateForSaleByOwnerLink

		
		
		private string _LocalRealEstateForSaleLink;
		
		public string LocalRealEstateForSaleLink 
		{
			get { return _LocalRealEstateForSaleLink; }
			set { _LocalRealEstateForSaleLink = value;}
		} // LocalRealEstateForSaleLink

		
		
		private int? _RegionId;
		
		public int? RegionId 
		{
			get { return _RegionId; }
			set { _RegionId = value;}
		} // RegionId

		
		
		/// <summary>
		/// RegionCity is typed as int?, so the feed must send a number here; RegionName is text.
		/// </summary>
		private int? _RegionCity;
		
		public int? RegionCity 
		{
			get { return _RegionCity; }
			set { _RegionCity = value;}
		} // RegionCity

		
		
		private string _RegionName;
		
		public string RegionName 
		{
			get { return _RegionName; }
			set { _RegionName = value;}
		} // RegionName

		
		
		private int? _RegionZindexValue;
		
		public int? RegionZindexValue 
		{
			get { return _RegionZindexValue; }
			set { _RegionZindexValue = value;}
		} // RegionZindexValue

		
		
		private int? _RegionZindexOneYearChange;
		
		public int? RegionZindexOneYearChange 
		{
			get { return _RegionZindexOneYearChange; }
			set { _RegionZindexOneYearChange = value;}
		} // RegionZindexOneYearChange

		
		
		private string _RegionOverviewLink;
		
		public string RegionOverviewLink 
		{
			get { return _RegionOverviewLink; }
			set { _RegionOverviewLink = value;}
		} // RegionOverviewLink

		
		
		private string _RegionForSaleByOwnerLink;
		
		public string RegionForSaleByOwnerLink 
		{
			get { return _RegionForSaleByOwnerLink; }
			set { _RegionForSaleByOwnerLink = value;}
		} // RegionForSaleByOwnerLink

		
		
		private string _RegionForSaleLink;
		
		public string RegionForSaleLink 
		{
			get { return _RegionForSaleLink; }
			set { _RegionForSaleLink = value;}
		} // RegionForSaleLink
	} // SearchResultsEntity

	/// <summary>
	/// Keeps the service root given to its constructor, and each Get method resolves its operation
	/// name against it, so one instance can build all four kinds of query.
	/// </summary>
	public class HomeValuationApiContainer : DataServiceContext 
	{
		/// <summary>
		/// The base constructor takes serviceRoot and nothing else is set up here, so any
		/// credentials the service needs go on the instance, for example through its Credentials
		/// property, before a query runs.
		/// </summary>
		public HomeValuationApiContainer(Uri serviceRoot) : base(serviceRoot) 
		{
					
		} //constructor

		/// <summary>
		/// There are no comments for Zestimate in the schema.
		/// </summary>
		public DataServiceQuery<ZestimateEntity> GetZestimate(Int32 ZillowPropertyID)
		{
			// Builds the query only. The integer is added unquoted, so ZillowPropertyID 1234
			// appears in the request URI as ZillowPropertyID=1234.
			return this.CreateQuery<ZestimateEntity>("GetZestimate")
				.AddQueryOption("ZillowPropertyID", ZillowPropertyID)
				;
		} // GetZestimate
		
		/// <summary>
		/// There are no comments for Comparables in the schema.
		/// </summary>
		public DataServiceQuery<ComparablesEntity> GetComparables(Int32 ZillowPropertyID, Int32 ComparablesCount)
		{
			// The options are appended in call order. ComparablesCount is not checked, so 0 or a
			// negative count reaches the service unchanged.
			return this.CreateQuery<ComparablesEntity>("GetComparables")
				.AddQueryOption("ZillowPropertyID", ZillowPropertyID)
				.AddQueryOption("ComparablesCount", ComparablesCount)
				;
		} // GetComparables
		
		/// <summary>
		/// There are no comments for Charts in the schema.
		/// </summary>
		public DataServiceQuery<ChartsEntity> GetChart(Int32 ZillowPropertyID, String UnitType, Nullable<Int32> Width, Nullable<Int32> Height, String ChartDuration)
		{
			// UnitType is required: null throws before any query is built, while an empty string
			// passes and is sent as ''.
			if (UnitType == null)
			{
				throw new ArgumentNullException("UnitType", "UnitType value cannot be null");
			}
			DataServiceQuery<ChartsEntity> query = this.CreateQuery<ChartsEntity>("GetChart")
				.AddQueryOption("ZillowPropertyID", ZillowPropertyID)
				;
			if (UnitType != null)
			{
				query = query.AddQueryOption("UnitType", "'" + Uri.EscapeDataString(UnitType) + "'");
			}
			// Each size is added only when it has a value. For example, GetChart(1234, "percent",
			// 400, null, null) yields ZillowPropertyID=1234, UnitType='percent' and Width=400,
			// with no Height or ChartDuration option at all.
			if (Width != null && Width.HasValue)
			{
				query = query.AddQueryOption("Width", Width.Value);
			}
			if (Height != null && Height.HasValue)
			{
				query = query.AddQueryOption("Height", Height.Value);
			}
			// Unlike UnitType, ChartDuration may be null, and a null value is left out rather than
			// rejected.
			if (ChartDuration != null)
			{
				query = query.AddQueryOption("ChartDuration", "'" + Uri.EscapeDataString(ChartDuration) + "'");
			}
			return query;
		} // GetChart
		
		/// <summary>
		/// SEARCH PARAMETERS The search is made on a full street address. Fuzzy searching is performed on this address, so it can handle typos, partial street names, missing street suffix, etc. The full address can either be put entirely in the Address parameter with CityStateAndZipCode left empty, or be split up in a logical way between the Address and CityStateAndZipCode parameters.
		/// </summary>
		public DataServiceQuery<SearchResultsEntity> GetSearchResults(String Address, String CityStateAndZipCode)
		{
			// Both address parts must be non-null. To put the whole address in Address, pass
			// CityStateAndZipCode as an empty string, which is sent as the literal ''.
			if (Address == null)
			{
				throw new ArgumentNullException("Address", "Address value cannot be null");
			}
			if (CityStateAndZipCode == null)
			{
				throw new ArgumentNullException("CityStateAndZipCode", "CityStateAndZipCode value cannot be null");
			}
			DataServiceQuery<SearchResultsEntity> query = this.CreateQuery<SearchResultsEntity>("GetSearchResults");
			if (Address != null)
			{
				// Escaping comes before quoting: "12 Main St" becomes '12%20Main%20St', and an &
				// or = inside the address is encoded instead of starting a new option.
				query = query.AddQueryOption("Address", "'" + Uri.EscapeDataString(Address) + "'");
			}
			if (CityStateAndZipCode != null)
			{
				query = query.AddQueryOption("CityStateAndZipCode", "'" + Uri.EscapeDataString(CityStateAndZipCode) + "'");
			}
			// Returned unexecuted; enumerating it or calling Execute sends the request.
			return query;
		} // GetSearchResults
	} // HomeValuationApiContainer
}
