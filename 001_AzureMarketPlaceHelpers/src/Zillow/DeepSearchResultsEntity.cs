/*
 * Describes the records returned by three service operations and builds the queries that fetch
 * them through the OData client library. PropertyDetailsApiContainer, a DataServiceContext, turns
 * method arguments into custom query-string options on a DataServiceQuery, and nothing is sent
 * until the caller enumerates or executes the returned query. The client then creates a
 * DeepSearchResultsEntity, UpdatedPropertyDetailsEntity or DeepComparablesEntity for each result
 * entry and fills it by matching property names. Both entity classes shown hold no logic: every
 * property reads and writes its own private backing field. No type here shares state with another
 * except through the context instance a query was built on.
 */
using System;
using System.Data.Services.Client;

namespace AzureMarketPlace.Helpers.Zillow
{
    /// <summary>
    /// Result type for GetDeepSearchResults. It is a plain CLR type with public get/set properties
    /// and the implicit parameterless constructor, which the client uses to create each instance
    /// before setting its properties. Adding only constructors that take parameters would remove
    /// that constructor and stop materialization.
    /// </summary>
    public class DeepSearchResultsEntity
    {
        /// <summary>
        /// The only non-nullable value member in this class: a new instance holds 0 here until it
        /// is assigned, while every other numeric or bool member starts as null.
        /// </summary>
        private int _ZillowPropertyId;
        /// <summary>
        /// The links from here through _ComparablesLink are strings, not Uri, so storing one does
        /// no URL parsing or validation, and malformed text is kept as given.
        /// </summary>
        private string _HomeDetailsLink;
        private string _GraphsAndDataLink;
        private string _MapThisHomeLink;
        private string _MyEstimatorLink;
        private string _MyZestimatorLink;
        private string _ComparablesLink;
        /// <summary>
        /// The address parts are strings, so _ZipCode keeps leading zeros: 02134 stays 02134, where
        /// a numeric type would shorten it to 2134.
        /// </summary>
        private string _Street;
        private string _ZipCode;
        private string _City;
        private string _State;
        /// <summary>
        /// Latitude and Longitude are nullable, so "no value" is null and stays distinct from 0.0,
        /// which is a valid coordinate.
        /// </summary>
        private Nullable<double> _Latitude;
        private Nullable<double> _Longitude;
        /// <summary>
        /// This is stored as an int, so a code written with leading zeros, such as 01001, is held
        /// as 1001. Pad it back to its width if the text form is needed.
        /// </summary>
        private Nullable<int> _FipsCounty;
        /// <summary>
        /// _UseCode is free text, and no set of allowed values is checked.
        /// </summary>
        private string _UseCode;
        /// <summary>
        /// A Nullable&lt;short&gt; holds -32768 to 32767, which is enough for a four-digit year.
        /// _YearBuilt below is an int, so copying an int year into this member needs an explicit
        /// cast.
        /// </summary>
        private Nullable<short> _TaxAssessmentYear;
        private Nullable<double> _TaxAssessment;
        private Nullable<int> _YearBuilt;
        private Nullable<double> _LotSizeSqFt;
        private Nullable<double> _FinishedSqFt;
        /// <summary>
        /// Bathrooms and Bedrooms are doubles, so fractional counts such as 2.5 are kept, and code
        /// should not assume whole numbers when comparing or displaying them.
        /// </summary>
        private Nullable<double> _Bathrooms;
        private Nullable<double> _Bedrooms;
        /// <summary>
        /// _LastSoldDate is text rather than DateTime, so nothing is parsed on read. Callers that
        /// sort or compare by this date must parse it themselves, and text that does not parse is
        /// still stored unchanged.
        /// </summary>
        private string _LastSoldDate;
        /// <summary>
        /// From here on most amounts are paired with their own currency string, for example
        /// _LastSoldPrice with _LastSoldPriceCurrency. The double carries no unit, so read both
        /// members together when formatting or comparing amounts.
        /// </summary>
        private Nullable<double> _LastSoldPrice;
        private string _LastSoldPriceCurrency;
        private Nullable<double> _ZestimateAmount;
        private string _ZestimateAmountCurrency;
        /// <summary>
        /// _ZestimateLastUpdated is also text. UpdatedPropertyDetailsEntity.PostingLastUpdatedDate,
        /// by contrast, is a Nullable&lt;DateTime&gt;, so the two kinds of date need different
        /// handling.
        /// </summary>
        private string _ZestimateLastUpdated;
        private Nullable<double> _ZestimateOneWeekChange;
        /// <summary>
        /// This nullable bool sits beside the double _ZestimateOneWeekChange, but the class links
        /// them in no way: neither is derived from or checked against the other.
        /// </summary>
        private Nullable<bool> _ZestimateOneWeekChangeDeprecated;
        private Nullable<double> _ZestimateValueChange;
        /// <summary>
        /// The class states no unit for this int. It travels with _ZestimateValueChange and
        /// _ZestimateValueChangeCurrency, and nothing here converts between them.
        /// </summary>
        private Nullable<int> _ZestimateValueChangeDuration;
        private string _ZestimateValueChangeCurrency;
        /// <summary>
        /// The low and high ends of the valuation range each have their own currency string.
        /// Nothing checks that low is at most high or that the two currencies agree.
        /// </summary>
        private Nullable<double> _ZestimateValuationRangeLow;
        private string _ZestimateValuationRangeLowCurrency;
        private Nullable<double> _ZestimateValuationRangeHigh;
        private string _ZestimateValuationRangeHighCurrency;
        /// <summary>
        /// A nullable double with no range enforced. Any value, including one outside 0 to 100, is
        /// stored as given.
        /// </summary>
        private Nullable<double> _ZestimatePercentile;
        private Nullable<int> _LocalRealEstateRegionId;
        private string _LocalRealEstateType;
        private string _LocalRealEstateName;
        /// <summary>
        /// The LocalRealEstate Zindex value and one-year change are doubles, so fractions are kept.
        /// Copying one into the matching Region members needs an explicit cast that truncates
        /// toward zero: 1.5 becomes 1 and -1.5 becomes -1.
        /// </summary>
        private Nullable<double> _LocalRealEstateZindexValue;
        private Nullable<double> _LocalRealEstateZindexOneYearChange;
        private string _LocalRealEstateOverviewLink;
        private string _LocalRealEstateForSaleByOwnerLink;
        private string _LocalRealEstateForSaleLink;
        /// <summary>
        /// These region members are declared Nullable&lt;int&gt;, except RegionName, which is text
        /// like LocalRealEstateName above. Changing a declared type changes what the client expects
        /// to read from the feed.
        /// </summary>
        private Nullable<int> _RegionId;
        private Nullable<int> _RegionCity;
        private string _RegionName;
        private Nullable<int> _RegionZindexValue;
        private Nullable<int> _RegionZindexOneYearChange;
        /// <summary>
        /// The region links are plain strings like the other links, with no URL checks.
        /// </summary>
        private string _RegionOverviewLink;
        private string _RegionForSaleByOwnerLink;
        private string _RegionForSaleLink;

