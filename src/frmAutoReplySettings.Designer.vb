<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAutoReplySettings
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAutoReplySettings))
        Me.rdbValidDays = New System.Windows.Forms.RadioButton
        Me.rdbSMSCredit = New System.Windows.Forms.RadioButton
        Me.txtValidDays = New System.Windows.Forms.TextBox
        Me.txtSMSCredit = New System.Windows.Forms.TextBox
        Me.txtWelcomeMessage = New System.Windows.Forms.TextBox
        Me.lblWelcomeMessage = New System.Windows.Forms.Label
        Me.btnSave = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnClose = New System.Windows.Forms.Button
        Me.lblValidityExpMsg = New System.Windows.Forms.Label
        Me.txtValidityExpMsg = New System.Windows.Forms.TextBox
        Me.txtCreditExpMsg = New System.Windows.Forms.TextBox
        Me.lblCreditExpMsg = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtwelcomeaudio = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtvalidityaudio = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtcreditaudio = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'rdbValidDays
        '
        Me.rdbValidDays.AutoSize = True
        Me.rdbValidDays.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbValidDays.ForeColor = System.Drawing.Color.Purple
        Me.rdbValidDays.Location = New System.Drawing.Point(9, 15)
        Me.rdbValidDays.Name = "rdbValidDays"
        Me.rdbValidDays.Size = New System.Drawing.Size(100, 19)
        Me.rdbValidDays.TabIndex = 0
        Me.rdbValidDays.Text = "Validity Days:"
        Me.rdbValidDays.UseVisualStyleBackColor = True
        '
        'rdbSMSCredit
        '
        Me.rdbSMSCredit.AutoSize = True
        Me.rdbSMSCredit.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdbSMSCredit.ForeColor = System.Drawing.Color.Purple
        Me.rdbSMSCredit.Location = New System.Drawing.Point(9, 42)
        Me.rdbSMSCredit.Name = "rdbSMSCredit"
        Me.rdbSMSCredit.Size = New System.Drawing.Size(91, 19)
        Me.rdbSMSCredit.TabIndex = 2
        Me.rdbSMSCredit.Text = "SMS Credit:"
        Me.rdbSMSCredit.UseVisualStyleBackColor = True
        '
        'txtValidDays
        '
        Me.txtValidDays.Location = New System.Drawing.Point(116, 14)
        Me.txtValidDays.Name = "txtValidDays"
        Me.txtValidDays.Size = New System.Drawing.Size(109, 20)
        Me.txtValidDays.TabIndex = 1
        '
        'txtSMSCredit
        '
        Me.txtSMSCredit.Location = New System.Drawing.Point(116, 41)
        Me.txtSMSCredit.Name = "txtSMSCredit"
        Me.txtSMSCredit.Size = New System.Drawing.Size(109, 20)
        Me.txtSMSCredit.TabIndex = 3
        '
        'txtWelcomeMessage
        '
        Me.txtWelcomeMessage.Location = New System.Drawing.Point(12, 98)
        Me.txtWelcomeMessage.Multiline = True
        Me.txtWelcomeMessage.Name = "txtWelcomeMessage"
        Me.txtWelcomeMessage.Size = New System.Drawing.Size(258, 49)
        Me.txtWelcomeMessage.TabIndex = 4
        '
        'lblWelcomeMessage
        '
        Me.lblWelcomeMessage.AutoSize = True
        Me.lblWelcomeMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWelcomeMessage.ForeColor = System.Drawing.Color.Purple
        Me.lblWelcomeMessage.Location = New System.Drawing.Point(9, 80)
        Me.lblWelcomeMessage.Name = "lblWelcomeMessage"
        Me.lblWelcomeMessage.Size = New System.Drawing.Size(120, 15)
        Me.lblWelcomeMessage.TabIndex = 5
        Me.lblWelcomeMessage.Text = "WelCome Message:"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSave.ForeColor = System.Drawing.Color.Purple
        Me.btnSave.Location = New System.Drawing.Point(48, 356)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(69, 25)
        Me.btnSave.TabIndex = 7
        Me.btnSave.Text = "Save"
        Me.btnSave.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCancel.ForeColor = System.Drawing.Color.Purple
        Me.btnCancel.Location = New System.Drawing.Point(126, 356)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(69, 25)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Purple
        Me.btnClose.Location = New System.Drawing.Point(87, 388)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(69, 25)
        Me.btnClose.TabIndex = 9
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblValidityExpMsg
        '
        Me.lblValidityExpMsg.AutoSize = True
        Me.lblValidityExpMsg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValidityExpMsg.ForeColor = System.Drawing.Color.Purple
        Me.lblValidityExpMsg.Location = New System.Drawing.Point(9, 160)
        Me.lblValidityExpMsg.Name = "lblValidityExpMsg"
        Me.lblValidityExpMsg.Size = New System.Drawing.Size(152, 15)
        Me.lblValidityExpMsg.TabIndex = 9
        Me.lblValidityExpMsg.Text = "Validity Expired Message:"
        '
        'txtValidityExpMsg
        '
        Me.txtValidityExpMsg.Location = New System.Drawing.Point(12, 178)
        Me.txtValidityExpMsg.Multiline = True
        Me.txtValidityExpMsg.Name = "txtValidityExpMsg"
        Me.txtValidityExpMsg.Size = New System.Drawing.Size(258, 49)
        Me.txtValidityExpMsg.TabIndex = 5
        '
        'txtCreditExpMsg
        '
        Me.txtCreditExpMsg.Location = New System.Drawing.Point(12, 260)
        Me.txtCreditExpMsg.Multiline = True
        Me.txtCreditExpMsg.Name = "txtCreditExpMsg"
        Me.txtCreditExpMsg.Size = New System.Drawing.Size(258, 49)
        Me.txtCreditExpMsg.TabIndex = 6
        '
        'lblCreditExpMsg
        '
        Me.lblCreditExpMsg.AutoSize = True
        Me.lblCreditExpMsg.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditExpMsg.ForeColor = System.Drawing.Color.Purple
        Me.lblCreditExpMsg.Location = New System.Drawing.Point(9, 242)
        Me.lblCreditExpMsg.Name = "lblCreditExpMsg"
        Me.lblCreditExpMsg.Size = New System.Drawing.Size(142, 15)
        Me.lblCreditExpMsg.TabIndex = 11
        Me.lblCreditExpMsg.Text = "Credit Expired Message"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Purple
        Me.Label1.Location = New System.Drawing.Point(52, 315)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(176, 19)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Tags To be Used In Message:"
        Me.Label1.UseCompatibleTextRendering = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Label2.Location = New System.Drawing.Point(52, 334)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(162, 19)
        Me.Label2.TabIndex = 13
        Me.Label2.Text = "<day>, <enddate>, <credit>"
        Me.Label2.UseCompatibleTextRendering = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Purple
        Me.Label3.Location = New System.Drawing.Point(272, 80)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(117, 15)
        Me.Label3.TabIndex = 15
        Me.Label3.Text = "WelCome Audiofile:"
        '
        'txtwelcomeaudio
        '
        Me.txtwelcomeaudio.Location = New System.Drawing.Point(275, 98)
        Me.txtwelcomeaudio.Name = "txtwelcomeaudio"
        Me.txtwelcomeaudio.Size = New System.Drawing.Size(198, 20)
        Me.txtwelcomeaudio.TabIndex = 14
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Purple
        Me.Label4.Location = New System.Drawing.Point(272, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(149, 15)
        Me.Label4.TabIndex = 17
        Me.Label4.Text = "Validity Expired Audiofile:"
        '
        'txtvalidityaudio
        '
        Me.txtvalidityaudio.Location = New System.Drawing.Point(275, 178)
        Me.txtvalidityaudio.Name = "txtvalidityaudio"
        Me.txtvalidityaudio.Size = New System.Drawing.Size(198, 20)
        Me.txtvalidityaudio.TabIndex = 16
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Purple
        Me.Label5.Location = New System.Drawing.Point(273, 242)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(142, 15)
        Me.Label5.TabIndex = 19
        Me.Label5.Text = "Credit Expired Audiofile:"
        '
        'txtcreditaudio
        '
        Me.txtcreditaudio.Location = New System.Drawing.Point(276, 260)
        Me.txtcreditaudio.Name = "txtcreditaudio"
        Me.txtcreditaudio.Size = New System.Drawing.Size(198, 20)
        Me.txtcreditaudio.TabIndex = 18
        '
        'frmAutoReplySettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SeaShell
        Me.ClientSize = New System.Drawing.Size(480, 420)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtcreditaudio)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtvalidityaudio)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtwelcomeaudio)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtCreditExpMsg)
        Me.Controls.Add(Me.lblCreditExpMsg)
        Me.Controls.Add(Me.txtValidityExpMsg)
        Me.Controls.Add(Me.lblValidityExpMsg)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnSave)
        Me.Controls.Add(Me.lblWelcomeMessage)
        Me.Controls.Add(Me.txtWelcomeMessage)
        Me.Controls.Add(Me.txtSMSCredit)
        Me.Controls.Add(Me.txtValidDays)
        Me.Controls.Add(Me.rdbSMSCredit)
        Me.Controls.Add(Me.rdbValidDays)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAutoReplySettings"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Auto Reply Settings"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rdbValidDays As System.Windows.Forms.RadioButton
    Friend WithEvents rdbSMSCredit As System.Windows.Forms.RadioButton
    Friend WithEvents txtValidDays As System.Windows.Forms.TextBox
    Friend WithEvents txtSMSCredit As System.Windows.Forms.TextBox
    Friend WithEvents txtWelcomeMessage As System.Windows.Forms.TextBox
    Friend WithEvents lblWelcomeMessage As System.Windows.Forms.Label
    Friend WithEvents btnSave As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblValidityExpMsg As System.Windows.Forms.Label
    Friend WithEvents txtValidityExpMsg As System.Windows.Forms.TextBox
    Friend WithEvents txtCreditExpMsg As System.Windows.Forms.TextBox
    Friend WithEvents lblCreditExpMsg As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtwelcomeaudio As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtvalidityaudio As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtcreditaudio As System.Windows.Forms.TextBox
End Class
