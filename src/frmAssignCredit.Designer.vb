<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAssignCredit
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAssignCredit))
        Me.label6 = New System.Windows.Forms.Label
        Me.dtpstart = New System.Windows.Forms.DateTimePicker
        Me.txtstart = New System.Windows.Forms.TextBox
        Me.label7 = New System.Windows.Forms.Label
        Me.dtpend = New System.Windows.Forms.DateTimePicker
        Me.txtend = New System.Windows.Forms.TextBox
        Me.label8 = New System.Windows.Forms.Label
        Me.txtcredit = New System.Windows.Forms.TextBox
        Me.cmdassign = New System.Windows.Forms.Button
        Me.cmdclose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.ForeColor = System.Drawing.Color.Purple
        Me.label6.Location = New System.Drawing.Point(57, 21)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(70, 15)
        Me.label6.TabIndex = 49
        Me.label6.Text = "Start Date :"
        '
        'dtpstart
        '
        Me.dtpstart.CustomFormat = "dd-MMM-yy"
        Me.dtpstart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpstart.Location = New System.Drawing.Point(238, 18)
        Me.dtpstart.Name = "dtpstart"
        Me.dtpstart.Size = New System.Drawing.Size(22, 20)
        Me.dtpstart.TabIndex = 1
        '
        'txtstart
        '
        Me.txtstart.Location = New System.Drawing.Point(130, 18)
        Me.txtstart.Name = "txtstart"
        Me.txtstart.Size = New System.Drawing.Size(111, 20)
        Me.txtstart.TabIndex = 0
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.ForeColor = System.Drawing.Color.Purple
        Me.label7.Location = New System.Drawing.Point(64, 47)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(63, 15)
        Me.label7.TabIndex = 50
        Me.label7.Text = "End Date :"
        '
        'dtpend
        '
        Me.dtpend.CustomFormat = "dd-MMM-yy"
        Me.dtpend.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpend.Location = New System.Drawing.Point(238, 44)
        Me.dtpend.Name = "dtpend"
        Me.dtpend.Size = New System.Drawing.Size(22, 20)
        Me.dtpend.TabIndex = 3
        '
        'txtend
        '
        Me.txtend.Location = New System.Drawing.Point(130, 44)
        Me.txtend.Name = "txtend"
        Me.txtend.Size = New System.Drawing.Size(111, 20)
        Me.txtend.TabIndex = 2
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label8.ForeColor = System.Drawing.Color.Purple
        Me.label8.Location = New System.Drawing.Point(12, 73)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(115, 15)
        Me.label8.TabIndex = 55
        Me.label8.Text = "Missed Call Credit :"
        '
        'txtcredit
        '
        Me.txtcredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcredit.Location = New System.Drawing.Point(130, 70)
        Me.txtcredit.Name = "txtcredit"
        Me.txtcredit.Size = New System.Drawing.Size(130, 21)
        Me.txtcredit.TabIndex = 4
        '
        'cmdassign
        '
        Me.cmdassign.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdassign.ForeColor = System.Drawing.Color.Purple
        Me.cmdassign.Location = New System.Drawing.Point(60, 108)
        Me.cmdassign.Name = "cmdassign"
        Me.cmdassign.Size = New System.Drawing.Size(75, 25)
        Me.cmdassign.TabIndex = 5
        Me.cmdassign.Text = "Assign"
        '
        'cmdclose
        '
        Me.cmdclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.ForeColor = System.Drawing.Color.Purple
        Me.cmdclose.Location = New System.Drawing.Point(160, 108)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(70, 25)
        Me.cmdclose.TabIndex = 6
        Me.cmdclose.Text = "Close"
        '
        'frmAssignCredit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SeaShell
        Me.ClientSize = New System.Drawing.Size(290, 148)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.cmdassign)
        Me.Controls.Add(Me.txtcredit)
        Me.Controls.Add(Me.label8)
        Me.Controls.Add(Me.dtpend)
        Me.Controls.Add(Me.txtend)
        Me.Controls.Add(Me.label7)
        Me.Controls.Add(Me.dtpstart)
        Me.Controls.Add(Me.txtstart)
        Me.Controls.Add(Me.label6)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAssignCredit"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Assign Validity To All"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents dtpstart As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtstart As System.Windows.Forms.TextBox
    Private WithEvents label7 As System.Windows.Forms.Label
    Friend WithEvents dtpend As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtend As System.Windows.Forms.TextBox
    Private WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents txtcredit As System.Windows.Forms.TextBox
    Friend WithEvents cmdassign As System.Windows.Forms.Button
    Friend WithEvents cmdclose As System.Windows.Forms.Button
End Class
