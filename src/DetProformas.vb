''' <summary>
''' Carries one line of a proforma: the parent IdProforma, a product reference, and Double
''' quantities, prices and a discount, each behind a plain get/set property. It is the element type
''' of Proformas.collectionDetProforma and is Serializable, so it can be written out inside that
''' list with its header.
''' </summary>
<Serializable()> _
Public Class DetProformas
    Public enuStatusType As Enumerator.StatusType = Enumerator.StatusType.NoAction
    Private _IdDetProforma As Int64
    Public Property IdDetProforma() As Int64
        Get
            Return _IdDetProforma
        End Get
        Set(ByVal value As Int64)
            _IdDetProforma = value
        End Set
    End Property
    Private _IdProforma As Int64
    Public Property IdProforma() As Int64
        Get
            Return _IdProforma
        End Get
        Set(ByVal value As Int64)
            _IdProforma = value
        End Set
    End Property

    Private _IdProducto As String
    Public Property IdProducto() As String
        Get
            Return _IdProducto
        End Get
        Set(ByVal value As String)
            _IdProducto = value
        End Set
    End Property
    ''' <summary>
    ''' Enviado, Recibido and Diferencia are stored separately. With Enviado 10 and Recibido 8,
    ''' Diferencia stays 0 until a caller sets it, because no property subtracts the two.
    ''' </summary>
    Private _Enviado As Double
    Public Property Enviado() As Double
        Get
            Return _Enviado
        End Get
        Set(ByVal value As Double)
            _Enviado = value
        End Set
    End Property
    Private _Recibido As Double
    Public Property Recibido() As Double
        Get
            Return _Recibido
        End Get
        Set(ByVal value As Double)
            _Recibido = value
        End Set
    End Property
    Private _Diferencia As Double
    Public Property Diferencia() As Double
        Get
            Return _Diferencia
        End Get
        Set(ByVal value As Double)
            _Diferencia = value
        End Set
    End Property
    Private _Cantidad As Double
    Public Property Cantidad() As Double
        Get
            Return _Cantidad
        End Get
        Set(ByVal value As Double)
            _Cantidad = value
        End Set
    End Property
    Private _Precio As Double
    Public Property Precio() As Double
        Get
            Return _Precio
        End Get
        Set(ByVal value As Double)
            _Precio = value
        End Set
    End Property
    ''' <summary>
    ''' Descuento is held apart from SubTotal and nothing applies it, so whether SubTotal already
    ''' reflects the discount depends only on the values callers assign.
    ''' </summary>
    Private _Descuento As Double
    Public Property Descuento() As Double
        Get
            Return _Descuento
        End Get
        Set(ByVal value As Double)
            _Descuento = value
        End Set
    End Property
    Private _SubTotal As Double
    Public Property SubTotal() As Double
        Get
            Return _SubTotal
        End Get
        Set(ByVal value As Double)
            _SubTotal = value
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes the public enuStatusType field, which starts at NoAction for each new line.
    ''' </summary>
    Public Property StatusType() As Enumerator.StatusType
        Get
            Return enuStatusType
        End Get
        Set(ByVal value As Enumerator.StatusType)
            enuStatusType = value
        End Set
    End Property
End Class
