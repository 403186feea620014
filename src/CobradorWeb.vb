''' <summary>
''' Carries six string values, an IdVendedor key plus nombre, direccion, telefono, referencia and
''' email, each in its own private field behind a pass-through property. Serializable lets
''' formatters that honor it copy the record, and every field is Nothing until set.
''' </summary>
<Serializable()>
Public Class CobradorWeb

    ''' <summary>
    ''' IdVendedor is the only key here and is a String, matching the idVendedor strings in
    ''' CobrosPendientes and PedidoMovil.
    ''' </summary>
    Public Property IdVendedor() As String
        Get
            Return _IdVendedor
        End Get
        Set(ByVal Value As String)
            _IdVendedor = Value
        End Set
    End Property
    Private _IdVendedor As String

    Public Property nombre() As String
        Get
            Return _nombre
        End Get
        Set(ByVal value As String)
            _nombre = value
        End Set
    End Property
    Private _nombre As String

    Public Property direccion() As String
        Get
            Return _direccion
        End Get
        Set(ByVal value As String)
            _direccion = value
        End Set
    End Property
    Private _direccion As String

    Public Property telefono() As String
        Get
            Return _telefono
        End Get
        Set(ByVal value As String)
            _telefono = value
        End Set
    End Property
    Private _telefono As String

    Public Property referencia() As String
        Get
            Return _referencia
        End Get
        Set(ByVal value As String)
            _referencia = value
        End Set
    End Property
    Private _referencia As String

    ''' <summary>
    ''' email is stored exactly as given; no format check happens here, so an empty or malformed
    ''' address passes through.
    ''' </summary>
    Public Property email() As String
        Get
            Return _email
        End Get
        Set(ByVal value As String)
            _email = value
        End Set
    End Property
    Private _email As String

End Class
