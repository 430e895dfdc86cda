using System;
using System.Data.Services.Client;
using System.Data.Services.Common;

namespace AzureMarketPlace.Helpers.Infochimps
{
	/// <summary>
	/// Trust and spam ratings for one account; UserId and the spamminess measure are non-nullable,
	/// so a missing value reads as zero.
	/// </summary>
	public class TrstrankEntity
	{

				
		
		private int _UserId;
		
		public int UserId 
		{
			get { return _UserId; }
			set { _UserId = value;}
		} // UserId

		
		
		private string _ScreenName;
		
		public string ScreenName 
		{
			get { return _ScreenName; }
			set { _ScreenName = value;}
		} // ScreenName

		
		
		private int _TrstquotientSpamminessMeasure;
		
		public int TrstquotientSpamminessMeasure 
		{
			get { return _TrstquotientSpamminessMeasure; }
			set { _TrstquotientSpamminessMeasure = value;}
		} // TrstquotientSpamminessMeasure

		
		
		/// <summary>
		/// Nullable because a result may carry no reputation measure.
		/// </summary>
		private double? _TrstrankReputationMeasure;
		
		public double? TrstrankReputationMeasure 
		{
			get { return _TrstrankReputationMeasure; }
			set { _TrstrankReputationMeasure = value;}
		} // TrstrankReputationMeasure
	} // TrstrankEntity

	/// <summary>
	/// Context for the trust rating feed; the two methods look up the same entity, either by screen
	/// name or by numeric id.
	/// </summary>
	public class TrstrankContainer : DataServiceContext 
	{
		public TrstrankContainer(Uri serviceRoot) : base(serviceRoot) 
		{
					
		} //constructor

		/// <summary>
		/// Gets the basic 'trustworthiness' rank data for a single user (as referenced by their twitter screen name).
		/// </summary>
		public DataServiceQuery<TrstrankEntity> GetTrstrankUsingScreenName(String ScreenName)
		{
			// A null screen name throws here; an empty one is still sent as ''.
			if (ScreenName == null)
			{
				throw new ArgumentNullException("ScreenName", "ScreenName value cannot be null");
			}
			DataServiceQuery<TrstrankEntity> query = this.CreateQuery<TrstrankEntity>("GetTrstrankUsingScreenName");
			if (ScreenName != null)
			{
				// The name is escaped and quoted the same way as the string options in the home
				// valuation context.
				query = query.AddQueryOption("ScreenName", "'" + Uri.EscapeDataString(ScreenName) + "'");
			}
			return query;
		} // GetTrstrankUsingScreenName
		
		/// <summary>
		/// Gets the basic 'trustworthiness' rank data for a single user (as referenced by their twitter numeric UserId).
		/// </summary>
		public DataServiceQuery<TrstrankEntity> GetTrstrankUsingUserId(Int32 UserId)
		{
			// The numeric id needs neither quoting nor escaping.
			return this.CreateQuery<TrstrankEntity>("GetTrstrankUsingUserId")
				.AddQueryOption("UserId", UserId)
				;
		} // GetTrstrankUsingUserId
	} // TrstrankContainer
}
