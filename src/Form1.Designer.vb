<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.NotifyIcon1 = New System.Windows.Forms.NotifyIcon(Me.components)
        ' Mono's NotifyIcon does not add itself to the container it is given; without this it is
        ' never disposed, and ending the program fails while it is in the tray.
        Me.components.Add(Me.NotifyIcon1)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OpenControlBoardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NotifyIcon1
        '
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.NotifyIcon1.Icon = CType(resources.GetObject("NotifyIcon1.Icon"), System.Drawing.Icon)
        Me.NotifyIcon1.Text = "Geek In A Box - Vista"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OpenControlBoardToolStripMenuItem, Me.ExitToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'OpenControlBoardToolStripMenuItem
        '
        Me.OpenControlBoardToolStripMenuItem.Name = "OpenControlBoardToolStripMenuItem"
        Me.OpenControlBoardToolStripMenuItem.Text = "Open Control Board"
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Text = "Exit"
        '
        'Button44
        '
        Me.Button44.Location = New System.Drawing.Point(12, 12)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(150, 30)
        Me.Button44.TabIndex = 0
        Me.Button44.Text = "Restore"
        Me.Button44.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(172, 12)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(150, 30)
        Me.Button1.TabIndex = 1
        Me.Button1.Text = "Desktop"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(332, 12)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(150, 30)
        Me.Button2.TabIndex = 2
        Me.Button2.Text = "Screensaver"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(492, 12)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(150, 30)
        Me.Button3.TabIndex = 3
        Me.Button3.Text = "Password"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(12, 48)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(150, 30)
        Me.Button4.TabIndex = 4
        Me.Button4.Text = "Security"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(172, 48)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(150, 30)
        Me.Button5.TabIndex = 5
        Me.Button5.Text = "Volume"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Location = New System.Drawing.Point(332, 48)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(150, 30)
        Me.Button6.TabIndex = 6
        Me.Button6.Text = "Defragmenter"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Location = New System.Drawing.Point(492, 48)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(150, 30)
        Me.Button7.TabIndex = 7
        Me.Button7.Text = "Homepage"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(12, 84)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(150, 30)
        Me.Button25.TabIndex = 8
        Me.Button25.Text = "Welcome Center"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(172, 84)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(150, 30)
        Me.Button16.TabIndex = 9
        Me.Button16.Text = "Reminder"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'Button17
        '
        Me.Button17.Location = New System.Drawing.Point(332, 84)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(150, 30)
        Me.Button17.TabIndex = 10
        Me.Button17.Text = "Music"
        Me.Button17.UseVisualStyleBackColor = True
        '
        'Button18
        '
        Me.Button18.Location = New System.Drawing.Point(492, 84)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(150, 30)
        Me.Button18.TabIndex = 11
        Me.Button18.Text = "Power Timer"
        Me.Button18.UseVisualStyleBackColor = True
        '
        'Button39
        '
        Me.Button39.Location = New System.Drawing.Point(12, 120)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(150, 30)
        Me.Button39.TabIndex = 12
        Me.Button39.Text = "Computer Name"
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Button43
        '
        Me.Button43.Location = New System.Drawing.Point(172, 120)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(150, 30)
        Me.Button43.TabIndex = 13
        Me.Button43.Text = "Internet History"
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Button19
        '
        Me.Button19.Location = New System.Drawing.Point(332, 120)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(150, 30)
        Me.Button19.TabIndex = 14
        Me.Button19.Text = "Screen Size"
        Me.Button19.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(492, 120)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(150, 30)
        Me.Button20.TabIndex = 15
        Me.Button20.Text = "Fonts"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(12, 156)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(150, 30)
        Me.Button21.TabIndex = 16
        Me.Button21.Text = "Network Settings"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(172, 156)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(150, 30)
        Me.Button22.TabIndex = 17
        Me.Button22.Text = "Solitaire"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(332, 156)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(150, 30)
        Me.Button26.TabIndex = 18
        Me.Button26.Text = "Scheme"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.Location = New System.Drawing.Point(492, 156)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(150, 30)
        Me.Button36.TabIndex = 19
        Me.Button36.Text = "Movie Maker"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(12, 192)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(150, 30)
        Me.Button28.TabIndex = 20
        Me.Button28.Text = "Minesweeper"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(172, 192)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(150, 30)
        Me.Button29.TabIndex = 21
        Me.Button29.Text = "Mouse"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(332, 192)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(150, 30)
        Me.Button24.TabIndex = 22
        Me.Button24.Text = "Sleep"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(492, 192)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(150, 30)
        Me.Button23.TabIndex = 23
        Me.Button23.Text = "Font Size"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Button34
        '
        Me.Button34.Location = New System.Drawing.Point(12, 228)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(150, 30)
        Me.Button34.TabIndex = 24
        Me.Button34.Text = "Calculator"
        Me.Button34.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.Location = New System.Drawing.Point(172, 228)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(150, 30)
        Me.Button33.TabIndex = 25
        Me.Button33.Text = "Cleaner"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button32
        '
        Me.Button32.Location = New System.Drawing.Point(332, 228)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(150, 30)
        Me.Button32.TabIndex = 26
        Me.Button32.Text = "Spider"
        Me.Button32.UseVisualStyleBackColor = True
        '
        'Button31
        '
        Me.Button31.Location = New System.Drawing.Point(492, 228)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(150, 30)
        Me.Button31.TabIndex = 27
        Me.Button31.Text = "Language"
        Me.Button31.UseVisualStyleBackColor = True
        '
        'Button30
        '
        Me.Button30.Location = New System.Drawing.Point(12, 264)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(150, 30)
        Me.Button30.TabIndex = 28
        Me.Button30.Text = "Game Control"
        Me.Button30.UseVisualStyleBackColor = True
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(172, 264)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(150, 30)
        Me.Button27.TabIndex = 29
        Me.Button27.Text = "Sounds"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button35
        '
        Me.Button35.Location = New System.Drawing.Point(332, 264)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(150, 30)
        Me.Button35.TabIndex = 30
        Me.Button35.Text = "Hearts"
        Me.Button35.UseVisualStyleBackColor = True
        '
        'Button37
        '
        Me.Button37.Location = New System.Drawing.Point(492, 264)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(150, 30)
        Me.Button37.TabIndex = 31
        Me.Button37.Text = "Parental Controls"
        Me.Button37.UseVisualStyleBackColor = True
        '
        'Button40
        '
        Me.Button40.Location = New System.Drawing.Point(12, 300)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(150, 30)
        Me.Button40.TabIndex = 32
        Me.Button40.Text = "Web Site"
        Me.Button40.UseVisualStyleBackColor = True
        '
        'Form1
        '
        Me.ClientSize = New System.Drawing.Size(652, 336)
        Me.Controls.Add(Me.Button44)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button25)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button39)
        Me.Controls.Add(Me.Button43)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.Button26)
        Me.Controls.Add(Me.Button36)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button34)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.Button32)
        Me.Controls.Add(Me.Button31)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.Button27)
        Me.Controls.Add(Me.Button35)
        Me.Controls.Add(Me.Button37)
        Me.Controls.Add(Me.Button40)
        Me.Name = "Form1"
        Me.Text = "Geek In A Box - Vista"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OpenControlBoardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button32 As System.Windows.Forms.Button
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents Button37 As System.Windows.Forms.Button
    Friend WithEvents Button40 As System.Windows.Forms.Button
End Class
