using System;
using System.Xml.XPath;

namespace AzureMarketPlace.Helpers.Zillow
{
    /// <summary>
    /// Plain mutable holder. Each property reads and writes its own private field with no
    /// validation or conversion, so any value a caller assigns, including null, comes back
    /// unchanged. On a new instance every property reads null.
    /// </summary>
    public class DemographicsEntity
    {
        private string _ChartName;
        public string ChartName
        {
            get { return _ChartName; }
            set { _ChartName = value; }
        }

        private string _ChartUrl;
        public string ChartUrl
        {
            get { return _ChartUrl; }
            set { _ChartUrl = value; }
        }


        /// <summary>
        /// Nullable so that an absent region id stays null rather than defaulting to 0, which lets
        /// callers tell an unset id from a real id of zero.
        /// </summary>
        private int? _RegionId;
        public int? RegionId
        {
            get { return _RegionId; }
            set { _RegionId = value; }
        }

        private string _State;
        public string State
        {
            get { return _State; }
            set { _State = value; }
        }

        private string _City;
        public string City
        {
            get { return _City; }
            set { _City = value; }
        }

        private string _Neighborhood;
        public string Neighborhood
        {
            get { return _Neighborhood; }
            set { _Neighborhood = value; }
        }

        /// <summary>
        /// Latitude and Longitude are nullable doubles, so a missing coordinate reads as null
        /// instead of 0.0. A 0.0 would look the same as a real point on the equator or prime
        /// meridian.
        /// </summary>
        private Double? _Latitude;
        public Double? Latitude
        {
            get { return _Latitude; }
            set { _Latitude = value; }
        }

        private Double? _Longitude;
        public Double? Longitude
        {
            get { return _Longitude; }
            set { _Longitude = value; }
        }

        /// <summary>
        /// This and the link properties after it are stored as plain strings; nothing here checks
        /// that they are well-formed URLs.
        /// </summary>
        private string _MainLink;
        public string MainLink
        {
            get { return _MainLink; }
            set { _MainLink = value; }
        }

        private string _AffordabilityLink;
        public string AffordabilityLink
        {
            get { return _AffordabilityLink; }
            set { _AffordabilityLink = value; }
        }

        private string _HomesAndRealEstateLink;
        public string HomesAndRealEstateLink
        {
            get { return _HomesAndRealEstateLink; }
            set { _HomesAndRealEstateLink = value; }
        }

        private string _PeopleLink;
        public string PeopleLink
        {
            get { return _PeopleLink; }
            set { _PeopleLink = value; }
        }

        private string _ForSaleLink;
        public string ForSaleLink
        {
            get { return _ForSaleLink; }
            set { _ForSaleLink = value; }
        }

        private string _ForSaleByOwnerLink;
        public string ForSaleByOwnerLink
        {
            get { return _ForSaleByOwnerLink; }
            set { _ForSaleByOwnerLink = value; }
        }

        private string _ForeclosuresLink;
        public string ForeclosuresLink
        {
            get { return _ForeclosuresLink; }
            set { _ForeclosuresLink = value; }
        }

        private string _RecentlySoldLink;
        public string RecentlySoldLink
        {
            get { return _RecentlySoldLink; }
            set { _RecentlySoldLink = value; }
        }

        /// <summary>
        /// Market is a free-form string, and nothing in this class ties its value to
        /// MarketDeprecated.
        /// </summary>
        private string _Market;
        public string Market
        {
            get { return _Market; }
            set { _Market = value; }
        }

        /// <summary>
        /// Three-state flag: null means nothing was assigned, which is distinct from an explicit
        /// false.
        /// </summary>
        private bool? _MarketDeprecated;
        public bool? MarketDeprecated
        {
            get { return _MarketDeprecated; }
            set { _MarketDeprecated = value; }
        }

    }
}
