using System;
using System.CodeDom.Compiler;
using System.Data.Services.Common;
using System.ComponentModel;
using System.Data.Services.Client;
using System.Linq;

namespace AzureMarketPlace.Helpers.UNGlobalIndicators {
    public class UnitedNationsGlobalIndicatorsContainer : DataServiceContext {
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private DataServiceQuery<DataSeries> _DataSeries;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private DataServiceQuery<Values> _Values;

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public UnitedNationsGlobalIndicatorsContainer(Uri serviceRoot) : 
                base(serviceRoot) {
            this.ResolveName = new Func<Type, string>(this.ResolveNameFromType);
            this.ResolveType = new Func<string, Type>(this.ResolveTypeFromName);
        }

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        protected Type ResolveTypeFromName(string typeName) {
            if (typeName.StartsWith("UnitedNations.GlobalIndicators", StringComparison.Ordinal)) {
                return this.GetType().Assembly.GetType(string.Concat("AzureMarketPlace.Helpers.UNGlobalIndicators", typeName.Substring(30)), false);
            }
            return null;
        }

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        protected string ResolveNameFromType(Type clientType) {
            if (clientType.Namespace.Equals("AzureMarketPlace.Helpers.UNGlobalIndicators", StringComparison.Ordinal)) {
                return string.Concat("UnitedNations.GlobalIndicators.", clientType.Name);
            }
            return null;
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public DataServiceQuery<DataSeries> DataSeries {
            get {
                if ((this._DataSeries == null)) {
                    this._DataSeries = base.CreateQuery<DataSeries>("DataSeries");
                }
                return this._DataSeries;
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public DataServiceQuery<Values> Values {
            get {
                if ((this._Values == null)) {
                    this._Values = base.CreateQuery<Values>("Values");
                }
                return this._Values;
            }
        }

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public void AddToDataSeries(DataSeries dataSeries) {
            base.AddObject("DataSeries", dataSeries);
        }

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public void AddToValues(Values values) {
            base.AddObject("Values", values);
        }
    }

    [System.Data.Services.Common.DataServiceKey("UniqueId")]
    [System.Data.Services.Common.EntitySet("DataSeries")]
    public class DataSeries : INotifyPropertyChanged {
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private byte _UniqueId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _Id;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _DataSetId;
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _Name;

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public static DataSeries CreateDataSeries(byte uniqueId) {
            DataSeries dataSeries = new DataSeries();
            dataSeries.UniqueId = uniqueId;
            return dataSeries;
        }

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public byte UniqueId {
            get {
                return _UniqueId;
            }
            set {
                _UniqueId = value;
                OnPropertyChanged("UniqueId");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string Id {
            get {
                return _Id;
            }
            set {
                _Id = value;
                OnPropertyChanged("Id");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string DataSetId {
            get {
                return _DataSetId;
            }
            set {
                _DataSetId = value;
                OnPropertyChanged("DataSetId");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string Name {
            get {
                return _Name;
            }
            set {
                _Name = value;
                OnPropertyChanged("Name");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public event PropertyChangedEventHandler PropertyChanged;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        protected virtual void OnPropertyChanged(string property) {
            if ((this.PropertyChanged != null)) {
                this.PropertyChanged(this, new PropertyChangedEventArgs(property));
            }
        }
    }

    [System.Data.Services.Common.DataServiceKey("CountryId", "DataSeriesId", "ItemCode", "TableCode", "Year")]
    [System.Data.Services.Common.EntitySet("Values")]
    public class Values : INotifyPropertyChanged {
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _DataSeriesId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private short _TableCode;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private short _CountryId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _CountryName;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private short _Year;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private short _ItemCode;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _Item;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private float? _Value;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public static Values CreateValues(string dataSeriesId, short tableCode, short countryId, short year, short itemCode) {
            Values values = new Values();
            values.DataSeriesId = dataSeriesId;
            values.TableCode = tableCode;
            values.CountryId = countryId;
            values.Year = year;
            values.ItemCode = itemCode;
            return values;
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string DataSeriesId {
            get {
                return _DataSeriesId;
            }
            set {
                _DataSeriesId = value;
                OnPropertyChanged("DataSeriesId");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public short TableCode {
            get {
                return _TableCode;
            }
            set {
                _TableCode = value;
                OnPropertyChanged("TableCode");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public short CountryId {
            get {
                return _CountryId;
            }
            set {
                _CountryId = value;
                OnPropertyChanged("CountryId");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string CountryName {
            get {
                return _CountryName;
            }
            set {
                _CountryName = value;
                OnPropertyChanged("CountryName");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public short Year {
            get {
                return _Year;
            }
            set {
                _Year = value;
                OnPropertyChanged("Year");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public short ItemCode {
            get {
                return _ItemCode;
            }
            set {
                _ItemCode = value;
                OnPropertyChanged("ItemCode");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string Item {
            get {
                return _Item;
            }
            set {
                _Item = value;
                OnPropertyChanged("Item");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public float? Value {
            get {
                return _Value;
            }
            set {
                _Value = value;
                OnPropertyChanged("Value");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public event PropertyChangedEventHandler PropertyChanged;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        protected virtual void OnPropertyChanged(string property) {
            if ((this.PropertyChanged != null)) {
                this.PropertyChanged(this, new PropertyChangedEventArgs(property));
            }
        }
    }
}
