' Holds one home valuation record as plain auto-properties with no logic: the address,
' coordinates, links, local market figures, region ids and valuation figures, where most values
' are nullable so that a missing field stays Nothing instead of becoming zero.
Option Explicit On
Option Infer Off

Namespace Zillow
    Public Class ZestimateEntity
        Public Property City As String
        Public Property ComparablesLink As String
        Public Property GraphsAndDataLink As String
        Public Property HomeDetailsLink As String
        ''' <summary>
        ''' Latitude and Longitude are nullable, so Nothing means no position was supplied, which
        ''' callers must tell apart from a real 0.0 coordinate.
        ''' </summary>
        Public Property Latitude As Double?
        Public Property LocalRealEstateForSaleByOwnerLink As String
        Public Property LocalRealEstateForSaleLink As String
        Public Property LocalRealEstateName As String
        Public Property LocalRealEstateOverviewLink As String
        Public Property LocalRealEstateRegionId As Int32?
        Public Property LocalRealEstateType As String
        Public Property LocalRealEstateZindexOneYearChange As Double?
        Public Property LocalRealEstateZindexValue As Double?
        Public Property Longitude As Double?
        Public Property MapThisHomeLink As String
        Public Property MyEstimatorLink As String
        Public Property MyZestimatorLink As String
        Public Property RegionsCityId As Int32?
        Public Property RegionsCountyId As Int32?
        Public Property RegionsStateId As Int32?
        Public Property RegionsZipCodeId As Int32?
        Public Property State As String
        Public Property Street As String
        ''' <summary>
        ''' The amount, its low and high range bounds and the value change each have their own
        ''' currency string, so these figures can differ in currency.
        ''' </summary>
        Public Property ZestimateAmount As Double?
        Public Property ZestimateAmountCurrency As String
        ''' <summary>
        ''' The last-updated value is kept as raw text with no date parsing.
        ''' </summary>
        Public Property ZestimateLastUpdated As String
        Public Property ZestimateOneWeekChange As Double?
        Public Property ZestimateOneWeekChangeDeprecated As Boolean?
        Public Property ZestimatePercentile As Double?
        Public Property ZestimateValuationRangeHigh As Double?
        Public Property ZestimateValuationRangeHighCurrency As String
        Public Property ZestimateValuationRangeLow As Double?
        Public Property ZestimateValuationRangeLowCurrency As String
        Public Property ZestimateValueChange As Double?
        Public Property ZestimateValueChangeCurrency As String
        Public Property ZestimateValueChangeDuration As Int32?
        ''' <summary>
        ''' This is the only numeric property that is not nullable, so it reads 0 when never set.
        ''' </summary>
        Public Property ZillowPropertyId As Int32
        Public Property ZipCode As String
    End Class
End Namespace
