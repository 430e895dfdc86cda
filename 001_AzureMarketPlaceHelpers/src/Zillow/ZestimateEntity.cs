/*
 * Declares three data classes: a per-home record with links, address, coordinates, estimate
 * figures and region ids; a comparables record that pairs one home's fields with a second,
 * Principal-prefixed copy of the same fields; and a small chart record. Each member is a private
 * backing field behind a public get/set property with no logic, validation or conversion, so
 * whatever is assigned is returned unchanged. Optional numbers are Nullable, so a missing value
 * stays null instead of becoming 0. Amounts and their currency codes sit in separate string
 * fields, and no field is checked against another.
 */
using System;
using System.Data.Services.Client;
namespace AzureMarketPlace.Helpers.Zillow
{
    /// <summary>
    /// Flat record for one home. The int ZillowPropertyId is its only non-nullable field, so it is
    /// the one value that always holds a number (0 when unset), and every other field may be null.
    /// It has only public get/set properties and the implicit parameterless constructor, so it can
    /// be filled by property name, which makes the property names part of its contract.
    /// </summary>
    public class ZestimateEntity
    {
        /// <summary>
        /// A plain int, unlike the nullable region ids below, so an unset id cannot be told apart
        /// from a real 0.
        /// </summary>
        private int _ZillowPropertyId;
        /// <summary>
        /// The link fields are raw strings, and nothing here checks that they are well-formed URIs,
        /// so a caller must parse them before use.
        /// </summary>
        private string _HomeDetailsLink;
        private string _GraphsAndDataLink;
        private string _MapThisHomeLink;
        /// <summary>
        /// MyEstimatorLink and MyZestimatorLink are two distinct fields with near-identical names,
        /// so setting one leaves the other null.
        /// </summary>
        private string _MyEstimatorLink;
        private string _MyZestimatorLink;
        private string _ComparablesLink;
        /// <summary>
        /// The address parts are separate strings. ZipCode is text rather than a number, which
        /// keeps leading zeros: 02134 stays five characters.
        /// </summary>
        private string _Street;
        private string _ZipCode;
        private string _City;
        private string _State;
        /// <summary>
        /// Latitude and Longitude are nullable doubles with no range check. Either may be set
        /// without the other, so a caller needs both HasValue checks before treating them as a
        /// coordinate pair.
        /// </summary>
        private Nullable<double> _Latitude;
        private Nullable<double> _Longitude;
        /// <summary>
        /// Nothing pairs the amount with its currency, so code that formats the amount has to read
        /// ZestimateAmountCurrency alongside it.
        /// </summary>
        private Nullable<double> _ZestimateAmount;
        private string _ZestimateAmountCurrency;
        /// <summary>
        /// Kept as text, not DateTime, so no parsing or time-zone handling happens here, and
        /// ordering two values as strings is not a date comparison.
        /// </summary>
        private string _ZestimateLastUpdated;
        private Nullable<double> _ZestimateOneWeekChange;
        /// <summary>
        /// Nullable&lt;bool&gt; has three states: true, false, and null when no value was given.
        /// Test it with == true rather than .Value, which throws on null.
        /// </summary>
        private Nullable<bool> _ZestimateOneWeekChangeDeprecated;
        private Nullable<double> _ZestimateValueChange;
        /// <summary>
        /// The duration is an int? with no unit recorded in this class, and nothing here relates it
        /// to ZestimateValueChange beyond sitting in the same instance.
        /// </summary>
        private Nullable<int> _ZestimateValueChangeDuration;
        private string _ZestimateValueChangeCurrency;
        /// <summary>
        /// The low and high bounds are stored independently, each with its own currency string, and
        /// nothing enforces Low &lt;= High or matching currencies.
        /// </summary>
        private Nullable<double> _ZestimateValuationRangeLow;
        private string _ZestimateValuationRangeLowCurrency;
        private Nullable<double> _ZestimateValuationRangeHigh;
        private string _ZestimateValuationRangeHighCurrency;
        /// <summary>
        /// Stored as given, with no clamping to any range, so its scale is whatever the filling
        /// data uses.
        /// </summary>
        private Nullable<double> _ZestimatePercentile;
        /// <summary>
        /// The LocalRealEstate fields are all optional, so a home with no local region data has
        /// them null rather than 0.
        /// </summary>
        private Nullable<int> _LocalRealEstateRegionId;
        private string _LocalRealEstateType;
        private string _LocalRealEstateName;
        /// <summary>
        /// The Zindex value and its one-year change have no currency field of their own, unlike the
        /// Zestimate amounts above.
        /// </summary>
        private Nullable<double> _LocalRealEstateZindexValue;
        private Nullable<double> _LocalRealEstateZindexOneYearChange;
        private string _LocalRealEstateOverviewLink;
        private string _LocalRealEstateForSaleByOwnerLink;
        private string _LocalRealEstateForSaleLink;
        /// <summary>
        /// The four Regions ids are separate nullable ints, and each may be null independently of
        /// the others.
        /// </summary>
        private Nullable<int> _RegionsZipCodeId;
        private Nullable<int> _RegionsCityId;
        private Nullable<int> _RegionsCountyId;
        private Nullable<int> _RegionsStateId;
        /// <summary>
        /// Property bodies only read or write their backing field and raise no change notification,
        /// so a view bound to an instance sees later changes only when it reads again.
        /// </summary>
        public int ZillowPropertyId
        {
            get
            {
                return _ZillowPropertyId;
            }
            set
            {
                _ZillowPropertyId = value;
            }
        }
        public string HomeDetailsLink
        {
            get
            {
                return _HomeDetailsLink;
            }
            set
            {
                _HomeDetailsLink = value;
            }
        }
        public string GraphsAndDataLink
        {
            get
            {
                return _GraphsAndDataLink;
            }
            set
            {
                _GraphsAndDataLink = value;
            }
        }
        public string MapThisHomeLink
        {
            get
            {
                return _MapThisHomeLink;
            }
            set
            {
                _MapThisHomeLink = value;
            }
        }
        public string MyEstimatorLink
        {
            get
            {
                return _MyEstimatorLink;
            }
            set
            {
                _MyEstimatorLink = value;
            }
        }
        public string MyZestimatorLink
        {
            get
            {
                return _MyZestimatorLink;
            }
            set
            {
                _MyZestimatorLink = value;
            }
        }
        public string ComparablesLink
        {
            get
            {
                return _ComparablesLink;
            }
            set
            {
                _ComparablesLink = value;
            }
        }
        public string Street
        {
            get
            {
                return _Street;
            }
            set
            {
                _Street = value;
            }
        }
        public string ZipCode
        {
            get
            {
                return _ZipCode;
            }
            set
            {
                _ZipCode = value;
            }
        }
        public string City
        {
            get
            {
                return _City;
            }
            set
            {
                _City = value;
            }
        }
        public string State
        {
            get
            {
                return _State;
            }
            set
            {
                _State = value;
            }
        }
        public Nullable<double> Latitude
        {
            get
            {
                return _Latitude;
            }
            set
            {
                _Latitude = value;
            }
        }
        public Nullable<double> Longitude
        {
            get
            {
                return _Longitude;
            }
            set
            {
                _Longitude = value;
            }
        }
        /// <summary>
        /// Reading ZestimateAmount.Value without a HasValue check throws when the amount is null.
        /// GetValueOrDefault() returns 0 instead, which looks the same as a real zero amount.
        /// </summary>
        public Nullable<double> ZestimateAmount
        {
            get
            {
                return _ZestimateAmount;
            }
            set
            {
                _ZestimateAmount = value;
            }
        }
        public string ZestimateAmountCurrency
        {
            get
            {
                return _ZestimateAmountCurrency;
            }
            set
            {
                _ZestimateAmountCurrency = value;
            }
        }
        public string ZestimateLastUpdated
        {
            get
            {
                return _ZestimateLastUpdated;
            }
            set
            {
                _ZestimateLastUpdated = value;
            }
        }
        public Nullable<double> ZestimateOneWeekChange
        {
            get
            {
                return _ZestimateOneWeekChange;
            }
            set
            {
                _ZestimateOneWeekChange = value;
            }
        }
        public Nullable<bool> ZestimateOneWeekChangeDeprecated
        {
            get
            {
                return _ZestimateOneWeekChangeDeprecated;
            }
            set
            {
                _ZestimateOneWeekChangeDeprecated = value;
            }
        }
        public Nullable<double> ZestimateValueChange
        {
            get
            {
                return _ZestimateValueChange;
            }
            set
            {
                _ZestimateValueChange = value;
            }
        }
        public Nullable<int> ZestimateValueChangeDuration
        {
            get
            {
                return _ZestimateValueChangeDuration;
            }
            set
            {
                _ZestimateValueChangeDuration = value;
            }
        }
        public string ZestimateValueChangeCurrency
        {
            get
            {
                return _ZestimateValueChangeCurrency;
            }
            set
            {
                _ZestimateValueChangeCurrency = value;
            }
        }
        /// <summary>
        /// Example: with Low 180000 and High 220000, High - Low gives 40000 only when both have
        /// values. If either is null, C#'s lifted arithmetic on Nullable&lt;double&gt; yields null
        /// instead of throwing.
        /// </summary>
        public Nullable<double> ZestimateValuationRangeLow
        {
            get
            {
                return _ZestimateValuationRangeLow;
            }
            set
            {
                _ZestimateValuationRangeLow = value;
            }
        }
        public string ZestimateValuationRangeLowCurrency
        {
            get
            {
                return _ZestimateValuationRangeLowCurrency;
            }
            set
            {
                _ZestimateValuationRangeLowCurrency = value;
            }
        }
        public Nullable<double> ZestimateValuationRangeHigh
        {
            get
            {
                return _ZestimateValuationRangeHigh;
            }
            set
            {
                _ZestimateValuationRangeHigh = value;
            }
        }
        public string ZestimateValuationRangeHighCurrency
        {
            get
            {
                return _ZestimateValuationRangeHighCurrency;
            }
            set
            {
                _ZestimateValuationRangeHighCurrency = value;
            }
        }
        public Nullable<double> ZestimatePercentile
        {
            get
            {
                return _ZestimatePercentile;
            }
            set
            {
                _ZestimatePercentile = value;
            }
        }
        public Nullable<int> LocalRealEstateRegionId
        {
            get
            {
                return _LocalRealEstateRegionId;
            }
            set
            {
                _LocalRealEstateRegionId = value;
            }
        }
        public string LocalRealEstateType
        {
            get
            {
                return _LocalRealEstateType;
            }
            set
            {
                _LocalRealEstateType = value;
            }
        }
        public string LocalRealEstateName
        {
            get
            {
                return _LocalRealEstateName;
            }
            set
            {
                _LocalRealEstateName = value;
            }
        }
        public Nullable<double> LocalRealEstateZindexValue
        {
            get
            {
                return _LocalRealEstateZindexValue;
            }
            set
            {
                _LocalRealEstateZindexValue = value;
            }
        }
        public Nullable<double> LocalRealEstateZindexOneYearChange
        {
            get
            {
                return _LocalRealEstateZindexOneYearChange;
            }
            set
            {
                _LocalRealEstateZindexOneYearChange = value;
            }
        }
        public string LocalRealEstateOverviewLink
        {
            get
            {
                return _LocalRealEstateOverviewLink;
            }
            set
            {
                _LocalRealEstateOverviewLink = value;
            }
        }
        public string LocalRealEstateForSaleByOwnerLink
        {
            get
            {
                return _LocalRealEstateForSaleByOwnerLink;
            }
            set
            {
                _LocalRealEstateForSaleByOwnerLink = value;
            }
        }
        public string LocalRealEstateForSaleLink
        {
            get
            {
                return _LocalRealEstateForSaleLink;
            }
            set
            {
                _LocalRealEstateForSaleLink = value;
            }
        }
        public Nullable<int> RegionsZipCodeId
        {
            get
            {
                return _RegionsZipCodeId;
            }
            set
            {
                _RegionsZipCodeId = value;
            }
        }
        public Nullable<int> RegionsCityId
        {
            get
            {
                return _RegionsCityId;
            }
            set
            {
                _RegionsCityId = value;
            }
        }
        public Nullable<int> RegionsCountyId
        {
            get
            {
                return _RegionsCountyId;
            }
            set
            {
                _RegionsCountyId = value;
            }
        }
        public Nullable<int> RegionsStateId
        {
            get
            {
                return _RegionsStateId;
            }
            set
            {
                _RegionsStateId = value;
            }
        }
    }
    /// <summary>
    /// Flat record for one comparable home joined with the home it is compared to. The unprefixed
    /// fields repeat ZestimateEntity's home and Zestimate fields, and each Principal-prefixed field
    /// holds the same item for the other home. It has no LocalRealEstate or Regions fields and adds
    /// Score, so it shares no type with ZestimateEntity, and copying between the two must go field
    /// by field.
    /// </summary>
    public class ComparablesEntity
    {
        private int _ZillowPropertyId;
        /// <summary>
        /// Score is the only field with no Principal counterpart, and being nullable, a row can
        /// lack it.
        /// </summary>
        private Nullable<double> _Score;
        private string _HomeDetailsLink;
        private string _GraphsAndDataLink;
        private string _MapThisHomeLink;
        private string _MyEstimatorLink;
        private string _MyZestimatorLink;
        private string _ComparablesLink;
        private string _Street;
        private string _ZipCode;
        private string _City;
        private string _State;
        private Nullable<double> _Latitude;
        private Nullable<double> _Longitude;
        private Nullable<double> _ZestimateAmount;
        private string _ZestimateAmountCurrency;
        private string _ZestimateLastUpdated;
        private Nullable<double> _ZestimateOneWeekChange;
        private Nullable<bool> _ZestimateOneWeekChangeDeprecated;
        private Nullable<double> _ZestimateValueChange;
        private Nullable<int> _ZestimateValueChangeDuration;
        private string _ZestimateValueChangeCurrency;
        private Nullable<double> _ZestimateValuationRangeLow;
        private string _ZestimateValuationRangeLowCurrency;
        private Nullable<double> _ZestimateValuationRangeHigh;
        private string _ZestimateValuationRangeHighCurrency;
        private Nullable<double> _ZestimatePercentile;
        /// <summary>
        /// Also a plain int, so both ids read 0 when unset. Comparing ZillowPropertyId with
        /// PrincipalZillowPropertyId tells whether the two halves of a row carry the same id.
        /// </summary>
        private int _PrincipalZillowPropertyId;
        /// <summary>
        /// From here on, each Principal field matches the unprefixed field of the same suffix in
        /// type and order; for example, PrincipalZestimateAmount pairs with ZestimateAmount. Adding
        /// a field to one half without the other breaks that pairing.
        /// </summary>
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
        private Nullable<double> _PrincipalLatitude;
        private Nullable<double> _PrincipalLongitude;
        /// <summary>
        /// Each instance stores its own copy of the Principal values, so several rows that share
        /// one principal repeat these values on every row.
        /// </summary>
        private Nullable<double> _PrincipalZestimateAmount;
        private string _PrincipalZestimateAmountCurrency;
        private string _PrincipalZestimateLastUpdated;
        private Nullable<double> _PrincipalZestimateOneWeekChange;
        private Nullable<bool> _PrincipalZestimateOneWeekChangeDeprecated;
        private Nullable<double> _PrincipalZestimateValueChange;
        private Nullable<int> _PrincipalZestimateValueChangeDuration;
        private string _PrincipalZestimateValueChangeCurrency;
        private Nullable<double> _PrincipalZestimateValuationRangeLow;
        private string _PrincipalZestimateValuationRangeLowCurrency;
        private Nullable<double> _PrincipalZestimateValuationRangeHigh;
        private string _PrincipalZestimateValuationRangeHighCurrency;
        private Nullable<double> _PrincipalZestimatePercentile;
        public int ZillowPropertyId
        {
            get
            {
                return _ZillowPropertyId;
            }
            set
            {
                _ZillowPropertyId = value;
            }
        }
        public Nullable<double> Score
        {
            get
            {
                return _Score;
            }
            set
            {
                _Score = value;
            }
        }
        public string HomeDetailsLink
        {
            get
            {
                return _HomeDetailsLink;
            }
            set
            {
                _HomeDetailsLink = value;
            }
        }
        public string GraphsAndDataLink
        {
            get
            {
                return _GraphsAndDataLink;
            }
            set
            {
                _GraphsAndDataLink = value;
            }
        }
        public string MapThisHomeLink
        {
            get
            {
                return _MapThisHomeLink;
            }
            set
            {
                _MapThisHomeLink = value;
            }
        }
        public string MyEstimatorLink
        {
            get
            {
                return _MyEstimatorLink;
            }
            set
            {
                _MyEstimatorLink = value;
            }
        }
        public string MyZestimatorLink
        {
            get
            {
                return _MyZestimatorLink;
            }
            set
            {
                _MyZestimatorLink = value;
            }
        }
        public string ComparablesLink
        {
            get
            {
                return _ComparablesLink;
            }
            set
            {
                _ComparablesLink = value;
            }
        }
        public string Street
        {
            get
            {
                return _Street;
            }
            set
            {
                _Street = value;
            }
        }
        public string ZipCode
        {
            get
            {
                return _ZipCode;
            }
            set
            {
                _ZipCode = value;
            }
        }
        public string City
        {
            get
            {
                return _City;
            }
            set
            {
                _City = value;
            }
        }
        public string State
        {
            get
            {
                return _State;
            }
            set
            {
                _State = value;
            }
        }
        public Nullable<double> Latitude
        {
            get
            {
                return _Latitude;
            }
            set
            {
                _Latitude = value;
            }
        }
        public Nullable<double> Longitude
        {
            get
            {
                return _Longitude;
            }
            set
            {
                _Longitude = value;
            }
        }
        public Nullable<double> ZestimateAmount
        {
            get
            {
                return _ZestimateAmount;
            }
            set
            {
                _ZestimateAmount = value;
            }
        }
        public string ZestimateAmountCurrency
        {
            get
            {
                return _ZestimateAmountCurrency;
            }
            set
            {
                _ZestimateAmountCurrency = value;
            }
        }
        public string ZestimateLastUpdated
        {
            get
            {
                return _ZestimateLastUpdated;
            }
            set
            {
                _ZestimateLastUpdated = value;
            }
        }
        public Nullable<double> ZestimateOneWeekChange
        {
            get
            {
                return _ZestimateOneWeekChange;
            }
            set
            {
                _ZestimateOneWeekChange = value;
            }
        }
        /// <summary>
        /// Three-valued like its counterpart in ZestimateEntity; compare with == true rather than
        /// reading .Value.
        /// </summary>
        public Nullable<bool> ZestimateOneWeekChangeDeprecated
        {
            get
            {
                return _ZestimateOneWeekChangeDeprecated;
            }
            set
            {
                _ZestimateOneWeekChangeDeprecated = value;
            }
        }
        public Nullable<double> ZestimateValueChange
        {
            get
            {
                return _ZestimateValueChange;
            }
            set
            {
                _ZestimateValueChange = value;
            }
        }
        public Nullable<int> ZestimateValueChangeDuration
        {
            get
            {
                return _ZestimateValueChangeDuration;
            }
            set
            {
                _ZestimateValueChangeDuration = value;
            }
        }
        public string ZestimateValueChangeCurrency
        {
            get
            {
                return _ZestimateValueChangeCurrency;
            }
            set
            {
                _ZestimateValueChangeCurrency = value;
            }
        }
        public Nullable<double> ZestimateValuationRangeLow
        {
            get
            {
                return _ZestimateValuationRangeLow;
            }
            set
            {
                _ZestimateValuationRangeLow = value;
            }
        }
        public string ZestimateValuationRangeLowCurrency
        {
            get
            {
                return _ZestimateValuationRangeLowCurrency;
            }
            set
            {
                _ZestimateValuationRangeLowCurrency = value;
            }
        }
        public Nullable<double> ZestimateValuationRangeHigh
        {
            get
            {
                return _ZestimateValuationRangeHigh;
            }
            set
            {
                _ZestimateValuationRangeHigh = value;
            }
        }
        public string ZestimateValuationRangeHighCurrency
        {
            get
            {
                return _ZestimateValuationRangeHighCurrency;
            }
            set
            {
                _ZestimateValuationRangeHighCurrency = value;
            }
        }
        public Nullable<double> ZestimatePercentile
        {
            get
            {
                return _ZestimatePercentile;
            }
            set
            {
                _ZestimatePercentile = value;
            }
        }
        public int PrincipalZillowPropertyId
        {
            get
            {
                return _PrincipalZillowPropertyId;
            }
            set
            {
                _PrincipalZillowPropertyId = value;
            }
        }
        public string PrincipalHomeDetailsLink
        {
            get
            {
                return _PrincipalHomeDetailsLink;
            }
            set
            {
                _PrincipalHomeDetailsLink = value;
            }
        }
        public string PrincipalGraphsAndDataLink
        {
            get
            {
                return _PrincipalGraphsAndDataLink;
            }
            set
            {
                _PrincipalGraphsAndDataLink = value;
            }
        }
        public string PrincipalMapThisHomeLink
        {
            get
            {
                return _PrincipalMapThisHomeLink;
            }
            set
            {
                _PrincipalMapThisHomeLink = value;
            }
        }
        public string PrincipalMyEstimatorLink
        {
            get
            {
                return _PrincipalMyEstimatorLink;
            }
            set
            {
                _PrincipalMyEstimatorLink = value;
            }
        }
        public string PrincipalMyZestimatorLink
        {
            get
            {
                return _PrincipalMyZestimatorLink;
            }
            set
            {
                _PrincipalMyZestimatorLink = value;
            }
        }
        public string PrincipalComparablesLink
        {
            get
            {
                return _PrincipalComparablesLink;
            }
            set
            {
                _PrincipalComparablesLink = value;
            }
        }
        public string PrincipalStreet
        {
            get
            {
                return _PrincipalStreet;
            }
            set
            {
                _PrincipalStreet = value;
            }
        }
        public string PrincipalZipCode
        {
            get
            {
                return _PrincipalZipCode;
            }
            set
            {
                _PrincipalZipCode = value;
            }
        }
        public string PrincipalCity
        {
            get
            {
                return _PrincipalCity;
            }
            set
            {
                _PrincipalCity = value;
            }
        }
        public string PrincipalState
        {
            get
            {
                return _PrincipalState;
            }
            set
            {
                _PrincipalState = value;
            }
        }
        /// <summary>
        /// A distance between a comparable and its principal needs all four of Latitude, Longitude,
        /// PrincipalLatitude and PrincipalLongitude to have values, and none of them is
        /// range-checked.
        /// </summary>
        public Nullable<double> PrincipalLatitude
        {
            get
            {
                return _PrincipalLatitude;
            }
            set
            {
                _PrincipalLatitude = value;
            }
        }
        public Nullable<double> PrincipalLongitude
        {
            get
            {
                return _PrincipalLongitude;
            }
            set
            {
                _PrincipalLongitude = value;
            }
        }
        /// <summary>
        /// Example: ZestimateAmount 310000 minus PrincipalZestimateAmount 300000 gives 10000. The
        /// result is null if either side is null, and the difference is meaningful only when
        /// ZestimateAmountCurrency and PrincipalZestimateAmountCurrency agree, which nothing here
        /// checks.
        /// </summary>
        public Nullable<double> PrincipalZestimateAmount
        {
            get
            {
                return _PrincipalZestimateAmount;
            }
            set
            {
                _PrincipalZestimateAmount = value;
            }
        }
        public string PrincipalZestimateAmountCurrency
        {
            get
            {
                return _PrincipalZestimateAmountCurrency;
            }
            set
            {
                _PrincipalZestimateAmountCurrency = value;
            }
        }
        public string PrincipalZestimateLastUpdated
        {
            get
            {
                return _PrincipalZestimateLastUpdated;
            }
            set
            {
                _PrincipalZestimateLastUpdated = value;
            }
        }
        public Nullable<double> PrincipalZestimateOneWeekChange
        {
            get
            {
                return _PrincipalZestimateOneWeekChange;
            }
            set
            {
                _PrincipalZestimateOneWeekChange = value;
            }
        }
        /// <summary>
        /// Same three-state bool as ZestimateOneWeekChangeDeprecated, held separately for the
        /// principal home.
        /// </summary>
        public Nullable<bool> PrincipalZestimateOneWeekChangeDeprecated
        {
            get
            {
                return _PrincipalZestimateOneWeekChangeDeprecated;
            }
            set
            {
                _PrincipalZestimateOneWeekChangeDeprecated = value;
            }
        }
        public Nullable<double> PrincipalZestimateValueChange
        {
            get
            {
                return _PrincipalZestimateValueChange;
            }
            set
            {
                _PrincipalZestimateValueChange = value;
            }
        }
        public Nullable<int> PrincipalZestimateValueChangeDuration
        {
            get
            {
                return _PrincipalZestimateValueChangeDuration;
            }
            set
            {
                _PrincipalZestimateValueChangeDuration = value;
            }
        }
        public string PrincipalZestimateValueChangeCurrency
        {
            get
            {
                return _PrincipalZestimateValueChangeCurrency;
            }
            set
            {
                _PrincipalZestimateValueChangeCurrency = value;
            }
        }
        public Nullable<double> PrincipalZestimateValuationRangeLow
        {
            get
            {
                return _PrincipalZestimateValuationRangeLow;
            }
            set
            {
                _PrincipalZestimateValuationRangeLow = value;
            }
        }
        public string PrincipalZestimateValuationRangeLowCurrency
        {
            get
            {
                return _PrincipalZestimateValuationRangeLowCurrency;
            }
            set
            {
                _PrincipalZestimateValuationRangeLowCurrency = value;
            }
        }
        public Nullable<double> PrincipalZestimateValuationRangeHigh
        {
            get
            {
                return _PrincipalZestimateValuationRangeHigh;
            }
            set
            {
                _PrincipalZestimateValuationRangeHigh = value;
            }
        }
        public string PrincipalZestimateValuationRangeHighCurrency
        {
            get
            {
                return _PrincipalZestimateValuationRangeHighCurrency;
            }
            set
            {
                _PrincipalZestimateValuationRangeHighCurrency = value;
            }
        }
        public Nullable<double> PrincipalZestimatePercentile
        {
            get
            {
                return _PrincipalZestimatePercentile;
            }
            set
            {
                _PrincipalZestimatePercentile = value;
            }
        }
    }
    /// <summary>
    /// Small record tying a ZillowPropertyId to one chart: a unit type, an optional pixel size, the
    /// chart address and a graphs link. Its Width and Height are int?, unlike the short? Width
    /// taken by the WolframAlpha query methods.
    /// </summary>
    public class ChartsEntity
    {
        private int _ZillowPropertyId;
        /// <summary>
        /// Free text, and nothing here restricts it to a set of known values.
        /// </summary>
        private string _UnitType;
        /// <summary>
        /// Width and Height are nullable and independent, so a chart may carry one dimension
        /// without the other, and no check for positive sizes is made.
        /// </summary>
        private Nullable<int> _Width;
        private Nullable<int> _Height;
        /// <summary>
        /// ChartUrl and GraphsAndDataLink are separate raw strings that may differ, and neither is
        /// validated as a URI.
        /// </summary>
        private string _ChartUrl;
        private string _GraphsAndDataLink;
        public int ZillowPropertyId
        {
            get
            {
                return _ZillowPropertyId;
            }
            set
            {
                _ZillowPropertyId = value;
            }
        }
        public string UnitType
        {
            get
            {
                return _UnitType;
            }
            set
            {
                _UnitType = value;
            }
        }
        public Nullable<int> Width
        {
            get
            {
                return _Width;
            }
            set
            {
                _Width = value;
            }
        }
        public Nullable<int> Height
        {
            get
            {
                return _Height;
            }
            set
            {
                _Height = value;
            }
        }
        public string ChartUrl
        {
            get
            {
                return _ChartUrl;
            }
            set
            {
                _ChartUrl = value;
            }
        }
        public string GraphsAndDataLink
        {
            get
            {
                return _GraphsAndDataLink;
            }
            set
            {
                _GraphsAndDataLink = value;
            }
        }
    }
}
