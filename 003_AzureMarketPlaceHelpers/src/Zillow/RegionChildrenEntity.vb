' Holds one child region together with its parent region's ids, names, location and page links.
Namespace Zillow
Public Class RegionChildrenEntity

	''' <summary>
	''' The child's coordinates are strings, while the parent's are nullable doubles, so callers
	''' must parse these themselves.
	''' </summary>
	Public Property Latitude As String

	Public Property Longitude As String

	Public Property Name As String

	Public Property ParentRegionCity As String

	Public Property ParentRegionCityUrl As String

	Public Property ParentRegionCountry As String

	Public Property ParentRegionCounty As String

	''' <summary>
	''' These ids are not nullable, so they read as 0 when unset.
	''' </summary>
	Public Property ParentRegionId As Integer

	Public Property ParentRegionLatitude As System.Nullable(Of Double)

	Public Property ParentRegionLongitude As System.Nullable(Of Double)

	Public Property ParentRegionState As String

	Public Property RegionId As Integer

	Public Property RegionPageUrl As String

	Public Property SubRegionType As String

	Public Property Zindex As System.Nullable(Of Integer)

End Class
End Namespace
