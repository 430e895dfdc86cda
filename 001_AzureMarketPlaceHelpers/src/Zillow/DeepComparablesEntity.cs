/*
 * Holds one flat record that pairs a scored property with a second, "Principal"-prefixed property.
 * Each carries an address, links, physical facts, sale history and valuation figures, and the
 * scored one also has three tiers of regional data (neighborhood, city, state). Every public
 * property is a plain get/set over its own private backing field, with no validation, conversion
 * or change notification, so the object is only as consistent as whatever fills it. Most numeric
 * members are nullable, so a missing figure stays null instead of becoming zero. Dates and
 * timestamps are kept as strings and are never parsed here.
 */
namespace AzureMarketPlace.Helpers.Zillow
{
    #region Namespaces

    using System;
    using System.Data.Services;
    using System.Data.Services.Common;
    using System.ServiceModel.Web;
    #endregion

    /// <summary>
    /// Mutable data holder with only the implicit parameterless constructor, so it starts empty and
    /// is filled member by member in any order. No member reads another, so nothing checks that an
    /// amount and its currency, or a range's low and high ends, are set together or agree.
    /// </summary>
    public class DeepComparablesEntity
    {
        #region Variables

        /// <summary>
        /// Non-nullable, so a new instance reports 0 here rather than "missing"; a caller cannot
        /// tell an unset ID from a real 0.
        /// </summary>
        private Int32 _ZillowPropertyId;
        /// <summary>
        /// Also non-nullable and defaults to 0.0. Unlike the ID it has no Principal counterpart, so
        /// it belongs to the unprefixed property alone.
        /// </summary>
        private double _Score;
        /// <summary>
        /// Link fields store whatever string is assigned; nothing checks that it is a well-formed
        /// URI, and null simply means not supplied.
        /// </summary>
        private string _HomeDetailsLink;
        private string _GraphsAndDataLink;
        private string _MapThisHomeLink;
        private string _MyEstimatorLink;
        private string _MyZestimatorLink;
        private string _ComparablesLink;
        /// <summary>
        /// Address parts are separate strings. Because ZipCode is text rather than a number, a
        /// value with leading zeros such as "02134" keeps them when read back.
        /// </summary>
        private string _Street;
        private string _ZipCode;
        private string _City;
        private string _State;
        /// <summary>
        /// Latitude and longitude are independent nullables, so one can be set while the other
        /// stays null, and neither is limited to its usual range of -90..90 or -180..180.
        /// </summary>
        private double? _Latitude;
        private double? _Longitude;
        /// <summary>
        /// A short? holds values up to 32767, which is enough for a four-digit year. Assigning an
        /// int needs an explicit cast by the caller, and in an unchecked context an out-of-range
        /// value wraps instead of failing.
        /// </summary>
        private short? _TaxAssessmentYear;
        private double? _TaxAssessment;
        /// <summary>
        /// YearBuilt is int? while TaxAssessmentYear is short?. Copying short? into int? is
        /// implicit, but the reverse needs an explicit cast.
        /// </summary>
        private int? _YearBuilt;
        private double? _LotSizeSqFt;
        private double? _FinishedSqFt;
        /// <summary>
        /// Bathroom and bedroom counts are doubles, so fractional counts such as 2.5 are stored
        /// exactly, because 2.5 is representable in binary.
        /// </summary>
        private double? _Bathrooms;
        private double? _Bedrooms;
        /// <summary>
        /// The sale date is free text with no enforced format. Comparing two of these values orders
        /// them character by character, not by time, unless every producer uses the same
        /// fixed-width, most-significant-first layout.
        /// </summary>
        private string _LastSoldDate;
        /// <summary>
        /// The price carries no unit of its own. Any sum or comparison across records has to check
        /// first that the paired currency strings match.
        /// </summary>
        private double? _LastSoldPrice;
        private string _LastSoldPriceCurrency;
        /// <summary>
        /// Every money-like figure from here on has its own currency string. Two figures on the
        /// same record can therefore carry different currencies, and nothing here reconciles them.
        /// </summary>
        private double? _ZestimateAmount;
        private string _ZestimateAmountCurrency;
        private string _ZestimateLastUpdated;
        /// <summary>
        /// The change value and the bool? flag below are stored separately. The flag has three
        /// states (true, false, null), so a reader must treat null as distinct from false.
        /// </summary>
        private double? _ZestimateOneWeekChange;
        private bool? _ZestimateOneWeekChangeDeprecated;
        /// <summary>
        /// The change amount, its int? duration and its currency are three independent nullables,
        /// so any of them can be present without the others.
        /// </summary>
        private double? _ZestimateValueChange;
        private int? _ZestimateValueChangeDuration;
        private string _ZestimateValueChangeCurrency;
        /// <summary>
        /// Low and high are stored separately, and no ordering between them is enforced. A width is
        /// computed by the caller, for example 240000 minus 200000 gives 40000. If either end is
        /// null, the lifted double? subtraction yields null rather than throwing.
        /// </summary>
        private double? _ZestimateValuationRangeLow;
        private string _ZestimateValuationRangeLowCurrency;
        private double? _ZestimateValuationRangeHigh;
        private string _ZestimateValuationRangeHighCurrency;
        /// <summary>
        /// A nullable double with no range check, so any value, including NaN, is kept as assigned.
        /// </summary>
        private double? _ZestimatePercentile;
        /// <summary>
        /// Start of the regional block. The neighborhood, city and state tiers each have the same
        /// seven members: region id, name, index value, one-year change and three links.
        /// </summary>
        private int? _LocalRealEstateNeighborhoodRegionId;
        private string _LocalRealEstateNeighborhoodName;
        /// <summary>
        /// The index value is an int? while its one-year change is a double?. Assigning a double to
        /// the value needs an explicit cast, which truncates toward zero, so 250000.9 becomes
        /// 250000.
        /// </summary>
        private int? _LocalRealEstateNeighborhoodZindexValue;
        private double? _LocalRealEstateNeighborhoodZindexOneYearChange;
        private string _LocalRealEstateNeighborhoodOverviewLink;
        private string _LocalRealEstateNeighborhoodForSaleByOwnerLink;
        private string _LocalRealEstateNeighborhoodForSaleLink;
        /// <summary>
        /// City tier, the same shape as the neighborhood tier above, with independent nulls, so a
        /// city can be filled while the neighborhood stays empty.
        /// </summary>
        private int? _LocalRealEstateCityRegionId;
        private string _LocalRealEstateCityName;
        private int? _LocalRealEstateCityZindexValue;
        private double? _LocalRealEstateCityZindexOneYearChange;
        private string _LocalRealEstateCityOverviewLink;
        private string _LocalRealEstateCityForSaleByOwnerLink;
        private string _LocalRealEstateCityForSaleLink;
        /// <summary>
        /// State tier, the last of the three. There are no regional tiers for the Principal
        /// property.
        /// </summary>
        private int? _LocalRealEstateStateRegionId;
        private string _LocalRealEstateStateName;
        private int? _LocalRealEstateStateZindexValue;
        private double? _LocalRealEstateStateZindexOneYearChange;
        private string _LocalRealEstateStateOverviewLink;
        private string _LocalRealEstateStateForSaleByOwnerLink;
        private string _LocalRealEstateStateForSaleLink;
        /// <summary>
        /// Start of the Principal block. It mirrors the 36 unprefixed members from the property ID
        /// through the percentile, leaving out Score. Declared as int where the unprefixed ID uses
        /// Int32; these are the same type, so the two IDs compare directly.
        /// </summary>
        private int _PrincipalZillowPropertyId;
        private string _PrincipalHomeDetailsLink;
        private string _PrincipalGraphsAndDataLink;
        private string _PrincipalMapThisHomeLink;
        private string _PrincipalMyEstimatorLink;
        private string _PrincipalMyZestimatorLink;
        private string _PrincipalComparablesLink;
        private string _PrincipalStreet;
        private string _PrincipalZipCode;
        private string _PrincipalCity;
        private string _PrincipalState;
        /// <summary>
        /// Principal coordinates are nullable and independent of the unprefixed ones. A distance
        /// between the two properties needs all four values non-null.
        /// </summary>
        private double? _PrincipalLatitude;
        private double? _PrincipalLongitude;
        private short? _PrincipalTaxAssessmentYear;
        private double? _PrincipalTaxAssessment;
        private int? _PrincipalYearBuilt;
        private double? _PrincipalLotSizeSqFt;
        private double? _PrincipalFinishedSqFt;
        private double? _PrincipalBathrooms;
        private double? _PrincipalBedrooms;
        private string _PrincipalLastSoldDate;
        /// <summary>
        /// This price is, like the unprefixed one, only meaningful together with
        /// PrincipalLastSoldPriceCurrency.
        /// </summary>
        private double? _PrincipalLastSoldPrice;
        private string _PrincipalLastSoldPriceCurrency;
        private double? _PrincipalZestimateAmount;
        private string _PrincipalZestimateAmountCurrency;
        private string _PrincipalZestimateLastUpdated;
        private double? _PrincipalZestimateOneWeekChange;
        private bool? _PrincipalZestimateOneWeekChangeDeprecated;
        private double? _PrincipalZestimateValueChange;
        private int? _PrincipalZestimateValueChangeDuration;
        private string _PrincipalZestimateValueChangeCurrency;
        /// <summary>
        /// Principal valuation range ends, again unordered and individually nullable.
        /// </summary>
        private double? _PrincipalZestimateValuationRangeLow;
        private string _PrincipalZestimateValuationRangeLowCurrency;
        private double? _PrincipalZestimateValuationRangeHigh;
        private string _PrincipalZestimateValuationRangeHighCurrency;
        private double? _PrincipalZestimatePercentile;
        #endregion

