using System;
using System.Data.Services.Client;
namespace AzureMarketPlace.Helpers.UNGender2007
{
    [System.Data.Services.Common.DataServiceKeyAttribute("Id")]
    [System.Data.Services.Common.EntitySetAttribute("DataSeries")]
    public class DataSeries : System.ComponentModel.INotifyPropertyChanged
    {
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private string _Id;
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private string _DataSetId;
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private string _Name;
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public static DataSeries CreateDataSeries(string ID)
        {
            DataSeries dataSeries = new DataSeries();
            dataSeries.Id = ID;
            return dataSeries;
        }
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public string Id
        {
            get
            {
                return this._Id;
            }
            set
            {
                this._Id = value;
                this.OnPropertyChanged("Id");
            }
        }
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public string DataSetId
        {
            get
            {
                return this._DataSetId;
            }
            set
            {
                this._DataSetId = value;
                this.OnPropertyChanged("DataSetId");
            }
        }
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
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
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public event System.ComponentModel.PropertyChangedEventHandler PropertyChanged;
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        protected virtual void OnPropertyChanged(string property)
        {
            if ((this.PropertyChanged != null))
            {
                this.PropertyChanged(this, new System.ComponentModel.PropertyChangedEventArgs(property));
            }
        }
    }
    public class UnitedNationsGenderInfo2007Container : System.Data.Services.Client.DataServiceContext
    {
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private System.Data.Services.Client.DataServiceQuery<AzureMarketPlace.Helpers.UNGender2007.DataSeries> _DataSeries;
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private System.Data.Services.Client.DataServiceQuery<AzureMarketPlace.Helpers.UNGender2007.Footnotes> _Footnotes;
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        private System.Data.Services.Client.DataServiceQuery<AzureMarketPlace.Helpers.UNGender2007.Values> _Values;
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public UnitedNationsGenderInfo2007Container(System.Uri serviceRoot) : 
                base(serviceRoot)
        {
            this.ResolveName = new System.Func<System.Type, string>(this.ResolveNameFromType);
            this.ResolveType = new System.Func<string, System.Type>(this.ResolveTypeFromName);
        }
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        protected System.Type ResolveTypeFromName(string typeName)
        {
            if (typeName.StartsWith("UnitedNations.GenderInfo2007", global::System.StringComparison.Ordinal))
            {
                return this.GetType().Assembly.GetType("AzureMarketPlace.Helpers.UNGender2007" + typeName.Substring(28), false);
            }
            return null;
        }
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        protected string ResolveNameFromType(System.Type clientType)
        {
            if (clientType.Namespace.Equals("AzureMarketPlace.Helpers.UNGender2007", global::System.StringComparison.Ordinal))
            {
                return "UnitedNations.GenderInfo2007." + clientType.Name;
            }
            return null;
        }
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public System.Data.Services.Client.DataServiceQuery<AzureMarketPlace.Helpers.UNGender2007.DataSeries> DataSeries
        {
            get
            {
                if ((this._DataSeries == null))
                {
                    this._DataSeries = base.CreateQuery<AzureMarketPlace.Helpers.UNGender2007.DataSeries>("DataSeries");
                }
                return this._DataSeries;
            }
        }
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public System.Data.Services.Client.DataServiceQuery<AzureMarketPlace.Helpers.UNGender2007.Footnotes> Footnotes
        {
            get
            {
                if ((this._Footnotes == null))
                {
                    this._Footnotes = base.CreateQuery<AzureMarketPlace.Helpers.UNGender2007.Footnotes>("Footnotes");
                }
                return this._Footnotes;
            }
        }
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public System.Data.Services.Client.DataServiceQuery<AzureMarketPlace.Helpers.UNGender2007.Values> Values
        {
            get
            {
                if ((this._Values == null))
                {
                    this._Values = base.CreateQuery<AzureMarketPlace.Helpers.UNGender2007.Values>("Values");
                }
                return this._Values;
            }
        }
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public void AddToDataSeries(AzureMarketPlace.Helpers.UNGender2007.DataSeries dataSeries)
        {
            base.AddObject("DataSeries", dataSeries);
        }
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public void AddToFootnotes(AzureMarketPlace.Helpers.UNGender2007.Footnotes footnotes)
        {
            base.AddObject("Footnotes", footnotes);
        }
        [System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")]
        public void AddToValues(AzureMarketPlace.Helpers.UNGender2007.Values values)
        {
            base.AddObject("Values", values);
        }
    }
}
