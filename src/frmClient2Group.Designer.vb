<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClient2Group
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClient2Group))
        Me.cmdcancel = New System.Windows.Forms.Button
        Me.lblcount = New System.Windows.Forms.Label
        Me.cmdclose = New System.Windows.Forms.Button
        Me.dggroup = New System.Windows.Forms.DataGrid
        Me.cmdnew = New System.Windows.Forms.Button
        Me.cmddelete = New System.Windows.Forms.Button
        Me.cmdedit = New System.Windows.Forms.Button
        Me.cmdsave = New System.Windows.Forms.Button
        Me.cmbclient = New System.Windows.Forms.ComboBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.cmdaddall = New System.Windows.Forms.Button
        Me.cmdadd = New System.Windows.Forms.Button
        Me.cmdremove = New System.Windows.Forms.Button
        Me.cmdremoveall = New System.Windows.Forms.Button
        Me.lstto = New System.Windows.Forms.ListBox
        Me.lstfrom = New System.Windows.Forms.ListBox
        Me.cmbmobile = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblcnt = New System.Windows.Forms.Label
        Me.label6 = New System.Windows.Forms.Label
        Me.dtpend = New System.Windows.Forms.DateTimePicker
        Me.label7 = New System.Windows.Forms.Label
        Me.txtend = New System.Windows.Forms.TextBox
        Me.dtpstart = New System.Windows.Forms.DateTimePicker
        Me.txtstart = New System.Windows.Forms.TextBox
        Me.cmdall = New System.Windows.Forms.Button
        CType(Me.dggroup, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdcancel
        '
        Me.cmdcancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdcancel.ForeColor = System.Drawing.Color.Purple
        Me.cmdcancel.Location = New System.Drawing.Point(402, 161)
        Me.cmdcancel.Name = "cmdcancel"
        Me.cmdcancel.Size = New System.Drawing.Size(69, 25)
        Me.cmdcancel.TabIndex = 12
        Me.cmdcancel.Text = "Cancel"
        '
        'lblcount
        '
        Me.lblcount.AutoSize = True
        Me.lblcount.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount.ForeColor = System.Drawing.Color.Purple
        Me.lblcount.Location = New System.Drawing.Point(338, 291)
        Me.lblcount.Name = "lblcount"
        Me.lblcount.Size = New System.Drawing.Size(24, 16)
        Me.lblcount.TabIndex = 105
        Me.lblcount.Text = "<>"
        '
        'cmdclose
        '
        Me.cmdclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.ForeColor = System.Drawing.Color.Purple
        Me.cmdclose.Location = New System.Drawing.Point(204, 578)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(70, 24)
        Me.cmdclose.TabIndex = 14
        Me.cmdclose.Text = "Close"
        '
        'dggroup
        '
        Me.dggroup.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.dggroup.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dggroup.DataMember = ""
        Me.dggroup.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dggroup.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dggroup.Location = New System.Drawing.Point(4, 310)
        Me.dggroup.Name = "dggroup"
        Me.dggroup.PreferredColumnWidth = 100
        Me.dggroup.ReadOnly = True
        Me.dggroup.RowHeaderWidth = 20
        Me.dggroup.Size = New System.Drawing.Size(546, 265)
        Me.dggroup.TabIndex = 13
        '
        'cmdnew
        '
        Me.cmdnew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdnew.ForeColor = System.Drawing.Color.Purple
        Me.cmdnew.Location = New System.Drawing.Point(374, 51)
        Me.cmdnew.Name = "cmdnew"
        Me.cmdnew.Size = New System.Drawing.Size(59, 24)
        Me.cmdnew.TabIndex = 8
        Me.cmdnew.Text = "Add"
        '
        'cmddelete
        '
        Me.cmddelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddelete.ForeColor = System.Drawing.Color.Purple
        Me.cmddelete.Location = New System.Drawing.Point(431, 116)
        Me.cmddelete.Name = "cmddelete"
        Me.cmddelete.Size = New System.Drawing.Size(63, 24)
        Me.cmddelete.TabIndex = 11
        Me.cmddelete.Text = "Delete"
        '
        'cmdedit
        '
        Me.cmdedit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdedit.ForeColor = System.Drawing.Color.Purple
        Me.cmdedit.Location = New System.Drawing.Point(374, 95)
        Me.cmdedit.Name = "cmdedit"
        Me.cmdedit.Size = New System.Drawing.Size(59, 24)
        Me.cmdedit.TabIndex = 10
        Me.cmdedit.Text = "Edit"
        '
        'cmdsave
        '
        Me.cmdsave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsave.ForeColor = System.Drawing.Color.Purple
        Me.cmdsave.Location = New System.Drawing.Point(431, 73)
        Me.cmdsave.Name = "cmdsave"
        Me.cmdsave.Size = New System.Drawing.Size(59, 24)
        Me.cmdsave.TabIndex = 9
        Me.cmdsave.Text = "Save"
        '
        'cmbclient
        '
        Me.cmbclient.FormattingEnabled = True
        Me.cmbclient.Location = New System.Drawing.Point(94, 7)
        Me.cmbclient.Name = "cmbclient"
        Me.cmbclient.Size = New System.Drawing.Size(130, 21)
        Me.cmbclient.TabIndex = 0
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Purple
        Me.Label55.Location = New System.Drawing.Point(11, 9)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(78, 15)
        Me.Label55.TabIndex = 97
        Me.Label55.Text = "Client Name:"
        '
        'cmdaddall
        '
        Me.cmdaddall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdaddall.ForeColor = System.Drawing.Color.Purple
        Me.cmdaddall.Location = New System.Drawing.Point(155, 175)
        Me.cmdaddall.Name = "cmdaddall"
        Me.cmdaddall.Size = New System.Drawing.Size(33, 23)
        Me.cmdaddall.TabIndex = 4
        Me.cmdaddall.Text = ">>"
        Me.cmdaddall.UseVisualStyleBackColor = True
        '
        'cmdadd
        '
        Me.cmdadd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdadd.ForeColor = System.Drawing.Color.Purple
        Me.cmdadd.Location = New System.Drawing.Point(155, 136)
        Me.cmdadd.Name = "cmdadd"
        Me.cmdadd.Size = New System.Drawing.Size(33, 23)
        Me.cmdadd.TabIndex = 3
        Me.cmdadd.Text = ">"
        Me.cmdadd.UseVisualStyleBackColor = True
        '
        'cmdremove
        '
        Me.cmdremove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdremove.ForeColor = System.Drawing.Color.Purple
        Me.cmdremove.Location = New System.Drawing.Point(155, 219)
        Me.cmdremove.Name = "cmdremove"
        Me.cmdremove.Size = New System.Drawing.Size(33, 23)
        Me.cmdremove.TabIndex = 5
        Me.cmdremove.Text = "<"
        Me.cmdremove.UseVisualStyleBackColor = True
        '
        'cmdremoveall
        '
        Me.cmdremoveall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdremoveall.ForeColor = System.Drawing.Color.Purple
        Me.cmdremoveall.Location = New System.Drawing.Point(155, 265)
        Me.cmdremoveall.Name = "cmdremoveall"
        Me.cmdremoveall.Size = New System.Drawing.Size(33, 23)
        Me.cmdremoveall.TabIndex = 6
        Me.cmdremoveall.Text = "<<"
        Me.cmdremoveall.UseVisualStyleBackColor = True
        '
        'lstto
        '
        Me.lstto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstto.FormattingEnabled = True
        Me.lstto.ItemHeight = 15
        Me.lstto.Location = New System.Drawing.Point(204, 120)
        Me.lstto.Name = "lstto"
        Me.lstto.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstto.Size = New System.Drawing.Size(127, 184)
        Me.lstto.TabIndex = 7
        '
        'lstfrom
        '
        Me.lstfrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstfrom.FormattingEnabled = True
        Me.lstfrom.ItemHeight = 15
        Me.lstfrom.Location = New System.Drawing.Point(13, 120)
        Me.lstfrom.Name = "lstfrom"
        Me.lstfrom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstfrom.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstfrom.Size = New System.Drawing.Size(127, 184)
        Me.lstfrom.TabIndex = 2
        '
        'cmbmobile
        '
        Me.cmbmobile.FormattingEnabled = True
        Me.cmbmobile.Location = New System.Drawing.Point(94, 32)
        Me.cmbmobile.Name = "cmbmobile"
        Me.cmbmobile.Size = New System.Drawing.Size(130, 21)
        Me.cmbmobile.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Purple
        Me.Label1.Location = New System.Drawing.Point(24, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 15)
        Me.Label1.TabIndex = 107
        Me.Label1.Text = "Mobile No:"
        '
        'lblcnt
        '
        Me.lblcnt.AutoSize = True
        Me.lblcnt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcnt.ForeColor = System.Drawing.Color.Purple
        Me.lblcnt.Location = New System.Drawing.Point(281, 101)
        Me.lblcnt.Name = "lblcnt"
        Me.lblcnt.Size = New System.Drawing.Size(24, 16)
        Me.lblcnt.TabIndex = 108
        Me.lblcnt.Text = "<>"
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.ForeColor = System.Drawing.Color.Purple
        Me.label6.Location = New System.Drawing.Point(21, 61)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(70, 15)
        Me.label6.TabIndex = 113
        Me.label6.Text = "Start Date :"
        '
        'dtpend
        '
        Me.dtpend.CustomFormat = "dd-MMM-yy"
        Me.dtpend.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpend.Location = New System.Drawing.Point(201, 83)
        Me.dtpend.Name = "dtpend"
        Me.dtpend.Size = New System.Drawing.Size(23, 20)
        Me.dtpend.TabIndex = 110
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.ForeColor = System.Drawing.Color.Purple
        Me.label7.Location = New System.Drawing.Point(28, 83)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(63, 15)
        Me.label7.TabIndex = 114
        Me.label7.Text = "End Date :"
        '
        'txtend
        '
        Me.txtend.Location = New System.Drawing.Point(94, 83)
        Me.txtend.Name = "txtend"
        Me.txtend.Size = New System.Drawing.Size(111, 20)
        Me.txtend.TabIndex = 112
        '
        'dtpstart
        '
        Me.dtpstart.CustomFormat = "dd-MMM-yy"
        Me.dtpstart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpstart.Location = New System.Drawing.Point(201, 58)
        Me.dtpstart.Name = "dtpstart"
        Me.dtpstart.Size = New System.Drawing.Size(23, 20)
        Me.dtpstart.TabIndex = 109
        '
        'txtstart
        '
        Me.txtstart.Location = New System.Drawing.Point(94, 58)
        Me.txtstart.Name = "txtstart"
        Me.txtstart.Size = New System.Drawing.Size(111, 20)
        Me.txtstart.TabIndex = 111
        '
        'cmdall
        '
        Me.cmdall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdall.ForeColor = System.Drawing.Color.Purple
        Me.cmdall.Location = New System.Drawing.Point(402, 192)
        Me.cmdall.Name = "cmdall"
        Me.cmdall.Size = New System.Drawing.Size(69, 25)
        Me.cmdall.TabIndex = 115
        Me.cmdall.Text = "All"
        '
        'frmClient2Group
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SeaShell
        Me.ClientSize = New System.Drawing.Size(554, 614)
        Me.Controls.Add(Me.cmdall)
        Me.Controls.Add(Me.label6)
        Me.Controls.Add(Me.dtpend)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.txtend)
        Me.Controls.Add(Me.dtpstart)
        Me.Controls.Add(Me.txtstart)
        Me.Controls.Add(Me.lblcnt)
        Me.Controls.Add(Me.cmbmobile)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdcancel)
        Me.Controls.Add(Me.lblcount)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.dggroup)
        Me.Controls.Add(Me.cmdnew)
        Me.Controls.Add(Me.cmddelete)
        Me.Controls.Add(Me.cmdedit)
        Me.Controls.Add(Me.cmdsave)
        Me.Controls.Add(Me.cmbclient)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.cmdaddall)
        Me.Controls.Add(Me.cmdadd)
        Me.Controls.Add(Me.cmdremove)
        Me.Controls.Add(Me.cmdremoveall)
        Me.Controls.Add(Me.lstto)
        Me.Controls.Add(Me.lstfrom)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmClient2Group"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Client To Groups"
        CType(Me.dggroup, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdcancel As System.Windows.Forms.Button
    Friend WithEvents lblcount As System.Windows.Forms.Label
    Friend WithEvents cmdclose As System.Windows.Forms.Button
    Friend WithEvents dggroup As System.Windows.Forms.DataGrid
    Friend WithEvents cmdnew As System.Windows.Forms.Button
    Friend WithEvents cmddelete As System.Windows.Forms.Button
    Friend WithEvents cmdedit As System.Windows.Forms.Button
    Friend WithEvents cmdsave As System.Windows.Forms.Button
    Friend WithEvents cmbclient As System.Windows.Forms.ComboBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents cmdaddall As System.Windows.Forms.Button
    Friend WithEvents cmdadd As System.Windows.Forms.Button
    Friend WithEvents cmdremove As System.Windows.Forms.Button
    Friend WithEvents cmdremoveall As System.Windows.Forms.Button
    Friend WithEvents lstto As System.Windows.Forms.ListBox
    Friend WithEvents lstfrom As System.Windows.Forms.ListBox
    Friend WithEvents cmbmobile As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblcnt As System.Windows.Forms.Label
    Private WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents dtpend As System.Windows.Forms.DateTimePicker
    Private WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents txtend As System.Windows.Forms.TextBox
    Friend WithEvents dtpstart As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtstart As System.Windows.Forms.TextBox
    Friend WithEvents cmdall As System.Windows.Forms.Button
End Class
