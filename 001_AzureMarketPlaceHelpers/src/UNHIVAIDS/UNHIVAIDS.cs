namespace AzureMarketPlace.Helpers.UNHIVAIDS {
    using System.Data.Services.Client;
    using System.Data.Services.Common;
    using System.ComponentModel;
    
    /// <summary>
    /// There are no comments for AzureMarketPlace.Helpers.UNHIVAIDS.DataSeries in the schema.
    /// </summary>
    /// <KeyProperties>
    /// Id
    /// </KeyProperties>
    [EntitySet("DataSeries")]
    [DataServiceKey("Id")]
    public class DataSeries : INotifyPropertyChanged {
        
        /// <summary>
        /// Entity key for the DataSeries set, as named in the DataServiceKey attribute. Setting it
        /// through the property raises a change notification.
        /// </summary>
        private string _Id;
        
        private string _DataSetId;
        
        private string _Name;
        
        /// <summary>
        /// Create a new DataSeries object.
        /// </summary>
        /// <param name="id">Initial value of Id.</param>
        public static DataSeries CreateDataSeries(string ID) {
            // A parameterless instance is created first so that the key goes through the property
            // setter. Any listener attached later sees no event for this initial value.
            DataSeries dataSeries = new DataSeries();
            dataSeries.Id = ID;
            return dataSeries;
        }
        /// <summary>
        /// There are no comments for Id in the schema.
        /// </summary>
        public string Id {
            get {
                return this._Id;
            }
            set {
                // The field is stored before the event is raised, so handlers reading Id inside
                // the event see the new value. The event fires even when the value is unchanged.
                this._Id = value;
                this.OnPropertyChanged("Id");
            }
        }
        /// <summary>
        /// There are no comments for DataSetId in the schema.
        /// </summary>
        public string DataSetId {
            get {
                return this._DataSetId;
            }
            set {
                this._DataSetId = value;
                this.OnPropertyChanged("DataSetId");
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
                this.OnPropertyChanged("Name");
            }
        }



        /// <summary>
        /// Event raised when a property is changed on this instance.
        /// </summary>
        public event PropertyChangedEventHandler PropertyChanged;

        /// <summary>
        /// Raises the PropertyChanged event if needed.
        /// </summary>
        /// <param name="property">The name of the property that changed.</param>
        protected virtual void OnPropertyChanged(string property) {
            // With no subscribers the event field is null, and invoking it directly would throw,
            // so the call is skipped.
            if ((this.PropertyChanged != null)) {
                this.PropertyChanged(this, new PropertyChangedEventArgs(property));
            }
        }
    }

    /// <summary>
    /// There are no comments for AzureMarketPlace.Helpers.UNHIVAIDS.Footnotes in the schema.
    /// </summary>
    /// <KeyProperties>
    /// UniqueId
    /// </KeyProperties>
    [EntitySet("Footnotes")]
    [DataServiceKey("UniqueId")]
    public class Footnotes : INotifyPropertyChanged {
        
        /// <summary>
        /// Sole key of the Footnotes set. SequenceId and Id are ordinary properties and do not take
        /// part in identity.
        /// </summary>
        private string _UniqueId;
        
        /// <summary>
        /// Held as a 16-bit short. Values.FootnoteSequenceId carries a related value as a string,
        /// so any comparison between the two needs an explicit conversion.
        /// </summary>
        private short _SequenceId;
        
        private int _Id;
        
        private string _Text;
        
        /// <summary>
        /// Create a new Footnotes object.
        /// </summary>
        /// <param name="uniqueId">Initial value of UniqueId.</param>
        /// <param name="sequenceId">Initial value of SequenceId.</param>
        /// <param name="id">Initial value of Id.</param>
        public static Footnotes CreateFootnotes(string uniqueId, short sequenceId, int ID) {
            // All three arguments are applied through the setters, so each raises PropertyChanged.
            // This has no visible effect because no handler can be attached before this method
            // returns.
            Footnotes footnotes = new Footnotes();
            footnotes.UniqueId = uniqueId;
            footnotes.SequenceId = sequenceId;
            footnotes.Id = ID;
            return footnotes;
        }
        /// <summary>
        /// There are no comments for UniqueId in the schema.
        /// </summary>
        public string UniqueId {
            get {
                return this._UniqueId;
            }
            set {
                // The backing field is written before notifying, so PropertyChanged handlers
                // observe the updated key.
                this._UniqueId = value;
                this.OnPropertyChanged("UniqueId");
            }
        }
        /// <summary>
        /// There are no comments for SequenceId in the schema.
        /// </summary>
        public short SequenceId {
            get {
                return this._SequenceId;
            }
            set {
                this._SequenceId = value;
                this.OnPropertyChanged("SequenceId");
            }
        }
        /// <summary>
        /// There are no comments for Id in the schema.
        /// </summary>
        public int Id {
            get {
                return this._Id;
            }
            set {
                this._Id = value;
                this.OnPropertyChanged("Id");
            }
        }
        /// <summary>
        /// There are no comments for Text in the schema.
        /// </summary>
        public string Text {
            get {
                return this._Text;
            }
            set {
                this._Text = value;
                this.OnPropertyChanged("Text");
            }
        }

        /// <summary>
        /// Event raised when a property is changed on this instance.
        /// </summary>
        public event PropertyChangedEventHandler PropertyChanged;

        /// <summary>
        /// Raises the PropertyChanged event if needed.
        /// </summary>
        /// <param name="property">The name of the property that changed.</param>
        protected virtual void OnPropertyChanged(string property) {
            // Skipped when nobody has subscribed, because a null delegate cannot be invoked.
            if ((this.PropertyChanged != null)) {
                this.PropertyChanged(this, new PropertyChangedEventArgs(property));
            }
        }
    }

    /// <summary>
    /// There are no comments for AzureMarketPlace.Helpers.UNHIVAIDS.Values in the schema.
    /// </summary>
    /// <KeyProperties>
    /// CountryId,
    /// DataSeriesId,
    /// SubGroupName,
    /// Year
    /// </KeyProperties>
    [DataServiceKey("CountryId", "DataSeriesId", "SubGroupName", "Year")]
    [EntitySet("Values")]
    public class Values : INotifyPropertyChanged {
        
        /// <summary>
        /// One of four key parts. Two Values rows are the same entity only when CountryId,
        /// DataSeriesId, SubGroupName and Year all match.
        /// </summary>
        private string _DataSeriesId;
        
        /// <summary>
        /// Country key as a short, limited to -32768..32767. This differs from the string country
        /// codes used by the WorldBank types.
        /// </summary>
        private short _CountryId;
        
        private string _CountryName;
        
        private string _SubGroupName;
        
        /// <summary>
        /// Year is a string key part, so ordering it as text differs from numeric ordering when
        /// lengths differ. For example, "999" sorts after "2000".
        /// </summary>
        private string _Year;
        
        private string _Source;
        
        private string _Unit;
        
        /// <summary>
        /// Value is kept as text. Callers must parse it themselves and cope with entries that are
        /// not numeric.
        /// </summary>
        private string _Value;
        
        private string _FootnoteSequenceId;
        
        /// <summary>
        /// Create a new Values object.
        /// </summary>
        /// <param name="dataSeriesId">Initial value of DataSeriesId.</param>
        /// <param name="countryId">Initial value of CountryId.</param>
        /// <param name="subGroupName">Initial value of SubGroupName.</param>
        /// <param name="year">Initial value of Year.</param>
        public static Values CreateValues(string dataSeriesId, short countryId, string subGroupName, string year) {
            // Only the four key parts are set here. CountryName, Source, Unit, Value and
            // FootnoteSequenceId stay null until assigned.
            Values values = new Values();
            values.DataSeriesId = dataSeriesId;
            values.CountryId = countryId;
            values.SubGroupName = subGroupName;
            values.Year = year;
            return values;
        }
        /// <summary>
        /// There are no comments for AzureMarketPlace.Helpers.UNHIVAIDS.Values.DataSeriesId in the schema.
        /// </summary>
        public string DataSeriesId {
            get {
                return this._DataSeriesId;
            }
            set {
                this._DataSeriesId = value;
                this.OnPropertyChanged("DataSeriesId");
            }
        }
        /// <summary>
        /// There are no comments for AzureMarketPlace.Helpers.UNHIVAIDS.Values.CountryId in the schema.
        /// </summary>
        public short CountryId {
            get {
                return this._CountryId;
            }
            set {
                this._CountryId = value;
                this.OnPropertyChanged("CountryId");
            }
        }
        /// <summary>
        /// There are no comments for AzureMarketPlace.Helpers.UNHIVAIDS.Values.CountryName in the schema.
        /// </summary>
        public string CountryName {
            get {
                return this._CountryName;
            }
            set {
                this._CountryName = value;
                this.OnPropertyChanged("CountryName");
            }
        }
        /// <summary>
        /// There are no comments for AzureMarketPlace.Helpers.UNHIVAIDS.Values.SubGroupName in the schema.
        /// </summary>
        public string SubGroupName {
            get {
                return this._SubGroupName;
            }
            set {
                this._SubGroupName = value;
                this.OnPropertyChanged("SubGroupName");
            }
        }
        /// <summary>
        /// There are no comments for AzureMarketPlace.Helpers.UNHIVAIDS.Values.Year in the schema.
        /// </summary>
        public string Year {
            get {
                return this._Year;
            }
            set {
                this._Year = value;
                this.OnPropertyChanged("Year");
            }
        }
        /// <summary>
        /// There are no comments for AzureMarketPlace.Helpers.UNHIVAIDS.Values.Source in the schema.
        /// </summary>
        public string Source {
            get {
                return this._Source;
            }
            set {
                this._Source = value;
                this.OnPropertyChanged("Source");
            }
        }
        /// <summary>
        /// There are no comments for AzureMarketPlace.Helpers.UNHIVAIDS.Values.Unit in the schema.
        /// </summary>
        public string Unit {
            get {
                return this._Unit;
            }
            set {
                this._Unit = value;
                this.OnPropertyChanged("Unit");
            }
        }
        /// <summary>
        /// There are no comments for AzureMarketPlace.Helpers.UNHIVAIDS.Values.Value in the schema.
        /// </summary>
        public string Value {
            get {
                return this._Value;
            }
            set {
                this._Value = value;
                this.OnPropertyChanged("Value");
            }
        }
        /// <summary>
        /// There are no comments for FootnoteSequenceId in the schema.
        /// </summary>
        public string FootnoteSequenceId {
            get {
                return this._FootnoteSequenceId;
            }
            set {
                this._FootnoteSequenceId = value;
                this.OnPropertyChanged("FootnoteSequenceId");
            }
        }

        /// <summary>
        /// Event raised when a property is changed on this instance.
        /// </summary>
        public event PropertyChangedEventHandler PropertyChanged;

        /// <summary>
        /// Raises the PropertyChanged event if needed.
        /// </summary>
        /// <param name="property">The name of the property that changed.</param>
        protected virtual void OnPropertyChanged(string property) {
            // The check avoids a NullReferenceException when no handler is attached.
            if ((this.PropertyChanged != null)) {
                this.PropertyChanged(this, new PropertyChangedEventArgs(property));
            }
        }
    }
}
