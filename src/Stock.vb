''' <summary>
''' Serializable record pairing two string ids, a name and a Double quantity.
''' </summary>
<Serializable()>
Public Class Stock
    Public Property IdAlmacen As String
    Public Property nombre As String
    Public Property IdProducto As String
    Public Property stock As Double
End Class
