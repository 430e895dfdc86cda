' Holds a region chart result: listing links, a chart URL, and an optional Zindex value with its
' currency text.
Namespace Zillow
Public Class RegionChartEntity
	Public Property ForSaleByOwnerLink As String

	Public Property ForSaleLink As String

	Public Property Url As String

	Public Property Zindex As System.Nullable(Of Integer)

	Public Property ZindexCurrency As String

End Class
End Namespace
