Imports System.ComponentModel
Imports System.Data.Services.Common
Imports System.Data.Services.Client

''' <summary>
''' There are no comments for AzureMarketPlace.UnitedNations.GenderInfo2007 in the schema.
''' </summary>
Public Class UnitedNationsGenderInfo2007Container
    Inherits Global.System.Data.Services.Client.DataServiceContext
    ''' <summary>
    ''' Initialize a new UnitedNationsGenderInfo2007Container object.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Sub New(ByVal serviceRoot As Global.System.Uri)
        MyBase.New(serviceRoot)
        ' These are set in the constructor so every query and tracked entity goes through the name
        ' mapping. Server type names and client namespaces differ, so results could not be matched
        ' to these classes without it.
        Me.ResolveName = AddressOf Me.ResolveNameFromType
        Me.ResolveType = AddressOf Me.ResolveTypeFromName
    End Sub
    ''' <summary>
    ''' Since the namespace configured for this service reference
    ''' in Visual Studio is different from the one indicated in the
    ''' server schema, use type-mappers to map between the two.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Protected Function ResolveTypeFromName(ByVal typeName As String) As Global.System.Type
        ' The comparison ignores case, so a server name that differs only in casing still maps to
        ' a client type.
        If typeName.StartsWith("UnitedNations.GenderInfo2007", StringComparison.OrdinalIgnoreCase) Then
            ' The literal 28 is the length of "UnitedNations.GenderInfo2007", so the substring
            ' keeps the leading dot. For example, "UnitedNations.GenderInfo2007.Values" leaves
            ' ".Values", which maps to ROOTNAMESPACE & "UNGender2007.Values". If the prefix
            ' changes, this number must change with it.
            Return Me.GetType.Assembly.GetType(String.Concat(ROOTNAMESPACE & "UNGender2007", typeName.Substring(28)), false)
        End If
        ' Names outside the service namespace get no mapping here.
        Return Nothing
    End Function
    ''' <summary>
    ''' Since the namespace configured for this service reference
    ''' in Visual Studio is different from the one indicated in the
    ''' server schema, use type-mappers to map between the two.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Protected Function ResolveNameFromType(ByVal clientType As Global.System.Type) As String
        ' Only types in this client namespace are renamed to the server's qualified name.
        If clientType.Namespace.Equals(ROOTNAMESPACE & "UNGender2007", StringComparison.OrdinalIgnoreCase) Then
            ' This mirrors ResolveTypeFromName, so both mappers must use the same prefix. For
            ' example, client type Values is sent as "UnitedNations.GenderInfo2007.Values".
            Return String.Concat("UnitedNations.GenderInfo2007.", clientType.Name)
        End If
        Return Nothing
    End Function
    ''' <summary>
    ''' There are no comments for DataSeries in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public ReadOnly Property DataSeries() As Global.System.Data.Services.Client.DataServiceQuery(Of DataSeries)
        Get
            ' The query is created on first use and then the same instance is returned on every
            ' call. LINQ operators applied to it build new queries and leave this root unchanged.
            If (Me._DataSeries Is Nothing) Then
                ' "DataSeries" must match the server's entity set name and the EntitySetAttribute
                ' on the DataSeries class.
                Me._DataSeries = MyBase.CreateQuery(Of DataSeries)("DataSeries")
            End If
            Return Me._DataSeries
        End Get
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _DataSeries As Global.System.Data.Services.Client.DataServiceQuery(Of DataSeries)
    ''' <summary>
    ''' There are no comments for Footnotes in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public ReadOnly Property Footnotes() As Global.System.Data.Services.Client.DataServiceQuery(Of Footnotes)
        Get
            If (Me._Footnotes Is Nothing) Then
                ' "Footnotes" must match the server's entity set name and the EntitySetAttribute
                ' on Footnotes.
                Me._Footnotes = MyBase.CreateQuery(Of Footnotes)("Footnotes")
            End If
            Return Me._Footnotes
        End Get
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Footnotes As Global.System.Data.Services.Client.DataServiceQuery(Of Footnotes)
    ''' <summary>
    ''' There are no comments for Values in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public ReadOnly Property Values() As Global.System.Data.Services.Client.DataServiceQuery(Of Values)
        Get
            If (Me._Values Is Nothing) Then
                ' "Values" must match the server's entity set name and the EntitySetAttribute on
                ' Values.
                Me._Values = MyBase.CreateQuery(Of Values)("Values")
            End If
            Return Me._Values
        End Get
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Values As Global.System.Data.Services.Client.DataServiceQuery(Of Values)
    ''' <summary>
    ''' There are no comments for DataSeries in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Sub AddToDataSeries(ByVal dataSeries As DataSeries)
        ' This only marks the entity as added in this context; nothing reaches the server until
        ' SaveChanges is called. Adding the same instance twice is rejected by the context.
        MyBase.AddObject("DataSeries", dataSeries)
    End Sub
    ''' <summary>
    ''' There are no comments for Footnotes in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Sub AddToFootnotes(ByVal footnotes As Footnotes)
        ' This is tracked as added under "Footnotes"; it is sent only on SaveChanges.
        MyBase.AddObject("Footnotes", footnotes)
    End Sub
    ''' <summary>
    ''' There are no comments for Values in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Sub AddToValues(ByVal values As Values)
        ' This is tracked as added under "Values"; all five key properties should be set first,
        ' because the context identifies the entity by them.
        MyBase.AddObject("Values", values)
    End Sub
    ''' <summary>
    ''' This is the container's namespace cut just before its last "UNGender2007", keeping the
    ''' trailing dot. For example, "App.AzureMarketPlace.UNGender2007" gives
    ''' "App.AzureMarketPlace.". The namespace must contain "UNGender2007", or Remove gets -1 and
    ''' type initialization fails.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private Shared ROOTNAMESPACE As String = GetType(UnitedNationsGenderInfo2007Container).Namespace.Remove(GetType(UnitedNationsGenderInfo2007Container).Namespace.LastIndexOf("UNGender2007"))
