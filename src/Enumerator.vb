''' <summary>
''' Groups the shared enums: the client kind, the Lunes-to-Sabado codes 41 to 46, and the Byte-sized
''' StatusType used to flag records for change.
''' </summary>
Public Class Enumerator
    Public Enum TipoCliente As Long
        Cliente = 0
        Proveedor = 1
    End Enum
    Public Enum Day As Long
        Lunes = 41
        Martes = 42
        Miercoles = 43
        Jueves = 44
        Viernes = 45
        Sabado = 46
    End Enum
    Public Enum StatusType As Byte
        NoAction = 0
        Insert = 1
        Update = 2
        Delete = 3
    End Enum
End Class
