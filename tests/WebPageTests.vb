''' <summary>
''' Checks that Form1's Button40 hands the vendor's page address to a browser while the board stays
''' open. A shell script named in BROWSER plays the browser and writes the address it gets to a
''' file, and the test polls for up to ten seconds because the browser runs as a separate process.
''' </summary>
Public Class WebPageTests
    Inherits Board

    <Test>
    Public Sub WebSiteHandsTheVendorsAddressToTheBrowserAndTheBoardStaysOpen()
        ' The test's own browser: a command in BROWSER that writes the address it gets to a file.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Dim browser = IO.Path.Combine(folder, "browser.sh")
        Dim received = IO.Path.Combine(folder, "address")
        ' Writing to a .part file and then renaming it keeps the poll from reading a half-written
        ' address.
        IO.File.WriteAllText(browser, "printf %s ""$1"" > """ & received & ".part"" && mv """ & received & ".part"" """ & received & """" & vbLf)
        Environment.SetEnvironmentVariable("BROWSER", "sh " & browser)
        Try
            Dim board = ShowBoard()
            board.Button40.PerformClick()
            Dim deadline = DateTime.Now.AddSeconds(10)
            Do Until IO.File.Exists(received) OrElse DateTime.Now > deadline
                Threading.Thread.Sleep(100)
            Loop
            Assert.That(IO.File.Exists(received), "the browser got no address")
            Assert.That(IO.File.ReadAllText(received), [Is].EqualTo("http://www.vendor-site.example/geek-in-a-box--vista.html"))
            Assert.That(board.Visible)
        Finally
            Environment.SetEnvironmentVariable("BROWSER", Nothing)
            IO.Directory.Delete(folder, True)
        End Try
    End Sub
End Class
