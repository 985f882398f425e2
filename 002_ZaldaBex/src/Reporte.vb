''' <summary>
''' Holds the text values of one report entry, each as a read/write property over its own private
''' field. No property converts or checks its value, so amounts, dates and codes are stored and
''' returned exactly as the caller formatted them. Each field stays Nothing until it is set.
''' </summary>
Public Class Reporte
    Private mIdTransaccion As String

    Public Property idTransaccion() As String
        Get
            Return mIdTransaccion
        End Get
        Set(ByVal Value As String)
            mIdTransaccion = Value
        End Set
    End Property

    ''' <summary>
    ''' The amount is kept as a string, so it is neither parsed nor checked here, and sums or
    ''' comparisons need a conversion first.
    ''' </summary>
    Private mValor As String

    Public Property valor() As String
        Get
            Return mValor
        End Get
        Set(ByVal Value As String)
            mValor = Value
        End Set
    End Property

    Private mFecha As String

    ''' <summary>
    ''' The date is plain text; sorting by it follows string order, not date order.
    ''' </summary>
    Public Property fecha() As String
        Get
            Return mFecha
        End Get
        Set(ByVal Value As String)
            mFecha = Value
        End Set
    End Property

    Private mEstado As String

    Public Property estado() As String
        Get
            Return mEstado
        End Get
        Set(ByVal Value As String)
            mEstado = Value
        End Set
    End Property

    Private mNumero As String

    Public Property numero() As String
        Get
            Return mNumero
        End Get
        Set(ByVal Value As String)
            mNumero = Value
        End Set
    End Property

    Private mSerial As String

    Public Property serial() As String
        Get
            Return mSerial
        End Get
        Set(ByVal Value As String)
            mSerial = Value
        End Set
    End Property

    Private mOperador As String

    Public Property operador() As String
        Get
            Return mOperador
        End Get
        Set(ByVal Value As String)
            mOperador = Value
        End Set
    End Property

    Private mLoteria As String

    Public Property loteria() As String
        Get
            Return mLoteria
        End Get
        Set(ByVal Value As String)
            mLoteria = Value
        End Set
    End Property

    Private mOficinaDestino As String

    ''' <summary>
    ''' Like the other properties, this one passes its value straight through without trimming or
    ''' validation.
    ''' </summary>
    Public Property oficinaDestino() As String
        Get
            Return mOficinaDestino
        End Get
        Set(ByVal Value As String)
            mOficinaDestino = Value
        End Set
    End Property

End Class