        /// <summary>
        /// Its int type matches the ZillowPropertyID parameter of GetUpdatedPropertyDetails and
        /// GetDeepComparables, so it can be passed to them directly. Neither method rejects 0,
        /// which is the value of an unassigned instance.
        /// </summary>
        public int ZillowPropertyId
        {
            get
            {
                return this._ZillowPropertyId;
            }
            set
            {
                this._ZillowPropertyId = value;
            }
        }


        /// <summary>
        /// Like every link property here, the getter returns exactly the stored text, including
        /// null if nothing was assigned.
        /// </summary>
        public string HomeDetailsLink
        {
            get
            {
                return this._HomeDetailsLink;
            }
            set
            {
                this._HomeDetailsLink = value;
            }
        }


        public string GraphsAndDataLink
        {
            get
            {
                return this._GraphsAndDataLink;
            }
            set
            {
                this._GraphsAndDataLink = value;
            }
        }


        public string MapThisHomeLink
        {
            get
            {
                return this._MapThisHomeLink;
            }
            set
            {
                this._MapThisHomeLink = value;
            }
        }


        public string MyEstimatorLink
        {
            get
            {
                return this._MyEstimatorLink;
            }
            set
            {
                this._MyEstimatorLink = value;
            }
        }


        public string MyZestimatorLink
        {
            get
            {
                return this._MyZestimatorLink;
            }
            set
            {
                this._MyZestimatorLink = value;
            }
        }


        public string ComparablesLink
        {
            get
            {
                return this._ComparablesLink;
            }
            set
            {
                this._ComparablesLink = value;
            }
        }


        /// <summary>
        /// Street, ZipCode, City and State have the same names and types as in
        /// UpdatedPropertyDetailsEntity, so the values can be copied member for member between the
        /// two types.
        /// </summary>
        public string Street
        {
            get
            {
                return this._Street;
            }
            set
            {
                this._Street = value;
            }
        }


