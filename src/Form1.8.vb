' Counts uses of three feature buttons in a value named "timesrun" under
' HKEY_LOCAL_MACHINE\Software\geb2. Depending on that count, each click opens either the chosen
' feature form or odr. Each of the three click handlers opens the same key, reads the value,
' writes the next step of a fixed sequence of constants, then shows its own form and hides this
' one. Because all three handlers read and write the same value, a click on any button advances
' one shared count. Once the value reaches o or dd, nothing more is written and every click shows
' odr instead.
Imports Microsoft.Win32

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Advances the shared count and opens the mouse form. The Select Case maps the current stored
    ''' value to the next one, and the constants are matched in listed order, so the first equal
    ''' case wins.
    ''' </summary>
    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        ' Created before the registry is read, so a new instance exists even on paths that show
        ' odr or match no case.
        Dim start1 As New mouse()
        Dim RegK As Microsoft.Win32.RegistryKey
        ' Opening with writable True is required for the SetValue calls below. Under
        ' HKEY_LOCAL_MACHINE this usually needs administrative rights, and when access is denied
        ' the call raises an exception, leaving the handler before any form is shown.
        RegK = Registry.LocalMachine.OpenSubKey("Software", True)
        ' CreateSubKey opens geb2 if it already exists and creates it otherwise, so the first
        ' click on a fresh machine still gets a usable key whose values persist across runs of the
        ' program.
        Dim KeySub As Microsoft.Win32.RegistryKey = RegK.CreateSubKey("geb2")
        ' Creates or opens a subkey called timesrun beneath geb2. The count itself is read and
        ' written as a named value of geb2, not inside this subkey.
        KeySub.CreateSubKey("timesrun")
        ' If the stored value equals none of the constants below, no case runs: nothing is
        ' written, no form opens and this form stays visible.
        Select Case KeySub.GetValue("timesrun")
            ' Worked trace with distinct constants: starting from a1, the first click writes a,
            ' the next finds a and writes b, and so on until n is replaced by o, so fifteen clicks
            ' open the mouse form before the chain reaches o.
            Case a1
                KeySub.SetValue("timesrun", a)
                start1.Show()
                ' Hide keeps this form's instance alive rather than disposing it, so it can be
                ' shown again. Show opens the new form modelessly, so the handler returns at once.
                Me.Hide()
            Case a
                KeySub.SetValue("timesrun", b)
                start1.Show()
                Me.Hide()
            Case b
                KeySub.SetValue("timesrun", c)
                start1.Show()
                Me.Hide()
            Case c
                KeySub.SetValue("timesrun", d)
                start1.Show()
                Me.Hide()
            Case d
                KeySub.SetValue("timesrun", ee)
                start1.Show()
                Me.Hide()
            Case ee
                KeySub.SetValue("timesrun", ff)
                start1.Show()
                Me.Hide()
            Case ff
                KeySub.SetValue("timesrun", g)
                start1.Show()
                Me.Hide()
            Case g
                KeySub.SetValue("timesrun", h)
                start1.Show()
                Me.Hide()
            Case h
                KeySub.SetValue("timesrun", i)
                start1.Show()
                Me.Hide()
            Case i
                KeySub.SetValue("timesrun", j)
                start1.Show()
                Me.Hide()
            Case j
                KeySub.SetValue("timesrun", k)
                start1.Show()
                Me.Hide()
            Case k
                KeySub.SetValue("timesrun", l)
                start1.Show()
                Me.Hide()
            Case l
                KeySub.SetValue("timesrun", m)
                start1.Show()
                Me.Hide()
            Case m
                KeySub.SetValue("timesrun", n)
                start1.Show()
                Me.Hide()
            Case n
                KeySub.SetValue("timesrun", o)
                start1.Show()
                Me.Hide()
            ' End of the first chain: nothing is written, so the value stays o and every later
            ' click on any of the three buttons lands here and shows odr instead of the feature
            ' form.
            Case o
                odr.Show()
                Me.Hide()

            ' Start of the second chain, reached only when the stored value is already p, since no
            ' case in this file writes p. From there it advances p through cc in the same way,
            ' fourteen steps, before stopping at dd.
            Case p
                KeySub.SetValue("timesrun", q)
                start1.Show()
                Me.Hide()
            Case q
                KeySub.SetValue("timesrun", r)
                start1.Show()
                Me.Hide()
            Case r
                KeySub.SetValue("timesrun", s)
                start1.Show()
                Me.Hide()
            Case s
                KeySub.SetValue("timesrun", t)
                start1.Show()
                Me.Hide()
            Case t
                KeySub.SetValue("timesrun", u)
                start1.Show()
                Me.Hide()
            Case u
                KeySub.SetValue("timesrun", v)
                start1.Show()
                Me.Hide()
            Case v
                KeySub.SetValue("timesrun", w)
                start1.Show()
                Me.Hide()
            Case w
                KeySub.SetValue("timesrun", x)
                start1.Show()
                Me.Hide()
            Case x
                KeySub.SetValue("timesrun", y)
                start1.Show()
                Me.Hide()
            Case y
                KeySub.SetValue("timesrun", z)
                start1.Show()
                Me.Hide()
            Case z
                KeySub.SetValue("timesrun", aa)
                start1.Show()
                Me.Hide()
            Case aa
                KeySub.SetValue("timesrun", bb)
                start1.Show()
                Me.Hide()
            Case bb
                KeySub.SetValue("timesrun", cc)
                start1.Show()
                Me.Hide()
            Case cc
                KeySub.SetValue("timesrun", dd)
                start1.Show()
                Me.Hide()
            ' End of the second chain, behaving like case o: the value is left at dd and odr is
            ' shown on each later click.
            Case dd
                odr.Show()
                Me.Hide()

        End Select
    End Sub

    ''' <summary>
    ''' Same counting logic as the Button29 handler and the same stored value, but each counted
    ''' click opens a new sleep instance.
    ''' </summary>
    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        Dim start As New sleep()
        Dim RegK As Microsoft.Win32.RegistryKey
        RegK = Registry.LocalMachine.OpenSubKey("Software", True)
        Dim KeySub As Microsoft.Win32.RegistryKey = RegK.CreateSubKey("geb2")
        KeySub.CreateSubKey("timesrun")
        ' Because the other handlers advance this same value, the step reached here depends on
        ' clicks made on all three buttons. For example, two clicks on Button29 starting from a1
        ' leave b, so a click here writes c and opens sleep.
        Select Case KeySub.GetValue("timesrun")
            Case a1
                KeySub.SetValue("timesrun", a)
                start.Show()
                Me.Hide()
            Case a
                KeySub.SetValue("timesrun", b)
                start.Show()
                Me.Hide()
            Case b
                KeySub.SetValue("timesrun", c)
                start.Show()
                Me.Hide()
            Case c
                KeySub.SetValue("timesrun", d)
                start.Show()
                Me.Hide()
            Case d
                KeySub.SetValue("timesrun", ee)
                start.Show()
                Me.Hide()
            Case ee
                KeySub.SetValue("timesrun", ff)
                start.Show()
                Me.Hide()
            Case ff
                KeySub.SetValue("timesrun", g)
                start.Show()
                Me.Hide()
            Case g
                KeySub.SetValue("timesrun", h)
                start.Show()
                Me.Hide()
            Case h
                KeySub.SetValue("timesrun", i)
                start.Show()
                Me.Hide()
            Case i
                KeySub.SetValue("timesrun", j)
                start.Show()
                Me.Hide()
            Case j
                KeySub.SetValue("timesrun", k)
                start.Show()
                Me.Hide()
            Case k
                KeySub.SetValue("timesrun", l)
                start.Show()
                Me.Hide()
            Case l
                KeySub.SetValue("timesrun", m)
                start.Show()
                Me.Hide()
            Case m
                KeySub.SetValue("timesrun", n)
                start.Show()
                Me.Hide()
            Case n
                KeySub.SetValue("timesrun", o)
                start.Show()
                Me.Hide()
            ' As in the other handlers, reaching o shows odr and writes nothing, so this button no
            ' longer opens the sleep form until the stored value is changed.
            Case o
                odr.Show()
                Me.Hide()

            ' These p to cc steps mirror Button29's second chain exactly, so any change to the
            ' sequence must be made in all three handlers to keep the buttons counting alike.
            Case p
                KeySub.SetValue("timesrun", q)
                start.Show()
                Me.Hide()
            Case q
                KeySub.SetValue("timesrun", r)
                start.Show()
                Me.Hide()
            Case r
                KeySub.SetValue("timesrun", s)
                start.Show()
                Me.Hide()
            Case s
                KeySub.SetValue("timesrun", t)
                start.Show()
                Me.Hide()
            Case t
                KeySub.SetValue("timesrun", u)
                start.Show()
                Me.Hide()
            Case u
                KeySub.SetValue("timesrun", v)
                start.Show()
                Me.Hide()
            Case v
                KeySub.SetValue("timesrun", w)
                start.Show()
                Me.Hide()
            Case w
                KeySub.SetValue("timesrun", x)
                start.Show()
                Me.Hide()
            Case x
                KeySub.SetValue("timesrun", y)
                start.Show()
                Me.Hide()
            Case y
                KeySub.SetValue("timesrun", z)
                start.Show()
                Me.Hide()
            Case z
                KeySub.SetValue("timesrun", aa)
                start.Show()
                Me.Hide()
            Case aa
                KeySub.SetValue("timesrun", bb)
                start.Show()
                Me.Hide()
            Case bb
                KeySub.SetValue("timesrun", cc)
                start.Show()
                Me.Hide()
            Case cc
                KeySub.SetValue("timesrun", dd)
                start.Show()
                Me.Hide()
            ' dd ends the second chain here too, showing odr without writing.
            Case dd
                odr.Show()
                Me.Hide()

        End Select
    End Sub

    ''' <summary>
    ''' Third copy of the counting handler, opening a new fontsize instance on each counted click.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        Dim start As New fontsize()
        Dim RegK As Microsoft.Win32.RegistryKey
        RegK = Registry.LocalMachine.OpenSubKey("Software", True)
        Dim KeySub As Microsoft.Win32.RegistryKey = RegK.CreateSubKey("geb2")
        KeySub.CreateSubKey("timesrun")
        ' Same shared value and transition table as the two handlers above. After fourteen counted
        ' clicks from a1 on any buttons, a click here finds n, writes o and opens fontsize, and
        ' the following click on any button shows odr.
        Select Case KeySub.GetValue("timesrun")
            Case a1
                KeySub.SetValue("timesrun", a)
                start.Show()
                Me.Hide()
            Case a
                KeySub.SetValue("timesrun", b)
                start.Show()
                Me.Hide()
            Case b
                KeySub.SetValue("timesrun", c)
                start.Show()
                Me.Hide()
            Case c
                KeySub.SetValue("timesrun", d)
                start.Show()
                Me.Hide()
            Case d
                KeySub.SetValue("timesrun", ee)
                start.Show()
                Me.Hide()
            Case ee
                KeySub.SetValue("timesrun", ff)
                start.Show()
                Me.Hide()
            Case ff
                KeySub.SetValue("timesrun", g)
                start.Show()
                Me.Hide()
            Case g
                KeySub.SetValue("timesrun", h)
                start.Show()
                Me.Hide()
            Case h
                KeySub.SetValue("timesrun", i)
                start.Show()
                Me.Hide()
            Case i
                KeySub.SetValue("timesrun", j)
                start.Show()
                Me.Hide()
            Case j
                KeySub.SetValue("timesrun", k)
                start.Show()
                Me.Hide()
            Case k
                KeySub.SetValue("timesrun", l)
                start.Show()
                Me.Hide()
            Case l
                KeySub.SetValue("timesrun", m)
                start.Show()
                Me.Hide()
            Case m
                KeySub.SetValue("timesrun", n)
                start.Show()
                Me.Hide()
            Case n
                KeySub.SetValue("timesrun", o)
                start.Show()
                Me.Hide()
            ' Ending at o here means fontsize, mouse and sleep all stop opening at the same time,
            ' since they share the one value.
            Case o
                odr.Show()
                Me.Hide()

            Case p
                KeySub.SetValue("timesrun", q)
                start.Show()
                Me.Hide()
            Case q
                KeySub.SetValue("timesrun", r)
                start.Show()
                Me.Hide()
            Case r
                KeySub.SetValue("timesrun", s)
                start.Show()
                Me.Hide()
            Case s
                KeySub.SetValue("timesrun", t)
                start.Show()
                Me.Hide()
            Case t
                KeySub.SetValue("timesrun", u)
                start.Show()
                Me.Hide()
            Case u
                KeySub.SetValue("timesrun", v)
                start.Show()
                Me.Hide()
            Case v
                KeySub.SetValue("timesrun", w)
                start.Show()
                Me.Hide()
            Case w
                KeySub.SetValue("timesrun", x)
                start.Show()
                Me.Hide()
            Case x
                KeySub.SetValue("timesrun", y)
                start.Show()
                Me.Hide()
            Case y
                KeySub.SetValue("timesrun", z)
                start.Show()
                Me.Hide()
            Case z
                KeySub.SetValue("timesrun", aa)
                start.Show()
                Me.Hide()
            Case aa
                KeySub.SetValue("timesrun", bb)
                start.Show()
                Me.Hide()
            Case bb
                KeySub.SetValue("timesrun", cc)
                start.Show()
                Me.Hide()
            Case cc
                KeySub.SetValue("timesrun", dd)
                start.Show()
                Me.Hide()
            ' Final terminal case. As with o, the instance created at the top of this handler is
            ' never shown on this path.
            Case dd
                odr.Show()
                Me.Hide()

        End Select
    End Sub

End Class
