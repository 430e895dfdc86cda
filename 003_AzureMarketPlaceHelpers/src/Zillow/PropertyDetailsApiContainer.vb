' Builds OData queries for three service operations on a data service at the given root and
' returns them as DataServiceQuery objects for the caller to run. Each method names the operation
' and attaches its arguments as query options. The address search escapes its strings and wraps
' them in single quotes, while the id-based lookups pass integers unquoted. All queries share this
' context's inherited state.
Imports System.Data.Services.Client

Namespace Zillow
Public Class PropertyDetailsApiContainer
    Inherits DataServiceContext

    Public Sub New(ByVal serviceRoot As Uri)
        MyBase.New(serviceRoot)
    End Sub

    ''' <summary>
    ''' Both integers become query options with no quoting or range check, so a count of zero or
    ''' less is passed through as given.
    ''' </summary>
    Public Function GetDeepComparables(ByVal ZillowPropertyID As Integer, ByVal ComparablesCount As Integer) As DataServiceQuery(Of DeepComparablesEntity)
        Return Me.CreateQuery(Of DeepComparablesEntity)("GetDeepComparables").AddQueryOption("ZillowPropertyID", ZillowPropertyID).AddQueryOption("ComparablesCount", ComparablesCount)
    End Function

    Public Function GetDeepSearchResults(ByVal Address As String, ByVal CityStateAndZipCode As String) As DataServiceQuery(Of DeepSearchResultsEntity)
        ' Null arguments are rejected before any query is built. Empty strings are allowed and
        ' become ''.
        If (Address Is Nothing) Then
            Throw New ArgumentNullException("Address", "Address value cannot be null")
        End If
        If (CityStateAndZipCode Is Nothing) Then
            Throw New ArgumentNullException("CityStateAndZipCode", "CityStateAndZipCode value cannot be null")
        End If
        Dim query As DataServiceQuery(Of DeepSearchResultsEntity) = Me.CreateQuery(Of DeepSearchResultsEntity)("GetDeepSearchResults")
        If (Not (Address) Is Nothing) Then
            ' The value is URI-escaped and then quoted as an OData string literal, so 1 Main St
            ' becomes '1%20Main%20St'.
            query = query.AddQueryOption("Address", String.Concat("'", System.Uri.EscapeDataString(Address), "'"))
        End If
        If (Not (CityStateAndZipCode) Is Nothing) Then
            query = query.AddQueryOption("CityStateAndZipCode", String.Concat("'", System.Uri.EscapeDataString(CityStateAndZipCode), "'"))
        End If
        Return query
    End Function

    Public Function GetUpdatedPropertyDetails(ByVal ZillowPropertyID As Integer) As DataServiceQuery(Of UpdatedPropertyDetailsEntity)
        Return Me.CreateQuery(Of UpdatedPropertyDetailsEntity)("GetUpdatedPropertyDetails").AddQueryOption("ZillowPropertyID", ZillowPropertyID)
    End Function
End Class
End Namespace
