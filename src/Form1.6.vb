' Gates three secondary forms behind a shared use counter kept in the registry under
' HKEY_LOCAL_MACHINE\Software\geb2. Each click handler reads the value named timesrun and finds
' which of the class's sentinel fields it equals. It then writes the next sentinel in the
' sequence, shows its own newly created form and hides this one. All three handlers read and write
' the same value, so clicks on any of the buttons advance one common count. Once the value reaches
' o or dd, the handlers show odr instead and stop writing, so every later click lands in that same
' branch.
Imports Microsoft.Win32
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens a new fonts form while the stored count still has a successor. Which branch runs
    ''' depends only on whether the stored value equals one of the sentinel fields a1, a, b and
    ''' onward; their contents play no other part.
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ' A fresh instance is built on every click, even when the branch taken ends up showing odr
        ' and never uses it.
        Dim f As New fonts
        Dim RegistryKey08 As RegistryKey
        Dim RegistryKey18 As RegistryKey
        ' Opening Software with writable set to True needs write access to HKEY_LOCAL_MACHINE;
        ' without it the call throws and the handler stops before anything is written or shown.
        RegistryKey08 = Registry.LocalMachine.OpenSubKey("Software", True)
        ' CreateSubKey opens geb2 if it exists and creates it otherwise, so the first click on a
        ' new machine still gets a key to read from.
        RegistryKey18 = RegistryKey08.CreateSubKey("geb2")
        ' This makes a subkey called timesrun, which is separate from the value of the same name
        ' read below; the counter lives in the value, and the returned key is discarded.
        RegistryKey18.CreateSubKey("timesrun")
        Dim ss As Object
        ' GetValue returns Nothing when the value has never been written, and the result is kept
        ' as Object so the comparisons below are resolved at run time.
        ss = RegistryKey18.GetValue("timesrun")
        ' The chain is checked top to bottom and the first equal field wins; a1 is the starting
        ' state, so a stored a1 becomes a and the form opens. If the stored value matches no field
        ' at all, no branch runs, nothing is written and this form stays visible.
        If (ss = a1) Then
            ' The new value is written before the form appears, so the use is already counted by
            ' the time the form is shown.
            RegistryKey18.SetValue("timesrun", a)
            f.Show()
            Me.Hide()
        ElseIf (ss = a) Then
            RegistryKey18.SetValue("timesrun", b)
            f.Show()
            Me.Hide()
        ElseIf (ss = b) Then
            RegistryKey18.SetValue("timesrun", c)
            f.Show()
            Me.Hide()
        ElseIf (ss = c) Then
            RegistryKey18.SetValue("timesrun", d)
            f.Show()
            Me.Hide()
        ElseIf (ss = d) Then
            ' Inside this method e names the event argument and f the new form, so the steps after
            ' d are written with ee and ff.
            RegistryKey18.SetValue("timesrun", ee)
            f.Show()
            Me.Hide()
        ElseIf (ss = ee) Then
            RegistryKey18.SetValue("timesrun", ff)
            f.Show()
            Me.Hide()
        ElseIf (ss = ff) Then
            RegistryKey18.SetValue("timesrun", g)
            f.Show()
            Me.Hide()
        ElseIf (ss = g) Then
            RegistryKey18.SetValue("timesrun", h)
            f.Show()
            Me.Hide()
        ElseIf (ss = h) Then
            RegistryKey18.SetValue("timesrun", i)
            f.Show()
            Me.Hide()
        ElseIf (ss = i) Then
            RegistryKey18.SetValue("timesrun", j)
            f.Show()
            Me.Hide()
        ElseIf (ss = j) Then
            RegistryKey18.SetValue("timesrun", k)
            f.Show()
            Me.Hide()
        ElseIf (ss = k) Then
            RegistryKey18.SetValue("timesrun", l)
            f.Show()
            Me.Hide()
        ElseIf (ss = l) Then
            RegistryKey18.SetValue("timesrun", m)
            f.Show()
            Me.Hide()
        ElseIf (ss = m) Then
            RegistryKey18.SetValue("timesrun", n)
            f.Show()
            Me.Hide()
        ElseIf (ss = n) Then
            RegistryKey18.SetValue("timesrun", o)
            f.Show()
            Me.Hide()
        ElseIf (ss = o) Then

            ' Reaching o shows odr without writing a new value, so the stored value stays at o and
            ' each later click returns here. Counting from a1, the step a1 to a is the first click
            ' and n to o is the fifteenth, so the sixteenth and every later click land here.
            odr.Show()
            Me.Hide()
        ElseIf (ss = p) Then
            ' Nothing in this chain writes p, so the steps from p through dd run only when the
            ' stored value already equals p or a later field.
            RegistryKey18.SetValue("timesrun", q)
            f.Show()
            Me.Hide()
        ElseIf (ss = q) Then
            RegistryKey18.SetValue("timesrun", r)
            f.Show()
            Me.Hide()
        ElseIf (ss = r) Then
            RegistryKey18.SetValue("timesrun", s)
            f.Show()
            Me.Hide()
        ElseIf (ss = s) Then
            RegistryKey18.SetValue("timesrun", t)
            f.Show()
            Me.Hide()
        ElseIf (ss = t) Then
            RegistryKey18.SetValue("timesrun", u)
            f.Show()
            Me.Hide()
        ElseIf (ss = u) Then
            RegistryKey18.SetValue("timesrun", v)
            f.Show()
            Me.Hide()
        ElseIf (ss = v) Then
            RegistryKey18.SetValue("timesrun", w)
            f.Show()
            Me.Hide()
        ElseIf (ss = w) Then
            RegistryKey18.SetValue("timesrun", x)
            f.Show()
            Me.Hide()
        ElseIf (ss = x) Then
            RegistryKey18.SetValue("timesrun", y)
            f.Show()
            Me.Hide()
        ElseIf (ss = y) Then
            RegistryKey18.SetValue("timesrun", z)
            f.Show()
            Me.Hide()
        ElseIf (ss = z) Then
            RegistryKey18.SetValue("timesrun", aa)
            f.Show()
            Me.Hide()
        ElseIf (ss = aa) Then
            RegistryKey18.SetValue("timesrun", bb)
            f.Show()
            Me.Hide()
        ElseIf (ss = bb) Then
            RegistryKey18.SetValue("timesrun", cc)
            f.Show()
            Me.Hide()
        ElseIf (ss = cc) Then
            RegistryKey18.SetValue("timesrun", dd)
            f.Show()
            Me.Hide()
        ElseIf (ss = dd) Then
            ' dd ends the second run the same way o ends the first: odr is shown and the value is
            ' left at dd.
            odr.Show()
            Me.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Same counter walk as the fonts handler, but the form it opens is networkset; a change to the
    ''' sequence has to be made in all three handlers to keep them advancing the count in step.
    ''' </summary>
    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        Dim f As New networkset
        Dim RegistryKey08 As RegistryKey
        Dim RegistryKey18 As RegistryKey
        ' Same registry path as the other handlers, so a click here moves the count that the fonts
        ' and solitare buttons read.
        RegistryKey08 = Registry.LocalMachine.OpenSubKey("Software", True)
        RegistryKey18 = RegistryKey08.CreateSubKey("geb2")
        RegistryKey18.CreateSubKey("timesrun")
        Dim ss As Object
        ss = RegistryKey18.GetValue("timesrun")
        ' For example, a stored value equal to c becomes d and opens networkset; a value that
        ' equals none of the fields leaves this form on screen.
        If (ss = a1) Then
            RegistryKey18.SetValue("timesrun", a)
            f.Show()
            Me.Hide()
        ElseIf (ss = a) Then
            RegistryKey18.SetValue("timesrun", b)
            f.Show()
            Me.Hide()
        ElseIf (ss = b) Then
            RegistryKey18.SetValue("timesrun", c)
            f.Show()
            Me.Hide()
        ElseIf (ss = c) Then
            RegistryKey18.SetValue("timesrun", d)
            f.Show()
            Me.Hide()
        ElseIf (ss = d) Then
            RegistryKey18.SetValue("timesrun", ee)
            f.Show()
            Me.Hide()
        ElseIf (ss = ee) Then
            RegistryKey18.SetValue("timesrun", ff)
            f.Show()
            Me.Hide()
        ElseIf (ss = ff) Then
            RegistryKey18.SetValue("timesrun", g)
            f.Show()
            Me.Hide()
        ElseIf (ss = g) Then
            RegistryKey18.SetValue("timesrun", h)
            f.Show()
            Me.Hide()
        ElseIf (ss = h) Then
            RegistryKey18.SetValue("timesrun", i)
            f.Show()
            Me.Hide()
        ElseIf (ss = i) Then
            RegistryKey18.SetValue("timesrun", j)
            f.Show()
            Me.Hide()
        ElseIf (ss = j) Then
            RegistryKey18.SetValue("timesrun", k)
            f.Show()
            Me.Hide()
        ElseIf (ss = k) Then
            RegistryKey18.SetValue("timesrun", l)
            f.Show()
            Me.Hide()
        ElseIf (ss = l) Then
            RegistryKey18.SetValue("timesrun", m)
            f.Show()
            Me.Hide()
        ElseIf (ss = m) Then
            RegistryKey18.SetValue("timesrun", n)
            f.Show()
            Me.Hide()
        ElseIf (ss = n) Then
            RegistryKey18.SetValue("timesrun", o)
            f.Show()
            Me.Hide()
        ElseIf (ss = o) Then

            ' The odr branch hides this form but never shows f, so the networkset instance built
            ' above goes unused.
            odr.Show()
            Me.Hide()
        ElseIf (ss = p) Then
            RegistryKey18.SetValue("timesrun", q)
            f.Show()
            Me.Hide()
        ElseIf (ss = q) Then
            RegistryKey18.SetValue("timesrun", r)
            f.Show()
            Me.Hide()
        ElseIf (ss = r) Then
            RegistryKey18.SetValue("timesrun", s)
            f.Show()
            Me.Hide()
        ElseIf (ss = s) Then
            RegistryKey18.SetValue("timesrun", t)
            f.Show()
            Me.Hide()
        ElseIf (ss = t) Then
            RegistryKey18.SetValue("timesrun", u)
            f.Show()
            Me.Hide()
        ElseIf (ss = u) Then
            RegistryKey18.SetValue("timesrun", v)
            f.Show()
            Me.Hide()
        ElseIf (ss = v) Then
            RegistryKey18.SetValue("timesrun", w)
            f.Show()
            Me.Hide()
        ElseIf (ss = w) Then
            RegistryKey18.SetValue("timesrun", x)
            f.Show()
            Me.Hide()
        ElseIf (ss = x) Then
            RegistryKey18.SetValue("timesrun", y)
            f.Show()
            Me.Hide()
        ElseIf (ss = y) Then
            RegistryKey18.SetValue("timesrun", z)
            f.Show()
            Me.Hide()
        ElseIf (ss = z) Then
            RegistryKey18.SetValue("timesrun", aa)
            f.Show()
            Me.Hide()
        ElseIf (ss = aa) Then
            RegistryKey18.SetValue("timesrun", bb)
            f.Show()
            Me.Hide()
        ElseIf (ss = bb) Then
            RegistryKey18.SetValue("timesrun", cc)
            f.Show()
            Me.Hide()
        ElseIf (ss = cc) Then
            RegistryKey18.SetValue("timesrun", dd)
            f.Show()
            Me.Hide()
        ElseIf (ss = dd) Then
            odr.Show()
            Me.Hide()
        End If
    End Sub
    ''' <summary>
    ''' Third copy of the counter walk, opening solitare; it shares the stored value with the two
    ''' handlers above.
    ''' </summary>
    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        Dim f As New solitare
        Dim RegistryKey08 As RegistryKey
        Dim RegistryKey18 As RegistryKey
        RegistryKey08 = Registry.LocalMachine.OpenSubKey("Software", True)
        RegistryKey18 = RegistryKey08.CreateSubKey("geb2")
        RegistryKey18.CreateSubKey("timesrun")
        Dim ss As Object
        ' Because the value is read fresh on each click, this handler continues from wherever the
        ' other buttons left the count.
        ss = RegistryKey18.GetValue("timesrun")
        If (ss = a1) Then
            RegistryKey18.SetValue("timesrun", a)
            f.Show()
            Me.Hide()
        ElseIf (ss = a) Then
            RegistryKey18.SetValue("timesrun", b)
            f.Show()
            Me.Hide()
        ElseIf (ss = b) Then
            RegistryKey18.SetValue("timesrun", c)
            f.Show()
            Me.Hide()
        ElseIf (ss = c) Then
            RegistryKey18.SetValue("timesrun", d)
            f.Show()
            Me.Hide()
        ElseIf (ss = d) Then
            RegistryKey18.SetValue("timesrun", ee)
            f.Show()
            Me.Hide()
        ElseIf (ss = ee) Then
            RegistryKey18.SetValue("timesrun", ff)
            f.Show()
            Me.Hide()
        ElseIf (ss = ff) Then
            RegistryKey18.SetValue("timesrun", g)
            f.Show()
            Me.Hide()
        ElseIf (ss = g) Then
            RegistryKey18.SetValue("timesrun", h)
            f.Show()
            Me.Hide()
        ElseIf (ss = h) Then
            RegistryKey18.SetValue("timesrun", i)
            f.Show()
            Me.Hide()
        ElseIf (ss = i) Then
            RegistryKey18.SetValue("timesrun", j)
            f.Show()
            Me.Hide()
        ElseIf (ss = j) Then
            RegistryKey18.SetValue("timesrun", k)
            f.Show()
            Me.Hide()
        ElseIf (ss = k) Then
            RegistryKey18.SetValue("timesrun", l)
            f.Show()
            Me.Hide()
        ElseIf (ss = l) Then
            RegistryKey18.SetValue("timesrun", m)
            f.Show()
            Me.Hide()
        ElseIf (ss = m) Then
            RegistryKey18.SetValue("timesrun", n)
            f.Show()
            Me.Hide()
        ElseIf (ss = n) Then
            RegistryKey18.SetValue("timesrun", o)
            f.Show()
            Me.Hide()
        ElseIf (ss = o) Then

            ' As in the other two handlers, a value held at o always lands here and solitare never
            ' opens.
            odr.Show()
            Me.Hide()
        ElseIf (ss = p) Then
            RegistryKey18.SetValue("timesrun", q)
            f.Show()
            Me.Hide()
        ElseIf (ss = q) Then
            RegistryKey18.SetValue("timesrun", r)
            f.Show()
            Me.Hide()
        ElseIf (ss = r) Then
            RegistryKey18.SetValue("timesrun", s)
            f.Show()
            Me.Hide()
        ElseIf (ss = s) Then
            RegistryKey18.SetValue("timesrun", t)
            f.Show()
            Me.Hide()
        ElseIf (ss = t) Then
            RegistryKey18.SetValue("timesrun", u)
            f.Show()
            Me.Hide()
        ElseIf (ss = u) Then
            RegistryKey18.SetValue("timesrun", v)
            f.Show()
            Me.Hide()
        ElseIf (ss = v) Then
            RegistryKey18.SetValue("timesrun", w)
            f.Show()
            Me.Hide()
        ElseIf (ss = w) Then
            RegistryKey18.SetValue("timesrun", x)
            f.Show()
            Me.Hide()
        ElseIf (ss = x) Then
            RegistryKey18.SetValue("timesrun", y)
            f.Show()
            Me.Hide()
        ElseIf (ss = y) Then
            RegistryKey18.SetValue("timesrun", z)
            f.Show()
            Me.Hide()
        ElseIf (ss = z) Then
            RegistryKey18.SetValue("timesrun", aa)
            f.Show()
            Me.Hide()
        ElseIf (ss = aa) Then
            RegistryKey18.SetValue("timesrun", bb)
            f.Show()
            Me.Hide()
        ElseIf (ss = bb) Then
            RegistryKey18.SetValue("timesrun", cc)
            f.Show()
            Me.Hide()
        ElseIf (ss = cc) Then
            RegistryKey18.SetValue("timesrun", dd)
            f.Show()
            Me.Hide()
        ElseIf (ss = dd) Then
            ' This is the last branch; with no Else after it, an unmatched value falls through
            ' without any effect.
            odr.Show()
            Me.Hide()
        End If
    End Sub
End Class
