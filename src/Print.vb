''' <summary>
''' Holds seven public String fields of contact details for one IdEmpresa.
''' </summary>
<Serializable()> Public Class Print
    Public IdEmpresa As String
    Public Nombre As String
    Public NIT As String
    Public Direccion As String
    Public Telefono As String
    Public www As String
    Public email As String
End Class
