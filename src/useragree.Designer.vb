<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class useragree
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

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(useragree))
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(65, 12)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(175, 137)
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(268, 12)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(281, 137)
        Me.PictureBox2.TabIndex = 1
        Me.PictureBox2.TabStop = False
        '
        'ListBox1
        '
        Me.ListBox1.BackColor = System.Drawing.SystemColors.Window
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Items.AddRange(New Object() { _
            "PLEASE READ THIS END USER LISCENSE AGREEMENT AND DISCLAIMER OF LIABILITY", _
            " CAREFULLY BEFORE INSTALLING THE GEEK IN A BOX. IF YOU DO NOT AGREE WITH ", _
            "THIS END USER LISCENSE AGREEMENT OR DISCLAIMER OF LIABILITY, THEN DO ", _
            "NOT USE OR COMPLETE THE INSTALLATION OF THE GEEK IN A BOX.", _
            "END USER LISCENSE AGREEMENT", _
            "TERMS AND CONDITIONS", _
            "The parties, intending to be legally bound, agree as follows:", _
            "1.0. TERMS AND CONDITIONS OF USE OF THE SOFTWARE PRODUCT (GEEK IN A BOX)", _
            "1.1. This End User License Agreement for the Software Product (Geek in a box) ", _
            "is a legal agreement between you and. By installing and using this Software Product", _
            " (Geek in a box), you agree that you have read, understand, and accept the terms", _
            " and conditions set forth in this End User License Agreement and agree to be bound", _
            " by the terms thereof as set forth herein.", _
            "1.2. This End User License Agreement gives you a limited license to use the Software", _
            " Product (Geek in a box). ElveNex retains all right, title, and interest, including all ", _
            "copyright, trademark, trade secret, and intellectual property rights, in and to the ", _
            "Software Product (Geek in a box) as an independent work and as an underlying work", _
            " serving as a basis for any application you may develop, and all copies thereof. ", _
            "All rights not specifically granted and set out in this End User License Agreement,", _
            " including but not limited to any and all Federal and International copyrights, are", _
            " reserved by ElveNex.", _
            "1.3. The Software Product (Geek in a box) can be installed on one computer.", _
            "1.4. You may install the Software Product (Geek in a box) on a laptop if such", _
            " laptop is used exclusively by the same developer. The second copy is not to", _
            " be used at the same time as the copy of the Software Product (Geek in a box)", _
            " on the primary computer.", _
            "1.5. The Software Product (Geek in a box) cannot be installed, shared, or used ", _
            "concurrently on different computers.", _
            "1.6. You are not allowed to electronically transfer, make, or distribute copies", _
            " of the Software Product (Geek in a box).", _
            "1.7. Installation on a network server is strictly prohibited under the terms and ", _
            "conditions of this End User License Agreement. You will need to purchase additional", _
            " licenses for each computer to which the Software Product (Geek in a box) will be ", _
            "distributed.", _
            "1.8. You are required to purchase additional licenses for each computer for which", _
            " the Software Product (Geek in a box) will be used.", _
            "1.9. The limited license to use the Software Product (Geek in a box) for which you", _
            " are being granted under the terms and conditions of this End User License Agreement ", _
            "are non-transferable and are to be used only within your company.", _
            "1.10. The reselling by you or anyone within your company of the limited license to", _
            " use the Software Product (Geek in a box) for which you are being granted unde", _
            "r the terms and conditions of this End User License Agreement is strictly prohibited.", _
            "1.11. End users of your application are strictly prohibited from redistributing the ", _
            "Software Product (Geek in a box).", _
            "1.12. You hereby agree not to modify, translate, reverse engineer, decompile,", _
            " or disassemble the Software Product (Geek in a box) or any part thereof or ", _
            "otherwise attempt to derive source code or create derivative works therefrom.", _
            "1.13. ElveNex® makes no warranty, either express or implied, that:", _
            "1.13.1. The Software Product (Geek in a box) will meet your specific requirements.", _
            " You hereby agree you have read and understand the Software Product (Geek in a box)", _
            " features and capabilities. Products cannot be exchanged, returned, or ", _
            "refunded in any manner. ", _
            "1.13.2. The Software Product (Geek in a box) is bug free, error free, or results ", _
            "obtained from the use of the Software Product (Geek in a box) will be effective,", _
            " accurate, or reliable for your particular use. Bugs should be reported to ElveNex", _
            " and if and when possible will be remedied by ElveNex. ElveNex reserves the", _
            " right to distribute product updates.", _
            "1.14. It is possible that documentation could include technical or other mistakes,", _
            " inaccuracies, or typographical errors. ElveNex may make changes to the ", _
            "documentation.", _
            "1.15. ElveNex assumes no liability for errors or omissions in the Software Product", _
            " (Geek in a box), documentation, Forum Boards, Blog, or any other information ", _
            "available from this Web Site (elvenex.com). ", _
            "1.16. No advice or information, express or implied obtained from the Forum Boards ", _
            "or Web Site of ElveNex (elvenex.com) shall create any warranty, express or", _
            " implied, for the Software Product (Geek in a box). ", _
            "2.0. ENTIRE AGREEMENT", _
            "2.1. This End User License Agreement contains the entire agreement among the", _
            " parties concerning its subject matter, and it replaces all other agreements among ", _
            "them, whether written or oral, concerning this subject matter. Any representation,", _
            " promise, or condition in connection with any item contained in this End User License", _
            " Agreement which is not incorporated in this End User License Agreement shall not", _
            " be binding upon ElveNex. No modification, renewal, or extension of this End", _
            " User License Agreement shall be binding upon ElveNex unless made in writing ", _
            "and signed by the manager of ElveNex.", _
            "3.0. GOVERNING LAW", _
            "3.1. This End User License Agreement shall be governed by and construed in", _
            " compliance with the domestic laws of the State of North Carolina without giving ", _
            "effect to any choice-of-law or conflict-of-law provision or rule ", _
            "(whether of the State of North Carolina or of any other jurisdiction) ", _
            "that would cause the application of the laws of any jurisdiction except", _
            " the State of North Carolina. Any application of any applicable Federal law", _
            " shall be done in such a way as to give full weight to the law of the ", _
            "State of North Carolina to the fullest extent possible.", _
            " The forum for the resolution of any dispute arising from this End User License", _
            " Agreement shall be the courts of North Carolina.", _
            "4.0. INDEMINIFICATION", _
            "4.1. You agree to indemnify ElveNex for any and all losses, ", _
            "including but not limited to lost profits or attorney fees, ElveNex may ", _
            "suffer due to any purposeful conduct on your part in material breach of ", _
            "any of the terms and conditions set out in this End User License Agreement ", _
            "that causes a loss or legal problem for ElveNex or due to any conduct on ", _
            "your part that you should have known would be in material breach of any of", _
            " the terms and conditions set out in this End User License Agreement that causes", _
            " a loss or legal problem for ElveNex.", _
            "5.0. SIGNATURES AND DATES", _
            "5.1. In witness of their acceptance of the above terms and conditions of this ", _
            "End User License Agreement, the parties, by themselves or by their duly authorized", _
            " representatives, have AGREED TO BE BOUND by all of the terms and conditions of ", _
            "this END USER LICENSE AGREEMENT by pressing the ""I ACCEPT"" BUTTON at the", _
            " bottom of this End User License Agreement. No further signature is required in", _
            " order to be bound by all the terms and conditions of this End User License Agreement.", _
            "DISCLAIMER OF LIABILITY", _
            "The Software Products (Geek in a box) purchased, downloaded, installed", _
            " and used from ElveNex Web Site (ELVENEX.COM) is provided,", _
            " ""As Is"", ""As Available"", and all warranties, express or implied, are disclaimed,", _
            " including but not limited to the disclaimer of any implied warranties of fitness", _
            " for a particular purpose. The information herein may contain bugs, errors, ", _
            "problems, or other limitations. ElveNex assumes no liability for any errors ", _
            "and omissions on this Web Site (ELVENEX.COM) or within the ", _
            "Software Products (Geek in a box).", _
            "In no event shall ElveNex be liable to you or any third parties for any indirect,", _
            " special, incidental, punitive, cover, or consequential damages, including but not", _
            " limited to, damages for loss of business, loss of business profits, business interruption,", _
            " or loss of business information, arising out of use or inability to use the", _
            " Software Products (Geek in a box) and based on any theory of liability including", _
            " but not limited to breach of warranty.", _
            "You expressly acknowledge and agree that use of the Software Products", _
            " (Geek in a box) is at your own risk and with agreement that you are solely", _
            " responsible for any damage to your computer system or loss of data.", _
            " No advice or information received or obtained from this Web Site (ELVENEX.COM), ", _
            "documentation, Forum Boards, or Blog shall create any warranty for the", _
            " Software Products (Geek in a box).", _
            "This Disclaimer of Liability shall be governed by and construed in compliance with the", _
            " domestic laws of the State of North Carolina without giving effect to any ", _
            "choice-of-law or conflict-of-law provision or rule (whether of the ", _
            "State of North Carolina or of any other jurisdiction) that would cause the application", _
            " of the laws of any jurisdiction except the State of North Carolina. ", _
            "Any application of any applicable Federal law shall be done in such a way as to give", _
            " full weight to the law of the State of North Carolina to the fullest extent possible. ", _
            "The forum for the resolution of any dispute arising from this Disclaimer of Liability", _
            " shall be the courts of North Carolina.", _
            "In witness of their acceptance of the above terms and conditions of this Disclaimer ", _
            "of Liability, the parties, by themselves or by their duly authorized representatives,", _
            " have AGREED TO BE BOUND by all of the terms and conditions of this ", _
            "DISCLAIMER OF LIABILITY by pressing the ""I ACCEPT"" BUTTON at the bottom of", _
            " this Disclaimer of Liability. No further signature is required in order to be bound by", _
            " all of the terms and conditions of this Disclaimer of Liability."})
        Me.ListBox1.Location = New System.Drawing.Point(45, 155)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(527, 251)
        Me.ListBox1.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button1)
        Me.GroupBox1.Location = New System.Drawing.Point(372, 424)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 64)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.Control
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(11, 17)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(179, 35)
        Me.Button1.TabIndex = 0
        Me.Button1.Text = "Back to Regestration"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(237, 438)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(116, 29)
        Me.PictureBox3.TabIndex = 4
        Me.PictureBox3.TabStop = False
        '
        'useragree
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlText
        Me.ClientSize = New System.Drawing.Size(627, 544)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "useragree"
        Me.Text = "Geek in a Box - Vista"
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
End Class
