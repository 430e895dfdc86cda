/*
 * Holds one region chart record as a plain data object: five read/write properties over private
 * fields, with no logic, so each value is whatever the data services client or the caller assigns.
 */
using System.Data.Services.Client;
using System.Data.Services.Common;

namespace AzureMarketPlace.Helpers.Zillow
{
	public class RegionChartEntity
	{

				
		
		private string _Url;
		
		public string Url 
		{
			get { return _Url; }
			set { _Url = value;}
		} // Url

		
		
		private string _ForSaleLink;
		
		public string ForSaleLink 
		{
			get { return _ForSaleLink; }
			set { _ForSaleLink = value;}
		} // ForSaleLink

		
		
		private string _ForSaleByOwnerLink;
		
		public string ForSaleByOwnerLink 
		{
			get { return _ForSaleByOwnerLink; }
			set { _ForSaleByOwnerLink = value;}
		} // ForSaleByOwnerLink

		
		
		/// <summary>
		/// Nullable, so a missing Zindex stays null instead of reading as 0; its currency is kept
		/// apart in ZindexCurrency.
		/// </summary>
		private int? _Zindex;
		
		public int? Zindex 
		{
			get { return _Zindex; }
			set { _Zindex = value;}
		} // Zindex

		
		
		private string _ZindexCurrency;
		
		public string ZindexCurrency 
		{
			get { return _ZindexCurrency; }
			set { _ZindexCurrency = value;}
		} // ZindexCurrency
	} // RegionChartEntity
}
