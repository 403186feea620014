''' <summary>
''' Holds one purchase record as a serializable data carrier: header identifiers, document numbers,
''' Decimal amounts and a list of line items. Each value sits behind a property over a private
''' field, with no logic in between. Because the class is marked Serializable, runtime serialization
''' copies every instance field, including the public status field and the detail list, so each
''' DetailCompras in that list must itself be serializable, which it is. A caller fills the header,
''' attaches the detail list and sets StatusType; nothing in this class acts on that value.
''' </summary>
<Serializable()> _
Public Class Compras
    ''' <summary>
    ''' The public field and the StatusType property share this one storage, so writing either one
    ''' changes both. It starts as NoAction on every new instance, and runtime serialization records
    ''' it under this field name.
    ''' </summary>
    Public enuStatusType As Enumerator.StatusType = Enumerator.StatusType.NoAction
    ''' <summary>
    ''' Int64 identifiers and counters default to 0 until set, so this class alone cannot tell a
    ''' zero IdCompra from one that was never assigned.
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
    ''' <summary>
    ''' String identifiers default to Nothing, and no setter in this class trims or validates them.
    ''' </summary>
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
    Private _IdCliente As String
    Public Property IdCliente() As String
        Get
            Return _IdCliente
        End Get
        Set(ByVal value As String)
            _IdCliente = value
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
    Private _IdGestion As Int64
    Public Property IdGestion() As Int64
        Get
            Return _IdGestion
        End Get
        Set(ByVal value As Int64)
            _IdGestion = value
        End Set
    End Property
    Private _IdTipoCompra As String
    Public Property IdTipoCompra() As String
        Get
            Return _IdTipoCompra
        End Get
        Set(ByVal value As String)
            _IdTipoCompra = value
        End Set
    End Property
    ''' <summary>
    ''' Fecha is a DateTime and stays DateTime.MinValue if never set. IdFecha below is a String, and
    ''' nothing keeps the two in step.
    ''' </summary>
    Private _Fecha As DateTime
    Public Property Fecha() As DateTime
        Get
            Return _Fecha
        End Get
        Set(ByVal value As DateTime)
            _Fecha = value
        End Set
    End Property
    Private _NroDoc As Int64
    Public Property NroDoc() As Int64
        Get
            Return _NroDoc
        End Get
        Set(ByVal value As Int64)
            _NroDoc = value
        End Set
    End Property
    Private _Doc As Int64
    Public Property Doc() As Int64
        Get
            Return _Doc
        End Get
        Set(ByVal value As Int64)
            _Doc = value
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
    ''' <summary>
    ''' Tc and the amount fields are Decimal, so 0.1 + 0.2 stays exactly 0.3 here, unlike the Double
    ''' amounts in DetInventarioMobil.
    ''' </summary>
    Private _Tc As Decimal
    Public Property Tc() As Decimal
        Get
            Return _Tc
        End Get
        Set(ByVal value As Decimal)
            _Tc = value
        End Set
    End Property
    Private _MontoCompra As Decimal
    Public Property MontoCompra() As Decimal
        Get
            Return _MontoCompra
        End Get
        Set(ByVal value As Decimal)
            _MontoCompra = value
        End Set
    End Property
    Private _MontoPagado As Decimal
    Public Property MontoPagado() As Decimal
        Get
            Return _MontoPagado
        End Get
        Set(ByVal value As Decimal)
            _MontoPagado = value
        End Set
    End Property
    ''' <summary>
    ''' MontoSaldo is stored, not derived: with MontoCompra 100 and MontoPagado 40 it still reads 0
    ''' until a caller sets it to 60 or any other value.
    ''' </summary>
    Private _MontoSaldo As Decimal
    Public Property MontoSaldo() As Decimal
        Get
            Return _MontoSaldo
        End Get
        Set(ByVal value As Decimal)
            _MontoSaldo = value
        End Set
    End Property
    Private _MontoDevuelto As Decimal
    Public Property MontoDevuelto() As Decimal
        Get
            Return _MontoDevuelto
        End Get
        Set(ByVal value As Decimal)
            _MontoDevuelto = value
        End Set
    End Property
    Private _Estado As Int64
    Public Property Estado() As Int64
        Get
            Return _Estado
        End Get
        Set(ByVal value As Int64)
            _Estado = value
        End Set
    End Property
    Private _IdUsuario As String
    Public Property IdUsuario() As String
        Get
            Return _IdUsuario
        End Get
        Set(ByVal value As String)
            _IdUsuario = value
        End Set
    End Property
    ''' <summary>
    ''' This is a String, unlike the DateTime IdFecha of InventarioMobil, so copying a value between
    ''' the two needs an explicit conversion.
    ''' </summary>
    Private _IdFecha As String
    Public Property IdFecha() As String
        Get
            Return _IdFecha
        End Get
        Set(ByVal value As String)
            _IdFecha = value
        End Set
    End Property
    ''' <summary>
    ''' This list starts as Nothing and no constructor creates it, so a list must be assigned before
    ''' Add is called. Each DetailCompras repeats IdCompra, IdEmpresa, IdSucursal, IdAlmacen and
    ''' IdGestion, and nothing here copies the header's values into them.
    ''' </summary>
    Private _lstCompraDetail As List(Of DetailCompras)
    Public Property lstCompraDetail() As List(Of DetailCompras)
        Get
            Return _lstCompraDetail
        End Get
        Set(ByVal value As List(Of DetailCompras))
            _lstCompraDetail = value
        End Set
    End Property
    ''' <summary>
    ''' Wraps enuStatusType without any check, so any value of Enumerator.StatusType is accepted,
    ''' including one converted from an integer.
    ''' </summary>
    Public Property StatusType() As Enumerator.StatusType
        Get
            Return enuStatusType
        End Get
        Set(ByVal value As Enumerator.StatusType)
            enuStatusType = value
        End Set
    End Property
End Class
