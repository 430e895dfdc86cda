Imports System.ComponentModel
Imports System.Data.Services.Common
Imports System.Data.Services.Client

Namespace UNData2012

''' <summary>
''' There are no comments for Footnotes in the schema.
''' </summary>
<EntitySet("Footnotes"), _
 DataServiceKey("SeriesCode", "SubGroupDescr", "YearCode", "SourceDescr")> _
Partial Public Class Footnotes
    Inherits Object
    Implements INotifyPropertyChanged

    #Region "Factory Method"

    ''' <summary>
    ''' Create a new Footnotes object.
    ''' </summary>
    ''' <param name="seriesCode">Initial value of SeriesCode.</param>
    ''' <param name="subGroupDescr">Initial value of SubGroupDescr.</param>
    ''' <param name="yearCode">Initial value of YearCode.</param>
    ''' <param name="sourceDescr">Initial value of SourceDescr.</param>
    Public Shared Function CreateFootnotes(seriesCode As String, subGroupDescr As String, yearCode As String, sourceDescr As String) As Footnotes
        ' The four arguments are the DataServiceKey properties, so a context treats two Footnotes
        ' with equal SeriesCode, SubGroupDescr, YearCode and SourceDescr as one entity. Each
        ' setter raises PropertyChanged, but a new instance has no handler attached yet, so
        ' nothing is raised here.
        Dim footnotes As New Footnotes()
        footnotes.SeriesCode = seriesCode
        footnotes.SubGroupDescr = subGroupDescr
        footnotes.YearCode = yearCode
        footnotes.SourceDescr = sourceDescr
        Return footnotes
    End Function

    #End Region

    #Region "Primitive Properties"

    ''' <summary>
    ''' There are no comments for Property DataSetCode in the schema.
    ''' </summary>
    Public Property DataSetCode() As String
        Get
            Return _DataSetCode
        End Get
        Set(value As String)
            ' The field is stored before the event is raised, so a handler that reads DataSetCode
            ' already sees the new value. No equality check is made, so assigning the same value
            ' raises the event again.
            _DataSetCode = value
            OnPropertyChanged("DataSetCode")
        End Set
    End Property
    Private _DataSetCode As String

    ''' <summary>
    ''' There are no comments for Property DataSetDescr in the schema.
    ''' </summary>
    Public Property DataSetDescr() As String
        Get
            Return _DataSetDescr
        End Get
        Set(value As String)
            _DataSetDescr = value
            OnPropertyChanged("DataSetDescr")
        End Set
    End Property
    Private _DataSetDescr As String

    ''' <summary>
    ''' There are no comments for Property SystemCodeDescriptionId in the schema.
    ''' </summary>
    Public Property SystemCodeDescriptionId() As System.Nullable(Of Integer)
        Get
            Return _SystemCodeDescriptionId
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Nullable, so Nothing stays distinct from 0 and is stored and raised like any other
            ' value.
            _SystemCodeDescriptionId = value
            OnPropertyChanged("SystemCodeDescriptionId")
        End Set
    End Property
    Private _SystemCodeDescriptionId As System.Nullable(Of Integer)

    ''' <summary>
    ''' There are no comments for Property SeriesCode in the schema.
    ''' </summary>
    Public Property SeriesCode() As String
        Get
            Return _SeriesCode
        End Get
        Set(value As String)
            _SeriesCode = value
            OnPropertyChanged("SeriesCode")
        End Set
    End Property
    Private _SeriesCode As String

    ''' <summary>
    ''' There are no comments for Property SubGroupDescr in the schema.
    ''' </summary>
    Public Property SubGroupDescr() As String
        Get
            Return _SubGroupDescr
        End Get
        Set(value As String)
            _SubGroupDescr = value
            OnPropertyChanged("SubGroupDescr")
        End Set
    End Property
    Private _SubGroupDescr As String

    ''' <summary>
    ''' There are no comments for Property YearCode in the schema.
    ''' </summary>
    Public Property YearCode() As String
        Get
            Return _YearCode
        End Get
        Set(value As String)
            _YearCode = value
            OnPropertyChanged("YearCode")
        End Set
    End Property
    Private _YearCode As String

    ''' <summary>
    ''' There are no comments for Property SourceDescr in the schema.
    ''' </summary>
    Public Property SourceDescr() As String
        Get
            Return _SourceDescr
        End Get
        Set(value As String)
            _SourceDescr = value
            OnPropertyChanged("SourceDescr")
        End Set
    End Property
    Private _SourceDescr As String

    ''' <summary>
    ''' There are no comments for Property FnSeqID in the schema.
    ''' </summary>
    Public Property FnSeqID() As System.Nullable(Of Integer)
        Get
            Return _FnSeqID
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Nullable like FnCode. A missing value reads as Nothing, never as 0.
            _FnSeqID = value
            OnPropertyChanged("FnSeqID")
        End Set
    End Property
    Private _FnSeqID As System.Nullable(Of Integer)

    ''' <summary>
    ''' There are no comments for Property FnCode in the schema.
    ''' </summary>
    Public Property FnCode() As System.Nullable(Of Integer)
        Get
            Return _FnCode
        End Get
        Set(value As System.Nullable(Of Integer))
            _FnCode = value
            OnPropertyChanged("FnCode")
        End Set
    End Property
    Private _FnCode As System.Nullable(Of Integer)

    ''' <summary>
    ''' There are no comments for Property FnDescription in the schema.
    ''' </summary>
    Public Property FnDescription() As String
        Get
            Return _FnDescription
        End Get
        Set(value As String)
            _FnDescription = value
            OnPropertyChanged("FnDescription")
        End Set
    End Property
    Private _FnDescription As String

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
        ' PropertyChangedEvent is the delegate field VB declares for the PropertyChanged event. It
        ' is Nothing while no handler is attached, and then no event args are allocated. A
        ' subclass that overrides this method must call it to keep notifications flowing.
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
 DataServiceKey("SeriesCode", "SubGroupDescr", "YearCode", "SourceDescr")> _
