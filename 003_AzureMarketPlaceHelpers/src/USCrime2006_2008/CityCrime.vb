Namespace USCrime2006_2008
    ''' <summary>
    ''' ROWID is the entity key and CityCrime the entity set name. The key string must match the
    ''' ROWID property name exactly, so rename both together.
    ''' </summary>
    <Global.System.Data.Services.Common.DataServiceKeyAttribute("ROWID"),  _
     Global.System.Data.Services.Common.EntitySetAttribute("CityCrime")>  _
    Public Class CityCrime
        Implements Global.System.ComponentModel.INotifyPropertyChanged
        
        ''' <summary>
        ''' Backing fields. Writing one directly skips PropertyChanged and bound views miss the
        ''' change, so set values through the properties.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ROWID As Integer
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _State As String
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _City As String
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Year As Integer
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Population As Integer
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ViolentCrime As Integer
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _MurderAndNonEgligentManslaughter As Integer
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _ForcibleRape As Integer
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Robbery As Integer
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _AggravatedAssault As Integer
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _PropertyCrime As Integer
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Burglary As Integer
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _LarcenyTheft As Integer
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _MotorVehicleTheft As Integer
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Private _Arson As Integer
        
        ''' <summary>
        ''' Sets every Integer member through its setter; State and City are not parameters and stay
        ''' Nothing. All arguments are positional Integers, so two swapped counts still compile.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Shared Function CreateCityCrime(rOWID As Integer, year As Integer, population As Integer, violentCrime As Integer, murderAndNonEgligentManslaughter As Integer, forcibleRape As Integer, robbery As Integer, aggravatedAssault As Integer, propertyCrime As Integer, burglary As Integer, larcenyTheft As Integer, motorVehicleTheft As Integer, arson As Integer) As CityCrime
            ' A fresh instance has no handlers yet, so the PropertyChanged events raised by these
            ' assignments reach no one.
            Dim crime As CityCrime = New CityCrime
            crime.ROWID = rOWID
            crime.Year = year
            crime.Population = population
            crime.ViolentCrime = violentCrime
            crime.MurderAndNonEgligentManslaughter = murderAndNonEgligentManslaughter
            crime.ForcibleRape = forcibleRape
            crime.Robbery = robbery
            crime.AggravatedAssault = aggravatedAssault
            crime.PropertyCrime = propertyCrime
            crime.Burglary = burglary
            crime.LarcenyTheft = larcenyTheft
            crime.MotorVehicleTheft = motorVehicleTheft
            crime.Arson = arson
            Return crime
        End Function
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property ROWID() As Integer
            Get
                Return Me._ROWID
            End Get
            Set
                ' The field is stored before the event is raised, so handlers reading ROWID see
                ' the new value. The event fires even when the value is unchanged.
                Me._ROWID = value
                ' The string must match the property name exactly because listeners match on it;
                ' rename both together.
                Me.OnPropertyChanged("ROWID")
            End Set
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property State() As String
            Get
                Return Me._State
            End Get
            Set
                ' May be Nothing, since CreateCityCrime never sets it.
                Me._State = value
                Me.OnPropertyChanged("State")
            End Set
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property City() As String
            Get
                Return Me._City
            End Get
            Set
                Me._City = value
                Me.OnPropertyChanged("City")
            End Set
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Year() As Integer
            Get
                Return Me._Year
            End Get
            Set
                Me._Year = value
                Me.OnPropertyChanged("Year")
            End Set
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Population() As Integer
            Get
                Return Me._Population
            End Get
            Set
                ' There is no range check: zero or negative counts are stored and announced as
                ' given. The other counts behave the same way.
                Me._Population = value
                Me.OnPropertyChanged("Population")
            End Set
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property ViolentCrime() As Integer
            Get
                Return Me._ViolentCrime
            End Get
            Set
                Me._ViolentCrime = value
                Me.OnPropertyChanged("ViolentCrime")
            End Set
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property MurderAndNonEgligentManslaughter() As Integer
            Get
                Return Me._MurderAndNonEgligentManslaughter
            End Get
            Set
                Me._MurderAndNonEgligentManslaughter = value
                Me.OnPropertyChanged("MurderAndNonEgligentManslaughter")
            End Set
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property ForcibleRape() As Integer
            Get
                Return Me._ForcibleRape
            End Get
            Set
                Me._ForcibleRape = value
                Me.OnPropertyChanged("ForcibleRape")
            End Set
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Robbery() As Integer
            Get
                Return Me._Robbery
            End Get
            Set
                Me._Robbery = value
                Me.OnPropertyChanged("Robbery")
            End Set
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property AggravatedAssault() As Integer
            Get
                Return Me._AggravatedAssault
            End Get
            Set
                Me._AggravatedAssault = value
                Me.OnPropertyChanged("AggravatedAssault")
            End Set
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property PropertyCrime() As Integer
            Get
                Return Me._PropertyCrime
            End Get
            Set
                Me._PropertyCrime = value
                Me.OnPropertyChanged("PropertyCrime")
            End Set
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Burglary() As Integer
            Get
                Return Me._Burglary
            End Get
            Set
                Me._Burglary = value
                Me.OnPropertyChanged("Burglary")
            End Set
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property LarcenyTheft() As Integer
            Get
                Return Me._LarcenyTheft
            End Get
            Set
                Me._LarcenyTheft = value
                Me.OnPropertyChanged("LarcenyTheft")
            End Set
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property MotorVehicleTheft() As Integer
            Get
                Return Me._MotorVehicleTheft
            End Get
            Set
                Me._MotorVehicleTheft = value
                Me.OnPropertyChanged("MotorVehicleTheft")
            End Set
        End Property
        
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Property Arson() As Integer
            Get
                Return Me._Arson
            End Get
            Set
                Me._Arson = value
                Me.OnPropertyChanged("Arson")
            End Set
        End Property
        
        ''' <summary>
        ''' Raised synchronously on the thread running the setter. A handler that throws makes the
        ''' assignment throw after the field has already changed.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Public Event PropertyChanged As Global.System.ComponentModel.PropertyChangedEventHandler Implements Global.System.ComponentModel.INotifyPropertyChanged.PropertyChanged
        
        ''' <summary>
        ''' Overridable so a subclass can extend notification; an override that skips
        ''' MyBase.OnPropertyChanged stops the event for every property.
        ''' </summary>
        <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Services.Design", "1.0.0")>  _
        Protected Overridable Sub OnPropertyChanged(ByVal [property] As String)
            ' For example, setting Year raises the event with PropertyName "Year"; with no
            ' handlers attached, RaiseEvent does nothing.
            RaiseEvent PropertyChanged(Me, New Global.System.ComponentModel.PropertyChangedEventArgs([property]))
        End Sub
    End Class

End Namespace
