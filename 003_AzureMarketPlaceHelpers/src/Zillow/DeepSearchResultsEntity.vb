Imports System.Data.Services.Client

Namespace Zillow
    Public Class DeepSearchResultsEntity
        ''' <summary>
        '''Bathroom count for property
        ''' </summary>
        Public Property Bathrooms() As Global.System.Nullable(Of Double)

        ''' <summary>
        '''Bedroom count for propert
        ''' </summary>
        Public Property Bedrooms() As Global.System.Nullable(Of Double)

        ''' <summary>
        '''City for property
        ''' </summary>
        Public Property City() As String

        ''' <summary>
        '''Link to comps for this property on Zillow.com
        ''' </summary>
        Public Property ComparablesLink() As String

        ''' <summary>
        '''Finished square foot
        ''' </summary>
        Public Property FinishedSqFt() As Global.System.Nullable(Of Double)

        ''' <summary>
        '''FIPS County for property
        ''' </summary>
        Public Property FipsCounty() As Global.System.Nullable(Of Integer)

        ''' <summary>
        '''Link to the Graphs and Data page for this property on Zillow.com
        ''' </summary>
        Public Property GraphsAndDataLink() As String

        ''' <summary>
        '''Link to the Property Details page for this property on Zillow.com
        ''' </summary>
        Public Property HomeDetailsLink() As String

        ''' <summary>
        '''Last date for which home sold
        ''' </summary>
        Public Property LastSoldDate() As String

        ''' <summary>
        '''Last sold price
        ''' </summary>
        Public Property LastSoldPrice() As Global.System.Nullable(Of Double)

        ''' <summary>
        '''Last sold price currency
        ''' </summary>
        Public Property LastSoldPriceCurrency() As String

        ''' <summary>
        '''Latitude
        ''' </summary>
        Public Property Latitude() As Global.System.Nullable(Of Double)

        ''' <summary>
        '''Link to Local Real Estate for Sale By Owner on Zillow.com
        ''' </summary>
        Public Property LocalRealEstateForSaleByOwnerLink() As String

        ''' <summary>
        '''Link to Local Real Estate for Sale on Zillow.com
        ''' </summary>
        Public Property LocalRealEstateForSaleLink() As String

        ''' <summary>
        '''The name of the local real estate region in which the item is located
        ''' </summary>
        Public Property LocalRealEstateName() As String

        ''' <summary>
        '''Link to the Local Real Estate Overview page for this region on Zillow.com
        ''' </summary>
        Public Property LocalRealEstateOverviewLink() As String

        ''' <summary>
        '''Zillow-defined Id of the local real estate region in which the item is located
        ''' </summary>
        Public Property LocalRealEstateRegionId() As Global.System.Nullable(Of Integer)

        ''' <summary>
        '''The name of the local real estate region in which the item is located
        ''' </summary>
        Public Property LocalRealEstateType() As String

        ''' <summary>
        '''This zIndex is the zillow home value index of the local real estate region in which the property resides lagged by one year.
        ''' </summary>
        Public Property LocalRealEstateZindexOneYearChange() As Global.System.Nullable(Of Double)

        ''' <summary>
        '''This zIndex is the zillow home value index of the local real estate region in which the property resides.
        ''' </summary>
        Public Property LocalRealEstateZindexValue() As Global.System.Nullable(Of Double)

        ''' <summary>
        '''Longitude
        ''' </summary>
        Public Property Longitude() As Global.System.Nullable(Of Double)

        ''' <summary>
        '''Lot size in square feet
        ''' </summary>
        Public Property LotSizeSqFt() As Global.System.Nullable(Of Double)

        ''' <summary>
        '''Link to the Map This Home page for this property on Zillow.com
        ''' </summary>
        Public Property MapThisHomeLink() As String

        ''' <summary>
        '''Link to My Estimator
        ''' </summary>
        Public Property MyEstimatorLink() As String

        ''' <summary>
        '''Link to the My Zestimator page for this property on Zillow.com
        ''' </summary>
        Public Property MyZestimatorLink() As String

        ''' <summary>
        '''Zillow-defined Id of the metropolitan area in which the property resides
        ''' </summary>
        Public Property RegionCity() As Global.System.Nullable(Of Integer)

        ''' <summary>
        '''Link to Real Estate for Sale By Owner in this region on Zillow.com
        ''' </summary>
        Public Property RegionForSaleByOwnerLink() As String

        ''' <summary>
        '''Link to Real Estate for Sale in this region on Zillow.com
        ''' </summary>
        Public Property RegionForSaleLink() As String

        ''' <summary>
        '''Zillow-defined Id of the region in which the property resides
        ''' </summary>
        Public Property RegionId() As Global.System.Nullable(Of Integer)

        ''' <summary>
        '''Zillow-defined name of the region in which the property resides
        ''' </summary>
        Public Property RegionName() As String

        ''' <summary>
        '''Link to the Neighborhood Overview for this region on Zillow.com
        ''' </summary>
        Public Property RegionOverviewLink() As String

        ''' <summary>
        '''This zIndex is the zillow home value index of the zillow defined region in which the property resides lagged by one year.
        ''' </summary>
        Public Property RegionZindexOneYearChange() As Global.System.Nullable(Of Integer)

        ''' <summary>
        '''This zIndex is the zillow home value index of the zillow defined region in which the property resides.
        ''' </summary>
        Public Property RegionZindexValue() As Global.System.Nullable(Of Integer)

        ''' <summary>
        '''State for property
        ''' </summary>
        Public Property State() As String

        ''' <summary>
        '''Street name for property
        ''' </summary>
        Public Property Street() As String

        ''' <summary>
        '''Tax-Assessed Value
        ''' </summary>
        Public Property TaxAssessment() As Global.System.Nullable(Of Double)

        ''' <summary>
        '''Year of the tax assessment
        ''' </summary>
        Public Property TaxAssessmentYear() As Global.System.Nullable(Of Short)

        ''' <summary>
        '''County use code for property
        ''' </summary>
        Public Property UseCode() As String

        ''' <summary>
        '''Year built
        ''' </summary>
        Public Property YearBuilt() As Global.System.Nullable(Of Integer)

        ''' <summary>
        '''Amount of the Zillow Home Value Estimate
        ''' </summary>
        Public Property ZestimateAmount() As Global.System.Nullable(Of Double)

        ''' <summary>
        '''Currency of the Zillow Home Value Estimate
        ''' </summary>
        Public Property ZestimateAmountCurrency() As String

        ''' <summary>
        '''Last time Zillow Home Value Estimate was updated
        ''' </summary>
        Public Property ZestimateLastUpdated() As String

        ''' <summary>
        '''One-week change of Zillow Home Value Estimate, in percent
        ''' </summary>
        Public Property ZestimateOneWeekChange() As Global.System.Nullable(Of Double)

        ''' <summary>
        '''One-week change of Zillow Home Value Estimate, in percent
        ''' </summary>
        Public Property ZestimateOneWeekChangeDeprecated() As Global.System.Nullable(Of Boolean)

        ''' <summary>
        '''What percentile the Zillow Home Value Estimate is in relative to all houses for the given ZIP
        ''' </summary>
        Public Property ZestimatePercentile() As Global.System.Nullable(Of Double)

        ''' <summary>
        '''High valuation of remodeled home
        ''' </summary>
        Public Property ZestimateValuationRangeHigh() As Global.System.Nullable(Of Double)

        ''' <summary>
        '''High valuation of remodeled home currency
        ''' </summary>
        Public Property ZestimateValuationRangeHighCurrency() As String

        ''' <summary>
        '''Low valuation of home in need of repair
        ''' </summary>
        Public Property ZestimateValuationRangeLow() As Global.System.Nullable(Of Double)

        ''' <summary>
        '''Low valuation of home in need of repair currency
        ''' </summary>
        Public Property ZestimateValuationRangeLowCurrency() As String

        ''' <summary>
        '''Change of Zillow Home Value Estimate in dollars, based on ValueChangeDuration days worth of data
        ''' </summary>
        Public Property ZestimateValueChange() As Global.System.Nullable(Of Double)

        ''' <summary>
        '''Change of Zillow Home Value Estimate currency, based on ValueChangeDuration days worth of data
        ''' </summary>
        Public Property ZestimateValueChangeCurrency() As String

        ''' <summary>
        '''The number of days worth of data represented by ValueChange fields
        ''' </summary>
        Public Property ZestimateValueChangeDuration() As Global.System.Nullable(Of Integer)

        ''' <summary>
        '''Zillow's ZPID value
        ''' </summary>
        Public Property ZillowPropertyId() As Integer

        ''' <summary>
        '''ZIP code for property
        ''' </summary>
        Public Property ZipCode() As String

    End Class
End Namespace
