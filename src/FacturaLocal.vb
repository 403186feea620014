''' <summary>
''' Serializable header and detail records: FacturaLocal keeps its monetary values as Decimal, holds
''' its detail rows in a list and tracks a change marker that starts at NoAction, while
''' DetFacturaLocal rows carry an IdFactura of the same Long type as the header key.
''' </summary>
<Serializable()> Public Class FacturaLocal

    Public Property IdFactura As Long
    Public Property IdEmpresa As String
    Public Property IdDosificacion As Long
    Public Property IdSucursal As String
    Public Property IdTurno As Long
    Public Property IdGestion As Long
    Public Property IdMes As Long
    Public Property Nit As String
    Public Property Nombre As String
    Public Property NroAutorizacion As Long
    ''' <summary>
    ''' Date properties left unset hold Date.MinValue, not Nothing.
    ''' </summary>
    Public Property FechaEmision As Date
    Public Property FechaLimite As Date
    Public Property Descripcion As String
    Public Property CodigoControl As String
    Public Property TotalFactura As Decimal
    Public Property Vuelto As Decimal
    Public Property Pagado As Decimal
    Public Property TotalICE As Decimal
    Public Property ImporteExento As Decimal
    Public Property ImporteNeto As Decimal
    Public Property DebitoFiscal As Decimal
    Public Property Costo As Decimal
    Public Property Estado As Long
    Public Property IdUsuario As String
    Public Property IdFecha As Date
    Public Property migra As Long
    Public Property NroDoc As Long
    Public Property Bono As Decimal
    Public Property Descuento As Decimal

    ''' <summary>
    ''' The list starts as Nothing, so it must be assigned before rows are added or enumerated.
    ''' </summary>
    Public Property collectionDetFacturasLocal As List(Of DetFacturaLocal)
    Public enuStatusType As Enumerator.StatusType = Enumerator.StatusType.NoAction
    ''' <summary>
    ''' Reads and writes the public field above, so both routes share one value.
    ''' </summary>
    Public Property StatusType() As Enumerator.StatusType
        Get
            Return Me.enuStatusType
        End Get
        Set(ByVal Value As Enumerator.StatusType)
            enuStatusType = Value
        End Set
    End Property
End Class
<Serializable()> Public Class DetFacturaLocal
    Public Property IdDetFactura As Long
    Public Property IdFactura As Long
    Public Property IdProducto As String
    Public Property Cantidad As Decimal
    Public Property Precio As Decimal
    Public Property SubTotal As Decimal
End Class