        #region Properties

        /// <summary>
        /// Int32 is the C# int. The getter returns the field as stored, 0 if never assigned.
        /// </summary>
        public Int32 ZillowPropertyId
        {
            get { return _ZillowPropertyId; }
            set { _ZillowPropertyId = value; }
        }

        /// <summary>
        /// The setter stores any double, including NaN or infinities. NaN compares false with every
        /// value, including itself, which affects any sort or filter on Score.
        /// </summary>
        public double Score
        {
            get { return _Score; }
            set { _Score = value; }
        }

        public string HomeDetailsLink
        {
            get { return _HomeDetailsLink; }
            set { _HomeDetailsLink = value; }
        }

        public string GraphsAndDataLink
        {
            get { return _GraphsAndDataLink; }
            set { _GraphsAndDataLink = value; }
        }

        public string MapThisHomeLink
        {
            get { return _MapThisHomeLink; }
            set { _MapThisHomeLink = value; }
        }

        public string MyEstimatorLink
        {
            get { return _MyEstimatorLink; }
            set { _MyEstimatorLink = value; }
        }

        public string MyZestimatorLink
        {
            get { return _MyZestimatorLink; }
            set { _MyZestimatorLink = value; }
        }

        public string ComparablesLink
        {
            get { return _ComparablesLink; }
            set { _ComparablesLink = value; }
        }

