''' <summary>
''' Holds one record of plain values with no behavior of its own: three identifiers, a name, an imei
''' string, two dates kept as text and an integer estado. Every property only reads and writes its
''' own private field, with no validation. The Serializable attribute lets formatters that honor it
''' copy all of these fields.
''' </summary>
<Serializable()>
Public Class Cobrador

    Public Property idCobrador() As String
        Get
            Return _idCobrador
        End Get
        Set(value As String)
            _idCobrador = value
        End Set
    End Property
    Private _idCobrador As String

    Public Property idSucursal() As String
        Get
            Return _idSucursal
        End Get
        Set(value As String)
            _idSucursal = value
        End Set
    End Property
    Private _idSucursal As String

    Public Property idGestion() As Integer
        Get
            Return _idGestion
        End Get
        Set(value As Integer)
            _idGestion = value
        End Set
    End Property
    Private _idGestion As Integer

    Public Property nombre() As String
        Get
            Return _nombre
        End Get
        Set(value As String)
            _nombre = value
        End Set
    End Property
    Private _nombre As String

    Public Property imei() As String
        Get
            Return _imei
        End Get
        Set(value As String)
            _imei = value
        End Set
    End Property
    Private _imei As String

    ''' <summary>
    ''' initDate and closeDate are strings rather than Date, so parsing and format checks fall to
    ''' whoever fills or reads them; an empty or malformed value is stored unchanged.
    ''' </summary>
    Public Property initDate() As String
        Get
            Return _initDate
        End Get
        Set(value As String)
            _initDate = value
        End Set
    End Property
    Private _initDate As String

    Public Property closeDate() As String
        Get
            Return _closeDate
        End Get
        Set(value As String)
            _closeDate = value
        End Set
    End Property
    Private _closeDate As String

    ''' <summary>
    ''' estado and idGestion start at 0 until assigned, so a fresh instance reads 0 for both.
    ''' </summary>
    Public Property estado() As Integer
        Get
            Return _estado
        End Get
        Set(value As Integer)
            _estado = value
        End Set
    End Property
    Private _estado As Integer

End Class
