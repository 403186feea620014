''' <summary>
''' Holds one Dosificacion record in public fields, with numbers as Long and dates as Date; the
''' dates are Date.MinValue until they are assigned.
''' </summary>
<Serializable()> Public Class Dosificacion
    Public IdDosificacion As Long
    Public IdEmpresa As String
    Public IdSucursal As String
    Public Descripcion As String
    Public NroAutorizacion As Long
    Public NroInicial As Long
    Public NroActual As Long
    Public FechaInicio As Date
    Public FechaLimite As Date
    Public Llave As String
    Public Encabezado1 As String
    Public Encabezado2 As String
    Public Pie1 As String
    Public Pie2 As String
    Public Estado As Long
End Class