        public string Street
        {
            get { return _Street; }
            set { _Street = value; }
        }

        public string ZipCode
        {
            get { return _ZipCode; }
            set { _ZipCode = value; }
        }

        public string City
        {
            get { return _City; }
            set { _City = value; }
        }

        public string State
        {
            get { return _State; }
            set { _State = value; }
        }

        /// <summary>
        /// A reader gets a double? and should test HasValue or use a fallback such as Latitude ?? 0
        /// before doing arithmetic. Reading .Value on null throws InvalidOperationException.
        /// </summary>
        public double? Latitude
        {
            get { return _Latitude; }
            set { _Latitude = value; }
        }

        public double? Longitude
        {
            get { return _Longitude; }
            set { _Longitude = value; }
        }

        /// <summary>
        /// Returns null when no year was set, not 0.
        /// </summary>
        public short? TaxAssessmentYear
        {
            get { return _TaxAssessmentYear; }
            set { _TaxAssessmentYear = value; }
        }

        public double? TaxAssessment
        {
            get { return _TaxAssessment; }
            set { _TaxAssessment = value; }
        }

        public int? YearBuilt
        {
            get { return _YearBuilt; }
            set { _YearBuilt = value; }
        }

        public double? LotSizeSqFt
        {
            get { return _LotSizeSqFt; }
            set { _LotSizeSqFt = value; }
        }

