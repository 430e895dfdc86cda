namespace AzureMarketPlace.Helpers {
    using System;

    /// <summary>
    /// Holds base addresses for marketplace datasets. Each ends in a slash, which keeps the last
    /// path segment when a relative name such as an entity set or service operation is resolved
    /// against it. Without the slash, "WorldDevelopmentIndicators" would be replaced rather than
    /// extended.
    /// </summary>
    public class ServiceUri {

        public const string ServiceUriTranslator             = "https://api.datamarket.azure.com/Bing/MicrosoftTranslator/";
        public const string ServiceUriTwitter                = "https://api.datamarket.azure.com/InfoChimpsInc/Trstrank/";
        public const string ServiceUriUNGender2007           = "https://api.datamarket.azure.com/UnitedNations/GenderInfo2007/";
        public const string ServiceUriUNKeyGLobalIndicators  = "https://api.datamarket.azure.com/UnitedNations/GlobalIndicators/";
        public const string ServiceUriUNMillenniumDevelopmentGoals   = "https://api.datamarket.azure.com/UnitedNations/MDG/";
        public const string ServiceUriUNHIVAIDS              = "https://api.datamarket.azure.com/UnitedNations/AIDS/";
        public const string ServiceUriUNWorldHealthOrganization   = "https://api.datamarket.azure.com/UnitedNations/WHO/";
        public const string ServiceUriUSCrime2006_2008       = "https://api.datamarket.azure.com/data.gov/Crimes/";
        public const string ServiceUriWolframFacts           = "https://api.datamarket.azure.com/WolframAlpha/Facts/";
        public const string ServiceUriWorldBankWorldDevelopmentIndicators        = "https://api.datamarket.azure.com/WorldBank/WorldDevelopmentIndicators/";
        public const string ServiceUriZillowHomeValuation    = "https://api.datamarket.azure.com/Zillow/HomeValuationAPIs/";
        public const string ServiceUriZillowMortgateInformation   = "https://api.datamarket.azure.com/Zillow/MortgageInformationAPIs/";
        public const string ServiceUriZillowNeighborhoodData = "https://api.datamarket.azure.com/Zillow/NeighborhoodDataAPIs/";
        public const string ServiceUriZillowPropertyDetails  = "https://api.datamarket.azure.com/Zillow/PropertyDetailsAPIs/";
        
        /// <summary>
        /// This address lists datasets rather than pointing at a single feed.
        /// </summary>
        public const string ServiceUriDatabases = "https://api.datamarket.azure.com/Services/All/Datasets/";
 
        public static Uri Translator
        {
            get
            {
                // A new Uri is built on every read, so callers never share an instance through
                // this property. Each call parses the constant string again.
                return new Uri(ServiceUriTranslator);
            }
        }

        public static Uri Twitter
        {
            get
            {
                return new Uri(ServiceUriTwitter);
            }
        }

        public static Uri UNGender2007
        {
            get
            {
                return new Uri(ServiceUriUNGender2007);
            }
        }

        public static Uri UNKeyGlobalIndicators
        {
            get
            {
                return new Uri(ServiceUriUNKeyGLobalIndicators);
            }
        }

        public static Uri UNMillenniumDevelopmentGoals
        {
            get
            {
                return new Uri(ServiceUriUNMillenniumDevelopmentGoals);
            }
        }

        public static Uri UNHIVAIDS
        {
            get
            {
                return new Uri(ServiceUriUNHIVAIDS);
            }
        }

        public static Uri UNWorldHealthOrganization
        {
            get
            {
                return new Uri(ServiceUriUNWorldHealthOrganization);
            }
        }

        public static Uri USCrime2006_2008
        {
            get
            {
                return new Uri(ServiceUriUSCrime2006_2008);
            }
        }

        public static Uri WolframFacts
        {
            get
            {
                return new Uri(ServiceUriWolframFacts);
            }
        }

        public static Uri WorldBankWorldDevelopmentIndicators
        {
            get
            {
                // This is the root expected by WorldDevelopmentIndicatorsContainer. The query
                // names passed to CreateQuery are resolved beneath this path.
                return new Uri(ServiceUriWorldBankWorldDevelopmentIndicators);
            }
        }

        public static Uri ZillowHomeValuation
        {
            get
            {
                return new Uri(ServiceUriZillowHomeValuation);
            }
        }

        public static Uri ZillowMortgateInformation
        {
            get
            {
                return new Uri(ServiceUriZillowMortgateInformation);
            }
        }

        public static Uri ZillowNeighborhoodData
        {
            get
            {
                return new Uri(ServiceUriZillowNeighborhoodData);
            }
        }

        public static Uri ZillowPropertyDetails
        {
            get
            {
                return new Uri(ServiceUriZillowPropertyDetails);
            }
        }

        public static Uri Databases
        {
            get
            {
                return new Uri(ServiceUriDatabases);
            }
        }
     }
}

