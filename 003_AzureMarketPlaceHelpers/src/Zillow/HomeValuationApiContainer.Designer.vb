Option Strict Off
Option Explicit On


Namespace Zillow
Public Class HomeValuationApiContainer
    Inherits Global.System.Data.Services.Client.DataServiceContext
    
    #Region "Context"
    '''<summary>
    '''Initialize a new HomeValuationApiContainer object.
    '''</summary>
    Public Sub New(ByVal serviceRoot As Global.System.Uri)
        MyBase.New(serviceRoot)
    End Sub
    #End Region
    
    #Region "Properties"
    '''<summary>
    '''There are no comments for City in the schema.
    '''</summary>
    Public Property City() As String
        Get
            Return Me._City
        End Get
        Set
            Me._City = value
        End Set
    End Property
    Private _City As String
    
    '''<summary>
    '''There are no comments for ComparablesLink in the schema.
    '''</summary>
    Public Property ComparablesLink() As String
        Get
            Return Me._ComparablesLink
        End Get
        Set
            Me._ComparablesLink = value
        End Set
    End Property
    Private _ComparablesLink As String
    
    '''<summary>
    '''There are no comments for GraphsAndDataLink in the schema.
    '''</summary>
    Public Property GraphsAndDataLink() As String
        Get
            Return Me._GraphsAndDataLink
        End Get
        Set
            Me._GraphsAndDataLink = value
        End Set
    End Property
    Private _GraphsAndDataLink As String
    
    '''<summary>
    '''There are no comments for HomeDetailsLink in the schema.
    '''</summary>
    Public Property HomeDetailsLink() As String
        Get
            Return Me._HomeDetailsLink
        End Get
        Set
            Me._HomeDetailsLink = value
        End Set
    End Property
    Private _HomeDetailsLink As String
    
    '''<summary>
    '''There are no comments for Latitude in the schema.
    '''</summary>
    Public Property Latitude() As Global.System.Nullable(Of Double)
        Get
            Return Me._Latitude
        End Get
        Set
            Me._Latitude = value
        End Set
    End Property
    Private _Latitude As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''There are no comments for LocalRealEstateForSaleByOwnerLink in the schema.
    '''</summary>
    Public Property LocalRealEstateForSaleByOwnerLink() As String
        Get
            Return Me._LocalRealEstateForSaleByOwnerLink
        End Get
        Set
            Me._LocalRealEstateForSaleByOwnerLink = value
        End Set
    End Property
    Private _LocalRealEstateForSaleByOwnerLink As String
    
    '''<summary>
    '''There are no comments for LocalRealEstateForSaleLink in the schema.
    '''</summary>
    Public Property LocalRealEstateForSaleLink() As String
        Get
            Return Me._LocalRealEstateForSaleLink
        End Get
        Set
            Me._LocalRealEstateForSaleLink = value
        End Set
    End Property
    Private _LocalRealEstateForSaleLink As String
    
    '''<summary>
    '''There are no comments for LocalRealEstateName in the schema.
    '''</summary>
    Public Property LocalRealEstateName() As String
        Get
            Return Me._LocalRealEstateName
        End Get
        Set
            Me._LocalRealEstateName = value
        End Set
    End Property
    Private _LocalRealEstateName As String
    
    '''<summary>
    '''There are no comments for LocalRealEstateOverviewLink in the schema.
    '''</summary>
    Public Property LocalRealEstateOverviewLink() As String
        Get
            Return Me._LocalRealEstateOverviewLink
        End Get
        Set
            Me._LocalRealEstateOverviewLink = value
        End Set
    End Property
    Private _LocalRealEstateOverviewLink As String
    
    '''<summary>
    '''There are no comments for LocalRealEstateRegionId in the schema.
    '''</summary>
    Public Property LocalRealEstateRegionId() As Global.System.Nullable(Of Integer)
        Get
            Return Me._LocalRealEstateRegionId
        End Get
        Set
            Me._LocalRealEstateRegionId = value
        End Set
    End Property
    Private _LocalRealEstateRegionId As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''There are no comments for LocalRealEstateType in the schema.
    '''</summary>
    Public Property LocalRealEstateType() As String
        Get
            Return Me._LocalRealEstateType
        End Get
        Set
            Me._LocalRealEstateType = value
        End Set
    End Property
    Private _LocalRealEstateType As String
    
    '''<summary>
    '''There are no comments for LocalRealEstateZindexOneYearChange in the schema.
    '''</summary>
    Public Property LocalRealEstateZindexOneYearChange() As Global.System.Nullable(Of Double)
        Get
            Return Me._LocalRealEstateZindexOneYearChange
        End Get
        Set
            Me._LocalRealEstateZindexOneYearChange = value
        End Set
    End Property
    Private _LocalRealEstateZindexOneYearChange As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''There are no comments for LocalRealEstateZindexValue in the schema.
    '''</summary>
    Public Property LocalRealEstateZindexValue() As Global.System.Nullable(Of Double)
        Get
            Return Me._LocalRealEstateZindexValue
        End Get
        Set
            Me._LocalRealEstateZindexValue = value
        End Set
    End Property
    Private _LocalRealEstateZindexValue As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''There are no comments for Longitude in the schema.
    '''</summary>
    Public Property Longitude() As Global.System.Nullable(Of Double)
        Get
            Return Me._Longitude
        End Get
        Set
            Me._Longitude = value
        End Set
    End Property
    Private _Longitude As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''There are no comments for MapThisHomeLink in the schema.
    '''</summary>
    Public Property MapThisHomeLink() As String
        Get
            Return Me._MapThisHomeLink
        End Get
        Set
            Me._MapThisHomeLink = value
        End Set
    End Property
    Private _MapThisHomeLink As String
    
    '''<summary>
    '''There are no comments for MyEstimatorLink in the schema.
    '''</summary>
    Public Property MyEstimatorLink() As String
        Get
            Return Me._MyEstimatorLink
        End Get
        Set
            Me._MyEstimatorLink = value
        End Set
    End Property
    Private _MyEstimatorLink As String
    
    '''<summary>
    '''There are no comments for MyZestimatorLink in the schema.
    '''</summary>
    Public Property MyZestimatorLink() As String
        Get
            Return Me._MyZestimatorLink
        End Get
        Set
            Me._MyZestimatorLink = value
        End Set
    End Property
    Private _MyZestimatorLink As String
    
    '''<summary>
    '''There are no comments for RegionsCityId in the schema.
    '''</summary>
    Public Property RegionsCityId() As Global.System.Nullable(Of Integer)
        Get
            Return Me._RegionsCityId
        End Get
        Set
            Me._RegionsCityId = value
        End Set
    End Property
    Private _RegionsCityId As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''There are no comments for RegionsCountyId in the schema.
    '''</summary>
    Public Property RegionsCountyId() As Global.System.Nullable(Of Integer)
        Get
            Return Me._RegionsCountyId
        End Get
        Set
            Me._RegionsCountyId = value
        End Set
    End Property
    Private _RegionsCountyId As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''There are no comments for RegionsStateId in the schema.
    '''</summary>
    Public Property RegionsStateId() As Global.System.Nullable(Of Integer)
        Get
            Return Me._RegionsStateId
        End Get
        Set
            Me._RegionsStateId = value
        End Set
    End Property
    Private _RegionsStateId As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''There are no comments for RegionsZipCodeId in the schema.
    '''</summary>
    Public Property RegionsZipCodeId() As Global.System.Nullable(Of Integer)
        Get
            Return Me._RegionsZipCodeId
        End Get
        Set
            Me._RegionsZipCodeId = value
        End Set
    End Property
    Private _RegionsZipCodeId As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''There are no comments for State in the schema.
    '''</summary>
    Public Property State() As String
        Get
            Return Me._State
        End Get
        Set
            Me._State = value
        End Set
    End Property
    Private _State As String
    
    '''<summary>
    '''There are no comments for Street in the schema.
    '''</summary>
    Public Property Street() As String
        Get
            Return Me._Street
        End Get
        Set
            Me._Street = value
        End Set
    End Property
    Private _Street As String
    
    '''<summary>
    '''There are no comments for ZestimateAmount in the schema.
    '''</summary>
    Public Property ZestimateAmount() As Global.System.Nullable(Of Double)
        Get
            Return Me._ZestimateAmount
        End Get
        Set
            Me._ZestimateAmount = value
        End Set
    End Property
    Private _ZestimateAmount As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''There are no comments for ZestimateAmountCurrency in the schema.
    '''</summary>
    Public Property ZestimateAmountCurrency() As String
        Get
            Return Me._ZestimateAmountCurrency
        End Get
        Set
            Me._ZestimateAmountCurrency = value
        End Set
    End Property
    Private _ZestimateAmountCurrency As String
    
    '''<summary>
    '''There are no comments for ZestimateLastUpdated in the schema.
    '''</summary>
    Public Property ZestimateLastUpdated() As String
        Get
            Return Me._ZestimateLastUpdated
        End Get
        Set
            Me._ZestimateLastUpdated = value
        End Set
    End Property
    Private _ZestimateLastUpdated As String
    
    '''<summary>
    '''There are no comments for ZestimateOneWeekChange in the schema.
    '''</summary>
    Public Property ZestimateOneWeekChange() As Global.System.Nullable(Of Double)
        Get
            Return Me._ZestimateOneWeekChange
        End Get
        Set
            Me._ZestimateOneWeekChange = value
        End Set
    End Property
    Private _ZestimateOneWeekChange As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''There are no comments for ZestimateOneWeekChangeDeprecated in the schema.
    '''</summary>
    Public Property ZestimateOneWeekChangeDeprecated() As Global.System.Nullable(Of Boolean)
        Get
            Return Me._ZestimateOneWeekChangeDeprecated
        End Get
        Set
            Me._ZestimateOneWeekChangeDeprecated = value
        End Set
    End Property
    Private _ZestimateOneWeekChangeDeprecated As Global.System.Nullable(Of Boolean)
    
    '''<summary>
    '''There are no comments for ZestimatePercentile in the schema.
    '''</summary>
    Public Property ZestimatePercentile() As Global.System.Nullable(Of Double)
        Get
            Return Me._ZestimatePercentile
        End Get
        Set
            Me._ZestimatePercentile = value
        End Set
    End Property
    Private _ZestimatePercentile As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''There are no comments for ZestimateValuationRangeHigh in the schema.
    '''</summary>
    Public Property ZestimateValuationRangeHigh() As Global.System.Nullable(Of Double)
        Get
            Return Me._ZestimateValuationRangeHigh
        End Get
        Set
            Me._ZestimateValuationRangeHigh = value
        End Set
    End Property
    Private _ZestimateValuationRangeHigh As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''There are no comments for ZestimateValuationRangeHighCurrency in the schema.
    '''</summary>
    Public Property ZestimateValuationRangeHighCurrency() As String
        Get
            Return Me._ZestimateValuationRangeHighCurrency
        End Get
        Set
            Me._ZestimateValuationRangeHighCurrency = value
        End Set
    End Property
    Private _ZestimateValuationRangeHighCurrency As String
    
    '''<summary>
    '''There are no comments for ZestimateValuationRangeLow in the schema.
    '''</summary>
    Public Property ZestimateValuationRangeLow() As Global.System.Nullable(Of Double)
        Get
            Return Me._ZestimateValuationRangeLow
        End Get
        Set
            Me._ZestimateValuationRangeLow = value
        End Set
    End Property
    Private _ZestimateValuationRangeLow As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''There are no comments for ZestimateValuationRangeLowCurrency in the schema.
    '''</summary>
    Public Property ZestimateValuationRangeLowCurrency() As String
        Get
            Return Me._ZestimateValuationRangeLowCurrency
        End Get
        Set
            Me._ZestimateValuationRangeLowCurrency = value
        End Set
    End Property
    Private _ZestimateValuationRangeLowCurrency As String
    
    '''<summary>
    '''There are no comments for ZestimateValueChange in the schema.
    '''</summary>
    Public Property ZestimateValueChange() As Global.System.Nullable(Of Double)
        Get
            Return Me._ZestimateValueChange
        End Get
        Set
            Me._ZestimateValueChange = value
        End Set
    End Property
    Private _ZestimateValueChange As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''There are no comments for ZestimateValueChangeCurrency in the schema.
    '''</summary>
    Public Property ZestimateValueChangeCurrency() As String
        Get
            Return Me._ZestimateValueChangeCurrency
        End Get
        Set
            Me._ZestimateValueChangeCurrency = value
        End Set
    End Property
    Private _ZestimateValueChangeCurrency As String
    
    '''<summary>
    '''There are no comments for ZestimateValueChangeDuration in the schema.
    '''</summary>
    Public Property ZestimateValueChangeDuration() As Global.System.Nullable(Of Integer)
        Get
            Return Me._ZestimateValueChangeDuration
        End Get
        Set
            Me._ZestimateValueChangeDuration = value
        End Set
    End Property
    Private _ZestimateValueChangeDuration As Global.System.Nullable(Of Integer)
    
    '''<summary>
    '''There are no comments for ZillowPropertyId in the schema.
    '''</summary>
    Public Property ZillowPropertyId() As Integer
        Get
            Return Me._ZillowPropertyId
        End Get
        Set
            Me._ZillowPropertyId = value
        End Set
    End Property
    Private _ZillowPropertyId As Integer
    
    '''<summary>
    '''There are no comments for ZipCode in the schema.
    '''</summary>
    Public Property ZipCode() As String
        Get
            Return Me._ZipCode
        End Get
        Set
            Me._ZipCode = value
        End Set
    End Property
    Private _ZipCode As String
    #End Region
    
    #Region "Functions"
    '''<summary>
    '''There are no comments for GetChart in the schema.
    '''</summary>
    Public Function GetChart(ByVal ZillowPropertyID As Integer, ByVal UnitType As String, ByVal Width As Global.System.Nullable(Of Integer), ByVal Height As Global.System.Nullable(Of Integer), ByVal ChartDuration As String) As Global.System.Data.Services.Client.DataServiceQuery(Of ChartsEntity)
        If (UnitType Is Nothing) Then
            Throw New Global.System.ArgumentNullException("UnitType", "UnitType value cannot be null")
        End If
        Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of ChartsEntity) = Me.CreateQuery(Of ChartsEntity)("GetChart").AddQueryOption("ZillowPropertyID", ZillowPropertyID)
        If (Not (UnitType) Is Nothing) Then
            query = query.AddQueryOption("UnitType", ("'"&(Global.System.Uri.EscapeDataString(UnitType)&"'")))
        End If
        If (Width.HasValue = true) Then
            query = query.AddQueryOption("Width", Width.Value)
        End If
        If (Height.HasValue = true) Then
            query = query.AddQueryOption("Height", Height.Value)
        End If
        If (Not (ChartDuration) Is Nothing) Then
            query = query.AddQueryOption("ChartDuration", ("'"&(Global.System.Uri.EscapeDataString(ChartDuration)&"'")))
        End If
        Return query
    End Function
    
    '''<summary>
    '''There are no comments for GetComparables in the schema.
    '''</summary>
    Public Function GetComparables(ByVal ZillowPropertyID As Integer, ByVal ComparablesCount As Integer) As Global.System.Data.Services.Client.DataServiceQuery(Of ComparablesEntity)
        Return Me.CreateQuery(Of ComparablesEntity)("GetComparables").AddQueryOption("ZillowPropertyID", ZillowPropertyID).AddQueryOption("ComparablesCount", ComparablesCount)
    End Function
    
    '''<summary>
    '''There are no comments for GetSearchResults in the schema.
    '''</summary>
    Public Function GetSearchResults(ByVal Address As String, ByVal CityStateAndZipCode As String) As Global.System.Data.Services.Client.DataServiceQuery(Of SearchResultsEntity)
        If (Address Is Nothing) Then
            Throw New Global.System.ArgumentNullException("Address", "Address value cannot be null")
        End If
        If (CityStateAndZipCode Is Nothing) Then
            Throw New Global.System.ArgumentNullException("CityStateAndZipCode", "CityStateAndZipCode value cannot be null")
        End If
        Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of SearchResultsEntity) = Me.CreateQuery(Of SearchResultsEntity)("GetSearchResults")
        If (Not (Address) Is Nothing) Then
            query = query.AddQueryOption("Address", ("'"&(Global.System.Uri.EscapeDataString(Address)&"'")))
        End If
        If (Not (CityStateAndZipCode) Is Nothing) Then
            query = query.AddQueryOption("CityStateAndZipCode", ("'"&(Global.System.Uri.EscapeDataString(CityStateAndZipCode)&"'")))
        End If
        Return query
    End Function
    
    '''<summary>
    '''There are no comments for GetZestimate in the schema.
    '''</summary>
    Public Function GetZestimate(ByVal ZillowPropertyID As Integer) As Global.System.Data.Services.Client.DataServiceQuery(Of ZestimateEntity)
        Return Me.CreateQuery(Of ZestimateEntity)("GetZestimate").AddQueryOption("ZillowPropertyID", ZillowPropertyID)
    End Function
    #End Region
    
End Class
End Namespace
