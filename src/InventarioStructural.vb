' Defines a Traspaso header and its DetailTraspaso lines as serializable property bags. A Traspaso
' holds its lines in collectionDetTraspaso and carries a StatusType for change tracking. Each line
' repeats an IdTraspaso, but nothing here sets it or checks it against the header. The class never
' creates the list, so a caller must assign one before adding lines.
Imports System.Collections.Generic

''' <summary>
''' One product line in which Cantidad and Recibido are independent Doubles, so receiving less or
''' more is not prevented here. For example, Cantidad 10 with Recibido 4 leaves 6 outstanding only
''' if the caller does the subtraction.
''' </summary>
<Serializable()> Public Class DetailTraspaso
    Private _IdDetTraspaso As Long
    Public Property IdDetTraspaso() As Long
        Get
            Return (_IdDetTraspaso)
        End Get
        Set(ByVal value As Long)
            _IdDetTraspaso = value
        End Set
    End Property
    Private _IdTraspaso As Long
    Public Property IdTraspaso() As Long
        Get
            Return (_IdTraspaso)
        End Get
        Set(ByVal value As Long)
            _IdTraspaso = value
        End Set
    End Property
    Private _IdProducto As String
    Public Property IdProducto() As String
        Get
            Return (_IdProducto)
        End Get
        Set(ByVal value As String)
            _IdProducto = value
        End Set
    End Property
    Private _Cantidad As Double
    Public Property Cantidad() As Double
        Get
            Return (_Cantidad)
        End Get
        Set(ByVal value As Double)
            _Cantidad = value
        End Set
    End Property
    Private _Recibido As Double
    Public Property Recibido() As Double
        Get
            Return (_Recibido)
        End Get
        Set(ByVal value As Double)
            _Recibido = value
        End Set
    End Property
End Class
<Serializable()> Public Class Traspaso
#Region "Properties"
    ''' <summary>
    ''' Has the same Long type as DetailTraspaso.IdTraspaso, so a header id can be copied onto each
    ''' line without conversion.
    ''' </summary>
    Private _IdTraspaso As Long
    Public Property IdTraspaso() As Long
        Get
            Return (_IdTraspaso)
        End Get
        Set(ByVal value As Long)
            _IdTraspaso = value
        End Set
    End Property
    Private _IdAlmacenOri As String
    Public Property IdAlmacenOri() As String
        Get
            Return (_IdAlmacenOri)
        End Get
        Set(ByVal value As String)
            _IdAlmacenOri = value
        End Set
    End Property
    Private _IdAlmacenDes As String
    Public Property IdAlmacenDes() As String
        Get
            Return (_IdAlmacenDes)
        End Get
        Set(ByVal value As String)
            _IdAlmacenDes = value
        End Set
    End Property
    Private _Descripcion As String
    Public Property Descripcion() As String
        Get
            Return (_Descripcion)
        End Get
        Set(ByVal value As String)
            _Descripcion = value
        End Set
    End Property
    Private _IdUsuario As String
    Public Property IdUsuario() As String
        Get
            Return (_IdUsuario)
        End Get
        Set(ByVal value As String)
            _IdUsuario = value
        End Set
    End Property
    Private _fecha As Date
    Public Property fecha() As Date
        Get
            Return (_fecha)
        End Get
        Set(ByVal value As Date)
            _fecha = value
        End Set
    End Property
    ''' <summary>
    ''' Starts as Nothing, so calling Add on it before a list is assigned throws
    ''' NullReferenceException. When the header is serialized, the list and its lines are copied
    ''' with it.
    ''' </summary>
    Private _collectionDetTraspaso As List(Of DetailTraspaso)
    Public Property collectionDetTraspaso() As List(Of DetailTraspaso)
        Get
            Return _collectionDetTraspaso
        End Get
        Set(ByVal value As List(Of DetailTraspaso))
            _collectionDetTraspaso = value
        End Set
    End Property
    ''' <summary>
    ''' Defaults to NoAction, and the public field and the StatusType property read and write this
    ''' same storage.
    ''' </summary>
    Public enuStatusType As Enumerator.StatusType = Enumerator.StatusType.NoAction
    Public Property StatusType() As Enumerator.StatusType
        Get
            Return Me.enuStatusType
        End Get
        Set(ByVal value As Enumerator.StatusType)
            Me.enuStatusType = value
        End Set
    End Property
#End Region

End Class
