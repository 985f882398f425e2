''' <summary>
''' Declares SplashScreen2 with no members or handlers in its body.
''' </summary>
Public Class SplashScreen2

End Class
