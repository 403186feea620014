''' <summary>
''' Holds one QuasadexPagos entry: a Long IdCobrador, a date, a description, a client id and name,
''' and a Double Monto, each behind a pass-through property.
''' </summary>
<Serializable()>
Public Class QuasadexPagos

    ''' <summary>
    ''' IdCobrador is a Long here but a String in Cobrador, so moving a value between them needs a
    ''' conversion that fails on non-numeric text.
    ''' </summary>
    Public Property IdCobrador() As Long
        Get
            Return _IdCobrador
        End Get
        Set(ByVal value As Long)
            _IdCobrador = value
        End Set
    End Property
    Private _IdCobrador As Long

    Public Property Fecha() As Date
        Get
            Return _Fecha
        End Get
        Set(ByVal Value As Date)
            _Fecha = Value
        End Set
    End Property
    Private _Fecha As Date

    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal Value As String)
            _Descripcion = Value
        End Set
    End Property
    Private _Descripcion As String

    Public Property IdCliente() As String
        Get
            Return _IdCliente
        End Get
        Set(ByVal Value As String)
            _IdCliente = Value
        End Set
    End Property
    Private _IdCliente As String

    ''' <summary>
    ''' Cliente is plain text, not the Clientes object used in CobrosPendientes and PedidoMovil.
    ''' </summary>
    Public Property Cliente() As String
        Get
            Return _Cliente
        End Get
        Set(ByVal Value As String)
            _Cliente = Value
        End Set
    End Property
    Private _Cliente As String

    Public Property Monto() As Double
        Get
            Return _Monto
        End Get
        Set(ByVal Value As Double)
            _Monto = Value
        End Set
    End Property
    Private _Monto As Double

End Class
