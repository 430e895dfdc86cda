/*
 * Holds one child-region record as a plain data object of read/write properties over private
 * fields, with no validation or computation. Each record mixes the child region's own identity and
 * location with a flattened copy of its parent region's details, from ParentRegionId through the
 * parent's city and coordinates. Nothing here links records to each other, so grouping children
 * under a parent has to go through ParentRegionId.
 */
using System.Data.Services.Client;
using System.Data.Services.Common;

namespace AzureMarketPlace.Helpers.Zillow
{
	public class RegionChildrenEntity
	{

				
		
		/// <summary>
		/// Non-nullable int: it is 0 on a new instance and can never hold null.
		/// </summary>
		private int _RegionId;
		
		public int RegionId 
		{
			get { return _RegionId; }
			set { _RegionId = value;}
		} // RegionId

		
		
		private string _Name;
		
		public string Name 
		{
			get { return _Name; }
			set { _Name = value;}
		} // Name

		
		
		private int? _Zindex;
		
		public int? Zindex 
		{
			get { return _Zindex; }
			set { _Zindex = value;}
		} // Zindex

		
		
		private string _RegionPageUrl;
		
		public string RegionPageUrl 
		{
			get { return _RegionPageUrl; }
			set { _RegionPageUrl = value;}
		} // RegionPageUrl

		
		
		/// <summary>
		/// Latitude and Longitude are strings here, unlike the double? parent coordinates below, so
		/// they must be parsed before any arithmetic. Parsing with CultureInfo.InvariantCulture
		/// keeps "47.5" from being read differently on a machine that uses a comma as its decimal
		/// separator.
		/// </summary>
		private string _Latitude;
		
		public string Latitude 
		{
			get { return _Latitude; }
			set { _Latitude = value;}
		} // Latitude

		
		
		private string _Longitude;
		
		public string Longitude 
		{
			get { return _Longitude; }
			set { _Longitude = value;}
		} // Longitude

		
		
		/// <summary>
		/// Like RegionId this cannot be null; if never assigned it reads 0, which looks the same as
		/// a real id of 0.
		/// </summary>
		private int _ParentRegionId;
		
		public int ParentRegionId 
		{
			get { return _ParentRegionId; }
			set { _ParentRegionId = value;}
		} // ParentRegionId

		
		
		private string _ParentRegionCountry;
		
		public string ParentRegionCountry 
		{
			get { return _ParentRegionCountry; }
			set { _ParentRegionCountry = value;}
		} // ParentRegionCountry

		
		
		private string _ParentRegionState;
		
		public string ParentRegionState 
		{
			get { return _ParentRegionState; }
			set { _ParentRegionState = value;}
		} // ParentRegionState

		
		
		private string _ParentRegionCounty;
		
		public string ParentRegionCounty 
		{
			get { return _ParentRegionCounty; }
			set { _ParentRegionCounty = value;}
		} // ParentRegionCounty

		
		
		private string _ParentRegionCity;
		
		public string ParentRegionCity 
		{
			get { return _ParentRegionCity; }
			set { _ParentRegionCity = value;}
		} // ParentRegionCity

		
		
		private string _ParentRegionCityUrl;
		
		public string ParentRegionCityUrl 
		{
			get { return _ParentRegionCityUrl; }
			set { _ParentRegionCityUrl = value;}
		} // ParentRegionCityUrl

		
		
		/// <summary>
		/// Nullable double, so an absent coordinate stays null rather than becoming 0.0, which
		/// would be a real point.
		/// </summary>
		private double? _ParentRegionLatitude;
		
		public double? ParentRegionLatitude 
		{
			get { return _ParentRegionLatitude; }
			set { _ParentRegionLatitude = value;}
		} // ParentRegionLatitude

		
		
		private double? _ParentRegionLongitude;
		
		public double? ParentRegionLongitude 
		{
			get { return _ParentRegionLongitude; }
			set { _ParentRegionLongitude = value;}
		} // ParentRegionLongitude

		
		
		private string _SubRegionType;
		
		public string SubRegionType 
		{
			get { return _SubRegionType; }
			set { _SubRegionType = value;}
		} // SubRegionType
	} // RegionChildrenEntity
}
