/*
 * Builds deferred OData queries for service operations that return demographics, region charts and
 * region children, using a DataServiceContext bound to the service root given at construction.
 * Each method starts a query named after its operation and rejects null required arguments with
 * ArgumentNullException before building anything. It then attaches each supplied argument as a
 * query option. Strings are percent-escaped with Uri.EscapeDataString and wrapped in single quotes
 * as OData string literals, integers are passed as values, and null optional arguments are left
 * off. No request is sent until the caller enumerates or executes the returned query.
 */
using System;
using System.Data.Services.Client;


namespace AzureMarketPlace.Helpers.Zillow
{
    /// <summary>
    /// Keeps no state of its own beyond the base context; each method creates a fresh query, so the
    /// methods can be called in any order and their results do not affect one another.
    /// </summary>
    public class NeighborhoodDataApiContainer : global::System.Data.Services.Client.DataServiceContext
    {
        /// <summary>
        /// Initialize a new NeighborhoodDataApiContainer object.
        /// </summary>
        public NeighborhoodDataApiContainer(global::System.Uri serviceRoot) : 
                base(serviceRoot)
        {
        }

        /// <summary>
        /// City and State are required and Neighborhood is optional. Example: City San Jose, State
        /// CA and Neighborhood null give the options City='San%20Jose' and State='CA' only.
        /// </summary>
        public System.Data.Services.Client.DataServiceQuery<DemographicsEntity> GetDemographicsByCity(string City, string State, string Neighborhood)
        {
            if ((City == null))
            {
                // Checked before the query is created, so the exception names the offending
                // parameter and no partial query is returned.
                throw new global::System.ArgumentNullException("City", "City value cannot be null");
            }
            if ((State == null))
            {
                throw new global::System.ArgumentNullException("State", "State value cannot be null");
            }
            // The operation name becomes the request path under the service root, so it must match
            // the service's operation name exactly.
            System.Data.Services.Client.DataServiceQuery<DemographicsEntity> query = this.CreateQuery<DemographicsEntity>("GetDemographicsByCity");
            if ((City != null))
            {
                // AddQueryOption returns a query with the option added rather than altering this
                // one, so each result is reassigned; dropping the assignment would silently lose
                // the option. Escaping runs before the quotes are added, so the quotes stay
                // literal.
                query = query.AddQueryOption("City", (("\'" + global::System.Uri.EscapeDataString(City)) 
                                + "\'"));
            }
            if ((State != null))
            {
                query = query.AddQueryOption("State", (("\'" + global::System.Uri.EscapeDataString(State)) 
                                + "\'"));
            }
            if ((Neighborhood != null))
            {
                // Left off entirely when null; an empty string is not rejected and is sent as ''.
                query = query.AddQueryOption("Neighborhood", (("\'" + global::System.Uri.EscapeDataString(Neighborhood)) 
                                + "\'"));
            }
            return query;
        }
        
        public System.Data.Services.Client.DataServiceQuery<DemographicsEntity> GetDemographicsByRegionId(int RegionId)
        {
            // RegionId is a non-nullable int, so there is no null check and the option is always
            // added, as a number without quotes.
            System.Data.Services.Client.DataServiceQuery<DemographicsEntity> query = this.CreateQuery<DemographicsEntity>("GetDemographicsByRegionId").AddQueryOption("RegionId", RegionId);
            return query;
        }
        
        public System.Data.Services.Client.DataServiceQuery<DemographicsEntity> GetDemographicsByZipCode(string ZipCode)
        {
            // ZipCode is the only required argument of this operation.
            if ((ZipCode == null))
            {
                throw new global::System.ArgumentNullException("ZipCode", "ZipCode value cannot be null");
            }
            System.Data.Services.Client.DataServiceQuery<DemographicsEntity> query = this.CreateQuery<DemographicsEntity>("GetDemographicsByZipCode");
            if ((ZipCode != null))
            {
                // ZipCode is sent as a quoted string, so a code such as 02134 keeps its leading
                // zero.
                query = query.AddQueryOption("ZipCode", (("\'" + global::System.Uri.EscapeDataString(ZipCode)) 
                                + "\'"));
            }
            return query;
        }
        
