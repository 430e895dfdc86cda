' Builds queries against a World Bank development-indicators data service using the WCF Data
' Services client. WorldDevelopmentIndicatorsContainer is created with the service root URI. Each
' Get method rejects Nothing string arguments, names a service operation through CreateQuery and
' attaches each argument as a query option. String values are percent-encoded and wrapped in
' single quotes, while integer ids are added bare. The methods only build DataServiceQuery
' objects, and nothing is sent until the caller enumerates or executes one. Results are
' materialized into the entity classes below, whose properties are matched to the feed by name.
Namespace WorldBank

    Public Class WorldDevelopmentIndicatorsContainer
        Inherits Global.System.Data.Services.Client.DataServiceContext

#Region "Public Constructors"
        ''' <summary>
        ''' serviceRoot becomes the context's base URI, and every operation name given to
        ''' CreateQuery is addressed relative to it, so it must be the root of the service rather
        ''' than one operation's address.
        ''' </summary>
        Public Sub New(serviceRoot As Global.System.Uri)
            MyBase.New(serviceRoot)
        End Sub
#End Region

#Region "Public Methods"

        ''' <summary>
        ''' Returns a query for the GetCountries operation; with LanguageCode "en" the option is
        ''' sent as LanguageCode='en'. A Nothing code throws ArgumentNullException before any query
        ''' object is created.
        ''' </summary>
        Public Function GetCountries(ByVal LanguageCode As String) As Global.System.Data.Services.Client.DataServiceQuery(Of CountryEntity)
            If (LanguageCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null")
            End If
            ' CreateQuery only describes the request; no call reaches the service until the
            ' returned query is enumerated or executed.
            Dim query = CreateQuery(Of CountryEntity)("GetCountries")
            If (Not (LanguageCode) Is Nothing) Then
                ' AddQueryOption returns a new query instead of changing the existing one, so the
                ' result must be assigned back to query or the option is lost. EscapeDataString
                ' percent-encodes the value, so "en US" becomes en%20US, and the surrounding
                ' quotes mark it as a string literal.
                query = query.AddQueryOption("LanguageCode", ("'" + (Global.System.Uri.EscapeDataString(LanguageCode) + "'")))
            End If
            Return query
        End Function
        ''' <summary>
        ''' Both codes are required and are checked in parameter order, so when both are Nothing the
        ''' exception names LanguageCode.
        ''' </summary>
        Public Function GetCountriesByRegion(ByVal LanguageCode As String, ByVal RegionCode As String) As Global.System.Data.Services.Client.DataServiceQuery(Of CountryEntity)
            If (LanguageCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null")
            End If
            If (RegionCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("RegionCode", "RegionCode value cannot be null")
            End If
            Dim query = CreateQuery(Of CountryEntity)("GetCountriesByRegion")
            If (Not (LanguageCode) Is Nothing) Then
                query = query.AddQueryOption("LanguageCode", ("'" + (Global.System.Uri.EscapeDataString(LanguageCode) + "'")))
            End If
            If (Not (RegionCode) Is Nothing) Then
                ' RegionCode is encoded and quoted exactly like LanguageCode, so RegionCode "ABC"
                ' is sent as RegionCode='ABC' alongside LanguageCode='en'.
                query = query.AddQueryOption("RegionCode", ("'" + (Global.System.Uri.EscapeDataString(RegionCode) + "'")))
            End If
            Return query
        End Function
        ''' <summary>
        ''' Returns the values of one indicator for one country as DataEntity rows. All three codes
        ''' are mandatory, and the first Nothing argument in parameter order is the one reported.
        ''' </summary>
        Public Function GetData(ByVal LanguageCode As String, ByVal CountryCode As String, ByVal IndicatorCode As String) As Global.System.Data.Services.Client.DataServiceQuery(Of DataEntity)
            If (LanguageCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null")
            End If
            If (CountryCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("CountryCode", "CountryCode value cannot be null")
            End If
            If (IndicatorCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("IndicatorCode", "IndicatorCode value cannot be null")
            End If
            ' The three options are added in the order language, country, indicator, and each is
            ' escaped and quoted separately.
            Dim query = CreateQuery(Of DataEntity)("GetData")
            If (Not (LanguageCode) Is Nothing) Then
                query = query.AddQueryOption("LanguageCode", ("'" + (Global.System.Uri.EscapeDataString(LanguageCode) + "'")))
            End If
            If (Not (CountryCode) Is Nothing) Then
                query = query.AddQueryOption("CountryCode", ("'" + (Global.System.Uri.EscapeDataString(CountryCode) + "'")))
            End If
            If (Not (IndicatorCode) Is Nothing) Then
                query = query.AddQueryOption("IndicatorCode", ("'" + (Global.System.Uri.EscapeDataString(IndicatorCode) + "'")))
            End If
            Return query
        End Function
        ''' <summary>
        ''' Follows the GetCountries pattern with a single required LanguageCode, targeting
        ''' GetDataSources and materializing DataSourceEntity rows.
        ''' </summary>
        Public Function GetDataSources(ByVal LanguageCode As String) As Global.System.Data.Services.Client.DataServiceQuery(Of DataSourceEntity)
            If (LanguageCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null")
            End If
            Dim query = CreateQuery(Of DataSourceEntity)("GetDataSources")
            If (Not (LanguageCode) Is Nothing) Then
                query = query.AddQueryOption("LanguageCode", ("'" + (Global.System.Uri.EscapeDataString(LanguageCode) + "'")))
            End If
            Return query
        End Function
        ''' <summary>
        ''' Follows the same single-language pattern for the GetIncomeLevels operation.
        ''' </summary>
        Public Function GetIncomeLevels(ByVal LanguageCode As String) As Global.System.Data.Services.Client.DataServiceQuery(Of IncomeLevelEntity)
            If (LanguageCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null")
            End If
            Dim query = CreateQuery(Of IncomeLevelEntity)("GetIncomeLevels")
            If (Not (LanguageCode) Is Nothing) Then
                query = query.AddQueryOption("LanguageCode", ("'" + (Global.System.Uri.EscapeDataString(LanguageCode) + "'")))
            End If
            Return query
        End Function
        ''' <summary>
        ''' Follows the same single-language pattern and returns every indicator the GetIndicators
        ''' operation yields, with no id filter.
        ''' </summary>
        Public Function GetIndicators(ByVal LanguageCode As String) As Global.System.Data.Services.Client.DataServiceQuery(Of IndicatorEntity)
            If (LanguageCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null")
            End If
            Dim query = CreateQuery(Of IndicatorEntity)("GetIndicators")
            If (Not (LanguageCode) Is Nothing) Then
                query = query.AddQueryOption("LanguageCode", ("'" + (Global.System.Uri.EscapeDataString(LanguageCode) + "'")))
            End If
            Return query
        End Function

        ''' <summary>
        ''' DataSourceId is an Integer, so it goes into the URI without quotes or escaping, for
        ''' example DataSourceId=2. It is chained directly onto CreateQuery, so it is present on
        ''' every query this method returns, ahead of the LanguageCode option.
        ''' </summary>
        Public Function GetIndicatorsByDataSource(ByVal LanguageCode As String, ByVal DataSourceId As Integer) As Global.System.Data.Services.Client.DataServiceQuery(Of IndicatorEntity)
            If (LanguageCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null")
            End If
            Dim query = CreateQuery(Of IndicatorEntity)("GetIndicatorsByDataSource").AddQueryOption("DataSourceId", DataSourceId)
            If (Not (LanguageCode) Is Nothing) Then
                query = query.AddQueryOption("LanguageCode", ("'" + (Global.System.Uri.EscapeDataString(LanguageCode) + "'")))
            End If
            Return query
        End Function

        ''' <summary>
        ''' Mirrors GetIndicatorsByDataSource with TopicId as the unquoted integer option. Zero or
        ''' negative ids are not checked here and are sent as given.
        ''' </summary>
        Public Function GetIndicatorsByTopic(ByVal LanguageCode As String, ByVal TopicId As Integer) As Global.System.Data.Services.Client.DataServiceQuery(Of IndicatorEntity)
            If (LanguageCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null")
            End If
            Dim query = CreateQuery(Of IndicatorEntity)("GetIndicatorsByTopic").AddQueryOption("TopicId", TopicId)
            If (Not (LanguageCode) Is Nothing) Then
                query = query.AddQueryOption("LanguageCode", ("'" + (Global.System.Uri.EscapeDataString(LanguageCode) + "'")))
            End If
            Return query
        End Function

        ''' <summary>
        ''' Follows the same single-language pattern for the GetLendingTypes operation.
        ''' </summary>
        Public Function GetLendingTypes(ByVal LanguageCode As String) As Global.System.Data.Services.Client.DataServiceQuery(Of LendingTypeEntity)
            If (LanguageCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null")
            End If
            Dim query = CreateQuery(Of LendingTypeEntity)("GetLendingTypes")
            If (Not (LanguageCode) Is Nothing) Then
                query = query.AddQueryOption("LanguageCode", ("'" + (Global.System.Uri.EscapeDataString(LanguageCode) + "'")))
            End If
            Return query
        End Function
        ''' <summary>
        ''' Follows the same single-language pattern for the GetRegions operation.
        ''' </summary>
        Public Function GetRegions(ByVal LanguageCode As String) As Global.System.Data.Services.Client.DataServiceQuery(Of RegionEntity)
            If (LanguageCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null")
            End If
            Dim query = CreateQuery(Of RegionEntity)("GetRegions")
            If (Not (LanguageCode) Is Nothing) Then
                query = query.AddQueryOption("LanguageCode", ("'" + (Global.System.Uri.EscapeDataString(LanguageCode) + "'")))
            End If
            Return query
        End Function
        ''' <summary>
        ''' Follows the same single-language pattern for the GetTopics operation.
        ''' </summary>
        Public Function GetTopics(ByVal LanguageCode As String) As Global.System.Data.Services.Client.DataServiceQuery(Of TopicEntity)
            If (LanguageCode Is Nothing) Then
                Throw New Global.System.ArgumentNullException("LanguageCode", "LanguageCode value cannot be null")
            End If
            Dim query = CreateQuery(Of TopicEntity)("GetTopics")
            If (Not (LanguageCode) Is Nothing) Then
                query = query.AddQueryOption("LanguageCode", ("'" + (Global.System.Uri.EscapeDataString(LanguageCode) + "'")))
            End If
            Return query
        End Function
#End Region

    End Class

    ''' <summary>
    ''' Row type for GetCountries and GetCountriesByRegion results; it has no behaviour beyond its
    ''' properties.
    ''' </summary>
    Public Class CountryEntity

#Region "Public Properties"

        Public Property CapitalCity As String
        Public Property CodeIso2Letter As String
        Public Property CodeIso3Letter As String
        Public Property IncomeLevelId As String
        Public Property IncomeLevelName As String
        ''' <summary>
        ''' Latitude and Longitude are nullable, so a country without coordinates still
        ''' materializes; check HasValue before reading Value.
        ''' </summary>
        Public Property Latitude As Global.System.Nullable(Of Double)
        Public Property LendingTypeCode As String
        Public Property LendingTypeName As String
        Public Property Longitude As Global.System.Nullable(Of Double)
        Public Property Name As String
        Public Property RegionCode As String
        Public Property RegionName As String

#End Region

    End Class

    ''' <summary>
    ''' Row type for GetData, holding one indicator value for one country.
    ''' </summary>
    Public Class DataEntity

#Region "Public Properties"

        Public Property CountryCode As String
        Public Property CountryName As String
        ''' <summary>
        ''' Date is a Visual Basic keyword, so the property name must stay bracketed for it to
        ''' compile and to match the feed.
        ''' </summary>
        Public Property [Date] As String
        Public Property IndicatorCode As String
        Public Property IndicatorName As String
        ''' <summary>
        ''' Value is a String rather than a number, so callers must parse it and handle entries that
        ''' do not convert.
        ''' </summary>
        Public Property Value As String

#End Region

    End Class

    Public Class DataSourceEntity

#Region "Public Properties"

        Public Property Description As String
        ''' <summary>
        ''' Id is an Integer, the same type as the DataSourceId parameter of
        ''' GetIndicatorsByDataSource.
        ''' </summary>
        Public Property Id As Integer
        Public Property Name As String
        Public Property Url As String

#End Region

    End Class

    Public Class IncomeLevelEntity

#Region "Public Properties"

        ''' <summary>
        ''' The Id here is a String, unlike the Integer ids of DataSourceEntity and TopicEntity.
        ''' </summary>
        Public Property Id As String
        Public Property Name As String

#End Region

    End Class

    Public Class IndicatorEntity

#Region "Public Properties"

        Public Property Code As String
        ''' <summary>
        ''' DataSourceId is held as a String, while GetIndicatorsByDataSource takes an Integer, so a
        ''' value read here must be parsed before it is passed back.
        ''' </summary>
        Public Property DataSourceId As String
        Public Property DataSourceName As String
        Public Property Name As String
        Public Property SourceNote As String
        Public Property SourceOrganization As String
        ''' <summary>
        ''' TopicId1 is nullable, so an indicator with no topic still materializes; when it has a
        ''' value, that value matches the Integer TopicId parameter of GetIndicatorsByTopic.
        ''' </summary>
        Public Property TopicId1 As Global.System.Nullable(Of Integer)
        Public Property TopicName1 As String

#End Region

    End Class

    Public Class LendingTypeEntity

#Region "Public Properties"

        ''' <summary>
        ''' Lending types are keyed by a string Code, like regions, rather than by a numeric id.
        ''' </summary>
        Public Property Code As String
        Public Property Name As String

#End Region

    End Class

    Public Class RegionEntity

#Region "Public Properties"

        ''' <summary>
        ''' Code is a String, the same type as the RegionCode argument of GetCountriesByRegion.
        ''' </summary>
        Public Property Code As String
        Public Property Name As String

#End Region

    End Class

    Public Class TopicEntity

#Region "Public Properties"

        ''' <summary>
        ''' Id is an Integer, the same type as the TopicId parameter of GetIndicatorsByTopic.
        ''' </summary>
        Public Property Id As Integer
        Public Property SourceNote As String
        Public Property Value As String

#End Region

    End Class
End Namespace
