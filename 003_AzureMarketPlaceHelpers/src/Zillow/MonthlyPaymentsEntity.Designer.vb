Option Strict Off
Option Explicit On


Namespace Zillow
Public Class MonthlyPaymentsEntity
    
    #Region "Primitive Properties"
    
    '''<summary>
    '''There are no comments for DownPayment in the schema.
    '''</summary>
    Public Property DownPayment() As Global.System.Nullable(Of Double)
        Get
            Return Me._DownPayment
        End Get
        Set
            Me._DownPayment = value
        End Set
    End Property
    Private _DownPayment As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''There are no comments for LoanType in the schema.
    '''</summary>
    Public Property LoanType() As String
        Get
            Return Me._LoanType
        End Get
        Set
            Me._LoanType = value
        End Set
    End Property
    Private _LoanType As String
    
    '''<summary>
    '''There are no comments for MonthlyHazardInsurance in the schema.
    '''</summary>
    Public Property MonthlyHazardInsurance() As Global.System.Nullable(Of Double)
        Get
            Return Me._MonthlyHazardInsurance
        End Get
        Set
            Me._MonthlyHazardInsurance = value
        End Set
    End Property
    Private _MonthlyHazardInsurance As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''There are no comments for MonthlyMortgageInsurance in the schema.
    '''</summary>
    Public Property MonthlyMortgageInsurance() As Global.System.Nullable(Of Double)
        Get
            Return Me._MonthlyMortgageInsurance
        End Get
        Set
            Me._MonthlyMortgageInsurance = value
        End Set
    End Property
    Private _MonthlyMortgageInsurance As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''There are no comments for MonthlyPrincipalAndInterest in the schema.
    '''</summary>
    Public Property MonthlyPrincipalAndInterest() As Global.System.Nullable(Of Double)
        Get
            Return Me._MonthlyPrincipalAndInterest
        End Get
        Set
            Me._MonthlyPrincipalAndInterest = value
        End Set
    End Property
    Private _MonthlyPrincipalAndInterest As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''There are no comments for MonthlyPropertyTaxes in the schema.
    '''</summary>
    Public Property MonthlyPropertyTaxes() As Global.System.Nullable(Of Double)
        Get
            Return Me._MonthlyPropertyTaxes
        End Get
        Set
            Me._MonthlyPropertyTaxes = value
        End Set
    End Property
    Private _MonthlyPropertyTaxes As Global.System.Nullable(Of Double)
    
    '''<summary>
    '''There are no comments for Rate in the schema.
    '''</summary>
    Public Property Rate() As Global.System.Nullable(Of Double)
        Get
            Return Me._Rate
        End Get
        Set
            Me._Rate = value
        End Set
    End Property
    Private _Rate As Global.System.Nullable(Of Double)
    
    #End Region
    
End Class
End Namespace
