''' <summary>The part's job as a caller runs it, against the stand-in serving SampleData.xml.</summary>
Public Class JobTests
    Implements IClassFixture(Of StandIn)

    Private ReadOnly standIn As StandIn

    Public Sub New(standIn As StandIn)
        Me.standIn = standIn
    End Sub

    <Fact>
    Public Sub N1_GenderStatistics()
        Dim gender As New UnitedNationsGenderInfo2007Container(standIn.Root("/UnitedNations/GenderInfo2007/"))
        gender.Credentials = New NetworkCredential(StandIn.Customer, StandIn.Key)
        ' Index 0 here and index 1 below depend on the order of rows in SampleData.xml.
        Assert.Equal("Adult literacy rate", gender.DataSeries.ToList()(0).Name)
        Assert.Equal("National estimate.", gender.Footnotes.ToList()(0).Text)
        Dim male = gender.Values.ToList()(1)
        Assert.Equal("Male", male.SubGroupName)
        ' FootnoteSequenceId may be Nothing; this row has no footnote, so the property must come
        ' back empty rather than zero.
        Assert.Null(male.FootnoteSequenceId)
        Assert.Equal(GetType(Values), gender.ResolveType("UnitedNations.GenderInfo2007.Values"))
    End Sub

    <Fact>
    Public Sub AWrongAccountGetsTheServiceAnswer401()
        Dim gender As New UnitedNationsGenderInfo2007Container(standIn.Root("/UnitedNations/GenderInfo2007/"))
        gender.Credentials = New NetworkCredential(StandIn.Customer, "not-the-key")
        ' The wrong key is tried on Footnotes rather than Values, so the 401 is checked on a
        ' second entity set of the dataset.
        StandIn.AssertAnswers401(Sub() gender.Footnotes.ToList())
    End Sub
End Class