        public string ZipCode
        {
            get
            {
                return this._ZipCode;
            }
            set
            {
                this._ZipCode = value;
            }
        }


        public string City
        {
            get
            {
                return this._City;
            }
            set
            {
                this._City = value;
            }
        }


        public string State
        {
            get
            {
                return this._State;
            }
            set
            {
                this._State = value;
            }
        }


        /// <summary>
        /// The getter returns the Nullable&lt;double&gt; as is. Reading .Value when it is null
        /// throws InvalidOperationException, so check HasValue first or use GetValueOrDefault.
        /// </summary>
        public Nullable<double> Latitude
        {
            get
            {
                return this._Latitude;
            }
            set
            {
                this._Latitude = value;
            }
        }


        public Nullable<double> Longitude
        {
            get
            {
                return this._Longitude;
            }
            set
            {
                this._Longitude = value;
            }
        }


        public Nullable<int> FipsCounty
        {
            get
            {
                return this._FipsCounty;
            }
            set
            {
                this._FipsCounty = value;
            }
        }


        public string UseCode
        {
            get
            {
                return this._UseCode;
            }
            set
            {
                this._UseCode = value;
            }
        }


        /// <summary>
        /// Setting this from an int needs an explicit (short) cast. Out of range, that cast wraps
        /// in an unchecked context, so 40000 becomes -25536, and throws OverflowException in a
        /// checked one.
        /// </summary>
        public Nullable<short> TaxAssessmentYear
        {
            get
            {
                return this._TaxAssessmentYear;
            }
            set
            {
                this._TaxAssessmentYear = value;
            }
        }


        public Nullable<double> TaxAssessment
        {
            get
            {
                return this._TaxAssessment;
            }
            set
            {
                this._TaxAssessment = value;
            }
        }


        public Nullable<int> YearBuilt
        {
            get
            {
                return this._YearBuilt;
            }
            set
            {
                this._YearBuilt = value;
            }
        }


        public Nullable<double> LotSizeSqFt
        {
            get
            {
                return this._LotSizeSqFt;
            }
            set
            {
                this._LotSizeSqFt = value;
            }
        }


        public Nullable<double> FinishedSqFt
        {
            get
            {
                return this._FinishedSqFt;
            }
            set
            {
                this._FinishedSqFt = value;
            }
        }


        public Nullable<double> Bathrooms
        {
            get
            {
                return this._Bathrooms;
            }
            set
            {
                this._Bathrooms = value;
            }
        }


        public Nullable<double> Bedrooms
        {
            get
            {
                return this._Bedrooms;
            }
            set
            {
                this._Bedrooms = value;
            }
        }


        /// <summary>
        /// The getter hands back the raw stored text. Parsing with DateTime.TryParse lets a caller
        /// handle text that does not parse without an exception.
        /// </summary>
        public string LastSoldDate
        {
            get
            {
                return this._LastSoldDate;
            }
            set
            {
                this._LastSoldDate = value;
            }
        }


        public Nullable<double> LastSoldPrice
        {
            get
            {
                return this._LastSoldPrice;
            }
            set
            {
                this._LastSoldPrice = value;
            }
        }


        public string LastSoldPriceCurrency
        {
            get
            {
                return this._LastSoldPriceCurrency;
            }
            set
            {
                this._LastSoldPriceCurrency = value;
            }
        }


        public Nullable<double> ZestimateAmount
        {
            get
            {
                return this._ZestimateAmount;
            }
            set
            {
                this._ZestimateAmount = value;
            }
        }


        public string ZestimateAmountCurrency
        {
            get
            {
                return this._ZestimateAmountCurrency;
            }
            set
            {
                this._ZestimateAmountCurrency = value;
            }
        }


        public string ZestimateLastUpdated
        {
            get
            {
                return this._ZestimateLastUpdated;
            }
            set
            {
                this._ZestimateLastUpdated = value;
            }
        }


        public Nullable<double> ZestimateOneWeekChange
        {
            get
            {
                return this._ZestimateOneWeekChange;
            }
            set
            {
                this._ZestimateOneWeekChange = value;
            }
        }


