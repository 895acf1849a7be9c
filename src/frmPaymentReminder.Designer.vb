<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPaymentReminder
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPaymentReminder))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rdoboth = New System.Windows.Forms.RadioButton
        Me.rdotext = New System.Windows.Forms.RadioButton
        Me.rdoaudio = New System.Windows.Forms.RadioButton
        Me.cmdSend = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoboth)
        Me.GroupBox1.Controls.Add(Me.rdotext)
        Me.GroupBox1.Controls.Add(Me.rdoaudio)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(406, 50)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'rdoboth
        '
        Me.rdoboth.AutoSize = True
        Me.rdoboth.Checked = True
        Me.rdoboth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoboth.ForeColor = System.Drawing.Color.Purple
        Me.rdoboth.Location = New System.Drawing.Point(295, 19)
        Me.rdoboth.Name = "rdoboth"
        Me.rdoboth.Size = New System.Drawing.Size(51, 19)
        Me.rdoboth.TabIndex = 3
        Me.rdoboth.TabStop = True
        Me.rdoboth.Text = "Both"
        Me.rdoboth.UseVisualStyleBackColor = True
        '
        'rdotext
        '
        Me.rdotext.AutoSize = True
        Me.rdotext.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdotext.ForeColor = System.Drawing.Color.Purple
        Me.rdotext.Location = New System.Drawing.Point(157, 19)
        Me.rdotext.Name = "rdotext"
        Me.rdotext.Size = New System.Drawing.Size(53, 19)
        Me.rdotext.TabIndex = 2
        Me.rdotext.Text = "Text "
        Me.rdotext.UseVisualStyleBackColor = True
        '
        'rdoaudio
        '
        Me.rdoaudio.AutoSize = True
        Me.rdoaudio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoaudio.ForeColor = System.Drawing.Color.Purple
        Me.rdoaudio.Location = New System.Drawing.Point(15, 19)
        Me.rdoaudio.Name = "rdoaudio"
        Me.rdoaudio.Size = New System.Drawing.Size(57, 19)
        Me.rdoaudio.TabIndex = 1
        Me.rdoaudio.Text = "Audio"
        Me.rdoaudio.UseVisualStyleBackColor = True
        '
        'cmdSend
        '
        Me.cmdSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSend.ForeColor = System.Drawing.Color.Purple
        Me.cmdSend.Location = New System.Drawing.Point(58, 80)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New System.Drawing.Size(69, 25)
        Me.cmdSend.TabIndex = 38
        Me.cmdSend.Text = "Send"
        Me.cmdSend.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Purple
        Me.btnClose.Location = New System.Drawing.Point(307, 80)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(69, 25)
        Me.btnClose.TabIndex = 39
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'frmPaymentReminder
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SeaShell
        Me.ClientSize = New System.Drawing.Size(431, 117)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.cmdSend)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPaymentReminder"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Send Payment Reminder"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoboth As System.Windows.Forms.RadioButton
    Friend WithEvents rdotext As System.Windows.Forms.RadioButton
    Friend WithEvents rdoaudio As System.Windows.Forms.RadioButton
    Friend WithEvents cmdSend As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
End Class
