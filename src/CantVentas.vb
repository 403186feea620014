''' <summary>
''' Serializable record of four values, IdProducto, NombreProduct, PrecioProduct and Cantidad, each
''' stored in a private field that its property reads and writes unchanged.
''' </summary>
<Serializable()> _
Public Class CantVentas
    Private _IdProducto As String
    Private _NombreProduct As String
    Private _PrecioProduct As Decimal
    Private _Cantidad As Integer

    ''' <summary>
    ''' Leaves both strings as Nothing and both numbers at zero until callers set them.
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

    Public Property NombreProduct As String
        Get
            Return Me._NombreProduct
        End Get
        Set(ByVal value As String)
            Me._NombreProduct = value
        End Set
    End Property


    ''' <summary>
    ''' Decimal keeps the price exact, free of binary floating-point rounding.
    ''' </summary>
    Public Property PrecioProduct As Decimal
        Get
            Return Me._PrecioProduct
        End Get
        Set(ByVal value As Decimal)
            Me._PrecioProduct = value
        End Set
    End Property

    Public Property Cantidad As Integer
        Get
            Return Me._Cantidad
        End Get
        Set(ByVal value As Integer)
            Me._Cantidad = value
        End Set
    End Property


End Class