        /// <summary>
        /// Every argument is optional here; when all are null or without a value, the query carries
        /// no options.
        /// </summary>
        public System.Data.Services.Client.DataServiceQuery<DemographicsEntity> GetDemographics(Nullable<int> RegionId, string City, string State, string Neighborhood, string ZipCode)
        {
            System.Data.Services.Client.DataServiceQuery<DemographicsEntity> query = this.CreateQuery<DemographicsEntity>("GetDemographics");
            // Only a RegionId that has a value is sent; a null RegionId leaves the option out.
            if (((RegionId.HasValue == true) 
                        && (RegionId != null)))
            {
                // Unlike the string arguments, the int goes in unquoted.
                query = query.AddQueryOption("RegionId", RegionId.Value);
            }
            if ((City != null))
            {
                // Optional City, quoted and escaped like the required City in
                // GetDemographicsByCity.
                query = query.AddQueryOption("City", (("\'" + global::System.Uri.EscapeDataString(City)) 
                                + "\'"));
            }
            if ((State != null))
            {
                query = query.AddQueryOption("State", (("\'" + global::System.Uri.EscapeDataString(State)) 
                                + "\'"));
            }
            if ((Neighborhood != null))
            {
                query = query.AddQueryOption("Neighborhood", (("\'" + global::System.Uri.EscapeDataString(Neighborhood)) 
                                + "\'"));
            }
            if ((ZipCode != null))
            {
                // ZipCode is added last, so the options follow the order RegionId, City, State,
                // Neighborhood, ZipCode for whichever are given.
                query = query.AddQueryOption("ZipCode", (("\'" + global::System.Uri.EscapeDataString(ZipCode)) 
                                + "\'"));
            }
            return query;
        }
        
        /// <summary>
        /// UnitType, City and State are required; Neighborhood, Width, Height and ChartDuration are
        /// optional and are added only when supplied.
        /// </summary>
        public System.Data.Services.Client.DataServiceQuery<RegionChartEntity> GetRegionChartByCity(string UnitType, string City, string State, string Neighborhood, Nullable<int> Width, Nullable<int> Height, string ChartDuration)
        {
            // UnitType is checked first, so when several required arguments are null the exception
            // names UnitType.
            if ((UnitType == null))
            {
                throw new global::System.ArgumentNullException("UnitType", "UnitType value cannot be null");
            }
            if ((City == null))
            {
                throw new global::System.ArgumentNullException("City", "City value cannot be null");
            }
            if ((State == null))
            {
                throw new global::System.ArgumentNullException("State", "State value cannot be null");
            }
            System.Data.Services.Client.DataServiceQuery<RegionChartEntity> query = this.CreateQuery<RegionChartEntity>("GetRegionChartByCity");
            if ((UnitType != null))
            {
                // UnitType is escaped and quoted like every other string argument.
                query = query.AddQueryOption("UnitType", (("\'" + global::System.Uri.EscapeDataString(UnitType)) 
                                + "\'"));
            }
            if ((City != null))
            {
                query = query.AddQueryOption("City", (("\'" + global::System.Uri.EscapeDataString(City)) 
                                + "\'"));
            }
            if ((State != null))
            {
                query = query.AddQueryOption("State", (("\'" + global::System.Uri.EscapeDataString(State)) 
                                + "\'"));
            }
            if ((Neighborhood != null))
            {
                query = query.AddQueryOption("Neighborhood", (("\'" + global::System.Uri.EscapeDataString(Neighborhood)) 
                                + "\'"));
            }
            // Width is a nullable int; it is sent as a plain number only when it has a value and
            // is otherwise absent from the request.
            if (((Width.HasValue == true) 
                        && (Width != null)))
            {
                query = query.AddQueryOption("Width", Width.Value);
            }
            // Height follows the same rule as Width, and the two are independent, so either can be
            // sent alone.
            if (((Height.HasValue == true) 
                        && (Height != null)))
            {
                query = query.AddQueryOption("Height", Height.Value);
            }
            if ((ChartDuration != null))
            {
                // ChartDuration is optional text, escaped and quoted only when non-null.
                query = query.AddQueryOption("ChartDuration", (("\'" + global::System.Uri.EscapeDataString(ChartDuration)) 
                                + "\'"));
            }
            return query;
        }
        
