' Gathers one PedidoMovil order: header ids, dates, amounts, delivery measures, related objects
' and two child lists. Each property is a pass-through to a private field, so no amount is
' computed and no rule across fields is checked; Saldo, Pagado and resumePagos hold whatever was
' last assigned. Related objects and lists start as Nothing and must be assigned before use. The
' StatusType flag follows the same public-field pattern as CobrosPendientes and defaults to
' NoAction.
Imports System
Imports Entities.Enumerator
''' <summary>
''' Serializable extends to the whole object graph: any Clientes, Motivo, VendedorDistribucion,
''' Transportista, DetPedidoMovil or PagoCliente reachable from a set property must be serializable
''' too, or serialization fails.
''' </summary>
<Serializable()>
Public Class PedidoMovil

    ''' <summary>
    ''' IdPedido and IdPedidoServer are independent Longs that both start at 0; nothing copies one
    ''' into the other, and a 0 reads the same as a value never assigned.
    ''' </summary>
    Public Property IdPedido() As Long
        Get
            Return _IdPedido
        End Get
        Set(ByVal value As Long)
            _IdPedido = Value
        End Set
    End Property
    Private _IdPedido As Long
    Public Property IdPedidoServer() As Long
        Get
            Return _IdPedidoServer
        End Get
        Set(ByVal value As Long)
            _IdPedidoServer = Value
        End Set
    End Property
    Private _IdPedidoServer As Long
    Public Property IdAlmacen() As String
        Get
            Return _IdAlmacen
        End Get
        Set(ByVal Value As String)
            _IdAlmacen = Value
        End Set
    End Property
    Private _IdAlmacen As String
    Public Property IdCliente() As String
        Get
            Return _IdCliente
        End Get
        Set(ByVal Value As String)
            _IdCliente = Value
        End Set
    End Property
    Private _IdCliente As String
    Public Property IdVendedor() As String
        Get
            Return _IdVendedor
        End Get
        Set(ByVal Value As String)
            _IdVendedor = Value
        End Set
    End Property
    Private _IdVendedor As String
    Public Property IdTipoNota() As String
        Get
            Return _IdTipoNota
        End Get
        Set(ByVal Value As String)
            _IdTipoNota = Value
        End Set
    End Property
    Private _IdTipoNota As String
    Public Property IdSucursal() As String
        Get
            Return _IdSucursal
        End Get
        Set(ByVal Value As String)
            _IdSucursal = Value
        End Set
    End Property
    Private _IdSucursal As String
    ''' <summary>
    ''' IdFactura and IdDosificacion are Longs starting at 0; no check here links them to each other
    ''' or to NroDoc.
    ''' </summary>
    Public Property IdFactura() As Long
        Get
            Return _IdFactura
        End Get
        Set(ByVal Value As Long)
            _IdFactura = Value
        End Set
    End Property
    Private _IdFactura As Long
    Public Property IdDosificacion() As Long
        Get
            Return _IdDosificacion
        End Get
        Set(ByVal Value As Long)
            _IdDosificacion = Value
        End Set
    End Property
    Private _IdDosificacion As Long
    ''' <summary>
    ''' tipo, IdMotivo and estado are Long here, wider than the Integer estado of CobrosPendientes,
    ''' so copying estado across needs a narrowing conversion that overflows above Integer.MaxValue.
    ''' </summary>
    Public Property tipo() As Long
        Get
            Return _tipo
        End Get
        Set(ByVal Value As Long)
            _tipo = Value
        End Set
    End Property
    Private _tipo As Long
    ''' <summary>
    ''' IdMotivo and the Motivo object are set separately; assigning one leaves the other unchanged.
    ''' </summary>
    Public Property IdMotivo() As Long
        Get
            Return _IdMotivo
        End Get
        Set(ByVal Value As Long)
            _IdMotivo = Value
        End Set
    End Property
    Private _IdMotivo As Long
    Public Property Nit() As String
        Get
            Return _Nit
        End Get
        Set(ByVal Value As String)
            _Nit = Value
        End Set
    End Property
    Private _Nit As String
    Public Property nombre() As String
        Get
            Return _nombre
        End Get
        Set(ByVal Value As String)
            _nombre = Value
        End Set
    End Property
    Private _nombre As String
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal Value As String)
            _Descripcion = Value
        End Set
    End Property
    Private _Descripcion As String
    ''' <summary>
    ''' fecha, FecEnt and Entregado are value-type Dates, so an unassigned one reads as
    ''' Date.MinValue; none of them is nullable.
    ''' </summary>
    Public Property fecha() As Date
        Get
            Return _fecha
        End Get
        Set(ByVal Value As Date)
            _fecha = Value
        End Set
    End Property
    Private _fecha As Date
    Public Property FecEnt() As Date
        Get
            Return _FecEnt
        End Get
        Set(ByVal Value As Date)
            _FecEnt = Value
        End Set
    End Property
    Private _FecEnt As Date
    Public Property Entregado() As Date
        Get
            Return _Entregado
        End Get
        Set(ByVal Value As Date)
            _Entregado = Value
        End Set
    End Property
    Private _Entregado As Date
    ''' <summary>
    ''' NroDoc is a Long here but a String in CobrosPendientes, so leading zeros or letters cannot
    ''' be kept in this class.
    ''' </summary>
    Public Property NroDoc() As Long
        Get
            Return _NroDoc
        End Get
        Set(ByVal Value As Long)
            _NroDoc = Value
        End Set
    End Property
    Private _NroDoc As Long
    ''' <summary>
    ''' Monto, Anticipo, Descuento and Saldo are Decimal, so cent values add exactly; Saldo is not
    ''' derived, so with Monto 100, Anticipo 30 and Descuento 10 it still reads 0 until a caller
    ''' stores 60.
    ''' </summary>
    Public Property Monto() As Decimal
        Get
            Return _Monto
        End Get
        Set(ByVal Value As Decimal)
            _Monto = Value
        End Set
    End Property
    Private _Monto As Decimal
    Public Property Anticipo() As Decimal
        Get
            Return _Anticipo
        End Get
        Set(ByVal Value As Decimal)
            _Anticipo = Value
        End Set
    End Property
    Private _Anticipo As Decimal
    Public Property Descuento() As Decimal
        Get
            Return _Descuento
        End Get
        Set(ByVal Value As Decimal)
            _Descuento = Value
        End Set
    End Property
    Private _Descuento As Decimal
    Public Property Saldo() As Decimal
        Get
            Return _Saldo
        End Get
        Set(ByVal Value As Decimal)
            _Saldo = Value
        End Set
    End Property
    Private _Saldo As Decimal
    ''' <summary>
    ''' Coordinates are kept as text with no range or format check.
    ''' </summary>
    Public Property latitud() As String
        Get
            Return _latitud
        End Get
        Set(ByVal Value As String)
            _latitud = Value
        End Set
    End Property
    Private _latitud As String
    Public Property longitud() As String
        Get
            Return _longitud
        End Get
        Set(ByVal Value As String)
            _longitud = Value
        End Set
    End Property
    Private _longitud As String
    Public Property estado() As Long
        Get
            Return _estado
        End Get
        Set(ByVal Value As Long)
            _estado = Value
        End Set
    End Property
    Private _estado As Long
    ''' <summary>
    ''' ControlCode is stored as received; nothing here generates or validates it.
    ''' </summary>
    Public Property ControlCode() As String
        Get
            Return _ControlCode
        End Get
        Set(ByVal Value As String)
            _ControlCode = Value
        End Set
    End Property
    Private _ControlCode As String
    Public Property IdEnvio() As String
        Get
            Return _IdEnvio
        End Get
        Set(ByVal Value As String)
            _IdEnvio = Value
        End Set
    End Property
    Private _IdEnvio As String
    Public Property IdEntrega() As String
        Get
            Return _IdEntrega
        End Get
        Set(ByVal Value As String)
            _IdEntrega = Value
        End Set
    End Property
    Private _IdEntrega As String
    ''' <summary>
    ''' Costo, Volumen, Peso and Bulto are Decimal and unchecked, so negative or zero values are
    ''' accepted.
    ''' </summary>
    Public Property Costo() As Decimal
        Get
            Return _Costo
        End Get
        Set(ByVal Value As Decimal)
            _Costo = Value
        End Set
    End Property
    Private _Costo As Decimal
    Public Property Volumen() As Decimal
        Get
            Return _Volumen
        End Get
        Set(ByVal Value As Decimal)
            _Volumen = Value
        End Set
    End Property
    Private _Volumen As Decimal
    Public Property IdTipoVenta() As String
        Get
            Return _IdTipoVenta
        End Get
        Set(ByVal Value As String)
            _IdTipoVenta = Value
        End Set
    End Property
    Private _IdTipoVenta As String
    ''' <summary>
    ''' Pagado is independent of collectionPagos and resumePagos; adding a payment to the list does
    ''' not update it.
    ''' </summary>
    Public Property Pagado() As Decimal
        Get
            Return _Pagado
        End Get
        Set(ByVal Value As Decimal)
            _Pagado = Value
        End Set
    End Property
    Private _Pagado As Decimal
    Public Property Peso() As Decimal
        Get
            Return _Peso
        End Get
        Set(ByVal Value As Decimal)
            _Peso = Value
        End Set
    End Property
    Private _Peso As Decimal
    Public Property Bulto() As Decimal
        Get
            Return _Bulto
        End Get
        Set(ByVal Value As Decimal)
            _Bulto = Value
        End Set
    End Property
    Private _Bulto As Decimal

    ''' <summary>
    ''' Cliente, Vendedor and Transportista start as Nothing and are not linked to IdCliente or
    ''' IdVendedor; code that reads a nested member must check for Nothing first.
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

    Public Property Motivo() As Motivo
        Get
            Return _Motivo
        End Get
        Set(ByVal value As Motivo)
            _Motivo = value
        End Set
    End Property
    Private _Motivo As Motivo

    Public Property Vendedor() As VendedorDistribucion
        Get
            Return _Vendedor
        End Get
        Set(ByVal value As VendedorDistribucion)
            _Vendedor = value
        End Set
    End Property
    Private _Vendedor As VendedorDistribucion

    Public Property Transportista() As Transportista
        Get
            Return _Transportista
        End Get
        Set(ByVal value As Transportista)
            _Transportista = value
        End Set
    End Property
    Private _Transportista As Transportista

    ''' <summary>
    ''' The getter hands out the stored list itself, so Add or Remove through it changes this
    ''' order's contents; the list starts as Nothing, so a caller must assign a new List before
    ''' adding lines, or Add throws NullReferenceException.
    ''' </summary>
    Public Property collectionDetPedidosMobil() As List(Of DetPedidoMovil)
        Get
            Return _collectionDetPedidosMobil
        End Get
        Set(ByVal value As List(Of DetPedidoMovil))
            _collectionDetPedidosMobil = value
        End Set
    End Property
    Private _collectionDetPedidosMobil As List(Of DetPedidoMovil)

    ''' <summary>
    ''' collectionPagos follows the same rule: Nothing until assigned, and shared by reference with
    ''' any caller that reads it.
    ''' </summary>
    Public Property collectionPagos() As List(Of PagoCliente)
        Get
            Return _collectionPagos
        End Get
        Set(ByVal value As List(Of PagoCliente))
            _collectionPagos = value
        End Set
    End Property
    Private _collectionPagos As List(Of PagoCliente)

    ''' <summary>
    ''' resumePagos is a single PagoCliente set on its own; nothing builds it from collectionPagos,
    ''' so the two can disagree.
    ''' </summary>
    Public Property resumePagos() As PagoCliente
        Get
            Return _resumePagos
        End Get
        Set(ByVal value As PagoCliente)
            _resumePagos = value
        End Set
    End Property
    Private _resumePagos As PagoCliente

    ''' <summary>
    ''' The public field and the StatusType property share one value, starting at NoAction.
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
