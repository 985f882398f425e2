''' <summary>
''' Declares an empty public class; it has no members or behavior.
''' </summary>
Public Class subsidios

End Class
