/*
 * Client-side proxy for an OData service that exposes two entity sets, DataSeries and Values,
 * through a DataServiceContext subclass. The context maps type names in both directions between
 * the server's UnitedNations.WHO namespace and this assembly's namespace. That mapping is what
 * lets entities read from or sent to the service bind to the local DataSeries and Values classes.
 * Queries over each set are built on first use and cached per context instance, and new entities
 * are queued for insertion through the AddTo methods. Both entity classes raise PropertyChanged on
 * every setter call, so any subscriber sees each edit.
 */
namespace AzureMarketPlace.Helpers.UNWHO
{
    using System;
    using System.Data.Services.Client;
    using System.Data.Services.Common;
    using System.ComponentModel;
    
    /// <summary>
    /// Service context bound to the service root Uri given at construction; the cached queries and
    /// the AddTo methods all work against that one root and this instance's tracking.
    /// </summary>
    public class UnitedNationsWHOContainer : global::System.Data.Services.Client.DataServiceContext
    {
        /// <summary>
        /// Initialize a new UnitedNationsWHOContainer object.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public UnitedNationsWHOContainer(global::System.Uri serviceRoot) : 
                base(serviceRoot)
        {
            // ResolveName is consulted when the client needs the server-side name of a local type.
            // It is set in the constructor so the mapping is in place before any query or save
            // runs on this context.
            this.ResolveName = new global::System.Func<global::System.Type, string>(this.ResolveNameFromType);
            // ResolveType is the reverse direction, used when reading responses;
            // ResolveTypeFromName must undo exactly what ResolveNameFromType produces, or entities
            // would not bind back to the local classes.
            this.ResolveType = new global::System.Func<string, global::System.Type>(this.ResolveTypeFromName);
        }
        
        /// <summary>
        /// Since the namespace configured for this service reference
        /// in Visual Studio is different from the one indicated in the
        /// server schema, use type-mappers to map between the two.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        protected global::System.Type ResolveTypeFromName(string typeName)
        {
            // Ordinal comparison, so the prefix must match with exact case; any type name without
            // it falls through and returns null.
            if (typeName.StartsWith("UnitedNations.WHO", global::System.StringComparison.Ordinal))
            {
                // The prefix UnitedNations.WHO is 17 characters, so Substring(17) keeps the rest
                // including its leading dot: UnitedNations.WHO.Values becomes .Values and then
                // AzureMarketPlace.Helpers.UNWHO.Values. Passing false makes GetType return null
                // instead of throwing when no such type is in this assembly.
                return this.GetType().Assembly.GetType(string.Concat("AzureMarketPlace.Helpers.UNWHO", typeName.Substring(17)), false);
            }
            return null;
        }
        
