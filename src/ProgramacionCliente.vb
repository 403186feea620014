''' <summary>
''' Pairs a Long IdRegistro with a String IdCliente as serializable properties. Both values pass
''' through unchecked, and IdRegistro is 0 until it is set.
''' </summary>
<Serializable()> Public Class ProgramacionCliente
    Private _IdRegistro As Long
    Public Property IdRegistro() As Long
        Get
            Return (_IdRegistro)
        End Get
        Set(ByVal value As Long)
            _IdRegistro = value
        End Set
    End Property
    Private _IdCliente As String
    Public Property IdCliente() As String
        Get
            Return (_IdCliente)
        End Get
        Set(ByVal value As String)
            _IdCliente = value
        End Set
    End Property

End Class
