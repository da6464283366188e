' Partial Form1 runs a shared usage counter before opening one of three other forms (calculator,
' clean or spider), each from its own button. The count is kept as the value "timesrun" on the
' LocalMachine key Software\geb2, so all three buttons and all users of the machine advance the
' same stored value. Each handler reads that value, finds it in a fixed chain of fields (a1, a, b,
' … o, then p, q, … dd), writes the next field in the chain, shows its form and hides this one.
' When the value equals o or dd, the form odr is shown instead and nothing is written.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the stored step, advances it by one link of the chain and opens the calculator form in
    ''' place of this one.
    ''' </summary>
    Private Sub Button34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button34.Click
        ' Built on every click, even when the odr branch or no branch runs and this form is never
        ' shown.
        Dim frm As calculator = New calculator()

        Dim hklm As Microsoft.Win32.RegistryKey
        ' The True argument asks for write access to LocalMachine\Software; without it the later
        ' SetValue calls could not store the next step.
        hklm = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        Dim hkcu As Microsoft.Win32.RegistryKey

        ' CreateSubKey opens geb2 when it already exists and creates it otherwise, so repeated
        ' clicks keep reading and writing the same key.
        hkcu = hklm.CreateSubKey("geb2")
        ' Creates a subkey named timesrun; the counter itself is the value of that name on geb2
        ' and is read next, not from this subkey.
        hkcu.CreateSubKey("timesrun")
        Dim timesRun As Object
        ' Typed as Object because the registry returns whatever type was stored, and the
        ' comparisons below run late-bound against each chain field.
        timesRun = hkcu.GetValue("timesrun")
        ' Branches are tested top to bottom and only the first match runs, so if two fields held
        ' equal values the earlier link would win. Example: when the stored value equals c, d is
        ' written and the calculator opens; the next click then matches the d branch and writes
        ' ee. A value matching no field falls through every test and leaves the form as it is.
        If timesRun = a1 Then
            hkcu.SetValue("timesrun", a)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = a Then
            hkcu.SetValue("timesrun", b)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = b Then
            hkcu.SetValue("timesrun", c)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = c Then
            hkcu.SetValue("timesrun", d)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = d Then
            hkcu.SetValue("timesrun", ee)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = ee Then
            hkcu.SetValue("timesrun", ff)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = ff Then
            hkcu.SetValue("timesrun", g)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = g Then
            hkcu.SetValue("timesrun", h)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = h Then
            hkcu.SetValue("timesrun", i)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = i Then
            hkcu.SetValue("timesrun", j)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = j Then
            hkcu.SetValue("timesrun", k)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = k Then
            hkcu.SetValue("timesrun", l)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = l Then
            hkcu.SetValue("timesrun", m)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = m Then
            hkcu.SetValue("timesrun", n)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = n Then
            hkcu.SetValue("timesrun", o)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = o Then
            ' This branch writes nothing, so the value stays at o and every later click from any
            ' of the three buttons lands here again and shows odr.
            odr.Show()
            Me.Hide()
        ElseIf timesRun = p Then
            hkcu.SetValue("timesrun", q)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = q Then
            hkcu.SetValue("timesrun", r)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = r Then
            hkcu.SetValue("timesrun", s)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = s Then
            hkcu.SetValue("timesrun", t)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = t Then
            hkcu.SetValue("timesrun", u)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = u Then
            hkcu.SetValue("timesrun", v)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = v Then
            hkcu.SetValue("timesrun", w)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = w Then
            hkcu.SetValue("timesrun", x)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = x Then
            hkcu.SetValue("timesrun", y)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = y Then
            hkcu.SetValue("timesrun", z)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = z Then
            hkcu.SetValue("timesrun", aa)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = aa Then
            hkcu.SetValue("timesrun", bb)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = bb Then
            hkcu.SetValue("timesrun", cc)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = cc Then
            hkcu.SetValue("timesrun", dd)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = dd Then
            ' Second stopping point of the chain: dd is left stored, so each later click opens odr
            ' as the o branch does.
            odr.Show()
            Me.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Same counter logic as the calculator handler, but the form shown on a matching step is
    ''' clean.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        ' A fresh clean instance is made on each click, so every matching click opens a new
        ' window, not the one shown earlier.
        Dim frm As clean = New clean()

        Dim hklm As Microsoft.Win32.RegistryKey
        ' Opens the same LocalMachine location as the calculator button, so clicks here and there
        ' advance one shared count.
        hklm = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        Dim hkcu As Microsoft.Win32.RegistryKey

        hkcu = hklm.CreateSubKey("geb2")
        ' Same subkey creation as the other handlers; harmless when it already exists, since
        ' CreateSubKey then just opens it.
        hkcu.CreateSubKey("timesrun")
        Dim timesRun As Object
        timesRun = hkcu.GetValue("timesrun")
        ' Same ordered chain as Button34_Click; each handler keeps its own copy, so any change to
        ' the links has to be made in all three to keep them in step.
        If timesRun = a1 Then
            ' The next step is written before the form is shown, so the count has already moved on
            ' even if showing the form then fails.
            hkcu.SetValue("timesrun", a)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = a Then
            hkcu.SetValue("timesrun", b)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = b Then
            hkcu.SetValue("timesrun", c)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = c Then
            hkcu.SetValue("timesrun", d)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = d Then
            hkcu.SetValue("timesrun", ee)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = ee Then
            hkcu.SetValue("timesrun", ff)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = ff Then
            hkcu.SetValue("timesrun", g)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = g Then
            hkcu.SetValue("timesrun", h)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = h Then
            hkcu.SetValue("timesrun", i)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = i Then
            hkcu.SetValue("timesrun", j)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = j Then
            hkcu.SetValue("timesrun", k)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = k Then
            hkcu.SetValue("timesrun", l)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = l Then
            hkcu.SetValue("timesrun", m)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = m Then
            hkcu.SetValue("timesrun", n)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = n Then
            hkcu.SetValue("timesrun", o)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = o Then
            ' Shows odr and writes nothing, so this state persists across clicks and across the
            ' other two buttons.
            odr.Show()
            Me.Hide()
        ElseIf timesRun = p Then
            ' Reached only when the stored value already equals p, because no branch of the chain
            ' writes p.
            hkcu.SetValue("timesrun", q)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = q Then
            hkcu.SetValue("timesrun", r)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = r Then
            hkcu.SetValue("timesrun", s)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = s Then
            hkcu.SetValue("timesrun", t)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = t Then
            hkcu.SetValue("timesrun", u)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = u Then
            hkcu.SetValue("timesrun", v)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = v Then
            hkcu.SetValue("timesrun", w)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = w Then
            hkcu.SetValue("timesrun", x)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = x Then
            hkcu.SetValue("timesrun", y)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = y Then
            hkcu.SetValue("timesrun", z)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = z Then
            hkcu.SetValue("timesrun", aa)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = aa Then
            hkcu.SetValue("timesrun", bb)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = bb Then
            hkcu.SetValue("timesrun", cc)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = cc Then
            hkcu.SetValue("timesrun", dd)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = dd Then
            ' End of the second segment; dd stays stored and odr opens on each later click.
            odr.Show()
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Same counter logic again, with spider as the form opened on a matching step.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        ' Created before the registry is read, whether or not it is used.
        Dim frm As spider = New spider()

        Dim hklm As Microsoft.Win32.RegistryKey
        hklm = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)
        Dim hkcu As Microsoft.Win32.RegistryKey

        ' Same geb2 key as the other two buttons, so a step taken here is seen by the next click
        ' on any of them.
        hkcu = hklm.CreateSubKey("geb2")
        hkcu.CreateSubKey("timesrun")
        Dim timesRun As Object
        timesRun = hkcu.GetValue("timesrun")
        ' Same first-match comparison chain; for example a stored a1 becomes a and opens spider,
        ' while a stored value matching none of the fields leaves everything unchanged.
        If timesRun = a1 Then
            hkcu.SetValue("timesrun", a)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = a Then
            hkcu.SetValue("timesrun", b)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = b Then
            hkcu.SetValue("timesrun", c)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = c Then
            hkcu.SetValue("timesrun", d)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = d Then
            hkcu.SetValue("timesrun", ee)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = ee Then
            hkcu.SetValue("timesrun", ff)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = ff Then
            hkcu.SetValue("timesrun", g)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = g Then
            hkcu.SetValue("timesrun", h)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = h Then
            hkcu.SetValue("timesrun", i)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = i Then
            hkcu.SetValue("timesrun", j)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = j Then
            hkcu.SetValue("timesrun", k)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = k Then
            hkcu.SetValue("timesrun", l)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = l Then
            hkcu.SetValue("timesrun", m)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = m Then
            hkcu.SetValue("timesrun", n)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = n Then
            hkcu.SetValue("timesrun", o)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = o Then
            ' The o branch shows odr without writing, matching the other two handlers.
            odr.Show()
            Me.Hide()
        ElseIf timesRun = p Then
            hkcu.SetValue("timesrun", q)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = q Then
            hkcu.SetValue("timesrun", r)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = r Then
            hkcu.SetValue("timesrun", s)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = s Then
            hkcu.SetValue("timesrun", t)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = t Then
            hkcu.SetValue("timesrun", u)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = u Then
            hkcu.SetValue("timesrun", v)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = v Then
            hkcu.SetValue("timesrun", w)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = w Then
            hkcu.SetValue("timesrun", x)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = x Then
            hkcu.SetValue("timesrun", y)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = y Then
            hkcu.SetValue("timesrun", z)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = z Then
            hkcu.SetValue("timesrun", aa)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = aa Then
            hkcu.SetValue("timesrun", bb)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = bb Then
            hkcu.SetValue("timesrun", cc)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = cc Then
            hkcu.SetValue("timesrun", dd)
            frm.Show()
            Me.Hide()
        ElseIf timesRun = dd Then
            ' Final link: with dd stored, every later click from any button opens odr.
            odr.Show()
            Me.Hide()
        End If
    End Sub

End Class