namespace AzureMarketPlace.Helpers.WorldBank {
    using System.Data.Services.Client;
    using System.Data.Services.Common;
    using System;

    /// <summary>
    /// There are no comments for AzureMarketPlace.Helpers.WorldBank.CountryEntity in the schema.
    /// </summary>
    public class CountryEntity {
        
        /// <summary>
        /// These WorldBank types do not implement INotifyPropertyChanged, so assigning a property
        /// notifies nobody. Bound views will not refresh on their own.
        /// </summary>
        private string _CodeIso3Letter;
        
        private string _CodeIso2Letter;
        
        private string _Name;
        
        private string _RegionCode;
        
        private string _RegionName;
        
        private string _IncomeLevelId;
        
        private string _IncomeLevelName;
        
        private string _LendingTypeCode;
        
        private string _LendingTypeName;
        
        private string _CapitalCity;
        
        /// <summary>
        /// Nullable because a coordinate may be absent. Callers must check HasValue before using
        /// it.
        /// </summary>
        private Nullable<double> _Latitude;
        
        private Nullable<double> _Longitude;
        
        /// <summary>
        /// There are no comments for CodeIso3Letter in the schema.
        /// </summary>
        public string CodeIso3Letter {
            get {
                return this._CodeIso3Letter;
            }
            set {
                this._CodeIso3Letter = value;
            }
        }
        /// <summary>
        /// There are no comments for CodeIso2Letter in the schema.
        /// </summary>
        public string CodeIso2Letter {
            get {
                return this._CodeIso2Letter;
            }
            set {
                this._CodeIso2Letter = value;
            }
        }
        /// <summary>
        /// There are no comments for Name in the schema.
        /// </summary>
        public string Name {
            get {
                return this._Name;
            }
            set {
                this._Name = value;
            }
        }
        /// <summary>
        /// There are no comments for RegionCode in the schema.
        /// </summary>
        public string RegionCode {
            get {
                return this._RegionCode;
            }
            set {
                this._RegionCode = value;
            }
        }
        /// <summary>
        /// There are no comments for RegionName in the schema.
        /// </summary>
        public string RegionName {
            get {
                return this._RegionName;
            }
            set {
                this._RegionName = value;
            }
        }
        /// <summary>
        /// There are no comments for IncomeLevelId in the schema.
        /// </summary>
        public string IncomeLevelId {
            get {
                return this._IncomeLevelId;
            }
            set {
                this._IncomeLevelId = value;
            }
        }
        /// <summary>
        /// There are no comments for IncomeLevelName in the schema.
        /// </summary>
        public string IncomeLevelName {
            get {
                return this._IncomeLevelName;
            }
            set {
                this._IncomeLevelName = value;
            }
        }
        /// <summary>
        /// There are no comments for LendingTypeCode in the schema.
        /// </summary>
        public string LendingTypeCode {
            get {
                return this._LendingTypeCode;
            }
            set {
                this._LendingTypeCode = value;
            }
        }
        /// <summary>
        /// There are no comments for LendingTypeName in the schema.
        /// </summary>
        public string LendingTypeName {
            get {
                return this._LendingTypeName;
            }
            set {
                this._LendingTypeName = value;
            }
        }
        /// <summary>
        /// There are no comments for CapitalCity in the schema.
        /// </summary>
        public string CapitalCity {
            get {
                return this._CapitalCity;
            }
            set {
                this._CapitalCity = value;
            }
        }
        /// <summary>
        /// There are no comments for Latitude in the schema.
        /// </summary>
        public Nullable<double> Latitude {
            get {
                return this._Latitude;
            }
            set {
                this._Latitude = value;
            }
        }
        /// <summary>
        /// There are no comments for Longitude in the schema.
        /// </summary>
        public Nullable<double> Longitude {
            get {
                return this._Longitude;
            }
            set {
                this._Longitude = value;
            }
        }
    }

