Imports System.Reflection

''' <summary>
''' Answers the message box that an action raises: a Forms timer, ticking inside the box's modal
''' loop, keeps the box's text and closes it with the given result.
''' </summary>
Friend NotInheritable Class DialogAnswer
    Implements IDisposable

    Private WithEvents _timer As New Timer With {.Interval = 50}
    Private ReadOnly _result As DialogResult
    Public Message As String

    Public Sub New(ByVal result As DialogResult)
        _result = result
        _timer.Start()
    End Sub

    Private Sub Answer(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
        Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal)
        If box IsNot Nothing Then
            Message = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
            box.DialogResult = _result
        End If
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _timer.Dispose()
    End Sub
End Class
