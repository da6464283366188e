''' <summary>
''' Points Mono's registry at a new folder seeded from stubs/, before anything reads it, so the
''' tests never touch the user's registry.
''' </summary>
<SetUpFixture>
Public Class TemporaryRegistry
    Private ReadOnly folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())

    <OneTimeSetUp>
    Public Sub Seed()
        FileIO.FileSystem.CopyDirectory(IO.Path.Combine(TestContext.CurrentContext.TestDirectory, "registry"), folder)
        Environment.SetEnvironmentVariable("MONO_REGISTRY_PATH", folder)
    End Sub

    <OneTimeTearDown>
    Public Sub Remove()
        IO.Directory.Delete(folder, True)
    End Sub
End Class

''' <summary>The control board as the program shows it, on a machine where the trial is new.</summary>
Public MustInherit Class Board
    ''' <summary>Where every tool button keeps its count.</summary>
    Protected Shared Function Counter() As RegistryKey
        Return Registry.LocalMachine.OpenSubKey("Software", True).CreateSubKey("geb2")
    End Function

    Protected Shared Function ShowBoard() As Ralledex.Form1
        Dim board As New Ralledex.Form1
        board.Show()
        Return board
    End Function

    Protected Shared Function Showing(ByVal type As Type) As Boolean
        Return Application.OpenForms.Cast(Of Form)().Any(Function(f) f.GetType() Is type AndAlso f.Visible)
    End Function

    <SetUp>
    Public Sub NewMachine()
        Counter().DeleteValue("timesrun", False)
    End Sub

    <TearDown>
    Public Sub CloseAll()
        For Each f In Application.OpenForms.Cast(Of Form)().ToArray()
            f.Dispose()
        Next
    End Sub
End Class
