''' <summary>
''' Declares the class with an empty body, so it adds no members.
''' </summary>
Public Class CONFIGCOS

End Class
