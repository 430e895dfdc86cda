Imports System.CodeDom.Compiler
Imports System.Data.Services.Common
Imports System.Data.Services.Client
Imports System.ComponentModel

Namespace UNMDG
#Region "Entity Class Declarations"

    ''' <summary>
    ''' Registers this type under the "Footnotes" entity set. DataServiceKey makes UniqueId the only
    ''' key property, so the client builds an entity's identity from that one string. SequenceId and
    ''' Id play no part in it.
    ''' </summary>
    <EntitySet("Footnotes")>
    <DataServiceKey("UniqueId")>
    Public Class Footnotes
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        #Region "Primitive Properties"

        ''' <summary>
        ''' As the sole key, UniqueId is the one value that must be filled before the entity can be
        ''' added or addressed. CreateFootnotes assigns it before the other required values.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property UniqueId() As String
            Get
                Return Me._UniqueId
            End Get
            Set
                ' Every setter stores the value before raising the event, so handlers read the new
                ' value. The event is raised even when the value is unchanged.
                Me._UniqueId = value
                OnPropertyChanged("UniqueId")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _UniqueId As String

        ''' <summary>
        ''' SequenceId is a Short, so it holds only -32768 to 32767. Values.FootnoteSequenceId is
        ''' declared as a String, so comparing the two needs an explicit conversion.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property SequenceId() As Short
            Get
                Return Me._SequenceId
            End Get
            Set
                Me._SequenceId = value
                OnPropertyChanged("SequenceId")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _SequenceId As Short

        ''' <summary>
        ''' Id is an Integer that is separate from the key. Two Footnotes objects with the same Id
        ''' but different UniqueId values are still distinct entities.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property Id() As Integer
            Get
                Return Me._Id
            End Get
            Set
                Me._Id = value
                OnPropertyChanged("Id")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _Id As Integer

        ''' <summary>
        ''' CreateFootnotes does not set Text, so a new instance keeps Nothing here until a caller
        ''' assigns it or the service fills it.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property Text() As String
            Get
                Return Me._Text
            End Get
            Set
                Me._Text = value
                OnPropertyChanged("Text")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _Text As String

        #End Region

        ''' <summary>
        ''' VB names ignore case, and the method is Shared, so uniqueId, sequenceId and ID here mean
        ''' the parameters, not instance members. For example, CreateFootnotes("a", 1, 5) returns
        ''' UniqueId "a", SequenceId 1, Id 5 and Text Nothing. No handler can be attached to the new
        ''' object yet, so its setters raise no events.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Shared Function CreateFootnotes(uniqueId As String, sequenceId As Short, ID As Integer) As Footnotes
            Dim newFootnotes = New Footnotes()

            newFootnotes.UniqueId = uniqueId
            newFootnotes.SequenceId = sequenceId
            newFootnotes.Id = ID
            Return newFootnotes
        End Function

        #Region "INotifyPropertyChanged Members"

        ''' <summary>
        ''' RaiseEvent calls the handlers synchronously on the thread running the setter. A slow
        ''' handler therefore delays the assignment that triggered it.
        ''' </summary>
        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Protected Overridable Sub OnPropertyChanged(ByVal [property] As String)
            ' PropertyChangedEvent is the hidden delegate field behind the event. Checking it
            ' skips allocating event args when nobody is subscribed.
            If (Me.PropertyChangedEvent IsNot Nothing) Then
                ' The name is a literal in each setter. Renaming a property without changing its
                ' string would send handlers a name that no longer matches any property.
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs([property]))
            End If
        End Sub

        #End Region
    End Class

    ''' <summary>
    ''' This Values class is a different type from UNWHO.Values, even though both use the "Values"
    ''' set name. It is keyed by three values together. Two rows count as the same entity only when
    ''' CountryId, DataSeriesId and Year all match.
    ''' </summary>
    <EntitySet("Values")>
    <DataServiceKey("CountryId", "DataSeriesId", "Year")>
    Public Class Values
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        #Region "Primitive Properties"

        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property DataSeriesId() As String
            Get
                Return Me._DataSeriesId
            End Get
            Set
                Me._DataSeriesId = value
                OnPropertyChanged("DataSeriesId")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _DataSeriesId As String

        ''' <summary>
        ''' CountryId is a Short and part of the key. The UNWHO Values class identifies countries by
        ''' a String CountryCode instead, so the two classes key countries differently.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property CountryId() As Short
            Get
                Return Me._CountryId
            End Get
            Set
                Me._CountryId = value
                OnPropertyChanged("CountryId")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _CountryId As Short

        ''' <summary>
        ''' CountryName is not part of the key, and CreateValues never sets it, so a new instance
        ''' carries Nothing until a caller assigns it or the service fills it.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property CountryName() As String
            Get
                Return Me._CountryName
            End Get
            Set
                Me._CountryName = value
                OnPropertyChanged("CountryName")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _CountryName As String

        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property Year() As Short
            Get
                Return Me._Year
            End Get
            Set
                Me._Year = value
                OnPropertyChanged("Year")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _Year As Short

        ''' <summary>
        ''' Nullable, so a record can carry no value at all, which is distinct from a value of 0.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property Value() As System.Nullable(Of Single)
            Get
                Return Me._Value
            End Get
            Set
                Me._Value = value
                OnPropertyChanged("Value")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _Value As System.Nullable(Of Single)

        ''' <summary>
        ''' FootnoteSequenceId is a String and is not part of the key. CreateValues leaves it
        ''' Nothing.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property FootnoteSequenceId() As String
            Get
                Return Me._FootnoteSequenceId
            End Get
            Set
                Me._FootnoteSequenceId = value
                OnPropertyChanged("FootnoteSequenceId")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _FootnoteSequenceId As String

        #End Region

        ''' <summary>
        ''' Only the three key properties are assigned. For example, CreateValues("S1", 4, 10)
        ''' yields DataSeriesId "S1", CountryId 4, Year 10, and Nothing for CountryName, Value and
        ''' FootnoteSequenceId. Because Value is nullable, it starts as "no value" rather than 0.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Shared Function CreateValues(dataSeriesId As String, countryId As Short, year As Short) As Values
            Dim newValues = New Values()

            newValues.DataSeriesId = dataSeriesId
            newValues.CountryId = countryId
            newValues.Year = year
            Return newValues
        End Function

        #Region "INotifyPropertyChanged Members"

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' Every setter in this class funnels through this method. An override that skips the base
        ''' call would silence PropertyChanged for all properties at once.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Protected Overridable Sub OnPropertyChanged(ByVal [property] As String)
            If (Me.PropertyChangedEvent IsNot Nothing) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs([property]))
            End If
        End Sub

        #End Region
    End Class

#End Region
End Namespace
Namespace UNWHO
#Region "Context Class"

    ''' <summary>
    ''' Derives from DataServiceContext and serves one service root. It exposes cached queries for
    ''' the "DataSeries" and "Values" sets, plus AddTo methods that queue new entities under the
    ''' same set names. The two resolver hooks installed by the constructor translate between the
    ''' client classes in this namespace and the "UnitedNations.WHO." names used on the wire.
    ''' </summary>
    Public Class UnitedNationsWHOContainer
        Inherits DataServiceContext

        ''' <summary>
        ''' Shared and computed once per type: the class's namespace with everything from the last
        ''' "UNWHO" onward removed, keeping the trailing dot. For example, "A.B.UNWHO" gives "A.B.".
        ''' Both resolvers append "UNWHO" to rebuild the full namespace. If the namespace were
        ''' renamed so that it no longer contained "UNWHO", LastIndexOf would return -1 and Remove
        ''' would throw during type initialization.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private Shared ROOTNAMESPACE As String = GetType(UnitedNationsWHOContainer).Namespace.Remove(GetType(UnitedNationsWHOContainer).Namespace.LastIndexOf("UNWHO"))

        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Sub New(ByVal serviceRoot As Uri)
            MyBase.New(serviceRoot)
            ' Both hooks must be set together. Names sent to the service and names read back have
            ' to map through the same prefix for the client and server types to match.
            MyBase.ResolveName = AddressOf Me.ResolveNameFromType
            MyBase.ResolveType = AddressOf Me.ResolveTypeFromName
        End Sub

        ''' <summary>
        ''' typeName must not be Nothing, because StartsWith is called on it directly. If typeName
        ''' is exactly "UnitedNations.WHO", Substring(17) is empty. The lookup then asks for the
        ''' bare namespace as a type name, finds nothing, and returns Nothing.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Protected Function ResolveTypeFromName(ByVal typeName As String) As Type
            ' The prefix match ignores case, but the cut at 17 is by length only, so any casing of
            ' the prefix maps the same way.
            If (typeName.StartsWith("UnitedNations.WHO", StringComparison.OrdinalIgnoreCase)) Then
                ' "UnitedNations.WHO" is 17 characters, so Substring(17) keeps the leading dot.
                ' For example, "UnitedNations.WHO.Values" becomes ".Values", which resolves to
                ' "AzureMarketPlace.Helpers.UNWHO.Values". Passing False returns Nothing for an
                ' unknown name instead of throwing.
                Return Me.[GetType]().Assembly.GetType(String.Concat((UnitedNationsWHOContainer.ROOTNAMESPACE + "UNWHO"), typeName.Substring(17)), False)
            End If
            ' Nothing leaves the type for the base context to resolve.
            Return Nothing
        End Function

        ''' <summary>
        ''' This is the reverse of ResolveTypeFromName, and the two round-trip. UNWHO.DataSeries
        ''' becomes "UnitedNations.WHO.DataSeries", whose tail ".DataSeries" maps back to the same
        ''' class.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Protected Function ResolveNameFromType(ByVal clientType As Type) As String
            ' Only types in this exact namespace get the server prefix. UNMDG.Values shares the
            ' class name but sits in another namespace, so it returns Nothing here.
            If (clientType.Namespace.Equals((ROOTNAMESPACE + "UNWHO"), StringComparison.OrdinalIgnoreCase)) Then
                ' Type.Name carries no namespace, so only the class name follows the server
                ' prefix.
                Return ("UnitedNations.WHO." + clientType.Name)
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' Applying LINQ operators to this cached query produces new query objects, so callers can
        ''' compose filters without altering the shared one. The request is sent when a query is
        ''' enumerated or executed.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public ReadOnly Property DataSeries As DataServiceQuery(Of DataSeries)
            Get
                ' Created on first use and cached, so every read returns the same query object for
                ' this context.
                If (Me._DataSeries Is Nothing) Then
                    ' The string must match the entity set name used by the service.
                    Me._DataSeries = MyBase.CreateQuery(Of DataSeries)("DataSeries")
                End If
                Return Me._DataSeries
            End Get
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _DataSeries As DataServiceQuery(Of DataSeries)

        ''' <summary>
        ''' The "Values" string here and the one in AddToValues must stay identical. Otherwise
        ''' queried entities and added entities would target different sets.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public ReadOnly Property Values As DataServiceQuery(Of Values)
            Get
                If (Me._Values Is Nothing) Then
                    Me._Values = MyBase.CreateQuery(Of Values)("Values")
                End If
                Return Me._Values
            End Get
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _Values As DataServiceQuery(Of Values)

        ''' <summary>
        ''' The parameter dataSeries matches the DataSeries property apart from case. Inside this
        ''' Sub it shadows the property, so AddObject receives the argument, not the query.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Sub AddToDataSeries(ByVal dataSeries As DataSeries)
            ' Only marks the entity for insertion in this context. Nothing reaches the service
            ' until changes are saved.
            MyBase.AddObject("DataSeries", dataSeries)
        End Sub

        ''' <summary>
        ''' The parameter values shadows the Values query property in the same way. Its type is
        ''' UNWHO.Values, so a UNMDG.Values instance cannot be passed.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Sub AddToValues(ByVal values As Values)
            MyBase.AddObject("Values", values)
        End Sub
    End Class