        /// <summary>
        /// Same option handling as GetRegionChartByCity but scoped by State alone, with UnitType
        /// and State required.
        /// </summary>
        public System.Data.Services.Client.DataServiceQuery<RegionChartEntity> GetRegionChartByState(string UnitType, string State, Nullable<int> Width, Nullable<int> Height, string ChartDuration)
        {
            if ((UnitType == null))
            {
                throw new global::System.ArgumentNullException("UnitType", "UnitType value cannot be null");
            }
            if ((State == null))
            {
                throw new global::System.ArgumentNullException("State", "State value cannot be null");
            }
            // Built only after both required checks pass.
            System.Data.Services.Client.DataServiceQuery<RegionChartEntity> query = this.CreateQuery<RegionChartEntity>("GetRegionChartByState");
            if ((UnitType != null))
            {
                query = query.AddQueryOption("UnitType", (("\'" + global::System.Uri.EscapeDataString(UnitType)) 
                                + "\'"));
            }
            if ((State != null))
            {
                query = query.AddQueryOption("State", (("\'" + global::System.Uri.EscapeDataString(State)) 
                                + "\'"));
            }
            if (((Width.HasValue == true) 
                        && (Width != null)))
            {
                // Width and Height are never range-checked here; any int, including zero or a
                // negative, is passed on.
                query = query.AddQueryOption("Width", Width.Value);
            }
            if (((Height.HasValue == true) 
                        && (Height != null)))
            {
                query = query.AddQueryOption("Height", Height.Value);
            }
            if ((ChartDuration != null))
            {
                query = query.AddQueryOption("ChartDuration", (("\'" + global::System.Uri.EscapeDataString(ChartDuration)) 
                                + "\'"));
            }
            return query;
        }
        
        /// <summary>
        /// Requires UnitType and ZipCode; Neighborhood is sent alongside them when non-null.
        /// </summary>
        public System.Data.Services.Client.DataServiceQuery<RegionChartEntity> GetRegionChartByZipCode(string UnitType, string ZipCode, string Neighborhood, Nullable<int> Width, Nullable<int> Height, string ChartDuration)
        {
            if ((UnitType == null))
            {
                throw new global::System.ArgumentNullException("UnitType", "UnitType value cannot be null");
            }
            // Checked after UnitType, so a call with both null reports UnitType.
            if ((ZipCode == null))
            {
                throw new global::System.ArgumentNullException("ZipCode", "ZipCode value cannot be null");
            }
            System.Data.Services.Client.DataServiceQuery<RegionChartEntity> query = this.CreateQuery<RegionChartEntity>("GetRegionChartByZipCode");
            if ((UnitType != null))
            {
                query = query.AddQueryOption("UnitType", (("\'" + global::System.Uri.EscapeDataString(UnitType)) 
                                + "\'"));
            }
            if ((ZipCode != null))
            {
                query = query.AddQueryOption("ZipCode", (("\'" + global::System.Uri.EscapeDataString(ZipCode)) 
                                + "\'"));
            }
            if ((Neighborhood != null))
            {
                // Neighborhood is optional here, unlike ZipCode.
                query = query.AddQueryOption("Neighborhood", (("\'" + global::System.Uri.EscapeDataString(Neighborhood)) 
                                + "\'"));
            }
            if (((Width.HasValue == true) 
                        && (Width != null)))
            {
                query = query.AddQueryOption("Width", Width.Value);
            }
            if (((Height.HasValue == true) 
                        && (Height != null)))
            {
                query = query.AddQueryOption("Height", Height.Value);
            }
            if ((ChartDuration != null))
            {
                query = query.AddQueryOption("ChartDuration", (("\'" + global::System.Uri.EscapeDataString(ChartDuration)) 
                                + "\'"));
            }
            return query;
        }
        
        /// <summary>
        /// Only UnitType is required and there is no location argument, so the query carries at
        /// most UnitType, Width, Height and ChartDuration.
        /// </summary>
        public System.Data.Services.Client.DataServiceQuery<RegionChartEntity> GetRegionChartUS(string UnitType, Nullable<int> Width, Nullable<int> Height, string ChartDuration)
        {
            if ((UnitType == null))
            {
                throw new global::System.ArgumentNullException("UnitType", "UnitType value cannot be null");
            }
            System.Data.Services.Client.DataServiceQuery<RegionChartEntity> query = this.CreateQuery<RegionChartEntity>("GetRegionChartUS");
            if ((UnitType != null))
            {
                query = query.AddQueryOption("UnitType", (("\'" + global::System.Uri.EscapeDataString(UnitType)) 
                                + "\'"));
            }
            if (((Width.HasValue == true) 
                        && (Width != null)))
            {
                query = query.AddQueryOption("Width", Width.Value);
            }
            if (((Height.HasValue == true) 
                        && (Height != null)))
            {
                // A null Height is simply omitted; no default size is filled in on this side.
                query = query.AddQueryOption("Height", Height.Value);
            }
            if ((ChartDuration != null))
            {
                query = query.AddQueryOption("ChartDuration", (("\'" + global::System.Uri.EscapeDataString(ChartDuration)) 
                                + "\'"));
            }
            return query;
        }
        