        public double? FinishedSqFt
        {
            get { return _FinishedSqFt; }
            set { _FinishedSqFt = value; }
        }

        public double? Bathrooms
        {
            get { return _Bathrooms; }
            set { _Bathrooms = value; }
        }

        public double? Bedrooms
        {
            get { return _Bedrooms; }
            set { _Bedrooms = value; }
        }

        /// <summary>
        /// Returned exactly as stored, with no trimming or parsing.
        /// </summary>
        public string LastSoldDate
        {
            get { return _LastSoldDate; }
            set { _LastSoldDate = value; }
        }

        /// <summary>
        /// The lifted comparison LastSoldPrice &gt; 100000 is false when the price is null, so
        /// null-priced records silently drop out of such filters.
        /// </summary>
        public double? LastSoldPrice
        {
            get { return _LastSoldPrice; }
            set { _LastSoldPrice = value; }
        }

        public string LastSoldPriceCurrency
        {
            get { return _LastSoldPriceCurrency; }
            set { _LastSoldPriceCurrency = value; }
        }

        public double? ZestimateAmount
        {
            get { return _ZestimateAmount; }
            set { _ZestimateAmount = value; }
        }

        public string ZestimateAmountCurrency
        {
            get { return _ZestimateAmountCurrency; }
            set { _ZestimateAmountCurrency = value; }
        }

        public string ZestimateLastUpdated
        {
            get { return _ZestimateLastUpdated; }
            set { _ZestimateLastUpdated = value; }
        }

        public double? ZestimateOneWeekChange
        {
            get { return _ZestimateOneWeekChange; }
            set { _ZestimateOneWeekChange = value; }
        }

        /// <summary>
        /// Returns the stored three-state value. Using it in an if needs == true or
        /// GetValueOrDefault(), because a bool? does not convert implicitly to bool.
        /// </summary>
        public bool? ZestimateOneWeekChangeDeprecated
        {
            get { return _ZestimateOneWeekChangeDeprecated; }
            set { _ZestimateOneWeekChangeDeprecated = value; }
        }

        public double? ZestimateValueChange
        {
            get { return _ZestimateValueChange; }
            set { _ZestimateValueChange = value; }
        }

        public int? ZestimateValueChangeDuration
        {
            get { return _ZestimateValueChangeDuration; }
            set { _ZestimateValueChangeDuration = value; }
        }

        public string ZestimateValueChangeCurrency
        {
            get { return _ZestimateValueChangeCurrency; }
            set { _ZestimateValueChangeCurrency = value; }
        }

        /// <summary>
        /// Reads the low end as assigned. The matching high end is a separate property with its own
        /// null state.
        /// </summary>
        public double? ZestimateValuationRangeLow
        {
            get { return _ZestimateValuationRangeLow; }
            set { _ZestimateValuationRangeLow = value; }
        }

        public string ZestimateValuationRangeLowCurrency
        {
            get { return _ZestimateValuationRangeLowCurrency; }
            set { _ZestimateValuationRangeLowCurrency = value; }
        }

        public double? ZestimateValuationRangeHigh
        {
            get { return _ZestimateValuationRangeHigh; }
            set { _ZestimateValuationRangeHigh = value; }
        }

        public string ZestimateValuationRangeHighCurrency
        {
            get { return _ZestimateValuationRangeHighCurrency; }
            set { _ZestimateValuationRangeHighCurrency = value; }
        }

