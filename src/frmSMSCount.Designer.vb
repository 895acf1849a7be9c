<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSMSCount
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSMSCount))
        Me.cmdclose = New System.Windows.Forms.Button
        Me.dgcount = New System.Windows.Forms.DataGrid
        Me.lblcount = New System.Windows.Forms.Label
        Me.cmddelete = New System.Windows.Forms.Button
        CType(Me.dgcount, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdclose
        '
        Me.cmdclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.ForeColor = System.Drawing.Color.Purple
        Me.cmdclose.Location = New System.Drawing.Point(182, 343)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(75, 23)
        Me.cmdclose.TabIndex = 1
        Me.cmdclose.Text = "Close"
        '
        'dgcount
        '
        Me.dgcount.DataMember = ""
        Me.dgcount.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgcount.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgcount.Location = New System.Drawing.Point(14, 23)
        Me.dgcount.Name = "dgcount"
        Me.dgcount.PreferredColumnWidth = 100
        Me.dgcount.ReadOnly = True
        Me.dgcount.RowHeaderWidth = 20
        Me.dgcount.Size = New System.Drawing.Size(241, 314)
        Me.dgcount.TabIndex = 0
        '
        'lblcount
        '
        Me.lblcount.AutoSize = True
        Me.lblcount.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount.ForeColor = System.Drawing.Color.Purple
        Me.lblcount.Location = New System.Drawing.Point(156, 4)
        Me.lblcount.Name = "lblcount"
        Me.lblcount.Size = New System.Drawing.Size(24, 16)
        Me.lblcount.TabIndex = 45
        Me.lblcount.Text = "<>"
        '
        'cmddelete
        '
        Me.cmddelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddelete.ForeColor = System.Drawing.Color.Purple
        Me.cmddelete.Location = New System.Drawing.Point(12, 343)
        Me.cmddelete.Name = "cmddelete"
        Me.cmddelete.Size = New System.Drawing.Size(99, 23)
        Me.cmddelete.TabIndex = 46
        Me.cmddelete.Text = "Delete All"
        '
        'frmSMSCount
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SeaShell
        Me.ClientSize = New System.Drawing.Size(267, 373)
        Me.Controls.Add(Me.cmddelete)
        Me.Controls.Add(Me.lblcount)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.dgcount)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSMSCount"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Display SMS Count"
        CType(Me.dgcount, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdclose As System.Windows.Forms.Button
    Friend WithEvents dgcount As System.Windows.Forms.DataGrid
    Friend WithEvents lblcount As System.Windows.Forms.Label
    Friend WithEvents cmddelete As System.Windows.Forms.Button
End Class
