' Button handlers that count uses of three feature windows in one shared registry value and open
' either the chosen feature window or the odr form. Each handler opens a writable HKLM\Software
' key, opens or creates its geb2 subkey, and reads the timesrun value. The value is matched
' against the form's fields a1, a, b and onward to dd, and the handler writes the next field in
' that chain. Because all three handlers read and advance the same value, clicks on any of the
' buttons add up together. Matching o or dd opens odr without writing, so every later click on any
' of the three buttons keeps opening odr.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Counts one use and opens a comname window, unless the shared count has reached o or dd. In
    ''' that case it opens odr instead.
    ''' </summary>
    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        ' The window is created before the count is checked, but it is shown only in the branches
        ' that advance the count; the o and dd branches and an unmatched value leave it unshown.
        Dim cn As New comname
        ' Opening a LocalMachine key with writable set to True needs write access to that hive, so
        ' this line can throw when the process lacks that right.
        Dim softwareKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        ' CreateSubKey opens geb2 if it already exists and creates it otherwise, so the first
        ' click on a fresh machine still gets a usable key.
        Dim appKey As Microsoft.Win32.RegistryKey = softwareKey.CreateSubKey("geb2")
        ' This creates or opens a subkey named timesrun under geb2. The count read and written
        ' below is a value of the same name on geb2 itself, not data in this subkey.
        appKey.CreateSubKey("timesrun")
        ' The value is kept as Object and compared with the form's fields through late-bound
        ' equality, so its stored kind and theirs must compare equal for any branch to match.
        Dim runCount As Object = appKey.GetValue("timesrun")

        ' The branches are tested in order and the first equal field wins. If two fields held
        ' equal values, the earlier branch would always be taken. If the value matches no field,
        ' for example because it is missing, nothing is written or shown.
        If runCount = a1 Then
            ' The chain of writes runs a1→a→b→c→d→ee→ff→g→…→n→o. From a1 it takes fifteen
            ' advancing clicks to reach o. The sixteenth click lands in the o branch and opens
            ' odr. For example, five clicks here plus ten on Button43 also reach o.
            appKey.SetValue("timesrun", a)
            cn.Show()
            ' Hiding this form only after Show keeps the new window visible while the main form
            ' leaves the screen. The main form is hidden, not closed, so its state stays alive.
            Me.Hide()
        ElseIf runCount = a Then
            appKey.SetValue("timesrun", b)
            cn.Show()
            Me.Hide()
        ElseIf runCount = b Then
            appKey.SetValue("timesrun", c)
            cn.Show()
            Me.Hide()
        ElseIf runCount = c Then
            appKey.SetValue("timesrun", d)
            cn.Show()
            Me.Hide()
        ElseIf runCount = d Then
            appKey.SetValue("timesrun", ee)
            cn.Show()
            Me.Hide()
        ElseIf runCount = ee Then
            appKey.SetValue("timesrun", ff)
            cn.Show()
            Me.Hide()
        ElseIf runCount = ff Then
            appKey.SetValue("timesrun", g)
            cn.Show()
            Me.Hide()
        ElseIf runCount = g Then
            appKey.SetValue("timesrun", h)
            cn.Show()
            Me.Hide()
        ElseIf runCount = h Then
            appKey.SetValue("timesrun", i)
            cn.Show()
            Me.Hide()
        ElseIf runCount = i Then
            appKey.SetValue("timesrun", j)
            cn.Show()
            Me.Hide()
        ElseIf runCount = j Then
            appKey.SetValue("timesrun", k)
            cn.Show()
            Me.Hide()
        ElseIf runCount = k Then
            appKey.SetValue("timesrun", l)
            cn.Show()
            Me.Hide()
        ElseIf runCount = l Then
            appKey.SetValue("timesrun", m)
            cn.Show()
            Me.Hide()
        ElseIf runCount = m Then
            appKey.SetValue("timesrun", n)
            cn.Show()
            Me.Hide()
        ElseIf runCount = n Then
            appKey.SetValue("timesrun", o)
            cn.Show()
            Me.Hide()
        ElseIf runCount = o Then
            ' At o no new value is written, so the count stays at o and every later click on any
            ' of the three buttons comes back to this branch.
            odr.Show()
            Me.Hide()
        ElseIf runCount = p Then
            appKey.SetValue("timesrun", q)
            cn.Show()
            Me.Hide()
        ElseIf runCount = q Then
            appKey.SetValue("timesrun", r)
            cn.Show()
            Me.Hide()
        ElseIf runCount = r Then
            appKey.SetValue("timesrun", s)
            cn.Show()
            Me.Hide()
        ElseIf runCount = s Then
            appKey.SetValue("timesrun", t)
            cn.Show()
            Me.Hide()
        ElseIf runCount = t Then
            appKey.SetValue("timesrun", u)
            cn.Show()
            Me.Hide()
        ElseIf runCount = u Then
            appKey.SetValue("timesrun", v)
            cn.Show()
            Me.Hide()
        ElseIf runCount = v Then
            appKey.SetValue("timesrun", w)
            cn.Show()
            Me.Hide()
        ElseIf runCount = w Then
            appKey.SetValue("timesrun", x)
            cn.Show()
            Me.Hide()
        ElseIf runCount = x Then
            appKey.SetValue("timesrun", y)
            cn.Show()
            Me.Hide()
        ElseIf runCount = y Then
            appKey.SetValue("timesrun", z)
            cn.Show()
            Me.Hide()
        ElseIf runCount = z Then
            appKey.SetValue("timesrun", aa)
            cn.Show()
            Me.Hide()
        ElseIf runCount = aa Then
            appKey.SetValue("timesrun", bb)
            cn.Show()
            Me.Hide()
        ElseIf runCount = bb Then
            appKey.SetValue("timesrun", cc)
            cn.Show()
            Me.Hide()
        ElseIf runCount = cc Then
            appKey.SetValue("timesrun", dd)
            cn.Show()
            Me.Hide()
        ElseIf runCount = dd Then
            ' dd ends the second run exactly as o ends the first: odr is shown and the value is
            ' left unchanged.
            odr.Show()
            Me.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Counts a use in the same shared value and opens an internethistory window; apart from the
    ''' window it creates, its logic matches Button39_Click step for step.
    ''' </summary>
    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        ' The variable keeps the name cn even though it holds a different form type here.
        Dim cn As New internethistory
        Dim softwareKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        Dim appKey As Microsoft.Win32.RegistryKey = softwareKey.CreateSubKey("geb2")
        appKey.CreateSubKey("timesrun")
        ' This reads the count that Button39 and Button19 also advance, so the branch taken
        ' depends on clicks on all three buttons.
        Dim runCount As Object = appKey.GetValue("timesrun")

        ' Each advancing branch writes the next value before showing the window. A failed registry
        ' write would throw before the window opens, so no use goes uncounted.
        If runCount = a1 Then
            appKey.SetValue("timesrun", a)
            cn.Show()
            Me.Hide()
        ElseIf runCount = a Then
            appKey.SetValue("timesrun", b)
            cn.Show()
            Me.Hide()
        ElseIf runCount = b Then
            appKey.SetValue("timesrun", c)
            cn.Show()
            Me.Hide()
        ElseIf runCount = c Then
            appKey.SetValue("timesrun", d)
            cn.Show()
            Me.Hide()
        ElseIf runCount = d Then
            appKey.SetValue("timesrun", ee)
            cn.Show()
            Me.Hide()
        ElseIf runCount = ee Then
            appKey.SetValue("timesrun", ff)
            cn.Show()
            Me.Hide()
        ElseIf runCount = ff Then
            appKey.SetValue("timesrun", g)
            cn.Show()
            Me.Hide()
        ElseIf runCount = g Then
            appKey.SetValue("timesrun", h)
            cn.Show()
            Me.Hide()
        ElseIf runCount = h Then
            appKey.SetValue("timesrun", i)
            cn.Show()
            Me.Hide()
        ElseIf runCount = i Then
            appKey.SetValue("timesrun", j)
            cn.Show()
            Me.Hide()
        ElseIf runCount = j Then
            appKey.SetValue("timesrun", k)
            cn.Show()
            Me.Hide()
        ElseIf runCount = k Then
            appKey.SetValue("timesrun", l)
            cn.Show()
            Me.Hide()
        ElseIf runCount = l Then
            appKey.SetValue("timesrun", m)
            cn.Show()
            Me.Hide()
        ElseIf runCount = m Then
            appKey.SetValue("timesrun", n)
            cn.Show()
            Me.Hide()
        ElseIf runCount = n Then
            appKey.SetValue("timesrun", o)
            cn.Show()
            Me.Hide()
        ElseIf runCount = o Then
            ' As in the other handlers, reaching o opens odr without advancing the count.
            odr.Show()
            Me.Hide()
        ElseIf runCount = p Then
            appKey.SetValue("timesrun", q)
            cn.Show()
            Me.Hide()
        ElseIf runCount = q Then
            appKey.SetValue("timesrun", r)
            cn.Show()
            Me.Hide()
        ElseIf runCount = r Then
            appKey.SetValue("timesrun", s)
            cn.Show()
            Me.Hide()
        ElseIf runCount = s Then
            appKey.SetValue("timesrun", t)
            cn.Show()
            Me.Hide()
        ElseIf runCount = t Then
            appKey.SetValue("timesrun", u)
            cn.Show()
            Me.Hide()
        ElseIf runCount = u Then
            appKey.SetValue("timesrun", v)
            cn.Show()
            Me.Hide()
        ElseIf runCount = v Then
            appKey.SetValue("timesrun", w)
            cn.Show()
            Me.Hide()
        ElseIf runCount = w Then
            appKey.SetValue("timesrun", x)
            cn.Show()
            Me.Hide()
        ElseIf runCount = x Then
            appKey.SetValue("timesrun", y)
            cn.Show()
            Me.Hide()
        ElseIf runCount = y Then
            appKey.SetValue("timesrun", z)
            cn.Show()
            Me.Hide()
        ElseIf runCount = z Then
            appKey.SetValue("timesrun", aa)
            cn.Show()
            Me.Hide()
        ElseIf runCount = aa Then
            appKey.SetValue("timesrun", bb)
            cn.Show()
            Me.Hide()
        ElseIf runCount = bb Then
            appKey.SetValue("timesrun", cc)
            cn.Show()
            Me.Hide()
        ElseIf runCount = cc Then
            appKey.SetValue("timesrun", dd)
            cn.Show()
            Me.Hide()
        ElseIf runCount = dd Then
            ' Reaching dd shows odr and leaves the value unchanged.
            odr.Show()
            Me.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Counts a use in the same shared value and opens a screensize window; only the window it
    ''' creates differs from the other two handlers.
    ''' </summary>
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        Dim cn As New screensize
        ' The same registry path is used as in the other handlers; if the paths differed, this
        ' button would keep a separate count.
        Dim softwareKey As Microsoft.Win32.RegistryKey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        Dim appKey As Microsoft.Win32.RegistryKey = softwareKey.CreateSubKey("geb2")
        appKey.CreateSubKey("timesrun")
        ' With a count of c, for example, the c branch below writes d and opens screensize. The
        ' next click on any of the three buttons then starts from d.
        Dim runCount As Object = appKey.GetValue("timesrun")

        ' An unmatched value here also leaves the click without any visible effect, since no Else
        ' branch exists.
        If runCount = a1 Then
            appKey.SetValue("timesrun", a)
            cn.Show()
            Me.Hide()
        ElseIf runCount = a Then
            appKey.SetValue("timesrun", b)
            cn.Show()
            Me.Hide()
        ElseIf runCount = b Then
            appKey.SetValue("timesrun", c)
            cn.Show()
            Me.Hide()
        ElseIf runCount = c Then
            appKey.SetValue("timesrun", d)
            cn.Show()
            Me.Hide()
        ElseIf runCount = d Then
            appKey.SetValue("timesrun", ee)
            cn.Show()
            Me.Hide()
        ElseIf runCount = ee Then
            appKey.SetValue("timesrun", ff)
            cn.Show()
            Me.Hide()
        ElseIf runCount = ff Then
            appKey.SetValue("timesrun", g)
            cn.Show()
            Me.Hide()
        ElseIf runCount = g Then
            appKey.SetValue("timesrun", h)
            cn.Show()
            Me.Hide()
        ElseIf runCount = h Then
            appKey.SetValue("timesrun", i)
            cn.Show()
            Me.Hide()
        ElseIf runCount = i Then
            appKey.SetValue("timesrun", j)
            cn.Show()
            Me.Hide()
        ElseIf runCount = j Then
            appKey.SetValue("timesrun", k)
            cn.Show()
            Me.Hide()
        ElseIf runCount = k Then
            appKey.SetValue("timesrun", l)
            cn.Show()
            Me.Hide()
        ElseIf runCount = l Then
            appKey.SetValue("timesrun", m)
            cn.Show()
            Me.Hide()
        ElseIf runCount = m Then
            appKey.SetValue("timesrun", n)
            cn.Show()
            Me.Hide()
        ElseIf runCount = n Then
            appKey.SetValue("timesrun", o)
            cn.Show()
            Me.Hide()
        ElseIf runCount = o Then
            ' The o branch shows odr without a write, so this handler also ends its run at o.
            odr.Show()
            Me.Hide()
        ElseIf runCount = p Then
            appKey.SetValue("timesrun", q)
            cn.Show()
            Me.Hide()
        ElseIf runCount = q Then
            appKey.SetValue("timesrun", r)
            cn.Show()
            Me.Hide()
        ElseIf runCount = r Then
            appKey.SetValue("timesrun", s)
            cn.Show()
            Me.Hide()
        ElseIf runCount = s Then
            appKey.SetValue("timesrun", t)
            cn.Show()
            Me.Hide()
        ElseIf runCount = t Then
            appKey.SetValue("timesrun", u)
            cn.Show()
            Me.Hide()
        ElseIf runCount = u Then
            appKey.SetValue("timesrun", v)
            cn.Show()
            Me.Hide()
        ElseIf runCount = v Then
            appKey.SetValue("timesrun", w)
            cn.Show()
            Me.Hide()
        ElseIf runCount = w Then
            appKey.SetValue("timesrun", x)
            cn.Show()
            Me.Hide()
        ElseIf runCount = x Then
            appKey.SetValue("timesrun", y)
            cn.Show()
            Me.Hide()
        ElseIf runCount = y Then
            appKey.SetValue("timesrun", z)
            cn.Show()
            Me.Hide()
        ElseIf runCount = z Then
            appKey.SetValue("timesrun", aa)
            cn.Show()
            Me.Hide()
        ElseIf runCount = aa Then
            appKey.SetValue("timesrun", bb)
            cn.Show()
            Me.Hide()
        ElseIf runCount = bb Then
            appKey.SetValue("timesrun", cc)
            cn.Show()
            Me.Hide()
        ElseIf runCount = cc Then
            appKey.SetValue("timesrun", dd)
            cn.Show()
            Me.Hide()
        ElseIf runCount = dd Then
            ' Reaching dd shows odr and leaves the value unchanged.
            odr.Show()
            Me.Hide()
        End If
    End Sub
End Class
