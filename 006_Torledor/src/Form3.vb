Public Class Form3

    Private Sub SaveSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSettings.Click
        ' Hidden, not closed, so the default instance keeps DecimalsUpDown's value.
        Me.Hide()
    End Sub
End Class
