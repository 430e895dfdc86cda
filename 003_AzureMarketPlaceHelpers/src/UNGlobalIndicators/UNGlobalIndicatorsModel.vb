Imports System.ComponentModel
Imports System.Data.Services.Common
Imports System.Data.Services.Client

Namespace UNGlobalIndicators
''' <summary>
''' There are no comments for UnitedNationsGlobalIndicatorsContainer in the schema.
''' </summary>
Public Class UnitedNationsGlobalIndicatorsContainer
    Inherits DataServiceContext
    ''' <summary>
    ''' Initialize a new UnitedNationsGlobalIndicatorsContainer object.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Sub New(serviceRoot As Uri)
        ' Both hooks are set right after the base constructor, so every query and save made
        ' through this context maps between server type names and the classes in this namespace.
        MyBase.New(serviceRoot)
        Me.ResolveName = New Func(Of Type, String)(AddressOf Me.ResolveNameFromType)
        Me.ResolveType = New Func(Of String, Type)(AddressOf Me.ResolveTypeFromName)
    End Sub

#Region "ResolveName/ResolveType"
    ''' <summary>
    ''' This is the namespace prefix in front of "UNGlobalIndicators", including the trailing dot.
    ''' For example, "Root.AzureMarketPlace.Helpers.UNGlobalIndicators" gives
    ''' "Root.AzureMarketPlace.Helpers.". If the namespace no longer contains "UNGlobalIndicators",
    ''' LastIndexOf returns -1 and Remove throws while the type initializes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private Shared ROOTNAMESPACE As String = GetType(UnitedNationsGlobalIndicatorsContainer).Namespace.Remove(GetType(UnitedNationsGlobalIndicatorsContainer).Namespace.LastIndexOf("UNGlobalIndicators"))

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Protected Function ResolveTypeFromName(typeName As String) As Type
        ' "UnitedNations.GlobalIndicators" has 30 characters, which is why Substring(30) is used
        ' below. The prefix test ignores case, but the remaining type name is looked up as given.
        ' typeName must not be Nothing.
        If typeName.StartsWith("UnitedNations.GlobalIndicators", StringComparison.OrdinalIgnoreCase) Then
            ' Substring(30) keeps the leading dot. For example,
            ' "UnitedNations.GlobalIndicators.Values" gives ".Values", which resolves to
            ' ROOTNAMESPACE & "UNGlobalIndicators.Values". With throwOnError False, a missing
            ' class yields Nothing instead of an exception.
            Return Me.[GetType]().Assembly.[GetType](String.Concat(UnitedNationsGlobalIndicatorsContainer.ROOTNAMESPACE, "UNGlobalIndicators", typeName.Substring(30)), False)
        End If
        ' Names outside the UnitedNations.GlobalIndicators prefix get no mapping from this
        ' context.
        Return Nothing
    End Function

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Protected Function ResolveNameFromType(clientType As Type) As String
        ' This is the inverse of ResolveTypeFromName. For example, the Values class here maps to
        ' "UnitedNations.GlobalIndicators.Values", which ResolveTypeFromName turns back into the
        ' same class.
        If clientType.Namespace.Equals(UnitedNationsGlobalIndicatorsContainer.ROOTNAMESPACE & "UNGlobalIndicators", StringComparison.OrdinalIgnoreCase) Then
            Return "UnitedNations.GlobalIndicators." & clientType.Name
        End If

        ' Types from other namespaces, such as the UNGender2007 or UNData2012 classes, get no
        ' server name from this context.
        Return Nothing
    End Function
