''' <summary>
''' Pairs a code of any type with a description, and both can be changed after construction.
''' </summary>
Public Class ItemCombo
    Private mCodigo As Object
    Private mDescripcion As Object

    Public Property Codigo() As Object
        Get
            Return Me.mCodigo
        End Get
        Set(ByVal Value As Object)
            Me.mCodigo = Value
        End Set
    End Property

    Public Property Descripcion() As String
        Get
            Return Me.mDescripcion
        End Get
        Set(ByVal Value As String)
            Me.mDescripcion = Value
        End Set
    End Property

    Public Sub New(ByVal InitCodigo As Object, ByVal InitDescripcion As String)
        Me.mCodigo = InitCodigo
        Me.mDescripcion = InitDescripcion
    End Sub

End Class