#End Region

#Region "Entity Class Declarations"

    ''' <summary>
    ''' DataSeries is identified by its String Id alone. The other two properties are plain data and
    ''' are not set by the factory.
    ''' </summary>
    <EntitySet("DataSeries")>
    <DataServiceKey("Id")>
    Public Class DataSeries
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        #Region "Primitive Properties"

        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property Id() As String
            Get
                Return Me._Id
            End Get
            Set
                Me._Id = value
                OnPropertyChanged("Id")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _Id As String

        ''' <summary>
        ''' DataSetId is an ordinary String property, not part of the key, and stays Nothing after
        ''' CreateDataSeries.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property DataSetId() As String
            Get
                Return Me._DataSetId
            End Get
            Set
                Me._DataSetId = value
                OnPropertyChanged("DataSetId")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _DataSetId As String

        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property Name() As String
            Get
                Return Me._Name
            End Get
            Set
                Me._Name = value
                OnPropertyChanged("Name")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _Name As String

        #End Region

        ''' <summary>
        ''' The parameter ID is the argument, not the instance property. For example,
        ''' CreateDataSeries("S1") returns an object with Id "S1" and Nothing for DataSetId and
        ''' Name.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Shared Function CreateDataSeries(ID As String) As DataSeries
            Dim newDataSeries = New DataSeries()

            newDataSeries.Id = ID
            Return newDataSeries
        End Function

        #Region "INotifyPropertyChanged Members"

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Protected Overridable Sub OnPropertyChanged(ByVal [property] As String)
            If (Me.PropertyChangedEvent IsNot Nothing) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs([property]))
            End If
        End Sub

        #End Region
    End Class

    ''' <summary>
    ''' Unlike UNMDG.Values, this type's key uses a String CountryCode and a numeric YearCode. A row
    ''' is the same entity only when CountryCode, DataSeriesId and YearCode all match.
    ''' </summary>
    <EntitySet("Values")>
    <DataServiceKey("CountryCode", "DataSeriesId", "YearCode")>
    Public Class Values
        Inherits Object
        Implements System.ComponentModel.INotifyPropertyChanged

        #Region "Primitive Properties"

        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property DataSeriesId() As String
            Get
                Return Me._DataSeriesId
            End Get
            Set
                Me._DataSeriesId = value
                OnPropertyChanged("DataSeriesId")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _DataSeriesId As String

        ''' <summary>
        ''' CountryCode is a String key part. Casing and spacing are part of the value, since
        ''' nothing here normalizes it.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property CountryCode() As String
            Get
                Return Me._CountryCode
            End Get
            Set
                Me._CountryCode = value
                OnPropertyChanged("CountryCode")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _CountryCode As String

        ''' <summary>
        ''' Country is a descriptive label outside the key. CreateValues leaves it Nothing.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property Country() As String
            Get
                Return Me._Country
            End Get
            Set
                Me._Country = value
                OnPropertyChanged("Country")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _Country As String

        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property YearCode() As Short
            Get
                Return Me._YearCode
            End Get
            Set
                Me._YearCode = value
                OnPropertyChanged("YearCode")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _YearCode As Short

        ''' <summary>
        ''' A string label. The numeric YearCode is the one used in the key.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property Year() As String
            Get
                Return Me._Year
            End Get
            Set
                Me._Year = value
                OnPropertyChanged("Year")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _Year As String

        ''' <summary>
        ''' Kept as a string in this feed, unlike the Single used by UNMDG.Values.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Property Value() As String
            Get
                Return Me._Value
            End Get
            Set
                Me._Value = value
                OnPropertyChanged("Value")
            End Set
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _Value As String

        #End Region

        ''' <summary>
        ''' The factory fills only the key. For example, CreateValues("S1", "AB", 7) gives
        ''' CountryCode "AB" and YearCode 7. Year is not derived from yearCode, so it stays Nothing,
        ''' as do Country and Value.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Shared Function CreateValues(dataSeriesId As String, countryCode As String, yearCode As Short) As Values
            Dim newValues = New Values()

            newValues.DataSeriesId = dataSeriesId
            newValues.CountryCode = countryCode
            newValues.YearCode = yearCode
            Return newValues
        End Function

        #Region "INotifyPropertyChanged Members"

        Public Event PropertyChanged As PropertyChangedEventHandler Implements INotifyPropertyChanged.PropertyChanged

        ''' <summary>
        ''' As with the other entities, every setter routes through this one method. Overriding it
        ''' changes notification for every property of the class.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Protected Overridable Sub OnPropertyChanged(ByVal [property] As String)
            If (Me.PropertyChangedEvent IsNot Nothing) Then
                RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs([property]))
            End If
        End Sub

        #End Region
    End Class

#End Region
End Namespace

Namespace USCrime2006_2008
#Region "Context Class"

    ''' <summary>
    ''' Derives from DataServiceContext and serves one service root with a single entity set,
    ''' "CityCrime". It follows the same pattern as the other context: shared root namespace, two
    ''' resolver hooks set in the constructor, a cached query, and an AddTo method that only queues
    ''' inserts.
    ''' </summary>
    Public Class datagovCrimesContainer
        Inherits DataServiceContext

        ''' <summary>
        ''' The namespace is cut before the last "USCrime2006_2008". Renaming that namespace segment
        ''' without updating this literal would make LastIndexOf return -1 and the type initializer
        ''' throw.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private Shared ROOTNAMESPACE As String = GetType(datagovCrimesContainer).Namespace.Remove(GetType(datagovCrimesContainer).Namespace.LastIndexOf("USCrime2006_2008"))

        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Sub New(ByVal serviceRoot As Uri)
            MyBase.New(serviceRoot)
            ' Wires up the name and type mapping before any query or AddObject call can need it.
            MyBase.ResolveName = AddressOf Me.ResolveNameFromType
            MyBase.ResolveType = AddressOf Me.ResolveTypeFromName
        End Sub

        ''' <summary>
        ''' The prefix test is a plain StartsWith. "data.gov.CrimesX.Y" also passes: Substring(15)
        ''' yields "X.Y", the lookup asks for a "USCrime2006_2008X.Y" type, which is not a type in
        ''' this namespace, and the method returns Nothing.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Protected Function ResolveTypeFromName(ByVal typeName As String) As Type
            If (typeName.StartsWith("data.gov.Crimes", StringComparison.OrdinalIgnoreCase)) Then
                ' "data.gov.Crimes" is 15 characters, so Substring(15) keeps the leading dot. For
                ' example, "data.gov.Crimes.CityCrime" maps to ROOTNAMESPACE +
                ' "USCrime2006_2008.CityCrime".
                Return Me.[GetType]().Assembly.GetType(String.Concat((datagovCrimesContainer.ROOTNAMESPACE + "USCrime2006_2008"), typeName.Substring(15)), False)
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' This mirrors ResolveTypeFromName. The CityCrime class maps to
        ''' "data.gov.Crimes.CityCrime", and that name maps back to the same class.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Protected Function ResolveNameFromType(ByVal clientType As Type) As String
            ' Types outside this namespace return Nothing and are left to the base context.
            If (clientType.Namespace.Equals((ROOTNAMESPACE + "USCrime2006_2008"), StringComparison.OrdinalIgnoreCase)) Then
                Return ("data.gov.Crimes." + clientType.Name)
            End If
            Return Nothing
        End Function

        ''' <summary>
        ''' The set name "CityCrime" must match the one passed by AddToCityCrime, so queried and
        ''' added entities use the same set.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public ReadOnly Property CityCrime() As DataServiceQuery(Of CityCrime)
            Get
                ' Created on first use and cached, so every read returns the same query object for
                ' this context.
                If (Me._CityCrime Is Nothing) Then
                    Me._CityCrime = MyBase.CreateQuery(Of CityCrime)("CityCrime")
                End If
                Return Me._CityCrime
            End Get
        End Property
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Private _CityCrime As DataServiceQuery(Of CityCrime)

        ''' <summary>
        ''' The parameter cityCrime differs from the CityCrime property only in case. Inside this
        ''' Sub it shadows the property, so AddObject receives the entity argument, not the cached
        ''' query.
        ''' </summary>
        <GeneratedCode("System.Data.Services.Design", "1.0.0")>
        Public Sub AddToCityCrime(ByVal cityCrime As CityCrime)
            ' Only marks the entity for insertion in this context. Nothing reaches the service
            ' until changes are saved.
            MyBase.AddObject("CityCrime", cityCrime)
        End Sub
    End Class

#End Region
End Namespace
