' Builds sine and cosine rule solvers around a caller-supplied ISolution and returns them through
' their ISineLaw and ICosineLaw interfaces.
Option Strict On
Public NotInheritable Class RuleFactory
    Public Shared Function CreateSineRule(ByVal solution As TriangleTrig.ISolution(Of TriangleTrig.ITriangle)) As TriangleTrig.Interfaces.ISineLaw
        Return New TriangleTrig.SineRule(solution)
    End Function
    Public Shared Function CreateCosineRule(ByVal solution As TriangleTrig.ISolution(Of TriangleTrig.ITriangle)) As TriangleTrig.Interfaces.ICosineLaw
        Return New TriangleTrig.CosineRule(solution)
    End Function
End Class
