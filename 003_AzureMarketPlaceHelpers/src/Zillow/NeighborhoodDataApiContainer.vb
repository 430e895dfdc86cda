' Builds typed, unexecuted OData service-operation queries against a data service whose root URI
' the caller supplies. Each public function starts from CreateQuery with a fixed operation name.
' It then appends one query option per supplied argument and returns the DataServiceQuery, so
' nothing is requested until the caller executes or enumerates it. String arguments are
' percent-escaped and wrapped in single quotes, while integers are passed as plain numbers. The
' "By" variants reject Nothing for their key arguments with ArgumentNullException, while the
' general forms accept any combination of missing arguments. No state is shared beyond the
' inherited context.
Imports System.Data.Services.Client

Namespace Zillow
    
    ''' <summary>
    ''' Exposes each service operation as a function that only composes a query. The inherited
    ''' context later runs the query, so context-level settings made on an instance govern how every
    ''' returned query is executed.
    ''' </summary>
    Public Class NeighborhoodDataApiContainer
        Inherits Global.System.Data.Services.Client.DataServiceContext
        
        '''<summary>
        '''Initialize a new NeighborhoodDataApiContainer object.
        '''</summary>
        Public Sub New(ByVal serviceRoot As Global.System.Uri)
            ' The root is handed to the base context, and every operation name passed to
            ' CreateQuery below is resolved relative to it. The URI must therefore point at the
            ' service root rather than at a single operation.
            MyBase.New(serviceRoot)
        End Sub
        
        '''<summary>
        '''There are no comments for GetDemographics in the schema.
        '''</summary>
        Public Function GetDemographics(ByVal RegionId As Global.System.Nullable(Of Integer), ByVal City As String, ByVal State As String, ByVal Neighborhood As String, ByVal ZipCode As String) As Global.System.Data.Services.Client.DataServiceQuery(Of DemographicsEntity)
            ' CreateQuery only names the service operation and makes no request; each option added
            ' below extends this query before the caller runs it.
            Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of DemographicsEntity) = Me.CreateQuery(Of DemographicsEntity)("GetDemographics")
            ' A RegionId with no value is left out entirely rather than sent as empty. A value
            ' such as 42 goes in unquoted as a number.
            If (RegionId.HasValue = true) Then
                ' AddQueryOption returns the extended query instead of changing it in place, which
                ' is why each result is assigned back to query.
                query = query.AddQueryOption("RegionId", RegionId.Value)
            End If
            ' Strings are escaped and then wrapped in single quotes, the OData form for string
            ' literals; for example, City "San Francisco" becomes the option value
            ' 'San%20Francisco'. Only Nothing omits the option, so an empty string is still sent
            ' as two quotes.
            If (Not (City) Is Nothing) Then
                query = query.AddQueryOption("City", (("'" _
                                + (System.Uri.EscapeDataString(City) + "'"))))
            End If
            If (Not (State) Is Nothing) Then
                query = query.AddQueryOption("State", (("'" _
                                + (System.Uri.EscapeDataString(State) + "'"))))
            End If
            If (Not (Neighborhood) Is Nothing) Then
                query = query.AddQueryOption("Neighborhood", (("'" _
                                + (System.Uri.EscapeDataString(Neighborhood) + "'"))))
            End If
            If (Not (ZipCode) Is Nothing) Then
                query = query.AddQueryOption("ZipCode", (("'" _
                                + (System.Uri.EscapeDataString(ZipCode) + "'"))))
            End If
            ' Every argument here is optional, so passing all Nothing returns a query that names
            ' the operation with no options at all.
            Return query
        End Function
        
        '''<summary>
        '''There are no comments for GetDemographicsByCity in the schema.
        '''</summary>
        Public Function GetDemographicsByCity(ByVal City As String, ByVal State As String, ByVal Neighborhood As String) As Global.System.Data.Services.Client.DataServiceQuery(Of DemographicsEntity)
            ' City and State are checked before any query is built, so a missing one fails at call
            ' time with ArgumentNullException rather than when the query runs. An empty string
            ' passes this check.
            If (City Is Nothing) Then
                Throw New Global.System.ArgumentNullException("City", "City value cannot be null")
            End If
            If (State Is Nothing) Then
                Throw New Global.System.ArgumentNullException("State", "State value cannot be null")
            End If
            ' Operation names are plain strings matched against the service's operations. Renaming
            ' this method leaves requests unchanged, but editing the string changes which
            ' operation is called.
            Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of DemographicsEntity) = Me.CreateQuery(Of DemographicsEntity)("GetDemographicsByCity")
            If (Not (City) Is Nothing) Then
                query = query.AddQueryOption("City", (("'" _
                                + (System.Uri.EscapeDataString(City) + "'"))))
            End If
            If (Not (State) Is Nothing) Then
                query = query.AddQueryOption("State", (("'" _
                                + (System.Uri.EscapeDataString(State) + "'"))))
            End If
            ' Neighborhood is optional in the city lookup and is added only when supplied.
            If (Not (Neighborhood) Is Nothing) Then
                query = query.AddQueryOption("Neighborhood", (("'" _
                                + (System.Uri.EscapeDataString(Neighborhood) + "'"))))
            End If
            Return query
        End Function
        
        '''<summary>
        '''There are no comments for GetDemographicsByRegionId in the schema.
        '''</summary>
        Public Function GetDemographicsByRegionId(ByVal RegionId As Integer) As Global.System.Data.Services.Client.DataServiceQuery(Of DemographicsEntity)
            ' RegionId is a plain Integer here, so it is always sent, including 0 or a negative
            ' value; no range check is made.
            Return Me.CreateQuery(Of DemographicsEntity)("GetDemographicsByRegionId").AddQueryOption("RegionId", RegionId)
        End Function
        
        '''<summary>
        '''There are no comments for GetDemographicsByZipCode in the schema.
        '''</summary>
        Public Function GetDemographicsByZipCode(ByVal ZipCode As String) As Global.System.Data.Services.Client.DataServiceQuery(Of DemographicsEntity)
            ' ZipCode is the sole key for this operation. It is escaped and quoted like any other
            ' string, so a value such as 12345 is sent as the text '12345', not as a number.
            If (ZipCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ZipCode", "ZipCode value cannot be null")
            End If
            Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of DemographicsEntity) = Me.CreateQuery(Of DemographicsEntity)("GetDemographicsByZipCode")
            If (Not (ZipCode) Is Nothing) Then
                query = query.AddQueryOption("ZipCode", (("'" _
                                + (System.Uri.EscapeDataString(ZipCode) + "'"))))
            End If
            ' The caller still has to execute or enumerate the returned query, and each
            ' enumeration issues its own request.
            Return query
        End Function
        
        '''<summary>
        '''There are no comments for GetRegionChart in the schema.
        '''</summary>
        Public Function GetRegionChart(ByVal UnitType As String, ByVal City As String, ByVal State As String, ByVal Neighborhood As String, ByVal ZipCode As String, ByVal Width As Global.System.Nullable(Of Integer), ByVal Height As Global.System.Nullable(Of Integer), ByVal ChartDuration As String) As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChartEntity)
            ' UnitType is the one required argument even in this general chart operation; every
            ' location argument after it is optional.
            If (UnitType Is Nothing) Then
                Throw New Global.System.ArgumentNullException("UnitType", "UnitType value cannot be null")
            End If
            Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChartEntity) = Me.CreateQuery(Of RegionChartEntity)("GetRegionChart")
            If (Not (UnitType) Is Nothing) Then
                query = query.AddQueryOption("UnitType", (("'" _
                                + (System.Uri.EscapeDataString(UnitType) + "'"))))
            End If
            If (Not (City) Is Nothing) Then
                query = query.AddQueryOption("City", (("'" _
                                + (System.Uri.EscapeDataString(City) + "'"))))
            End If
            If (Not (State) Is Nothing) Then
                query = query.AddQueryOption("State", (("'" _
                                + (System.Uri.EscapeDataString(State) + "'"))))
            End If
            If (Not (Neighborhood) Is Nothing) Then
                query = query.AddQueryOption("Neighborhood", (("'" _
                                + (System.Uri.EscapeDataString(Neighborhood) + "'"))))
            End If
            If (Not (ZipCode) Is Nothing) Then
                query = query.AddQueryOption("ZipCode", (("'" _
                                + (System.Uri.EscapeDataString(ZipCode) + "'"))))
            End If
            ' Width and Height are forwarded unchanged when present, with no bounds check, so
            ' sizes such as 400 by 200, or even negative numbers, reach the service as given.
            If (Width.HasValue = true) Then
                query = query.AddQueryOption("Width", Width.Value)
            End If
            If (Height.HasValue = true) Then
                query = query.AddQueryOption("Height", Height.Value)
            End If
            ' ChartDuration is passed through as free text; the client does not check its allowed
            ' values.
            If (Not (ChartDuration) Is Nothing) Then
                query = query.AddQueryOption("ChartDuration", (("'" _
                                + (System.Uri.EscapeDataString(ChartDuration) + "'"))))
            End If
            Return query
        End Function
        
        '''<summary>
        '''There are no comments for GetRegionChartByCity in the schema.
        '''</summary>
        Public Function GetRegionChartByCity(ByVal UnitType As String, ByVal City As String, ByVal State As String, ByVal Neighborhood As String, ByVal Width As Global.System.Nullable(Of Integer), ByVal Height As Global.System.Nullable(Of Integer), ByVal ChartDuration As String) As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChartEntity)
            ' UnitType, City and State must all be non-null before the query is created.
            ' Neighborhood, the two sizes and ChartDuration stay optional.
            If (UnitType Is Nothing) Then
                Throw New Global.System.ArgumentNullException("UnitType", "UnitType value cannot be null")
            End If
            If (City Is Nothing) Then
                Throw New Global.System.ArgumentNullException("City", "City value cannot be null")
            End If
            If (State Is Nothing) Then
                Throw New Global.System.ArgumentNullException("State", "State value cannot be null")
            End If
            Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChartEntity) = Me.CreateQuery(Of RegionChartEntity)("GetRegionChartByCity")
            If (Not (UnitType) Is Nothing) Then
                query = query.AddQueryOption("UnitType", (("'" _
                                + (System.Uri.EscapeDataString(UnitType) + "'"))))
            End If
            If (Not (City) Is Nothing) Then
                query = query.AddQueryOption("City", (("'" _
                                + (System.Uri.EscapeDataString(City) + "'"))))
            End If
            If (Not (State) Is Nothing) Then
                query = query.AddQueryOption("State", (("'" _
                                + (System.Uri.EscapeDataString(State) + "'"))))
            End If
            If (Not (Neighborhood) Is Nothing) Then
                query = query.AddQueryOption("Neighborhood", (("'" _
                                + (System.Uri.EscapeDataString(Neighborhood) + "'"))))
            End If
            If (Width.HasValue = true) Then
                query = query.AddQueryOption("Width", Width.Value)
            End If
            If (Height.HasValue = true) Then
                query = query.AddQueryOption("Height", Height.Value)
            End If
            If (Not (ChartDuration) Is Nothing) Then
                query = query.AddQueryOption("ChartDuration", (("'" _
                                + (System.Uri.EscapeDataString(ChartDuration) + "'"))))
            End If
            Return query
        End Function
        
        '''<summary>
        '''There are no comments for GetRegionChartByState in the schema.
        '''</summary>
        Public Function GetRegionChartByState(ByVal UnitType As String, ByVal State As String, ByVal Width As Global.System.Nullable(Of Integer), ByVal Height As Global.System.Nullable(Of Integer), ByVal ChartDuration As String) As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChartEntity)
            ' The state-level chart needs UnitType and State and takes no city, neighborhood or
            ' ZIP code.
            If (UnitType Is Nothing) Then
                Throw New Global.System.ArgumentNullException("UnitType", "UnitType value cannot be null")
            End If
            If (State Is Nothing) Then
                Throw New Global.System.ArgumentNullException("State", "State value cannot be null")
            End If
            ' Every chart variant yields RegionChartEntity, so callers can handle the results of
            ' all chart queries alike whichever lookup produced them.
            Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChartEntity) = Me.CreateQuery(Of RegionChartEntity)("GetRegionChartByState")
            If (Not (UnitType) Is Nothing) Then
                query = query.AddQueryOption("UnitType", (("'" _
                                + (System.Uri.EscapeDataString(UnitType) + "'"))))
            End If
            If (Not (State) Is Nothing) Then
                query = query.AddQueryOption("State", (("'" _
                                + (System.Uri.EscapeDataString(State) + "'"))))
            End If
            If (Width.HasValue = true) Then
                query = query.AddQueryOption("Width", Width.Value)
            End If
            If (Height.HasValue = true) Then
                query = query.AddQueryOption("Height", Height.Value)
            End If
            If (Not (ChartDuration) Is Nothing) Then
                query = query.AddQueryOption("ChartDuration", (("'" _
                                + (System.Uri.EscapeDataString(ChartDuration) + "'"))))
            End If
            Return query
        End Function
        
        '''<summary>
        '''There are no comments for GetRegionChartByZipCode in the schema.
        '''</summary>
        Public Function GetRegionChartByZipCode(ByVal UnitType As String, ByVal ZipCode As String, ByVal Neighborhood As String, ByVal Width As Global.System.Nullable(Of Integer), ByVal Height As Global.System.Nullable(Of Integer), ByVal ChartDuration As String) As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChartEntity)
            ' The ZIP code chart requires UnitType and ZipCode. Unlike the state and US variants,
            ' it still accepts an optional Neighborhood.
            If (UnitType Is Nothing) Then
                Throw New Global.System.ArgumentNullException("UnitType", "UnitType value cannot be null")
            End If
            If (ZipCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ZipCode", "ZipCode value cannot be null")
            End If
            Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChartEntity) = Me.CreateQuery(Of RegionChartEntity)("GetRegionChartByZipCode")
            If (Not (UnitType) Is Nothing) Then
                query = query.AddQueryOption("UnitType", (("'" _
                                + (System.Uri.EscapeDataString(UnitType) + "'"))))
            End If
            If (Not (ZipCode) Is Nothing) Then
                query = query.AddQueryOption("ZipCode", (("'" _
                                + (System.Uri.EscapeDataString(ZipCode) + "'"))))
            End If
            If (Not (Neighborhood) Is Nothing) Then
                query = query.AddQueryOption("Neighborhood", (("'" _
                                + (System.Uri.EscapeDataString(Neighborhood) + "'"))))
            End If
            If (Width.HasValue = true) Then
                query = query.AddQueryOption("Width", Width.Value)
            End If
            If (Height.HasValue = true) Then
                query = query.AddQueryOption("Height", Height.Value)
            End If
            If (Not (ChartDuration) Is Nothing) Then
                query = query.AddQueryOption("ChartDuration", (("'" _
                                + (System.Uri.EscapeDataString(ChartDuration) + "'"))))
            End If
            Return query
        End Function
        
        '''<summary>
        '''There are no comments for GetRegionChartUS in the schema.
        '''</summary>
        Public Function GetRegionChartUS(ByVal UnitType As String, ByVal Width As Global.System.Nullable(Of Integer), ByVal Height As Global.System.Nullable(Of Integer), ByVal ChartDuration As String) As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChartEntity)
            ' The nationwide chart takes no location at all, so UnitType is its only required
            ' argument.
            If (UnitType Is Nothing) Then
                Throw New Global.System.ArgumentNullException("UnitType", "UnitType value cannot be null")
            End If
            Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChartEntity) = Me.CreateQuery(Of RegionChartEntity)("GetRegionChartUS")
            If (Not (UnitType) Is Nothing) Then
                query = query.AddQueryOption("UnitType", (("'" _
                                + (System.Uri.EscapeDataString(UnitType) + "'"))))
            End If
            If (Width.HasValue = true) Then
                query = query.AddQueryOption("Width", Width.Value)
            End If
            If (Height.HasValue = true) Then
                query = query.AddQueryOption("Height", Height.Value)
            End If
            If (Not (ChartDuration) Is Nothing) Then
                query = query.AddQueryOption("ChartDuration", (("'" _
                                + (System.Uri.EscapeDataString(ChartDuration) + "'"))))
            End If
            Return query
        End Function
        
        '''<summary>
        '''There are no comments for GetRegionChildren in the schema.
        '''</summary>
        Public Function GetRegionChildren(ByVal RegionId As Global.System.Nullable(Of Integer), ByVal Country As String, ByVal City As String, ByVal County As String, ByVal State As String, ByVal ChildType As String) As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChildrenEntity)
            ' Unlike the other RegionChildren functions, this general form checks nothing.
            ' RegionId, Country, City, County, State and ChildType are each added only when given,
            ' and any mix of them may be sent together.
            Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChildrenEntity) = Me.CreateQuery(Of RegionChildrenEntity)("GetRegionChildren")
            If (RegionId.HasValue = true) Then
                query = query.AddQueryOption("RegionId", RegionId.Value)
            End If
            If (Not (Country) Is Nothing) Then
                query = query.AddQueryOption("Country", (("'" _
                                + (System.Uri.EscapeDataString(Country) + "'"))))
            End If
            If (Not (City) Is Nothing) Then
                query = query.AddQueryOption("City", (("'" _
                                + (System.Uri.EscapeDataString(City) + "'"))))
            End If
            If (Not (County) Is Nothing) Then
                query = query.AddQueryOption("County", (("'" _
                                + (System.Uri.EscapeDataString(County) + "'"))))
            End If
            If (Not (State) Is Nothing) Then
                query = query.AddQueryOption("State", (("'" _
                                + (System.Uri.EscapeDataString(State) + "'"))))
            End If
            ' ChildType is optional in every RegionChildren function and is sent quoted like the
            ' other strings.
            If (Not (ChildType) Is Nothing) Then
                query = query.AddQueryOption("ChildType", (("'" _
                                + (System.Uri.EscapeDataString(ChildType) + "'"))))
            End If
            Return query
        End Function
        
        '''<summary>
        '''There are no comments for GetRegionChildrenByCity in the schema.
        '''</summary>
        Public Function GetRegionChildrenByCity(ByVal City As String, ByVal State As String, ByVal ChildType As String) As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChildrenEntity)
            ' City and State are both required to list the child regions of a city; an empty
            ' string still passes.
            If (City Is Nothing) Then
                Throw New Global.System.ArgumentNullException("City", "City value cannot be null")
            End If
            If (State Is Nothing) Then
                Throw New Global.System.ArgumentNullException("State", "State value cannot be null")
            End If
            Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChildrenEntity) = Me.CreateQuery(Of RegionChildrenEntity)("GetRegionChildrenByCity")
            If (Not (City) Is Nothing) Then
                query = query.AddQueryOption("City", (("'" _
                                + (System.Uri.EscapeDataString(City) + "'"))))
            End If
            If (Not (State) Is Nothing) Then
                query = query.AddQueryOption("State", (("'" _
                                + (System.Uri.EscapeDataString(State) + "'"))))
            End If
            If (Not (ChildType) Is Nothing) Then
                query = query.AddQueryOption("ChildType", (("'" _
                                + (System.Uri.EscapeDataString(ChildType) + "'"))))
            End If
            Return query
        End Function
        
        '''<summary>
        '''There are no comments for GetRegionChildrenByCounty in the schema.
        '''</summary>
        Public Function GetRegionChildrenByCounty(ByVal County As String, ByVal State As String, ByVal ChildType As String) As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChildrenEntity)
            ' County and State are both required. The county name is escaped so that spaces and
            ' reserved characters survive inside the quoted option value.
            If (County Is Nothing) Then
                Throw New Global.System.ArgumentNullException("County", "County value cannot be null")
            End If
            If (State Is Nothing) Then
                Throw New Global.System.ArgumentNullException("State", "State value cannot be null")
            End If
            Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChildrenEntity) = Me.CreateQuery(Of RegionChildrenEntity)("GetRegionChildrenByCounty")
            If (Not (County) Is Nothing) Then
                query = query.AddQueryOption("County", (("'" _
                                + (System.Uri.EscapeDataString(County) + "'"))))
            End If
            If (Not (State) Is Nothing) Then
                query = query.AddQueryOption("State", (("'" _
                                + (System.Uri.EscapeDataString(State) + "'"))))
            End If
            If (Not (ChildType) Is Nothing) Then
                query = query.AddQueryOption("ChildType", (("'" _
                                + (System.Uri.EscapeDataString(ChildType) + "'"))))
            End If
            Return query
        End Function
        
        '''<summary>
        '''There are no comments for GetRegionChildrenByRegionId in the schema.
        '''</summary>
        Public Function GetRegionChildrenByRegionId(ByVal RegionId As Integer, ByVal ChildType As String) As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChildrenEntity)
            ' RegionId is a non-nullable Integer, so its option is chained directly onto
            ' CreateQuery and always sent. ChildType is added only when it is not Nothing.
            Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChildrenEntity) = Me.CreateQuery(Of RegionChildrenEntity)("GetRegionChildrenByRegionId").AddQueryOption("RegionId", RegionId)
            If (Not (ChildType) Is Nothing) Then
                query = query.AddQueryOption("ChildType", (("'" _
                                + (System.Uri.EscapeDataString(ChildType) + "'"))))
            End If
            Return query
        End Function
        
        '''<summary>
        '''There are no comments for GetRegionChildrenByState in the schema.
        '''</summary>
        Public Function GetRegionChildrenByState(ByVal State As String, ByVal ChildType As String) As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChildrenEntity)
            ' State alone identifies the parent region here, and it must not be Nothing.
            If (State Is Nothing) Then
                Throw New Global.System.ArgumentNullException("State", "State value cannot be null")
            End If
            Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of RegionChildrenEntity) = Me.CreateQuery(Of RegionChildrenEntity)("GetRegionChildrenByState")
            If (Not (State) Is Nothing) Then
                query = query.AddQueryOption("State", (("'" _
                                + (System.Uri.EscapeDataString(State) + "'"))))
            End If
            If (Not (ChildType) Is Nothing) Then
                query = query.AddQueryOption("ChildType", (("'" _
                                + (System.Uri.EscapeDataString(ChildType) + "'"))))
            End If
            Return query
        End Function
    End Class
End Namespace
