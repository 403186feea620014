''' <summary>
''' Holds the header of a proforma: company, warehouse, client, seller, user and branch identifiers,
''' an optional document number, issue and validity dates, Decimal money values and the list of
''' DetProformas lines. Each property only stores and returns its private field, so totals, balances
''' and line links are whatever callers put in. The Serializable mark lets the header and its list
''' be written out together, which also requires DetProformas to be serializable.
''' </summary>
<Serializable()> _
Public Class Proformas
    Public enuStatusType As Enumerator.StatusType = Enumerator.StatusType.NoAction
    Private _IdProforma As Int64
    Public Property IdProforma() As Int64
        Get
            Return _IdProforma
        End Get
        Set(ByVal value As Int64)
            _IdProforma = value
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
    Private _IdAlmacen As String
    Public Property IdAlmacen() As String
        Get
            Return _IdAlmacen
        End Get
        Set(ByVal value As String)
            _IdAlmacen = value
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
    Private _IdVendedor As String
    Public Property IdVendedor() As String
        Get
            Return _IdVendedor
        End Get
        Set(ByVal value As String)
            _IdVendedor = value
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
    Private _IdSucursal As String
    Public Property IdSucursal() As String
        Get
            Return _IdSucursal
        End Get
        Set(ByVal value As String)
            _IdSucursal = value
        End Set
    End Property
    ''' <summary>
    ''' Int64? lets the document number be absent. Unlike the Int64 NroDoc of Compras and
    ''' InventarioMobil, it starts as Nothing rather than 0, and reading .Value before it is set
    ''' throws an InvalidOperationException.
    ''' </summary>
    Private _NroDoc As Int64?
    Public Property NroDoc() As Int64?
        Get
            Return _NroDoc
        End Get
        Set(ByVal value As Int64?)
            _NroDoc = value
        End Set
    End Property
    ''' <summary>
    ''' Fecha and Valido are independent, and no check stops Valido from falling before Fecha.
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
    Private _Valido As DateTime
    Public Property Valido() As DateTime
        Get
            Return _Valido
        End Get
        Set(ByVal value As DateTime)
            _Valido = value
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
    Private _Descargo As String
    Public Property Descargo() As String
        Get
            Return _Descargo
        End Get
        Set(ByVal value As String)
            _Descargo = value
        End Set
    End Property
    ''' <summary>
    ''' Tc and the amounts are Decimal while the lines in collectionDetProforma use Double, so
    ''' summing line SubTotals into Monto needs a conversion.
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
    Private _Monto As Decimal
    Public Property Monto() As Decimal
        Get
            Return _Monto
        End Get
        Set(ByVal value As Decimal)
            _Monto = value
        End Set
    End Property
    Private _Anticipo As Decimal
    Public Property Anticipo() As Decimal
        Get
            Return _Anticipo
        End Get
        Set(ByVal value As Decimal)
            _Anticipo = value
        End Set
    End Property
    ''' <summary>
    ''' Saldo is stored, not computed: Monto 500 and Anticipo 200 leave Saldo at 0 until a caller
    ''' sets it, for example to 300.
    ''' </summary>
    Private _Saldo As Decimal
    Public Property Saldo() As Decimal
        Get
            Return _Saldo
        End Get
        Set(ByVal value As Decimal)
            _Saldo = value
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
    ''' <summary>
    ''' This list starts as Nothing. Nothing here copies this header's IdProforma into the lines, so
    ''' each DetProformas carries only the IdProforma a caller gives it.
    ''' </summary>
    Private _collectionDetProforma As List(Of DetProformas)
    Public Property collectionDetProforma() As List(Of DetProformas)
        Get
            Return _collectionDetProforma
        End Get
        Set(ByVal value As List(Of DetProformas))
            _collectionDetProforma = value
        End Set
    End Property
    ''' <summary>
    ''' Exposes enuStatusType. Header and line statuses are separate fields, so changing this one
    ''' leaves every line's StatusType untouched.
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
