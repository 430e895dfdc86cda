' Holds one property record's address, edited facts, listing, school, media and page-view fields
' as plain auto-properties with no logic or validation, so callers fill and read them directly.
Option Strict On
Option Explicit On

Namespace Zillow

''' <summary>
''' Every property is independent and read/write, so a partly filled instance is valid and unset
''' strings stay Nothing.
''' </summary>
Public Class UpdatedPropertyDetailsEntity
    Public Property City As String

    ''' <summary>
    ''' Nullable numeric fields stay Nothing when no value was set, so a missing count is
    ''' distinguishable from zero; reading .Value on an unset one throws InvalidOperationException.
    ''' </summary>
    Public Property CurrentMonthPageViewCount As System.Nullable(Of Integer)

    Public Property EditedFactsAppliances As String

    Public Property EditedFactsBasement As String

    ''' <summary>
    ''' Bathrooms and bedrooms are Double, so fractional counts such as 2.5 fit.
    ''' </summary>
    Public Property EditedFactsBathrooms As System.Nullable(Of Double)

    Public Property EditedFactsBedrooms As System.Nullable(Of Double)

    Public Property EditedFactsFinishedSqFt As System.Nullable(Of Double)

    Public Property EditedFactsFloorCovering As String

    Public Property EditedFactsHeatingSources As String

    Public Property EditedFactsHeatingSystem As String

    Public Property EditedFactsLotSizeSqFt As System.Nullable(Of Double)

    Public Property EditedFactsNumberOfFloors As System.Nullable(Of Integer)

    Public Property EditedFactsParkingType As String

    Public Property EditedFactsRoof As String

    Public Property EditedFactsRooms As String

    Public Property EditedFactsUseCode As String

    Public Property EditedFactsView As String

    Public Property EditedFactsYearBuilt As System.Nullable(Of Integer)

    Public Property EditedFactsYearUpdated As System.Nullable(Of Integer)

    Public Property ElementarySchool As String

    Public Property HomeDescription As String

    Public Property HomeDetailsLink As String

    Public Property HomeInfoLink As String

    ''' <summary>
    ''' Short caps at 32767, and under Option Strict an Integer needs an explicit CShort, which
    ''' throws OverflowException above that limit.
    ''' </summary>
    Public Property ImagesCount As System.Nullable(Of Short)

    Public Property ImageUrl As String

    Public Property Latitude As System.Nullable(Of Double)

    Public Property Longitude As System.Nullable(Of Double)

    Public Property MiddleSchool As String

    Public Property Neighborhood As String

    Public Property PhotoGalleryLink As String

    Public Property PostingAgentbrokerage As String

    Public Property PostingAgentName As String

    Public Property PostingagentProfileUrl As String

    Public Property PostingExternalUrl As String

    ''' <summary>
    ''' Date? keeps an unset date as Nothing rather than Date.MinValue.
    ''' </summary>
    Public Property PostingLastUpdatedDate As System.Nullable(Of Date)

    Public Property PostingMls As String

    Public Property PostingStatus As String

    Public Property PostingType As String

    Public Property Price As System.Nullable(Of Double)

    Public Property PriceCurrency As String

    Public Property SchoolDistrict As String

    Public Property State As String

    Public Property Street As String

    Public Property TotalMonthPageViewCount As System.Nullable(Of Integer)

    ''' <summary>
    ''' Unlike the other numeric fields, the id is not nullable, so an entity never assigned one
    ''' reports 0.
    ''' </summary>
    Public Property ZillowPropertyId As Integer

    Public Property ZipCode As String

End Class
End Namespace
