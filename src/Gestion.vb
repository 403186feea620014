''' <summary>
''' Serializable records with only auto-implemented properties and no change marker:
''' ListaPrecioProducto holds Decimal amounts and three factors beside its ids, and ListaPrecio
''' holds an id, a description and a state.
''' </summary>
<Serializable()> Public Class ListaPrecioProducto
    Public Property idTipo() As Integer
   Public Property idAlmacen() As String
    Public Property idProducto() As String
    Public Property tipo() As Integer
    Public Property descripcion() As String
    Public Property cantidad() As Decimal
    Public Property precio() As Decimal
    Public Property costo() As Decimal
    Public Property estado() As Integer
    Public Property factorA() As Decimal
    Public Property factorB() As Decimal
    Public Property factorC() As Decimal
End Class
<Serializable()> Public Class ListaPrecio
    Public Property idTabla() As Integer
    Public Property descripcion() As String
    Public Property estado() As Integer
End Class
