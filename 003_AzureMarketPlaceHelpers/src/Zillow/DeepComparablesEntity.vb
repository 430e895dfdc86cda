' Holds one flattened record that pairs two sets of home attributes. The unprefixed properties
' describe one home. The Principal-prefixed properties repeat most of the same fields for a second
' home, and location data is grouped at city, neighborhood and state levels. The class has no
' behavior, so whatever code fills it decides which home each set describes. Nullable value types
' let a missing number stay Nothing instead of becoming zero. Because Option Strict is on, callers
' that fill these from wider numeric types or strings must convert explicitly.
Option Strict On
Option Explicit On

Imports System

Namespace Zillow

''' <summary>
''' Only auto-implemented properties with no constructor or validation, so every String and every
''' nullable starts as Nothing until it is set.
''' </summary>
Public Class DeepComparablesEntity
    ''' <summary>
    ''' A Double allows fractional counts such as 2.5, and Nothing means no value was supplied,
    ''' which is different from zero.
    ''' </summary>
    Public Property Bathrooms As Double?
    Public Property Bedrooms As Double?
    Public Property City As String
    Public Property ComparablesLink As String
    Public Property FinishedSqFt As Double?
    Public Property GraphsAndDataLink As String
    Public Property HomeDetailsLink As String
    ''' <summary>
    ''' Dates are kept as raw strings and never parsed here, so their format is whatever the source
    ''' supplied; parse them where they are used.
    ''' </summary>
    Public Property LastSoldDate As String
    ''' <summary>
    ''' Each amount is paired with its own currency string, so check that the currencies match
    ''' before comparing or adding amounts.
    ''' </summary>
    Public Property LastSoldPrice As Double?
    Public Property LastSoldPriceCurrency As String
    Public Property Latitude As Double?
    ''' <summary>
    ''' Links, names, region ids and index values come in three parallel groups for city,
    ''' neighborhood and state, and none of them has a Principal-prefixed counterpart.
    ''' </summary>
    Public Property LocalRealEstateCityForSaleByOwnerLink As String
    Public Property LocalRealEstateCityForSaleLink As String
    Public Property LocalRealEstateCityName As String
    Public Property LocalRealEstateCityOverviewLink As String
    Public Property LocalRealEstateCityRegionId As Integer?
    ''' <summary>
    ''' The one-year change is a Double, while the matching index value is an Integer? that holds
    ''' whole numbers only.
    ''' </summary>
    Public Property LocalRealEstateCityZindexOneYearChange As Double?
    Public Property LocalRealEstateCityZindexValue As Integer?
    Public Property LocalRealEstateNeighborhoodForSaleByOwnerLink As String
    Public Property LocalRealEstateNeighborhoodForSaleLink As String
    Public Property LocalRealEstateNeighborhoodName As String
    Public Property LocalRealEstateNeighborhoodOverviewLink As String
    Public Property LocalRealEstateNeighborhoodRegionId As Integer?
    Public Property LocalRealEstateNeighborhoodZindexOneYearChange As Double?
    Public Property LocalRealEstateNeighborhoodZindexValue As Integer?
    Public Property LocalRealEstateStateForSaleByOwnerLink As String
    Public Property LocalRealEstateStateForSaleLink As String
    Public Property LocalRealEstateStateName As String
    Public Property LocalRealEstateStateOverviewLink As String
    Public Property LocalRealEstateStateRegionId As Integer?
    Public Property LocalRealEstateStateZindexOneYearChange As Double?
    Public Property LocalRealEstateStateZindexValue As Integer?
    Public Property Longitude As Double?
    Public Property LotSizeSqFt As Double?
    Public Property MapThisHomeLink As String
    Public Property MyEstimatorLink As String
    Public Property MyZestimatorLink As String
    ''' <summary>
    ''' From here the Principal-prefixed properties mirror the unprefixed ones, keeping a second
    ''' home's values in the same object.
    ''' </summary>
    Public Property PrincipalBathrooms As Double?
    Public Property PrincipalBedrooms As Double?
    Public Property PrincipalCity As String
    Public Property PrincipalComparablesLink As String
    Public Property PrincipalFinishedSqFt As Double?
    Public Property PrincipalGraphsAndDataLink As String
    Public Property PrincipalHomeDetailsLink As String
    Public Property PrincipalLastSoldDate As String
    Public Property PrincipalLastSoldPrice As Double?
    Public Property PrincipalLastSoldPriceCurrency As String
    Public Property PrincipalLatitude As Double?
    Public Property PrincipalLongitude As Double?
    Public Property PrincipalLotSizeSqFt As Double?
    Public Property PrincipalMapThisHomeLink As String
    Public Property PrincipalMyEstimatorLink As String
    Public Property PrincipalMyZestimatorLink As String
    Public Property PrincipalState As String
    Public Property PrincipalStreet As String
    Public Property PrincipalTaxAssessment As Double?
    ''' <summary>
    ''' Short? caps the year at 32767, and under Option Strict an Integer year needs CShort before
    ''' it can be assigned.
    ''' </summary>
    Public Property PrincipalTaxAssessmentYear As Short?
    Public Property PrincipalYearBuilt As Integer?
    Public Property PrincipalZestimateAmount As Double?
    Public Property PrincipalZestimateAmountCurrency As String
    Public Property PrincipalZestimateLastUpdated As String
    Public Property PrincipalZestimateOneWeekChange As Double?
    Public Property PrincipalZestimateOneWeekChangeDeprecated As Boolean?
    Public Property PrincipalZestimatePercentile As Double?
    Public Property PrincipalZestimateValuationRangeHigh As Double?
    Public Property PrincipalZestimateValuationRangeHighCurrency As String
    Public Property PrincipalZestimateValuationRangeLow As Double?
    Public Property PrincipalZestimateValuationRangeLowCurrency As String
    Public Property PrincipalZestimateValueChange As Double?
    Public Property PrincipalZestimateValueChangeCurrency As String
    Public Property PrincipalZestimateValueChangeDuration As Integer?
    ''' <summary>
    ''' Unlike most numeric fields this id is not nullable, so an unset id reads as 0 and can't be
    ''' told apart from a real 0.
    ''' </summary>
    Public Property PrincipalZillowPropertyId As Integer
    Public Property PrincipalZipCode As String
    ''' <summary>
    ''' Score is also non-nullable and reads 0.0 when it was never assigned.
    ''' </summary>
    Public Property Score As Double
    Public Property State As String
    Public Property Street As String
    Public Property TaxAssessment As Double?
    Public Property TaxAssessmentYear As Short?
    Public Property YearBuilt As Integer?
    Public Property ZestimateAmount As Double?
    Public Property ZestimateAmountCurrency As String
    Public Property ZestimateLastUpdated As String
    Public Property ZestimateOneWeekChange As Double?
    ''' <summary>
    ''' A Boolean? has three states, True, False, or Nothing when no value was given.
    ''' </summary>
    Public Property ZestimateOneWeekChangeDeprecated As Boolean?
    Public Property ZestimatePercentile As Double?
    Public Property ZestimateValuationRangeHigh As Double?
    Public Property ZestimateValuationRangeHighCurrency As String
    Public Property ZestimateValuationRangeLow As Double?
    Public Property ZestimateValuationRangeLowCurrency As String
    Public Property ZestimateValueChange As Double?
    Public Property ZestimateValueChangeCurrency As String
    Public Property ZestimateValueChangeDuration As Integer?
    ''' <summary>
    ''' Like the principal id, this id defaults to 0 when unset.
    ''' </summary>
    Public Property ZillowPropertyId As Integer
    Public Property ZipCode As String
End Class
End Namespace
