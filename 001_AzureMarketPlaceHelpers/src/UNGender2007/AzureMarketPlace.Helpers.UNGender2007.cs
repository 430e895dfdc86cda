using System.CodeDom.Compiler;
using System.Data.Services.Common;
using System.ComponentModel;
using System.Data.Services.Client;

namespace AzureMarketPlace.Helpers.UNGender2007 {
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
    
    [System.Data.Services.Common.EntitySet("Values")]
    [System.Data.Services.Common.DataServiceKey(new string[] {
                "CountryId",
                "DataSeriesId",
                "Source",
                "SubGroupName",
                "Year"})]
    public class Values : INotifyPropertyChanged {
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _DataSeriesId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private short _CountryId;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _CountryName;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _SubGroupName;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _Year;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _Source;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _Unit;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _Value;
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        private string _FootnoteSequenceId;

        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public static Values CreateValues(string dataSeriesId, short countryId, string subGroupName, string year, string source) {
            Values values = new Values();
            values.DataSeriesId = dataSeriesId;
            values.CountryId = countryId;
            values.SubGroupName = subGroupName;
            values.Year = year;
            values.Source = source;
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
        public string SubGroupName {
            get {
                return _SubGroupName;
            }
            set {
                _SubGroupName = value;
                OnPropertyChanged("SubGroupName");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string Year {
            get {
                return _Year;
            }
            set {
                _Year = value;
                OnPropertyChanged("Year");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string Source {
            get {
                return _Source;
            }
            set {
                _Source = value;
                OnPropertyChanged("Source");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string Unit {
            get {
                return _Unit;
            }
            set {
                _Unit = value;
                OnPropertyChanged("Unit");
            }
        }
        
        [GeneratedCode("System.Data.Services.Design", "1.0.0")]
        public string Value {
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
