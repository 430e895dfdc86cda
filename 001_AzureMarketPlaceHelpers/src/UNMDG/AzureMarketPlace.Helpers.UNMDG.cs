using System;
using System.CodeDom.Compiler;
using System.Data.Services.Common;
using System.ComponentModel;
using System.Data.Services.Client;
using System.Linq;

namespace AzureMarketPlace.Helpers.UNMDG {
    public class UnitedNationsMDGContainer : DataServiceContext {
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private DataServiceQuery<DataSeries> _DataSeries;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private DataServiceQuery<Footnotes> _Footnotes;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private DataServiceQuery<Values> _Values;

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public UnitedNationsMDGContainer(Uri serviceRoot) : 
                base(serviceRoot) {
            this.ResolveName = new Func<Type, string>(this.ResolveNameFromType);
            this.ResolveType = new Func<string, Type>(this.ResolveTypeFromName);
        }

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        protected Type ResolveTypeFromName(string typeName) {
            if (typeName.StartsWith("UnitedNations.MDG", StringComparison.Ordinal)) {
                return this.GetType().Assembly.GetType(string.Concat("AzureMarketPlace.Helpers.UNMDG", typeName.Substring(17)), false);
            }
            return null;
        }

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        protected string ResolveNameFromType(Type clientType) {
            if (clientType.Namespace.Equals("AzureMarketPlace.Helpers.UNMDG", StringComparison.Ordinal)) {
                return string.Concat("UnitedNations.MDG.", clientType.Name);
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
        public DataServiceQuery<Footnotes> Footnotes {
            get {
                if ((this._Footnotes == null)) {
                    this._Footnotes = base.CreateQuery<Footnotes>("Footnotes");
                }
                return this._Footnotes;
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
        public void AddToFootnotes(Footnotes footnotes) {
            base.AddObject("Footnotes", footnotes);
        }

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public void AddToValues(Values values) {
            base.AddObject("Values", values);
        }
    }

    [System.Data.Services.Common.EntitySet("DataSeries")]
    [System.Data.Services.Common.DataServiceKey("Id")]
    public class DataSeries : INotifyPropertyChanged {
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _Id;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _DataSetId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _Name;

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public static DataSeries CreateDataSeries(string ID) {
            DataSeries dataSeries = new DataSeries();
            dataSeries.Id = ID;
            return dataSeries;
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
    
    [System.Data.Services.Common.EntitySet("Footnotes")]
    [System.Data.Services.Common.DataServiceKey("UniqueId")]
    public class Footnotes : INotifyPropertyChanged {
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _UniqueId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private short _SequenceId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private int _Id;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _Text;

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public static Footnotes CreateFootnotes(string uniqueId, short sequenceId, int ID) {
            Footnotes footnotes = new Footnotes();
            footnotes.UniqueId = uniqueId;
            footnotes.SequenceId = sequenceId;
            footnotes.Id = ID;
            return footnotes;
        }

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string UniqueId {
            get {
                return _UniqueId;
            }
            set {
                _UniqueId = value;
                OnPropertyChanged("UniqueId");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public short SequenceId {
            get {
                return _SequenceId;
            }
            set {
                _SequenceId = value;
                OnPropertyChanged("SequenceId");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public int Id {
            get {
                return _Id;
            }
            set {
                _Id = value;
                OnPropertyChanged("Id");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string Text {
            get {
                return _Text;
            }
            set {
                _Text = value;
                OnPropertyChanged("Text");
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

    [System.Data.Services.Common.DataServiceKey(new string[] {
                "CountryId",
                "DataSeriesId",
                "Year"})]
    [System.Data.Services.Common.EntitySet("Values")]
    public class Values : INotifyPropertyChanged {
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _DataSeriesId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private short _CountryId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _CountryName;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private short _Year;

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private Nullable<float> _Value;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _FootnoteSequenceId;

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public static Values CreateValues(string dataSeriesId, short countryId, short year) {
            Values values = new Values();
            values.DataSeriesId = dataSeriesId;
            values.CountryId = countryId;
            values.Year = year;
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
        public Nullable<float> Value {
            get {
                return _Value;
            }
            set {
                _Value = value;
                OnPropertyChanged("Value");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string FootnoteSequenceId {
            get {
                return _FootnoteSequenceId;
            }
            set {
                _FootnoteSequenceId = value;
                OnPropertyChanged("FootnoteSequenceId");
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
