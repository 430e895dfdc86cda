' Client-side proxy for an OData data service with two entity sets: DataSeries rows keyed by a
' single byte, and Values rows keyed by five columns. UnitedNationsGlobalIndicatorsContainer
' builds lazily cached queries against each set and queues new entities for insertion. It also
' translates type names between the service's "UnitedNations.GlobalIndicators" namespace and this
' assembly's namespace. The library uses those names when reading and writing entities. Both
' entity classes raise PropertyChanged from every property setter, so bound views and the context
' can observe edits.
Option Strict On
Option Explicit On



''' <summary>
''' Data service context for the service root passed to the constructor; it holds one query object
''' per entity set and the name-mapping callbacks used during serialization.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
Public Class UnitedNationsGlobalIndicatorsContainer
    Inherits Global.System.Data.Services.Client.DataServiceContext
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _DataSeries As Global.System.Data.Services.Client.DataServiceQuery(Of DataSeries)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Values As Global.System.Data.Services.Client.DataServiceQuery(Of Values)
    
    ''' <summary>
    ''' Prefix of this class's namespace up to where "UNGlobalIndicators" last appears, keeping the
    ''' trailing dot. For example, namespace "MyApp.UNGlobalIndicators" gives "MyApp.", and the
    ''' resolvers append "UNGlobalIndicators" back onto it.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private Shared ROOTNAMESPACE As String = GetType(UnitedNationsGlobalIndicatorsContainer).Namespace.Remove(GetType(UnitedNationsGlobalIndicatorsContainer).Namespace.LastIndexOf("UNGlobalIndicators"))
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Sub New(ByVal serviceRoot As Global.System.Uri)
        MyBase.New(serviceRoot)
        ' Both resolvers are registered here, so every context instance maps server type names to
        ' client types and back.
        Me.ResolveName = AddressOf Me.ResolveNameFromType
        Me.ResolveType = AddressOf Me.ResolveTypeFromName
    End Sub
    
    ''' <summary>
    ''' Maps a server type name to a client type by swapping the 30-character prefix
    ''' "UnitedNations.GlobalIndicators" for the local namespace. For example,
    ''' "UnitedNations.GlobalIndicators.Values" becomes ".Values" after Substring(30), then
    ''' "MyApp.UNGlobalIndicators.Values". The prefix check ignores case, and GetType with false
    ''' returns Nothing rather than throwing when no such class exists.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Protected Function ResolveTypeFromName(ByVal typeName As String) As Global.System.Type
        If typeName.StartsWith("UnitedNations.GlobalIndicators", Global.System.StringComparison.OrdinalIgnoreCase) Then
            Return Me.GetType().Assembly.GetType(String.Concat(ROOTNAMESPACE, "UNGlobalIndicators", typeName.Substring(30)), false)
        Else
            Return Nothing
        End If
    End Function
    
    ''' <summary>
    ''' Reverse of ResolveTypeFromName: only classes whose namespace equals the local prefix plus
    ''' "UNGlobalIndicators" (ignoring case) get a server name. For example, DataSeries maps to
    ''' "UnitedNations.GlobalIndicators.DataSeries". Classes in any other namespace return Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Protected Function ResolveNameFromType(ByVal clientType As Global.System.Type) As String
        If clientType.Namespace.Equals((ROOTNAMESPACE + "UNGlobalIndicators"), Global.System.StringComparison.OrdinalIgnoreCase) Then
            Return ("UnitedNations.GlobalIndicators." + clientType.Name)
        Else
            Return Nothing
        End If
    End Function
    
    ''' <summary>
    ''' Creates the query for the "DataSeries" set on first access and returns the same instance
    ''' afterwards. Callers compose LINQ over it, and the request is sent only when the query is
    ''' enumerated.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public ReadOnly Property DataSeries() As Global.System.Data.Services.Client.DataServiceQuery(Of DataSeries)
        Get
            If (Me._DataSeries Is Nothing) Then
                Me._DataSeries = MyBase.CreateQuery(Of DataSeries)("DataSeries")
            End If
            Return Me._DataSeries
        End Get
    End Property
    
    ''' <summary>
    ''' Same lazy caching as DataSeries, for the "Values" entity set.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public ReadOnly Property Values() As Global.System.Data.Services.Client.DataServiceQuery(Of Values)
        Get
            If (Me._Values Is Nothing) Then
                Me._Values = MyBase.CreateQuery(Of Values)("Values")
            End If
            Return Me._Values
        End Get
    End Property
    
    ''' <summary>
    ''' Starts tracking the entity as added to the "DataSeries" set. Nothing is sent to the service
    ''' until the context saves its changes.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Sub AddToDataSeries(ByVal dataSeries As DataSeries)
        MyBase.AddObject("DataSeries", dataSeries)
    End Sub
    
    ''' <summary>
    ''' Starts tracking the entity as added to the "Values" set; it is sent on the next save, like
    ''' AddToDataSeries.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Sub AddToValues(ByVal values As Values)
        MyBase.AddObject("Values", values)
    End Sub
End Class

''' <summary>
''' One indicator series; the service identifies it by UniqueId alone, so UniqueId is limited to
''' 0–255 by its Byte type.
''' </summary>
<Global.System.Data.Services.Common.DataServiceKeyAttribute("UniqueId"),  _
 Global.System.Data.Services.Common.EntitySetAttribute("DataSeries")>  _
Public Class DataSeries
    Implements Global.System.ComponentModel.INotifyPropertyChanged
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _UniqueId As Byte
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Id As String
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _DataSetId As String
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Name As String
    
    ''' <summary>
    ''' Sets only the key; Id, DataSetId and Name stay Nothing until assigned.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Shared Function CreateDataSeries(ByVal uniqueId As Byte) As DataSeries
        Dim newDataSeries As DataSeries = New DataSeries()
        newDataSeries.UniqueId = uniqueId
        Return newDataSeries
    End Function
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property UniqueId() As Byte
        Get
            Return Me._UniqueId
        End Get
        Set
            Me._UniqueId = value
            ' Raised on every assignment, even when the new value equals the old one.
            Me.OnPropertyChanged("UniqueId")
        End Set
    End Property
    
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
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    ''' <summary>
    ''' PropertyChangedEvent is the event's hidden backing field, so the check skips building event
    ''' args when nobody has subscribed.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Protected Overridable Sub OnPropertyChanged(ByVal [property] As String)
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs([property]))
        End If
    End Sub
