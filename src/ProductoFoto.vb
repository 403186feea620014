''' <summary>
''' Serializable record using public fields; the photo is held as text.
''' </summary>
<Serializable()>
Public Class ProductoFoto
    Public Id As Long
    Public IdProducto As String
    Public Foto As String
    Public Descripcion As String
    Public Estado As Long
End Class