        /// <summary>
        /// A Nullable&lt;bool&gt; has three states, true, false and null, so a test such as "if (x
        /// == true)" treats null the same as false.
        /// </summary>
        public Nullable<bool> ZestimateOneWeekChangeDeprecated
        {
            get
            {
                return this._ZestimateOneWeekChangeDeprecated;
            }
            set
            {
                this._ZestimateOneWeekChangeDeprecated = value;
            }
        }


        public Nullable<double> ZestimateValueChange
        {
            get
            {
                return this._ZestimateValueChange;
            }
            set
            {
                this._ZestimateValueChange = value;
            }
        }


        public Nullable<int> ZestimateValueChangeDuration
        {
            get
            {
                return this._ZestimateValueChangeDuration;
            }
            set
            {
                this._ZestimateValueChangeDuration = value;
            }
        }


        public string ZestimateValueChangeCurrency
        {
            get
            {
                return this._ZestimateValueChangeCurrency;
            }
            set
            {
                this._ZestimateValueChangeCurrency = value;
            }
        }


        public Nullable<double> ZestimateValuationRangeLow
        {
            get
            {
                return this._ZestimateValuationRangeLow;
            }
            set
            {
                this._ZestimateValuationRangeLow = value;
            }
        }


        public string ZestimateValuationRangeLowCurrency
        {
            get
            {
                return this._ZestimateValuationRangeLowCurrency;
            }
            set
            {
                this._ZestimateValuationRangeLowCurrency = value;
            }
        }


        public Nullable<double> ZestimateValuationRangeHigh
        {
            get
            {
                return this._ZestimateValuationRangeHigh;
            }
            set
            {
                this._ZestimateValuationRangeHigh = value;
            }
        }


        public string ZestimateValuationRangeHighCurrency
        {
            get
            {
                return this._ZestimateValuationRangeHighCurrency;
            }
            set
            {
                this._ZestimateValuationRangeHighCurrency = value;
            }
        }


        public Nullable<double> ZestimatePercentile
        {
            get
            {
                return this._ZestimatePercentile;
            }
            set
            {
                this._ZestimatePercentile = value;
            }
        }


        /// <summary>
        /// A nullable int. It is a separate member from RegionId below, and nothing here relates
        /// the two values.
        /// </summary>
        public Nullable<int> LocalRealEstateRegionId
        {
            get
            {
                return this._LocalRealEstateRegionId;
            }
            set
            {
                this._LocalRealEstateRegionId = value;
            }
        }


        public string LocalRealEstateType
        {
            get
            {
                return this._LocalRealEstateType;
            }
            set
            {
                this._LocalRealEstateType = value;
            }
        }


        public string LocalRealEstateName
        {
            get
            {
                return this._LocalRealEstateName;
            }
            set
            {
                this._LocalRealEstateName = value;
            }
        }


        public Nullable<double> LocalRealEstateZindexValue
        {
            get
            {
                return this._LocalRealEstateZindexValue;
            }
            set
            {
                this._LocalRealEstateZindexValue = value;
            }
        }


        public Nullable<double> LocalRealEstateZindexOneYearChange
        {
            get
            {
                return this._LocalRealEstateZindexOneYearChange;
            }
            set
            {
                this._LocalRealEstateZindexOneYearChange = value;
            }
        }


        public string LocalRealEstateOverviewLink
        {
            get
            {
                return this._LocalRealEstateOverviewLink;
            }
            set
            {
                this._LocalRealEstateOverviewLink = value;
            }
        }


        public string LocalRealEstateForSaleByOwnerLink
        {
            get
            {
                return this._LocalRealEstateForSaleByOwnerLink;
            }
            set
            {
                this._LocalRealEstateForSaleByOwnerLink = value;
            }
        }


        public string LocalRealEstateForSaleLink
        {
            get
            {
                return this._LocalRealEstateForSaleLink;
            }
            set
            {
                this._LocalRealEstateForSaleLink = value;
            }
        }


        public Nullable<int> RegionId
        {
            get
            {
                return this._RegionId;
            }
            set
            {
                this._RegionId = value;
            }
        }


        public Nullable<int> RegionCity
        {
            get
            {
                return this._RegionCity;
            }
            set
            {
                this._RegionCity = value;
            }
        }


        public string RegionName
        {
            get
            {
                return this._RegionName;
            }
            set
            {
                this._RegionName = value;
            }
        }


        public Nullable<int> RegionZindexValue
        {
            get
            {
                return this._RegionZindexValue;
            }
            set
            {
                this._RegionZindexValue = value;
            }
        }


