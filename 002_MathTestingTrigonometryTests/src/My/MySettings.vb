' Gives the partial My.MySettings class a public parameterless constructor.
Namespace My
    
    Partial Friend NotInheritable Class MySettings
        
        Public Sub New()
            MyBase.New
        End Sub
    End Class
End Namespace
