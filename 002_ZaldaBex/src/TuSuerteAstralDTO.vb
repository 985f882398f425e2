''' <summary>
''' Holds one astral-luck sale as five string properties (transaction id, name, value, state and
''' sale date). Each is a plain get/set over its own private field, with no validation or
''' conversion.
''' </summary>
Public Class TuSuerteAstralDTO

    Public Property IdTransaccion As String
        Set(value As String)
            pIdTransaccion = value
        End Set
        Get
            Return pIdTransaccion
        End Get
    End Property

    Public Property Nombre As String
        Set(value As String)
            pNombre = value
        End Set
        Get
            Return pNombre
        End Get
    End Property

    Public Property Valor As String
        Set(value As String)
            pValor = value
        End Set
        Get
            Return pValor
        End Get
    End Property

    Public Property Estado As String
        Set(value As String)
            pEstado = value
        End Set
        Get
            Return pEstado
        End Get
    End Property

    Public Property FechaVenta As String
        Set(value As String)
            pFechaVenta = value
        End Set
        Get
            Return pFechaVenta
        End Get
    End Property

    ''' <summary>
    ''' Backing fields start as Nothing. Dates and amounts are kept as raw text, so parsing or
    ''' formatting is left to whoever reads them.
    ''' </summary>
    Private pIdTransaccion As String
    Private pNombre As String
    Private pValor As String
    Private pEstado As String
    Private pFechaVenta As String
End Class