End Class

''' <summary>
''' A single figure; its identity is the combination of country, series, item, table and year, so
''' two rows differing in any one of these are distinct entities.
''' </summary>
<Global.System.Data.Services.Common.DataServiceKeyAttribute(New String() {"CountryId", "DataSeriesId", "ItemCode", "TableCode", "Year"}),  _
 Global.System.Data.Services.Common.EntitySetAttribute("Values")>  _
Public Class Values
    Implements Global.System.ComponentModel.INotifyPropertyChanged
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _DataSeriesId As String
    
    ''' <summary>
    ''' The Short key fields hold values from -32768 to 32767; CreateValues and the property setters
    ''' do not check them further.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _TableCode As Short
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _CountryId As Short
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _CountryName As String
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Year As Short
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _ItemCode As Short
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Item As String
    
    ''' <summary>
    ''' Nullable, so a row can exist with its key filled in but no figure, in which case Value is
    ''' Nothing.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Value As Global.System.Nullable(Of Single)
    
    ''' <summary>
    ''' Fills only the five key fields; CountryName, Item and Value remain unset.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Shared Function CreateValues(ByVal dataSeriesId As String, ByVal tableCode As Short, ByVal countryId As Short, ByVal year As Short, ByVal itemCode As Short) As Values
        Dim newValues As Values = New Values()
        newValues.DataSeriesId = dataSeriesId
        newValues.TableCode = tableCode
        newValues.CountryId = countryId
        newValues.Year = year
        newValues.ItemCode = itemCode
        Return newValues
    End Function
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property DataSeriesId() As String
        Get
            Return Me._DataSeriesId
        End Get
        Set
            Me._DataSeriesId = value
            Me.OnPropertyChanged("DataSeriesId")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property TableCode() As Short
        Get
            Return Me._TableCode
        End Get
        Set
            Me._TableCode = value
            Me.OnPropertyChanged("TableCode")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property CountryId() As Short
        Get
            Return Me._CountryId
        End Get
        Set
            Me._CountryId = value
            Me.OnPropertyChanged("CountryId")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property CountryName() As String
        Get
            Return Me._CountryName
        End Get
        Set
            Me._CountryName = value
            Me.OnPropertyChanged("CountryName")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property Year() As Short
        Get
            Return Me._Year
        End Get
        Set
            Me._Year = value
            Me.OnPropertyChanged("Year")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property ItemCode() As Short
        Get
            Return Me._ItemCode
        End Get
        Set
            Me._ItemCode = value
            Me.OnPropertyChanged("ItemCode")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property Item() As String
        Get
            Return Me._Item
        End Get
        Set
            Me._Item = value
            Me.OnPropertyChanged("Item")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property Value() As Global.System.Nullable(Of Single)
        Get
            Return Me._Value
        End Get
        Set
            ' As with every setter here, assignment always raises PropertyChanged, including when
            ' setting Nothing.
            Me._Value = value
            Me.OnPropertyChanged("Value")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Protected Overridable Sub OnPropertyChanged(ByVal [property] As String)
        ' Same subscriber check as in DataSeries; with no handlers attached, setters only store
        ' the value.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs([property]))
        End If
    End Sub
End Class
