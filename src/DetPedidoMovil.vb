''' <summary>
''' Serializable line item that carries its quantities and amounts as Double values, holds optional
''' references to a product and a price list entry, and tracks a change marker that starts at
''' NoAction.
''' </summary>
<Serializable()> Public Class DetPedidoMovil
    Public Property IdDetPedido() As Long
    Public Property IdPedido() As Long
    Public Property IdProducto() As String
    Public Property IdTipo() As Long
    Public Property Unidad() As Double
    Public Property Descuento() As Double
    Public Property Cantidad() As Double
    Public Property Precio() As Double
    Public Property SubTotal() As Double
    Public Property Tipo() As Long
    Public Property Estado() As Long
    Public Property Costo() As Double
    Public Property Entregado() As Double
    Public Property Volumen() As Double
    Public Property Peso() As Double
    Public Property Bulto() As Double
    ''' <summary>
    ''' Binary serialization walks these references, so a non-null value must be of a serializable
    ''' type.
    ''' </summary>
    Public Property product() As Product
    Public Property priceListProduct() As ListaPrecioProducto
    '''Enumerate
    Public enuStatusType As Enumerator.StatusType = Enumerator.StatusType.NoAction
    Public Property StatusType() As Enumerator.StatusType
        Get
            Return Me.enuStatusType
        End Get
        Set(ByVal Value As Enumerator.StatusType)
            enuStatusType = Value
        End Set
    End Property
End Class
