''' <summary>The part's job as a caller runs it, against the stand-in serving SampleData.xml.</summary>
Public Class JobTests
    Implements IClassFixture(Of StandIn)

    Private ReadOnly standIn As StandIn

    Public Sub New(standIn As StandIn)
        Me.standIn = standIn
    End Sub

    <Fact>
    Public Sub K1_CityCrime()
        Dim crimes As New datagovCrimesContainer(standIn.Root("/data.gov/Crimes/"))
        crimes.Credentials = New NetworkCredential(StandIn.Customer, StandIn.Key)
        ' Single() needs exactly one Ohio row in the sample data; a second would throw before the
        ' asserts.
        Dim dayton = crimes.CityCrime.Where(Function(c) c.State = "Ohio").Single()
        Assert.Equal("Dayton", dayton.City)
        Assert.Equal(155461, dayton.Population)
        Assert.Equal(GetType(CityCrime), crimes.ResolveType("data.gov.Crimes.CityCrime"))
    End Sub

    <Fact>
    Public Sub AWrongAccountGetsTheServiceAnswer401()
        Dim crimes As New datagovCrimesContainer(standIn.Root("/data.gov/Crimes/"))
        ' The customer name is wrong and the key right, so the 401 shows the account name is
        ' checked, not just the key.
        crimes.Credentials = New NetworkCredential("someone-else", StandIn.Key)
        StandIn.AssertAnswers401(Sub() crimes.CityCrime.ToList())
    End Sub
End Class
