''' <summary>
''' Holds five string values, each in its own private field behind a read/write property, with no
''' validation, defaults or conversion, so each stays Nothing until set.
''' </summary>
Public Class LoteriaDTO

    Private pIdTransaccion As String
    Property IdTransaccion() As String
        Get
            Return pIdTransaccion
        End Get
        Set(ByVal value As String)
            pIdTransaccion = value
        End Set
    End Property

    Private pLoteria As String
    Property Loteria() As String

        Get
            Return pLoteria
        End Get

        Set(ByVal value As String)
            pLoteria = value
        End Set

    End Property

    ''' <summary>
    ''' Numero is kept as text, so leading zeros survive: "007" stays "007".
    ''' </summary>
    Private pNumero As String
    Property Numero() As String

        Get
            Return pNumero
        End Get

        Set(ByVal value As String)
            pNumero = value
        End Set

    End Property

    ''' <summary>
    ''' Valor is a String, so callers must parse it before doing arithmetic.
    ''' </summary>
    Private pValor As String
    Property Valor() As String

        Get
            Return pValor
        End Get

        Set(ByVal value As String)
            pValor = value
        End Set

    End Property

    ''' <summary>
    ''' Any string is accepted for Estado.
    ''' </summary>
    Private pEstado As String
    Property Estado() As String

        Get
            Return pEstado
        End Get

        Set(ByVal value As String)
            pEstado = value
        End Set

    End Property

End Class
