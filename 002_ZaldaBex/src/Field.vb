''' <summary>
''' Holds a private String and Integer, with no members that read or set them.
''' </summary>
Public Class Field
    Private data As String
    Private longitud As Integer

End Class
