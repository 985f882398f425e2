' Keeps four string values, Celular, IdTransaccion, Valor and Estado, as get/set properties over
' private fields. Nothing is validated or converted, so each getter returns exactly what was last
' set, or Nothing if it was never set.
Imports Newtonsoft.Json

Public Class AsistenciaDTO

#Region "AsistenciaDTO"
    Private pCelular As String
    Private pIdTransaccion As String
    Private pValor As String
    Private pEstado As String
#End Region

#Region "Metodos Get"
    Public Property Celular() As String
        Get
            Return pCelular
        End Get
        Set(ByVal value As String)
            pCelular = value
        End Set
    End Property

    Public Property IdTransaccion() As String
        Get
            Return pIdTransaccion
        End Get
        Set(ByVal value As String)
            pIdTransaccion = value
        End Set
    End Property

    ''' <summary>
    ''' Valor stays a string, so any caller that needs a number has to parse it itself.
    ''' </summary>
    Public Property Valor() As String
        Get
            Return pValor
        End Get
        Set(ByVal value As String)
            pValor = value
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
#End Region

End Class
