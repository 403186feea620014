''' <summary>
''' Serializable record of IdRegistro, IdGrupo, Descripcion and Estado, each held in a private field
''' that its property returns and stores without validation or conversion.
''' </summary>
<Serializable()> _
Public Class MsGrupos
    Private _IdRegistro As Long
    Private _IdGrupo As String
    Private _Descripcion As String
    Private _Estado As Long

    ''' <summary>
    ''' Nothing is initialized here, so IdRegistro and Estado start at zero and both strings at
    ''' Nothing.
    ''' </summary>
    Public Sub New()
    End Sub

    Public Property IdRegistro As Long
        Get
            Return Me._IdRegistro
        End Get
        Set(ByVal value As Long)
            Me._IdRegistro = value
        End Set
    End Property

    Public Property IdGrupo As String
        Get
            Return Me._IdGrupo
        End Get
        Set(ByVal value As String)
            Me._IdGrupo = value
        End Set
    End Property


    Public Property Descripcion As String
        Get
            Return Me._Descripcion
        End Get
        Set(ByVal value As String)
            Me._Descripcion = value
        End Set
    End Property

    ''' <summary>
    ''' Estado is a Long with no range check, so any value passes through.
    ''' </summary>
    Public Property Estado As Long
        Get
            Return Me._Estado
        End Get
        Set(ByVal value As Long)
            Me._Estado = value
        End Set
    End Property

End Class
