''' <summary>
''' One of the windows the main form's menu and buttons open, and its body is empty.
''' </summary>
Public Class SPECIALTHANKS

End Class
