<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTips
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTips))
        Me.label1 = New System.Windows.Forms.Label
        Me.txttip = New System.Windows.Forms.TextBox
        Me.label2 = New System.Windows.Forms.Label
        Me.chkgroup = New System.Windows.Forms.CheckedListBox
        Me.cmdsend = New System.Windows.Forms.Button
        Me.cmdclose = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.Color.Purple
        Me.label1.Location = New System.Drawing.Point(12, 12)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(29, 15)
        Me.label1.TabIndex = 80
        Me.label1.Text = "Tip :"
        '
        'txttip
        '
        Me.txttip.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttip.Location = New System.Drawing.Point(15, 31)
        Me.txttip.Multiline = True
        Me.txttip.Name = "txttip"
        Me.txttip.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txttip.Size = New System.Drawing.Size(280, 180)
        Me.txttip.TabIndex = 0
        '
        'label2
        '
        Me.label2.AutoSize = True
        Me.label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label2.ForeColor = System.Drawing.Color.Purple
        Me.label2.Location = New System.Drawing.Point(310, 12)
        Me.label2.Name = "label2"
        Me.label2.Size = New System.Drawing.Size(54, 15)
        Me.label2.TabIndex = 81
        Me.label2.Text = "Groups :"
        '
        'chkgroup
        '
        Me.chkgroup.CheckOnClick = True
        Me.chkgroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkgroup.FormattingEnabled = True
        Me.chkgroup.Location = New System.Drawing.Point(313, 31)
        Me.chkgroup.Name = "chkgroup"
        Me.chkgroup.Size = New System.Drawing.Size(170, 180)
        Me.chkgroup.TabIndex = 1
        '
        'cmdsend
        '
        Me.cmdsend.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsend.ForeColor = System.Drawing.Color.Purple
        Me.cmdsend.Location = New System.Drawing.Point(160, 225)
        Me.cmdsend.Name = "cmdsend"
        Me.cmdsend.Size = New System.Drawing.Size(69, 25)
        Me.cmdsend.TabIndex = 2
        Me.cmdsend.Text = "Send"
        '
        'cmdclose
        '
        Me.cmdclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.ForeColor = System.Drawing.Color.Purple
        Me.cmdclose.Location = New System.Drawing.Point(270, 225)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(70, 25)
        Me.cmdclose.TabIndex = 3
        Me.cmdclose.Text = "Close"
        '
        'frmTips
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SeaShell
        Me.ClientSize = New System.Drawing.Size(498, 262)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.cmdsend)
        Me.Controls.Add(Me.chkgroup)
        Me.Controls.Add(Me.label2)
        Me.Controls.Add(Me.txttip)
        Me.Controls.Add(Me.label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTips"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Send Tips"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents txttip As System.Windows.Forms.TextBox
    Private WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents chkgroup As System.Windows.Forms.CheckedListBox
    Friend WithEvents cmdsend As System.Windows.Forms.Button
    Friend WithEvents cmdclose As System.Windows.Forms.Button
End Class