        /// <summary>
        /// General form: only UnitType is checked, and every location argument is optional and
        /// passed through when non-null, so the caller chooses the combination. Example: ZipCode
        /// 98101 with Width 400 and the other optional arguments null gives UnitType,
        /// ZipCode='98101' and Width=400.
        /// </summary>
        public System.Data.Services.Client.DataServiceQuery<RegionChartEntity> GetRegionChart(string UnitType, string City, string State, string Neighborhood, string ZipCode, Nullable<int> Width, Nullable<int> Height, string ChartDuration)
        {
            if ((UnitType == null))
            {
                throw new global::System.ArgumentNullException("UnitType", "UnitType value cannot be null");
            }
            System.Data.Services.Client.DataServiceQuery<RegionChartEntity> query = this.CreateQuery<RegionChartEntity>("GetRegionChart");
            if ((UnitType != null))
            {
                query = query.AddQueryOption("UnitType", (("\'" + global::System.Uri.EscapeDataString(UnitType)) 
                                + "\'"));
            }
            if ((City != null))
            {
                query = query.AddQueryOption("City", (("\'" + global::System.Uri.EscapeDataString(City)) 
                                + "\'"));
            }
            if ((State != null))
            {
                query = query.AddQueryOption("State", (("\'" + global::System.Uri.EscapeDataString(State)) 
                                + "\'"));
            }
            if ((Neighborhood != null))
            {
                query = query.AddQueryOption("Neighborhood", (("\'" + global::System.Uri.EscapeDataString(Neighborhood)) 
                                + "\'"));
            }
            // ZipCode may be combined with City, State and Neighborhood here; no argument excludes
            // another.
            if ((ZipCode != null))
            {
                query = query.AddQueryOption("ZipCode", (("\'" + global::System.Uri.EscapeDataString(ZipCode)) 
                                + "\'"));
            }
            if (((Width.HasValue == true) 
                        && (Width != null)))
            {
                query = query.AddQueryOption("Width", Width.Value);
            }
            if (((Height.HasValue == true) 
                        && (Height != null)))
            {
                query = query.AddQueryOption("Height", Height.Value);
            }
            if ((ChartDuration != null))
            {
                query = query.AddQueryOption("ChartDuration", (("\'" + global::System.Uri.EscapeDataString(ChartDuration)) 
                                + "\'"));
            }
            // Returned unexecuted; enumerating it sends one request carrying every option
            // collected above.
            return query;
        }
        
        /// <summary>
        /// City and State are required, ChildType is optional and sent only when non-null.
        /// </summary>
        public System.Data.Services.Client.DataServiceQuery<RegionChildrenEntity> GetRegionChildrenByCity(string City, string State, string ChildType)
        {
            if ((City == null))
            {
                throw new global::System.ArgumentNullException("City", "City value cannot be null");
            }
            if ((State == null))
            {
                throw new global::System.ArgumentNullException("State", "State value cannot be null");
            }
            System.Data.Services.Client.DataServiceQuery<RegionChildrenEntity> query = this.CreateQuery<RegionChildrenEntity>("GetRegionChildrenByCity");
            if ((City != null))
            {
                query = query.AddQueryOption("City", (("\'" + global::System.Uri.EscapeDataString(City)) 
                                + "\'"));
            }
            if ((State != null))
            {
                query = query.AddQueryOption("State", (("\'" + global::System.Uri.EscapeDataString(State)) 
                                + "\'"));
            }
            if ((ChildType != null))
            {
                // ChildType is escaped and quoted the same way as the location strings.
                query = query.AddQueryOption("ChildType", (("\'" + global::System.Uri.EscapeDataString(ChildType)) 
                                + "\'"));
            }
            return query;
        }
        
