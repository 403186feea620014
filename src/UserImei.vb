' Holds one registration that links an IdUsuario to an imei, with a start date, an end date and a
' text estado. Every member is a String or Date property with no validation.
Imports System

<Serializable()> Public Class UserImei
    ''' <summary>
    ''' IdRegistro is a String here, unlike the Long IdRegistro in ProgramacionCliente, so ids
    ''' cannot be copied between them without conversion.
    ''' </summary>
    Private _IdRegistro As String
    Public Property IdRegistro() As String
        Get
            Return (_IdRegistro)
        End Get
        Set(ByVal value As String)
            _IdRegistro = value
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
    Private _imei As String
    Public Property imei() As String
        Get
            Return (_imei)
        End Get
        Set(ByVal value As String)
            _imei = value
        End Set
    End Property
    ''' <summary>
    ''' inicio and fin default to Date.MinValue and are not ordered by the class, so a fin earlier
    ''' than inicio is accepted.
    ''' </summary>
    Private _inicio As Date
    Public Property inicio() As Date
        Get
            Return (_inicio)
        End Get
        Set(ByVal value As Date)
            _inicio = value
        End Set
    End Property
    Private _fin As Date
    Public Property fin() As Date
        Get
            Return (_fin)
        End Get
        Set(ByVal value As Date)
            _fin = value
        End Set
    End Property
    ''' <summary>
    ''' estado is free text, so callers must agree on its values.
    ''' </summary>
    Private _estado As String
    Public Property estado() As String
        Get
            Return (_estado)
        End Get
        Set(ByVal value As String)
            _estado = value
        End Set
    End Property
End Class