End Class
''' <summary>
''' There are no comments for DataSeries in the schema.
''' </summary>
<Global.System.Data.Services.Common.DataServiceKeyAttribute("Id"),  _
 Global.System.Data.Services.Common.EntitySetAttribute("DataSeries")>  _
Public Class DataSeries
    Implements Global.System.ComponentModel.INotifyPropertyChanged
    ''' <summary>
    ''' Create a new DataSeries object.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Shared Function CreateDataSeries(ByVal ID As String) As DataSeries
        Dim dataSeries As DataSeries = New DataSeries
        ' Only the key is set; DataSetId and Name stay Nothing until assigned.
        dataSeries.Id = ID
        Return dataSeries
    End Function
    ''' <summary>
    ''' There are no comments for Property Id in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property Id() As String
        Get
            Return Me._Id
        End Get
        Set
            Me._Id = value
            ' PropertyChanged is raised on every assignment, even when the new value equals the
            ' old one.
            Me.OnPropertyChanged("Id")
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Id As String
    ''' <summary>
    ''' There are no comments for Property DataSetId in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property DataSetId() As String
        Get
            Return Me._DataSetId
        End Get
        Set
            Me._DataSetId = value
            Me.OnPropertyChanged("DataSetId")
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _DataSetId As String
    ''' <summary>
    ''' There are no comments for Property Name in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property Name() As String
        Get
            Return Me._Name
        End Get
        Set
            Me._Name = value
            Me.OnPropertyChanged("Name")
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Name As String
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Protected Overridable Sub OnPropertyChanged(ByVal [property] As String)
        ' PropertyChangedEvent is the hidden delegate field Visual Basic creates for the event; it
        ' is Nothing while no handler is attached.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs([property]))
        End If
    End Sub
End Class
''' <summary>
''' There are no comments for Footnotes in the schema.
''' </summary>
<Global.System.Data.Services.Common.DataServiceKeyAttribute("UniqueId"),  _
 Global.System.Data.Services.Common.EntitySetAttribute("Footnotes")>  _
Public Class Footnotes
    Implements Global.System.ComponentModel.INotifyPropertyChanged
    ''' <summary>
    ''' Create a new Footnotes object.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Shared Function CreateFootnotes(ByVal uniqueId As String, ByVal sequenceId As Short, ByVal ID As Integer) As Footnotes
        ' The key is UniqueId alone; SequenceId and Id are taken here because they are
        ' non-nullable fields.
        Dim footnotes As Footnotes = New Footnotes
        footnotes.UniqueId = uniqueId
        footnotes.SequenceId = sequenceId
        footnotes.Id = ID
        Return footnotes
    End Function
    ''' <summary>
    ''' There are no comments for Property UniqueId in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property UniqueId() As String
        Get
            Return Me._UniqueId
        End Get
        Set
            Me._UniqueId = value
            Me.OnPropertyChanged("UniqueId")
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _UniqueId As String
    ''' <summary>
    ''' There are no comments for Property SequenceId in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property SequenceId() As Short
        Get
            Return Me._SequenceId
        End Get
        Set
            Me._SequenceId = value
            Me.OnPropertyChanged("SequenceId")
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _SequenceId As Short
    ''' <summary>
    ''' There are no comments for Property Id in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property Id() As Integer
        Get
            Return Me._Id
        End Get
        Set
            Me._Id = value
            Me.OnPropertyChanged("Id")
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Id As Integer
    ''' <summary>
    ''' There are no comments for Property Text in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property Text() As String
        Get
            Return Me._Text
        End Get
        Set
            Me._Text = value
            Me.OnPropertyChanged("Text")
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Text As String
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Protected Overridable Sub OnPropertyChanged(ByVal [property] As String)
        ' PropertyChangedEvent is Nothing until a handler subscribes, so no event arguments are
        ' built without listeners.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs([property]))
        End If
    End Sub
