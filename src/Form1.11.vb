' Runs a trial-use counter and tray behaviour for the main window. The count is a string value
' named timesrun under Software\geb2 in the local-machine registry, and it steps through the chain
' a1, a, b, c, d, ee, ff, g and on to dd, held in the form's fields. Form1_Load fills that chain,
' so it must run before any button compares against it, and it turns the current step into a
' remaining-uses title. Button35 and Button37 each advance the stored value one step, then replace
' this window with another form, or with odr at the chain's end. While the window is hidden, the
' tray icon is what brings it back.
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Its visibility always follows the opposite of the form's visibility, through
    ''' Form1_VisibleChanged.
    ''' </summary>
    Friend WithEvents NotifyIcon1 As System.Windows.Forms.NotifyIcon

    ''' <summary>
    ''' Each click costs one use: the stored step is read, the next step is written, and a new
    ''' hearts window replaces this one. For example, with the value at c, d is written, so the next
    ''' Load shows 11 uses left instead of 12. A value that matches no step falls through with
    ''' nothing written or shown.
    ''' </summary>
    Private Sub Button35_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button35.Click
        ' The instance is created before the checks, even on branches that show odr instead of it.
        Dim hearts As New hearts
        ' A writable open is needed because SetValue writes below this key, and writing under
        ' LocalMachine needs rights to that hive, or the call throws.
        Dim localKey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software", True)
        ' CreateSubKey opens geb2 if it exists and creates it otherwise, so on a first run the key
        ' is empty.
        Dim folderKey As RegistryKey = localKey.CreateSubKey("geb2")
        folderKey.CreateSubKey("timesrun")
        ' GetValue returns Nothing when the value is absent, which the first test catches; these
        ' Object comparisons are late-bound and need Option Strict off.
        Dim Test As Object = folderKey.GetValue("timesrun")
        If Test = a1 Then
            folderKey.SetValue("timesrun", a)
            hearts.Show()
            Me.Hide()
        ElseIf Test = a Then
            folderKey.SetValue("timesrun", b)
            hearts.Show()
            Me.Hide()
        ElseIf Test = b Then
            folderKey.SetValue("timesrun", c)
            hearts.Show()
            Me.Hide()
        ElseIf Test = c Then
            folderKey.SetValue("timesrun", d)
            hearts.Show()
            Me.Hide()
        ElseIf Test = d Then
            folderKey.SetValue("timesrun", ee)
            hearts.Show()
            Me.Hide()
        ElseIf Test = ee Then
            folderKey.SetValue("timesrun", ff)
            hearts.Show()
            Me.Hide()
        ElseIf Test = ff Then
            folderKey.SetValue("timesrun", g)
            hearts.Show()
            Me.Hide()
        ElseIf Test = g Then
            folderKey.SetValue("timesrun", h)
            hearts.Show()
            Me.Hide()
        ElseIf Test = h Then
            folderKey.SetValue("timesrun", i)
            hearts.Show()
            Me.Hide()
        ElseIf Test = i Then
            folderKey.SetValue("timesrun", j)
            hearts.Show()
            Me.Hide()
        ElseIf Test = j Then
            folderKey.SetValue("timesrun", k)
            hearts.Show()
            Me.Hide()
        ElseIf Test = k Then
            folderKey.SetValue("timesrun", l)
            hearts.Show()
            Me.Hide()
        ElseIf Test = l Then
            folderKey.SetValue("timesrun", m)
            hearts.Show()
            Me.Hide()
        ElseIf Test = m Then
            folderKey.SetValue("timesrun", n)
            hearts.Show()
            Me.Hide()
        ElseIf Test = n Then
            folderKey.SetValue("timesrun", o)
            hearts.Show()
            Me.Hide()
        ElseIf Test = o Then
            ' At o this handler writes nothing and opens odr, so a value of o stays o on every
            ' later click here.
            odr.Show()
            Me.Hide()

        ElseIf Test = p Then
            folderKey.SetValue("timesrun", q)
            hearts.Show()
            Me.Hide()
        ElseIf Test = q Then
            folderKey.SetValue("timesrun", r)
            hearts.Show()
            Me.Hide()
        ElseIf Test = r Then
            folderKey.SetValue("timesrun", s)
            hearts.Show()
            Me.Hide()
        ElseIf Test = s Then
            folderKey.SetValue("timesrun", t)
            hearts.Show()
            Me.Hide()
        ElseIf Test = t Then
            folderKey.SetValue("timesrun", u)
            hearts.Show()
            Me.Hide()
        ElseIf Test = u Then
            folderKey.SetValue("timesrun", v)
            hearts.Show()
            Me.Hide()
        ElseIf Test = v Then
            folderKey.SetValue("timesrun", w)
            hearts.Show()
            Me.Hide()
        ElseIf Test = w Then
            folderKey.SetValue("timesrun", x)
            hearts.Show()
            Me.Hide()
        ElseIf Test = x Then
            folderKey.SetValue("timesrun", y)
            hearts.Show()
            Me.Hide()
        ElseIf Test = y Then
            folderKey.SetValue("timesrun", z)
            hearts.Show()
            Me.Hide()
        ElseIf Test = z Then
            folderKey.SetValue("timesrun", aa)
            hearts.Show()
            Me.Hide()
        ElseIf Test = aa Then
            folderKey.SetValue("timesrun", bb)
            hearts.Show()
            Me.Hide()
        ElseIf Test = bb Then
            folderKey.SetValue("timesrun", cc)
            hearts.Show()
            Me.Hide()
        ElseIf Test = cc Then
            folderKey.SetValue("timesrun", dd)
            hearts.Show()
            Me.Hide()
        ElseIf Test = dd Then
            ' dd is the last step, and no further value is written, so every later click at dd
            ' opens odr again.
            odr.Show()
            Me.Hide()

        End If


    End Sub

    ''' <summary>
    ''' Follows the same chain as Button35 but opens a new parental window, and at o it advances to
    ''' p instead of stopping.
    ''' </summary>
    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        Dim parental As New parental
        Dim localKey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software", True)
        Dim folderKey As RegistryKey = localKey.CreateSubKey("geb2")
        folderKey.CreateSubKey("timesrun")
        Dim Test As Object = folderKey.GetValue("timesrun")
        If Test = a1 Then
            folderKey.SetValue("timesrun", a)
            parental.Show()
            Me.Hide()
        ElseIf Test = a Then
            folderKey.SetValue("timesrun", b)
            parental.Show()
            Me.Hide()
        ElseIf Test = b Then
            folderKey.SetValue("timesrun", c)
            parental.Show()
            Me.Hide()
        ElseIf Test = c Then
            folderKey.SetValue("timesrun", d)
            parental.Show()
            Me.Hide()
        ElseIf Test = d Then
            folderKey.SetValue("timesrun", ee)
            parental.Show()
            Me.Hide()
        ElseIf Test = ee Then
            folderKey.SetValue("timesrun", ff)
            parental.Show()
            Me.Hide()
        ElseIf Test = ff Then
            folderKey.SetValue("timesrun", g)
            parental.Show()
            Me.Hide()
        ElseIf Test = g Then
            folderKey.SetValue("timesrun", h)
            parental.Show()
            Me.Hide()
        ElseIf Test = h Then
            folderKey.SetValue("timesrun", i)
            parental.Show()
            Me.Hide()
        ElseIf Test = i Then
            folderKey.SetValue("timesrun", j)
            parental.Show()
            Me.Hide()
        ElseIf Test = j Then
            folderKey.SetValue("timesrun", k)
            parental.Show()
            Me.Hide()
        ElseIf Test = k Then
            folderKey.SetValue("timesrun", l)
            parental.Show()
            Me.Hide()
        ElseIf Test = l Then
            folderKey.SetValue("timesrun", m)
            parental.Show()
            Me.Hide()
        ElseIf Test = m Then
            folderKey.SetValue("timesrun", n)
            parental.Show()
            Me.Hide()
        ElseIf Test = n Then
            folderKey.SetValue("timesrun", o)
            parental.Show()
            Me.Hide()
        ElseIf Test = o Then
            ' This is the branch that carries the count past o into the second half of the chain.
            folderKey.SetValue("timesrun", p)
            parental.Show()
            Me.Hide()

        ElseIf Test = p Then
            folderKey.SetValue("timesrun", q)
            parental.Show()
            Me.Hide()
        ElseIf Test = q Then
            folderKey.SetValue("timesrun", r)
            parental.Show()
            Me.Hide()
        ElseIf Test = r Then
            folderKey.SetValue("timesrun", s)
            parental.Show()
            Me.Hide()
        ElseIf Test = s Then
            folderKey.SetValue("timesrun", t)
            parental.Show()
            Me.Hide()
        ElseIf Test = t Then
            folderKey.SetValue("timesrun", u)
            parental.Show()
            Me.Hide()
        ElseIf Test = u Then
            folderKey.SetValue("timesrun", v)
            parental.Show()
            Me.Hide()
        ElseIf Test = v Then
            folderKey.SetValue("timesrun", w)
            parental.Show()
            Me.Hide()
        ElseIf Test = w Then
            folderKey.SetValue("timesrun", x)
            parental.Show()
            Me.Hide()
        ElseIf Test = x Then
            folderKey.SetValue("timesrun", y)
            parental.Show()
            Me.Hide()
        ElseIf Test = y Then
            folderKey.SetValue("timesrun", z)
            parental.Show()
            Me.Hide()
        ElseIf Test = z Then
            folderKey.SetValue("timesrun", aa)
            parental.Show()
            Me.Hide()
        ElseIf Test = aa Then
            folderKey.SetValue("timesrun", bb)
            parental.Show()
            Me.Hide()
        ElseIf Test = bb Then
            folderKey.SetValue("timesrun", cc)
            parental.Show()
            Me.Hide()
        ElseIf Test = cc Then
            folderKey.SetValue("timesrun", dd)
            parental.Show()
            Me.Hide()
        ElseIf Test = dd Then
            ' The chain ends here for this button too; the value stays dd.
            odr.Show()
            Me.Hide()

        End If
    End Sub

    ''' <summary>
    ''' Restores the window from the tray menu.
    ''' </summary>
    Private Sub OpenControlBoardToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpenControlBoardToolStripMenuItem.Click
        ' Show on the next line also raises VisibleChanged, which sets the icon hidden as well.
        NotifyIcon1.Visible = False
        Me.Show()
        ' Maximized is forced on each restore, whatever state the window had when it was hidden.
        Me.WindowState = FormWindowState.Maximized
    End Sub

    Private Sub ExitToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Application.Exit closes every open form, including this hidden window and any shown odr,
        ' and ends the message loop.
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Double-clicking the tray icon restores the window the same way as the menu item.
    ''' </summary>
    Private Sub NotifyIcon1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotifyIcon1.DoubleClick
        NotifyIcon1.Visible = False
        Me.Show()
        Me.WindowState = FormWindowState.Maximized
    End Sub

    ''' <summary>
    ''' The tray icon shows while this window is hidden, and only then.
    ''' </summary>
    Private Sub Form1_VisibleChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.VisibleChanged
        ' Because of this, each Me.Hide in the button handlers puts the icon in the tray.
        NotifyIcon1.Visible = Not Me.Visible
    End Sub

    ''' <summary>
    ''' Load runs before any click can happen, which is what lets both button handlers compare
    ''' against the filled chain fields and use odr.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The counter's states, all different; a1 stays Nothing, which is what a new machine holds.
        a = "a" : b = "b" : c = "c" : d = "d" : ee = "ee" : ff = "ff" : g = "g" : h = "h" : i = "i" : j = "j" : k = "k" : l = "l" : m = "m" : n = "n" : o = "o" : p = "p" : q = "q" : r = "r" : s = "s" : t = "t" : u = "u" : v = "v" : w = "w" : x = "x" : y = "y" : z = "z" : aa = "aa" : bb = "bb" : cc = "cc" : dd = "dd"
        ' One odr instance is created here and shared by the end branches of both buttons, so
        ' repeated clicks show the same window.
        odr = New order
        Dim key2 As Microsoft.Win32.RegistryKey
        Dim chkvalue2 As Object
        key2 = Microsoft.Win32.Registry.LocalMachine
        ' Reads the machine-wide environment store in the registry rather than the current
        ' process's environment.
        key2 = key2.OpenSubKey("SYSTEM\\CurrentControlSet\\Control\\Session Manager\\Environment")
        chkvalue2 = key2.GetValue("PROCESSOR_ARCHITECTURE")
        ' Only these two exact strings are handled: 64-bit Windows stores "AMD64", 32-bit "x86".
        ' Any other value skips both the exit and the title update, and the form opens normally.
        Select Case chkvalue2
            Case "AMD64"

                ' The window is hidden before the message, so the message box stands alone; hiding
                ' also raises VisibleChanged and shows the tray icon.
                Me.Hide()
                MessageBox.Show("trial version only runs on 32bit Systems")
                ' The exit takes effect once Load returns, so the form is never shown on this
                ' path.
                Application.Exit()
            Case "x86"
                ' Opens the same key path the buttons write to, so the title reflects the step
                ' they last stored.
                Dim localKey As RegistryKey = Registry.LocalMachine.OpenSubKey("Software", True)
                Dim folderKey As RegistryKey = localKey.CreateSubKey("geb2")
                folderKey.CreateSubKey("timesrun")
                ' A missing value reads as Nothing here, and the first branch treats it as a fresh
                ' start.
                Dim Test As Object = folderKey.GetValue("timesrun")
                ' The step maps to a count: a1 gives 15, each later step one fewer, so a gives 14,
                ' c gives 12 and n gives 1. At o the trial reads as expired, and values p through
                ' dd match no branch, so they leave the designer title unchanged.
                If Test = a1 Then
                    ' Space(108) pads the remaining-uses text toward the right edge of the title
                    ' bar.
                    Me.Text = "Geek In A Box - Vista" + Space(108) + "You have 15 uses left!"

                ElseIf Test = a Then
                    Me.Text = "Geek In A Box - Vista" + Space(108) + "You have 14 uses left!"

                ElseIf Test = b Then
                    Me.Text = "Geek In A Box - Vista" + Space(108) + "You have 13 uses left!"

                ElseIf Test = c Then
                    Me.Text = "Geek In A Box - Vista" + Space(108) + "You have 12 uses left!"

                ElseIf Test = d Then
                    Me.Text = "Geek In A Box - Vista" + Space(108) + "You have 11 uses left!"

                ElseIf Test = ee Then
                    Me.Text = "Geek In A Box - Vista" + Space(108) + "You have 10 uses left!"

                ElseIf Test = ff Then
                    Me.Text = "Geek In A Box - Vista" + Space(108) + "You have 9 uses left!"

                ElseIf Test = g Then
                    Me.Text = "Geek In A Box - Vista" + Space(108) + "You have 8 uses left!"

                ElseIf Test = h Then
                    Me.Text = "Geek In A Box - Vista" + Space(108) + "You have 7 uses left!"

                ElseIf Test = i Then
                    Me.Text = "Geek In A Box - Vista" + Space(108) + "You have 6 uses left!"

                ElseIf Test = j Then
                    Me.Text = "Geek In A Box - Vista" + Space(108) + "You have 5 uses left!"

                ElseIf Test = k Then
                    Me.Text = "Geek In A Box - Vista" + Space(108) + "You have 4 uses left!"

                ElseIf Test = l Then
                    Me.Text = "Geek In A Box - Vista" + Space(108) + "You have 3 uses left!"

                ElseIf Test = m Then
                    Me.Text = "Geek In A Box - Vista" + Space(108) + "You have 2 uses left!"

                ElseIf Test = n Then
                    Me.Text = "Geek In A Box - Vista" + Space(108) + "You have 1 uses left!"

                ElseIf Test = o Then
                    ' The padding is 103 spaces here, since the expired text differs in length
                    ' from the count text.
                    Me.Text = "Geek In A Box - Vista" + Space(103) + "Trial period has expired"

                End If

        End Select




    End Sub

    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        Dim url As String
        url = "http://www.vendor-site.example/geek-in-a-box--vista.html"
        ' Process.Start with a URL hands it to the shell, which opens it in the default browser.
        Process.Start(url)
    End Sub
End Class
