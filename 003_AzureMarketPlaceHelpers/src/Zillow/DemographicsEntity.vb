' Holds one region's demographics result: page links, chart name and URL, place names,
' coordinates, market details and a region id. It has no behaviour of its own.
Namespace Zillow
Public Class DemographicsEntity
	Public Property AffordabilityLink As String

	Public Property ChartName As String

	Public Property ChartUrl As String

	Public Property City As String

	Public Property ForeclosuresLink As String

	Public Property ForSaleByOwnerLink As String

	Public Property ForSaleLink As String

	Public Property HomesAndRealEstateLink As String

	''' <summary>
	''' Coordinates, the deprecation flag and the region id are nullable, so a missing value stays
	''' Nothing rather than reading as zero or False.
	''' </summary>
	Public Property Latitude As System.Nullable(Of Double)

	Public Property Longitude As System.Nullable(Of Double)

	Public Property MainLink As String

	Public Property Market As String

	Public Property MarketDeprecated As System.Nullable(Of Boolean)

	Public Property Neighborhood As String

	Public Property PeopleLink As String

	Public Property RecentlySoldLink As String

	Public Property RegionId As System.Nullable(Of Integer)

	Public Property [State] As String

End Class
End Namespace
