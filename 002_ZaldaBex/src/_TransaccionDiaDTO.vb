''' <summary>
''' Holds a per-product day summary as three string properties: product, count and sum. Each is a
''' plain get/set over a private field. The numbers are kept as text, so any arithmetic is up to the
''' caller.
''' </summary>
Public Class _TransaccionDiaDTO

    Public Property Producto As String
        Set(value As String)
            pProducto = value
        End Set
        Get
            Return pProducto
        End Get
    End Property


    Public Property Cantidad As String
        Set(value As String)
            pCantidad = value
        End Set
        Get
            Return pCantidad
        End Get
    End Property

    Public Property Sumatoria As String
        Set(value As String)
            pSumatoria = value
        End Set
        Get
            Return pSumatoria
        End Get
    End Property


    Private pProducto As String
    Private pCantidad As String
    Private pSumatoria As String

End Class
