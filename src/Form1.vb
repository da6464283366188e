' Counts uses of three tools in one registry value and, once that count reaches its last step,
' shows the order form instead of the tool. Each of the three button handlers opens
' HKEY_LOCAL_MACHINE\Software\geb2 and reads its value named timesrun. It finds which of the
' ordered string fields a1, a, b through dd that value equals, writes the next field back, then
' shows its own new form and hides this one. All three read and write the same value, so clicks on
' any of them advance one shared count.
Imports Microsoft.Win32.RegistryKey
Imports Microsoft.Win32
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Variables"
    ''' <summary>
    ''' Ordered steps of the use counter, read left to right: a1 is the first step and dd the last.
    ''' Each handler compares the stored value with these in that order and stores the one after the
    ''' match. From a1 there are 30 writes before the value equals dd, so the 31st click reaches the
    ''' order form. Changing a value here changes what every handler accepts. If two fields held
    ''' equal values, the earlier branch would always win.
    ''' </summary>
    Public a1, a, b, c, d, ee, ff, g, h, i, j, k, l, m, n, o, p, q, r, s, t, u, v, w, x, y, z, aa, bb, cc, dd As String

    ''' <summary>
    ''' Shown instead of a tool once the counter holds dd. Created in Form1_Load.
    ''' </summary>
    Public odr As order
