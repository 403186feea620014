''' <summary>
''' Serializable record with opening and closing times, Double balances and amounts, and a change
''' marker exposed through StatusType.
''' </summary>
<Serializable()> Public Class MCobrosPendientes
    Public Property idRegistro() As Long
    Public Property idCobrador() As String
    Public Property imei() As String
    Public Property fecha() As Date
    Public Property apertura() As Date
    Public Property cierre() As Date
    Public Property descripcion() As String
    Public Property saldoInicial() As Double
    Public Property saldoFinal() As Double
    Public Property cobrado() As Double
    Public Property recibido() As Double
    Public Property estado() As Integer
    '''Enumerate
    Public enuStatusType As Enumerator.StatusType = Enumerator.StatusType.NoAction
    Public Property StatusType() As Enumerator.StatusType
        Get
            Return Me.enuStatusType
        End Get
        Set(ByVal Value As Enumerator.StatusType)
            enuStatusType = Value
        End Set
    End Property
End Class
