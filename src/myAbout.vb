''' <summary>
''' The OK button hides this form rather than closing it.
''' </summary>
Public Class myAbout
    Private Sub But_OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles But_OK.Click
        Me.Hide()
    End Sub
End Class
