' Holds one CobrosPendientes record: two Long keys, group, client and vendedor ids, a date, a
' Double amount, type, description, document number, coordinates kept as text, an integer estado,
' an optional Clientes object and a StatusType flag. Every property only stores and returns its
' field, so no value is derived from another. The Imports of Entities.Enumerator let StatusType be
' named unqualified in the property declaration.
Imports System
Imports Entities.Enumerator
''' <summary>
''' Serializable covers the Cliente reference too, so a non-null Clientes must itself be
''' serializable for the whole object to serialize.
''' </summary>
<Serializable()>
Public Class CobrosPendientes

    Public Property idCobroPendiente() As Long
        Get
            Return _idCobroPendiente
        End Get
        Set(ByVal value As Long)
            _idCobroPendiente = Value
        End Set
    End Property
    Private _idCobroPendiente As Long

    Public Property idRegistro() As Long
        Get
            Return _idRegistro
        End Get
        Set(ByVal value As Long)
            _idRegistro = Value
        End Set
    End Property
    Private _idRegistro As Long

    Public Property idGrupo() As String
        Get
            Return _idGrupo
        End Get
        Set(ByVal value As String)
            _idGrupo = value
        End Set
    End Property
    Private _idGrupo As String

    Public Property idCliente() As String
        Get
            Return _idCliente
        End Get
        Set(ByVal value As String)
            _idCliente = Value
        End Set
    End Property
    Private _idCliente As String

    Public Property idVendedor() As String
        Get
            Return _idVendedor
        End Get
        Set(ByVal value As String)
            _idVendedor = Value
        End Set
    End Property
    Private _idVendedor As String

    Public Property fecha() As Date
        Get
            Return _fecha
        End Get
        Set(ByVal Value As Date)
            _fecha = Value
        End Set
    End Property
    Private _fecha As Date

    ''' <summary>
    ''' monto is a Double, so sums of amounts can drift: 0.1 + 0.2 gives 0.30000000000000004, unlike
    ''' the Decimal amounts in PedidoMovil.
    ''' </summary>
    Public Property monto() As Double
        Get
            Return _monto
        End Get
        Set(ByVal Value As Double)
            _monto = Value
        End Set
    End Property
    Private _monto As Double

    Public Property idTipo() As String
        Get
            Return _idTipo
        End Get
        Set(ByVal Value As String)
            _idTipo = Value
        End Set
    End Property
    Private _idTipo As String

    Public Property descripcion() As String
        Get
            Return _descripcion
        End Get
        Set(ByVal value As String)
            _descripcion = value
        End Set
    End Property
    Private _descripcion As String

    Public Property nroDoc() As String
        Get
            Return _nroDoc
        End Get
        Set(ByVal value As String)
            _nroDoc = value
        End Set
    End Property
    Private _nroDoc As String

    ''' <summary>
    ''' Coordinates are strings, so no numeric range is enforced and parsing is left to the caller.
    ''' </summary>
    Public Property latitud() As String
        Get
            Return _latitud
        End Get
        Set(ByVal value As String)
            _latitud = value
        End Set
    End Property
    Private _latitud As String

    Public Property longitud() As String
        Get
            Return _longitud
        End Get
        Set(ByVal value As String)
            _longitud = value
        End Set
    End Property
    Private _longitud As String

    Public Property estado() As Integer
        Get
            Return _estado
        End Get
        Set(ByVal Value As Integer)
            _estado = Value
        End Set
    End Property
    Private _estado As Integer

    ''' <summary>
    ''' Cliente starts as Nothing and is not tied to idCliente; setting one leaves the other
    ''' unchanged, so callers keep them matched.
    ''' </summary>
    Public Property Cliente() As Clientes
        Get
            Return _Cliente
        End Get
        Set(ByVal value As Clientes)
            _Cliente = value
        End Set
    End Property
    Private _Cliente As Clientes

    ''' <summary>
    ''' The public field and the StatusType property share one value, initialized to NoAction;
    ''' writing either changes what the other returns.
    ''' </summary>
    Public enuStatusType As Enumerator.StatusType = Enumerator.StatusType.NoAction
    Public Property StatusType() As StatusType
        Get
            Return enuStatusType
        End Get
        Set(ByVal value As StatusType)
            enuStatusType = value
        End Set
    End Property

End Class