        public double? ZestimatePercentile
        {
            get { return _ZestimatePercentile; }
            set { _ZestimatePercentile = value; }
        }

        /// <summary>
        /// The region ID is nullable, so, unlike ZillowPropertyId, an unset ID reads as null rather
        /// than 0.
        /// </summary>
        public int? LocalRealEstateNeighborhoodRegionId
        {
            get { return _LocalRealEstateNeighborhoodRegionId; }
            set { _LocalRealEstateNeighborhoodRegionId = value; }
        }

        public string LocalRealEstateNeighborhoodName
        {
            get { return _LocalRealEstateNeighborhoodName; }
            set { _LocalRealEstateNeighborhoodName = value; }
        }

        /// <summary>
        /// The int? index value can hold up to 2147483647. Anything larger must be clamped or
        /// rejected by the caller before the cast.
        /// </summary>
        public int? LocalRealEstateNeighborhoodZindexValue
        {
            get { return _LocalRealEstateNeighborhoodZindexValue; }
            set { _LocalRealEstateNeighborhoodZindexValue = value; }
        }

        public double? LocalRealEstateNeighborhoodZindexOneYearChange
        {
            get { return _LocalRealEstateNeighborhoodZindexOneYearChange; }
            set { _LocalRealEstateNeighborhoodZindexOneYearChange = value; }
        }

        public string LocalRealEstateNeighborhoodOverviewLink
        {
            get { return _LocalRealEstateNeighborhoodOverviewLink; }
            set { _LocalRealEstateNeighborhoodOverviewLink = value; }
        }

        public string LocalRealEstateNeighborhoodForSaleByOwnerLink
        {
            get { return _LocalRealEstateNeighborhoodForSaleByOwnerLink; }
            set { _LocalRealEstateNeighborhoodForSaleByOwnerLink = value; }
        }

        public string LocalRealEstateNeighborhoodForSaleLink
        {
            get { return _LocalRealEstateNeighborhoodForSaleLink; }
            set { _LocalRealEstateNeighborhoodForSaleLink = value; }
        }

        /// <summary>
        /// City counterpart of the neighborhood region ID, with the same null behavior.
        /// </summary>
        public int? LocalRealEstateCityRegionId
        {
            get { return _LocalRealEstateCityRegionId; }
            set { _LocalRealEstateCityRegionId = value; }
        }

        public string LocalRealEstateCityName
        {
            get { return _LocalRealEstateCityName; }
            set { _LocalRealEstateCityName = value; }
        }

        public int? LocalRealEstateCityZindexValue
        {
            get { return _LocalRealEstateCityZindexValue; }
            set { _LocalRealEstateCityZindexValue = value; }
        }

        public double? LocalRealEstateCityZindexOneYearChange
        {
            get { return _LocalRealEstateCityZindexOneYearChange; }
            set { _LocalRealEstateCityZindexOneYearChange = value; }
        }

        public string LocalRealEstateCityOverviewLink
        {
            get { return _LocalRealEstateCityOverviewLink; }
            set { _LocalRealEstateCityOverviewLink = value; }
        }

        public string LocalRealEstateCityForSaleByOwnerLink
        {
            get { return _LocalRealEstateCityForSaleByOwnerLink; }
            set { _LocalRealEstateCityForSaleByOwnerLink = value; }
        }

        public string LocalRealEstateCityForSaleLink
        {
            get { return _LocalRealEstateCityForSaleLink; }
            set { _LocalRealEstateCityForSaleLink = value; }
        }

        /// <summary>
        /// State counterpart. All three tier IDs are independent, so no tier is required to be set.
        /// </summary>
        public int? LocalRealEstateStateRegionId
        {
            get { return _LocalRealEstateStateRegionId; }
            set { _LocalRealEstateStateRegionId = value; }
        }

        public string LocalRealEstateStateName
        {
            get { return _LocalRealEstateStateName; }
            set { _LocalRealEstateStateName = value; }
        }

