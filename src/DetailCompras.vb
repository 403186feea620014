''' <summary>
''' Carries one purchase line: identifiers that tie it to a purchase header and to its company,
''' branch and warehouse, a product reference, and Decimal price, cost, quantity and measurement
''' values. It is the element type of Compras.lstCompraDetail, and its Serializable mark is what
''' runtime serialization needs before that list can be written out with the header. Unlike the
''' other record classes, it has no enuStatusType field or StatusType property, so a line carries no
''' status of its own.
''' </summary>
<Serializable()> _
Public Class DetailCompras
    Private _IdDetCompra As Int64
    Public Property IdDetCompra() As Int64
        Get
            Return _IdDetCompra
        End Get
        Set(ByVal value As Int64)
            _IdDetCompra = value
        End Set
    End Property
    ''' <summary>
    ''' These keys repeat the header's (IdCompra, IdGestion, IdEmpresa, IdSucursal, IdAlmacen).
    ''' Nothing here reads them from the parent Compras, so a line can disagree with its header
    ''' unless callers assign both.
    ''' </summary>
    Private _IdCompra As Int64
    Public Property IdCompra() As Int64
        Get
            Return _IdCompra
        End Get
        Set(ByVal value As Int64)
            _IdCompra = value
        End Set
    End Property
    Private _IdGestion As Int64
    Public Property IdGestion() As Int64
        Get
            Return _IdGestion
        End Get
        Set(ByVal value As Int64)
            _IdGestion = value
        End Set
    End Property
    Private _IdEmpresa As String
    Public Property IdEmpresa() As String
        Get
            Return _IdEmpresa
        End Get
        Set(ByVal value As String)
            _IdEmpresa = value
        End Set
    End Property
    Private _IdSucursal As String
    Public Property IdSucursal() As String
        Get
            Return _IdSucursal
        End Get
        Set(ByVal value As String)
            _IdSucursal = value
        End Set
    End Property
    Private _IdAlmacen As String
    Public Property IdAlmacen() As String
        Get
            Return _IdAlmacen
        End Get
        Set(ByVal value As String)
            _IdAlmacen = value
        End Set
    End Property
    Private _IdProducto As String
    Public Property IdProducto() As String
        Get
            Return _IdProducto
        End Get
        Set(ByVal value As String)
            _IdProducto = value
        End Set
    End Property
    ''' <summary>
    ''' Precio, Costo and Venta are three separate Decimal values, and none is derived from another.
    ''' </summary>
    Private _Precio As Decimal
    Public Property Precio() As Decimal
        Get
            Return _Precio
        End Get
        Set(ByVal value As Decimal)
            _Precio = value
        End Set
    End Property
    Private _Costo As Decimal
    Public Property Costo() As Decimal
        Get
            Return _Costo
        End Get
        Set(ByVal value As Decimal)
            _Costo = value
        End Set
    End Property
    Private _Venta As Decimal
    Public Property Venta() As Decimal
        Get
            Return _Venta
        End Get
        Set(ByVal value As Decimal)
            _Venta = value
        End Set
    End Property
    ''' <summary>
    ''' Decimal lets fractional quantities such as 2.5 be held exactly.
    ''' </summary>
    Private _Cantidad As Decimal
    Public Property Cantidad() As Decimal
        Get
            Return _Cantidad
        End Get
        Set(ByVal value As Decimal)
            _Cantidad = value
        End Set
    End Property
    ''' <summary>
    ''' SubTotal is not calculated here. Whatever price a caller multiplies by Cantidad, for example
    ''' 2.5 × 4 = 10, must be stored explicitly, or SubTotal stays 0.
    ''' </summary>
    Private _SubTotal As Decimal
    Public Property SubTotal() As Decimal
        Get
            Return _SubTotal
        End Get
        Set(ByVal value As Decimal)
            _SubTotal = value
        End Set
    End Property
    ''' <summary>
    ''' Bulto, Volumen and Peso are stored as given, with no units or range enforced.
    ''' </summary>
    Private _Bulto As Decimal
    Public Property Bulto() As Decimal
        Get
            Return _Bulto
        End Get
        Set(ByVal value As Decimal)
            _Bulto = value
        End Set
    End Property
    Private _Volumen As Decimal
    Public Property Volumen() As Decimal
        Get
            Return _Volumen
        End Get
        Set(ByVal value As Decimal)
            _Volumen = value
        End Set
    End Property
    Private _Peso As Decimal
    Public Property Peso() As Decimal
        Get
            Return _Peso
        End Get
        Set(ByVal value As Decimal)
            _Peso = value
        End Set
    End Property
    Private _Descripcion As String
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property
End Class
