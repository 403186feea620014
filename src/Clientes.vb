''' <summary>
''' Serializable data holders with no logic of their own: Clientes pairs its stored values with a
''' change marker that starts at NoAction, and ClienteVenta keeps only two public fields and no
''' marker.
''' </summary>
<Serializable()> Public Class Clientes
    Public Property IdCliente As String
    Public Property IdSucursal As String
    Public Property IdTipoCliente As String
    Public Property IdGrupoCliente As String
    Public Property nombre As String
    Public Property direccion As String
    Public Property nit As String
    Public Property telefono As String
    ''' <summary>
    ''' Coordinates are kept as text, so any numeric use must parse them first.
    ''' </summary>
    Public Property Latitud As String
    Public Property Longitud As String
    Public Property IdTablaPrecio As Integer

    Public Property StatusType As Enumerator.StatusType
        Get
            Return Me.enuStatusType
        End Get
        Set
            enuStatusType = value
        End Set
    End Property

    Public enuStatusType As Enumerator.StatusType = Enumerator.StatusType.NoAction
End Class
<Serializable()> Public Class ClienteVenta
    Public nit As String
    Public nombre As String
End Class
