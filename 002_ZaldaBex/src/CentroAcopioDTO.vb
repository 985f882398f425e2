''' <summary>
''' Holds a collection-centre id and name as two string properties over private fields. There are no
''' checks, so each getter returns the last value set, or Nothing if none was set.
''' </summary>
Public Class CentroAcopioDTO

#Region "Properties"

    Private nombreCentroAcopio As String
    Private idcentroAcopio As String

    Public Property CentroAcopioId As String
        Get
            Return idcentroAcopio
        End Get
        Set(value As String)
            idcentroAcopio = value
        End Set
    End Property

    Public Property CentroAcopioNombre As String
        Get
            Return nombreCentroAcopio
        End Get
        Set(value As String)
            nombreCentroAcopio = value
        End Set
    End Property

#End Region

End Class