        public int? LocalRealEstateStateZindexValue
        {
            get { return _LocalRealEstateStateZindexValue; }
            set { _LocalRealEstateStateZindexValue = value; }
        }

        public double? LocalRealEstateStateZindexOneYearChange
        {
            get { return _LocalRealEstateStateZindexOneYearChange; }
            set { _LocalRealEstateStateZindexOneYearChange = value; }
        }

        public string LocalRealEstateStateOverviewLink
        {
            get { return _LocalRealEstateStateOverviewLink; }
            set { _LocalRealEstateStateOverviewLink = value; }
        }

        public string LocalRealEstateStateForSaleByOwnerLink
        {
            get { return _LocalRealEstateStateForSaleByOwnerLink; }
            set { _LocalRealEstateStateForSaleByOwnerLink = value; }
        }

        public string LocalRealEstateStateForSaleLink
        {
            get { return _LocalRealEstateStateForSaleLink; }
            set { _LocalRealEstateStateForSaleLink = value; }
        }

        /// <summary>
        /// Non-nullable like ZillowPropertyId. Comparing the two IDs returns true on a fresh
        /// instance because both default to 0.
        /// </summary>
        public int PrincipalZillowPropertyId
        {
            get { return _PrincipalZillowPropertyId; }
            set { _PrincipalZillowPropertyId = value; }
        }

        public string PrincipalHomeDetailsLink
        {
            get { return _PrincipalHomeDetailsLink; }
            set { _PrincipalHomeDetailsLink = value; }
        }

        public string PrincipalGraphsAndDataLink
        {
            get { return _PrincipalGraphsAndDataLink; }
            set { _PrincipalGraphsAndDataLink = value; }
        }

        public string PrincipalMapThisHomeLink
        {
            get { return _PrincipalMapThisHomeLink; }
            set { _PrincipalMapThisHomeLink = value; }
        }

        public string PrincipalMyEstimatorLink
        {
            get { return _PrincipalMyEstimatorLink; }
            set { _PrincipalMyEstimatorLink = value; }
        }

        public string PrincipalMyZestimatorLink
        {
            get { return _PrincipalMyZestimatorLink; }
            set { _PrincipalMyZestimatorLink = value; }
        }

        public string PrincipalComparablesLink
        {
            get { return _PrincipalComparablesLink; }
            set { _PrincipalComparablesLink = value; }
        }

        public string PrincipalStreet
        {
            get { return _PrincipalStreet; }
            set { _PrincipalStreet = value; }
        }

        public string PrincipalZipCode
        {
            get { return _PrincipalZipCode; }
            set { _PrincipalZipCode = value; }
        }

        public string PrincipalCity
        {
            get { return _PrincipalCity; }
            set { _PrincipalCity = value; }
        }

        public string PrincipalState
        {
            get { return _PrincipalState; }
            set { _PrincipalState = value; }
        }

        /// <summary>
        /// Principal latitude, a double? read back as stored.
        /// </summary>
        public double? PrincipalLatitude
        {
            get { return _PrincipalLatitude; }
            set { _PrincipalLatitude = value; }
        }

        public double? PrincipalLongitude
        {
            get { return _PrincipalLongitude; }
            set { _PrincipalLongitude = value; }
        }

        public short? PrincipalTaxAssessmentYear
        {
            get { return _PrincipalTaxAssessmentYear; }
            set { _PrincipalTaxAssessmentYear = value; }
        }

        public double? PrincipalTaxAssessment
        {
            get { return _PrincipalTaxAssessment; }
            set { _PrincipalTaxAssessment = value; }
        }

        public int? PrincipalYearBuilt
        {
            get { return _PrincipalYearBuilt; }
            set { _PrincipalYearBuilt = value; }
        }

        public double? PrincipalLotSizeSqFt
        {
            get { return _PrincipalLotSizeSqFt; }
            set { _PrincipalLotSizeSqFt = value; }
        }

