''' <summary>The part's job as a caller runs it, against the stand-in serving SampleData.xml.</summary>
Public Class JobTests
    Implements IClassFixture(Of StandIn)

    Private ReadOnly standIn As StandIn

    ''' <summary>
    ''' xUnit passes the single StandIn built for this class, so both tests share its server and its
    ''' registry account.
    ''' </summary>
    Public Sub New(standIn As StandIn)
        Me.standIn = standIn
    End Sub

    <Fact>
    Public Sub G1_KeyGlobalIndicators()
        Dim indicators As New UnitedNationsGlobalIndicatorsContainer(standIn.Root("/UnitedNations/GlobalIndicators/"))
        indicators.Credentials = New NetworkCredential(StandIn.Customer, StandIn.Key)
        ' Index 1 relies on the order of rows in the sample feed; reordering SampleData.xml breaks
        ' this check.
        Assert.Equal("GDP per capita", indicators.DataSeries.ToList()(1).Name)
        Dim france = indicators.Values.ToList()(0)
        Assert.Equal("France", france.CountryName)
        Assert.Equal(2008S, france.Year)
        Assert.Equal(GetType(Values), indicators.ResolveType("UnitedNations.GlobalIndicators.Values"))
    End Sub

    <Fact>
    Public Sub AWrongAccountGetsTheServiceAnswer401()
        Dim indicators As New UnitedNationsGlobalIndicatorsContainer(standIn.Root("/UnitedNations/GlobalIndicators/"))
        indicators.Credentials = New NetworkCredential(StandIn.Customer, "not-the-key")
        ' Only the key is wrong. ToList() forces the request, and AssertAnswers401 expects a 401
        ' status from it.
        StandIn.AssertAnswers401(Sub() indicators.Values.ToList())
    End Sub
End Class
