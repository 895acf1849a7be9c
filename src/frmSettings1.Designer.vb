<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings1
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings1))
        Me.rdoaudio = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rdoboth = New System.Windows.Forms.RadioButton
        Me.rdotext = New System.Windows.Forms.RadioButton
        Me.cmdselect = New System.Windows.Forms.Button
        Me.txtpath = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.btnSave = New System.Windows.Forms.Button
        Me.FolderBrowserDialog1 = New System.Windows.Forms.FolderBrowserDialog
        Me.chkbirthandannmes = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtptime = New System.Windows.Forms.DateTimePicker
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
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
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoboth)
        Me.GroupBox1.Controls.Add(Me.rdotext)
        Me.GroupBox1.Controls.Add(Me.rdoaudio)
        Me.GroupBox1.Location = New System.Drawing.Point(183, 8)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(406, 50)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'rdoboth
        '
        Me.rdoboth.AutoSize = True
        Me.rdoboth.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoboth.ForeColor = System.Drawing.Color.Purple
        Me.rdoboth.Location = New System.Drawing.Point(295, 19)
        Me.rdoboth.Name = "rdoboth"
        Me.rdoboth.Size = New System.Drawing.Size(51, 19)
        Me.rdoboth.TabIndex = 3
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
        'cmdselect
        '
        Me.cmdselect.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdselect.Location = New System.Drawing.Point(653, 60)
        Me.cmdselect.Name = "cmdselect"
        Me.cmdselect.Size = New System.Drawing.Size(36, 27)
        Me.cmdselect.TabIndex = 35
        Me.cmdselect.Text = "..."
        Me.cmdselect.UseVisualStyleBackColor = True
        '
        'txtpath
        '
        Me.txtpath.Location = New System.Drawing.Point(183, 64)
        Me.txtpath.Name = "txtpath"
        Me.txtpath.Size = New System.Drawing.Size(464, 20)
        Me.txtpath.TabIndex = 34
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Purple
        Me.Label11.Location = New System.Drawing.Point(12, 64)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(164, 15)
        Me.Label11.TabIndex = 36
        Me.Label11.Text = "Voice File Drop Folder Path :"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Purple
        Me.btnClose.Location = New System.Drawing.Point(511, 157)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(69, 25)
        Me.btnClose.TabIndex = 38
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Purple
        Me.btnSave.Location = New System.Drawing.Point(133, 157)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(69, 25)
        Me.btnSave.TabIndex = 37
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'chkbirthandannmes
        '
        Me.chkbirthandannmes.AutoSize = True
        Me.chkbirthandannmes.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkbirthandannmes.ForeColor = System.Drawing.Color.Purple
        Me.chkbirthandannmes.Location = New System.Drawing.Point(183, 90)
        Me.chkbirthandannmes.Name = "chkbirthandannmes"
        Me.chkbirthandannmes.Size = New System.Drawing.Size(270, 19)
        Me.chkbirthandannmes.TabIndex = 39
        Me.chkbirthandannmes.Text = "Send Birthdate and Anniversary SMS-Voice"
        Me.chkbirthandannmes.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Purple
        Me.Label1.Location = New System.Drawing.Point(12, 115)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(164, 34)
        Me.Label1.TabIndex = 41
        Me.Label1.Text = "Birthdate and Anniversary SMS-Voice Time :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'dtptime
        '
        Me.dtptime.CustomFormat = "HH:mm"
        Me.dtptime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtptime.Location = New System.Drawing.Point(183, 115)
        Me.dtptime.Name = "dtptime"
        Me.dtptime.ShowUpDown = True
        Me.dtptime.Size = New System.Drawing.Size(126, 20)
        Me.dtptime.TabIndex = 42
        '
        'frmSettings1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SeaShell
        Me.ClientSize = New System.Drawing.Size(702, 190)
        Me.Controls.Add(Me.dtptime)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkbirthandannmes)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.cmdselect)
        Me.Controls.Add(Me.txtpath)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSettings1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Voice Call Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rdoaudio As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdotext As System.Windows.Forms.RadioButton
    Friend WithEvents cmdselect As System.Windows.Forms.Button
    Friend WithEvents txtpath As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents FolderBrowserDialog1 As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents rdoboth As System.Windows.Forms.RadioButton
    Friend WithEvents chkbirthandannmes As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtptime As System.Windows.Forms.DateTimePicker
End Class
