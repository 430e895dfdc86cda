Option Strict Off
Option Explicit On


Namespace Zillow
Public Class MortgageInformationApiContainer
    Inherits Global.System.Data.Services.Client.DataServiceContext
    
    #Region "Context"
    '''<summary>
    '''Initialize a new MortgageInformationApiContainer object.
    '''</summary>
    Public Sub New(ByVal serviceRoot As Global.System.Uri)
        MyBase.New(serviceRoot)
    End Sub
    #End Region
    
    #Region "Functions"
    '''<summary>
    '''There are no comments for GetMonthlyPayments in the schema.
    '''</summary>
    Public Function GetMonthlyPayments(ByVal Price As Double, ByVal DownPaymentPercent As Global.System.Nullable(Of Double), ByVal DownPaymentDollars As Global.System.Nullable(Of Double), ByVal ZipCode As String) As Global.System.Data.Services.Client.DataServiceQuery(Of MonthlyPaymentsEntity)
        Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of MonthlyPaymentsEntity) = Me.CreateQuery(Of MonthlyPaymentsEntity)("GetMonthlyPayments").AddQueryOption("Price", Price)
        If (DownPaymentPercent.HasValue = true) Then
            query = query.AddQueryOption("DownPaymentPercent", DownPaymentPercent.Value)
        End If
        If (DownPaymentDollars.HasValue = true) Then
            query = query.AddQueryOption("DownPaymentDollars", DownPaymentDollars.Value)
        End If
        If (Not (ZipCode) Is Nothing) Then
            query = query.AddQueryOption("ZipCode", ("'"&(Global.System.Uri.EscapeDataString(ZipCode)&"'")))
        End If
        Return query
    End Function
    
    '''<summary>
    '''There are no comments for GetRateSummary in the schema.
    '''</summary>
    Public Function GetRateSummary(ByVal State As String) As Global.System.Data.Services.Client.DataServiceQuery(Of RateSummaryEntity)
        Dim query As Global.System.Data.Services.Client.DataServiceQuery(Of RateSummaryEntity) = Me.CreateQuery(Of RateSummaryEntity)("GetRateSummary")
        If (Not (State) Is Nothing) Then
            query = query.AddQueryOption("State", ("'"&(Global.System.Uri.EscapeDataString(State)&"'")))
        End If
        Return query
    End Function
    #End Region
    
End Class

End Namespace
