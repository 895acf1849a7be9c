<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClientAlertSetting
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClientAlertSetting))
        Me.gbDate = New System.Windows.Forms.GroupBox()
        Me.txtanniversarya1 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtanniversary1 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtbirthdaya1 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtbirthday1 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtpaymenta1 = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtpayment1 = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtexpirea1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtwelcomea1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtcreatea1 = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtcreate1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtnumtime1 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtrem1 = New System.Windows.Forms.TextBox()
        Me.label8 = New System.Windows.Forms.Label()
        Me.txtexpire1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtwelcome1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.gbCredit = New System.Windows.Forms.GroupBox()
        Me.txtexpirea2 = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtwelcomea2 = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtcreatea2 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtcreate2 = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtnumtime2 = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtrem2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtexpire2 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtwelcome2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdclose = New System.Windows.Forms.Button()
        Me.cmdsave = New System.Windows.Forms.Button()
        Me.gbDate.SuspendLayout()
        Me.gbCredit.SuspendLayout()
        Me.SuspendLayout()
        '
        'gbDate
        '
        Me.gbDate.Controls.Add(Me.txtanniversarya1)
        Me.gbDate.Controls.Add(Me.Label21)
        Me.gbDate.Controls.Add(Me.txtanniversary1)
        Me.gbDate.Controls.Add(Me.Label22)
        Me.gbDate.Controls.Add(Me.txtbirthdaya1)
        Me.gbDate.Controls.Add(Me.Label19)
        Me.gbDate.Controls.Add(Me.txtbirthday1)
        Me.gbDate.Controls.Add(Me.Label20)
        Me.gbDate.Controls.Add(Me.txtpaymenta1)
        Me.gbDate.Controls.Add(Me.Label17)
        Me.gbDate.Controls.Add(Me.txtpayment1)
        Me.gbDate.Controls.Add(Me.Label18)
        Me.gbDate.Controls.Add(Me.txtexpirea1)
        Me.gbDate.Controls.Add(Me.Label13)
        Me.gbDate.Controls.Add(Me.txtwelcomea1)
        Me.gbDate.Controls.Add(Me.Label12)
        Me.gbDate.Controls.Add(Me.txtcreatea1)
        Me.gbDate.Controls.Add(Me.Label11)
        Me.gbDate.Controls.Add(Me.txtcreate1)
        Me.gbDate.Controls.Add(Me.Label10)
        Me.gbDate.Controls.Add(Me.txtnumtime1)
        Me.gbDate.Controls.Add(Me.Label3)
        Me.gbDate.Controls.Add(Me.txtrem1)
        Me.gbDate.Controls.Add(Me.label8)
        Me.gbDate.Controls.Add(Me.txtexpire1)
        Me.gbDate.Controls.Add(Me.Label1)
        Me.gbDate.Controls.Add(Me.txtwelcome1)
        Me.gbDate.Controls.Add(Me.Label2)
        Me.gbDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbDate.Location = New System.Drawing.Point(12, 7)
        Me.gbDate.Name = "gbDate"
        Me.gbDate.Size = New System.Drawing.Size(808, 449)
        Me.gbDate.TabIndex = 0
        Me.gbDate.TabStop = False
        '
        'txtanniversarya1
        '
        Me.txtanniversarya1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtanniversarya1.Location = New System.Drawing.Point(559, 359)
        Me.txtanniversarya1.Name = "txtanniversarya1"
        Me.txtanniversarya1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtanniversarya1.Size = New System.Drawing.Size(235, 21)
        Me.txtanniversarya1.TabIndex = 12
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Purple
        Me.Label21.Location = New System.Drawing.Point(559, 336)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(167, 15)
        Me.Label21.TabIndex = 80
        Me.Label21.Text = "Anniversary Audio Filename:"
        '
        'txtanniversary1
        '
        Me.txtanniversary1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtanniversary1.Location = New System.Drawing.Point(147, 330)
        Me.txtanniversary1.Multiline = True
        Me.txtanniversary1.Name = "txtanniversary1"
        Me.txtanniversary1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtanniversary1.Size = New System.Drawing.Size(406, 56)
        Me.txtanniversary1.TabIndex = 11
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Purple
        Me.Label22.Location = New System.Drawing.Point(11, 330)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(133, 15)
        Me.Label22.TabIndex = 79
        Me.Label22.Text = "Anniversary Message:"
        '
        'txtbirthdaya1
        '
        Me.txtbirthdaya1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbirthdaya1.Location = New System.Drawing.Point(559, 297)
        Me.txtbirthdaya1.Name = "txtbirthdaya1"
        Me.txtbirthdaya1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbirthdaya1.Size = New System.Drawing.Size(235, 21)
        Me.txtbirthdaya1.TabIndex = 10
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Purple
        Me.Label19.Location = New System.Drawing.Point(559, 274)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(146, 15)
        Me.Label19.TabIndex = 76
        Me.Label19.Text = "Birthday Audio Filename:"
        '
        'txtbirthday1
        '
        Me.txtbirthday1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtbirthday1.Location = New System.Drawing.Point(147, 268)
        Me.txtbirthday1.Multiline = True
        Me.txtbirthday1.Name = "txtbirthday1"
        Me.txtbirthday1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtbirthday1.Size = New System.Drawing.Size(406, 56)
        Me.txtbirthday1.TabIndex = 9
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Purple
        Me.Label20.Location = New System.Drawing.Point(32, 268)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(112, 15)
        Me.Label20.TabIndex = 75
        Me.Label20.Text = "Birthday Message:"
        '
        'txtpaymenta1
        '
        Me.txtpaymenta1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpaymenta1.Location = New System.Drawing.Point(559, 235)
        Me.txtpaymenta1.Name = "txtpaymenta1"
        Me.txtpaymenta1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtpaymenta1.Size = New System.Drawing.Size(235, 21)
        Me.txtpaymenta1.TabIndex = 8
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Purple
        Me.Label17.Location = New System.Drawing.Point(559, 212)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(207, 15)
        Me.Label17.TabIndex = 72
        Me.Label17.Text = "Payment Reminder Audio Filename:"
        '
        'txtpayment1
        '
        Me.txtpayment1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtpayment1.Location = New System.Drawing.Point(147, 206)
        Me.txtpayment1.Multiline = True
        Me.txtpayment1.Name = "txtpayment1"
        Me.txtpayment1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtpayment1.Size = New System.Drawing.Size(406, 56)
        Me.txtpayment1.TabIndex = 7
        '
        'Label18
        '
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Purple
        Me.Label18.Location = New System.Drawing.Point(21, 206)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(123, 32)
        Me.Label18.TabIndex = 70
        Me.Label18.Text = "Payment Reminder Message:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtexpirea1
        '
        Me.txtexpirea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtexpirea1.Location = New System.Drawing.Point(559, 173)
        Me.txtexpirea1.Name = "txtexpirea1"
        Me.txtexpirea1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtexpirea1.Size = New System.Drawing.Size(235, 21)
        Me.txtexpirea1.TabIndex = 6
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Purple
        Me.Label13.Location = New System.Drawing.Point(559, 150)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(157, 15)
        Me.Label13.TabIndex = 68
        Me.Label13.Text = "A/C Expire Audio Filename:"
        '
        'txtwelcomea1
        '
        Me.txtwelcomea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwelcomea1.Location = New System.Drawing.Point(559, 108)
        Me.txtwelcomea1.Name = "txtwelcomea1"
        Me.txtwelcomea1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtwelcomea1.Size = New System.Drawing.Size(235, 21)
        Me.txtwelcomea1.TabIndex = 4
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Purple
        Me.Label12.Location = New System.Drawing.Point(559, 85)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(155, 15)
        Me.Label12.TabIndex = 66
        Me.Label12.Text = "Activation Audio Filename:"
        '
        'txtcreatea1
        '
        Me.txtcreatea1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcreatea1.Location = New System.Drawing.Point(559, 43)
        Me.txtcreatea1.Name = "txtcreatea1"
        Me.txtcreatea1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtcreatea1.Size = New System.Drawing.Size(235, 21)
        Me.txtcreatea1.TabIndex = 2
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Purple
        Me.Label11.Location = New System.Drawing.Point(559, 20)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(172, 15)
        Me.Label11.TabIndex = 64
        Me.Label11.Text = "Client Create Audio Filename:"
        '
        'txtcreate1
        '
        Me.txtcreate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcreate1.Location = New System.Drawing.Point(147, 20)
        Me.txtcreate1.Multiline = True
        Me.txtcreate1.Name = "txtcreate1"
        Me.txtcreate1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtcreate1.Size = New System.Drawing.Size(406, 56)
        Me.txtcreate1.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Purple
        Me.Label10.Location = New System.Drawing.Point(6, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(138, 15)
        Me.Label10.TabIndex = 62
        Me.Label10.Text = "Client Create Message:"
        '
        'txtnumtime1
        '
        Me.txtnumtime1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnumtime1.Location = New System.Drawing.Point(147, 419)
        Me.txtnumtime1.Name = "txtnumtime1"
        Me.txtnumtime1.Size = New System.Drawing.Size(129, 21)
        Me.txtnumtime1.TabIndex = 14
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Purple
        Me.Label3.Location = New System.Drawing.Point(4, 423)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(140, 15)
        Me.Label3.TabIndex = 59
        Me.Label3.Text = "Expiry SMS No. of Time:"
        '
        'txtrem1
        '
        Me.txtrem1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtrem1.Location = New System.Drawing.Point(147, 392)
        Me.txtrem1.Name = "txtrem1"
        Me.txtrem1.Size = New System.Drawing.Size(129, 21)
        Me.txtrem1.TabIndex = 13
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label8.ForeColor = System.Drawing.Color.Purple
        Me.label8.Location = New System.Drawing.Point(5, 396)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(139, 15)
        Me.label8.TabIndex = 57
        Me.label8.Text = "Expiry Remaining Days:"
        '
        'txtexpire1
        '
        Me.txtexpire1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtexpire1.Location = New System.Drawing.Point(147, 144)
        Me.txtexpire1.Multiline = True
        Me.txtexpire1.Name = "txtexpire1"
        Me.txtexpire1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtexpire1.Size = New System.Drawing.Size(406, 56)
        Me.txtexpire1.TabIndex = 5
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Purple
        Me.Label1.Location = New System.Drawing.Point(21, 144)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(123, 15)
        Me.Label1.TabIndex = 30
        Me.Label1.Text = "A/C Expire Message:"
        '
        'txtwelcome1
        '
        Me.txtwelcome1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwelcome1.Location = New System.Drawing.Point(147, 82)
        Me.txtwelcome1.Multiline = True
        Me.txtwelcome1.Name = "txtwelcome1"
        Me.txtwelcome1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtwelcome1.Size = New System.Drawing.Size(406, 56)
        Me.txtwelcome1.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Label2.Location = New System.Drawing.Point(23, 82)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(121, 15)
        Me.Label2.TabIndex = 28
        Me.Label2.Text = "Activation Message:"
        '
        'gbCredit
        '
        Me.gbCredit.Controls.Add(Me.txtexpirea2)
        Me.gbCredit.Controls.Add(Me.Label14)
        Me.gbCredit.Controls.Add(Me.txtwelcomea2)
        Me.gbCredit.Controls.Add(Me.Label15)
        Me.gbCredit.Controls.Add(Me.txtcreatea2)
        Me.gbCredit.Controls.Add(Me.Label16)
        Me.gbCredit.Controls.Add(Me.txtcreate2)
        Me.gbCredit.Controls.Add(Me.Label9)
        Me.gbCredit.Controls.Add(Me.txtnumtime2)
        Me.gbCredit.Controls.Add(Me.Label4)
        Me.gbCredit.Controls.Add(Me.txtrem2)
        Me.gbCredit.Controls.Add(Me.Label5)
        Me.gbCredit.Controls.Add(Me.txtexpire2)
        Me.gbCredit.Controls.Add(Me.Label6)
        Me.gbCredit.Controls.Add(Me.txtwelcome2)
        Me.gbCredit.Controls.Add(Me.Label7)
        Me.gbCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gbCredit.Location = New System.Drawing.Point(822, 421)
        Me.gbCredit.Name = "gbCredit"
        Me.gbCredit.Size = New System.Drawing.Size(808, 264)
        Me.gbCredit.TabIndex = 6
        Me.gbCredit.TabStop = False
        Me.gbCredit.Text = "According to Credit"
        '
        'txtexpirea2
        '
        Me.txtexpirea2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtexpirea2.Location = New System.Drawing.Point(559, 175)
        Me.txtexpirea2.Name = "txtexpirea2"
        Me.txtexpirea2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtexpirea2.Size = New System.Drawing.Size(235, 21)
        Me.txtexpirea2.TabIndex = 16
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Purple
        Me.Label14.Location = New System.Drawing.Point(559, 152)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(157, 15)
        Me.Label14.TabIndex = 74
        Me.Label14.Text = "A/C Expire Audio Filename:"
        '
        'txtwelcomea2
        '
        Me.txtwelcomea2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwelcomea2.Location = New System.Drawing.Point(559, 110)
        Me.txtwelcomea2.Name = "txtwelcomea2"
        Me.txtwelcomea2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtwelcomea2.Size = New System.Drawing.Size(235, 21)
        Me.txtwelcomea2.TabIndex = 14
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Purple
        Me.Label15.Location = New System.Drawing.Point(559, 87)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(155, 15)
        Me.Label15.TabIndex = 72
        Me.Label15.Text = "Activation Audio Filename:"
        '
        'txtcreatea2
        '
        Me.txtcreatea2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcreatea2.Location = New System.Drawing.Point(559, 45)
        Me.txtcreatea2.Name = "txtcreatea2"
        Me.txtcreatea2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtcreatea2.Size = New System.Drawing.Size(235, 21)
        Me.txtcreatea2.TabIndex = 12
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Purple
        Me.Label16.Location = New System.Drawing.Point(559, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(172, 15)
        Me.Label16.TabIndex = 70
        Me.Label16.Text = "Client Create Audio Filename:"
        '
        'txtcreate2
        '
        Me.txtcreate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcreate2.Location = New System.Drawing.Point(147, 20)
        Me.txtcreate2.Multiline = True
        Me.txtcreate2.Name = "txtcreate2"
        Me.txtcreate2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtcreate2.Size = New System.Drawing.Size(406, 56)
        Me.txtcreate2.TabIndex = 11
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Purple
        Me.Label9.Location = New System.Drawing.Point(6, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(138, 15)
        Me.Label9.TabIndex = 68
        Me.Label9.Text = "Client Create Message:"
        '
        'txtnumtime2
        '
        Me.txtnumtime2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtnumtime2.Location = New System.Drawing.Point(147, 233)
        Me.txtnumtime2.Name = "txtnumtime2"
        Me.txtnumtime2.Size = New System.Drawing.Size(129, 21)
        Me.txtnumtime2.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Purple
        Me.Label4.Location = New System.Drawing.Point(70, 233)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(73, 15)
        Me.Label4.TabIndex = 67
        Me.Label4.Text = "No. of Time:"
        '
        'txtrem2
        '
        Me.txtrem2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtrem2.Location = New System.Drawing.Point(147, 206)
        Me.txtrem2.Name = "txtrem2"
        Me.txtrem2.Size = New System.Drawing.Size(129, 21)
        Me.txtrem2.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Purple
        Me.Label5.Location = New System.Drawing.Point(36, 206)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 15)
        Me.Label5.TabIndex = 65
        Me.Label5.Text = "Remaining Credit:"
        '
        'txtexpire2
        '
        Me.txtexpire2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtexpire2.Location = New System.Drawing.Point(147, 144)
        Me.txtexpire2.Multiline = True
        Me.txtexpire2.Name = "txtexpire2"
        Me.txtexpire2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtexpire2.Size = New System.Drawing.Size(406, 56)
        Me.txtexpire2.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Purple
        Me.Label6.Location = New System.Drawing.Point(20, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(123, 15)
        Me.Label6.TabIndex = 62
        Me.Label6.Text = "A/C Expire Message:"
        '
        'txtwelcome2
        '
        Me.txtwelcome2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtwelcome2.Location = New System.Drawing.Point(147, 82)
        Me.txtwelcome2.Multiline = True
        Me.txtwelcome2.Name = "txtwelcome2"
        Me.txtwelcome2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtwelcome2.Size = New System.Drawing.Size(406, 56)
        Me.txtwelcome2.TabIndex = 13
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Purple
        Me.Label7.Location = New System.Drawing.Point(22, 82)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(121, 15)
        Me.Label7.TabIndex = 60
        Me.Label7.Text = "Activation Message:"
        '
        'cmdclose
        '
        Me.cmdclose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.ForeColor = System.Drawing.Color.Purple
        Me.cmdclose.Location = New System.Drawing.Point(562, 458)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(70, 25)
        Me.cmdclose.TabIndex = 13
        Me.cmdclose.Text = "Close"
        '
        'cmdsave
        '
        Me.cmdsave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsave.ForeColor = System.Drawing.Color.Purple
        Me.cmdsave.Location = New System.Drawing.Point(162, 458)
        Me.cmdsave.Name = "cmdsave"
        Me.cmdsave.Size = New System.Drawing.Size(70, 25)
        Me.cmdsave.TabIndex = 12
        Me.cmdsave.Text = "Save"
        '
        'frmClientAlertSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SeaShell
        Me.ClientSize = New System.Drawing.Size(830, 489)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.cmdsave)
        Me.Controls.Add(Me.gbCredit)
        Me.Controls.Add(Me.gbDate)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmClientAlertSetting"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Client Notification Setting"
        Me.gbDate.ResumeLayout(False)
        Me.gbDate.PerformLayout()
        Me.gbCredit.ResumeLayout(False)
        Me.gbCredit.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gbDate As System.Windows.Forms.GroupBox
    Friend WithEvents gbCredit As System.Windows.Forms.GroupBox
    Friend WithEvents txtwelcome1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtexpire1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Private WithEvents txtnumtime1 As System.Windows.Forms.TextBox
    Private WithEvents Label3 As System.Windows.Forms.Label
    Private WithEvents txtrem1 As System.Windows.Forms.TextBox
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents txtnumtime2 As System.Windows.Forms.TextBox
    Private WithEvents Label4 As System.Windows.Forms.Label
    Private WithEvents txtrem2 As System.Windows.Forms.TextBox
    Private WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtexpire2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtwelcome2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdclose As System.Windows.Forms.Button
    Friend WithEvents cmdsave As System.Windows.Forms.Button
    Friend WithEvents txtcreate1 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtcreate2 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtexpirea1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtwelcomea1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtcreatea1 As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtexpirea2 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtwelcomea2 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtcreatea2 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtpaymenta1 As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtpayment1 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtanniversarya1 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtanniversary1 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtbirthdaya1 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtbirthday1 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label

End Class
