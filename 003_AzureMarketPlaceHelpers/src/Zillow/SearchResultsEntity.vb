Namespace Zillow
''' <summary>
''' Class of entities that are represently metadata for Zillow Free
''' </summary>
''' <remarks>
'''Source Site: <a href="http://www.zillow.com/howto/api/GetSearchResults.htm">Get Search Results</a>
'''Get Search Results API Call: <br />
'''http://www.zillow.com/webservice/GetSearchResults.htm?zws-id=<em>zws-id</em>&address=<em>address</em>&citystatezip=<em>citystatezip</em><br /><br />
'''This call will return one and only one address match. The address parameter needs to contain both the street and the street number, and the citystatezip need to contain the city and either the state or postal code to be valid.
'''</remarks>
Public Class SearchResultsEntity
	Public Property City() As String
	Public Property ComparablesLink() As String
	Public Property GraphsAndDataLink() As String
	Public Property HomeDetailsLink() As String
	''' <summary>
	''' Nullable, so a missing coordinate stays Nothing and is not read as 0.
	''' </summary>
	Public Property Latitude() As Double?
	Public Property LocalRealEstateForSaleByOwnerLink() As String
	Public Property LocalRealEstateForSaleLink() As String
	Public Property LocalRealEstateName() As String
	Public Property LocalRealEstateOverviewLink() As String
	Public Property LocalRealEstateRegionId() As Integer?
	Public Property LocalRealEstateType() As String
	Public Property LocalRealEstateZindexOneYearChange() As Double?
	Public Property LocalRealEstateZindexValue() As Double?
	Public Property Longitude() As Double?
	Public Property MapThisHomeLink() As String
	Public Property MyEstimatorLink() As String
	Public Property MyZestimatorLink() As String
	Public Property RegionCity() As Integer?
	Public Property RegionForSaleByOwnerLink() As String
	Public Property RegionForSaleLink() As String
	Public Property RegionId() As Integer?
	Public Property RegionName() As String
	Public Property RegionOverviewLink() As String
	Public Property RegionZindexOneYearChange() As Integer?
	Public Property RegionZindexValue() As Integer?
	Public Property State() As String
	Public Property Street() As String
	Public Property ZestimateAmount() As Double?
	''' <summary>
	''' Each money amount keeps its currency in a separate string, so amounts should only be
	''' compared or added when their currencies match.
	''' </summary>
	Public Property ZestimateAmountCurrency() As String
	''' <summary>
	''' Kept as text, so code that needs a date must parse it itself.
	''' </summary>
	Public Property ZestimateLastUpdated() As String
	Public Property ZestimateOneWeekChange() As Double?
	Public Property ZestimateOneWeekChangeDeprecated() As Boolean?
	Public Property ZestimatePercentile() As Double?
	''' <summary>
	''' The high and low bounds each carry their own currency string.
	''' </summary>
	Public Property ZestimateValuationRangeHigh() As Double?
	Public Property ZestimateValuationRangeHighCurrency() As String
	Public Property ZestimateValuationRangeLow() As Double?
	Public Property ZestimateValuationRangeLowCurrency() As String
	Public Property ZestimateValueChange() As Double?
	Public Property ZestimateValueChangeCurrency() As String
	Public Property ZestimateValueChangeDuration() As Integer?
	''' <summary>
	''' Unlike the other numeric members this one is not nullable, so an entity that was never
	''' filled in reads 0 here, not Nothing, and a missing id looks like an id of zero.
	''' </summary>
	Public Property ZillowPropertyId() As Integer
	Public Property ZipCode() As String
End Class
End Namespace
