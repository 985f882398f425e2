''' <summary>
''' Holds a display text and a value, both fixed in the constructor. ToString returns the text, so a
''' list control that shows objects displays the text while Value keeps the code.
''' </summary>
Public Class item
    Private mText As String
    Private mValue As String
    Public Sub New(ByVal pText As String, ByVal pValue As String)
        mText = pText
        mValue = pValue
    End Sub
    Public ReadOnly Property Text() As String
        Get
            Return mText
        End Get
    End Property
    Public ReadOnly Property Value() As String
        Get
            Return mValue
        End Get
    End Property
    Public Overrides Function ToString() As String
        Return mText
    End Function
End Class
