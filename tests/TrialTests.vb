Imports Ralledex

''' <summary>
''' Each test reads timesrun back from the registry and compares it with Form1's fields a, o, p and
''' dd rather than with numbers written out.
''' </summary>
Public Class TrialTests
    Inherits Board

    ''' <summary>Each tool button of Form1 and the window its handler opens.</summary>
    Private Shared ReadOnly Tools As New Dictionary(Of String, Type) From {
        {"Button44", GetType(Restore)}, {"Button1", GetType(Desktop)}, {"Button2", GetType(screensaver)},
        {"Button3", GetType(Password)}, {"Button4", GetType(security)}, {"Button5", GetType(volume)},
        {"Button6", GetType(defrag)}, {"Button7", GetType(homepage)}, {"Button25", GetType(welcomecenter)},
        {"Button16", GetType(Rempro)}, {"Button17", GetType(music)}, {"Button18", GetType(powertimer)},
        {"Button39", GetType(comname)}, {"Button43", GetType(internethistory)}, {"Button19", GetType(screensize)},
        {"Button20", GetType(fonts)}, {"Button21", GetType(networkset)}, {"Button22", GetType(solitare)},
        {"Button26", GetType(scheme)}, {"Button36", GetType(moviemaker)}, {"Button28", GetType(minesweeper)},
        {"Button29", GetType(mouse)}, {"Button24", GetType(sleep)}, {"Button23", GetType(fontsize)},
        {"Button34", GetType(calculator)}, {"Button33", GetType(clean)}, {"Button32", GetType(spider)},
        {"Button31", GetType(language)}, {"Button30", GetType(gamecontrol)}, {"Button27", GetType(sounds)},
        {"Button35", GetType(hearts)}, {"Button37", GetType(parental)}}

    ''' <summary>
    ''' A name that is not a direct child of the board yields Nothing here, and the click then
    ''' throws NullReferenceException.
    ''' </summary>
    Private Shared Sub Click(ByVal board As Form1, ByVal button As String)
        CType(board.Controls(button), Button).PerformClick()
    End Sub

    <Test>
    Public Sub ToolButtonOnNewMachineCountsOneUseAndOpensItsOwnTool()
        For Each tool In Tools
            ' SetUp clears the count only once per test, so each pass clears it again to start
            ' from a new machine.
            NewMachine()
            Dim board = ShowBoard()
            Click(board, tool.Key)
            Assert.That(Counter().GetValue("timesrun"), [Is].EqualTo(board.a), tool.Key)
            Assert.That(Showing(tool.Value), tool.Key)
            Assert.That(board.Visible, [Is].False, tool.Key)
            ' Disposing every form between passes stops Showing from finding the previous pass's
            ' tool window.
            CloseAll()
        Next
    End Sub

    <Test>
    Public Sub AtOMostButtonsShowTheOrderWindowAndSomeGoOnToP()
        Dim board = ShowBoard()
        ' At o, Button34 gets the order window instead of its tool, and the stored value stays at
        ' o.
        Counter().SetValue("timesrun", board.o)
        Click(board, "Button34")
        Assert.That(Showing(GetType(order)))
        Assert.That(Showing(GetType(calculator)), [Is].False)
        Assert.That(Counter().GetValue("timesrun"), [Is].EqualTo(board.o))

        ' The first click hid the board, so it is shown before the next click.
        board.Show()
        Click(board, "Button1")
        Assert.That(Showing(GetType(Desktop)))
        ' Button1 is not refused at o: it opens its tool and moves the stored value on to p.
        Assert.That(Counter().GetValue("timesrun"), [Is].EqualTo(board.p))
    End Sub

    <Test>
    Public Sub AtDdEveryButtonShowsTheOrderWindowAndWritesNothing()
        For Each tool In Tools
            ' No NewMachine here, since each pass overwrites the count with dd itself.
            Dim board = ShowBoard()
            Counter().SetValue("timesrun", board.dd)
            Click(board, tool.Key)
            Assert.That(Showing(GetType(order)), tool.Key)
            Assert.That(Showing(tool.Value), [Is].False, tool.Key)
            Assert.That(Counter().GetValue("timesrun"), [Is].EqualTo(board.dd), tool.Key)
            CloseAll()
        Next
    End Sub

    <Test>
    Public Sub OrderWindowShowsAgainAfterTheUserLeftIt()
        Dim board = ShowBoard()
        Counter().SetValue("timesrun", board.dd)
        Click(board, "Button20")
        ' order's FormClosing handler turns this close into a hide, so odr stays usable.
        board.odr.Close()
        Assert.That(board.odr.Visible, [Is].False)

        board.Show()
        Click(board, "Button20")
        ' The kept instance shows again; a disposed form could not.
        Assert.That(board.odr.Visible)
    End Sub

    <Test>
    Public Sub StoredValueThatMatchesNoStateDoesNothing()
        Counter().SetValue("timesrun", "no such state")
        Dim board = ShowBoard()
        Click(board, "Button44")
        ' An unrecognised value is left as stored, the board stays visible and no tool opens.
        Assert.That(Counter().GetValue("timesrun"), [Is].EqualTo("no such state"))
        Assert.That(board.Visible)
        Assert.That(Showing(GetType(Restore)), [Is].False)
    End Sub

    <Test>
    Public Sub TitleAfterRestartAgreesWithTheStoredCount()
        Dim board = ShowBoard()
        ' From no stored count, this one click drops the next board's title from 15 to 14 uses
        ' left.
        Click(board, "Button1")
        StringAssert.EndsWith("You have 14 uses left!", ShowBoard().Text)

        ' A fresh Form1 builds its title from the stored value, which at o reads as expired.
        Counter().SetValue("timesrun", board.o)
        StringAssert.EndsWith("Trial period has expired", ShowBoard().Text)
    End Sub
End Class
