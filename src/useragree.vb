''' <summary>
''' Clicking Button1 shows a new serial form, then hides this one without closing it.
''' </summary>
Public Class useragree

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim registration As New serial
        registration.Show()
        Me.Hide()
    End Sub
End Class
