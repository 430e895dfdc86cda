' Plain data holders for property-listing results. One class carries a chart's link, unit type and
' optional pixel size for one property id. The other carries a comparable home's address,
' coordinates, links and valuation figures. Neither class has behaviour: callers fill and read the
' auto-properties directly, and nullable types mark values that may be absent.
Namespace Zillow
Public Class ChartsEntity
    Public Property ChartUrl As String
    Public Property GraphsAndDataLink As String
    ''' <summary>
    ''' Height and Width are nullable, so a missing size stays Nothing instead of reading as 0.
    ''' </summary>
    Public Property Height As Nullable(Of Integer)
    Public Property UnitType As String
    Public Property Width As Nullable(Of Integer)
    ''' <summary>
    ''' This is a plain Integer, so an id that was never set reads as 0 and cannot be told apart
    ''' from a real 0.
    ''' </summary>
    Public Property ZillowPropertyId As Integer

End Class

''' <summary>
''' Every field except Score appears twice, once bare and once with a Principal prefix, so one
''' instance carries two homes' data side by side. When adding a field, keep both sets in step.
''' </summary>
Public Class ComparablesEntity
    Public Property City As String
    Public Property ComparablesLink As String
    Public Property GraphsAndDataLink As String
    Public Property HomeDetailsLink As String
    Public Property Latitude As Nullable(Of Double)
    Public Property Longitude As Nullable(Of Double)
    Public Property MapThisHomeLink As String
    Public Property MyEstimatorLink As String
    Public Property MyZestimatorLink As String
    Public Property PrincipalCity As String
    Public Property PrincipalComparablesLink As String
    Public Property PrincipalGraphsAndDataLink As String
    Public Property PrincipalHomeDetailsLink As String
    Public Property PrincipalLatitude As Nullable(Of Double)
    Public Property PrincipalLongitude As Nullable(Of Double)
    Public Property PrincipalMapThisHomeLink As String
    Public Property PrincipalMyEstimatorLink As String
    Public Property PrincipalMyZestimatorLink As String
    Public Property PrincipalState As String
    Public Property PrincipalStreet As String
    Public Property PrincipalZestimateAmount As Nullable(Of Double)
    ''' <summary>
    ''' Each amount and its currency are separate properties, so pair every amount with its matching
    ''' Currency string rather than assuming one shared currency.
    ''' </summary>
    Public Property PrincipalZestimateAmountCurrency As String
    ''' <summary>
    ''' The last-updated value stays a String and is never parsed here, so its format is whatever
    ''' the caller supplied.
    ''' </summary>
    Public Property PrincipalZestimateLastUpdated As String
    Public Property PrincipalZestimateOneWeekChange As Nullable(Of Double)
    Public Property PrincipalZestimateOneWeekChangeDeprecated As Nullable(Of Boolean)
    Public Property PrincipalZestimatePercentile As Nullable(Of Double)
    Public Property PrincipalZestimateValuationRangeHigh As Nullable(Of Double)
    Public Property PrincipalZestimateValuationRangeHighCurrency As String
    Public Property PrincipalZestimateValuationRangeLow As Nullable(Of Double)
    Public Property PrincipalZestimateValuationRangeLowCurrency As String
    Public Property PrincipalZestimateValueChange As Nullable(Of Double)
    Public Property PrincipalZestimateValueChangeCurrency As String
    Public Property PrincipalZestimateValueChangeDuration As Nullable(Of Integer)
    Public Property PrincipalZillowPropertyId As Integer
    Public Property PrincipalZipCode As String
    ''' <summary>
    ''' Score is the only unpaired value: one nullable Double for the whole comparison row.
    ''' </summary>
    Public Property Score As Nullable(Of Double)
    Public Property State As String
    Public Property Street As String
    Public Property ZestimateAmount As Nullable(Of Double)
    Public Property ZestimateAmountCurrency As String
    Public Property ZestimateLastUpdated As String
    Public Property ZestimateOneWeekChange As Nullable(Of Double)
    Public Property ZestimateOneWeekChangeDeprecated As Nullable(Of Boolean)
    Public Property ZestimatePercentile As Nullable(Of Double)
    Public Property ZestimateValuationRangeHigh As Nullable(Of Double)
    Public Property ZestimateValuationRangeHighCurrency As String
    Public Property ZestimateValuationRangeLow As Nullable(Of Double)
    Public Property ZestimateValuationRangeLowCurrency As String
    Public Property ZestimateValueChange As Nullable(Of Double)
    Public Property ZestimateValueChangeCurrency As String
    Public Property ZestimateValueChangeDuration As Nullable(Of Integer)
    ''' <summary>
    ''' Like the Principal id, this is non-nullable and defaults to 0 when never assigned.
    ''' </summary>
    Public Property ZillowPropertyId As Integer
    Public Property ZipCode As String

End Class
End Namespace
