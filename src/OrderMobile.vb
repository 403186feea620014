''' <summary>
''' Binary serialization needs every field in the object graph to be serializable, including each
''' DetPedidoMovil in the detail list.
''' </summary>
<Serializable()> _
Public Class OrderMobile
    ''' <summary>
    ''' IdPedido starts at zero, and nothing in this class assigns or checks it.
    ''' </summary>
    Private _IdPedido As Long
    Private _tipoPago As String
    Private _fechaPedido As DateTime
    ''' <summary>
    ''' fechaPago defaults to DateTime.MinValue when never set, because DateTime is a value type and
    ''' cannot be Nothing; a test for an unset payment date has to compare against that value.
    ''' </summary>
    Private _fechaPago As DateTime
    ''' <summary>
    ''' total is stored as given and is never recomputed from collectionDetailOrder, so the two can
    ''' disagree unless the caller keeps them in step.
    ''' </summary>
    Private _total As Decimal
    Private _cliente As String
    Private _direccion As String
    ''' <summary>
    ''' Latitud and Longitud are Doubles with no range check, and both default to 0.0.
    ''' </summary>
    Private _Latitud As Double
    Private _Longitud As Double
    Private _Estado As Integer
    Private _IdUsuario As String
    ''' <summary>
    ''' IdFecha is separate from fechaPedido, and nothing here links the two values.
    ''' </summary>
    Private _IdFecha As DateTime
    ''' <summary>
    ''' The detail list is never created here, so collectionDetailOrder is Nothing on a new object
    ''' and callers must assign a list before adding lines.
    ''' </summary>
    Private _collectionDetailOrder As List(Of DetPedidoMovil)
    ''' <summary>
    ''' This public field starts as NoAction and is reachable both directly and through StatusType,
    ''' so both paths read and write the same value.
    ''' </summary>
    Public enuStatusType As Enumerator.StatusType = Enumerator.StatusType.NoAction

    Public Property IdPedido As Long
        Get
            Return Me._IdPedido
        End Get
        Set(ByVal value As Long)
            Me._IdPedido = value
        End Set
    End Property

    Public Property tipoPago As String
        Get
            Return Me._tipoPago
        End Get
        Set(ByVal value As String)
            Me._tipoPago = value
        End Set
    End Property

    Public Property fechaPedido As DateTime
        Get
            Return Me._fechaPedido
        End Get
        Set(ByVal value As DateTime)
            Me._fechaPedido = value
        End Set
    End Property

    Public Property fechaPago As DateTime
        Get
            Return Me._fechaPago
        End Get
        Set(ByVal value As DateTime)
            Me._fechaPago = value
        End Set
    End Property

    Public Property total As Decimal
        Get
            Return Me._total
        End Get
        Set(ByVal value As Decimal)
            Me._total = value
        End Set
    End Property

    Public Property cliente As String
        Get
            Return Me._cliente
        End Get
        Set(ByVal value As String)
            Me._cliente = value
        End Set
    End Property

    Public Property direccion As String
        Get
            Return Me._direccion
        End Get
        Set(ByVal value As String)
            Me._direccion = value
        End Set
    End Property

    Public Property Latitud As Double
        Get
            Return Me._Latitud
        End Get
        Set(ByVal value As Double)
            Me._Latitud = value
        End Set
    End Property
    Public Property Longitud As Double
        Get
            Return Me._Longitud
        End Get
        Set(ByVal value As Double)
            Me._Longitud = value
        End Set
    End Property

    Public Property Estado As Integer
        Get
            Return Me._Estado
        End Get
        Set(ByVal value As Integer)
            Me._Estado = value
        End Set
    End Property

    Public Property IdUsuario As String
        Get
            Return Me._IdUsuario
        End Get
        Set(ByVal value As String)
            Me._IdUsuario = value
        End Set
    End Property

    Public Property IdFecha As DateTime
        Get
            Return Me._IdFecha
        End Get
        Set(ByVal value As DateTime)
            Me._IdFecha = value
        End Set
    End Property

    ''' <summary>
    ''' The setter keeps the caller's list reference, so later changes made through either reference
    ''' are seen by both.
    ''' </summary>
    Public Property collectionDetailOrder As List(Of DetPedidoMovil)
        Get
            Return Me._collectionDetailOrder
        End Get
        Set(ByVal value As List(Of DetPedidoMovil))
            Me._collectionDetailOrder = value
        End Set
    End Property

    ''' <summary>
    ''' StatusType only wraps enuStatusType, so writes straight to that public field bypass this
    ''' property.
    ''' </summary>
    Public Property StatusType As Enumerator.StatusType
        Get
            Return Me.enuStatusType
        End Get
        Set(ByVal value As Enumerator.StatusType)
            Me.enuStatusType = value
        End Set
    End Property

End Class