        public Nullable<int> RegionZindexOneYearChange
        {
            get
            {
                return this._RegionZindexOneYearChange;
            }
            set
            {
                this._RegionZindexOneYearChange = value;
            }
        }


        public string RegionOverviewLink
        {
            get
            {
                return this._RegionOverviewLink;
            }
            set
            {
                this._RegionOverviewLink = value;
            }
        }


        public string RegionForSaleByOwnerLink
        {
            get
            {
                return this._RegionForSaleByOwnerLink;
            }
            set
            {
                this._RegionForSaleByOwnerLink = value;
            }
        }


        /// <summary>
        /// Last member of DeepSearchResultsEntity. New properties need matching names in the result
        /// entries for the client to fill them.
        /// </summary>
        public string RegionForSaleLink
        {
            get
            {
                return this._RegionForSaleLink;
            }
            set
            {
                this._RegionForSaleLink = value;
            }
        }
    }
    
    /// <summary>
    /// Result type for GetUpdatedPropertyDetails and, like DeepSearchResultsEntity, a settable CLR
    /// type with no logic. The two share ZillowPropertyId, Street, ZipCode, City, State, Latitude,
    /// Longitude and HomeDetailsLink under the same names and types.
    /// </summary>
    public class UpdatedPropertyDetailsEntity
    {
        private int _ZillowPropertyId;
        /// <summary>
        /// Both page view counts are Nullable&lt;int&gt;. Nothing ties CurrentMonthPageViewCount to
        /// TotalMonthPageViewCount or checks that one is at most the other.
        /// </summary>
        private Nullable<int> _CurrentMonthPageViewCount;
        private Nullable<int> _TotalMonthPageViewCount;
        private string _Street;
        private string _ZipCode;
        private string _City;
        private string _State;
        private Nullable<double> _Latitude;
        private Nullable<double> _Longitude;
        /// <summary>
        /// The posting members are text, except the date in _PostingLastUpdatedDate.
        /// </summary>
        private string _PostingStatus;
        private string _PostingAgentName;
        /// <summary>
        /// The client matches members by name when filling an instance. The lowercase a in
        /// PostingagentProfileUrl and b in PostingAgentbrokerage are therefore part of that match,
        /// and renaming either one changes which value is stored there.
        /// </summary>
        private string _PostingagentProfileUrl;
        private string _PostingAgentbrokerage;
        private string _PostingType;
        /// <summary>
        /// The only DateTime in either entity, so unlike the text dates it can be compared and
        /// sorted directly once HasValue is checked.
        /// </summary>
        private Nullable<System.DateTime> _PostingLastUpdatedDate;
        private string _PostingExternalUrl;
        private string _PostingMls;
        private Nullable<double> _Price;
        /// <summary>
        /// This is the currency code of Price, text like the other currency fields.
        /// </summary>
        private string _PriceCurrency;
        private string _HomeDetailsLink;
        private string _PhotoGalleryLink;
        private string _HomeInfoLink;
        /// <summary>
        /// A Nullable&lt;short&gt;, so counts above 32767 cannot be held. _ImageUrl below is one
        /// string however many images are counted.
        /// </summary>
        private Nullable<short> _ImagesCount;
        private string _ImageUrl;
        /// <summary>
        /// Several EditedFacts members have the same types as facts in DeepSearchResultsEntity:
        /// EditedFactsUseCode and UseCode are strings, the bedroom, bathroom and square-foot
        /// members are Nullable&lt;double&gt;, and EditedFactsYearBuilt and YearBuilt are
        /// Nullable&lt;int&gt;.
        /// </summary>
        private string _EditedFactsUseCode;
        private Nullable<double> _EditedFactsBedrooms;
        private Nullable<double> _EditedFactsBathrooms;
        private Nullable<double> _EditedFactsFinishedSqFt;
        private Nullable<double> _EditedFactsLotSizeSqFt;
        private Nullable<int> _EditedFactsYearBuilt;
        /// <summary>
        /// Year updated and number of floors are nullable ints, and no range is checked.
        /// </summary>
        private Nullable<int> _EditedFactsYearUpdated;
        private Nullable<int> _EditedFactsNumberOfFloors;
        /// <summary>
        /// These EditedFacts members are free text. Any multi-valued content stays in one string
        /// and is not split here.
        /// </summary>
        private string _EditedFactsBasement;
        private string _EditedFactsRoof;
        private string _EditedFactsView;
        private string _EditedFactsParkingType;
        private string _EditedFactsHeatingSources;
        private string _EditedFactsHeatingSystem;
        private string _EditedFactsAppliances;
        private string _EditedFactsFloorCovering;
        private string _EditedFactsRooms;
        /// <summary>
        /// The description, neighborhood and school members are stored as given, with no length
        /// limit or trimming.
        /// </summary>
        private string _HomeDescription;
        private string _Neighborhood;
        private string _SchoolDistrict;
        private string _ElementarySchool;
        private string _MiddleSchool;
      