    /// <summary>
    /// There are no comments for AzureMarketPlace.Helpers.WorldBank.DataEntity in the schema.
    /// </summary>
    public class DataEntity {
        
        private string _IndicatorCode;
        
        private string _IndicatorName;
        
        private string _CountryCode;
        
        private string _CountryName;
        
        /// <summary>
        /// Date and Value are plain strings as returned by the feed. Any numeric or date handling
        /// must parse them and allow for empty or non-numeric text.
        /// </summary>
        private string _Date;
        
        private string _Value;
        
        /// <summary>
        /// There are no comments for IndicatorCode in the schema.
        /// </summary>
        public string IndicatorCode {
            get {
                return this._IndicatorCode;
            }
            set {
                this._IndicatorCode = value;
            }
        }
        /// <summary>
        /// There are no comments for IndicatorName in the schema.
        /// </summary>
        public string IndicatorName {
            get {
                return this._IndicatorName;
            }
            set {
                this._IndicatorName = value;
            }
        }
        /// <summary>
        /// There are no comments for CountryCode in the schema.
        /// </summary>
        public string CountryCode {
            get {
                return this._CountryCode;
            }
            set {
                this._CountryCode = value;
            }
        }
        /// <summary>
        /// There are no comments for CountryName in the schema.
        /// </summary>
        public string CountryName {
            get {
                return this._CountryName;
            }
            set {
                this._CountryName = value;
            }
        }
        /// <summary>
        /// There are no comments for Date in the schema.
        /// </summary>
        public string Date {
            get {
                return this._Date;
            }
            set {
                this._Date = value;
            }
        }
        /// <summary>
        /// There are no comments for Value in the schema.
        /// </summary>
        public string Value {
            get {
                return this._Value;
            }
            set {
                this._Value = value;
            }
        }
    }

    /// <summary>
    /// There are no comments for AzureMarketPlace.Helpers.WorldBank.DataSourceEntity in the schema.
    /// </summary>
    public class DataSourceEntity {
        
        /// <summary>
        /// The Id here is an int, while IndicatorEntity.DataSourceId is a string. Matching the two
        /// requires a conversion, and GetIndicatorsByDataSource takes the int form.
        /// </summary>
        private int _Id;
        
        private string _Name;
        
        private string _Description;
        
        private string _Url;

        /// <summary>
        /// There are no comments for Id in the schema.
        /// </summary>
        public int Id {
            get {
                return this._Id;
            }
            set {
                this._Id = value;
            }
        }
        /// <summary>
        /// There are no comments for Name in the schema.
        /// </summary>
        public string Name {
            get {
                return this._Name;
            }
            set {
                this._Name = value;
            }
        }
        /// <summary>
        /// There are no comments for Description in the schema.
        /// </summary>
        public string Description {
            get {
                return this._Description;
            }
            set {
                this._Description = value;
            }
        }
        /// <summary>
        /// There are no comments for Url in the schema.
        /// </summary>
        public string Url {
            get {
                return this._Url;
            }
            set {
                this._Url = value;
            }
        }
    }

    /// <summary>
    /// There are no comments for AzureMarketPlace.Helpers.WorldBank.IncomeLevelEntity in the schema.
    /// </summary>
    public class IncomeLevelEntity {
        
