<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmQuickSMS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmQuickSMS))
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtmobile = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.chkcontact = New System.Windows.Forms.CheckedListBox
        Me.chkgroup = New System.Windows.Forms.CheckedListBox
        Me.cmdsend = New System.Windows.Forms.Button
        Me.cmdclose = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rdocontacts = New System.Windows.Forms.RadioButton
        Me.rdogroups = New System.Windows.Forms.RadioButton
        Me.rdomobile = New System.Windows.Forms.RadioButton
        Me.Panelmobile = New System.Windows.Forms.Panel
        Me.Panelgroup = New System.Windows.Forms.Panel
        Me.Panelcontact = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rdg8 = New System.Windows.Forms.RadioButton
        Me.rdg7 = New System.Windows.Forms.RadioButton
        Me.rdg6 = New System.Windows.Forms.RadioButton
        Me.rdg5 = New System.Windows.Forms.RadioButton
        Me.rdg4 = New System.Windows.Forms.RadioButton
        Me.rdg3 = New System.Windows.Forms.RadioButton
        Me.rdg2 = New System.Windows.Forms.RadioButton
        Me.rdg1 = New System.Windows.Forms.RadioButton
        Me.Panelsms1 = New System.Windows.Forms.Panel
        Me.Panelsms2 = New System.Windows.Forms.Panel
        Me.txtme = New System.Windows.Forms.RichTextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblcount = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rdogrptext = New System.Windows.Forms.RadioButton
        Me.rdosimple = New System.Windows.Forms.RadioButton
        Me.txtfooter = New System.Windows.Forms.TextBox
        Me.chkfooter = New System.Windows.Forms.CheckBox
        Me.GroupBox3.SuspendLayout()
        Me.Panelmobile.SuspendLayout()
        Me.Panelgroup.SuspendLayout()
        Me.Panelcontact.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panelsms1.SuspendLayout()
        Me.Panelsms2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Purple
        Me.Label6.Location = New System.Drawing.Point(18, 6)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 15)
        Me.Label6.TabIndex = 111
        Me.Label6.Text = "Contacts"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Purple
        Me.Label5.Location = New System.Drawing.Point(18, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(47, 15)
        Me.Label5.TabIndex = 110
        Me.Label5.Text = "Groups"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Purple
        Me.Label4.Location = New System.Drawing.Point(6, 12)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(64, 15)
        Me.Label4.TabIndex = 109
        Me.Label4.Text = "Mobile No"
        '
        'txtmobile
        '
        Me.txtmobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmobile.Location = New System.Drawing.Point(9, 30)
        Me.txtmobile.Name = "txtmobile"
        Me.txtmobile.Size = New System.Drawing.Size(136, 21)
        Me.txtmobile.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Purple
        Me.Label3.Location = New System.Drawing.Point(312, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 15)
        Me.Label3.TabIndex = 108
        Me.Label3.Text = "Send:"
        '
        'chkcontact
        '
        Me.chkcontact.CheckOnClick = True
        Me.chkcontact.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkcontact.FormattingEnabled = True
        Me.chkcontact.Location = New System.Drawing.Point(21, 22)
        Me.chkcontact.Name = "chkcontact"
        Me.chkcontact.Size = New System.Drawing.Size(157, 68)
        Me.chkcontact.TabIndex = 2
        '
        'chkgroup
        '
        Me.chkgroup.CheckOnClick = True
        Me.chkgroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkgroup.FormattingEnabled = True
        Me.chkgroup.Location = New System.Drawing.Point(21, 25)
        Me.chkgroup.Name = "chkgroup"
        Me.chkgroup.Size = New System.Drawing.Size(157, 68)
        Me.chkgroup.TabIndex = 1
        '
        'cmdsend
        '
        Me.cmdsend.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsend.ForeColor = System.Drawing.Color.Purple
        Me.cmdsend.Location = New System.Drawing.Point(144, 274)
        Me.cmdsend.Name = "cmdsend"
        Me.cmdsend.Size = New System.Drawing.Size(69, 24)
        Me.cmdsend.TabIndex = 32
        Me.cmdsend.Text = "Send"
        '
        'cmdclose
        '
        Me.cmdclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.ForeColor = System.Drawing.Color.Purple
        Me.cmdclose.Location = New System.Drawing.Point(382, 274)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(70, 25)
        Me.cmdclose.TabIndex = 33
        Me.cmdclose.Text = "Close"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.rdocontacts)
        Me.GroupBox3.Controls.Add(Me.rdogroups)
        Me.GroupBox3.Controls.Add(Me.rdomobile)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(11, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(180, 99)
        Me.GroupBox3.TabIndex = 112
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "SMS Send To"
        '
        'rdocontacts
        '
        Me.rdocontacts.AutoSize = True
        Me.rdocontacts.ForeColor = System.Drawing.Color.Purple
        Me.rdocontacts.Location = New System.Drawing.Point(6, 68)
        Me.rdocontacts.Name = "rdocontacts"
        Me.rdocontacts.Size = New System.Drawing.Size(80, 19)
        Me.rdocontacts.TabIndex = 6
        Me.rdocontacts.TabStop = True
        Me.rdocontacts.Text = "Contacts"
        Me.rdocontacts.UseVisualStyleBackColor = True
        '
        'rdogroups
        '
        Me.rdogroups.AutoSize = True
        Me.rdogroups.ForeColor = System.Drawing.Color.Purple
        Me.rdogroups.Location = New System.Drawing.Point(6, 43)
        Me.rdogroups.Name = "rdogroups"
        Me.rdogroups.Size = New System.Drawing.Size(71, 19)
        Me.rdogroups.TabIndex = 5
        Me.rdogroups.TabStop = True
        Me.rdogroups.Text = "Groups"
        Me.rdogroups.UseVisualStyleBackColor = True
        '
        'rdomobile
        '
        Me.rdomobile.AutoSize = True
        Me.rdomobile.ForeColor = System.Drawing.Color.Purple
        Me.rdomobile.Location = New System.Drawing.Point(6, 19)
        Me.rdomobile.Name = "rdomobile"
        Me.rdomobile.Size = New System.Drawing.Size(91, 19)
        Me.rdomobile.TabIndex = 4
        Me.rdomobile.TabStop = True
        Me.rdomobile.Text = "Mobile No"
        Me.rdomobile.UseVisualStyleBackColor = True
        '
        'Panelmobile
        '
        Me.Panelmobile.Controls.Add(Me.txtmobile)
        Me.Panelmobile.Controls.Add(Me.Label4)
        Me.Panelmobile.Location = New System.Drawing.Point(198, 15)
        Me.Panelmobile.Name = "Panelmobile"
        Me.Panelmobile.Size = New System.Drawing.Size(195, 96)
        Me.Panelmobile.TabIndex = 113
        '
        'Panelgroup
        '
        Me.Panelgroup.Controls.Add(Me.chkgroup)
        Me.Panelgroup.Controls.Add(Me.Label5)
        Me.Panelgroup.Location = New System.Drawing.Point(399, 27)
        Me.Panelgroup.Name = "Panelgroup"
        Me.Panelgroup.Size = New System.Drawing.Size(195, 96)
        Me.Panelgroup.TabIndex = 114
        '
        'Panelcontact
        '
        Me.Panelcontact.Controls.Add(Me.chkcontact)
        Me.Panelcontact.Controls.Add(Me.Label6)
        Me.Panelcontact.Location = New System.Drawing.Point(537, 126)
        Me.Panelcontact.Name = "Panelcontact"
        Me.Panelcontact.Size = New System.Drawing.Size(195, 96)
        Me.Panelcontact.TabIndex = 115
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdg8)
        Me.GroupBox1.Controls.Add(Me.rdg7)
        Me.GroupBox1.Controls.Add(Me.rdg6)
        Me.GroupBox1.Controls.Add(Me.rdg5)
        Me.GroupBox1.Controls.Add(Me.rdg4)
        Me.GroupBox1.Controls.Add(Me.rdg3)
        Me.GroupBox1.Controls.Add(Me.rdg2)
        Me.GroupBox1.Controls.Add(Me.rdg1)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(8, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(318, 123)
        Me.GroupBox1.TabIndex = 116
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SMS Text From"
        '
        'rdg8
        '
        Me.rdg8.AutoSize = True
        Me.rdg8.ForeColor = System.Drawing.Color.Purple
        Me.rdg8.Location = New System.Drawing.Point(159, 94)
        Me.rdg8.Name = "rdg8"
        Me.rdg8.Size = New System.Drawing.Size(76, 19)
        Me.rdg8.TabIndex = 14
        Me.rdg8.TabStop = True
        Me.rdg8.Text = "Group 8"
        Me.rdg8.UseVisualStyleBackColor = True
        '
        'rdg7
        '
        Me.rdg7.AutoSize = True
        Me.rdg7.ForeColor = System.Drawing.Color.Purple
        Me.rdg7.Location = New System.Drawing.Point(159, 70)
        Me.rdg7.Name = "rdg7"
        Me.rdg7.Size = New System.Drawing.Size(76, 19)
        Me.rdg7.TabIndex = 13
        Me.rdg7.TabStop = True
        Me.rdg7.Text = "Group 7"
        Me.rdg7.UseVisualStyleBackColor = True
        '
        'rdg6
        '
        Me.rdg6.AutoSize = True
        Me.rdg6.ForeColor = System.Drawing.Color.Purple
        Me.rdg6.Location = New System.Drawing.Point(159, 44)
        Me.rdg6.Name = "rdg6"
        Me.rdg6.Size = New System.Drawing.Size(76, 19)
        Me.rdg6.TabIndex = 12
        Me.rdg6.TabStop = True
        Me.rdg6.Text = "Group 6"
        Me.rdg6.UseVisualStyleBackColor = True
        '
        'rdg5
        '
        Me.rdg5.AutoSize = True
        Me.rdg5.ForeColor = System.Drawing.Color.Purple
        Me.rdg5.Location = New System.Drawing.Point(159, 19)
        Me.rdg5.Name = "rdg5"
        Me.rdg5.Size = New System.Drawing.Size(76, 19)
        Me.rdg5.TabIndex = 11
        Me.rdg5.TabStop = True
        Me.rdg5.Text = "Group 5"
        Me.rdg5.UseVisualStyleBackColor = True
        '
        'rdg4
        '
        Me.rdg4.AutoSize = True
        Me.rdg4.ForeColor = System.Drawing.Color.Purple
        Me.rdg4.Location = New System.Drawing.Point(13, 91)
        Me.rdg4.Name = "rdg4"
        Me.rdg4.Size = New System.Drawing.Size(76, 19)
        Me.rdg4.TabIndex = 10
        Me.rdg4.TabStop = True
        Me.rdg4.Text = "Group 4"
        Me.rdg4.UseVisualStyleBackColor = True
        '
        'rdg3
        '
        Me.rdg3.AutoSize = True
        Me.rdg3.ForeColor = System.Drawing.Color.Purple
        Me.rdg3.Location = New System.Drawing.Point(13, 68)
        Me.rdg3.Name = "rdg3"
        Me.rdg3.Size = New System.Drawing.Size(76, 19)
        Me.rdg3.TabIndex = 9
        Me.rdg3.TabStop = True
        Me.rdg3.Text = "Group 3"
        Me.rdg3.UseVisualStyleBackColor = True
        '
        'rdg2
        '
        Me.rdg2.AutoSize = True
        Me.rdg2.ForeColor = System.Drawing.Color.Purple
        Me.rdg2.Location = New System.Drawing.Point(13, 43)
        Me.rdg2.Name = "rdg2"
        Me.rdg2.Size = New System.Drawing.Size(80, 19)
        Me.rdg2.TabIndex = 8
        Me.rdg2.TabStop = True
        Me.rdg2.Text = "Group 2 "
        Me.rdg2.UseVisualStyleBackColor = True
        '
        'rdg1
        '
        Me.rdg1.AutoSize = True
        Me.rdg1.ForeColor = System.Drawing.Color.Purple
        Me.rdg1.Location = New System.Drawing.Point(13, 19)
        Me.rdg1.Name = "rdg1"
        Me.rdg1.Size = New System.Drawing.Size(76, 19)
        Me.rdg1.TabIndex = 7
        Me.rdg1.TabStop = True
        Me.rdg1.Text = "Group 1"
        Me.rdg1.UseVisualStyleBackColor = True
        '
        'Panelsms1
        '
        Me.Panelsms1.Controls.Add(Me.GroupBox1)
        Me.Panelsms1.Location = New System.Drawing.Point(198, 120)
        Me.Panelsms1.Name = "Panelsms1"
        Me.Panelsms1.Size = New System.Drawing.Size(334, 132)
        Me.Panelsms1.TabIndex = 117
        '
        'Panelsms2
        '
        Me.Panelsms2.Controls.Add(Me.txtme)
        Me.Panelsms2.Controls.Add(Me.Label1)
        Me.Panelsms2.Controls.Add(Me.lblcount)
        Me.Panelsms2.Location = New System.Drawing.Point(493, 258)
        Me.Panelsms2.Name = "Panelsms2"
        Me.Panelsms2.Size = New System.Drawing.Size(334, 132)
        Me.Panelsms2.TabIndex = 118
        '
        'txtme
        '
        Me.txtme.Location = New System.Drawing.Point(8, 22)
        Me.txtme.Name = "txtme"
        Me.txtme.Size = New System.Drawing.Size(318, 102)
        Me.txtme.TabIndex = 111
        Me.txtme.Text = ""
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Purple
        Me.Label1.Location = New System.Drawing.Point(5, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 15)
        Me.Label1.TabIndex = 110
        Me.Label1.Text = "Message"
        '
        'lblcount
        '
        Me.lblcount.AutoSize = True
        Me.lblcount.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount.ForeColor = System.Drawing.Color.Purple
        Me.lblcount.Location = New System.Drawing.Point(241, 4)
        Me.lblcount.Name = "lblcount"
        Me.lblcount.Size = New System.Drawing.Size(24, 16)
        Me.lblcount.TabIndex = 84
        Me.lblcount.Text = "<>"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdogrptext)
        Me.GroupBox2.Controls.Add(Me.rdosimple)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(11, 120)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(180, 99)
        Me.GroupBox2.TabIndex = 119
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "SMS Text"
        '
        'rdogrptext
        '
        Me.rdogrptext.AutoSize = True
        Me.rdogrptext.ForeColor = System.Drawing.Color.Purple
        Me.rdogrptext.Location = New System.Drawing.Point(6, 43)
        Me.rdogrptext.Name = "rdogrptext"
        Me.rdogrptext.Size = New System.Drawing.Size(170, 19)
        Me.rdogrptext.TabIndex = 5
        Me.rdogrptext.TabStop = True
        Me.rdogrptext.Text = "From Groups Message"
        Me.rdogrptext.UseVisualStyleBackColor = True
        '
        'rdosimple
        '
        Me.rdosimple.AutoSize = True
        Me.rdosimple.ForeColor = System.Drawing.Color.Purple
        Me.rdosimple.Location = New System.Drawing.Point(6, 19)
        Me.rdosimple.Name = "rdosimple"
        Me.rdosimple.Size = New System.Drawing.Size(101, 19)
        Me.rdosimple.TabIndex = 4
        Me.rdosimple.TabStop = True
        Me.rdosimple.Text = "Simple Text"
        Me.rdosimple.UseVisualStyleBackColor = True
        '
        'txtfooter
        '
        Me.txtfooter.Location = New System.Drawing.Point(11, 248)
        Me.txtfooter.Name = "txtfooter"
        Me.txtfooter.Size = New System.Drawing.Size(181, 20)
        Me.txtfooter.TabIndex = 121
        '
        'chkfooter
        '
        Me.chkfooter.AutoSize = True
        Me.chkfooter.Checked = True
        Me.chkfooter.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkfooter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkfooter.ForeColor = System.Drawing.Color.Purple
        Me.chkfooter.Location = New System.Drawing.Point(12, 225)
        Me.chkfooter.Name = "chkfooter"
        Me.chkfooter.Size = New System.Drawing.Size(67, 19)
        Me.chkfooter.TabIndex = 120
        Me.chkfooter.Text = "Footer"
        Me.chkfooter.UseVisualStyleBackColor = True
        '
        'frmQuickSMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SeaShell
        Me.ClientSize = New System.Drawing.Size(541, 303)
        Me.Controls.Add(Me.txtfooter)
        Me.Controls.Add(Me.chkfooter)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.Panelsms2)
        Me.Controls.Add(Me.Panelsms1)
        Me.Controls.Add(Me.Panelcontact)
        Me.Controls.Add(Me.Panelgroup)
        Me.Controls.Add(Me.Panelmobile)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.cmdsend)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.Label3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmQuickSMS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Quick SMS"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.Panelmobile.ResumeLayout(False)
        Me.Panelmobile.PerformLayout()
        Me.Panelgroup.ResumeLayout(False)
        Me.Panelgroup.PerformLayout()
        Me.Panelcontact.ResumeLayout(False)
        Me.Panelcontact.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panelsms1.ResumeLayout(False)
        Me.Panelsms2.ResumeLayout(False)
        Me.Panelsms2.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents txtmobile As System.Windows.Forms.TextBox
    Private WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkcontact As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkgroup As System.Windows.Forms.CheckedListBox
    Friend WithEvents cmdsend As System.Windows.Forms.Button
    Friend WithEvents cmdclose As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents rdocontacts As System.Windows.Forms.RadioButton
    Friend WithEvents rdogroups As System.Windows.Forms.RadioButton
    Friend WithEvents rdomobile As System.Windows.Forms.RadioButton
    Friend WithEvents Panelmobile As System.Windows.Forms.Panel
    Friend WithEvents Panelgroup As System.Windows.Forms.Panel
    Friend WithEvents Panelcontact As System.Windows.Forms.Panel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdg8 As System.Windows.Forms.RadioButton
    Friend WithEvents rdg7 As System.Windows.Forms.RadioButton
    Friend WithEvents rdg6 As System.Windows.Forms.RadioButton
    Friend WithEvents rdg5 As System.Windows.Forms.RadioButton
    Friend WithEvents rdg4 As System.Windows.Forms.RadioButton
    Friend WithEvents rdg3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdg2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdg1 As System.Windows.Forms.RadioButton
    Friend WithEvents Panelsms1 As System.Windows.Forms.Panel
    Friend WithEvents Panelsms2 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdogrptext As System.Windows.Forms.RadioButton
    Friend WithEvents rdosimple As System.Windows.Forms.RadioButton
    Friend WithEvents lblcount As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtme As System.Windows.Forms.RichTextBox
    Friend WithEvents txtfooter As System.Windows.Forms.TextBox
    Friend WithEvents chkfooter As System.Windows.Forms.CheckBox
End Class
