''' <summary>
''' Opens from the main form's Button3 under the cosine rule, and its body adds nothing.
''' </summary>
Public Class COSQ

End Class
