''' <summary>
''' Carries one sale record as four strings: transaction id, value, sale date and status. Each
''' property stores and returns its value unchanged, with no parsing or checks, so dates and amounts
''' stay text. The ValorPin property is backed by the field pValor. Fields remain Nothing until set.
''' </summary>
Public Class SomosPokerDTO
    Private pIdTransaccion As String
    Private pValor As String
    Private pFechaVenta As String
    Private pEstado As String

    Public Property IdTransaccion() As String
        Get
            Return pIdTransaccion
        End Get
        Set(ByVal value As String)
            pIdTransaccion = value
        End Set
    End Property

    Public Property ValorPin() As String
        Get
            Return pValor
        End Get
        Set(ByVal value As String)
            pValor = value
        End Set
    End Property

    Public Property FechaVenta() As String
        Get
            Return pFechaVenta
        End Get
        Set(ByVal value As String)
            pFechaVenta = value
        End Set
    End Property

    Public Property Estado() As String
        Get
            Return pEstado
        End Get
        Set(ByVal value As String)
            pEstado = value
        End Set
    End Property

End Class
