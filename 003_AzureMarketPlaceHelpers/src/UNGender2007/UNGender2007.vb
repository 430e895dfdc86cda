Imports System.ComponentModel
Imports System.Data.Services.Common
Imports System.Data.Services.Client

Namespace UNGender2007

''' <summary>
''' There are no comments for Footnotes in the schema.
''' </summary>
<EntitySet("Footnotes"), DataServiceKey("UniqueId")> _
Public Class Footnotes
    Inherits Object
    Implements INotifyPropertyChanged

    #Region "Factory Method"

    ''' <summary>
    ''' Create a new Footnotes object.
    ''' </summary>
    ''' <param name="uniqueId">Initial value of UniqueId.</param>
    ''' <param name="sequenceId">Initial value of SequenceId.</param>
    ''' <param name="id">Initial value of Id.</param>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Shared Function CreateFootnotes(uniqueId As String, sequenceId As Short, ID As Integer) As Footnotes
        ' Only UniqueId is the key. SequenceId and Id are non-nullable value types, so an instance
        ' built with New instead of this factory keeps them at 0.
        Dim footnotes As New Footnotes()
        footnotes.UniqueId = uniqueId
        footnotes.SequenceId = sequenceId
        footnotes.Id = ID
        Return footnotes
    End Function

    #End Region

    #Region "Primitive Properties"

    ''' <summary>
    ''' There are no comments for Property UniqueId in the schema.
    ''' </summary>
    Public Property UniqueId() As String
        Get
            Return _UniqueId
        End Get
        Set(value As String)
            ' UniqueId alone identifies a Footnotes entity in a context. Two rows with the same
            ' UniqueId become one tracked object.
            _UniqueId = value
            OnPropertyChanged("UniqueId")
        End Set
    End Property
    Private _UniqueId As String

    ''' <summary>
    ''' There are no comments for Property SequenceId in the schema.
    ''' </summary>
    Public Property SequenceId() As Short
        Get
            Return _SequenceId
        End Get
        Set(value As Short)
            ' Short limits SequenceId to -32768 through 32767.
            _SequenceId = value
            OnPropertyChanged("SequenceId")
        End Set
    End Property
    Private _SequenceId As Short

    ''' <summary>
    ''' There are no comments for Property Id in the schema.
    ''' </summary>
    Public Property Id() As Integer
        Get
            Return _Id
        End Get
        Set(value As Integer)
            _Id = value
            OnPropertyChanged("Id")
        End Set
    End Property
    Private _Id As Integer

    ''' <summary>
    ''' There are no comments for Property Text in the schema.
    ''' </summary>
    Public Property Text() As String
        Get
            Return _Text
        End Get
        Set(value As String)
            _Text = value
            OnPropertyChanged("Text")
        End Set
    End Property
    Private _Text As String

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
        ' PropertyChangedEvent is Nothing until a handler is attached, and then nothing is raised.
        ' An override must call this method to keep notifications.
        If Not Me.PropertyChangedEvent Is Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs([property]))
        End If
    End Sub

    #End Region
End Class

''' <summary>
''' There are no comments for Values in the schema.
''' </summary>
<EntitySet("Values"), DataServiceKey("CountryId", "DataSeriesId", "Source", "SubGroupName", "Year")> _
Public Class Values
    Inherits Object
    Implements INotifyPropertyChanged

    #Region "Factory Method"

    ''' <summary>
    ''' Create a new Values object.
    ''' </summary>
    ''' <param name="dataSeriesId">Initial value of DataSeriesId.</param>
    ''' <param name="countryId">Initial value of CountryId.</param>
    ''' <param name="subGroupName">Initial value of SubGroupName.</param>
    ''' <param name="year">Initial value of Year.</param>
    ''' <param name="source">Initial value of Source.</param>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Shared Function CreateValues(dataSeriesId As String, countryId As Short, subGroupName As String, year As String, source As String) As Values
        ' The five arguments are the key properties. CountryName, Unit, Value and
        ' FootnoteSequenceId are not part of the key and start as Nothing.
        Dim values_ As New Values()
        values_.DataSeriesId = dataSeriesId
        values_.CountryId = countryId
        values_.SubGroupName = subGroupName
        values_.Year = year
        values_.Source = source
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
    ''' There are no comments for Property CountryId in the schema.
    ''' </summary>
    Public Property CountryId() As Short
        Get
            Return _CountryId
        End Get
        Set(value As Short)
            ' CountryId is a non-nullable Short that is part of the key. An instance made with New
            ' has CountryId 0 until it is set.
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
    ''' There are no comments for Property SubGroupName in the schema.
    ''' </summary>
    Public Property SubGroupName() As String
        Get
            Return _SubGroupName
        End Get
        Set(value As String)
            _SubGroupName = value
            OnPropertyChanged("SubGroupName")
        End Set
    End Property
    Private _SubGroupName As String

    ''' <summary>
    ''' There are no comments for Property Year in the schema.
    ''' </summary>
    Public Property Year() As String
        Get
            Return _Year
        End Get
        Set(value As String)
            _Year = value
            OnPropertyChanged("Year")
        End Set
    End Property
    Private _Year As String

    ''' <summary>
    ''' There are no comments for Property Source in the schema.
    ''' </summary>
    Public Property Source() As String
        Get
            Return _Source
        End Get
        Set(value As String)
            _Source = value
            OnPropertyChanged("Source")
        End Set
    End Property
    Private _Source As String

    ''' <summary>
    ''' There are no comments for Property Unit in the schema.
    ''' </summary>
    Public Property Unit() As String
        Get
            Return _Unit
        End Get
        Set(value As String)
            _Unit = value
            OnPropertyChanged("Unit")
        End Set
    End Property
    Private _Unit As String

    ''' <summary>
    ''' There are no comments for Property Value in the schema.
    ''' </summary>
    Public Property Value() As String
        Get
            Return _Value
        End Get
        Set(value As String)
            ' Value is held as text. No numeric conversion happens here, so an empty string,
            ' Nothing and non-numeric text all pass through unchanged.
            _Value = value
            OnPropertyChanged("Value")
        End Set
    End Property
    Private _Value As String

    ''' <summary>
    ''' There are no comments for Property FootnoteSequenceId in the schema.
    ''' </summary>
    Public Property FootnoteSequenceId() As String
        Get
            Return _FootnoteSequenceId
        End Get
        Set(value As String)
            _FootnoteSequenceId = value
            OnPropertyChanged("FootnoteSequenceId")
        End Set
    End Property
    Private _FootnoteSequenceId As String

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
        ' Raises only when a handler is attached. The event fires after the field is stored.
        If Not Me.PropertyChangedEvent Is Nothing Then
            RaiseEvent PropertyChanged(Me, New PropertyChangedEventArgs([property]))
        End If
    End Sub

    #End Region
End Class


End Namespace
