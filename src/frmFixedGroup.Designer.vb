<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFixedGroup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmFixedGroup))
        Me.chkactive = New System.Windows.Forms.CheckBox
        Me.cmdcancel = New System.Windows.Forms.Button
        Me.cmdadd = New System.Windows.Forms.Button
        Me.cmddelete = New System.Windows.Forms.Button
        Me.cmdedit = New System.Windows.Forms.Button
        Me.cmdsave = New System.Windows.Forms.Button
        Me.lblcount = New System.Windows.Forms.Label
        Me.cmdclose = New System.Windows.Forms.Button
        Me.dggroup = New System.Windows.Forms.DataGrid
        Me.label4 = New System.Windows.Forms.Label
        Me.label1 = New System.Windows.Forms.Label
        Me.txttimediff = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtgroup = New System.Windows.Forms.TextBox
        CType(Me.dggroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'chkactive
        '
        Me.chkactive.Enabled = False
        Me.chkactive.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkactive.ForeColor = System.Drawing.Color.Purple
        Me.chkactive.Location = New System.Drawing.Point(94, 62)
        Me.chkactive.Name = "chkactive"
        Me.chkactive.Size = New System.Drawing.Size(72, 24)
        Me.chkactive.TabIndex = 2
        Me.chkactive.Text = "Active"
        '
        'cmdcancel
        '
        Me.cmdcancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdcancel.ForeColor = System.Drawing.Color.Purple
        Me.cmdcancel.Location = New System.Drawing.Point(449, 104)
        Me.cmdcancel.Name = "cmdcancel"
        Me.cmdcancel.Size = New System.Drawing.Size(69, 25)
        Me.cmdcancel.TabIndex = 7
        Me.cmdcancel.Text = "Cancel"
        '
        'cmdadd
        '
        Me.cmdadd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdadd.ForeColor = System.Drawing.Color.Purple
        Me.cmdadd.Location = New System.Drawing.Point(460, 9)
        Me.cmdadd.Name = "cmdadd"
        Me.cmdadd.Size = New System.Drawing.Size(58, 24)
        Me.cmdadd.TabIndex = 3
        Me.cmdadd.Text = "Add"
        '
        'cmddelete
        '
        Me.cmddelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddelete.ForeColor = System.Drawing.Color.Purple
        Me.cmddelete.Location = New System.Drawing.Point(508, 77)
        Me.cmddelete.Name = "cmddelete"
        Me.cmddelete.Size = New System.Drawing.Size(69, 24)
        Me.cmddelete.TabIndex = 6
        Me.cmddelete.Text = "Delete"
        '
        'cmdedit
        '
        Me.cmdedit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdedit.ForeColor = System.Drawing.Color.Purple
        Me.cmdedit.Location = New System.Drawing.Point(449, 51)
        Me.cmdedit.Name = "cmdedit"
        Me.cmdedit.Size = New System.Drawing.Size(69, 24)
        Me.cmdedit.TabIndex = 5
        Me.cmdedit.Text = "Edit"
        '
        'cmdsave
        '
        Me.cmdsave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsave.ForeColor = System.Drawing.Color.Purple
        Me.cmdsave.Location = New System.Drawing.Point(519, 30)
        Me.cmdsave.Name = "cmdsave"
        Me.cmdsave.Size = New System.Drawing.Size(58, 23)
        Me.cmdsave.TabIndex = 4
        Me.cmdsave.Text = "Save"
        '
        'lblcount
        '
        Me.lblcount.AutoSize = True
        Me.lblcount.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount.ForeColor = System.Drawing.Color.Purple
        Me.lblcount.Location = New System.Drawing.Point(362, 130)
        Me.lblcount.Name = "lblcount"
        Me.lblcount.Size = New System.Drawing.Size(24, 16)
        Me.lblcount.TabIndex = 83
        Me.lblcount.Text = "<>"
        '
        'cmdclose
        '
        Me.cmdclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.ForeColor = System.Drawing.Color.Purple
        Me.cmdclose.Location = New System.Drawing.Point(257, 499)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(70, 25)
        Me.cmdclose.TabIndex = 9
        Me.cmdclose.Text = "Close"
        '
        'dggroup
        '
        Me.dggroup.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.dggroup.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dggroup.DataMember = ""
        Me.dggroup.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dggroup.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dggroup.Location = New System.Drawing.Point(60, 149)
        Me.dggroup.Name = "dggroup"
        Me.dggroup.PreferredColumnWidth = 140
        Me.dggroup.ReadOnly = True
        Me.dggroup.RowHeaderWidth = 20
        Me.dggroup.Size = New System.Drawing.Size(467, 347)
        Me.dggroup.TabIndex = 8
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.ForeColor = System.Drawing.Color.Purple
        Me.label4.Location = New System.Drawing.Point(10, 34)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(83, 15)
        Me.label4.TabIndex = 81
        Me.label4.Text = "Time Interval:"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.Color.Purple
        Me.label1.Location = New System.Drawing.Point(13, 10)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(80, 15)
        Me.label1.TabIndex = 80
        Me.label1.Text = "Group Name:"
        '
        'txttimediff
        '
        Me.txttimediff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttimediff.Location = New System.Drawing.Point(94, 34)
        Me.txttimediff.Name = "txttimediff"
        Me.txttimediff.Size = New System.Drawing.Size(60, 21)
        Me.txttimediff.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Blue
        Me.Label2.Location = New System.Drawing.Point(160, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(80, 15)
        Me.Label2.TabIndex = 85
        Me.Label2.Text = "(in Minutes)"
        '
        'txtgroup
        '
        Me.txtgroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtgroup.Location = New System.Drawing.Point(94, 8)
        Me.txtgroup.Name = "txtgroup"
        Me.txtgroup.Size = New System.Drawing.Size(136, 21)
        Me.txtgroup.TabIndex = 0
        '
        'frmFixedGroup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SeaShell
        Me.ClientSize = New System.Drawing.Size(589, 529)
        Me.Controls.Add(Me.txtgroup)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txttimediff)
        Me.Controls.Add(Me.chkactive)
        Me.Controls.Add(Me.cmdcancel)
        Me.Controls.Add(Me.cmdadd)
        Me.Controls.Add(Me.cmddelete)
        Me.Controls.Add(Me.cmdedit)
        Me.Controls.Add(Me.cmdsave)
        Me.Controls.Add(Me.lblcount)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.dggroup)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmFixedGroup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fixed Time Group Management"
        CType(Me.dggroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents chkactive As System.Windows.Forms.CheckBox
    Friend WithEvents cmdcancel As System.Windows.Forms.Button
    Friend WithEvents cmdadd As System.Windows.Forms.Button
    Friend WithEvents cmddelete As System.Windows.Forms.Button
    Friend WithEvents cmdedit As System.Windows.Forms.Button
    Friend WithEvents cmdsave As System.Windows.Forms.Button
    Friend WithEvents lblcount As System.Windows.Forms.Label
    Friend WithEvents cmdclose As System.Windows.Forms.Button
    Friend WithEvents dggroup As System.Windows.Forms.DataGrid
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents txttimediff As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtgroup As System.Windows.Forms.TextBox
End Class
