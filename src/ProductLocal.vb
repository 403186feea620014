''' <summary>
''' Holds one product row in public fields: text ids and description, Double prices, and an Integer
''' Estado.
''' </summary>
<Serializable()> Public Class ProductLocal
    Public IdProducto As String
    Public IdSucursal As String
    Public IdGrupo As String
    Public IdComanda As String
    Public Descripcion As String
    Public PrecioVenta As Double
    Public PrecioCosto As Double
    Public Estado As Integer
    Public Impresora As String
    Public Foto As String
End Class
