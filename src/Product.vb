''' <summary>
''' Serializable bag of public product fields with no properties or constructor, so strings start as
''' Nothing and numbers at zero.
''' </summary>
<Serializable()> _
Public Class Product
    Public IdProducto As String
    Public IdGrupo As String
    Public IdMedida As String
    Public IdSubGrupo As String
    Public descripcion As String
    Public descripcion2 As String
    Public precioCosto As Double
    Public precioVenta As Double
    Public disponibilidad As Double
    Public estado As Integer
    Public Foto As String
    Public Costo As Double

End Class