Partial Public Class Values
    Inherits Object
    Implements INotifyPropertyChanged

    #Region "Factory Method"

    ''' <summary>
    ''' Create a new Values object.
    ''' </summary>
    ''' <param name="seriesCode">Initial value of SeriesCode.</param>
    ''' <param name="subGroupDescr">Initial value of SubGroupDescr.</param>
    ''' <param name="yearCode">Initial value of YearCode.</param>
    ''' <param name="sourceDescr">Initial value of SourceDescr.</param>
    Public Shared Function CreateValues(seriesCode As String, subGroupDescr As String, yearCode As String, sourceDescr As String) As Values
        ' These are the same four key properties as Footnotes, and are filled before the instance
        ' is returned, so no handler sees these assignments.
        Dim values_ As New Values()
        values_.SeriesCode = seriesCode
        values_.SubGroupDescr = subGroupDescr
        values_.YearCode = yearCode
        values_.SourceDescr = sourceDescr
        Return values_
    End Function

    #End Region

    #Region "Primitive Properties"

    ''' <summary>
    ''' There are no comments for Property SeriesCode in the schema.
    ''' </summary>
    Public Property SeriesCode() As String
        Get
            Return _SeriesCode
        End Get
        Set(value As String)
            _SeriesCode = value
            OnPropertyChanged("SeriesCode")
        End Set
    End Property
    Private _SeriesCode As String

    ''' <summary>
    ''' There are no comments for Property CountryCode in the schema.
    ''' </summary>
    Public Property CountryCode() As System.Nullable(Of Integer)
        Get
            Return _CountryCode
        End Get
        Set(value As System.Nullable(Of Integer))
            ' CountryCode is not part of the key, so rows that differ only in CountryCode share
            ' one identity within a context.
            _CountryCode = value
            OnPropertyChanged("CountryCode")
        End Set
    End Property
    Private _CountryCode As System.Nullable(Of Integer)

    ''' <summary>
    ''' There are no comments for Property CountryOrAreaDescr in the schema.
    ''' </summary>
    Public Property CountryOrAreaDescr() As String
        Get
            Return _CountryOrAreaDescr
        End Get
        Set(value As String)
            _CountryOrAreaDescr = value
            OnPropertyChanged("CountryOrAreaDescr")
        End Set
    End Property
    Private _CountryOrAreaDescr As String

    ''' <summary>
    ''' There are no comments for Property SubGroupDescr in the schema.
    ''' </summary>
    Public Property SubGroupDescr() As String
        Get
            Return _SubGroupDescr
        End Get
        Set(value As String)
            _SubGroupDescr = value
            OnPropertyChanged("SubGroupDescr")
        End Set
    End Property
    Private _SubGroupDescr As String

    ''' <summary>
    ''' There are no comments for Property YearCode in the schema.
    ''' </summary>
    Public Property YearCode() As String
        Get
            Return _YearCode
        End Get
        Set(value As String)
            _YearCode = value
            OnPropertyChanged("YearCode")
        End Set
    End Property
    Private _YearCode As String

    ''' <summary>
    ''' There are no comments for Property YearDescr in the schema.
    ''' </summary>
    Public Property YearDescr() As String
        Get
            Return _YearDescr
        End Get
        Set(value As String)
            _YearDescr = value
            OnPropertyChanged("YearDescr")
        End Set
    End Property
    Private _YearDescr As String

    ''' <summary>
    ''' There are no comments for Property SourceDescr in the schema.
    ''' </summary>
    Public Property SourceDescr() As String
        Get
            Return _SourceDescr
        End Get
        Set(value As String)
            _SourceDescr = value
            OnPropertyChanged("SourceDescr")
        End Set
    End Property
    Private _SourceDescr As String

    ''' <summary>
    ''' There are no comments for Property ValueTypeCode in the schema.
    ''' </summary>
    Public Property ValueTypeCode() As String
        Get
            Return _ValueTypeCode
        End Get
        Set(value As String)
            _ValueTypeCode = value
            OnPropertyChanged("ValueTypeCode")
        End Set
    End Property
    Private _ValueTypeCode As String

    ''' <summary>
    ''' There are no comments for Property ValueCode in the schema.
    ''' </summary>
    Public Property ValueCode() As System.Nullable(Of Integer)
        Get
            Return _ValueCode
        End Get
        Set(value As System.Nullable(Of Integer))
            ' Nullable, so a missing code reads as Nothing rather than 0.
            _ValueCode = value
            OnPropertyChanged("ValueCode")
        End Set
    End Property
    Private _ValueCode As System.Nullable(Of Integer)

    ''' <summary>
    ''' There are no comments for Property DataValue in the schema.
    ''' </summary>
    Public Property DataValue() As System.Nullable(Of Double)
        Get
            Return _DataValue
        End Get
        Set(value As System.Nullable(Of Double))
            ' Nothing means no value was supplied. Callers summing or averaging must skip it
            ' rather than count it as 0.
            _DataValue = value
            OnPropertyChanged("DataValue")
        End Set
    End Property
    Private _DataValue As System.Nullable(Of Double)

    ''' <summary>
    ''' There are no comments for Property Fn in the schema.
    ''' </summary>
    Public Property Fn() As String
        Get
            Return _Fn
        End Get
        Set(value As String)
            _Fn = value
            OnPropertyChanged("Fn")
        End Set
    End Property
    Private _Fn As String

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
        ' No handler attached means no event args are created. An override must call this method
        ' to keep listeners informed.
        If Not Me.PropertyChangedEvent Is Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs([property]))
        End If
    End Sub

    #End Region
End Class


End Namespace
