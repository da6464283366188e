Public Class TrayTests
    Inherits Board

    <Test>
    Public Sub TrayIconBringsTheBoardBackAndExitClosesEveryWindow()
        Dim board = ShowBoard()
        Assert.That(board.NotifyIcon1.Visible, [Is].False)

        board.Button1.PerformClick()
        Assert.That(board.Visible, [Is].False)
        Assert.That(board.NotifyIcon1.Visible)

        ' Mono reports no window as maximized (it asks the window manager), so only this is seen.
        board.OpenControlBoardToolStripMenuItem.PerformClick()
        Assert.That(board.Visible)
        Assert.That(board.NotifyIcon1.Visible, [Is].False)

        board.ExitToolStripMenuItem.PerformClick()
        Assert.That(Application.OpenForms.Count, [Is].EqualTo(0))
    End Sub
End Class
