Namespace WolframAlpha
    ''' <summary>
    ''' Builds queries against one service root. Calling a Get method sends nothing; the request
    ''' goes out only when the returned query is executed or enumerated.
    ''' </summary>
    Public Class WolframAlphaFactsContainer
        Inherits Global.System.Data.Services.Client.DataServiceContext

        '''<summary>
        ''' Initialize the service using the URI
        '''</summary>
        Public Sub New(serviceRoot As Uri)
            ' The root passed here is the base that every CreateQuery name below is resolved
            ' against.
            MyBase.New(serviceRoot)
        End Sub

        '''<summary>
        ''' There are no comments for GetHtmlResults(System.String, System.String, System.String, Nullable(Of System.Int16)) in the schema.
        '''</summary>
        Public Function GetHtmlResults(Input As String, Location As String, LatitudeLongitude As String, Width As Global.System.Nullable(Of System.Int16)) As Global.System.Data.Services.Client.DataServiceQuery(Of HtmlPodEntity)
            ' Input is required: a null Input throws before any query is built, while Location,
            ' LatitudeLongitude and Width are optional.
            If (Input Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Input", "Input value cannot be null")
            End If
            ' AddQueryOption returns a new query instead of changing this one, so every result is
            ' assigned back to query; dropping an assignment silently drops that option.
            Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of HtmlPodEntity) = MyBase.CreateQuery(Of HtmlPodEntity)("GetHtmlResults")
            If (Not (Input) Is Nothing) Then
                ' Escaping happens before the quotes are added, so the quotes stay literal: Input
                ' "Product of pi and 3" is sent as 'Product%20of%20pi%20and%203'.
                query = query.AddQueryOption("Input", ("'" _
                                + (Global.System.Uri.EscapeDataString(Input) + "'")))
            End If
            ' A null Location is left out entirely, but an empty string is still sent, as ''.
            If (Not (Location) Is Nothing) Then
                query = query.AddQueryOption("Location", ("'" _
                                + (Global.System.Uri.EscapeDataString(Location) + "'")))
            End If
            If (Not (LatitudeLongitude) Is Nothing) Then
                query = query.AddQueryOption("LatitudeLongitude", ("'" _
                                + (Global.System.Uri.EscapeDataString(LatitudeLongitude) + "'")))
            End If
            ' A null Width gives HasValue False and no Width option; a set value is sent as a bare
            ' number without quotes.
            If (Width.HasValue AndAlso (Not (Width) Is Nothing)) Then
                query = query.AddQueryOption("Width", Width.Value)
            End If
            Return query
        End Function

        '''<summary>
        ''' There are no comments for GetImageResults(System.String, System.String, System.String, Nullable(Of System.Int16)) in the schema.
        '''</summary>
        Public Function GetImageResults(Input As String, Location As String, LatitudeLongitude As String, Width As Global.System.Nullable(Of System.Int16)) As Global.System.Data.Services.Client.DataServiceQuery(Of DefaultPodEntity)
            ' Same argument rules and option encoding as GetHtmlResults; only the operation name
            ' and result row type differ.
            If (Input Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Input", "Input value cannot be null")
            End If
            Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of DefaultPodEntity) = MyBase.CreateQuery(Of DefaultPodEntity)("GetImageResults")
            If (Not (Input) Is Nothing) Then
                query = query.AddQueryOption("Input", ("'" _
                                + (Global.System.Uri.EscapeDataString(Input) + "'")))
            End If
            If (Not (Location) Is Nothing) Then
                query = query.AddQueryOption("Location", ("'" _
                                + (Global.System.Uri.EscapeDataString(Location) + "'")))
            End If
            If (Not (LatitudeLongitude) Is Nothing) Then
                query = query.AddQueryOption("LatitudeLongitude", ("'" _
                                + (Global.System.Uri.EscapeDataString(LatitudeLongitude) + "'")))
            End If
            If (Width.HasValue AndAlso (Not (Width) Is Nothing)) Then
                query = query.AddQueryOption("Width", Width.Value)
            End If
            Return query
        End Function

        '''<summary>
        ''' There are no comments for GetPlainTextResults(System.String, System.String, System.String, Nullable(Of System.Int16)) in the schema.
        '''</summary>
        Public Function GetPlainTextResults(Input As String, Location As String, LatitudeLongitude As String, Width As Global.System.Nullable(Of System.Int16)) As Global.System.Data.Services.Client.DataServiceQuery(Of PlainTextPodEntity)
            ' Same rules again; returns rows of PlainTextPodEntity from the GetPlainTextResults
            ' operation.
            If (Input Is Nothing) Then
                Throw New Global.System.ArgumentNullException("Input", "Input value cannot be null")
            End If
            Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of PlainTextPodEntity) = MyBase.CreateQuery(Of PlainTextPodEntity)("GetPlainTextResults")
            If (Not (Input) Is Nothing) Then
                query = query.AddQueryOption("Input", ("'" _
                                + (Global.System.Uri.EscapeDataString(Input) + "'")))
            End If
            If (Not (Location) Is Nothing) Then
                query = query.AddQueryOption("Location", ("'" _
                                + (Global.System.Uri.EscapeDataString(Location) + "'")))
            End If
            If (Not (LatitudeLongitude) Is Nothing) Then
                query = query.AddQueryOption("LatitudeLongitude", ("'" _
                                + (Global.System.Uri.EscapeDataString(LatitudeLongitude) + "'")))
            End If
            If (Width.HasValue AndAlso (Not (Width) Is Nothing)) Then
                query = query.AddQueryOption("Width", Width.Value)
            End If
            Return query
        End Function

    End Class

    ''' <summary>
    ''' Position is a non-nullable Short; the five String members start as Nothing.
    ''' </summary>
    Public Class [HtmlPodEntity]

        '''<summary>
        ''' There are no comments for Property Css in the schema.
        '''</summary>
        Public Property [Css] As String

        '''<summary>
        ''' There are no comments for Property Id in the schema.
        '''</summary>
        Public Property [Id] As String

        '''<summary>
        ''' There are no comments for Property Markup in the schema.
        '''</summary>
        Public Property [Markup] As String

        '''<summary>
        ''' There are no comments for Property Position in the schema.
        '''</summary>
        Public Property [Position] As Short

        '''<summary>
        ''' There are no comments for Property Scripts in the schema.
        '''</summary>
        Public Property [Scripts] As String

        '''<summary>
        ''' There are no comments for Property Title in the schema.
        '''</summary>
        Public Property [Title] As String

    End Class

End Namespace
