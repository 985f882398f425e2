''' <summary>
''' Holds nine text values, each behind a read-write property that only stores and returns its
''' private field, with no validation or conversion. Amounts, dates and times therefore stay as
''' strings exactly as assigned, and every value is Nothing until it is set. Three properties have
''' names that differ from their fields: ptoVenta uses pVenta, idTrxBanco uses idtransaccionbanco
''' and dHora uses hora.
''' </summary>
Public Class DaviplataDTO
    Private pIdTransaccion As String
    Private pDescripcionProducto As String
    Private pValor As String
    Private pCelular As String
    Private pFecha As String
    Private pEstado As String
    Private pVenta As String

    ''' <summary>
    ''' These two fields have no p prefix; they back idTrxBanco and dHora below, so search by
    ''' property name rather than by field name.
    ''' </summary>
    Private idtransaccionbanco As String
    Private hora As String

    Public Property idTransaccion As String
        Get
            Return pIdTransaccion
        End Get

        Set(ByVal Value As String)
            pIdTransaccion = Value
        End Set
    End Property

    Public Property descripcionProducto As String
        Get
            Return pDescripcionProducto
        End Get

        Set(ByVal Value As String)
            pDescripcionProducto = Value
        End Set
    End Property

    Public Property valor As String
        Get
            Return pValor
        End Get

        Set(ByVal Value As String)
            pValor = Value
        End Set
    End Property

    Public Property celular As String
        Get
            Return pCelular
        End Get

        Set(ByVal Value As String)
            pCelular = Value
        End Set
    End Property

    Public Property fecha As String
        Get
            Return pFecha
        End Get

        Set(ByVal Value As String)
            pFecha = Value
        End Set
    End Property

    Public Property estado As String
        Get
            Return pEstado
        End Get

        Set(ByVal Value As String)
            pEstado = Value
        End Set
    End Property

    ''' <summary>
    ''' Stored in pVenta, not in a field named after the property.
    ''' </summary>
    Public Property ptoVenta As String
        Get
            Return pVenta
        End Get

        Set(ByVal Value As String)
            pVenta = Value
        End Set
    End Property

    Public Property idTrxBanco As String
        Get
            Return idtransaccionbanco
        End Get

        Set(ByVal Value As String)
            idtransaccionbanco = Value
        End Set
    End Property

    Public Property dHora As String
        Get
            Return hora
        End Get

        Set(ByVal Value As String)
            hora = Value
        End Set
    End Property
End Class
