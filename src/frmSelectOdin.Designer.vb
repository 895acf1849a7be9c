<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSelectOdin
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSelectOdin))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbclient = New System.Windows.Forms.RadioButton
        Me.rbdiet = New System.Windows.Forms.RadioButton
        Me.cmdok = New System.Windows.Forms.Button
        Me.txttitle = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbclient)
        Me.GroupBox1.Controls.Add(Me.rbdiet)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(10, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(216, 88)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Odin"
        '
        'rbclient
        '
        Me.rbclient.AutoSize = True
        Me.rbclient.ForeColor = System.Drawing.Color.Crimson
        Me.rbclient.Location = New System.Drawing.Point(30, 54)
        Me.rbclient.Name = "rbclient"
        Me.rbclient.Size = New System.Drawing.Size(96, 19)
        Me.rbclient.TabIndex = 1
        Me.rbclient.Text = "Odin Client"
        Me.rbclient.UseVisualStyleBackColor = True
        '
        'rbdiet
        '
        Me.rbdiet.AutoSize = True
        Me.rbdiet.ForeColor = System.Drawing.Color.Crimson
        Me.rbdiet.Location = New System.Drawing.Point(30, 20)
        Me.rbdiet.Name = "rbdiet"
        Me.rbdiet.Size = New System.Drawing.Size(85, 19)
        Me.rbdiet.TabIndex = 0
        Me.rbdiet.Text = "Odin Diet"
        Me.rbdiet.UseVisualStyleBackColor = True
        '
        'cmdok
        '
        Me.cmdok.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdok.ForeColor = System.Drawing.Color.Purple
        Me.cmdok.Location = New System.Drawing.Point(100, 131)
        Me.cmdok.Name = "cmdok"
        Me.cmdok.Size = New System.Drawing.Size(70, 24)
        Me.cmdok.TabIndex = 24
        Me.cmdok.Text = "Ok"
        '
        'txttitle
        '
        Me.txttitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttitle.Location = New System.Drawing.Point(73, 104)
        Me.txttitle.Name = "txttitle"
        Me.txttitle.Size = New System.Drawing.Size(184, 21)
        Me.txttitle.TabIndex = 295
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Purple
        Me.Label15.Location = New System.Drawing.Point(10, 106)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 15)
        Me.Label15.TabIndex = 296
        Me.Label15.Text = "Title Text:"
        '
        'frmSelectOdin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SeaShell
        Me.ClientSize = New System.Drawing.Size(265, 162)
        Me.Controls.Add(Me.txttitle)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cmdok)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSelectOdin"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Select Odin"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbclient As System.Windows.Forms.RadioButton
    Friend WithEvents rbdiet As System.Windows.Forms.RadioButton
    Friend WithEvents cmdok As System.Windows.Forms.Button
    Private WithEvents txttitle As System.Windows.Forms.TextBox
    Private WithEvents Label15 As System.Windows.Forms.Label
End Class
