Public Class order

    Private Sub order_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        ' Form1 keeps this one instance in odr and shows it again on every later click, so the
        ' user leaving it hides it instead of disposing it. Application.Exit still closes it.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim registration As New serial
        registration.Show()
        Me.Hide()
    End Sub
End Class
