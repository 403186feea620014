''' <summary>
''' Holds one QuasadexCobros row: a sale id and date, four Double amounts, vendedor and cliente ids
''' each with a name, plus group, colegio and sucursal text. Every property only stores and returns
''' its field, and Serializable lets formatters that honor it copy the row. Names sit beside their
''' ids as copied text, so nothing keeps nombreVendedor or nombreCliente in step with idVendedor or
''' idCliente.
''' </summary>
<Serializable()>
Public Class QuasadexCobros

    ''' <summary>
    ''' idVenta is a Long starting at 0, so a 0 id cannot be told apart from one never set.
    ''' </summary>
    Public Property idVenta() As Long
        Get
            Return _idVenta
        End Get
        Set(ByVal value As Long)
            _idVenta = value
        End Set
    End Property
    Private _idVenta As Long

    Public Property fechaVenta() As Date
        Get
            Return _fechaVenta
        End Get
        Set(ByVal value As Date)
            _fechaVenta = value
        End Set
    End Property
    Private _fechaVenta As Date

    ''' <summary>
    ''' montoVenta, montoPagado, montoSaldo and montoDevuelto are separate Doubles; with montoVenta
    ''' 150 and montoPagado 100, montoSaldo stays 0 until a caller stores 50.
    ''' </summary>
    Public Property montoVenta() As Double
        Get
            Return _montoVenta
        End Get
        Set(ByVal value As Double)
            _montoVenta = value
        End Set
    End Property
    Private _montoVenta As Double

    Public Property montoPagado() As Double
        Get
            Return _montoPagado
        End Get
        Set(ByVal value As Double)
            _montoPagado = value
        End Set
    End Property
    Private _montoPagado As Double

    Public Property montoSaldo() As Double
        Get
            Return _montoSaldo
        End Get
        Set(ByVal value As Double)
            _montoSaldo = value
        End Set
    End Property
    Private _montoSaldo As Double

    ''' <summary>
    ''' montoDevuelto is neither subtracted from nor added to any other amount here.
    ''' </summary>
    Public Property montoDevuelto() As Double
        Get
            Return _montoDevuelto
        End Get
        Set(ByVal value As Double)
            _montoDevuelto = value
        End Set
    End Property
    Private _montoDevuelto As Double

    Public Property idVendedor() As String
        Get
            Return _idVendedor
        End Get
        Set(ByVal value As String)
            _idVendedor = value
        End Set
    End Property
    Private _idVendedor As String

    Public Property nombreVendedor() As String
        Get
            Return _nombreVendedor
        End Get
        Set(ByVal value As String)
            _nombreVendedor = value
        End Set
    End Property
    Private _nombreVendedor As String

    Public Property idCliente() As String
        Get
            Return _idCliente
        End Get
        Set(ByVal value As String)
            _idCliente = value
        End Set
    End Property
    Private _idCliente As String

    Public Property nombreCliente() As String
        Get
            Return _nombreCliente
        End Get
        Set(ByVal value As String)
            _nombreCliente = value
        End Set
    End Property
    Private _nombreCliente As String

    ''' <summary>
    ''' idGrupoCliente, colegio and idSucursal are free text with no check, and each is Nothing
    ''' until set.
    ''' </summary>
    Public Property idGrupoCliente() As String
        Get
            Return _idGrupoCliente
        End Get
        Set(ByVal value As String)
            _idGrupoCliente = value
        End Set
    End Property
    Private _idGrupoCliente As String

    Public Property colegio() As String
        Get
            Return _colegio
        End Get
        Set(ByVal value As String)
            _colegio = value
        End Set
    End Property
    Private _colegio As String

    Public Property idSucursal() As String
        Get
            Return _idSucursal
        End Get
        Set(ByVal value As String)
            _idSucursal = value
        End Set
    End Property
    Private _idSucursal As String

End Class