#End Region

    ''' <summary>
    ''' There are no comments for DataSeries in the schema.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public ReadOnly Property DataSeries() As DataServiceQuery(Of DataSeries)
        Get
            ' The query is created once per context and then reused. "DataSeries" must match the
            ' EntitySet attribute and the name used in AddToDataSeries.
            If (Me._DataSeries Is Nothing) Then
                Me._DataSeries = MyBase.CreateQuery(Of DataSeries)("DataSeries")
            End If

            Return Me._DataSeries
        End Get
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private _DataSeries As DataServiceQuery(Of DataSeries)

    ''' <summary>
    ''' There are no comments for Values in the schema.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public ReadOnly Property Values() As DataServiceQuery(Of Values)
        Get
            If (Me._Values Is Nothing) Then
                ' "Values" must match the EntitySet attribute on Values and the name passed to
                ' AddObject in AddToValues.
                Me._Values = MyBase.CreateQuery(Of Values)("Values")
            End If

            Return Me._Values
        End Get
    End Property

    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private _Values As DataServiceQuery(Of Values)

    ''' <summary>
    ''' AddToDataSeries(DataSeries)
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Sub AddToDataSeries(ByVal dataSeries As DataSeries)
        ' AddObject only marks the entity as Added in this context. Nothing reaches the service
        ' until SaveChanges is called.
        MyBase.AddObject("DataSeries", dataSeries)
    End Sub

    ''' <summary>
    ''' AddToValues(Values)
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Sub AddToValues(ByVal values As Values)
        MyBase.AddObject("Values", values)
    End Sub

End Class

''' <summary>
''' There are no comments for DataSeries in the schema.
''' </summary>
<EntitySet("DataSeries"), _
 DataServiceKey("UniqueId")> _
Public Class DataSeries
    Inherits Object
    Implements INotifyPropertyChanged

    #Region "Factory Method"

    ''' <summary>
    ''' Create a new DataSeries object.
    ''' </summary>
    ''' <param name="uniqueId">Initial value of UniqueId.</param>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Shared Function CreateDataSeries(uniqueId As Byte) As DataSeries
        ' UniqueId is a Byte, so it ranges from 0 to 255, which allows at most 256 distinct
        ' DataSeries keys.
        Dim dataSeries As New DataSeries()
        dataSeries.UniqueId = uniqueId
        Return dataSeries
    End Function

    #End Region

    #Region "Primitive Properties"

    ''' <summary>
    ''' There are no comments for Property UniqueId in the schema.
    ''' </summary>
    Public Property UniqueId() As Byte
        Get
            Return _UniqueId
        End Get
        Set(value As Byte)
            _UniqueId = value
            OnPropertyChanged("UniqueId")
        End Set
    End Property
    Private _UniqueId As Byte

    ''' <summary>
    ''' There are no comments for Property Id in the schema.
    ''' </summary>
    Public Property Id() As String
        Get
            Return _Id
        End Get
        Set(value As String)
            _Id = value
            OnPropertyChanged("Id")
        End Set
    End Property
    Private _Id As String

    ''' <summary>
    ''' There are no comments for Property DataSetId in the schema.
    ''' </summary>
    Public Property DataSetId() As String
        Get
            Return _DataSetId
        End Get
        Set(value As String)
            _DataSetId = value
            OnPropertyChanged("DataSetId")
        End Set
    End Property
    Private _DataSetId As String

    ''' <summary>
    ''' There are no comments for Property Name in the schema.
    ''' </summary>
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(value As String)
            _Name = value
            OnPropertyChanged("Name")
        End Set
    End Property
    Private _Name As String

    #End Region
    #Region "INotifyPropertyChanged Members"

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Called by property setters to notify others that a property has changed.
    ''' </summary>
    ''' <param name="property">The property that was set.</param>
    ''' <remarks>This method is invoked after the property has been set.</remarks>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Protected Overridable Sub OnPropertyChanged([property] As String)
        If Not Me.PropertyChangedEvent Is Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs([property]))
        End If
    End Sub

    #End Region
End Class