        /// <summary>
        /// As in DeepSearchResultsEntity, this is the only non-nullable value member of the class,
        /// so it reads 0 until it is set.
        /// </summary>
        public int ZillowPropertyId
        {
            get
            {
                return this._ZillowPropertyId;
            }
            set
            {
                this._ZillowPropertyId = value;
            }
        }


        public Nullable<int> CurrentMonthPageViewCount
        {
            get
            {
                return this._CurrentMonthPageViewCount;
            }
            set
            {
                this._CurrentMonthPageViewCount = value;
            }
        }


        public Nullable<int> TotalMonthPageViewCount
        {
            get
            {
                return this._TotalMonthPageViewCount;
            }
            set
            {
                this._TotalMonthPageViewCount = value;
            }
        }
       


        public string Street
        {
            get
            {
                return this._Street;
            }
            set
            {
                this._Street = value;
            }
        }


        public string ZipCode
        {
            get
            {
                return this._ZipCode;
            }
            set
            {
                this._ZipCode = value;
            }
        }


        public string City
        {
            get
            {
                return this._City;
            }
            set
            {
                this._City = value;
            }
        }


        public string State
        {
            get
            {
                return this._State;
            }
            set
            {
                this._State = value;
            }
        }


        public Nullable<double> Latitude
        {
            get
            {
                return this._Latitude;
            }
            set
            {
                this._Latitude = value;
            }
        }


        public Nullable<double> Longitude
        {
            get
            {
                return this._Longitude;
            }
            set
            {
                this._Longitude = value;
            }
        }


        public string PostingStatus
        {
            get
            {
                return this._PostingStatus;
            }
            set
            {
                this._PostingStatus = value;
            }
        }


        public string PostingAgentName
        {
            get
            {
                return this._PostingAgentName;
            }
            set
            {
                this._PostingAgentName = value;
            }
        }


        /// <summary>
        /// Keep this exact casing when referring to the member, because it is also the name the
        /// client matches.
        /// </summary>
        public string PostingagentProfileUrl
        {
            get
            {
                return this._PostingagentProfileUrl;
            }
            set
            {
                this._PostingagentProfileUrl = value;
            }
        }


        public string PostingAgentbrokerage
        {
            get
            {
                return this._PostingAgentbrokerage;
            }
            set
            {
                this._PostingAgentbrokerage = value;
            }
        }


        public string PostingType
        {
            get
            {
                return this._PostingType;
            }
            set
            {
                this._PostingType = value;
            }
        }


        /// <summary>
        /// The getter returns the nullable DateTime unchanged. No time-zone conversion is done
        /// here.
        /// </summary>
        public Nullable<System.DateTime> PostingLastUpdatedDate
        {
            get
            {
                return this._PostingLastUpdatedDate;
            }
            set
            {
                this._PostingLastUpdatedDate = value;
            }
        }


        public string PostingExternalUrl
        {
            get
            {
                return this._PostingExternalUrl;
            }
            set
            {
                this._PostingExternalUrl = value;
            }
        }


        public string PostingMls
        {
            get
            {
                return this._PostingMls;
            }
            set
            {
                this._PostingMls = value;
            }
        }


        /// <summary>
        /// A null Price means no amount was stored, which is distinct from 0.
        /// </summary>
        public Nullable<double> Price
        {
            get
            {
                return this._Price;
            }
            set
            {
                this._Price = value;
            }
        }


        public string PriceCurrency
        {
            get
            {
                return this._PriceCurrency;
            }
            set
            {
                this._PriceCurrency = value;
            }
        }


        public string HomeDetailsLink
        {
            get
            {
                return this._HomeDetailsLink;
            }
            set
            {
                this._HomeDetailsLink = value;
            }
        }


        public string PhotoGalleryLink
        {
            get
            {
                return this._PhotoGalleryLink;
            }
            set
            {
                this._PhotoGalleryLink = value;
            }
        }


        public string HomeInfoLink
        {
            get
            {
                return this._HomeInfoLink;
            }
            set
            {
                this._HomeInfoLink = value;
            }
        }


