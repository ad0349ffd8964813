''' <summary>
''' Opens when the rule changes while a box holds a value; its body adds nothing.
''' </summary>
Public Class ClearNote

End Class
