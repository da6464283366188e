' Each button handler reads a named value, timesrun, on the Software\geb2 key of the local-machine
' registry and moves it one step along a fixed chain of comparison values. It then opens a new
' form and hides this one. The three handlers share only that registry value, so clicks on any of
' the buttons advance one common count in the same order. When the value equals o or dd, the
' handler shows odr instead and writes nothing, so while the value stays there each later click
' shows odr again. A value matching no branch leaves the screen as it was.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Advances the shared timesrun value by one step and opens a new language form. The lookup and
    ''' the If/ElseIf chain are repeated unchanged in the two handlers below, so any change to the
    ''' step order has to be made in all three to keep the count consistent.
    ''' </summary>
    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        ' A new language instance is built on every click, even when the o or dd branch shows odr
        ' in its place, so some clicks create a form that is never displayed.
        Dim f As language = New language
        Dim newreg As Microsoft.Win32.RegistryKey
        ' The True argument requests write access to Software, and every SetValue call below
        ' depends on it.
        newreg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        ' CreateSubKey opens geb2 if it already exists and creates it otherwise. On a machine
        ' where nothing was written yet, the key starts empty and holds no timesrun value.
        Dim theValue = newreg.CreateSubKey("geb2")
        ' This creates a subkey named timesrun under geb2. The value read and written below is a
        ' separate named value on geb2 itself, not this subkey.
        theValue.CreateSubKey("timesrun")
        ' GetValue returns Nothing when the value is absent and an Object otherwise. gets is
        ' therefore late-bound, and each = below compares it at run time according to the stored
        ' type.
        Dim gets = theValue.GetValue("timesrun")

        ' Each branch matches the current value and writes the next one in the chain, so one click
        ' moves it exactly one step. For example, a stored d is replaced by ee; then the language
        ' form is shown and Form1 is hidden. Branches are tested top to bottom, and only the first
        ' match runs.
        If gets = a1 Then
            theValue.SetValue("timesrun", a)
            f.Show()
            Me.Hide()
        ElseIf gets = a Then
            theValue.SetValue("timesrun", b)
            f.Show()
            Me.Hide()
        ElseIf gets = b Then

            theValue.SetValue("timesrun", c)
            f.Show()
            Me.Hide()
        ElseIf gets = c Then

            theValue.SetValue("timesrun", d)
            f.Show()
            Me.Hide()
        ElseIf gets = d Then
            theValue.SetValue("timesrun", ee)
            f.Show()
            Me.Hide()
        ElseIf gets = ee Then
            theValue.SetValue("timesrun", ff)
            f.Show()
            Me.Hide()
        ElseIf gets = ff Then
            theValue.SetValue("timesrun", g)
            f.Show()
            Me.Hide()
        ElseIf gets = g Then
            theValue.SetValue("timesrun", h)
            f.Show()
            Me.Hide()
        ElseIf gets = h Then
            theValue.SetValue("timesrun", i)
            f.Show()
            Me.Hide()
        ElseIf gets = i Then
            theValue.SetValue("timesrun", j)
            f.Show()
            Me.Hide()
        ElseIf gets = j Then
            theValue.SetValue("timesrun", k)
            f.Show()
            Me.Hide()
        ElseIf gets = k Then
            theValue.SetValue("timesrun", l)
            f.Show()
            Me.Hide()
        ElseIf gets = l Then
            theValue.SetValue("timesrun", m)
            f.Show()
            Me.Hide()
        ElseIf gets = m Then
            theValue.SetValue("timesrun", n)
            f.Show()
            Me.Hide()
        ElseIf gets = n Then
            theValue.SetValue("timesrun", o)
            f.Show()
            Me.Hide()
        ElseIf gets = o Then
            ' At o the value is not rewritten, and odr is shown instead of the language form, so
            ' the count stops at o. The p branch below is entered only when the stored value
            ' already equals p.
            odr.Show()
            Me.Hide()
        ElseIf gets = p Then
            theValue.SetValue("timesrun", q)
            f.Show()
            Me.Hide()
        ElseIf gets = q Then
            theValue.SetValue("timesrun", r)
            f.Show()
            Me.Hide()
        ElseIf gets = r Then
            theValue.SetValue("timesrun", s)
            f.Show()
            Me.Hide()
        ElseIf gets = s Then
            theValue.SetValue("timesrun", t)
            f.Show()
            Me.Hide()
        ElseIf gets = t Then
            theValue.SetValue("timesrun", u)
            f.Show()
            Me.Hide()
        ElseIf gets = u Then
            theValue.SetValue("timesrun", v)
            f.Show()
            Me.Hide()
        ElseIf gets = v Then
            theValue.SetValue("timesrun", w)
            f.Show()
            Me.Hide()
        ElseIf gets = w Then
            theValue.SetValue("timesrun", x)
            f.Show()
            Me.Hide()
        ElseIf gets = x Then
            theValue.SetValue("timesrun", y)
            f.Show()
            Me.Hide()
        ElseIf gets = y Then
            theValue.SetValue("timesrun", z)
            f.Show()
            Me.Hide()
        ElseIf gets = z Then
            theValue.SetValue("timesrun", aa)
            f.Show()
            Me.Hide()
        ElseIf gets = aa Then
            theValue.SetValue("timesrun", bb)
            f.Show()
            Me.Hide()
        ElseIf gets = bb Then
            theValue.SetValue("timesrun", cc)
            f.Show()
            Me.Hide()
        ElseIf gets = cc Then
            theValue.SetValue("timesrun", dd)
            f.Show()
            Me.Hide()
        ElseIf gets = dd Then
            ' dd ends the second chain the same way o ends the first: odr is shown and the value
            ' is left at dd.
            odr.Show()
            Me.Hide()
        End If


    End Sub

    ''' <summary>
    ''' Uses the same step logic as Button31 against the same registry value, but each step opens
    ''' gamecontrol. A click here and a click on Button31 each take one step from the shared count.
    ''' </summary>
    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        ' The local has the same name as its type. A new gamecontrol is created on every click,
        ' including clicks that end on odr.
        Dim gamecontrol As gamecontrol = New gamecontrol
        Dim newreg As Microsoft.Win32.RegistryKey
        newreg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        Dim theValue = newreg.CreateSubKey("geb2")
        theValue.CreateSubKey("timesrun")
        Dim gets = theValue.GetValue("timesrun")

        ' Traced example: if the last write by any of the three handlers was a, the chain reaches
        ' the a case, writes b, shows gamecontrol and hides Form1.
        If gets = a1 Then
            theValue.SetValue("timesrun", a)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = a Then
            theValue.SetValue("timesrun", b)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = b Then

            theValue.SetValue("timesrun", c)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = c Then

            theValue.SetValue("timesrun", d)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = d Then
            theValue.SetValue("timesrun", ee)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = ee Then
            theValue.SetValue("timesrun", ff)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = ff Then
            theValue.SetValue("timesrun", g)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = g Then
            theValue.SetValue("timesrun", h)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = h Then
            theValue.SetValue("timesrun", i)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = i Then
            theValue.SetValue("timesrun", j)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = j Then
            theValue.SetValue("timesrun", k)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = k Then
            theValue.SetValue("timesrun", l)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = l Then
            theValue.SetValue("timesrun", m)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = m Then
            theValue.SetValue("timesrun", n)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = n Then
            theValue.SetValue("timesrun", o)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = o Then
            ' As in Button31, reaching o shows odr without a write, so this button cannot move the
            ' value past o either.
            odr.Show()
            Me.Hide()
        ElseIf gets = p Then
            theValue.SetValue("timesrun", q)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = q Then
            theValue.SetValue("timesrun", r)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = r Then
            theValue.SetValue("timesrun", s)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = s Then
            theValue.SetValue("timesrun", t)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = t Then
            theValue.SetValue("timesrun", u)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = u Then
            theValue.SetValue("timesrun", v)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = v Then
            theValue.SetValue("timesrun", w)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = w Then
            theValue.SetValue("timesrun", x)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = x Then
            theValue.SetValue("timesrun", y)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = y Then
            theValue.SetValue("timesrun", z)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = z Then
            theValue.SetValue("timesrun", aa)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = aa Then
            theValue.SetValue("timesrun", bb)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = bb Then
            theValue.SetValue("timesrun", cc)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = cc Then
            theValue.SetValue("timesrun", dd)
            gamecontrol.Show()
            Me.Hide()
        ElseIf gets = dd Then
            ' At dd this handler shows odr and leaves the value unchanged, the same end as in the
            ' language handler.
            odr.Show()
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Same count and order-form rules as the language button, but it opens the sounds form.
    ''' </summary>
    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        ' The sounds form is created before the registry is read, so it exists even when the click
        ' ends on odr and is never shown.
        Dim sounds As sounds = New sounds
        Dim newreg As Microsoft.Win32.RegistryKey
        newreg = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        ' This is the same geb2 key the other handlers use. Changing the key name here alone would
        ' give this button a count of its own, apart from the other two.
        Dim theValue = newreg.CreateSubKey("geb2")
        theValue.CreateSubKey("timesrun")
        Dim gets = theValue.GetValue("timesrun")

        ' A stored value that equals none of the listed entries falls through to End If. Nothing
        ' is written, no form is shown and Form1 stays visible, so the user sees no response to
        ' the click.
        If gets = a1 Then
            theValue.SetValue("timesrun", a)
            sounds.Show()
            Me.Hide()
        ElseIf gets = a Then
            theValue.SetValue("timesrun", b)
            sounds.Show()
            Me.Hide()
        ElseIf gets = b Then

            theValue.SetValue("timesrun", c)
            sounds.Show()
            Me.Hide()
        ElseIf gets = c Then

            theValue.SetValue("timesrun", d)
            sounds.Show()
            Me.Hide()
        ElseIf gets = d Then
            theValue.SetValue("timesrun", ee)
            sounds.Show()
            Me.Hide()
        ElseIf gets = ee Then
            theValue.SetValue("timesrun", ff)
            sounds.Show()
            Me.Hide()
        ElseIf gets = ff Then
            theValue.SetValue("timesrun", g)
            sounds.Show()
            Me.Hide()
        ElseIf gets = g Then
            theValue.SetValue("timesrun", h)
            sounds.Show()
            Me.Hide()
        ElseIf gets = h Then
            theValue.SetValue("timesrun", i)
            sounds.Show()
            Me.Hide()
        ElseIf gets = i Then
            theValue.SetValue("timesrun", j)
            sounds.Show()
            Me.Hide()
        ElseIf gets = j Then
            theValue.SetValue("timesrun", k)
            sounds.Show()
            Me.Hide()
        ElseIf gets = k Then
            theValue.SetValue("timesrun", l)
            sounds.Show()
            Me.Hide()
        ElseIf gets = l Then
            theValue.SetValue("timesrun", m)
            sounds.Show()
            Me.Hide()
        ElseIf gets = m Then
            theValue.SetValue("timesrun", n)
            sounds.Show()
            Me.Hide()
        ElseIf gets = n Then
            theValue.SetValue("timesrun", o)
            sounds.Show()
            Me.Hide()
        ElseIf gets = o Then
            ' Reaching o here stops the count exactly as in the other two handlers: odr is shown,
            ' Form1 is hidden and timesrun keeps the value o.
            odr.Show()
            Me.Hide()
        ElseIf gets = p Then
            theValue.SetValue("timesrun", q)
            sounds.Show()
            Me.Hide()
        ElseIf gets = q Then
            theValue.SetValue("timesrun", r)
            sounds.Show()
            Me.Hide()
        ElseIf gets = r Then
            theValue.SetValue("timesrun", s)
            sounds.Show()
            Me.Hide()
        ElseIf gets = s Then
            theValue.SetValue("timesrun", t)
            sounds.Show()
            Me.Hide()
        ElseIf gets = t Then
            theValue.SetValue("timesrun", u)
            sounds.Show()
            Me.Hide()
        ElseIf gets = u Then
            theValue.SetValue("timesrun", v)
            sounds.Show()
            Me.Hide()
        ElseIf gets = v Then
            theValue.SetValue("timesrun", w)
            sounds.Show()
            Me.Hide()
        ElseIf gets = w Then
            theValue.SetValue("timesrun", x)
            sounds.Show()
            Me.Hide()
        ElseIf gets = x Then
            theValue.SetValue("timesrun", y)
            sounds.Show()
            Me.Hide()
        ElseIf gets = y Then
            theValue.SetValue("timesrun", z)
            sounds.Show()
            Me.Hide()
        ElseIf gets = z Then
            theValue.SetValue("timesrun", aa)
            sounds.Show()
            Me.Hide()
        ElseIf gets = aa Then
            theValue.SetValue("timesrun", bb)
            sounds.Show()
            Me.Hide()
        ElseIf gets = bb Then
            theValue.SetValue("timesrun", cc)
            sounds.Show()
            Me.Hide()
        ElseIf gets = cc Then
            theValue.SetValue("timesrun", dd)
            sounds.Show()
            Me.Hide()
        ElseIf gets = dd Then
            ' The last case in the chain. odr is shown, and dd is not replaced, so later clicks on
            ' any of the three buttons land here again.
            odr.Show()
            Me.Hide()
        End If
    End Sub
End Class
