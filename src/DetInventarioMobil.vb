''' <summary>
''' Carries one line of a mobile inventory count: a link to its header through IdRegistro, five
''' positional Int64 values, a product reference, and Double quantities and prices. It is the
''' element type of InventarioMobil.lstDetailInventarioMobil. Being Serializable lets it be written
''' out inside that list when the header is serialized. Every property is a plain wrapper over its
''' private field, and none computes or checks another.
''' </summary>
<Serializable()> _
Public Class DetInventarioMobil
    ''' <summary>
    ''' Shared storage for the StatusType property. Each line starts at NoAction independently of
    ''' its header's status, so setting the header's status does not change its lines.
    ''' </summary>
    Public enuStatusType As Enumerator.StatusType = Enumerator.StatusType.NoAction
    Private _IdDetRegistro As Int64
    Public Property IdDetRegistro() As Int64
        Get
            Return _IdDetRegistro
        End Get
        Set(ByVal value As Int64)
            _IdDetRegistro = value
        End Set
    End Property
    ''' <summary>
    ''' Not filled in from the parent: a line added to InventarioMobil's list keeps 0 here unless
    ''' the caller copies the header's IdRegistro.
    ''' </summary>
    Private _IdRegistro As Int64
    Public Property IdRegistro() As Int64
        Get
            Return _IdRegistro
        End Get
        Set(ByVal value As Int64)
            _IdRegistro = value
        End Set
    End Property
    ''' <summary>
    ''' Pos1 through Pos5 are five independent Int64 values. No ordering or range is enforced, and
    ''' each defaults to 0.
    ''' </summary>
    Private _Pos1 As Int64
    Public Property Pos1() As Int64
        Get
            Return _Pos1
        End Get
        Set(ByVal value As Int64)
            _Pos1 = value
        End Set
    End Property
    Private _Pos2 As Int64
    Public Property Pos2() As Int64
        Get
            Return _Pos2
        End Get
        Set(ByVal value As Int64)
            _Pos2 = value
        End Set
    End Property
    Private _Pos3 As Int64
    Public Property Pos3() As Int64
        Get
            Return _Pos3
        End Get
        Set(ByVal value As Int64)
            _Pos3 = value
        End Set
    End Property
    Private _Pos4 As Int64
    Public Property Pos4() As Int64
        Get
            Return _Pos4
        End Get
        Set(ByVal value As Int64)
            _Pos4 = value
        End Set
    End Property
    Private _Pos5 As Int64
    Public Property Pos5() As Int64
        Get
            Return _Pos5
        End Get
        Set(ByVal value As Int64)
            _Pos5 = value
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
    ''' Costo, Cantidad, Precio and SubTotal are Double, so 0.1 + 0.2 yields 0.30000000000000004
    ''' here. Moving these values into Decimal fields such as those of DetailCompras needs an
    ''' explicit conversion.
    ''' </summary>
    Private _Costo As Double
    Public Property Costo() As Double
        Get
            Return _Costo
        End Get
        Set(ByVal value As Double)
            _Costo = value
        End Set
    End Property
    Private _Cantidad As Double
    Public Property Cantidad() As Double
        Get
            Return _Cantidad
        End Get
        Set(ByVal value As Double)
            _Cantidad = value
        End Set
    End Property
    Private _Precio As Double
    Public Property Precio() As Double
        Get
            Return _Precio
        End Get
        Set(ByVal value As Double)
            _Precio = value
        End Set
    End Property
    ''' <summary>
    ''' SubTotal is stored, not computed: Cantidad 3 and Precio 2.5 leave it at 0 until a caller
    ''' sets it to 7.5.
    ''' </summary>
    Private _SubTotal As Double
    Public Property SubTotal() As Double
        Get
            Return _SubTotal
        End Get
        Set(ByVal value As Double)
            _SubTotal = value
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
    ''' Tipo here and Tipo on InventarioMobil are separate fields, and nothing keeps a line's Tipo
    ''' equal to its header's.
    ''' </summary>
    Private _Tipo As Int64
    Public Property Tipo() As Int64
        Get
            Return _Tipo
        End Get
        Set(ByVal value As Int64)
            _Tipo = value
        End Set
    End Property
    Public Property StatusType() As Enumerator.StatusType
        Get
            Return enuStatusType
        End Get
        Set(ByVal value As Enumerator.StatusType)
            enuStatusType = value
        End Set
    End Property
End Class
