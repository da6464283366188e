Public Class serial

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Each click opens a new instance, as useragree does for this form.
        Dim agree As New useragree
        agree.Show()
        Me.Hide()
    End Sub
End Class