        private string _Id;
        
        private string _Name;

        /// <summary>
        /// There are no comments for Id in the schema.
        /// </summary>
        public string Id {
            get {
                return this._Id;
            }
            set {
                this._Id = value;
            }
        }
        /// <summary>
        /// There are no comments for Name in the schema.
        /// </summary>
        public string Name {
            get {
                return this._Name;
            }
            set {
                this._Name = value;
            }
        }
    }

    /// <summary>
    /// There are no comments for AzureMarketPlace.Helpers.WorldBank.IndicatorEntity in the schema.
    /// </summary>
    public class IndicatorEntity {
        
        private string _Code;
        
        private string _Name;
        
        private string _DataSourceId;
        
        private string _DataSourceName;
        
        private string _SourceNote;
        
        private string _SourceOrganization;
        
        /// <summary>
        /// Nullable because an indicator need not have a topic. GetIndicatorsByTopic takes a plain
        /// int.
        /// </summary>
        private Nullable<int> _TopicId1;

        private string _TopicName1;

        /// <summary>
        /// There are no comments for Code in the schema.
        /// </summary>
        public string Code {
            get {
                return this._Code;
            }
            set {
                this._Code = value;
            }
        }
        /// <summary>
        /// There are no comments for Name in the schema.
        /// </summary>
        public string Name {
            get {
                return this._Name;
            }
            set {
                this._Name = value;
            }
        }
        /// <summary>
        /// There are no comments for DataSourceId in the schema.
        /// </summary>
        public string DataSourceId {
            get {
                return this._DataSourceId;
            }
            set {
                this._DataSourceId = value;
            }
        }
        /// <summary>
        /// There are no comments for DataSourceName in the schema.
        /// </summary>
        public string DataSourceName {
            get {
                return this._DataSourceName;
            }
            set {
                this._DataSourceName = value;
            }
        }
        /// <summary>
        /// There are no comments for SourceNote in the schema.
        /// </summary>
        public string SourceNote {
            get {
                return this._SourceNote;
            }
            set {
                this._SourceNote = value;
            }
        }
        /// <summary>
        /// There are no comments for SourceOrganization in the schema.
        /// </summary>
        public string SourceOrganization {
            get {
                return this._SourceOrganization;
            }
            set {
                this._SourceOrganization = value;
            }
        }
        /// <summary>
        /// There are no comments for TopicId1 in the schema.
        /// </summary>
        public Nullable<int> TopicId1 {
            get {
                return this._TopicId1;
            }
            set {
                this._TopicId1 = value;
            }
        }
        /// <summary>
        /// There are no comments for TopicName1 in the schema.
        /// </summary>
        public string TopicName1 {
            get {
                return this._TopicName1;
            }
            set {
                this._TopicName1 = value;
            }
        }
    }

    /// <summary>
    /// There are no comments for AzureMarketPlace.Helpers.WorldBank.LendingTypeEntity in the schema.
    /// </summary>
    public class LendingTypeEntity {
        
        private string _Code;
        
        private string _Name;

        /// <summary>
        /// There are no comments for Code in the schema.
        /// </summary>
        public string Code {
            get {
                return this._Code;
            }
            set {
                this._Code = value;
            }
        }
        /// <summary>
        /// There are no comments for Name in the schema.
        /// </summary>
        public string Name {
            get {
                return this._Name;
            }
            set {
                this._Name = value;
            }
        }
    }

    /// <summary>
    /// There are no comments for AzureMarketPlace.Helpers.WorldBank.RegionEntity in the schema.
    /// </summary>
    public class RegionEntity {
        
        private string _Code;
        
        private string _Name;

        /// <summary>
        /// There are no comments for Code in the schema.
        /// </summary>
        public string Code {
            get {
                return this._Code;
            }
            set {
                this._Code = value;
            }
        }
        /// <summary>
        /// There are no comments for Name in the schema.
        /// </summary>
        public string Name {
            get {
                return this._Name;
            }
            set {
                this._Name = value;
            }
        }
    }
    