        public double? PrincipalFinishedSqFt
        {
            get { return _PrincipalFinishedSqFt; }
            set { _PrincipalFinishedSqFt = value; }
        }

        public double? PrincipalBathrooms
        {
            get { return _PrincipalBathrooms; }
            set { _PrincipalBathrooms = value; }
        }

        public double? PrincipalBedrooms
        {
            get { return _PrincipalBedrooms; }
            set { _PrincipalBedrooms = value; }
        }

        public string PrincipalLastSoldDate
        {
            get { return _PrincipalLastSoldDate; }
            set { _PrincipalLastSoldDate = value; }
        }

        public double? PrincipalLastSoldPrice
        {
            get { return _PrincipalLastSoldPrice; }
            set { _PrincipalLastSoldPrice = value; }
        }

        public string PrincipalLastSoldPriceCurrency
        {
            get { return _PrincipalLastSoldPriceCurrency; }
            set { _PrincipalLastSoldPriceCurrency = value; }
        }

        /// <summary>
        /// The Principal amount follows the same null rules as ZestimateAmount. Subtracting one
        /// from the other with the lifted operator gives null if either is missing.
        /// </summary>
        public double? PrincipalZestimateAmount
        {
            get { return _PrincipalZestimateAmount; }
            set { _PrincipalZestimateAmount = value; }
        }

        public string PrincipalZestimateAmountCurrency
        {
            get { return _PrincipalZestimateAmountCurrency; }
            set { _PrincipalZestimateAmountCurrency = value; }
        }

        public string PrincipalZestimateLastUpdated
        {
            get { return _PrincipalZestimateLastUpdated; }
            set { _PrincipalZestimateLastUpdated = value; }
        }

        public double? PrincipalZestimateOneWeekChange
        {
            get { return _PrincipalZestimateOneWeekChange; }
            set { _PrincipalZestimateOneWeekChange = value; }
        }

        /// <summary>
        /// A three-state flag like its unprefixed counterpart, so null is distinct from false.
        /// </summary>
        public bool? PrincipalZestimateOneWeekChangeDeprecated
        {
            get { return _PrincipalZestimateOneWeekChangeDeprecated; }
            set { _PrincipalZestimateOneWeekChangeDeprecated = value; }
        }

        public double? PrincipalZestimateValueChange
        {
            get { return _PrincipalZestimateValueChange; }
            set { _PrincipalZestimateValueChange = value; }
        }

        public int? PrincipalZestimateValueChangeDuration
        {
            get { return _PrincipalZestimateValueChangeDuration; }
            set { _PrincipalZestimateValueChangeDuration = value; }
        }

        public string PrincipalZestimateValueChangeCurrency
        {
            get { return _PrincipalZestimateValueChangeCurrency; }
            set { _PrincipalZestimateValueChangeCurrency = value; }
        }

        public double? PrincipalZestimateValuationRangeLow
        {
            get { return _PrincipalZestimateValuationRangeLow; }
            set { _PrincipalZestimateValuationRangeLow = value; }
        }

        public string PrincipalZestimateValuationRangeLowCurrency
        {
            get { return _PrincipalZestimateValuationRangeLowCurrency; }
            set { _PrincipalZestimateValuationRangeLowCurrency = value; }
        }

        public double? PrincipalZestimateValuationRangeHigh
        {
            get { return _PrincipalZestimateValuationRangeHigh; }
            set { _PrincipalZestimateValuationRangeHigh = value; }
        }

        public string PrincipalZestimateValuationRangeHighCurrency
        {
            get { return _PrincipalZestimateValuationRangeHighCurrency; }
            set { _PrincipalZestimateValuationRangeHighCurrency = value; }
        }

        /// <summary>
        /// The last Principal member, mirroring ZestimatePercentile and likewise unchecked.
        /// </summary>
        public double? PrincipalZestimatePercentile
        {
            get { return _PrincipalZestimatePercentile; }
            set { _PrincipalZestimatePercentile = value; }
        }
        #endregion
    }
}
