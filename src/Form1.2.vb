' Three button handlers share one counter kept in the registry value "timesrun" under
' LocalMachine\Software\geb2. Each click reads that value, finds it in a fixed chain of fields
' running from a1 to dd, writes the next field in the chain back, then shows a new form and hides
' this one. Button3 opens Password, Button4 opens security and Button5 opens volume, but all three
' advance the same value, so clicks on any of them count toward the same end. Once the value
' equals dd, nothing more is written and odr is shown instead.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens Password while advancing the shared counter by one step. Worked case, assuming the
    ''' fields hold distinct values: with the stored value equal to a1, thirty clicks spread over
    ''' any of the three buttons move it to dd, and the thirty-first click shows odr without writing
    ''' anything.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The form is built before the registry is read, so an instance exists even on the paths
        ' that never show it: the dd branch and a stored value outside the chain.
        Dim frm As New Password
        Dim hkey As Microsoft.Win32.RegistryKey
        Dim hsubkey As Microsoft.Win32.RegistryKey
        ' Passing True asks for a writable key, which needs write access to LocalMachine\Software.
        ' The next statement calls CreateSubKey directly on the returned key, so the handler
        ' depends on this call returning one.
        hkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)


        ' CreateSubKey opens geb2 if it already exists and creates it otherwise, so whichever
        ' button is clicked first sets up the key that the counter lives under.
        hsubkey = hkey.CreateSubKey("geb2")

        ' This makes a subkey named timesrun beneath geb2. It is separate from the value of the
        ' same name that is read and written below, and it does not touch that value.
        hsubkey.CreateSubKey("timesrun")
        Dim xx As Object

        ' GetValue returns Nothing when the value has never been written. Because xx is typed
        ' Object, each comparison below is resolved at run time against the type of the field it
        ' is tested against.
        xx = hsubkey.GetValue("timesrun")

        ' The branches are tested in order and the first match wins, so if two fields in the chain
        ' held equal values, the earlier branch would be taken. Each branch stores the next field
        ' in the order a1, a, b, c, d, ee, ff, g through cc, dd, then shows frm and hides Me. If
        ' the value matches no field, no branch runs, nothing is written and Form1 stays visible.
        If xx = a1 Then
            ' The step is written before the new form appears, so it is already recorded in the
            ' registry whatever the user then does with that form.
            hsubkey.SetValue("timesrun", a)
            frm.Show()
            Me.Hide()
        ElseIf xx = a Then
            hsubkey.SetValue("timesrun", b)
            frm.Show()
            Me.Hide()
        ElseIf xx = b Then
            hsubkey.SetValue("timesrun", c)
            frm.Show()
            Me.Hide()
        ElseIf xx = c Then
            hsubkey.SetValue("timesrun", d)
            frm.Show()
            Me.Hide()
        ElseIf xx = d Then
            hsubkey.SetValue("timesrun", ee)
            frm.Show()
            Me.Hide()
        ElseIf xx = ee Then
            hsubkey.SetValue("timesrun", ff)
            frm.Show()
            Me.Hide()
        ElseIf xx = ff Then
            hsubkey.SetValue("timesrun", g)
            frm.Show()
            Me.Hide()
        ElseIf xx = g Then
            hsubkey.SetValue("timesrun", h)
            frm.Show()
            Me.Hide()
        ElseIf xx = h Then
            hsubkey.SetValue("timesrun", i)
            frm.Show()
            Me.Hide()
        ElseIf xx = i Then
            hsubkey.SetValue("timesrun", j)
            frm.Show()
            Me.Hide()
        ElseIf xx = j Then
            hsubkey.SetValue("timesrun", k)
            frm.Show()
            Me.Hide()
        ElseIf xx = k Then
            hsubkey.SetValue("timesrun", l)
            frm.Show()
            Me.Hide()
        ElseIf xx = l Then
            hsubkey.SetValue("timesrun", m)
            frm.Show()
            Me.Hide()
        ElseIf xx = m Then
            hsubkey.SetValue("timesrun", n)
            frm.Show()
            Me.Hide()
        ElseIf xx = n Then
            hsubkey.SetValue("timesrun", o)
            frm.Show()
            Me.Hide()
        ElseIf xx = o Then
            hsubkey.SetValue("timesrun", p)
            frm.Show()
            Me.Hide()
        ElseIf xx = p Then
            hsubkey.SetValue("timesrun", q)
            frm.Show()
            Me.Hide()
        ElseIf xx = q Then
            hsubkey.SetValue("timesrun", r)
            frm.Show()
            Me.Hide()
        ElseIf xx = r Then
            hsubkey.SetValue("timesrun", s)
            frm.Show()
            Me.Hide()
        ElseIf xx = s Then
            hsubkey.SetValue("timesrun", t)
            frm.Show()
            Me.Hide()
        ElseIf xx = t Then
            hsubkey.SetValue("timesrun", u)
            frm.Show()
            Me.Hide()
        ElseIf xx = u Then
            hsubkey.SetValue("timesrun", v)
            frm.Show()
            Me.Hide()
        ElseIf xx = v Then
            hsubkey.SetValue("timesrun", w)
            frm.Show()
            Me.Hide()
        ElseIf xx = w Then
            hsubkey.SetValue("timesrun", x)
            frm.Show()
            Me.Hide()
        ElseIf xx = x Then
            hsubkey.SetValue("timesrun", y)
            frm.Show()
            Me.Hide()
        ElseIf xx = y Then
            hsubkey.SetValue("timesrun", z)
            frm.Show()
            Me.Hide()
        ElseIf xx = z Then
            hsubkey.SetValue("timesrun", aa)
            frm.Show()
            Me.Hide()
        ElseIf xx = aa Then
            hsubkey.SetValue("timesrun", bb)
            frm.Show()
            Me.Hide()
        ElseIf xx = bb Then
            hsubkey.SetValue("timesrun", cc)
            frm.Show()
            Me.Hide()
        ElseIf xx = cc Then
            hsubkey.SetValue("timesrun", dd)
            frm.Show()
            Me.Hide()
        ElseIf xx = dd Then
            ' This is the end state. No value is written here, so the stored value stays at dd and
            ' every later click on any of the three buttons lands in this branch again. The frm
            ' created above is not shown on this path.
            odr.Show()
            Me.Hide()


        End If
    End Sub

    ''' <summary>
    ''' Runs the same counter logic as Button3_Click but opens security. The chain, the dd end state
    ''' and the registry location are the same in all three handlers, so a change to the sequence
    ''' has to be made in each of them alike.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim frm As New security
        Dim hkey As Microsoft.Win32.RegistryKey
        Dim hsubkey As Microsoft.Win32.RegistryKey
        ' The key path has to match the other handlers exactly. If it did not, this button would
        ' read and advance a separate count.
        hkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)

        hsubkey = hkey.CreateSubKey("geb2")

        hsubkey.CreateSubKey("timesrun")
        Dim xx As Object

        ' The value may already have been advanced by Button3 or Button5. The count between
        ' clicks, and between runs of the program, is carried only by this registry value and not
        ' by any field of the form.
        xx = hsubkey.GetValue("timesrun")

        ' Worked case: if Button3 has just written c, this click matches the c branch, writes d
        ' and opens security.
        If xx = a1 Then
            hsubkey.SetValue("timesrun", a)
            frm.Show()
            Me.Hide()
        ElseIf xx = a Then
            hsubkey.SetValue("timesrun", b)
            frm.Show()
            Me.Hide()
        ElseIf xx = b Then
            hsubkey.SetValue("timesrun", c)
            frm.Show()
            Me.Hide()
        ElseIf xx = c Then
            hsubkey.SetValue("timesrun", d)
            frm.Show()
            Me.Hide()
        ElseIf xx = d Then
            hsubkey.SetValue("timesrun", ee)
            frm.Show()
            Me.Hide()
        ElseIf xx = ee Then
            hsubkey.SetValue("timesrun", ff)
            frm.Show()
            Me.Hide()
        ElseIf xx = ff Then
            hsubkey.SetValue("timesrun", g)
            frm.Show()
            Me.Hide()
        ElseIf xx = g Then
            hsubkey.SetValue("timesrun", h)
            frm.Show()
            Me.Hide()
        ElseIf xx = h Then
            hsubkey.SetValue("timesrun", i)
            frm.Show()
            Me.Hide()
        ElseIf xx = i Then
            hsubkey.SetValue("timesrun", j)
            frm.Show()
            Me.Hide()
        ElseIf xx = j Then
            hsubkey.SetValue("timesrun", k)
            frm.Show()
            Me.Hide()
        ElseIf xx = k Then
            hsubkey.SetValue("timesrun", l)
            frm.Show()
            Me.Hide()
        ElseIf xx = l Then
            hsubkey.SetValue("timesrun", m)
            frm.Show()
            Me.Hide()
        ElseIf xx = m Then
            hsubkey.SetValue("timesrun", n)
            frm.Show()
            Me.Hide()
        ElseIf xx = n Then
            hsubkey.SetValue("timesrun", o)
            frm.Show()
            Me.Hide()
        ElseIf xx = o Then
            hsubkey.SetValue("timesrun", p)
            frm.Show()
            Me.Hide()
        ElseIf xx = p Then
            hsubkey.SetValue("timesrun", q)
            frm.Show()
            Me.Hide()
        ElseIf xx = q Then
            hsubkey.SetValue("timesrun", r)
            frm.Show()
            Me.Hide()
        ElseIf xx = r Then
            hsubkey.SetValue("timesrun", s)
            frm.Show()
            Me.Hide()
        ElseIf xx = s Then
            hsubkey.SetValue("timesrun", t)
            frm.Show()
            Me.Hide()
        ElseIf xx = t Then
            hsubkey.SetValue("timesrun", u)
            frm.Show()
            Me.Hide()
        ElseIf xx = u Then
            hsubkey.SetValue("timesrun", v)
            frm.Show()
            Me.Hide()
        ElseIf xx = v Then
            hsubkey.SetValue("timesrun", w)
            frm.Show()
            Me.Hide()
        ElseIf xx = w Then
            hsubkey.SetValue("timesrun", x)
            frm.Show()
            Me.Hide()
        ElseIf xx = x Then
            hsubkey.SetValue("timesrun", y)
            frm.Show()
            Me.Hide()
        ElseIf xx = y Then
            hsubkey.SetValue("timesrun", z)
            frm.Show()
            Me.Hide()
        ElseIf xx = z Then
            hsubkey.SetValue("timesrun", aa)
            frm.Show()
            Me.Hide()
        ElseIf xx = aa Then
            hsubkey.SetValue("timesrun", bb)
            frm.Show()
            Me.Hide()
        ElseIf xx = bb Then
            hsubkey.SetValue("timesrun", cc)
            frm.Show()
            Me.Hide()
        ElseIf xx = cc Then
            hsubkey.SetValue("timesrun", dd)
            frm.Show()
            Me.Hide()
        ElseIf xx = dd Then
            ' Reaching dd through this button leaves the same state as reaching it through Button3
            ' or Button5. From then on, all three buttons show odr instead of their own forms.
            odr.Show()
            Me.Hide()

        End If

    End Sub

    ''' <summary>
    ''' Runs the same counter logic again and opens volume. Only the form type created below differs
    ''' from the other two handlers.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Dim frm As New volume
        Dim hkey As Microsoft.Win32.RegistryKey
        Dim hsubkey As Microsoft.Win32.RegistryKey
        ' Like the other handlers, this reopens LocalMachine\Software on every click instead of
        ' keeping a key from an earlier click.
        hkey = Microsoft.Win32.Registry.LocalMachine.OpenSubKey("Software", True)

        hsubkey = hkey.CreateSubKey("geb2")

        hsubkey.CreateSubKey("timesrun")
        Dim xx As Object

        xx = hsubkey.GetValue("timesrun")

        ' Worked case: if the stored value equals ee, this click writes ff and opens volume. A
        ' following click on Button3 then sees ff, writes g and opens Password.
        If xx = a1 Then
            hsubkey.SetValue("timesrun", a)
            frm.Show()
            Me.Hide()
        ElseIf xx = a Then
            hsubkey.SetValue("timesrun", b)
            frm.Show()
            Me.Hide()
        ElseIf xx = b Then
            hsubkey.SetValue("timesrun", c)
            frm.Show()
            Me.Hide()
        ElseIf xx = c Then
            hsubkey.SetValue("timesrun", d)
            frm.Show()
            Me.Hide()
        ElseIf xx = d Then
            hsubkey.SetValue("timesrun", ee)
            frm.Show()
            Me.Hide()
        ElseIf xx = ee Then
            hsubkey.SetValue("timesrun", ff)
            frm.Show()
            Me.Hide()
        ElseIf xx = ff Then
            hsubkey.SetValue("timesrun", g)
            frm.Show()
            Me.Hide()
        ElseIf xx = g Then
            hsubkey.SetValue("timesrun", h)
            frm.Show()
            Me.Hide()
        ElseIf xx = h Then
            hsubkey.SetValue("timesrun", i)
            frm.Show()
            Me.Hide()
        ElseIf xx = i Then
            hsubkey.SetValue("timesrun", j)
            frm.Show()
            Me.Hide()
        ElseIf xx = j Then
            hsubkey.SetValue("timesrun", k)
            frm.Show()
            Me.Hide()
        ElseIf xx = k Then
            hsubkey.SetValue("timesrun", l)
            frm.Show()
            Me.Hide()
        ElseIf xx = l Then
            hsubkey.SetValue("timesrun", m)
            frm.Show()
            Me.Hide()
        ElseIf xx = m Then
            hsubkey.SetValue("timesrun", n)
            frm.Show()
            Me.Hide()
        ElseIf xx = n Then
            hsubkey.SetValue("timesrun", o)
            frm.Show()
            Me.Hide()
        ElseIf xx = o Then
            hsubkey.SetValue("timesrun", p)
            frm.Show()
            Me.Hide()
        ElseIf xx = p Then
            hsubkey.SetValue("timesrun", q)
            frm.Show()
            Me.Hide()
        ElseIf xx = q Then
            hsubkey.SetValue("timesrun", r)
            frm.Show()
            Me.Hide()
        ElseIf xx = r Then
            hsubkey.SetValue("timesrun", s)
            frm.Show()
            Me.Hide()
        ElseIf xx = s Then
            hsubkey.SetValue("timesrun", t)
            frm.Show()
            Me.Hide()
        ElseIf xx = t Then
            hsubkey.SetValue("timesrun", u)
            frm.Show()
            Me.Hide()
        ElseIf xx = u Then
            hsubkey.SetValue("timesrun", v)
            frm.Show()
            Me.Hide()
        ElseIf xx = v Then
            hsubkey.SetValue("timesrun", w)
            frm.Show()
            Me.Hide()
        ElseIf xx = w Then
            hsubkey.SetValue("timesrun", x)
            frm.Show()
            Me.Hide()
        ElseIf xx = x Then
            hsubkey.SetValue("timesrun", y)
            frm.Show()
            Me.Hide()
        ElseIf xx = y Then
            hsubkey.SetValue("timesrun", z)
            frm.Show()
            Me.Hide()
        ElseIf xx = z Then
            hsubkey.SetValue("timesrun", aa)
            frm.Show()
            Me.Hide()
        ElseIf xx = aa Then
            hsubkey.SetValue("timesrun", bb)
            frm.Show()
            Me.Hide()
        ElseIf xx = bb Then
            hsubkey.SetValue("timesrun", cc)
            frm.Show()
            Me.Hide()
        ElseIf xx = cc Then
            hsubkey.SetValue("timesrun", dd)
            frm.Show()
            Me.Hide()
        ElseIf xx = dd Then
            ' When the stored value is dd, this button shows odr, and the volume instance created
            ' at the top of the handler is left unshown.
            odr.Show()
            Me.Hide()


        End If


    End Sub

End Class
