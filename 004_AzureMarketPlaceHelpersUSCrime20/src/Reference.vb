' Client-side proxy for an OData service: a DataServiceContext subclass exposing a single
' "CityCrime" entity set, plus the CityCrime entity class it returns. The context maps CLR types
' to and from the service's "data.gov.Crimes" type names through two resolver delegates hooked up
' in the constructor, and both rely on ROOTNAMESPACE being computed from the container's own
' namespace. Queries are built lazily and cached per context. New entities are only tracked by
' AddToCityCrime until the caller saves changes. Every CityCrime setter raises PropertyChanged so
' bound views and the context can see edits.
Option Strict On
Option Explicit On
Imports System.Data.Services.Common
Imports System.Data.Services.Client

Public Class datagovCrimesContainer
    Inherits DataServiceContext
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private Shared ROOTNAMESPACE As String = GetType(datagovCrimesContainer).Namespace.Remove(GetType(datagovCrimesContainer).Namespace.LastIndexOf("USCrime2006_2008"))
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Sub New(ByVal serviceRoot As Uri)
        MyBase.New(serviceRoot)
        ' Both delegates are installed before any query runs, so type names in requests and
        ' responses go through the mapping methods below rather than the default CLR naming.
        Me.ResolveName = New Func(Of Type, String)(AddressOf Me.ResolveNameFromType)
        Me.ResolveType = New Func(Of String, Type)(AddressOf Me.ResolveTypeFromName)
    End Sub
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Protected Function ResolveTypeFromName(ByVal typeName As String) As Type
        ' The prefix check ignores case, but the Assembly.GetType lookup that follows does not, so
        ' the part after the prefix must match the class name's case exactly.
        If typeName.StartsWith("data.gov.Crimes", System.StringComparison.OrdinalIgnoreCase) Then
            ' "data.gov.Crimes" is 15 characters, so Substring(15) keeps the leading dot. For
            ' example, "data.gov.Crimes.CityCrime" becomes ".CityCrime", then
            ' "MyApp.USCrime2006_2008.CityCrime". Passing false makes a missing type return
            ' Nothing instead of throwing.
            Return Me.GetType().Assembly.GetType(String.Concat(ROOTNAMESPACE & "USCrime2006_2008", typeName.Substring(15)), false)
        End If
        ' Names without the service prefix get no mapping from this context.
        Return Nothing
    End Function
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Protected Function ResolveNameFromType(ByVal clientType As Type) As String
        ' Mirrors ResolveTypeFromName so a type round-trips. CityCrime in "MyApp.USCrime2006_2008"
        ' becomes "data.gov.Crimes.CityCrime". Types in any other namespace return Nothing.
        If clientType.Namespace.Equals(ROOTNAMESPACE & "USCrime2006_2008", System.StringComparison.OrdinalIgnoreCase) Then
            Return String.Concat("data.gov.Crimes.", clientType.Name)
        End If
        Return Nothing
    End Function
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public ReadOnly Property CityCrime() As DataServiceQuery(Of CityCrime)
        Get
            ' Created on first access and then reused, so every read of this property on one
            ' context returns the same DataServiceQuery. No request is sent until the query is
            ' enumerated or executed.
            If (Me._CityCrime Is Nothing) Then
                ' The set name must match the EntitySetAttribute on CityCrime and the set exposed
                ' by the service.
                Me._CityCrime = MyBase.CreateQuery(Of CityCrime)("CityCrime")
            End If
            Return Me._CityCrime
        End Get
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private _CityCrime As DataServiceQuery(Of CityCrime)
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Sub AddToCityCrime(ByVal cityCrime As CityCrime)
        ' Only marks the entity as Added in this context's tracking. Nothing reaches the service
        ' until changes are saved, and the entity is then posted to the "CityCrime" set.
        MyBase.AddObject("CityCrime", cityCrime)
    End Sub
End Class

''' <summary>
''' ROWID is the key the context uses to identify and track each entity instance, so two objects
''' with the same ROWID refer to the same row.
''' </summary>
<DataServiceKeyAttribute("ROWID"),  _
 EntitySetAttribute("CityCrime")>  _
