''' <summary>
''' Holds one customer's contact, address, location and scheduling details in public String fields,
''' so distances, times, dates and coordinates are all carried as unparsed text.
''' </summary>
<Serializable()> Public Class Customer
    Public IdCliente As String
    Public nombre As String
    Public correo As String
    Public telefono1 As String
    Public telefono2 As String
    Public telefono3 As String
    Public Direccion As String
    Public Entre As String
    Public Referencia As String
    Public distancia As String
    Public tiempo As String
    Public dia As String
    Public mes As String
    Public observaciones As String
    Public latitud As String
    Public longitud As String
End Class