    /// <summary>
    /// There are no comments for AzureMarketPlace.Helpers.WorldBank.TopicEntity in the schema.
    /// </summary>
    public class TopicEntity {
        
        /// <summary>
        /// This int Id is the value that GetIndicatorsByTopic expects as TopicId.
        /// </summary>
        private int _Id;
        
        private string _Value;
        
        private string _SourceNote;
        
        /// <summary>
        /// There are no comments for Id in the schema.
        /// </summary>
        public int Id {
            get {
                return this._Id;
            }
            set {
                this._Id = value;
            }
        }
        /// <summary>
        /// There are no comments for Value in the schema.
        /// </summary>
        public string Value {
            get {
                return this._Value;
            }
            set {
                this._Value = value;
            }
        }
        /// <summary>
        /// There are no comments for SourceNote in the schema.
        /// </summary>
        public string SourceNote {
            get {
                return this._SourceNote;
            }
            set {
                this._SourceNote = value;
            }
        }
    }

    /// <summary>
    /// There are no comments for AzureMarketPlace.Helpers.WorldBank.WorldDevelopmentIndicators in the schema.
    /// </summary>
    public class WorldDevelopmentIndicatorsContainer : DataServiceContext {
        
        /// <summary>
        /// Initialize a new WorldDevelopmentIndicatorsContainer object.
        /// </summary>
        public WorldDevelopmentIndicatorsContainer(System.Uri serviceRoot) : 
                base(serviceRoot) {
        }

        /// <summary>
        /// There are no comments for GetCountries in the schema.
        /// </summary>
        /// <param name="LanguageCode">The value for the LanguageCode parameter.</param>
        public DataServiceQuery<CountryEntity> GetCountries(string LanguageCode) {
            // A null language is rejected before any query is built. An empty string passes this
            // check and is sent as ''.
            if ((LanguageCode == null)) {
                throw new System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null");
            }
            // "GetCountries" names a service operation resolved against the service root given to
            // the constructor. Nothing is sent to the service until the returned query is
            // enumerated or executed.
            DataServiceQuery<CountryEntity> query = this.CreateQuery<CountryEntity>("GetCountries");
            if ((LanguageCode != null)) {
                // AddQueryOption returns a new query and leaves the original unchanged, so the
                // result must be assigned back. The value is percent-escaped, then wrapped in
                // single quotes as a string literal. For example, "en" becomes LanguageCode='en',
                // and "a b" becomes 'a%20b'.
                query = query.AddQueryOption("LanguageCode", (("\'" 
                                + (System.Uri.EscapeDataString(LanguageCode) + "\'"))));
            }
            return query;
        }

        /// <summary>
        /// There are no comments for GetCountriesByRegion in the schema.
        /// </summary>
        /// <param name="LanguageCode">The value for the LanguageCode parameter.</param>
        /// <param name="RegionCode">The value for the RegionCode parameter.</param>
        public DataServiceQuery<CountryEntity> GetCountriesByRegion(string LanguageCode, string RegionCode) {
            // All arguments are checked before the query is built, so a null argument fails with
            // no partial query.
            if ((LanguageCode == null)) {
                throw new System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null");
            }
            if ((RegionCode == null)) {
                throw new System.ArgumentNullException("RegionCode", "RegionCode value cannot be null");
            }
            DataServiceQuery<CountryEntity> query = this.CreateQuery<CountryEntity>("GetCountriesByRegion");
            if ((LanguageCode != null)) {
                query = query.AddQueryOption("LanguageCode", (("\'" 
                                + (System.Uri.EscapeDataString(LanguageCode) + "\'"))));
            }
            if ((RegionCode != null)) {
                // Each string parameter is escaped and quoted separately. For example, "EAS"
                // becomes RegionCode='EAS'.
                query = query.AddQueryOption("RegionCode", (("\'" 
                                + (System.Uri.EscapeDataString(RegionCode) + "\'"))));
            }
            return query;
        }