Public Class CityCrime
    Implements System.ComponentModel.INotifyPropertyChanged
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Shared Function CreateCityCrime(ByVal rOWID As Integer, ByVal year As Integer, ByVal population As Integer, ByVal violentCrime As Integer, ByVal murderAndNonEgligentManslaughter As Integer, ByVal forcibleRape As Integer, ByVal robbery As Integer, ByVal aggravatedAssault As Integer, ByVal propertyCrime As Integer, ByVal burglary As Integer, ByVal larcenyTheft As Integer, ByVal motorVehicleTheft As Integer, ByVal arson As Integer) As CityCrime
        Dim cityCrime As CityCrime = New CityCrime()
        cityCrime.ROWID = rOWID
        cityCrime.Year = year
        cityCrime.Population = population
        cityCrime.ViolentCrime = violentCrime
        cityCrime.MurderAndNonEgligentManslaughter = murderAndNonEgligentManslaughter
        cityCrime.ForcibleRape = forcibleRape
        cityCrime.Robbery = robbery
        cityCrime.AggravatedAssault = aggravatedAssault
        cityCrime.PropertyCrime = propertyCrime
        cityCrime.Burglary = burglary
        cityCrime.LarcenyTheft = larcenyTheft
        cityCrime.MotorVehicleTheft = motorVehicleTheft
        cityCrime.Arson = arson
        Return cityCrime
    End Function
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Property ROWID() As Integer
        Get
            Return Me._ROWID
        End Get
        Set
            ' The field is updated before notifying, so a handler that reads ROWID gets the new
            ' value. The event fires even when the value is unchanged.
            Me._ROWID = value
            Me.OnPropertyChanged("ROWID")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private _ROWID As Integer
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Property State() As String
        Get
            Return Me._State
        End Get
        Set
            ' State and City are reference types with no default, so they can be Nothing on
            ' entities built by CreateCityCrime or returned without those values.
            Me._State = value
            Me.OnPropertyChanged("State")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private _State As String
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Property City() As String
        Get
            Return Me._City
        End Get
        Set
            Me._City = value
            Me.OnPropertyChanged("City")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private _City As String
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Property Year() As Integer
        Get
            Return Me._Year
        End Get
        Set
            Me._Year = value
            Me.OnPropertyChanged("Year")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private _Year As Integer
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Property Population() As Integer
        Get
            Return Me._Population
        End Get
        Set
            ' Like every setter here, the notification uses the property's exact name, which
            ' binding needs in order to refresh the matching column or field.
            Me._Population = value
            Me.OnPropertyChanged("Population")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private _Population As Integer
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Property ViolentCrime() As Integer
        Get
            Return Me._ViolentCrime
        End Get
        Set
            Me._ViolentCrime = value
            Me.OnPropertyChanged("ViolentCrime")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private _ViolentCrime As Integer
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Property MurderAndNonEgligentManslaughter() As Integer
        Get
            Return Me._MurderAndNonEgligentManslaughter
        End Get
        Set
            Me._MurderAndNonEgligentManslaughter = value
            Me.OnPropertyChanged("MurderAndNonEgligentManslaughter")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private _MurderAndNonEgligentManslaughter As Integer
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Property ForcibleRape() As Integer
        Get
            Return Me._ForcibleRape
        End Get
        Set
            Me._ForcibleRape = value
            Me.OnPropertyChanged("ForcibleRape")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private _ForcibleRape As Integer
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Property Robbery() As Integer
        Get
            Return Me._Robbery
        End Get
        Set
            Me._Robbery = value
            Me.OnPropertyChanged("Robbery")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private _Robbery As Integer
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Property AggravatedAssault() As Integer
        Get
            Return Me._AggravatedAssault
        End Get
        Set
            Me._AggravatedAssault = value
            Me.OnPropertyChanged("AggravatedAssault")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private _AggravatedAssault As Integer
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Property PropertyCrime() As Integer
        Get
            Return Me._PropertyCrime
        End Get
        Set
            Me._PropertyCrime = value
            Me.OnPropertyChanged("PropertyCrime")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private _PropertyCrime As Integer
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Property Burglary() As Integer
        Get
            Return Me._Burglary
        End Get
        Set
            Me._Burglary = value
            Me.OnPropertyChanged("Burglary")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private _Burglary As Integer
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Property LarcenyTheft() As Integer
        Get
            Return Me._LarcenyTheft
        End Get
        Set
            Me._LarcenyTheft = value
            Me.OnPropertyChanged("LarcenyTheft")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private _LarcenyTheft As Integer
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Property MotorVehicleTheft() As Integer
        Get
            Return Me._MotorVehicleTheft
        End Get
        Set
            Me._MotorVehicleTheft = value
            Me.OnPropertyChanged("MotorVehicleTheft")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private _MotorVehicleTheft As Integer
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Property Arson() As Integer
        Get
            Return Me._Arson
        End Get
        Set
            ' Same store-then-notify order as the other setters, so listeners always observe the
            ' updated Arson count.
            Me._Arson = value
            Me.OnPropertyChanged("Arson")
        End Set
    End Property
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Private _Arson As Integer

    ''' <summary>
    ''' Raised by OnPropertyChanged after any property setter runs, with the property's name as the
    ''' argument.
    ''' </summary>
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Public Event PropertyChanged As System.ComponentModel.PropertyChangedEventHandler _
       Implements System.ComponentModel.INotifyPropertyChanged.PropertyChanged
    
    <System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")> _
    Protected Overridable Sub OnPropertyChanged(ByVal [property] As String)
        ' PropertyChangedEvent is the delegate field Visual Basic generates behind the event. It
        ' is Nothing while no handler is subscribed, so in that case no event args are allocated.
        If (Not (Me.PropertyChangedEvent) Is Nothing) Then
            ' Derived classes can override OnPropertyChanged to observe every property change, but
            ' they must call this base version or subscribers stop receiving notifications.
            RaiseEvent PropertyChanged(Me, New System.ComponentModel.PropertyChangedEventArgs([property]))
        End If
    End Sub
End Class
