' Three button handlers share one run counter, which is stored as the "timesrun" value under
' Software\geb2 in HKEY_LOCAL_MACHINE. On each click a handler reads the stored value and compares
' it with the class fields a1, a, b through dd in a fixed order. It then writes the next field in
' that chain and shows a new Rempro, music or powertimer form while hiding this one. When the
' stored value equals o or dd, the handler shows odr instead and leaves the value unchanged. The
' three handlers differ only in the form they create, so any change to the chain must be made in
' all three.
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' This handler runs one counter step and, when the stored value has a successor in the chain,
    ''' opens a Rempro form.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' The form is constructed before the value is checked, so an instance exists even when the
        ' branch taken shows odr or no branch matches. Only the advancing branches show it.
        Dim f As New Rempro
        Dim hklm3 As RegistryKey
        ' Opening Software for writing under HKEY_LOCAL_MACHINE needs write rights to that hive.
        ' Without them this call raises an exception before anything is read or shown.
        hklm3 = Registry.LocalMachine.OpenSubKey("Software", True)
        ' CreateSubKey opens geb2 if it already exists and creates it otherwise, so the first
        ' click on a fresh machine still gets a writable key.
        Dim tout As RegistryKey = hklm3.CreateSubKey("geb2")
        ' This creates a subkey named timesrun, which is separate from the value of the same name.
        ' The count is read from and written to geb2 itself, never to this subkey.
        Dim ir As RegistryKey = tout.CreateSubKey("timesrun")
        ' GetValue returns Nothing when the value has never been written. The result is held as
        ' Object, so the comparisons below are late bound against each field.
        Dim xxx As Object = tout.GetValue("timesrun")

        ' The branches are tested from top to bottom and only the first match runs. Provided the
        ' fields hold distinct values, each click therefore moves the stored value exactly one
        ' step. Example: a value equal to c writes d and opens the form, and the next click
        ' matches d and writes ee.
        If xxx = a1 Then
            ' The successor is written before the form is shown, so the step is recorded even if
            ' showing the form fails.
            tout.SetValue("timesrun", a)
            f.Show()
            ' Hide keeps this form alive instead of closing it, so it can be shown again later.
            Me.Hide()
        ElseIf xxx = a Then
            tout.SetValue("timesrun", b)
            f.Show()
            Me.Hide()
        ElseIf xxx = b Then
            tout.SetValue("timesrun", c)
            f.Show()
            Me.Hide()
        ElseIf xxx = c Then
            tout.SetValue("timesrun", d)
            f.Show()
            Me.Hide()
        ElseIf xxx = d Then
            tout.SetValue("timesrun", ee)
            f.Show()
            Me.Hide()
        ElseIf xxx = ee Then
            tout.SetValue("timesrun", ff)
            f.Show()
            Me.Hide()

        ElseIf xxx = ff Then
            tout.SetValue("timesrun", g)
            f.Show()
            Me.Hide()
        ElseIf xxx = g Then
            tout.SetValue("timesrun", h)
            f.Show()
            Me.Hide()
        ElseIf xxx = h Then
            tout.SetValue("timesrun", i)
            f.Show()
            Me.Hide()
        ElseIf xxx = i Then
            tout.SetValue("timesrun", j)
            f.Show()
            Me.Hide()
        ElseIf xxx = j Then
            tout.SetValue("timesrun", k)
            f.Show()
            Me.Hide()


        ElseIf xxx = k Then
            tout.SetValue("timesrun", l)
            f.Show()
            Me.Hide()
        ElseIf xxx = l Then
            tout.SetValue("timesrun", m)
            f.Show()
            Me.Hide()
        ElseIf xxx = m Then
            tout.SetValue("timesrun", n)
            f.Show()
            Me.Hide()
        ElseIf xxx = n Then
            tout.SetValue("timesrun", o)
            f.Show()
            Me.Hide()
        ElseIf xxx = o Then
            ' At o the chain stops. Nothing is written, so every later click matches o again and
            ' keeps showing odr instead of the new form.
            odr.Show()
            Me.Hide()

        ElseIf xxx = p Then
            tout.SetValue("timesrun", q)
            f.Show()
            Me.Hide()

        ElseIf xxx = q Then
            tout.SetValue("timesrun", r)
            f.Show()
            Me.Hide()

        ElseIf xxx = r Then
            tout.SetValue("timesrun", s)
            f.Show()
            Me.Hide()
        ElseIf xxx = s Then
            tout.SetValue("timesrun", t)
            f.Show()
            Me.Hide()
        ElseIf xxx = t Then
            tout.SetValue("timesrun", u)
            f.Show()
            Me.Hide()
        ElseIf xxx = u Then
            tout.SetValue("timesrun", v)
            f.Show()
            Me.Hide()

        ElseIf xxx = v Then
            tout.SetValue("timesrun", w)
            f.Show()
            Me.Hide()

        ElseIf xxx = w Then
            tout.SetValue("timesrun", x)
            f.Show()
            Me.Hide()
        ElseIf xxx = x Then
            tout.SetValue("timesrun", y)
            f.Show()
            Me.Hide()
        ElseIf xxx = y Then
            tout.SetValue("timesrun", z)
            f.Show()
            Me.Hide()
        ElseIf xxx = z Then
            tout.SetValue("timesrun", aa)
            f.Show()
            Me.Hide()
        ElseIf xxx = aa Then
            tout.SetValue("timesrun", bb)
            f.Show()
            Me.Hide()

        ElseIf xxx = bb Then
            tout.SetValue("timesrun", cc)
            f.Show()
            Me.Hide()

        ElseIf xxx = cc Then
            tout.SetValue("timesrun", dd)
            f.Show()
            Me.Hide()
        ElseIf xxx = dd Then
            ' dd is the second stop. Like o, it leaves the value unchanged and shows odr on every
            ' further click. If no branch matches at all, nothing is written, no form is shown and
            ' this form stays visible.
            odr.Show()
            Me.Hide()
        End If


    End Sub

    ''' <summary>
    ''' This handler runs the same counter step as Button16_Click, but its advancing branches open a
    ''' music form.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        Dim f As New music
        Dim hklm3 As RegistryKey
        hklm3 = Registry.LocalMachine.OpenSubKey("Software", True)
        ' Button16_Click and Button18_Click use the same key path and value name, so clicks on any
        ' of the three buttons advance one shared counter.
        Dim tout As RegistryKey = hklm3.CreateSubKey("geb2")
        Dim ir As RegistryKey = tout.CreateSubKey("timesrun")
        Dim xxx As Object = tout.GetValue("timesrun")

        ' Example: a stored value equal to n writes o and opens music. The following click matches
        ' o and shows odr instead.
        If xxx = a1 Then
            tout.SetValue("timesrun", a)
            f.Show()
            Me.Hide()
        ElseIf xxx = a Then
            tout.SetValue("timesrun", b)
            f.Show()
            Me.Hide()
        ElseIf xxx = b Then
            tout.SetValue("timesrun", c)
            f.Show()
            Me.Hide()
        ElseIf xxx = c Then
            tout.SetValue("timesrun", d)
            f.Show()
            Me.Hide()
        ElseIf xxx = d Then
            tout.SetValue("timesrun", ee)
            f.Show()
            Me.Hide()
        ElseIf xxx = ee Then
            tout.SetValue("timesrun", ff)
            f.Show()
            Me.Hide()

        ElseIf xxx = ff Then
            tout.SetValue("timesrun", g)
            f.Show()
            Me.Hide()
        ElseIf xxx = g Then
            tout.SetValue("timesrun", h)
            f.Show()
            Me.Hide()
        ElseIf xxx = h Then
            tout.SetValue("timesrun", i)
            f.Show()
            Me.Hide()
        ElseIf xxx = i Then
            tout.SetValue("timesrun", j)
            f.Show()
            Me.Hide()
        ElseIf xxx = j Then
            tout.SetValue("timesrun", k)
            f.Show()
            Me.Hide()


        ElseIf xxx = k Then
            tout.SetValue("timesrun", l)
            f.Show()
            Me.Hide()
        ElseIf xxx = l Then
            tout.SetValue("timesrun", m)
            f.Show()
            Me.Hide()
        ElseIf xxx = m Then
            tout.SetValue("timesrun", n)
            f.Show()
            Me.Hide()
        ElseIf xxx = n Then
            tout.SetValue("timesrun", o)
            f.Show()
            Me.Hide()
        ElseIf xxx = o Then
            ' This stop is reached from a1 after fifteen advancing clicks, counted across all
            ' three buttons, assuming the fields are distinct.
            odr.Show()
            Me.Hide()

        ElseIf xxx = p Then
            tout.SetValue("timesrun", q)
            f.Show()
            Me.Hide()

        ElseIf xxx = q Then
            tout.SetValue("timesrun", r)
            f.Show()
            Me.Hide()

        ElseIf xxx = r Then
            tout.SetValue("timesrun", s)
            f.Show()
            Me.Hide()
        ElseIf xxx = s Then
            tout.SetValue("timesrun", t)
            f.Show()
            Me.Hide()
        ElseIf xxx = t Then
            tout.SetValue("timesrun", u)
            f.Show()
            Me.Hide()
        ElseIf xxx = u Then
            tout.SetValue("timesrun", v)
            f.Show()
            Me.Hide()

        ElseIf xxx = v Then
            tout.SetValue("timesrun", w)
            f.Show()
            Me.Hide()

        ElseIf xxx = w Then
            tout.SetValue("timesrun", x)
            f.Show()
            Me.Hide()
        ElseIf xxx = x Then
            tout.SetValue("timesrun", y)
            f.Show()
            Me.Hide()
        ElseIf xxx = y Then
            tout.SetValue("timesrun", z)
            f.Show()
            Me.Hide()
        ElseIf xxx = z Then
            tout.SetValue("timesrun", aa)
            f.Show()
            Me.Hide()
        ElseIf xxx = aa Then
            tout.SetValue("timesrun", bb)
            f.Show()
            Me.Hide()

        ElseIf xxx = bb Then
            tout.SetValue("timesrun", cc)
            f.Show()
            Me.Hide()

        ElseIf xxx = cc Then
            tout.SetValue("timesrun", dd)
            f.Show()
            Me.Hide()
        ElseIf xxx = dd Then
            ' The same dd stop applies here, so changing the final step means editing this branch
            ' and its two counterparts.
            odr.Show()
            Me.Hide()
        End If


    End Sub

    ''' <summary>
    ''' This handler runs the same counter step again, with its advancing branches opening a
    ''' powertimer form.
    ''' </summary>
    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' As in the other handlers, a fresh powertimer is built on every click, so repeated clicks
        ' open separate windows rather than reusing one.
        Dim f As New powertimer
        Dim hklm3 As RegistryKey
        hklm3 = Registry.LocalMachine.OpenSubKey("Software", True)
        Dim tout As RegistryKey = hklm3.CreateSubKey("geb2")
        Dim ir As RegistryKey = tout.CreateSubKey("timesrun")
        Dim xxx As Object = tout.GetValue("timesrun")

        ' Example: a stored value equal to p writes q. From p it takes fourteen advancing clicks
        ' to reach dd, and the fifteenth click shows odr.
        If xxx = a1 Then
            tout.SetValue("timesrun", a)
            f.Show()
            Me.Hide()
        ElseIf xxx = a Then
            tout.SetValue("timesrun", b)
            f.Show()
            Me.Hide()
        ElseIf xxx = b Then
            tout.SetValue("timesrun", c)
            f.Show()
            Me.Hide()
        ElseIf xxx = c Then
            tout.SetValue("timesrun", d)
            f.Show()
            Me.Hide()
        ElseIf xxx = d Then
            tout.SetValue("timesrun", ee)
            f.Show()
            Me.Hide()
        ElseIf xxx = ee Then
            tout.SetValue("timesrun", ff)
            f.Show()
            Me.Hide()

        ElseIf xxx = ff Then
            tout.SetValue("timesrun", g)
            f.Show()
            Me.Hide()
        ElseIf xxx = g Then
            tout.SetValue("timesrun", h)
            f.Show()
            Me.Hide()
        ElseIf xxx = h Then
            tout.SetValue("timesrun", i)
            f.Show()
            Me.Hide()
        ElseIf xxx = i Then
            tout.SetValue("timesrun", j)
            f.Show()
            Me.Hide()
        ElseIf xxx = j Then
            tout.SetValue("timesrun", k)
            f.Show()
            Me.Hide()


        ElseIf xxx = k Then
            tout.SetValue("timesrun", l)
            f.Show()
            Me.Hide()
        ElseIf xxx = l Then
            tout.SetValue("timesrun", m)
            f.Show()
            Me.Hide()
        ElseIf xxx = m Then
            tout.SetValue("timesrun", n)
            f.Show()
            Me.Hide()
        ElseIf xxx = n Then
            tout.SetValue("timesrun", o)
            f.Show()
            Me.Hide()
        ElseIf xxx = o Then
            ' As in the other two handlers, the value stays at o, so this branch repeats on every
            ' later click.
            odr.Show()
            Me.Hide()

        ElseIf xxx = p Then
            tout.SetValue("timesrun", q)
            f.Show()
            Me.Hide()

        ElseIf xxx = q Then
            tout.SetValue("timesrun", r)
            f.Show()
            Me.Hide()

        ElseIf xxx = r Then
            tout.SetValue("timesrun", s)
            f.Show()
            Me.Hide()
        ElseIf xxx = s Then
            tout.SetValue("timesrun", t)
            f.Show()
            Me.Hide()
        ElseIf xxx = t Then
            tout.SetValue("timesrun", u)
            f.Show()
            Me.Hide()
        ElseIf xxx = u Then
            tout.SetValue("timesrun", v)
            f.Show()
            Me.Hide()

        ElseIf xxx = v Then
            tout.SetValue("timesrun", w)
            f.Show()
            Me.Hide()

        ElseIf xxx = w Then
            tout.SetValue("timesrun", x)
            f.Show()
            Me.Hide()
        ElseIf xxx = x Then
            tout.SetValue("timesrun", y)
            f.Show()
            Me.Hide()
        ElseIf xxx = y Then
            tout.SetValue("timesrun", z)
            f.Show()
            Me.Hide()
        ElseIf xxx = z Then
            tout.SetValue("timesrun", aa)
            f.Show()
            Me.Hide()
        ElseIf xxx = aa Then
            tout.SetValue("timesrun", bb)
            f.Show()
            Me.Hide()

        ElseIf xxx = bb Then
            tout.SetValue("timesrun", cc)
            f.Show()
            Me.Hide()

        ElseIf xxx = cc Then
            tout.SetValue("timesrun", dd)
            f.Show()
            Me.Hide()
        ElseIf xxx = dd Then
            ' This is the final branch of the chain. A value that matches none of the branches
            ' falls through with no write and no form change.
            odr.Show()
            Me.Hide()
        End If
    End Sub
End Class