        /// <summary>
        /// Converting this to int is implicit and always succeeds, but going from int back to short
        /// needs an explicit cast.
        /// </summary>
        public Nullable<short> ImagesCount
        {
            get
            {
                return this._ImagesCount;
            }
            set
            {
                this._ImagesCount = value;
            }
        }


        public string ImageUrl
        {
            get
            {
                return this._ImageUrl;
            }
            set
            {
                this._ImageUrl = value;
            }
        }


        public string EditedFactsUseCode
        {
            get
            {
                return this._EditedFactsUseCode;
            }
            set
            {
                this._EditedFactsUseCode = value;
            }
        }


        public Nullable<double> EditedFactsBedrooms
        {
            get
            {
                return this._EditedFactsBedrooms;
            }
            set
            {
                this._EditedFactsBedrooms = value;
            }
        }


        public Nullable<double> EditedFactsBathrooms
        {
            get
            {
                return this._EditedFactsBathrooms;
            }
            set
            {
                this._EditedFactsBathrooms = value;
            }
        }


        public Nullable<double> EditedFactsFinishedSqFt
        {
            get
            {
                return this._EditedFactsFinishedSqFt;
            }
            set
            {
                this._EditedFactsFinishedSqFt = value;
            }
        }


        public Nullable<double> EditedFactsLotSizeSqFt
        {
            get
            {
                return this._EditedFactsLotSizeSqFt;
            }
            set
            {
                this._EditedFactsLotSizeSqFt = value;
            }
        }


        public Nullable<int> EditedFactsYearBuilt
        {
            get
            {
                return this._EditedFactsYearBuilt;
            }
            set
            {
                this._EditedFactsYearBuilt = value;
            }
        }


        public Nullable<int> EditedFactsYearUpdated
        {
            get
            {
                return this._EditedFactsYearUpdated;
            }
            set
            {
                this._EditedFactsYearUpdated = value;
            }
        }


        public Nullable<int> EditedFactsNumberOfFloors
        {
            get
            {
                return this._EditedFactsNumberOfFloors;
            }
            set
            {
                this._EditedFactsNumberOfFloors = value;
            }
        }


        public string EditedFactsBasement
        {
            get
            {
                return this._EditedFactsBasement;
            }
            set
            {
                this._EditedFactsBasement = value;
            }
        }


        public string EditedFactsRoof
        {
            get
            {
                return this._EditedFactsRoof;
            }
            set
            {
                this._EditedFactsRoof = value;
            }
        }


        public string EditedFactsView
        {
            get
            {
                return this._EditedFactsView;
            }
            set
            {
                this._EditedFactsView = value;
            }
        }


        public string EditedFactsParkingType
        {
            get
            {
                return this._EditedFactsParkingType;
            }
            set
            {
                this._EditedFactsParkingType = value;
            }
        }


        public string EditedFactsHeatingSources
        {
            get
            {
                return this._EditedFactsHeatingSources;
            }
            set
            {
                this._EditedFactsHeatingSources = value;
            }
        }


        public string EditedFactsHeatingSystem
        {
            get
            {
                return this._EditedFactsHeatingSystem;
            }
            set
            {
                this._EditedFactsHeatingSystem = value;
            }
        }


        public string EditedFactsAppliances
        {
            get
            {
                return this._EditedFactsAppliances;
            }
            set
            {
                this._EditedFactsAppliances = value;
            }
        }


        public string EditedFactsFloorCovering
        {
            get
            {
                return this._EditedFactsFloorCovering;
            }
            set
            {
                this._EditedFactsFloorCovering = value;
            }
        }


        public string EditedFactsRooms
        {
            get
            {
                return this._EditedFactsRooms;
            }
            set
            {
                this._EditedFactsRooms = value;
            }
        }


        public string HomeDescription
        {
            get
            {
                return this._HomeDescription;
            }
            set
            {
                this._HomeDescription = value;
            }
        }


        public string Neighborhood
        {
            get
            {
                return this._Neighborhood;
            }
            set
            {
                this._Neighborhood = value;
            }
        }


        public string SchoolDistrict
        {
            get
            {
                return this._SchoolDistrict;
            }
            set
            {
                this._SchoolDistrict = value;
            }
        }


        public string ElementarySchool
        {
            get
            {
                return this._ElementarySchool;
            }
            set
            {
                this._ElementarySchool = value;
            }
        }


