''' <summary>
''' Defines serializable data holders for distribution work: order totals, customers with zone and
''' route ids, reasons, and two id-and-name pairs. Each class only stores values through
''' pass-through properties backed by private fields. None of them validates, converts or links its
''' data to another class. Because the classes are marked Serializable, runtime serialization copies
''' the private backing fields, so renaming a field can stop saved data from loading. Only
''' ClientesDistribucion carries a StatusType, which starts at NoAction and lets a caller mark the
''' record for insert, update or delete before passing it on.
''' </summary>
<Serializable()> Public Class HistPedidos
    ''' <summary>
    ''' Both totals are Double and start at 0 when unset, so an empty history reads as zero orders
    ''' and a zero amount rather than as missing.
    ''' </summary>
    Private _TotalPedidos As Double
    Public Property TotalPedidos() As Double
        Get
            Return (_TotalPedidos)
        End Get
        Set(ByVal value As Double)
            _TotalPedidos = value
        End Set
    End Property
    Private _TotalMonto As Double
    Public Property TotalMonto() As Double
        Get
            Return (_TotalMonto)
        End Get
        Set(ByVal value As Double)
            _TotalMonto = value
        End Set
    End Property
End Class
''' <summary>
''' A customer record that keeps identifiers and contact data as text, zone, route and business ids
''' as Integer, and a change-tracking status.
''' </summary>
<Serializable()> Public Class ClientesDistribucion
    Private _IdCliente As String
    Public Property IdCliente() As String
        Get
            Return (_IdCliente)
        End Get
        Set(ByVal value As String)
            _IdCliente = value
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
    ''' <summary>
    ''' NombreNit is stored separately from nombre and nit, and nothing here keeps the three
    ''' consistent with each other.
    ''' </summary>
    Private _NombreNit As String
    Public Property NombreNit() As String
        Get
            Return (_NombreNit)
        End Get
        Set(ByVal value As String)
            _NombreNit = value
        End Set
    End Property
    Private _contacto As String
    Public Property contacto() As String
        Get
            Return (_contacto)
        End Get
        Set(ByVal value As String)
            _contacto = value
        End Set
    End Property
    Private _IdTipoCliente As String
    Public Property IdTipoCliente() As String
        Get
            Return (_IdTipoCliente)
        End Get
        Set(ByVal value As String)
            _IdTipoCliente = value
        End Set
    End Property
    Private _IdGrupoCliente As String
    Public Property IdGrupoCliente() As String
        Get
            Return (_IdGrupoCliente)
        End Get
        Set(ByVal value As String)
            _IdGrupoCliente = value
        End Set
    End Property
    Private _nombre As String
    Public Property nombre() As String
        Get
            Return (_nombre)
        End Get
        Set(ByVal value As String)
            _nombre = value
        End Set
    End Property
    Private _direccion As String
    Public Property direccion() As String
        Get
            Return (_direccion)
        End Get
        Set(ByVal value As String)
            _direccion = value
        End Set
    End Property
    Private _nit As String
    Public Property nit() As String
        Get
            Return (_nit)
        End Get
        Set(ByVal value As String)
            _nit = value
        End Set
    End Property
    Private _telefono As String
    Public Property telefono() As String
        Get
            Return (_telefono)
        End Get
        Set(ByVal value As String)
            _telefono = value
        End Set
    End Property
    ''' <summary>
    ''' Coordinates are kept as String, so callers must parse them before doing any arithmetic, and
    ''' an unset value is Nothing rather than 0.
    ''' </summary>
    Private _Latitud As String
    Public Property Latitud() As String
        Get
            Return (_Latitud)
        End Get
        Set(ByVal value As String)
            _Latitud = value
        End Set
    End Property
    Private _Longitud As String
    Public Property Longitud() As String
        Get
            Return (_Longitud)
        End Get
        Set(ByVal value As String)
            _Longitud = value
        End Set
    End Property
    ''' <summary>
    ''' Unlike the String members, tipo and the Integer ids below default to 0 when never set, which
    ''' cannot be told apart from an explicit 0.
    ''' </summary>
    Private _tipo As Integer
    Public Property tipo() As Integer
        Get
            Return (_tipo)
        End Get
        Set(ByVal value As Integer)
            _tipo = value
        End Set
    End Property
    Private _IdTipoCiudad As String
    Public Property IdTipoCiudad() As String
        Get
            Return (_IdTipoCiudad)
        End Get
        Set(ByVal value As String)
            _IdTipoCiudad = value
        End Set
    End Property
    Private _IdZona As Integer
    Public Property IdZona() As Integer
        Get
            Return (_IdZona)
        End Get
        Set(ByVal value As Integer)
            _IdZona = value
        End Set
    End Property
    Private _IdRuta As Integer
    Public Property IdRuta() As Integer
        Get
            Return (_IdRuta)
        End Get
        Set(ByVal value As Integer)
            _IdRuta = value
        End Set
    End Property
    Private _IdNegocio As Integer
    Public Property IdNegocio() As Integer
        Get
            Return (_IdNegocio)
        End Get
        Set(ByVal value As Integer)
            _IdNegocio = value
        End Set
    End Property
    ''' <summary>
    ''' The public field and the StatusType property share this one value, so setting either one
    ''' changes what the other returns. A fresh object starts at NoAction (0) and is not flagged for
    ''' insert, update or delete.
    ''' </summary>
    Public enuStatusType As Enumerator.StatusType = Enumerator.StatusType.NoAction
    Public Property StatusType() As Enumerator.StatusType
        Get
            Return Me.enuStatusType
        End Get
        Set(ByVal value As Enumerator.StatusType)
            Me.enuStatusType = value
        End Set
    End Property
End Class
''' <summary>
''' Pairs a Long id with its description text. An unset instance has id 0 and a Nothing description.
''' </summary>
<Serializable()> Public Class Motivo
    Private _IdMotivo As Long
    Public Property IdMotivo() As Long
        Get
            Return (_IdMotivo)
        End Get
        Set(ByVal value As Long)
            _IdMotivo = value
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
End Class
''' <summary>
''' Pairs a String id with a nombre. Transportista below has exactly the same shape.
''' </summary>
<Serializable()> Public Class VendedorDistribucion
    Private _IdVendedor As String
    Public Property IdVendedor() As String
        Get
            Return (_IdVendedor)
        End Get
        Set(ByVal value As String)
            _IdVendedor = value
        End Set
    End Property
    Private _nombre As String
    Public Property nombre() As String
        Get
            Return (_nombre)
        End Get
        Set(ByVal value As String)
            _nombre = value
        End Set
    End Property
End Class
''' <summary>
''' Has the same two-member shape as VendedorDistribucion, but the two types cannot be assigned to
''' each other without copying the members.
''' </summary>
<Serializable()> Public Class Transportista
    Private _IdTransportista As String
    Public Property IdTransportista() As String
        Get
            Return (_IdTransportista)
        End Get
        Set(ByVal value As String)
            _IdTransportista = value
        End Set
    End Property
    Private _nombre As String
    Public Property nombre() As String
        Get
            Return (_nombre)
        End Get
        Set(ByVal value As String)
            _nombre = value
        End Set
    End Property
End Class