End Class
''' <summary>
''' There are no comments for Values in the schema.
''' </summary>
<Global.System.Data.Services.Common.DataServiceKeyAttribute(New String() {"CountryId", "DataSeriesId", "Source", "SubGroupName", "Year"}),  _
 Global.System.Data.Services.Common.EntitySetAttribute("Values")>  _
Public Class Values
    Implements Global.System.ComponentModel.INotifyPropertyChanged
    ''' <summary>
    ''' Create a new Values object.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Shared Function CreateValues(ByVal dataSeriesId As String, ByVal countryId As Short, ByVal subGroupName As String, ByVal year As String, ByVal source As String) As Values
        ' The factory takes exactly the five key parts. Two rows that differ in any one of
        ' country, series, source, subgroup or year are separate entities.
        Dim values As Values = New Values
        values.DataSeriesId = dataSeriesId
        values.CountryId = countryId
        values.SubGroupName = subGroupName
        ' Year is held as text, not a number, so comparisons and ordering on it are string-based.
        values.Year = year
        values.Source = source
        Return values
    End Function
    ''' <summary>
    ''' There are no comments for Property DataSeriesId in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property DataSeriesId() As String
        Get
            Return Me._DataSeriesId
        End Get
        Set
            Me._DataSeriesId = value
            Me.OnPropertyChanged("DataSeriesId")
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _DataSeriesId As String
    ''' <summary>
    ''' There are no comments for Property CountryId in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property CountryId() As Short
        Get
            Return Me._CountryId
        End Get
        Set
            Me._CountryId = value
            Me.OnPropertyChanged("CountryId")
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _CountryId As Short
    ''' <summary>
    ''' There are no comments for Property CountryName in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property CountryName() As String
        Get
            Return Me._CountryName
        End Get
        Set
            Me._CountryName = value
            Me.OnPropertyChanged("CountryName")
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _CountryName As String
    ''' <summary>
    ''' There are no comments for Property SubGroupName in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property SubGroupName() As String
        Get
            Return Me._SubGroupName
        End Get
        Set
            Me._SubGroupName = value
            Me.OnPropertyChanged("SubGroupName")
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _SubGroupName As String
    ''' <summary>
    ''' There are no comments for Property Year in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property Year() As String
        Get
            Return Me._Year
        End Get
        Set
            Me._Year = value
            Me.OnPropertyChanged("Year")
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Year As String
    ''' <summary>
    ''' There are no comments for Property Source in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property Source() As String
        Get
            Return Me._Source
        End Get
        Set
            Me._Source = value
            Me.OnPropertyChanged("Source")
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Source As String
    ''' <summary>
    ''' There are no comments for Property Unit in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property Unit() As String
        Get
            Return Me._Unit
        End Get
        Set
            Me._Unit = value
            Me.OnPropertyChanged("Unit")
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Unit As String
    ''' <summary>
    ''' There are no comments for Property Value in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property Value() As String
        Get
            ' The measurement is kept as a string and any numeric use needs parsing by the caller.
            ' Its unit is carried separately in Unit.
            Return Me._Value
        End Get
        Set
            ' Here "value" is the setter parameter; Visual Basic is case-insensitive, so it does
            ' not refer to this property.
            Me._Value = value
            Me.OnPropertyChanged("Value")
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _Value As String
    ''' <summary>
    ''' There are no comments for Property FootnoteSequenceId in the schema.
    ''' </summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Property FootnoteSequenceId() As String
        Get
            ' This is a String while Footnotes.SequenceId is a Short, so matching the two needs a
            ' conversion.
            Return Me._FootnoteSequenceId
        End Get
        Set
            Me._FootnoteSequenceId = value
            Me.OnPropertyChanged("FootnoteSequenceId")
        End Set
    End Property
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Private _FootnoteSequenceId As String
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
    Protected Overridable Sub OnPropertyChanged(ByVal [property] As String)
        ' This is the same pattern as the other entities: arguments are allocated only when a
        ' handler is attached.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs([property]))
        End If
    End Sub
End Class
