Namespace My
    Partial Friend Class MyApplication

        Public Sub New()
            MyBase.New(ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.SaveMySettingsOnExit = True
            ' Closing Form1 ends the program even if other forms remain open.
            Me.ShutdownStyle = ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = My.Forms.Form1
        End Sub

        Private Sub MyApplication_Startup(ByVal sender As Object,
                                          ByVal e As ApplicationServices.StartupEventArgs) _
            Handles Me.Startup
            Dim SplashScreen As New splash
            SplashScreen.Show()
            ' Forces an immediate paint, because Sleep blocks this thread and the splash would
            ' otherwise show unpainted. Under Mono the window paints only once its pending
            ' messages are handled, so DoEvents comes first.
            Application.DoEvents()
            SplashScreen.Update()
            System.Threading.Thread.Sleep(3000) ' Simulates loading things
            SplashScreen.Opacity = 0.9
            SplashScreen.Close()
        End Sub
    End Class
End Namespace