        /// <summary>
        /// There are no comments for GetData in the schema.
        /// </summary>
        /// <param name="LanguageCode">The value for the LanguageCode parameter.</param>
        /// <param name="CountryCode">The value for the CountryCode parameter.</param>
        /// <param name="IndicatorCode">The value for the IndicatorCode parameter.</param>
        public DataServiceQuery<DataEntity> GetData(string LanguageCode, string CountryCode, string IndicatorCode) {
            // The three null checks run in parameter order, so when several arguments are null,
            // the exception names the first one.
            if ((LanguageCode == null)) {
                throw new System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null");
            }
            if ((CountryCode == null)) {
                throw new System.ArgumentNullException("CountryCode", "CountryCode value cannot be null");
            }
            if ((IndicatorCode == null)) {
                throw new System.ArgumentNullException("IndicatorCode", "IndicatorCode value cannot be null");
            }
            // The options are appended in the order LanguageCode, CountryCode, IndicatorCode. Each
            // option is a separate name=value pair in the request.
            DataServiceQuery<DataEntity> query = this.CreateQuery<DataEntity>("GetData");
            if ((LanguageCode != null)) {
                query = query.AddQueryOption("LanguageCode", (("\'" 
                                + (System.Uri.EscapeDataString(LanguageCode) + "\'"))));
            }
            if ((CountryCode != null)) {
                query = query.AddQueryOption("CountryCode", (("\'" 
                                + (System.Uri.EscapeDataString(CountryCode) + "\'"))));
            }
            if ((IndicatorCode != null)) {
                // An indicator code containing spaces or other reserved characters is
                // percent-escaped before the quotes are added.
                query = query.AddQueryOption("IndicatorCode", (("\'" 
                                + (System.Uri.EscapeDataString(IndicatorCode) + "\'"))));
            }
            return query;
        }

        /// <summary>
        /// There are no comments for GetDataSources in the schema.
        /// </summary>
        /// <param name="LanguageCode">The value for the LanguageCode parameter.</param>
        public DataServiceQuery<DataSourceEntity> GetDataSources(string LanguageCode) {
            if ((LanguageCode == null)) {
                throw new System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null");
            }
            DataServiceQuery<DataSourceEntity> query = this.CreateQuery<DataSourceEntity>("GetDataSources");
            if ((LanguageCode != null)) {
                query = query.AddQueryOption("LanguageCode", (("\'" 
                                + (System.Uri.EscapeDataString(LanguageCode) + "\'"))));
            }
            return query;
        }

        /// <summary>
        /// There are no comments for GetIncomeLevels in the schema.
        /// </summary>
        /// <param name="LanguageCode">The value for the LanguageCode parameter.</param>
        public DataServiceQuery<IncomeLevelEntity> GetIncomeLevels(string LanguageCode) {
            if ((LanguageCode == null)) {
                throw new System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null");
            }
            DataServiceQuery<IncomeLevelEntity> query = this.CreateQuery<IncomeLevelEntity>("GetIncomeLevels");
            if ((LanguageCode != null)) {
                query = query.AddQueryOption("LanguageCode", (("\'" 
                                + (System.Uri.EscapeDataString(LanguageCode) + "\'"))));
            }
            return query;
        }

        /// <summary>
        /// There are no comments for GetIndicators in the schema.
        /// </summary>
        /// <param name="LanguageCode">The value for the LanguageCode parameter.</param>
        public DataServiceQuery<IndicatorEntity> GetIndicators(string LanguageCode) {
            if ((LanguageCode == null)) {
                throw new System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null");
            }
            DataServiceQuery<IndicatorEntity> query = this.CreateQuery<IndicatorEntity>("GetIndicators");
            if ((LanguageCode != null)) {
                query = query.AddQueryOption("LanguageCode", (("\'" 
                                + (System.Uri.EscapeDataString(LanguageCode) + "\'"))));
            }
            return query;
        }

