' Three button handlers share one counter, the "timesrun" value under
' HKEY_LOCAL_MACHINE\Software\geb2, and each click moves it one step along a fixed chain of
' members (a1, a, b, c, d, ee, ff, g … n, o and p … dd). Each handler reads the stored value,
' finds its match in an ElseIf chain, writes the next link, then shows its own new form (scheme,
' moviemaker or minesweeper) and hides Form1. Because all three read and write the same value,
' clicks on different buttons advance one shared count. When the stored value equals o or dd,
' nothing is written and odr is shown instead.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens a scheme form after advancing the shared counter. For example, if the stored value
    ''' equals c, this writes d, shows scheme and hides Form1, and the next click on any of the
    ''' three buttons then finds d and writes ee.
    ''' </summary>
    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        ' The form is created before the lookup, so it exists even on paths that show odr or show
        ' nothing.
        Dim tl As New scheme
        Dim mine As Microsoft.Win32.RegistryKey
        Dim minekey As Microsoft.Win32.RegistryKey
        ' OpenSubKey is called with writable set to True because SetValue on the geb2 key needs
        ' write access. Writing under LocalMachine usually needs elevated rights.
        mine = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        ' CreateSubKey opens geb2 if it already exists and creates it otherwise, so the first run
        ' and later runs reach the same key.
        minekey = mine.CreateSubKey("geb2")
        ' This creates or opens a subkey named timesrun under geb2. The counter below is read from
        ' a value of the same name on geb2 itself, not from this subkey.
        Dim firstruntimeE As Microsoft.Win32.RegistryKey = minekey.CreateSubKey("timesrun")
        ' This is typed as Object, so each comparison below is late-bound against a1, a, b and the
        ' rest.
        Dim rege As Object = minekey.GetValue("timesrun")
        Dim new44 As Boolean
        ' The first-link test is stored in a Boolean before branching, while every later link is
        ' compared inline in the ElseIf chain.
        new44 = rege = a1
        If new44 = True Then
            ' The next value is written before the form is shown, so the count has already
            ' advanced even if the new form is closed straight away.
            minekey.SetValue("timesrun", a)
            tl.Show()
            Me.Hide()

        ElseIf rege = a Then
            minekey.SetValue("timesrun", b)
            tl.Show()
            Me.Hide()
        ElseIf rege = b Then
            minekey.SetValue("timesrun", c)
            tl.Show()
            Me.Hide()
        ElseIf rege = c Then
            minekey.SetValue("timesrun", d)
            tl.Show()
            Me.Hide()
        ElseIf rege = d Then
            minekey.SetValue("timesrun", ee)
            tl.Show()
            Me.Hide()
        ElseIf rege = ee Then
            minekey.SetValue("timesrun", ff)
            tl.Show()
            Me.Hide()
        ElseIf rege = ff Then
            minekey.SetValue("timesrun", g)
            tl.Show()
            Me.Hide()
        ElseIf rege = g Then
            minekey.SetValue("timesrun", h)
            tl.Show()
            Me.Hide()
        ElseIf rege = h Then
            minekey.SetValue("timesrun", i)
            tl.Show()
            Me.Hide()
        ElseIf rege = i Then


            minekey.SetValue("timesrun", j)

            tl.Show()
            Me.Hide()
        ElseIf rege = j Then
            minekey.SetValue("timesrun", k)
            tl.Show()
            Me.Hide()
        ElseIf rege = k Then
            minekey.SetValue("timesrun", l)
            tl.Show()
            Me.Hide()
        ElseIf rege = l Then
            minekey.SetValue("timesrun", m)
            tl.Show()
            Me.Hide()
        ElseIf rege = m Then
            minekey.SetValue("timesrun", n)
            tl.Show()
            Me.Hide()
        ElseIf rege = n Then
            minekey.SetValue("timesrun", o)
            tl.Show()
            Me.Hide()
        ElseIf rege = o Then
            ' This branch writes nothing, so the value stays at o. Every later click on any of the
            ' three buttons lands here again and shows odr.
            odr.Show()
            Me.Hide()
        ElseIf rege = p Then
            minekey.SetValue("timesrun", q)
            tl.Show()
            Me.Hide()
        ElseIf rege = q Then
            minekey.SetValue("timesrun", r)
            tl.Show()
            Me.Hide()

        ElseIf rege = r Then
            minekey.SetValue("timesrun", s)
            tl.Show()
            Me.Hide()

        ElseIf rege = s Then
            minekey.SetValue("timesrun", t)
            tl.Show()
            Me.Hide()
        ElseIf rege = t Then
            minekey.SetValue("timesrun", u)
            tl.Show()
            Me.Hide()
        ElseIf rege = u Then
            minekey.SetValue("timesrun", v)
            tl.Show()
            Me.Hide()
        ElseIf rege = v Then
            minekey.SetValue("timesrun", w)
            tl.Show()
            Me.Hide()
        ElseIf rege = w Then
            minekey.SetValue("timesrun", x)
            tl.Show()
            Me.Hide()
        ElseIf rege = x Then
            minekey.SetValue("timesrun", y)
            tl.Show()
            Me.Hide()
        ElseIf rege = y Then
            minekey.SetValue("timesrun", z)
            tl.Show()
            Me.Hide()
        ElseIf rege = z Then
            minekey.SetValue("timesrun", aa)
            tl.Show()
            Me.Hide()
        ElseIf rege = aa Then
            minekey.SetValue("timesrun", bb)
            tl.Show()
            Me.Hide()
        ElseIf rege = bb Then
            minekey.SetValue("timesrun", cc)
            tl.Show()
            Me.Hide()
        ElseIf rege = cc Then
            minekey.SetValue("timesrun", dd)
            tl.Show()
            Me.Hide()
        ElseIf rege = dd Then
            ' Like the o branch, dd leaves the stored value unchanged, so repeated clicks keep
            ' showing odr. A value that matches no link falls through every branch, and then no
            ' form is shown and Form1 stays visible.
            odr.Show()
            Me.Hide()

        End If
    End Sub

    ''' <summary>
    ''' Opens a moviemaker form using the same shared counter and the same chain of links as the
    ''' scheme handler.
    ''' </summary>
    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        ' The form is created fresh on each click, so each successful click opens a new moviemaker
        ' window.
        Dim tlk As New moviemaker
        Dim mine As Microsoft.Win32.RegistryKey
        Dim minekey As Microsoft.Win32.RegistryKey
        mine = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        minekey = mine.CreateSubKey("geb2")
        ' This opens the same timesrun subkey under geb2 as the other handlers, and it is not read
        ' afterwards in this handler.
        Dim firstruntimeF As Microsoft.Win32.RegistryKey = minekey.CreateSubKey("timesrun")
        Dim reh As Object = minekey.GetValue("timesrun")
        Dim new44 As Boolean
        ' The comparison result decides whether the counter starts at a. The remaining links
        ' follow in the same order as in Button26_Click, so both handlers stay in step.
        new44 = reh = a1
        If new44 = True Then
            minekey.SetValue("timesrun", a)
            tlk.Show()
            Me.Hide()

        ElseIf reh = a Then
            minekey.SetValue("timesrun", b)
            tlk.Show()
            Me.Hide()
        ElseIf reh = b Then
            minekey.SetValue("timesrun", c)
            tlk.Show()
            Me.Hide()
        ElseIf reh = c Then
            minekey.SetValue("timesrun", d)
            tlk.Show()
            Me.Hide()
        ElseIf reh = d Then
            minekey.SetValue("timesrun", ee)
            tlk.Show()
            Me.Hide()
        ElseIf reh = ee Then
            minekey.SetValue("timesrun", ff)
            tlk.Show()
            Me.Hide()
        ElseIf reh = ff Then
            minekey.SetValue("timesrun", g)
            tlk.Show()
            Me.Hide()
        ElseIf reh = g Then
            minekey.SetValue("timesrun", h)
            tlk.Show()
            Me.Hide()
        ElseIf reh = h Then
            minekey.SetValue("timesrun", i)
            tlk.Show()
            Me.Hide()
        ElseIf reh = i Then
            minekey.SetValue("timesrun", j)
            tlk.Show()
            Me.Hide()
        ElseIf reh = j Then
            minekey.SetValue("timesrun", k)
            tlk.Show()
            Me.Hide()
        ElseIf reh = k Then
            minekey.SetValue("timesrun", l)
            tlk.Show()
            Me.Hide()
        ElseIf reh = l Then
            minekey.SetValue("timesrun", m)
            tlk.Show()
            Me.Hide()
        ElseIf reh = m Then
            minekey.SetValue("timesrun", n)
            tlk.Show()
            Me.Hide()
        ElseIf reh = n Then
            minekey.SetValue("timesrun", o)
            tlk.Show()
            Me.Hide()
        ElseIf reh = o Then
            ' Reaching o here shows odr instead of moviemaker and leaves the counter unchanged.
            odr.Show()
            Me.Hide()
        ElseIf reh = p Then
            ' From p onward the chain continues link by link to dd, mirroring the scheme handler.
            minekey.SetValue("timesrun", q)
            tlk.Show()
            Me.Hide()
        ElseIf reh = q Then
            minekey.SetValue("timesrun", r)
            tlk.Show()
            Me.Hide()

        ElseIf reh = r Then
            minekey.SetValue("timesrun", s)
            tlk.Show()
            Me.Hide()

        ElseIf reh = s Then
            minekey.SetValue("timesrun", t)
            tlk.Show()
            Me.Hide()
        ElseIf reh = t Then
            minekey.SetValue("timesrun", u)
            tlk.Show()
            Me.Hide()
        ElseIf reh = u Then
            minekey.SetValue("timesrun", v)
            tlk.Show()
            Me.Hide()
        ElseIf reh = v Then
            minekey.SetValue("timesrun", w)
            tlk.Show()
            Me.Hide()
        ElseIf reh = w Then
            minekey.SetValue("timesrun", x)
            tlk.Show()
            Me.Hide()
        ElseIf reh = x Then
            minekey.SetValue("timesrun", y)
            tlk.Show()
            Me.Hide()
        ElseIf reh = y Then
            minekey.SetValue("timesrun", z)
            tlk.Show()
            Me.Hide()
        ElseIf reh = z Then
            minekey.SetValue("timesrun", aa)
            tlk.Show()
            Me.Hide()
        ElseIf reh = aa Then
            minekey.SetValue("timesrun", bb)
            tlk.Show()
            Me.Hide()
        ElseIf reh = bb Then
            minekey.SetValue("timesrun", cc)
            tlk.Show()
            Me.Hide()
        ElseIf reh = cc Then
            minekey.SetValue("timesrun", dd)
            tlk.Show()
            Me.Hide()
        ElseIf reh = dd Then
            odr.Show()
            Me.Hide()
        End If
    End Sub



    ''' <summary>
    ''' Opens a minesweeper form and advances the same shared counter. The number of clicks before
    ''' odr appears depends only on the stored value, not on which of the three buttons is pressed.
    ''' </summary>
    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        ' A new minesweeper instance is created on every click, whatever branch is taken.
        Dim dsd As New minesweeper
        Dim mine As Microsoft.Win32.RegistryKey
        Dim minekey As Microsoft.Win32.RegistryKey
        mine = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        minekey = mine.CreateSubKey("geb2")
        Dim firstruntimeH As Microsoft.Win32.RegistryKey = minekey.CreateSubKey("timesrun")
        ' This is read from geb2, the same key and value name that Button26_Click and
        ' Button36_Click use.
        Dim reg As Object = minekey.GetValue("timesrun")
        Dim new44 As Boolean
        ' Every link from a1 to n and from p to cc maps to exactly one successor. Adding a link
        ' means changing all three handlers the same way so the shared count stays consistent.
        new44 = reg = a1
        If new44 = True Then
            minekey.SetValue("timesrun", a)
            dsd.Show()
            Me.Hide()

        ElseIf reg = a Then
            minekey.SetValue("timesrun", b)
            dsd.Show()
            Me.Hide()
        ElseIf reg = b Then
            minekey.SetValue("timesrun", c)
            dsd.Show()
            Me.Hide()
        ElseIf reg = c Then
            minekey.SetValue("timesrun", d)
            dsd.Show()
            Me.Hide()
        ElseIf reg = d Then
            minekey.SetValue("timesrun", ee)
            dsd.Show()
            Me.Hide()
        ElseIf reg = ee Then
            minekey.SetValue("timesrun", ff)
            dsd.Show()
            Me.Hide()
        ElseIf reg = ff Then
            minekey.SetValue("timesrun", g)
            dsd.Show()
            Me.Hide()
        ElseIf reg = g Then
            minekey.SetValue("timesrun", h)
            dsd.Show()
            Me.Hide()
        ElseIf reg = h Then
            minekey.SetValue("timesrun", i)
            dsd.Show()
            Me.Hide()
        ElseIf reg = i Then
            minekey.SetValue("timesrun", j)
            dsd.Show()
            Me.Hide()
        ElseIf reg = j Then
            minekey.SetValue("timesrun", k)
            dsd.Show()
            Me.Hide()
        ElseIf reg = k Then
            minekey.SetValue("timesrun", l)
            dsd.Show()
            Me.Hide()
        ElseIf reg = l Then
            minekey.SetValue("timesrun", m)
            dsd.Show()
            Me.Hide()
        ElseIf reg = m Then
            minekey.SetValue("timesrun", n)
            dsd.Show()
            Me.Hide()
        ElseIf reg = n Then
            minekey.SetValue("timesrun", o)
            dsd.Show()
            Me.Hide()
        ElseIf reg = o Then
            ' At o this handler switches to odr and writes nothing, matching the other two
            ' handlers.
            odr.Show()
            Me.Hide()
        ElseIf reg = p Then
            minekey.SetValue("timesrun", q)
            dsd.Show()
            Me.Hide()
        ElseIf reg = q Then
            minekey.SetValue("timesrun", r)
            dsd.Show()
            Me.Hide()

        ElseIf reg = r Then
            minekey.SetValue("timesrun", s)
            dsd.Show()
            Me.Hide()

        ElseIf reg = s Then
            minekey.SetValue("timesrun", t)
            dsd.Show()
            Me.Hide()
        ElseIf reg = t Then
            minekey.SetValue("timesrun", u)
            dsd.Show()
            Me.Hide()
        ElseIf reg = u Then
            minekey.SetValue("timesrun", v)
            dsd.Show()
            Me.Hide()
        ElseIf reg = v Then
            minekey.SetValue("timesrun", w)
            dsd.Show()
            Me.Hide()
        ElseIf reg = w Then
            minekey.SetValue("timesrun", x)
            dsd.Show()
            Me.Hide()
        ElseIf reg = x Then
            minekey.SetValue("timesrun", y)
            dsd.Show()
            Me.Hide()
        ElseIf reg = y Then
            minekey.SetValue("timesrun", z)
            dsd.Show()
            Me.Hide()
        ElseIf reg = z Then
            minekey.SetValue("timesrun", aa)
            dsd.Show()
            Me.Hide()
        ElseIf reg = aa Then
            minekey.SetValue("timesrun", bb)
            dsd.Show()
            Me.Hide()
        ElseIf reg = bb Then
            minekey.SetValue("timesrun", cc)
            dsd.Show()
            Me.Hide()
        ElseIf reg = cc Then
            minekey.SetValue("timesrun", dd)
            dsd.Show()
            Me.Hide()
        ElseIf reg = dd Then
            ' dd is the last link and, like o, shows odr without changing the stored value.
            odr.Show()
            Me.Hide()
        End If
    End Sub
End Class