''' <summary>
''' There are no comments for Values in the schema.
''' </summary>
<EntitySet("Values"), _
 DataServiceKey("CountryId", "DataSeriesId", "ItemCode", "TableCode", "Year")> _
Public Class Values
    Inherits Object
    Implements INotifyPropertyChanged

    #Region "Factory Method"

    ''' <summary>
    ''' Create a new Values object.
    ''' </summary>
    ''' <param name="dataSeriesId">Initial value of DataSeriesId.</param>
    ''' <param name="tableCode">Initial value of TableCode.</param>
    ''' <param name="countryId">Initial value of CountryId.</param>
    ''' <param name="year">Initial value of Year.</param>
    ''' <param name="itemCode">Initial value of ItemCode.</param>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Shared Function CreateValues(dataSeriesId As String, tableCode As Short, countryId As Short, year As Short, itemCode As Short) As Values
        ' The parameter order differs from the DataServiceKey order, and four of the parameters
        ' are Short. A positional call that swaps tableCode, countryId, year or itemCode still
        ' compiles and produces a different key.
        Dim values_ As New Values()
        values_.DataSeriesId = dataSeriesId
        values_.TableCode = tableCode
        values_.CountryId = countryId
        values_.Year = year
        values_.ItemCode = itemCode
        Return values_
    End Function

    #End Region

    #Region "Primitive Properties"

    ''' <summary>
    ''' There are no comments for Property DataSeriesId in the schema.
    ''' </summary>
    Public Property DataSeriesId() As String
        Get
            Return _DataSeriesId
        End Get
        Set(value As String)
            _DataSeriesId = value
            OnPropertyChanged("DataSeriesId")
        End Set
    End Property
    Private _DataSeriesId As String

    ''' <summary>
    ''' There are no comments for Property TableCode in the schema.
    ''' </summary>
    Public Property TableCode() As Short
        Get
            Return _TableCode
        End Get
        Set(value As Short)
            _TableCode = value
            OnPropertyChanged("TableCode")
        End Set
    End Property
    Private _TableCode As Short

    ''' <summary>
    ''' There are no comments for Property CountryId in the schema.
    ''' </summary>
    Public Property CountryId() As Short
        Get
            Return _CountryId
        End Get
        Set(value As Short)
            _CountryId = value
            OnPropertyChanged("CountryId")
        End Set
    End Property
    Private _CountryId As Short

    ''' <summary>
    ''' There are no comments for Property CountryName in the schema.
    ''' </summary>
    Public Property CountryName() As String
        Get
            Return _CountryName
        End Get
        Set(value As String)
            _CountryName = value
            OnPropertyChanged("CountryName")
        End Set
    End Property
    Private _CountryName As String

    ''' <summary>
    ''' There are no comments for Property Year in the schema.
    ''' </summary>
    Public Property Year() As Short
        Get
            Return _Year
        End Get
        Set(value As Short)
            ' Year is a Short in the key, so it is never Nothing and defaults to 0 on New.
            _Year = value
            OnPropertyChanged("Year")
        End Set
    End Property
    Private _Year As Short

    ''' <summary>
    ''' There are no comments for Property ItemCode in the schema.
    ''' </summary>
    Public Property ItemCode() As Short
        Get
            Return _ItemCode
        End Get
        Set(value As Short)
            _ItemCode = value
            OnPropertyChanged("ItemCode")
        End Set
    End Property
    Private _ItemCode As Short

    ''' <summary>
    ''' There are no comments for Property Item in the schema.
    ''' </summary>
    Public Property Item() As String
        Get
            Return _Item
        End Get
        Set(value As String)
            _Item = value
            OnPropertyChanged("Item")
        End Set
    End Property
    Private _Item As String

    ''' <summary>
    ''' There are no comments for Property Value in the schema.
    ''' </summary>
    Public Property Value() As System.Nullable(Of Single)
        Get
            Return _Value
        End Get
        Set(value As System.Nullable(Of Single))
            ' Single keeps about 7 significant digits, so for example 12345678 is stored as
            ' 12345680. Nothing means no value and stays distinct from 0.
            _Value = value
            OnPropertyChanged("Value")
        End Set
    End Property
    Private _Value As System.Nullable(Of Single)

    #End Region
    #Region "INotifyPropertyChanged Members"

    Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

    ''' <summary>
    ''' Called by property setters to notify others that a property has changed.
    ''' </summary>
    ''' <param name="property">The property that was set.</param>
    ''' <remarks>This method is invoked after the property has been set.</remarks>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Protected Overridable Sub OnPropertyChanged([property] As String)
        ' Raises only when a handler is attached. The event is raised after the field is stored,
        ' so handlers read the new value.
        If Not Me.PropertyChangedEvent Is Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs([property]))
        End If
    End Sub

    #End Region
End Class

End Namespace
