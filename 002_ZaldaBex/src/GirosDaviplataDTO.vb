''' <summary>
''' Holds five text values for one transaction: an id, a product description, an amount, a phone
''' number and a date. Each property only reads or writes its own private field, with no checks or
''' conversion. Every field starts as Nothing until it is set. Because the amount and the date stay
''' as strings, the caller must parse or format them.
''' </summary>
Public Class GirosDaviplataDTO

#Region "Constantes y Variables"
    Private pIdTransaccion As String
    Private pDescripcionProducto As String
    ''' <summary>
    ''' Kept as text, so a comparison or sum needs a parse first.
    ''' </summary>
    Private pValor As String
    Private pCelular As String
    Private pFecha As String
#End Region

#Region "propiedades"
    Property idTransaccion() As String
        Get
            Return Me.pIdTransaccion
        End Get
        Set(ByVal Value As String)
            Me.pIdTransaccion = Value
        End Set
    End Property

    Property descripcionProducto() As String
        Get
            Return Me.pDescripcionProducto
        End Get
        Set(ByVal Value As String)
            Me.pDescripcionProducto = Value
        End Set
    End Property

    Property valor() As String
        Get
            Return Me.pValor
        End Get
        Set(ByVal Value As String)
            Me.pValor = Value
        End Set
    End Property

    Property celular() As String
        Get
            Return Me.pCelular
        End Get
        Set(ByVal Value As String)
            Me.pCelular = Value
        End Set
    End Property

    Property fecha() As String
        Get
            Return Me.pFecha
        End Get
        Set(ByVal Value As String)
            Me.pFecha = Value
        End Set
    End Property
#End Region

End Class