        /// <summary>
        /// County and State are required, ChildType is optional.
        /// </summary>
        public System.Data.Services.Client.DataServiceQuery<RegionChildrenEntity> GetRegionChildrenByCounty(string County, string State, string ChildType)
        {
            if ((County == null))
            {
                // County is checked before State, so the exception names County when both are
                // null.
                throw new global::System.ArgumentNullException("County", "County value cannot be null");
            }
            if ((State == null))
            {
                throw new global::System.ArgumentNullException("State", "State value cannot be null");
            }
            System.Data.Services.Client.DataServiceQuery<RegionChildrenEntity> query = this.CreateQuery<RegionChildrenEntity>("GetRegionChildrenByCounty");
            if ((County != null))
            {
                query = query.AddQueryOption("County", (("\'" + global::System.Uri.EscapeDataString(County)) 
                                + "\'"));
            }
            if ((State != null))
            {
                query = query.AddQueryOption("State", (("\'" + global::System.Uri.EscapeDataString(State)) 
                                + "\'"));
            }
            if ((ChildType != null))
            {
                query = query.AddQueryOption("ChildType", (("\'" + global::System.Uri.EscapeDataString(ChildType)) 
                                + "\'"));
            }
            return query;
        }
        
        /// <summary>
        /// No null checks because RegionId is an int that is always sent; ChildType is appended
        /// only when non-null.
        /// </summary>
        public System.Data.Services.Client.DataServiceQuery<RegionChildrenEntity> GetRegionChildrenByRegionId(int RegionId, string ChildType)
        {
            // The RegionId option is chained straight onto CreateQuery, and the ChildType option
            // is added to that result.
            System.Data.Services.Client.DataServiceQuery<RegionChildrenEntity> query = this.CreateQuery<RegionChildrenEntity>("GetRegionChildrenByRegionId").AddQueryOption("RegionId", RegionId);
            if ((ChildType != null))
            {
                query = query.AddQueryOption("ChildType", (("\'" + global::System.Uri.EscapeDataString(ChildType)) 
                                + "\'"));
            }
            return query;
        }
        
        /// <summary>
        /// State is the only required argument; ChildType may narrow the result when given.
        /// </summary>
        public System.Data.Services.Client.DataServiceQuery<RegionChildrenEntity> GetRegionChildrenByState(string State, string ChildType)
        {
            if ((State == null))
            {
                throw new global::System.ArgumentNullException("State", "State value cannot be null");
            }
            System.Data.Services.Client.DataServiceQuery<RegionChildrenEntity> query = this.CreateQuery<RegionChildrenEntity>("GetRegionChildrenByState");
            if ((State != null))
            {
                query = query.AddQueryOption("State", (("\'" + global::System.Uri.EscapeDataString(State)) 
                                + "\'"));
            }
            if ((ChildType != null))
            {
                query = query.AddQueryOption("ChildType", (("\'" + global::System.Uri.EscapeDataString(ChildType)) 
                                + "\'"));
            }
            return query;
        }
        
        /// <summary>
        /// Every argument is optional: RegionId is sent as a number when it has a value, and
        /// Country, City, County, State and ChildType as quoted strings when non-null.
        /// </summary>
        public System.Data.Services.Client.DataServiceQuery<RegionChildrenEntity> GetRegionChildren(Nullable<int> RegionId, string Country, string City, string County, string State, string ChildType)
        {
            System.Data.Services.Client.DataServiceQuery<RegionChildrenEntity> query = this.CreateQuery<RegionChildrenEntity>("GetRegionChildren");
            if (((RegionId.HasValue == true) 
                        && (RegionId != null)))
            {
                // Added first, so when present RegionId precedes the string options.
                query = query.AddQueryOption("RegionId", RegionId.Value);
            }
            if ((Country != null))
            {
                // Country is accepted only by this operation; the other region-children methods
                // take no country.
                query = query.AddQueryOption("Country", (("\'" + global::System.Uri.EscapeDataString(Country)) 
                                + "\'"));
            }
            if ((City != null))
            {
                query = query.AddQueryOption("City", (("\'" + global::System.Uri.EscapeDataString(City)) 
                                + "\'"));
            }
            if ((County != null))
            {
                query = query.AddQueryOption("County", (("\'" + global::System.Uri.EscapeDataString(County)) 
                                + "\'"));
            }
            if ((State != null))
            {
                query = query.AddQueryOption("State", (("\'" + global::System.Uri.EscapeDataString(State)) 
                                + "\'"));
            }
            if ((ChildType != null))
            {
                query = query.AddQueryOption("ChildType", (("\'" + global::System.Uri.EscapeDataString(ChildType)) 
                                + "\'"));
            }
            // With every argument null, this is a bare GetRegionChildren query with no options.
            return query;
        }
    }
}