        /// <summary>
        /// Last member of UpdatedPropertyDetailsEntity. Like the others it only stores and returns
        /// its field.
        /// </summary>
        public string MiddleSchool
        {
            get
            {
                return this._MiddleSchool;
            }
            set
            {
                this._MiddleSchool = value;
            }
        }
    }

    /// <summary>
    /// Builds queries for three service operations under the service root given to the constructor.
    /// Each method only composes a DataServiceQuery. No request is sent until the caller enumerates
    /// it or calls Execute, and each enumeration sends a new request.
    /// </summary>
    public class PropertyDetailsApiContainer : DataServiceContext
    {
        /// <summary>
        /// Only the service root reaches the base context, and no other settings are made here.
        /// Settings such as Credentials can be assigned on the instance before a query runs, for
        /// example from MarketPlaceCredentials.GetCredentials.
        /// </summary>
        public PropertyDetailsApiContainer(Uri serviceRoot) : 
                base(serviceRoot)
        {
        }

        /// <summary>
        /// Neither int is range-checked, so 0 or a negative ComparablesCount is sent as given.
        /// </summary>
        public DataServiceQuery<DeepComparablesEntity> GetDeepComparables(int ZillowPropertyID, int ComparablesCount)
        {
            // CreateQuery takes the service operation name, which is appended to the service root.
            // Each AddQueryOption returns a new query with one more custom option, so the chain
            // keeps both options. The ints go out unquoted: 123 and 5 give ZillowPropertyID=123
            // and ComparablesCount=5.
            DataServiceQuery<DeepComparablesEntity> query = this.CreateQuery<DeepComparablesEntity>("GetDeepComparables").AddQueryOption("ZillowPropertyID", ZillowPropertyID).AddQueryOption("ComparablesCount", ComparablesCount);
            return query;
        }

        /// <summary>
        /// Both arguments are required. A null throws ArgumentNullException before any query is
        /// built, and Address is checked first, so when both are null the error names Address.
        /// </summary>
        public DataServiceQuery<AzureMarketPlace.Helpers.Zillow.DeepSearchResultsEntity> GetDeepSearchResults(string Address, string CityStateAndZipCode)
        {
            DataServiceQuery<AzureMarketPlace.Helpers.Zillow.DeepSearchResultsEntity> res;
            if (Address == null)
            {
                throw new ArgumentNullException("Address", "Address value cannot be null");
            }
            if (CityStateAndZipCode == null)
            {
                throw new ArgumentNullException("CityStateAndZipCode", "CityStateAndZipCode value cannot be null");
            }
            // The query starts with no options. Address is added before CityStateAndZipCode, so
            // that is their order in the query string.
            res = this.CreateQuery<AzureMarketPlace.Helpers.Zillow.DeepSearchResultsEntity>("GetDeepSearchResults");
            if ((Address != null))
            {
                // Text values are percent-escaped with Uri.EscapeDataString and then wrapped in
                // single quotes, the OData string literal form; the ints in the other two methods
                // get neither. For example, "a b" is passed as 'a%20b'. The result is assigned
                // back to res because AddQueryOption returns a new query rather than changing res.
                res = res.AddQueryOption("Address", ("\'" + (Uri.EscapeDataString(Address) + "\'")));
            }
            if ((CityStateAndZipCode != null))
            {
                // CityStateAndZipCode gets the same escaping and quoting: "x, y" is passed as
                // 'x%2C%20y'.
                res = res.AddQueryOption("CityStateAndZipCode", ("\'" + (Uri.EscapeDataString(CityStateAndZipCode) + "\'")));
            }
            // The query is returned unexecuted. When it is enumerated, each result entry is read
            // into a DeepSearchResultsEntity.
            return res;
        }

        /// <summary>
        /// Adds the single int option ZillowPropertyID, unquoted as in GetDeepComparables, so 123
        /// gives ZillowPropertyID=123. There is no argument check, and 0 or a negative id is sent
        /// as given.
        /// </summary>
        public DataServiceQuery<UpdatedPropertyDetailsEntity> GetUpdatedPropertyDetails(int ZillowPropertyID)
        {
            DataServiceQuery<UpdatedPropertyDetailsEntity> query = this.CreateQuery<UpdatedPropertyDetailsEntity>("GetUpdatedPropertyDetails").AddQueryOption("ZillowPropertyID", ZillowPropertyID);
            // Like the other methods, this returns the query without sending it. The request goes
            // out only when the query is enumerated or executed.
            return query;
        }
    }
}
