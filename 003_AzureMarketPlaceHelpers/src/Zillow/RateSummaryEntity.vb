' A plain data holder of twelve nullable Double properties, grouped under three name prefixes as
' today and last-week values with matching counts. Any property stays Nothing when no value is
' set.
Namespace Zillow
    Public Class RateSummaryEntity
        Public Property FifteenYearFixedCountLastWeek As Double?
        Public Property FifteenYearFixedCountToday As Double?
        Public Property FifteenYearFixedLastWeek As Double?
        Public Property FifteenYearFixedToday As Double?
        Public Property FiveOneARMCountLastWeek As Double?
        Public Property FiveOneARMCountToday As Double?
        Public Property FiveOneARMLastWeek As Double?
        Public Property FiveOneARMToday As Double?
        Public Property ThirtyYearFixedCountLastWeek As Double?
        Public Property ThirtyYearFixedCountToday As Double?
        Public Property ThirtyYearFixedLastWeek As Double?
        Public Property ThirtyYearFixedToday As Double?

    End Class

End Namespace
