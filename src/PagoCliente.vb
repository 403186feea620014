''' <summary>
''' Holds one payment record as serializable properties: Long ids and document numbers, a Date, a
''' Double amount, a Long Estado and String codes. Every property passes its value straight through
''' with no checks, so callers decide which Estado and TipoPago values are valid.
''' </summary>
<Serializable()> Public Class PagoCliente
    Private _IdPago As Long
    Public Property IdPago() As Long
        Get
            Return (_IdPago)
        End Get
        Set(ByVal value As Long)
            _IdPago = value
        End Set
    End Property
    Private _IdCodigo As String
    Public Property IdCodigo() As String
        Get
            Return (_IdCodigo)
        End Get
        Set(ByVal value As String)
            _IdCodigo = value
        End Set
    End Property
    ''' <summary>
    ''' IdVenta is a plain Long that starts at 0, and nothing here confirms that a matching sale
    ''' exists.
    ''' </summary>
    Private _IdVenta As Long
    Public Property IdVenta() As Long
        Get
            Return (_IdVenta)
        End Get
        Set(ByVal value As Long)
            _IdVenta = value
        End Set
    End Property
    ''' <summary>
    ''' NroDoc and Numero are separate Longs that are both 0 until set, and nothing ties either one
    ''' to IdPago.
    ''' </summary>
    Private _NroDoc As Long
    Public Property NroDoc() As Long
        Get
            Return (_NroDoc)
        End Get
        Set(ByVal value As Long)
            _NroDoc = value
        End Set
    End Property
    Private _Numero As Long
    Public Property Numero() As Long
        Get
            Return (_Numero)
        End Get
        Set(ByVal value As Long)
            _Numero = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to Date.MinValue if it is never assigned.
    ''' </summary>
    Private _Fecha As Date
    Public Property Fecha() As Date
        Get
            Return (_Fecha)
        End Get
        Set(ByVal value As Date)
            _Fecha = value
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
    ''' The amount is a Double, so decimal sums can pick up binary rounding: 0.1 + 0.2 gives
    ''' 0.30000000000000004.
    ''' </summary>
    Private _Monto As Double
    Public Property Monto() As Double
        Get
            Return (_Monto)
        End Get
        Set(ByVal value As Double)
            _Monto = value
        End Set
    End Property
    Private _Estado As Long
    Public Property Estado() As Long
        Get
            Return (_Estado)
        End Get
        Set(ByVal value As Long)
            _Estado = value
        End Set
    End Property
    Private _IdUsuario As String
    Public Property IdUsuario() As String
        Get
            Return (_IdUsuario)
        End Get
        Set(ByVal value As String)
            _IdUsuario = value
        End Set
    End Property
    Private _TipoPago As String
    Public Property TipoPago() As String
        Get
            Return (_TipoPago)
        End Get
        Set(ByVal value As String)
            _TipoPago = value
        End Set
    End Property
End Class
