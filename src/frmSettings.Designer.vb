<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSettings))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rdointernet = New System.Windows.Forms.RadioButton
        Me.rdomobile = New System.Windows.Forms.RadioButton
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtresponse = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbmobformat = New System.Windows.Forms.ComboBox
        Me.txtthreadcount = New System.Windows.Forms.TextBox
        Me.txtrequest = New System.Windows.Forms.TextBox
        Me.txtURL = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.label4 = New System.Windows.Forms.Label
        Me.cmdclose = New System.Windows.Forms.Button
        Me.cmdsave = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdointernet)
        Me.GroupBox1.Controls.Add(Me.rdomobile)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.MediumVioletRed
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(149, 77)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SMS Sent "
        '
        'rdointernet
        '
        Me.rdointernet.AutoSize = True
        Me.rdointernet.ForeColor = System.Drawing.Color.Purple
        Me.rdointernet.Location = New System.Drawing.Point(15, 43)
        Me.rdointernet.Name = "rdointernet"
        Me.rdointernet.Size = New System.Drawing.Size(119, 19)
        Me.rdointernet.TabIndex = 2
        Me.rdointernet.Text = "Through Internet"
        Me.rdointernet.UseVisualStyleBackColor = True
        '
        'rdomobile
        '
        Me.rdomobile.AutoSize = True
        Me.rdomobile.ForeColor = System.Drawing.Color.Purple
        Me.rdomobile.Location = New System.Drawing.Point(15, 19)
        Me.rdomobile.Name = "rdomobile"
        Me.rdomobile.Size = New System.Drawing.Size(112, 19)
        Me.rdomobile.TabIndex = 1
        Me.rdomobile.Text = "Through Mobile"
        Me.rdomobile.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtresponse)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cmbmobformat)
        Me.Panel1.Controls.Add(Me.txtthreadcount)
        Me.Panel1.Controls.Add(Me.txtrequest)
        Me.Panel1.Controls.Add(Me.txtURL)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.label4)
        Me.Panel1.Location = New System.Drawing.Point(12, 95)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(701, 193)
        Me.Panel1.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Crimson
        Me.Label3.Location = New System.Drawing.Point(160, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(456, 32)
        Me.Label3.TabIndex = 284
        Me.Label3.Text = "(http://xxx.xxx.xxx.xxx/smsconnect.aspx?user=abcd&&password=1234&&" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "text=<message>&&PhoneNumber=<mobileno>)" & _
            ""
        '
        'txtresponse
        '
        Me.txtresponse.Location = New System.Drawing.Point(156, 163)
        Me.txtresponse.Name = "txtresponse"
        Me.txtresponse.Size = New System.Drawing.Size(526, 20)
        Me.txtresponse.TabIndex = 8
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Label2.Location = New System.Drawing.Point(28, 165)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(122, 15)
        Me.Label2.TabIndex = 283
        Me.Label2.Text = "Response Message:"
        '
        'cmbmobformat
        '
        Me.cmbmobformat.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbmobformat.FormattingEnabled = True
        Me.cmbmobformat.Items.AddRange(New Object() {"National", "International"})
        Me.cmbmobformat.Location = New System.Drawing.Point(156, 87)
        Me.cmbmobformat.Name = "cmbmobformat"
        Me.cmbmobformat.Size = New System.Drawing.Size(130, 21)
        Me.cmbmobformat.TabIndex = 5
        '
        'txtthreadcount
        '
        Me.txtthreadcount.Location = New System.Drawing.Point(156, 138)
        Me.txtthreadcount.Name = "txtthreadcount"
        Me.txtthreadcount.Size = New System.Drawing.Size(61, 20)
        Me.txtthreadcount.TabIndex = 7
        '
        'txtrequest
        '
        Me.txtrequest.Location = New System.Drawing.Point(156, 113)
        Me.txtrequest.Name = "txtrequest"
        Me.txtrequest.Size = New System.Drawing.Size(61, 20)
        Me.txtrequest.TabIndex = 6
        '
        'txtURL
        '
        Me.txtURL.Location = New System.Drawing.Point(156, 7)
        Me.txtURL.Multiline = True
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Size = New System.Drawing.Size(526, 43)
        Me.txtURL.TabIndex = 4
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Purple
        Me.Label5.Location = New System.Drawing.Point(12, 115)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(138, 15)
        Me.Label5.TabIndex = 281
        Me.Label5.Text = "Mobile No Per Request:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Purple
        Me.Label6.Location = New System.Drawing.Point(64, 140)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 15)
        Me.Label6.TabIndex = 280
        Me.Label6.Text = "Thread Count:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Purple
        Me.Label1.Location = New System.Drawing.Point(117, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 15)
        Me.Label1.TabIndex = 277
        Me.Label1.Text = "URL:"
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.ForeColor = System.Drawing.Color.Purple
        Me.label4.Location = New System.Drawing.Point(60, 89)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(90, 15)
        Me.label4.TabIndex = 276
        Me.label4.Text = "Mobile Format:"
        '
        'cmdclose
        '
        Me.cmdclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.ForeColor = System.Drawing.Color.Purple
        Me.cmdclose.Location = New System.Drawing.Point(454, 292)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(70, 25)
        Me.cmdclose.TabIndex = 10
        Me.cmdclose.Text = "Close"
        '
        'cmdsave
        '
        Me.cmdsave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsave.ForeColor = System.Drawing.Color.Purple
        Me.cmdsave.Location = New System.Drawing.Point(205, 292)
        Me.cmdsave.Name = "cmdsave"
        Me.cmdsave.Size = New System.Drawing.Size(70, 25)
        Me.cmdsave.TabIndex = 9
        Me.cmdsave.Text = "Save"
        '
        'frmSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SeaShell
        Me.ClientSize = New System.Drawing.Size(725, 320)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.cmdsave)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Settings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rdointernet As System.Windows.Forms.RadioButton
    Friend WithEvents rdomobile As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Private WithEvents Label5 As System.Windows.Forms.Label
    Private WithEvents Label6 As System.Windows.Forms.Label
    Private WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents txtURL As System.Windows.Forms.TextBox
    Private WithEvents txtthreadcount As System.Windows.Forms.TextBox
    Private WithEvents txtrequest As System.Windows.Forms.TextBox
    Private WithEvents cmbmobformat As System.Windows.Forms.ComboBox
    Friend WithEvents cmdclose As System.Windows.Forms.Button
    Friend WithEvents cmdsave As System.Windows.Forms.Button
    Private WithEvents txtresponse As System.Windows.Forms.TextBox
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
