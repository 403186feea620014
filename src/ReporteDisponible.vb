''' <summary>
''' Serializable row of six values, IdProducto, Descripcion, IdAlmacen and the three Decimal amounts
''' Disponible, Pedidos and Saldo, each kept in a private field behind a pass-through property.
''' </summary>
<Serializable()> _
Public Class ReporteDisponible
    Private _IdProducto As String
    Private _Descripcion As String
    Private _IdAlmacen As String
    Private _Disponible As Decimal
    Private _Pedidos As Decimal
    Private _Saldo As Decimal

    ''' <summary>
    ''' Leaves all three Decimal amounts at zero and the strings as Nothing.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Property IdProducto As String
        Get
            Return Me._IdProducto
        End Get
        Set(ByVal value As String)
            Me._IdProducto = value
        End Set
    End Property

    Public Property Descripcion As String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As String)
            Me._Descripcion = value
        End Set
    End Property

    Public Property IdAlmacen As String
        Get
            Return Me._IdAlmacen
        End Get
        Set(ByVal value As String)
            Me._IdAlmacen = value
        End Set
    End Property

    Public Property Disponible As Decimal
        Get
            Return Me._Disponible
        End Get
        Set(ByVal value As Decimal)
            Me._Disponible = value
        End Set
    End Property

    Public Property Pedidos As Decimal
        Get
            Return Me._Pedidos
        End Get
        Set(ByVal value As Decimal)
            Me._Pedidos = value
        End Set
    End Property

    ''' <summary>
    ''' Saldo is stored as given and never derived from Disponible and Pedidos here, so a caller
    ''' that changes either must also set Saldo itself.
    ''' </summary>
    Public Property Saldo As Decimal
        Get
            Return Me._Saldo
        End Get
        Set(ByVal value As Decimal)
            Me._Saldo = value
        End Set
    End Property
End Class
