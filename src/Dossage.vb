''' <summary>
''' Mirrors most members of Dosificacion through properties instead of public fields, but uses
''' different types. The ids and the authorization, initial and current numbers are String, and
''' Estado is Boolean rather than Long. It has no Llave member. Converting between the two classes
''' therefore needs explicit parsing, plus a rule for mapping a Long Estado to True or False, and
''' neither class supplies these.
''' </summary>
<Serializable()> Public Class Dossage
    Private _IdDosificacion As String
    Public Property IdDosificacion() As String
        Get
            Return (_IdDosificacion)
        End Get
        Set(ByVal value As String)
            _IdDosificacion = value
        End Set
    End Property
    Private _IdEmpresa As String
    Public Property IdEmpresa() As String
        Get
            Return (_IdEmpresa)
        End Get
        Set(ByVal value As String)
            _IdEmpresa = value
        End Set
    End Property
    Private _IdSucursal As String
    Public Property IdSucursal() As String
        Get
            Return (_IdSucursal)
        End Get
        Set(ByVal value As String)
            _IdSucursal = value
        End Set
    End Property
    Private _Descripcion As String
    Public Property Descripcion() As String
        Get
            Return (_Descripcion)
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property
    ''' <summary>
    ''' Because the number is stored as String, text comparison does not keep numeric order:
    ''' comparing "9" with "10" as text puts "10" first.
    ''' </summary>
    Private _NroAutorizacion As String
    Public Property NroAutorizacion() As String
        Get
            Return (_NroAutorizacion)
        End Get
        Set(ByVal value As String)
            _NroAutorizacion = value
        End Set
    End Property
    Private _NroInicial As String
    Public Property NroInicial() As String
        Get
            Return (_NroInicial)
        End Get
        Set(ByVal value As String)
            _NroInicial = value
        End Set
    End Property
    ''' <summary>
    ''' NroActual is not checked against NroInicial, so callers must enforce any progression from
    ''' the initial number.
    ''' </summary>
    Private _NroActual As String
    Public Property NroActual() As String
        Get
            Return (_NroActual)
        End Get
        Set(ByVal value As String)
            _NroActual = value
        End Set
    End Property
    ''' <summary>
    ''' Both dates default to Date.MinValue when never assigned, and nothing keeps FechaLimite later
    ''' than FechaInicio.
    ''' </summary>
    Private _FechaInicio As Date
    Public Property FechaInicio() As Date
        Get
            Return (_FechaInicio)
        End Get
        Set(ByVal value As Date)
            _FechaInicio = value
        End Set
    End Property
    Private _FechaLimite As Date
    Public Property FechaLimite() As Date
        Get
            Return (_FechaLimite)
        End Get
        Set(ByVal value As Date)
            _FechaLimite = value
        End Set
    End Property
    Private _Encabezado1 As String
    Public Property Encabezado1() As String
        Get
            Return (_Encabezado1)
        End Get
        Set(ByVal value As String)
            _Encabezado1 = value
        End Set
    End Property
    Private _Encabezado2 As String
    Public Property Encabezado2() As String
        Get
            Return (_Encabezado2)
        End Get
        Set(ByVal value As String)
            _Encabezado2 = value
        End Set
    End Property
    Private _Pie1 As String
    Public Property Pie1() As String
        Get
            Return (_Pie1)
        End Get
        Set(ByVal value As String)
            _Pie1 = value
        End Set
    End Property
    Private _Pie2 As String
    Public Property Pie2() As String
        Get
            Return (_Pie2)
        End Get
        Set(ByVal value As String)
            _Pie2 = value
        End Set
    End Property
    ''' <summary>
    ''' A new instance has Estado False until it is set, so an unset value looks the same as an
    ''' explicit False.
    ''' </summary>
    Private _Estado As Boolean
    Public Property Estado() As Boolean
        Get
            Return (_Estado)
        End Get
        Set(ByVal value As Boolean)
            _Estado = value
        End Set
    End Property
End Class