        /// <summary>
        /// Since the namespace configured for this service reference
        /// in Visual Studio is different from the one indicated in the
        /// server schema, use type-mappers to map between the two.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        protected string ResolveNameFromType(global::System.Type clientType)
        {
            // Only types declared directly in this namespace are renamed; a type from any other
            // namespace gets null.
            if (clientType.Namespace.Equals("AzureMarketPlace.Helpers.UNWHO", global::System.StringComparison.Ordinal))
            {
                // Uses the short type name, so the local Values class becomes
                // UnitedNations.WHO.Values, which ResolveTypeFromName turns back into the same
                // local type.
                return string.Concat("UnitedNations.WHO.", clientType.Name);
            }
            return null;
        }
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public global::System.Data.Services.Client.DataServiceQuery<DataSeries> DataSeries
        {
            get
            {
                // Built on first read and then reused, so every read of this property on one
                // context returns the same query object. CreateQuery only describes the query;
                // nothing is fetched until it is enumerated.
                if ((this._DataSeries == null))
                {
                    // The set name passed here must match the EntitySetAttribute on the DataSeries
                    // class and the name used by AddToDataSeries.
                    this._DataSeries = base.CreateQuery<DataSeries>("DataSeries");
                }
                return this._DataSeries;
            }
        }
        /// <summary>
        /// Cache for the DataSeries query; stays null until the property is first read.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private global::System.Data.Services.Client.DataServiceQuery<DataSeries> _DataSeries;
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public global::System.Data.Services.Client.DataServiceQuery<Values> Values
        {
            get
            {
                // Same first-use caching as DataSeries, here over the Values set.
                if ((this._Values == null))
                {
                    this._Values = base.CreateQuery<Values>("Values");
                }
                return this._Values;
            }
        }
        /// <summary>
        /// Cache for the Values query; stays null until the property is first read.
        /// </summary>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private global::System.Data.Services.Client.DataServiceQuery<Values> _Values;
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public void AddToDataSeries(DataSeries dataSeries)
        {
            // AddObject only records the entity as added in this context's change tracking; it is
            // sent to the service when SaveChanges is called on the context.
            base.AddObject("DataSeries", dataSeries);
        }
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public void AddToValues(Values values)
        {
            // Uses the same Values set name as the Values query, so added rows and queried rows
            // refer to one set.
            base.AddObject("Values", values);
        }
    }
    /// <KeyProperties>
    /// Id
    /// </KeyProperties>
    [global::System.Data.Services.Common.EntitySetAttribute("DataSeries")]
    [global::System.Data.Services.Common.DataServiceKeyAttribute("Id")]
    public class DataSeries : global::System.ComponentModel.INotifyPropertyChanged
    {
        /// <summary>
        /// Create a new DataSeries object.
        /// </summary>
        /// <param name="ID">Initial value of Id.</param>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public static DataSeries CreateDataSeries(string ID)
        {
            // Sets only the key; DataSetId and Name stay null until assigned. Setting Id here
            // already raises PropertyChanged, but no handler can be attached yet on a fresh
            // object.
            DataSeries dataSeries = new DataSeries();
            dataSeries.Id = ID;
            return dataSeries;
        }
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public string Id
        {
            get
            {
                return this._Id;
            }
            set
            {
                this._Id = value;
                // Raised on every set, even when the new value equals the old one, since the
                // setter makes no comparison.
                this.OnPropertyChanged("Id");
            }
        }
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private string _Id;
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public string DataSetId
        {
            get
            {
                return this._DataSetId;
            }
            set
            {
                this._DataSetId = value;
                // The string passed must equal the property name exactly, or listeners watching
                // DataSetId would never see the change.
                this.OnPropertyChanged("DataSetId");
            }
        }
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private string _DataSetId;
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public string Name
        {
            get
            {
                return this._Name;
            }
            set
            {
                this._Name = value;
                this.OnPropertyChanged("Name");
            }
        }
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private string _Name;
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public event global::System.ComponentModel.PropertyChangedEventHandler PropertyChanged;
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        protected virtual void OnPropertyChanged(string property)
        {
            // With no subscribers the event is null, and the method does nothing.
            if ((this.PropertyChanged != null))
            {
                // Sender is this entity and the argument carries the name passed by the setter.
                this.PropertyChanged(this, new global::System.ComponentModel.PropertyChangedEventArgs(property));
            }
        }
    }
    /// <KeyProperties>
    /// CountryCode,
    /// DataSeriesId,
    /// YearCode
    /// </KeyProperties>
    [global::System.Data.Services.Common.EntitySetAttribute("Values")]
    [global::System.Data.Services.Common.DataServiceKeyAttribute(new string[] {
                "CountryCode",
                "DataSeriesId",
                "YearCode"})]
    public class Values : global::System.ComponentModel.INotifyPropertyChanged
    {
        /// <summary>
        /// Create a new Values object.
        /// </summary>
        /// <param name="dataSeriesId">Initial value of DataSeriesId.</param>
        /// <param name="countryCode">Initial value of CountryCode.</param>
        /// <param name="yearCode">Initial value of YearCode.</param>
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public static Values CreateValues(string dataSeriesId, string countryCode, short yearCode)
        {
            // Fills the three parts of the composite key: DataSeriesId, CountryCode and YearCode.
            // Country, Year and Value stay null until assigned.
            Values values = new Values();
            values.DataSeriesId = dataSeriesId;
            values.CountryCode = countryCode;
            values.YearCode = yearCode;
            return values;
        }
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public string DataSeriesId
        {
            get
            {
                return this._DataSeriesId;
            }
            set
            {
                this._DataSeriesId = value;
                this.OnPropertyChanged("DataSeriesId");
            }
        }
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private string _DataSeriesId;
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public string CountryCode
        {
            get
            {
                return this._CountryCode;
            }
            set
            {
                this._CountryCode = value;
                // Part of the composite key together with DataSeriesId and YearCode; the string is
                // stored as given.
                this.OnPropertyChanged("CountryCode");
            }
        }
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private string _CountryCode;
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public string Country
        {
            get
            {
                return this._Country;
            }
            set
            {
                this._Country = value;
                this.OnPropertyChanged("Country");
            }
        }
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private string _Country;
        // YearCode is a short key part and is separate from the string Year property; setting one
        // does not change the other.
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public short YearCode
        {
            get
            {
                return this._YearCode;
            }
            set
            {
                this._YearCode = value;
                this.OnPropertyChanged("YearCode");
            }
        }
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private short _YearCode;
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public string Year
        {
            get
            {
                return this._Year;
            }
            set
            {
                this._Year = value;
                this.OnPropertyChanged("Year");
            }
        }
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private string _Year;
        // Held as a string, so a caller needing a number has to parse it.
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public string Value
        {
            get
            {
                return this._Value;
            }
            set
            {
                this._Value = value;
                this.OnPropertyChanged("Value");
            }
        }
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private string _Value;
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public event global::System.ComponentModel.PropertyChangedEventHandler PropertyChanged;
        [global::System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        protected virtual void OnPropertyChanged(string property)
        {
            // With no handler attached, raising is skipped; otherwise each setter's name reaches
            // every subscriber.
            if ((this.PropertyChanged != null))
            {
                this.PropertyChanged(this, new global::System.ComponentModel.PropertyChangedEventArgs(property));
            }
        }
    }
}
