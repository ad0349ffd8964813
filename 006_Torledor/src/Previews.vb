''' <summary>
''' One of the windows the main form's menu and buttons open, and its body adds no members.
''' </summary>
Public Class Previews

End Class
