''' <summary>
''' Holds six string values for one record: transaction id, nombres, cedula, valor, ciudad and
''' departamento. Each property reads and writes only its own private backing field, with no checks
''' or conversion. The amount is therefore kept as text, any value including Nothing is stored
''' exactly as given, and every field stays Nothing until its setter is called.
''' </summary>
Public Class SubsidioDTO
    Private pIdTransaccion, pNombres, pCedula, pValor, pCiudad, pDepartamento As String

    Public Property idTransaccion() As String
        Get
            Return pIdTransaccion
        End Get
        Set(ByVal val As String)
            pIdTransaccion = val
        End Set
    End Property

    Public Property nombres() As String
        Get
            Return pNombres
        End Get
        Set(ByVal val As String)
            pNombres = val
        End Set
    End Property

    Public Property cedula() As String
        Get
            Return pCedula
        End Get
        Set(ByVal val As String)
            pCedula = val
        End Set
    End Property

    Public Property valor() As String
        Get
            Return pValor
        End Get
        Set(ByVal val As String)
            pValor = val
        End Set
    End Property

    Public Property ciudad() As String
        Get
            Return pCiudad
        End Get
        Set(ByVal val As String)
            pCiudad = val
        End Set
    End Property

    Public Property departamento() As String
        Get
            Return pDepartamento
        End Get
        Set(ByVal val As String)
            pDepartamento = val
        End Set
    End Property
End Class
