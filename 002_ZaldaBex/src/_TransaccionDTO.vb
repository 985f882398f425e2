''' <summary>
''' Holds one transaction record as six string properties: product, transaction id, date, time,
''' state and value. Each is a plain get/set over its own private field, with no checks. Date, time
''' and amount stay in whatever text form the caller supplies, so sorting or summing them needs
''' parsing elsewhere.
''' </summary>
Public Class _TransaccionDTO

    Public Property Producto As String
        Set(value As String)
            pProducto = value
        End Set
        Get
            Return pProducto
        End Get
    End Property


    Public Property IdTransaccion As String
        Set(value As String)
            pIdTransaccion = value
        End Set
        Get
            Return pIdTransaccion
        End Get
    End Property

    Public Property Fecha As String
        Set(value As String)
            pFecha = value
        End Set
        Get
            Return pFecha
        End Get
    End Property

    Public Property Hora As String
        Set(value As String)
            pHora = value
        End Set
        Get
            Return pHora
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

    Public Property Valor As String
        Set(value As String)
            pValor = value
        End Set
        Get
            Return pValor
        End Get
    End Property


    ''' <summary>
    ''' Unset fields stay Nothing, and the matching property returns Nothing.
    ''' </summary>
    Private pProducto As String
    Private pIdTransaccion As String
    Private pFecha As String
    Private pHora As String
    Private pEstado As String
    Private pValor As String
End Class
