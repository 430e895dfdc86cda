Option Strict On
Option Explicit On


Namespace UNGender2007
Public Class UnitedNationsGenderInfo2007Container
    Inherits Global.System.Data.Services.Client.DataServiceContext
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private Shared ROOTNAMESPACE As String = GetType(UnitedNationsGenderInfo2007Container).Namespace.Remove(GetType(UnitedNationsGenderInfo2007Container).Namespace.LastIndexOf("UNGender2007"))
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Sub New(ByVal serviceRoot As Global.System.Uri)
        MyBase.New(serviceRoot)
        Me.ResolveName = AddressOf Me.ResolveNameFromType
        Me.ResolveType = AddressOf Me.ResolveTypeFromName
    End Sub
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Protected Function ResolveTypeFromName(ByVal typeName As String) As Global.System.Type
        If typeName.StartsWith("UnitedNations.GenderInfo2007", Global.System.StringComparison.OrdinalIgnoreCase) Then
            Return Me.GetType().Assembly.GetType(String.Concat((UnitedNationsGenderInfo2007Container.ROOTNAMESPACE + "UNGender2007"), typeName.Substring(28)), false)
        Else
            Return Nothing
        End If
    End Function
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Protected Function ResolveNameFromType(ByVal clientType As Global.System.Type) As String
        If clientType.Namespace.Equals((UnitedNationsGenderInfo2007Container.ROOTNAMESPACE + "UNGender2007"), Global.System.StringComparison.OrdinalIgnoreCase) Then
            Return ("UnitedNations.GenderInfo2007." + clientType.Name)
        Else
            Return Nothing
        End If
    End Function
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public ReadOnly Property DataSeries() As Global.System.Data.Services.Client.DataServiceQuery(Of DataSeries)
        Get
            If (Me._DataSeries Is Nothing) Then
                Me._DataSeries = MyBase.CreateQuery(Of DataSeries)("DataSeries")
            End If
            Return Me._DataSeries
        End Get
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _DataSeries As Global.System.Data.Services.Client.DataServiceQuery(Of DataSeries)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public ReadOnly Property Footnotes() As Global.System.Data.Services.Client.DataServiceQuery(Of Footnotes)
        Get
            If (Me._Footnotes Is Nothing) Then
                Me._Footnotes = MyBase.CreateQuery(Of Footnotes)("Footnotes")
            End If
            Return Me._Footnotes
        End Get
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Footnotes As Global.System.Data.Services.Client.DataServiceQuery(Of Footnotes)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public ReadOnly Property Values() As Global.System.Data.Services.Client.DataServiceQuery(Of Values)
        Get
            If (Me._Values Is Nothing) Then
                Me._Values = MyBase.CreateQuery(Of Values)("Values")
            End If
            Return Me._Values
        End Get
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Values As Global.System.Data.Services.Client.DataServiceQuery(Of Values)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Sub AddToDataSeries(ByVal dataSeries As DataSeries)
        MyBase.AddObject("DataSeries", dataSeries)
    End Sub
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Sub AddToFootnotes(ByVal footnotes As Footnotes)
        MyBase.AddObject("Footnotes", footnotes)
    End Sub
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Sub AddToValues(ByVal values As Values)
        MyBase.AddObject("Values", values)
    End Sub
End Class

<System.Data.Services.Common.EntitySetAttribute("DataSeries"),  _
 System.Data.Services.Common.DataServiceKeyAttribute("Id")>  _
Public Class DataSeries
    Implements Global.System.ComponentModel.INotifyPropertyChanged
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Shared Function CreateDataSeries(ByVal ID As String) As DataSeries
        Dim newSeries As DataSeries = New DataSeries()
        newSeries.Id = ID
        Return newSeries
    End Function
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property Id() As String
        Get
            Return Me._Id
        End Get
        Set
            Me._Id = value
            Me.OnPropertyChanged("Id")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Id As String
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property DataSetId() As String
        Get
            Return Me._DataSetId
        End Get
        Set
            Me._DataSetId = value
            Me.OnPropertyChanged("DataSetId")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _DataSetId As String
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set
            Me._Name = value
            Me.OnPropertyChanged("Name")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Name As String
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Protected Overridable Sub OnPropertyChanged(ByVal [property] As String)
        RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs([property]))
    End Sub
End Class
End Namespace
