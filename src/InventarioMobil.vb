''' <summary>
''' Holds the header of a mobile inventory count: the warehouse, document number, type, state, user
''' and the list of DetInventarioMobil lines. Each property is a plain wrapper. The class neither
''' creates the list nor links lines back to itself, so callers build the list, set each line's
''' IdRegistro, and assign the list here.
''' </summary>
<Serializable()> _
Public Class InventarioMobil
    ''' <summary>
    ''' Backing store for StatusType, set to NoAction on construction. It is independent of each
    ''' line's own status.
    ''' </summary>
    Public enuStatusType As Enumerator.StatusType = Enumerator.StatusType.NoAction
    Private _IdRegistro As Int64
    Public Property IdRegistro() As Int64
        Get
            Return _IdRegistro
        End Get
        Set(ByVal value As Int64)
            _IdRegistro = value
        End Set
    End Property
    Private _IdAlmacen As String
    Public Property IdAlmacen() As String
        Get
            Return _IdAlmacen
        End Get
        Set(ByVal value As String)
            _IdAlmacen = value
        End Set
    End Property
    ''' <summary>
    ''' Fecha and IdFecha are both DateTime here, and each stays DateTime.MinValue when left unset.
    ''' </summary>
    Private _Fecha As DateTime
    Public Property Fecha() As DateTime
        Get
            Return _Fecha
        End Get
        Set(ByVal value As DateTime)
            _Fecha = value
        End Set
    End Property
    Private _NroDoc As Int64
    Public Property NroDoc() As Int64
        Get
            Return _NroDoc
        End Get
        Set(ByVal value As Int64)
            _NroDoc = value
        End Set
    End Property
    Private _Tipo As Int64
    Public Property Tipo() As Int64
        Get
            Return _Tipo
        End Get
        Set(ByVal value As Int64)
            _Tipo = value
        End Set
    End Property
    Private _Descripcion As String
    Public Property Descripcion() As String
        Get
            Return _Descripcion
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property
    Private _Estado As Int64
    Public Property Estado() As Int64
        Get
            Return _Estado
        End Get
        Set(ByVal value As Int64)
            _Estado = value
        End Set
    End Property
    Private _IdUsuario As String
    Public Property IdUsuario() As String
        Get
            Return _IdUsuario
        End Get
        Set(ByVal value As String)
            _IdUsuario = value
        End Set
    End Property
    Private _IdFecha As DateTime
    Public Property IdFecha() As DateTime
        Get
            Return _IdFecha
        End Get
        Set(ByVal value As DateTime)
            _IdFecha = value
        End Set
    End Property
    ''' <summary>
    ''' This list is Nothing until assigned, so reading Count or calling Add before then raises a
    ''' NullReferenceException.
    ''' </summary>
    Private _lstDetailInventarioMobil As List(Of DetInventarioMobil)
    Public Property lstDetailInventarioMobil() As List(Of DetInventarioMobil)
        Get
            Return _lstDetailInventarioMobil
        End Get
        Set(ByVal value As List(Of DetInventarioMobil))
            _lstDetailInventarioMobil = value
        End Set
    End Property
    Public Property StatusType() As Enumerator.StatusType
        Get
            Return enuStatusType
        End Get
        Set(ByVal value As Enumerator.StatusType)
            enuStatusType = value
        End Set
    End Property
End Class
