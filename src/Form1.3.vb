' Each handler here keeps a shared run count in the registry value "timesrun" under
' HKEY_LOCAL_MACHINE\Software\geb2, and the click also moves to another form. The handlers read
' the stored value and find it in a fixed chain of fields, a1, a, b, … z, aa, bb, cc, dd. On a
' match they write the next field in the chain back and show their target form, or show odr when
' the chain has run out. Because all three buttons read and write the same value, a click on any
' button moves the count for every button. Button25 stops at an earlier point in the chain than
' Button6 and Button7.
Option Explicit On
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Opens the defrag form while advancing the shared counter by one step, or shows odr once the
    ''' stored value has reached dd.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' The form is created before the registry check, yet it is shown only in the branches that
        ' advance the counter; in the dd branch, or when nothing matches, it is never shown.
        Dim nxt6 As New defrag
        Dim regKey2 As RegistryKey
        Dim regKey3 As RegistryKey
        ' The True argument asks for write access to HKLM\Software, which SetValue below needs;
        ' without that access the write cannot succeed.
        regKey2 = Registry.LocalMachine.OpenSubKey("Software", True)
        ' CreateSubKey opens geb2 if it already exists and creates it otherwise, so the first
        ' click and later clicks go through the same path.
        regKey3 = regKey2.CreateSubKey("geb2")
        ' Creates a subkey named "timesrun" under geb2. The counter read and written below is a
        ' value of that name on geb2 itself, not this subkey.
        regKey3.CreateSubKey("timesrun")
        ' GetValue returns Nothing when the value does not exist yet. Because value is typed
        ' Object and Option Strict is not On, each = comparison below is resolved at run time
        ' against the field's actual type.
        Dim value As Object = regKey3.GetValue("timesrun")
        ' Each branch writes the successor of the matched field and then switches forms. For
        ' example, a stored value equal to c is replaced with d, and the next click on any button
        ' finds d and writes ee. If the value equals none of the fields, no branch runs, nothing
        ' is written and the current form stays visible.
        If value = a1 Then
            regKey3.SetValue("timesrun", a)
            ' Hide leaves this form alive and hidden rather than closing it, so the application
            ' keeps running behind the new form.
            nxt6.Show()
            Me.Hide()
        ElseIf value = a Then
            regKey3.SetValue("timesrun", b)
            nxt6.Show()
            Me.Hide()
        ElseIf value = b Then
            regKey3.SetValue("timesrun", c)
            nxt6.Show()
            Me.Hide()
        ElseIf value = c Then
            regKey3.SetValue("timesrun", d)
            nxt6.Show()
            Me.Hide()
        ElseIf value = d Then
            regKey3.SetValue("timesrun", ee)
            nxt6.Show()
            Me.Hide()
        ElseIf value = ee Then
            regKey3.SetValue("timesrun", ff)
            nxt6.Show()
            Me.Hide()
        ElseIf value = ff Then
            regKey3.SetValue("timesrun", g)
            nxt6.Show()
            Me.Hide()
        ElseIf value = g Then
            regKey3.SetValue("timesrun", h)
            nxt6.Show()
            Me.Hide()
        ElseIf value = h Then
            regKey3.SetValue("timesrun", i)
            nxt6.Show()
            Me.Hide()
        ElseIf value = i Then
            regKey3.SetValue("timesrun", j)
            nxt6.Show()
            Me.Hide()
        ElseIf value = j Then
            regKey3.SetValue("timesrun", k)
            nxt6.Show()
            Me.Hide()
        ElseIf value = k Then
            regKey3.SetValue("timesrun", l)
            nxt6.Show()
            Me.Hide()
        ElseIf value = l Then
            regKey3.SetValue("timesrun", m)
            nxt6.Show()
            Me.Hide()
        ElseIf value = m Then
            regKey3.SetValue("timesrun", n)
            nxt6.Show()
            Me.Hide()
        ElseIf value = n Then
            regKey3.SetValue("timesrun", o)
            nxt6.Show()
            Me.Hide()
        ElseIf value = o Then
            regKey3.SetValue("timesrun", p)
            nxt6.Show()
            Me.Hide()
        ElseIf value = p Then
            regKey3.SetValue("timesrun", q)
            nxt6.Show()
            Me.Hide()
        ElseIf value = q Then
            regKey3.SetValue("timesrun", r)
            nxt6.Show()
            Me.Hide()
        ElseIf value = r Then
            regKey3.SetValue("timesrun", s)
            nxt6.Show()
            Me.Hide()
        ElseIf value = s Then
            regKey3.SetValue("timesrun", t)
            nxt6.Show()
            Me.Hide()
        ElseIf value = t Then
            regKey3.SetValue("timesrun", u)
            nxt6.Show()
            Me.Hide()
        ElseIf value = u Then
            regKey3.SetValue("timesrun", v)
            nxt6.Show()
            Me.Hide()
        ElseIf value = v Then
            regKey3.SetValue("timesrun", w)
            nxt6.Show()
            Me.Hide()
        ElseIf value = w Then
            regKey3.SetValue("timesrun", x)
            nxt6.Show()
            Me.Hide()
        ElseIf value = x Then
            regKey3.SetValue("timesrun", y)
            nxt6.Show()
            Me.Hide()
        ElseIf value = y Then
            regKey3.SetValue("timesrun", z)
            nxt6.Show()
            Me.Hide()
        ElseIf value = z Then
            regKey3.SetValue("timesrun", aa)
            nxt6.Show()
            Me.Hide()
        ElseIf value = aa Then
            regKey3.SetValue("timesrun", bb)
            nxt6.Show()
            Me.Hide()
        ElseIf value = bb Then
            regKey3.SetValue("timesrun", cc)
            nxt6.Show()
            Me.Hide()
        ElseIf value = cc Then
            regKey3.SetValue("timesrun", dd)
            nxt6.Show()
            Me.Hide()
        ElseIf value = dd Then
            ' The final branch does not call SetValue, so the value stays at dd and every later
            ' click here lands in this branch again and shows odr instead of defrag.
            odr.Show()
            Me.Hide()
        End If
    End Sub


    ''' <summary>
    ''' Follows the same counter chain as Button6_Click, including the stop at dd, but its target
    ''' form is homepage. The count it advances is the same one the other buttons use.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' Like nxt6 above, this homepage instance is created on every click even when the branch
        ' taken never shows it.
        Dim nxt7 As New homepage
        Dim regKey2 As RegistryKey
        Dim regKey3 As RegistryKey
        ' This opens the same geb2 key with write access, so a click here continues the count from
        ' wherever another button left it.
        regKey2 = Registry.LocalMachine.OpenSubKey("Software", True)
        regKey3 = regKey2.CreateSubKey("geb2")
        regKey3.CreateSubKey("timesrun")
        Dim value As Object = regKey3.GetValue("timesrun")
        ' The chain order matches Button6_Click exactly, for example ff advances to g and y
        ' advances to z, so the two buttons step through the same sequence.
        If value = a1 Then
            regKey3.SetValue("timesrun", a)
            nxt7.Show()
            Me.Hide()
        ElseIf value = a Then
            regKey3.SetValue("timesrun", b)
            nxt7.Show()
            Me.Hide()
        ElseIf value = b Then
            regKey3.SetValue("timesrun", c)
            nxt7.Show()
            Me.Hide()
        ElseIf value = c Then
            regKey3.SetValue("timesrun", d)
            nxt7.Show()
            Me.Hide()
        ElseIf value = d Then
            regKey3.SetValue("timesrun", ee)
            nxt7.Show()
            Me.Hide()
        ElseIf value = ee Then
            regKey3.SetValue("timesrun", ff)
            nxt7.Show()
            Me.Hide()
        ElseIf value = ff Then
            regKey3.SetValue("timesrun", g)
            nxt7.Show()
            Me.Hide()
        ElseIf value = g Then
            regKey3.SetValue("timesrun", h)
            nxt7.Show()
            Me.Hide()
        ElseIf value = h Then
            regKey3.SetValue("timesrun", i)
            nxt7.Show()
            Me.Hide()
        ElseIf value = i Then
            regKey3.SetValue("timesrun", j)
            nxt7.Show()
            Me.Hide()
        ElseIf value = j Then
            regKey3.SetValue("timesrun", k)
            nxt7.Show()
            Me.Hide()
        ElseIf value = k Then
            regKey3.SetValue("timesrun", l)
            nxt7.Show()
            Me.Hide()
        ElseIf value = l Then
            regKey3.SetValue("timesrun", m)
            nxt7.Show()
            Me.Hide()
        ElseIf value = m Then
            regKey3.SetValue("timesrun", n)
            nxt7.Show()
            Me.Hide()
        ElseIf value = n Then
            regKey3.SetValue("timesrun", o)
            nxt7.Show()
            Me.Hide()
        ElseIf value = o Then
            regKey3.SetValue("timesrun", p)
            nxt7.Show()
            Me.Hide()
        ElseIf value = p Then
            regKey3.SetValue("timesrun", q)
            nxt7.Show()
            Me.Hide()
        ElseIf value = q Then
            regKey3.SetValue("timesrun", r)
            nxt7.Show()
            Me.Hide()
        ElseIf value = r Then
            regKey3.SetValue("timesrun", s)
            nxt7.Show()
            Me.Hide()
        ElseIf value = s Then
            regKey3.SetValue("timesrun", t)
            nxt7.Show()
            Me.Hide()
        ElseIf value = t Then
            regKey3.SetValue("timesrun", u)
            nxt7.Show()
            Me.Hide()
        ElseIf value = u Then
            regKey3.SetValue("timesrun", v)
            nxt7.Show()
            Me.Hide()
        ElseIf value = v Then
            regKey3.SetValue("timesrun", w)
            nxt7.Show()
            Me.Hide()
        ElseIf value = w Then
            regKey3.SetValue("timesrun", x)
            nxt7.Show()
            Me.Hide()
        ElseIf value = x Then
            regKey3.SetValue("timesrun", y)
            nxt7.Show()
            Me.Hide()
        ElseIf value = y Then
            regKey3.SetValue("timesrun", z)
            nxt7.Show()
            Me.Hide()
        ElseIf value = z Then
            regKey3.SetValue("timesrun", aa)
            nxt7.Show()
            Me.Hide()
        ElseIf value = aa Then
            regKey3.SetValue("timesrun", bb)
            nxt7.Show()
            Me.Hide()
        ElseIf value = bb Then
            regKey3.SetValue("timesrun", cc)
            nxt7.Show()
            Me.Hide()
        ElseIf value = cc Then
            regKey3.SetValue("timesrun", dd)
            nxt7.Show()
            Me.Hide()
        ElseIf value = dd Then
            ' As with Button6, reaching dd shows odr without writing a new value, so every later
            ' click keeps coming back to this branch.
            odr.Show()
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same registry value and chain as the other two handlers to open welcomecenter.
    ''' Unlike them, it stops advancing once the stored value equals o.
    ''' </summary>
    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        ' This welcomecenter instance is created up front and is shown only by the advancing
        ' branches.
        Dim nxt25 As New welcomecenter
        Dim regKey2 As RegistryKey
        Dim regKey3 As RegistryKey
        regKey2 = Registry.LocalMachine.OpenSubKey("Software", True)
        regKey3 = regKey2.CreateSubKey("geb2")
        regKey3.CreateSubKey("timesrun")
        ' The value read here is shared with Button6 and Button7, so its position may already be
        ' past o when this handler runs.
        Dim value As Object = regKey3.GetValue("timesrun")
        ' From a1 through n, each match writes the next field in the chain, for example n is
        ' replaced with o, and then shows welcomecenter.
        If value = a1 Then
            regKey3.SetValue("timesrun", a)
            nxt25.Show()
            Me.Hide()
        ElseIf value = a Then
            regKey3.SetValue("timesrun", b)
            nxt25.Show()
            Me.Hide()
        ElseIf value = b Then
            regKey3.SetValue("timesrun", c)
            nxt25.Show()
            Me.Hide()
        ElseIf value = c Then
            regKey3.SetValue("timesrun", d)
            nxt25.Show()
            Me.Hide()
        ElseIf value = d Then
            regKey3.SetValue("timesrun", ee)
            nxt25.Show()
            Me.Hide()
        ElseIf value = ee Then
            regKey3.SetValue("timesrun", ff)
            nxt25.Show()
            Me.Hide()
        ElseIf value = ff Then
            regKey3.SetValue("timesrun", g)
            nxt25.Show()
            Me.Hide()
        ElseIf value = g Then
            regKey3.SetValue("timesrun", h)
            nxt25.Show()
            Me.Hide()
        ElseIf value = h Then
            regKey3.SetValue("timesrun", i)
            nxt25.Show()
            Me.Hide()
        ElseIf value = i Then
            regKey3.SetValue("timesrun", j)
            nxt25.Show()
            Me.Hide()
        ElseIf value = j Then
            regKey3.SetValue("timesrun", k)
            nxt25.Show()
            Me.Hide()
        ElseIf value = k Then
            regKey3.SetValue("timesrun", l)
            nxt25.Show()
            Me.Hide()
        ElseIf value = l Then
            regKey3.SetValue("timesrun", m)
            nxt25.Show()
            Me.Hide()
        ElseIf value = m Then
            regKey3.SetValue("timesrun", n)
            nxt25.Show()
            Me.Hide()
        ElseIf value = n Then
            regKey3.SetValue("timesrun", o)
            nxt25.Show()
            Me.Hide()
        ElseIf value = o Then
            ' At o this handler shows odr and writes nothing, so it never moves the count past o
            ' by itself, and repeated clicks here keep returning to this branch.
            odr.Show()
            Me.Hide()
        ElseIf value = p Then
            regKey3.SetValue("timesrun", q)
            nxt25.Show()
            Me.Hide()
        ElseIf value = q Then
            regKey3.SetValue("timesrun", r)
            nxt25.Show()
            Me.Hide()
        ElseIf value = r Then
            regKey3.SetValue("timesrun", s)
            nxt25.Show()
            Me.Hide()
        ElseIf value = s Then
            regKey3.SetValue("timesrun", t)
            nxt25.Show()
            Me.Hide()
        ElseIf value = t Then
            regKey3.SetValue("timesrun", u)
            nxt25.Show()
            Me.Hide()
        ElseIf value = u Then
            regKey3.SetValue("timesrun", v)
            nxt25.Show()
            Me.Hide()
        ElseIf value = v Then
            regKey3.SetValue("timesrun", w)
            nxt25.Show()
            Me.Hide()
        ElseIf value = w Then
            regKey3.SetValue("timesrun", x)
            nxt25.Show()
            Me.Hide()
        ElseIf value = x Then
            regKey3.SetValue("timesrun", y)
            nxt25.Show()
            Me.Hide()
        ElseIf value = y Then
            regKey3.SetValue("timesrun", z)
            nxt25.Show()
            Me.Hide()
        ElseIf value = z Then
            regKey3.SetValue("timesrun", aa)
            nxt25.Show()
            Me.Hide()
        ElseIf value = aa Then
            regKey3.SetValue("timesrun", bb)
            nxt25.Show()
            Me.Hide()
        ElseIf value = bb Then
            regKey3.SetValue("timesrun", cc)
            nxt25.Show()
            Me.Hide()
        ElseIf value = cc Then
            regKey3.SetValue("timesrun", dd)
            nxt25.Show()
            Me.Hide()
        ElseIf value = dd Then
            ' At dd this handler behaves like the other two buttons, showing odr and leaving the
            ' stored value unchanged.
            odr.Show()
            Me.Hide()
        End If
    End Sub
End Class
