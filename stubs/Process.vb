''' <summary>
''' Stand-in, built only off Windows, for the one member of System.Diagnostics.Process that the
''' web page button calls. Debian's Mono 6.8 cannot open an address with Process.Start(url); here
''' the address goes to xdg-open as one argument, the way Windows' shell hands it to the default
''' browser, and xdg-open opens it in the desktop's browser or with the command in BROWSER.
''' </summary>
Public Class Process
    Public Shared Function Start(ByVal fileName As String) As System.Diagnostics.Process
        Return System.Diagnostics.Process.Start("xdg-open", """" & fileName & """")
    End Function
End Class