#End Region


    ''' <summary>
    ''' Opens the Restore tool after advancing the shared counter by one step. Once the counter
    ''' holds dd it shows odr instead and writes nothing, so the value stays at dd and every later
    ''' click lands there again.
    ''' </summary>
    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        Dim rest As New Restore
        ' Writable handle on HKEY_LOCAL_MACHINE\Software, which the SetValue calls below depend
        ' on. CreateSubKey opens an existing geb2 key rather than replacing it, so the stored
        ' count carries over between runs.
        Dim reg As RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        Dim test As Microsoft.Win32.RegistryKey = reg.CreateSubKey("geb2")
        Dim subKeyForTimesRunv2 As Microsoft.Win32.RegistryKey = test.CreateSubKey("timesrun")
        ' The count is read from geb2 itself, not from the timesrun subkey created above. It comes
        ' back as Object and is Nothing when the value has not been written yet.
        Dim times As Object = test.GetValue("timesrun")

        ' The chain is checked top to bottom and the first match wins, and each branch stores the
        ' field after the one it matched. For example, a stored value equal to c is replaced by d.
        ' The comparison is late bound because times is an Object.
        If times = a1 Then
            test.SetValue("timesrun", a)
            ' The value is written before the forms change, so the step is already saved even if
            ' the new form is closed at once. This form is only hidden, not closed, so it stays
            ' alive behind the new one.
            rest.Show()
            Me.Hide()
        ElseIf times = a Then
            test.SetValue("timesrun", b)
            rest.Show()
            Me.Hide()
        ElseIf times = b Then
            test.SetValue("timesrun", c)
            rest.Show()
            Me.Hide()
        ElseIf times = c Then
            test.SetValue("timesrun", d)
            rest.Show()
            Me.Hide()
        ElseIf times = d Then
            test.SetValue("timesrun", ee)
            rest.Show()
            Me.Hide()
        ElseIf times = ee Then
            test.SetValue("timesrun", ff)
            rest.Show()
            Me.Hide()
        ElseIf times = ff Then
            test.SetValue("timesrun", g)
            rest.Show()
            Me.Hide()
        ElseIf times = g Then
            test.SetValue("timesrun", h)
            rest.Show()
            Me.Hide()
        ElseIf times = h Then
            test.SetValue("timesrun", i)
            rest.Show()
            Me.Hide()
        ElseIf times = i Then
            test.SetValue("timesrun", j)
            rest.Show()
            Me.Hide()
        ElseIf times = j Then
            test.SetValue("timesrun", k)
            rest.Show()
            Me.Hide()
        ElseIf times = k Then
            test.SetValue("timesrun", l)
            rest.Show()
            Me.Hide()
        ElseIf times = l Then
            test.SetValue("timesrun", m)
            rest.Show()
            Me.Hide()
        ElseIf times = m Then
            test.SetValue("timesrun", n)
            rest.Show()
            Me.Hide()
        ElseIf times = n Then
            test.SetValue("timesrun", o)
            rest.Show()
            Me.Hide()
        ElseIf times = o Then
            test.SetValue("timesrun", p)
            rest.Show()
            Me.Hide()
        ElseIf times = p Then
            test.SetValue("timesrun", q)
            rest.Show()
            Me.Hide()
        ElseIf times = q Then
            test.SetValue("timesrun", r)
            rest.Show()
            Me.Hide()
        ElseIf times = r Then
            test.SetValue("timesrun", s)
            rest.Show()
            Me.Hide()
        ElseIf times = s Then
            test.SetValue("timesrun", t)
            rest.Show()
            Me.Hide()
        ElseIf times = t Then
            test.SetValue("timesrun", u)
            rest.Show()
            Me.Hide()
        ElseIf times = u Then
            test.SetValue("timesrun", v)
            rest.Show()
            Me.Hide()
        ElseIf times = v Then
            test.SetValue("timesrun", w)
            rest.Show()
            Me.Hide()
        ElseIf times = w Then
            test.SetValue("timesrun", x)
            rest.Show()
            Me.Hide()
        ElseIf times = x Then
            test.SetValue("timesrun", y)
            rest.Show()
            Me.Hide()
        ElseIf times = y Then
            test.SetValue("timesrun", z)
            rest.Show()
            Me.Hide()
        ElseIf times = z Then
            test.SetValue("timesrun", aa)
            rest.Show()
            Me.Hide()
        ElseIf times = aa Then
            test.SetValue("timesrun", bb)
            rest.Show()
            Me.Hide()
        ElseIf times = bb Then
            test.SetValue("timesrun", cc)
            rest.Show()
            Me.Hide()
        ElseIf times = cc Then
            ' Last increment: after this write the counter equals dd, and the next click on any of
            ' the three buttons goes to odr instead.
            test.SetValue("timesrun", dd)
            rest.Show()
            Me.Hide()
        ElseIf times = dd Then
            ' Terminal branch: odr is shown without a SetValue, and the Restore instance made at
            ' the top of the handler is never shown.
            odr.Show()
            Me.Hide()


        End If
    End Sub

    ''' <summary>
    ''' Same counter logic as the Restore handler, here opening the Desktop tool. Because it shares
    ''' geb2\timesrun, a Desktop click after several Restore clicks continues from where those left
    ''' off.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim desk As New Desktop
        Dim reg As RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        Dim test As Microsoft.Win32.RegistryKey = reg.CreateSubKey("geb2")
        Dim subKeyForTimesRunv2 As Microsoft.Win32.RegistryKey = test.CreateSubKey("timesrun")
        ' Reads the step that this click consumes; a value written by either of the other handlers
        ' is matched here the same way.
        Dim times As Object = test.GetValue("timesrun")

        ' Example: if the last click on any button stored a, this click matches the second branch,
        ' stores b and shows Desktop.
        If times = a1 Then
            test.SetValue("timesrun", a)
            desk.Show()
            Me.Hide()
        ElseIf times = a Then
            test.SetValue("timesrun", b)
            desk.Show()
            Me.Hide()
        ElseIf times = b Then
            test.SetValue("timesrun", c)
            desk.Show()
            Me.Hide()
        ElseIf times = c Then
            test.SetValue("timesrun", d)
            desk.Show()
            Me.Hide()
        ElseIf times = d Then
            test.SetValue("timesrun", ee)
            desk.Show()
            Me.Hide()
        ElseIf times = ee Then
            test.SetValue("timesrun", ff)
            desk.Show()
            Me.Hide()
        ElseIf times = ff Then
            test.SetValue("timesrun", g)
            desk.Show()
            Me.Hide()
        ElseIf times = g Then
            test.SetValue("timesrun", h)
            desk.Show()
            Me.Hide()
        ElseIf times = h Then
            test.SetValue("timesrun", i)
            desk.Show()
            Me.Hide()
        ElseIf times = i Then
            test.SetValue("timesrun", j)
            desk.Show()
            Me.Hide()
        ElseIf times = j Then
            test.SetValue("timesrun", k)
            desk.Show()
            Me.Hide()
        ElseIf times = k Then
            test.SetValue("timesrun", l)
            desk.Show()
            Me.Hide()
        ElseIf times = l Then
            test.SetValue("timesrun", m)
            desk.Show()
            Me.Hide()
        ElseIf times = m Then
            test.SetValue("timesrun", n)
            desk.Show()
            Me.Hide()
        ElseIf times = n Then
            test.SetValue("timesrun", o)
            desk.Show()
            Me.Hide()
        ElseIf times = o Then
            test.SetValue("timesrun", p)
            desk.Show()
            Me.Hide()
        ElseIf times = p Then
            test.SetValue("timesrun", q)
            desk.Show()
            Me.Hide()
        ElseIf times = q Then
            test.SetValue("timesrun", r)
            desk.Show()
            Me.Hide()
        ElseIf times = r Then
            test.SetValue("timesrun", s)
            desk.Show()
            Me.Hide()
        ElseIf times = s Then
            test.SetValue("timesrun", t)
            desk.Show()
            Me.Hide()
        ElseIf times = t Then
            test.SetValue("timesrun", u)
            desk.Show()
            Me.Hide()
        ElseIf times = u Then
            test.SetValue("timesrun", v)
            desk.Show()
            Me.Hide()
        ElseIf times = v Then
            test.SetValue("timesrun", w)
            desk.Show()
            Me.Hide()
        ElseIf times = w Then
            test.SetValue("timesrun", x)
            desk.Show()
            Me.Hide()
        ElseIf times = x Then
            test.SetValue("timesrun", y)
            desk.Show()
            Me.Hide()
        ElseIf times = y Then
            test.SetValue("timesrun", z)
            desk.Show()
            Me.Hide()
        ElseIf times = z Then
            test.SetValue("timesrun", aa)
            desk.Show()
            Me.Hide()
        ElseIf times = aa Then
            test.SetValue("timesrun", bb)
            desk.Show()
            Me.Hide()
        ElseIf times = bb Then
            test.SetValue("timesrun", cc)
            desk.Show()
            Me.Hide()
        ElseIf times = cc Then
            test.SetValue("timesrun", dd)
            desk.Show()
            Me.Hide()
        ElseIf times = dd Then
            ' At dd the Desktop form is not shown; odr replaces it and the counter is left
            ' unchanged.
            odr.Show()
            Me.Hide()


        End If
    End Sub

    ''' <summary>
    ''' Same counter logic again, opening the screensaver form. All three handlers must keep the
    ''' same field order, or a step written by one would lead to a different next step in another.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim s1 As New screensaver
        Dim reg As RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        Dim test As Microsoft.Win32.RegistryKey = reg.CreateSubKey("geb2")
        Dim subKeyForTimesRunv2 As Microsoft.Win32.RegistryKey = test.CreateSubKey("timesrun")
        ' Shared count read. A stored value that matches none of the fields matches no branch, so
        ' the click neither writes nor switches forms.
        Dim times As Object = test.GetValue("timesrun")

        If times = a1 Then
            test.SetValue("timesrun", a)
            s1.Show()
            Me.Hide()
        ElseIf times = a Then
            test.SetValue("timesrun", b)
            s1.Show()
            Me.Hide()
        ElseIf times = b Then
            test.SetValue("timesrun", c)
            s1.Show()
            Me.Hide()
        ElseIf times = c Then
            test.SetValue("timesrun", d)
            s1.Show()
            Me.Hide()
        ElseIf times = d Then
            test.SetValue("timesrun", ee)
            s1.Show()
            Me.Hide()
        ElseIf times = ee Then
            test.SetValue("timesrun", ff)
            s1.Show()
            Me.Hide()
        ElseIf times = ff Then
            test.SetValue("timesrun", g)
            s1.Show()
            Me.Hide()
        ElseIf times = g Then
            test.SetValue("timesrun", h)
            s1.Show()
            Me.Hide()
        ElseIf times = h Then
            test.SetValue("timesrun", i)
            s1.Show()
            Me.Hide()
        ElseIf times = i Then
            test.SetValue("timesrun", j)
            s1.Show()
            Me.Hide()
        ElseIf times = j Then
            test.SetValue("timesrun", k)
            s1.Show()
            Me.Hide()
        ElseIf times = k Then
            test.SetValue("timesrun", l)
            s1.Show()
            Me.Hide()
        ElseIf times = l Then
            test.SetValue("timesrun", m)
            s1.Show()
            Me.Hide()
        ElseIf times = m Then
            test.SetValue("timesrun", n)
            s1.Show()
            Me.Hide()
        ElseIf times = n Then
            test.SetValue("timesrun", o)
            s1.Show()
            Me.Hide()
        ElseIf times = o Then
            test.SetValue("timesrun", p)
            s1.Show()
            Me.Hide()
        ElseIf times = p Then
            test.SetValue("timesrun", q)
            s1.Show()
            Me.Hide()
        ElseIf times = q Then
            test.SetValue("timesrun", r)
            s1.Show()
            Me.Hide()
        ElseIf times = r Then
            test.SetValue("timesrun", s)
            s1.Show()
            Me.Hide()
        ElseIf times = s Then
            test.SetValue("timesrun", t)
            s1.Show()
            Me.Hide()
        ElseIf times = t Then
            test.SetValue("timesrun", u)
            s1.Show()
            Me.Hide()
        ElseIf times = u Then
            test.SetValue("timesrun", v)
            s1.Show()
            Me.Hide()
        ElseIf times = v Then
            test.SetValue("timesrun", w)
            s1.Show()
            Me.Hide()
        ElseIf times = w Then
            test.SetValue("timesrun", x)
            s1.Show()
            Me.Hide()
        ElseIf times = x Then
            test.SetValue("timesrun", y)
            s1.Show()
            Me.Hide()
        ElseIf times = y Then
            test.SetValue("timesrun", z)
            s1.Show()
            Me.Hide()
        ElseIf times = z Then
            test.SetValue("timesrun", aa)
            s1.Show()
            Me.Hide()
        ElseIf times = aa Then
            test.SetValue("timesrun", bb)
            s1.Show()
            Me.Hide()
        ElseIf times = bb Then
            test.SetValue("timesrun", cc)
            s1.Show()
            Me.Hide()
        ElseIf times = cc Then
            ' Step from cc to dd, shared with the other two handlers: whichever button makes this
            ' write, the following click on any of them shows odr.
            test.SetValue("timesrun", dd)
            s1.Show()
            Me.Hide()
        ElseIf times = dd Then
            ' Order form in place of the screensaver. As in the other handlers, odr is shown
            ' rather than created here, so the same instance is reused on every click after the
            ' counter is exhausted.
            odr.Show()
            Me.Hide()


        End If
    End Sub
End Class
