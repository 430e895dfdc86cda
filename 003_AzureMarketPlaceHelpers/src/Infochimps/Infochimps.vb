Namespace Infochimps
    ''' <summary>
    ''' Reputation query builder; as with the other containers, nothing is requested until the
    ''' returned query is executed.
    ''' </summary>
    Public Class TrstrankContainer
        Inherits Global.System.Data.Services.Client.DataServiceContext

        '''<summary>
        ''' Initialize the service using the URI
        '''</summary>
        Public Sub New(serviceRoot As Uri)
            MyBase.New(serviceRoot)
        End Sub

        '''<summary>
        ''' There are no comments for GetTrstrankUsingScreenName(System.String) in the schema.
        '''</summary>
        Public Function GetTrstrankUsingScreenName(ScreenName As String) As Global.System.Data.Services.Client.DataServiceQuery(Of TrstrankEntity)
            ' A null ScreenName throws, but an empty one is still sent as ''. Other names are
            ' escaped, then quoted, so "a b" goes out as 'a%20b'.
            If (ScreenName Is Nothing) Then
                Throw New Global.System.ArgumentNullException("ScreenName", "ScreenName value cannot be null")
            End If
            Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of TrstrankEntity) = MyBase.CreateQuery(Of TrstrankEntity)("GetTrstrankUsingScreenName")
            If (Not (ScreenName) Is Nothing) Then
                query = query.AddQueryOption("ScreenName", ("'" _
                                + (Global.System.Uri.EscapeDataString(ScreenName) + "'")))
            End If
            Return query
        End Function

        '''<summary>
        ''' There are no comments for GetTrstrankUsingUserId(System.Int32) in the schema.
        '''</summary>
        Public Function GetTrstrankUsingUserId(UserId As Integer) As Global.System.Data.Services.Client.DataServiceQuery(Of TrstrankEntity)
            ' UserId is a value type, so there is no null check; it goes out as a bare number, for
            ' example 42 rather than '42'.
            Return MyBase.CreateQuery(Of TrstrankEntity)("GetTrstrankUsingUserId").AddQueryOption("UserId", UserId)
        End Function

    End Class

    ''' <summary>
    ''' Only TrstrankReputationMeasure is nullable; check HasValue before reading Value.
    ''' </summary>
    Public Class [TrstrankEntity]

        '''<summary>
        ''' There are no comments for Property ScreenName in the schema.
        '''</summary>
        Public Property [ScreenName] As String

        '''<summary>
        ''' There are no comments for Property TrstquotientSpamminessMeasure in the schema.
        '''</summary>
        Public Property [TrstquotientSpamminessMeasure] As Integer

        '''<summary>
        ''' There are no comments for Property TrstrankReputationMeasure in the schema.
        '''</summary>
        Public Property [TrstrankReputationMeasure] As Global.System.Nullable(Of Double)

        '''<summary>
        ''' There are no comments for Property UserId in the schema.
        '''</summary>
        Public Property [UserId] As Integer

    End Class

End Namespace