        /// <summary>
        /// There are no comments for GetIndicatorsByDataSource in the schema.
        /// </summary>
        /// <param name="LanguageCode">The value for the LanguageCode parameter.</param>
        /// <param name="DataSourceId">The value for the DataSourceId parameter.</param>
        public DataServiceQuery<IndicatorEntity> GetIndicatorsByDataSource(string LanguageCode, int DataSourceId) {
            if ((LanguageCode == null)) {
                throw new System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null");
            }
            // The int is passed as an object without quotes, so it goes out as a bare number, for
            // example DataSourceId=2. It is added before LanguageCode and so comes first in the
            // query string.
            DataServiceQuery<IndicatorEntity> query = this.CreateQuery<IndicatorEntity>("GetIndicatorsByDataSource").AddQueryOption("DataSourceId", DataSourceId);
            if ((LanguageCode != null)) {
                query = query.AddQueryOption("LanguageCode", (("\'" 
                                + (System.Uri.EscapeDataString(LanguageCode) + "\'"))));
            }
            return query;
        }

        /// <summary>
        /// There are no comments for GetIndicatorsByTopic in the schema.
        /// </summary>
        /// <param name="LanguageCode">The value for the LanguageCode parameter.</param>
        /// <param name="TopicId">The value for the TopicId parameter.</param>
        public DataServiceQuery<IndicatorEntity> GetIndicatorsByTopic(string LanguageCode, int TopicId) {
            if ((LanguageCode == null)) {
                throw new System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null");
            }
            // TopicId is sent unquoted as a number, for example TopicId=5, and precedes
            // LanguageCode. Negative or zero values are passed through unchanged.
            DataServiceQuery<IndicatorEntity> query = this.CreateQuery<IndicatorEntity>("GetIndicatorsByTopic").AddQueryOption("TopicId", TopicId);
            if ((LanguageCode != null)) {
                query = query.AddQueryOption("LanguageCode", (("\'" 
                                + (System.Uri.EscapeDataString(LanguageCode) + "\'"))));
            }
            return query;
        }

        /// <summary>
        /// There are no comments for GetLendingTypes in the schema.
        /// </summary>
        /// <param name="LanguageCode">The value for the LanguageCode parameter.</param>
        public DataServiceQuery<LendingTypeEntity> GetLendingTypes(string LanguageCode) {
            if ((LanguageCode == null)) {
                throw new System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null");
            }
            DataServiceQuery<LendingTypeEntity> query = this.CreateQuery<LendingTypeEntity>("GetLendingTypes");
            if ((LanguageCode != null)) {
                query = query.AddQueryOption("LanguageCode", (("\'" 
                                + (System.Uri.EscapeDataString(LanguageCode) + "\'"))));
            }
            return query;
        }

        /// <summary>
        /// There are no comments for GetRegions in the schema.
        /// </summary>
        /// <param name="LanguageCode">The value for the LanguageCode parameter.</param>
        public DataServiceQuery<RegionEntity> GetRegions(string LanguageCode) {
            if ((LanguageCode == null)) {
                throw new System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null");
            }
            DataServiceQuery<RegionEntity> query = this.CreateQuery<RegionEntity>("GetRegions");
            if ((LanguageCode != null)) {
                query = query.AddQueryOption("LanguageCode", (("\'" 
                                + (System.Uri.EscapeDataString(LanguageCode) + "\'"))));
            }
            return query;
        }

        /// <summary>
        /// There are no comments for GetTopics in the schema.
        /// </summary>
        /// <param name="LanguageCode">The value for the LanguageCode parameter.</param>
        public DataServiceQuery<TopicEntity> GetTopics(string LanguageCode) {
            if ((LanguageCode == null)) {
                throw new System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null");
            }
            // Like the other operations, this yields a deferred query. Each enumeration makes a
            // new request to the service.
            DataServiceQuery<TopicEntity> query = this.CreateQuery<TopicEntity>("GetTopics");
            if ((LanguageCode != null)) {
                query = query.AddQueryOption("LanguageCode", (("\'" 
                                + (System.Uri.EscapeDataString(LanguageCode) + "\'"))));
            }
            return query;
        }
    }
}
