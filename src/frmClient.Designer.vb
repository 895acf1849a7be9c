<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmClient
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmClient))
        Me.txtcliname = New System.Windows.Forms.TextBox
        Me.label1 = New System.Windows.Forms.Label
        Me.txtmobileno = New System.Windows.Forms.TextBox
        Me.label4 = New System.Windows.Forms.Label
        Me.label3 = New System.Windows.Forms.Label
        Me.dtpstart = New System.Windows.Forms.DateTimePicker
        Me.dtpend = New System.Windows.Forms.DateTimePicker
        Me.txtend = New System.Windows.Forms.TextBox
        Me.txtstart = New System.Windows.Forms.TextBox
        Me.label7 = New System.Windows.Forms.Label
        Me.label6 = New System.Windows.Forms.Label
        Me.txtsmscredit = New System.Windows.Forms.TextBox
        Me.label8 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmbclitype = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmdadd = New System.Windows.Forms.Button
        Me.cmddelete = New System.Windows.Forms.Button
        Me.cmdedit = New System.Windows.Forms.Button
        Me.cmdsave = New System.Windows.Forms.Button
        Me.chkactive = New System.Windows.Forms.CheckBox
        Me.cmdclose = New System.Windows.Forms.Button
        Me.dgclient = New System.Windows.Forms.DataGrid
        Me.lblcount = New System.Windows.Forms.Label
        Me.cmbcity = New System.Windows.Forms.ComboBox
        Me.cmdcancel = New System.Windows.Forms.Button
        Me.cmdimport = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.cmdsearch = New System.Windows.Forms.Button
        Me.txtremarks = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdaddall = New System.Windows.Forms.Button
        Me.cmdadd1 = New System.Windows.Forms.Button
        Me.cmdremove = New System.Windows.Forms.Button
        Me.cmdremoveall = New System.Windows.Forms.Button
        Me.lstto = New System.Windows.Forms.ListBox
        Me.lstfrom = New System.Windows.Forms.ListBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.dgclient, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtcliname
        '
        Me.txtcliname.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtcliname.Location = New System.Drawing.Point(165, 12)
        Me.txtcliname.Name = "txtcliname"
        Me.txtcliname.Size = New System.Drawing.Size(200, 21)
        Me.txtcliname.TabIndex = 0
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label1.ForeColor = System.Drawing.Color.Purple
        Me.label1.Location = New System.Drawing.Point(78, 12)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(81, 15)
        Me.label1.TabIndex = 24
        Me.label1.Text = "Client Name :"
        '
        'txtmobileno
        '
        Me.txtmobileno.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtmobileno.Location = New System.Drawing.Point(165, 60)
        Me.txtmobileno.MaxLength = 10
        Me.txtmobileno.Name = "txtmobileno"
        Me.txtmobileno.Size = New System.Drawing.Size(130, 21)
        Me.txtmobileno.TabIndex = 2
        '
        'label4
        '
        Me.label4.AutoSize = True
        Me.label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label4.ForeColor = System.Drawing.Color.Purple
        Me.label4.Location = New System.Drawing.Point(91, 60)
        Me.label4.Name = "label4"
        Me.label4.Size = New System.Drawing.Size(68, 15)
        Me.label4.TabIndex = 40
        Me.label4.Text = "Mobile No :"
        '
        'label3
        '
        Me.label3.AutoSize = True
        Me.label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label3.ForeColor = System.Drawing.Color.Purple
        Me.label3.Location = New System.Drawing.Point(125, 35)
        Me.label3.Name = "label3"
        Me.label3.Size = New System.Drawing.Size(34, 15)
        Me.label3.TabIndex = 42
        Me.label3.Text = "City :"
        '
        'dtpstart
        '
        Me.dtpstart.CustomFormat = "dd-MMM-yy"
        Me.dtpstart.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpstart.Location = New System.Drawing.Point(194, 3)
        Me.dtpstart.Name = "dtpstart"
        Me.dtpstart.Size = New System.Drawing.Size(22, 21)
        Me.dtpstart.TabIndex = 5
        '
        'dtpend
        '
        Me.dtpend.CustomFormat = "dd-MMM-yy"
        Me.dtpend.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpend.Location = New System.Drawing.Point(193, 27)
        Me.dtpend.Name = "dtpend"
        Me.dtpend.Size = New System.Drawing.Size(23, 21)
        Me.dtpend.TabIndex = 7
        '
        'txtend
        '
        Me.txtend.Location = New System.Drawing.Point(86, 27)
        Me.txtend.Name = "txtend"
        Me.txtend.Size = New System.Drawing.Size(111, 21)
        Me.txtend.TabIndex = 8
        '
        'txtstart
        '
        Me.txtstart.Location = New System.Drawing.Point(86, 3)
        Me.txtstart.Name = "txtstart"
        Me.txtstart.Size = New System.Drawing.Size(111, 21)
        Me.txtstart.TabIndex = 6
        '
        'label7
        '
        Me.label7.AutoSize = True
        Me.label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label7.ForeColor = System.Drawing.Color.Purple
        Me.label7.Location = New System.Drawing.Point(20, 27)
        Me.label7.Name = "label7"
        Me.label7.Size = New System.Drawing.Size(60, 15)
        Me.label7.TabIndex = 50
        Me.label7.Text = "End Date:"
        '
        'label6
        '
        Me.label6.AutoSize = True
        Me.label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label6.ForeColor = System.Drawing.Color.Purple
        Me.label6.Location = New System.Drawing.Point(13, 6)
        Me.label6.Name = "label6"
        Me.label6.Size = New System.Drawing.Size(67, 15)
        Me.label6.TabIndex = 49
        Me.label6.Text = "Start Date:"
        '
        'txtsmscredit
        '
        Me.txtsmscredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsmscredit.Location = New System.Drawing.Point(86, 15)
        Me.txtsmscredit.Name = "txtsmscredit"
        Me.txtsmscredit.Size = New System.Drawing.Size(129, 21)
        Me.txtsmscredit.TabIndex = 10
        '
        'label8
        '
        Me.label8.AutoSize = True
        Me.label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.label8.ForeColor = System.Drawing.Color.Purple
        Me.label8.Location = New System.Drawing.Point(4, 17)
        Me.label8.Name = "label8"
        Me.label8.Size = New System.Drawing.Size(76, 15)
        Me.label8.TabIndex = 55
        Me.label8.Text = "SMS Credit :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Label2.Location = New System.Drawing.Point(84, 83)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 15)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "Client  Type:"
        '
        'cmbclitype
        '
        Me.cmbclitype.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbclitype.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbclitype.FormattingEnabled = True
        Me.cmbclitype.Items.AddRange(New Object() {"According To Date", "According To Credit"})
        Me.cmbclitype.Location = New System.Drawing.Point(165, 83)
        Me.cmbclitype.Name = "cmbclitype"
        Me.cmbclitype.Size = New System.Drawing.Size(200, 23)
        Me.cmbclitype.TabIndex = 3
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.label6)
        Me.Panel1.Controls.Add(Me.dtpend)
        Me.Panel1.Controls.Add(Me.label7)
        Me.Panel1.Controls.Add(Me.txtend)
        Me.Panel1.Controls.Add(Me.dtpstart)
        Me.Panel1.Controls.Add(Me.txtstart)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(79, 107)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(243, 50)
        Me.Panel1.TabIndex = 4
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.txtsmscredit)
        Me.Panel2.Controls.Add(Me.label8)
        Me.Panel2.Location = New System.Drawing.Point(502, 205)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(243, 50)
        Me.Panel2.TabIndex = 9
        '
        'cmdadd
        '
        Me.cmdadd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdadd.ForeColor = System.Drawing.Color.Purple
        Me.cmdadd.Location = New System.Drawing.Point(12, 243)
        Me.cmdadd.Name = "cmdadd"
        Me.cmdadd.Size = New System.Drawing.Size(58, 25)
        Me.cmdadd.TabIndex = 13
        Me.cmdadd.Text = "Add"
        '
        'cmddelete
        '
        Me.cmddelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddelete.ForeColor = System.Drawing.Color.Purple
        Me.cmddelete.Location = New System.Drawing.Point(230, 243)
        Me.cmddelete.Name = "cmddelete"
        Me.cmddelete.Size = New System.Drawing.Size(69, 25)
        Me.cmddelete.TabIndex = 16
        Me.cmddelete.Text = "Delete"
        '
        'cmdedit
        '
        Me.cmdedit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdedit.ForeColor = System.Drawing.Color.Purple
        Me.cmdedit.Location = New System.Drawing.Point(81, 243)
        Me.cmdedit.Name = "cmdedit"
        Me.cmdedit.Size = New System.Drawing.Size(69, 25)
        Me.cmdedit.TabIndex = 14
        Me.cmdedit.Text = "Edit"
        '
        'cmdsave
        '
        Me.cmdsave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsave.ForeColor = System.Drawing.Color.Purple
        Me.cmdsave.Location = New System.Drawing.Point(161, 243)
        Me.cmdsave.Name = "cmdsave"
        Me.cmdsave.Size = New System.Drawing.Size(58, 24)
        Me.cmdsave.TabIndex = 15
        Me.cmdsave.Text = "Save"
        '
        'chkactive
        '
        Me.chkactive.Enabled = False
        Me.chkactive.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkactive.ForeColor = System.Drawing.Color.Purple
        Me.chkactive.Location = New System.Drawing.Point(165, 214)
        Me.chkactive.Name = "chkactive"
        Me.chkactive.Size = New System.Drawing.Size(72, 24)
        Me.chkactive.TabIndex = 12
        Me.chkactive.Text = "Active"
        '
        'cmdclose
        '
        Me.cmdclose.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclose.ForeColor = System.Drawing.Color.Purple
        Me.cmdclose.Location = New System.Drawing.Point(404, 575)
        Me.cmdclose.Name = "cmdclose"
        Me.cmdclose.Size = New System.Drawing.Size(70, 24)
        Me.cmdclose.TabIndex = 21
        Me.cmdclose.Text = "Close"
        '
        'dgclient
        '
        Me.dgclient.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.dgclient.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgclient.DataMember = ""
        Me.dgclient.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgclient.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgclient.Location = New System.Drawing.Point(12, 276)
        Me.dgclient.Name = "dgclient"
        Me.dgclient.PreferredColumnWidth = 87
        Me.dgclient.ReadOnly = True
        Me.dgclient.RowHeaderWidth = 20
        Me.dgclient.Size = New System.Drawing.Size(852, 294)
        Me.dgclient.TabIndex = 20
        '
        'lblcount
        '
        Me.lblcount.AutoSize = True
        Me.lblcount.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcount.ForeColor = System.Drawing.Color.Purple
        Me.lblcount.Location = New System.Drawing.Point(721, 258)
        Me.lblcount.Name = "lblcount"
        Me.lblcount.Size = New System.Drawing.Size(24, 16)
        Me.lblcount.TabIndex = 67
        Me.lblcount.Text = "<>"
        '
        'cmbcity
        '
        Me.cmbcity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmbcity.FormattingEnabled = True
        Me.cmbcity.Location = New System.Drawing.Point(165, 35)
        Me.cmbcity.Name = "cmbcity"
        Me.cmbcity.Size = New System.Drawing.Size(130, 23)
        Me.cmbcity.TabIndex = 1
        '
        'cmdcancel
        '
        Me.cmdcancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdcancel.ForeColor = System.Drawing.Color.Purple
        Me.cmdcancel.Location = New System.Drawing.Point(310, 243)
        Me.cmdcancel.Name = "cmdcancel"
        Me.cmdcancel.Size = New System.Drawing.Size(69, 25)
        Me.cmdcancel.TabIndex = 17
        Me.cmdcancel.Text = "Cancel"
        '
        'cmdimport
        '
        Me.cmdimport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdimport.ForeColor = System.Drawing.Color.Purple
        Me.cmdimport.Location = New System.Drawing.Point(470, 243)
        Me.cmdimport.Name = "cmdimport"
        Me.cmdimport.Size = New System.Drawing.Size(69, 23)
        Me.cmdimport.TabIndex = 19
        Me.cmdimport.Text = "Import"
        Me.cmdimport.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'cmdsearch
        '
        Me.cmdsearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsearch.ForeColor = System.Drawing.Color.Purple
        Me.cmdsearch.Location = New System.Drawing.Point(390, 243)
        Me.cmdsearch.Name = "cmdsearch"
        Me.cmdsearch.Size = New System.Drawing.Size(69, 25)
        Me.cmdsearch.TabIndex = 18
        Me.cmdsearch.Text = "Search"
        '
        'txtremarks
        '
        Me.txtremarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtremarks.Location = New System.Drawing.Point(165, 160)
        Me.txtremarks.Multiline = True
        Me.txtremarks.Name = "txtremarks"
        Me.txtremarks.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtremarks.Size = New System.Drawing.Size(699, 52)
        Me.txtremarks.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Purple
        Me.Label5.Location = New System.Drawing.Point(91, 160)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 15)
        Me.Label5.TabIndex = 69
        Me.Label5.Text = "Remarks :"
        '
        'cmdaddall
        '
        Me.cmdaddall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdaddall.ForeColor = System.Drawing.Color.Purple
        Me.cmdaddall.Location = New System.Drawing.Point(645, 59)
        Me.cmdaddall.Name = "cmdaddall"
        Me.cmdaddall.Size = New System.Drawing.Size(33, 23)
        Me.cmdaddall.TabIndex = 72
        Me.cmdaddall.Text = ">>"
        Me.cmdaddall.UseVisualStyleBackColor = True
        '
        'cmdadd1
        '
        Me.cmdadd1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdadd1.ForeColor = System.Drawing.Color.Purple
        Me.cmdadd1.Location = New System.Drawing.Point(645, 29)
        Me.cmdadd1.Name = "cmdadd1"
        Me.cmdadd1.Size = New System.Drawing.Size(33, 23)
        Me.cmdadd1.TabIndex = 71
        Me.cmdadd1.Text = ">"
        Me.cmdadd1.UseVisualStyleBackColor = True
        '
        'cmdremove
        '
        Me.cmdremove.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdremove.ForeColor = System.Drawing.Color.Purple
        Me.cmdremove.Location = New System.Drawing.Point(645, 89)
        Me.cmdremove.Name = "cmdremove"
        Me.cmdremove.Size = New System.Drawing.Size(33, 23)
        Me.cmdremove.TabIndex = 73
        Me.cmdremove.Text = "<"
        Me.cmdremove.UseVisualStyleBackColor = True
        '
        'cmdremoveall
        '
        Me.cmdremoveall.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdremoveall.ForeColor = System.Drawing.Color.Purple
        Me.cmdremoveall.Location = New System.Drawing.Point(645, 119)
        Me.cmdremoveall.Name = "cmdremoveall"
        Me.cmdremoveall.Size = New System.Drawing.Size(33, 23)
        Me.cmdremoveall.TabIndex = 74
        Me.cmdremoveall.Text = "<<"
        Me.cmdremoveall.UseVisualStyleBackColor = True
        '
        'lstto
        '
        Me.lstto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstto.FormattingEnabled = True
        Me.lstto.ItemHeight = 15
        Me.lstto.Location = New System.Drawing.Point(693, 25)
        Me.lstto.Name = "lstto"
        Me.lstto.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstto.Size = New System.Drawing.Size(127, 124)
        Me.lstto.TabIndex = 75
        '
        'lstfrom
        '
        Me.lstfrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstfrom.FormattingEnabled = True
        Me.lstfrom.ItemHeight = 15
        Me.lstfrom.Location = New System.Drawing.Point(502, 25)
        Me.lstfrom.Name = "lstfrom"
        Me.lstfrom.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstfrom.SelectionMode = System.Windows.Forms.SelectionMode.MultiSimple
        Me.lstfrom.Size = New System.Drawing.Size(127, 124)
        Me.lstfrom.TabIndex = 70
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Purple
        Me.Label9.Location = New System.Drawing.Point(499, 7)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 15)
        Me.Label9.TabIndex = 76
        Me.Label9.Text = "All Groups"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Purple
        Me.Label10.Location = New System.Drawing.Point(690, 7)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(99, 15)
        Me.Label10.TabIndex = 77
        Me.Label10.Text = "Selected Groups"
        '
        'frmClient
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SeaShell
        Me.ClientSize = New System.Drawing.Size(876, 604)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cmdaddall)
        Me.Controls.Add(Me.cmdadd1)
        Me.Controls.Add(Me.cmdremove)
        Me.Controls.Add(Me.cmdremoveall)
        Me.Controls.Add(Me.lstto)
        Me.Controls.Add(Me.lstfrom)
        Me.Controls.Add(Me.txtremarks)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cmdsearch)
        Me.Controls.Add(Me.cmdimport)
        Me.Controls.Add(Me.cmdcancel)
        Me.Controls.Add(Me.cmbcity)
        Me.Controls.Add(Me.lblcount)
        Me.Controls.Add(Me.cmdclose)
        Me.Controls.Add(Me.dgclient)
        Me.Controls.Add(Me.chkactive)
        Me.Controls.Add(Me.cmdadd)
        Me.Controls.Add(Me.cmddelete)
        Me.Controls.Add(Me.cmdedit)
        Me.Controls.Add(Me.cmdsave)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmbclitype)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.label3)
        Me.Controls.Add(Me.txtmobileno)
        Me.Controls.Add(Me.label4)
        Me.Controls.Add(Me.txtcliname)
        Me.Controls.Add(Me.label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmClient"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Client Management"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.dgclient, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private WithEvents txtcliname As System.Windows.Forms.TextBox
    Private WithEvents label1 As System.Windows.Forms.Label
    Private WithEvents txtmobileno As System.Windows.Forms.TextBox
    Private WithEvents label4 As System.Windows.Forms.Label
    Private WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents dtpstart As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpend As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtend As System.Windows.Forms.TextBox
    Friend WithEvents txtstart As System.Windows.Forms.TextBox
    Private WithEvents label7 As System.Windows.Forms.Label
    Private WithEvents label6 As System.Windows.Forms.Label
    Private WithEvents txtsmscredit As System.Windows.Forms.TextBox
    Private WithEvents label8 As System.Windows.Forms.Label
    Private WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmbclitype As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents cmdadd As System.Windows.Forms.Button
    Friend WithEvents cmddelete As System.Windows.Forms.Button
    Friend WithEvents cmdedit As System.Windows.Forms.Button
    Friend WithEvents cmdsave As System.Windows.Forms.Button
    Friend WithEvents chkactive As System.Windows.Forms.CheckBox
    Friend WithEvents cmdclose As System.Windows.Forms.Button
    Friend WithEvents dgclient As System.Windows.Forms.DataGrid
    Friend WithEvents lblcount As System.Windows.Forms.Label
    Private WithEvents cmbcity As System.Windows.Forms.ComboBox
    Friend WithEvents cmdcancel As System.Windows.Forms.Button
    Friend WithEvents cmdimport As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents cmdsearch As System.Windows.Forms.Button
    Private WithEvents txtremarks As System.Windows.Forms.TextBox
    Private WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdaddall As System.Windows.Forms.Button
    Friend WithEvents cmdadd1 As System.Windows.Forms.Button
    Friend WithEvents cmdremove As System.Windows.Forms.Button
    Friend WithEvents cmdremoveall As System.Windows.Forms.Button
    Friend WithEvents lstto As System.Windows.Forms.ListBox
    Friend WithEvents lstfrom As System.Windows.Forms.ListBox
    Private WithEvents Label9 As System.Windows.Forms.Label
    Private WithEvents Label10 As System.Windows.Forms.Label
End Class
