Public Class useragree

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each click opens a new instance.
        Dim as4 As New serial
        as4.Show()
        ' Hidden rather than closed, so this form is not disposed.
        Me.Hide()
    End Sub
End Class
