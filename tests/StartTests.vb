''' <summary>
''' Starts the real application on a new machine and checks that the control board's title shows
''' fifteen uses left.
''' </summary>
Public Class StartTests
    Inherits Board

    <Test>
    Public Sub StartOnNewMachineShowsControlBoardWithFifteenUsesLeft()
        Dim title As String = Nothing
        ' Run does not return on its own, so a timer polls for the visible board, records its
        ' title and closes it.
        Dim timer As New Timer With {.Interval = 200}
        AddHandler timer.Tick,
            Sub()
                Dim board = Application.OpenForms.OfType(Of Ralledex.Form1)().FirstOrDefault()
                If board IsNot Nothing AndAlso board.Visible Then
                    title = board.Text
                    timer.Stop()
                    board.Close()
                End If
            End Sub
        timer.Start()
        Call New Global.Ralledex.My.MyApplication().Run(New String() {})
        StringAssert.StartsWith("Geek In A Box - Vista", title)
        StringAssert.EndsWith("You have 15 uses left!", title)
    End Sub
End Class
