''' <summary>
''' Declares the class with an empty body and contributes no members here.
''' </summary>
Public Class TORLEDORCONFI

End Class
