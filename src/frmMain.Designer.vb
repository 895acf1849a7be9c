Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.mnumaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuclient = New System.Windows.Forms.ToolStripMenuItem
        Me.ClientManagementAutoReplyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnunotification = New System.Windows.Forms.ToolStripMenuItem
        Me.mnufixed = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuvariable = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuclisearch = New System.Windows.Forms.ToolStripMenuItem
        Me.GroupEntryToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnucligroups = New System.Windows.Forms.ToolStripMenuItem
        Me.mnugrpclients = New System.Windows.Forms.ToolStripMenuItem
        Me.mnurecords = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusmscount = New System.Windows.Forms.ToolStripMenuItem
        Me.mnureminder = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuinstantsms = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusendtips = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuquicksms = New System.Windows.Forms.ToolStripMenuItem
        Me.mnufile2sms = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusetting = New System.Windows.Forms.ToolStripMenuItem
        Me.mnugateway = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuselectodin = New System.Windows.Forms.ToolStripMenuItem
        Me.AutoReplySettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AssignValidityToAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ExpireMessageMobileNoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuvoicecall = New System.Windows.Forms.ToolStripMenuItem
        Me.mnusendpayment = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuregister = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuunregister = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuabountus = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuexit = New System.Windows.Forms.ToolStripMenuItem
        Me.txtsheet = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblcounter = New System.Windows.Forms.Label
        Me.cmdpath = New System.Windows.Forms.Button
        Me.txtfirm = New System.Windows.Forms.TextBox
        Me.txtexcelpath = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Timer1 = New System.Timers.Timer
        Me.cmdstartextract = New System.Windows.Forms.Button
        Me.cmdstopextract = New System.Windows.Forms.Button
        Me.Timer2 = New System.Timers.Timer
        Me.Label8 = New System.Windows.Forms.Label
        Me.lbllen1 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txttimer = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.rtfmessage1 = New System.Windows.Forms.RichTextBox
        Me.cmdstopreply = New System.Windows.Forms.Button
        Me.cmdstartreply = New System.Windows.Forms.Button
        Me.Timer3 = New System.Timers.Timer
        Me.txtlog = New System.Windows.Forms.TextBox
        Me.cmdclear = New System.Windows.Forms.Button
        Me.TabControl = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.cmdsend1 = New System.Windows.Forms.Button
        Me.cmbgroup1 = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.cmdstopsend1 = New System.Windows.Forms.Button
        Me.cmdstartsend1 = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtstoptime1 = New System.Windows.Forms.TextBox
        Me.txtstarttime1 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtstopcell1 = New System.Windows.Forms.TextBox
        Me.txtstartcell1 = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.cmdsend2 = New System.Windows.Forms.Button
        Me.cmbgroup2 = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdstopsend2 = New System.Windows.Forms.Button
        Me.cmdstartsend2 = New System.Windows.Forms.Button
        Me.rtfmessage2 = New System.Windows.Forms.RichTextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtstoptime2 = New System.Windows.Forms.TextBox
        Me.lbllen2 = New System.Windows.Forms.Label
        Me.txtstarttime2 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtstopcell2 = New System.Windows.Forms.TextBox
        Me.txtstartcell2 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.cmdsend3 = New System.Windows.Forms.Button
        Me.cmbgroup3 = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.cmdstopsend3 = New System.Windows.Forms.Button
        Me.cmdstartsend3 = New System.Windows.Forms.Button
        Me.rtfmessage3 = New System.Windows.Forms.RichTextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.txtstoptime3 = New System.Windows.Forms.TextBox
        Me.lbllen3 = New System.Windows.Forms.Label
        Me.txtstarttime3 = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtstopcell3 = New System.Windows.Forms.TextBox
        Me.txtstartcell3 = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.cmdsend4 = New System.Windows.Forms.Button
        Me.cmbgroup4 = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.cmdstopsend4 = New System.Windows.Forms.Button
        Me.cmdstartsend4 = New System.Windows.Forms.Button
        Me.rtfmessage4 = New System.Windows.Forms.RichTextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtstoptime4 = New System.Windows.Forms.TextBox
        Me.lbllen4 = New System.Windows.Forms.Label
        Me.txtstarttime4 = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtstopcell4 = New System.Windows.Forms.TextBox
        Me.txtstartcell4 = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.cmdsend5 = New System.Windows.Forms.Button
        Me.cmbgroup5 = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.cmdstopsend5 = New System.Windows.Forms.Button
        Me.cmdstartsend5 = New System.Windows.Forms.Button
        Me.rtfmessage5 = New System.Windows.Forms.RichTextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtstoptime5 = New System.Windows.Forms.TextBox
        Me.lbllen5 = New System.Windows.Forms.Label
        Me.txtstarttime5 = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.txtstopcell5 = New System.Windows.Forms.TextBox
        Me.txtstartcell5 = New System.Windows.Forms.TextBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.cmdsend6 = New System.Windows.Forms.Button
        Me.cmbgroup6 = New System.Windows.Forms.ComboBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.cmdstopsend6 = New System.Windows.Forms.Button
        Me.cmdstartsend6 = New System.Windows.Forms.Button
        Me.rtfmessage6 = New System.Windows.Forms.RichTextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtstoptime6 = New System.Windows.Forms.TextBox
        Me.lbllen6 = New System.Windows.Forms.Label
        Me.txtstarttime6 = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.txtstopcell6 = New System.Windows.Forms.TextBox
        Me.txtstartcell6 = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.cmdsend7 = New System.Windows.Forms.Button
        Me.cmbgroup7 = New System.Windows.Forms.ComboBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.cmdstopsend7 = New System.Windows.Forms.Button
        Me.cmdstartsend7 = New System.Windows.Forms.Button
        Me.rtfmessage7 = New System.Windows.Forms.RichTextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.txtstoptime7 = New System.Windows.Forms.TextBox
        Me.lbllen7 = New System.Windows.Forms.Label
        Me.txtstarttime7 = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.txtstopcell7 = New System.Windows.Forms.TextBox
        Me.txtstartcell7 = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.cmdsend8 = New System.Windows.Forms.Button
        Me.cmbgroup8 = New System.Windows.Forms.ComboBox
        Me.Label55 = New System.Windows.Forms.Label
        Me.cmdstopsend8 = New System.Windows.Forms.Button
        Me.cmdstartsend8 = New System.Windows.Forms.Button
        Me.rtfmessage8 = New System.Windows.Forms.RichTextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.txtstoptime8 = New System.Windows.Forms.TextBox
        Me.lbllen8 = New System.Windows.Forms.Label
        Me.txtstarttime8 = New System.Windows.Forms.TextBox
        Me.Label59 = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label75 = New System.Windows.Forms.Label
        Me.txtstopcell8 = New System.Windows.Forms.TextBox
        Me.txtstartcell8 = New System.Windows.Forms.TextBox
        Me.Label76 = New System.Windows.Forms.Label
        Me.TabPage11 = New System.Windows.Forms.TabPage
        Me.cmdsend9 = New System.Windows.Forms.Button
        Me.cmbgroup9 = New System.Windows.Forms.ComboBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.cmdstopsend9 = New System.Windows.Forms.Button
        Me.cmdstartsend9 = New System.Windows.Forms.Button
        Me.rtfmessage9 = New System.Windows.Forms.RichTextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.txtstoptime9 = New System.Windows.Forms.TextBox
        Me.lbllen9 = New System.Windows.Forms.Label
        Me.txtstarttime9 = New System.Windows.Forms.TextBox
        Me.Label78 = New System.Windows.Forms.Label
        Me.Label79 = New System.Windows.Forms.Label
        Me.Label80 = New System.Windows.Forms.Label
        Me.txtstopcell9 = New System.Windows.Forms.TextBox
        Me.txtstartcell9 = New System.Windows.Forms.TextBox
        Me.Label82 = New System.Windows.Forms.Label
        Me.TabPage12 = New System.Windows.Forms.TabPage
        Me.cmdsend10 = New System.Windows.Forms.Button
        Me.cmbgroup10 = New System.Windows.Forms.ComboBox
        Me.Label84 = New System.Windows.Forms.Label
        Me.cmdstopsend10 = New System.Windows.Forms.Button
        Me.cmdstartsend10 = New System.Windows.Forms.Button
        Me.rtfmessage10 = New System.Windows.Forms.RichTextBox
        Me.Label85 = New System.Windows.Forms.Label
        Me.Label86 = New System.Windows.Forms.Label
        Me.txtstoptime10 = New System.Windows.Forms.TextBox
        Me.lbllen10 = New System.Windows.Forms.Label
        Me.txtstarttime10 = New System.Windows.Forms.TextBox
        Me.Label88 = New System.Windows.Forms.Label
        Me.Label89 = New System.Windows.Forms.Label
        Me.Label90 = New System.Windows.Forms.Label
        Me.txtstopcell10 = New System.Windows.Forms.TextBox
        Me.txtstartcell10 = New System.Windows.Forms.TextBox
        Me.Label91 = New System.Windows.Forms.Label
        Me.TabPage13 = New System.Windows.Forms.TabPage
        Me.cmdsend11 = New System.Windows.Forms.Button
        Me.cmbgroup11 = New System.Windows.Forms.ComboBox
        Me.Label93 = New System.Windows.Forms.Label
        Me.cmdstopsend11 = New System.Windows.Forms.Button
        Me.cmdstartsend11 = New System.Windows.Forms.Button
        Me.rtfmessage11 = New System.Windows.Forms.RichTextBox
        Me.Label94 = New System.Windows.Forms.Label
        Me.Label95 = New System.Windows.Forms.Label
        Me.txtstoptime11 = New System.Windows.Forms.TextBox
        Me.lbllen11 = New System.Windows.Forms.Label
        Me.txtstarttime11 = New System.Windows.Forms.TextBox
        Me.Label97 = New System.Windows.Forms.Label
        Me.Label98 = New System.Windows.Forms.Label
        Me.Label99 = New System.Windows.Forms.Label
        Me.txtstopcell11 = New System.Windows.Forms.TextBox
        Me.txtstartcell11 = New System.Windows.Forms.TextBox
        Me.Label100 = New System.Windows.Forms.Label
        Me.TabPage14 = New System.Windows.Forms.TabPage
        Me.cmdsend12 = New System.Windows.Forms.Button
        Me.cmbgroup12 = New System.Windows.Forms.ComboBox
        Me.Label102 = New System.Windows.Forms.Label
        Me.cmdstopsend12 = New System.Windows.Forms.Button
        Me.cmdstartsend12 = New System.Windows.Forms.Button
        Me.rtfmessage12 = New System.Windows.Forms.RichTextBox
        Me.Label103 = New System.Windows.Forms.Label
        Me.Label104 = New System.Windows.Forms.Label
        Me.txtstoptime12 = New System.Windows.Forms.TextBox
        Me.lbllen12 = New System.Windows.Forms.Label
        Me.txtstarttime12 = New System.Windows.Forms.TextBox
        Me.Label106 = New System.Windows.Forms.Label
        Me.Label107 = New System.Windows.Forms.Label
        Me.Label108 = New System.Windows.Forms.Label
        Me.txtstopcell12 = New System.Windows.Forms.TextBox
        Me.txtstartcell12 = New System.Windows.Forms.TextBox
        Me.Label109 = New System.Windows.Forms.Label
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.Label81 = New System.Windows.Forms.Label
        Me.txtPort = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rdcrlf = New System.Windows.Forms.RadioButton
        Me.rdlf = New System.Windows.Forms.RadioButton
        Me.txttime = New System.Windows.Forms.TextBox
        Me.chktime = New System.Windows.Forms.CheckBox
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.cmdclearodin = New System.Windows.Forms.Button
        Me.rtbprocess = New System.Windows.Forms.RichTextBox
        Me.dgscriptinfo = New System.Windows.Forms.DataGrid
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtdelay = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.cmdstartodin = New System.Windows.Forms.Button
        Me.cmdstopodin = New System.Windows.Forms.Button
        Me.cmdrefresh = New System.Windows.Forms.Button
        Me.Label13 = New System.Windows.Forms.Label
        Me.chkListbox = New System.Windows.Forms.CheckedListBox
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.MenuStrip1.SuspendLayout()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Timer2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Timer3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        Me.TabPage12.SuspendLayout()
        Me.TabPage13.SuspendLayout()
        Me.TabPage14.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        CType(Me.dgscriptinfo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnumaster, Me.GroupEntryToolStripMenuItem, Me.mnurecords, Me.mnuinstantsms, Me.mnusetting, Me.mnuregister, Me.mnuunregister, Me.mnuabountus, Me.mnuexit})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(711, 24)
        Me.MenuStrip1.TabIndex = 1
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnumaster
        '
        Me.mnumaster.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuclient, Me.ClientManagementAutoReplyToolStripMenuItem, Me.mnunotification, Me.mnufixed, Me.mnuvariable, Me.mnuclisearch})
        Me.mnumaster.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnumaster.ForeColor = System.Drawing.Color.DarkRed
        Me.mnumaster.Name = "mnumaster"
        Me.mnumaster.Size = New System.Drawing.Size(63, 20)
        Me.mnumaster.Text = "Master"
        '
        'mnuclient
        '
        Me.mnuclient.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuclient.ForeColor = System.Drawing.Color.DarkRed
        Me.mnuclient.Name = "mnuclient"
        Me.mnuclient.Size = New System.Drawing.Size(276, 22)
        Me.mnuclient.Text = "Client Management"
        '
        'ClientManagementAutoReplyToolStripMenuItem
        '
        Me.ClientManagementAutoReplyToolStripMenuItem.ForeColor = System.Drawing.Color.DarkRed
        Me.ClientManagementAutoReplyToolStripMenuItem.Name = "ClientManagementAutoReplyToolStripMenuItem"
        Me.ClientManagementAutoReplyToolStripMenuItem.Size = New System.Drawing.Size(276, 22)
        Me.ClientManagementAutoReplyToolStripMenuItem.Text = "Client Management Auto Reply"
        Me.ClientManagementAutoReplyToolStripMenuItem.Visible = False
        '
        'mnunotification
        '
        Me.mnunotification.ForeColor = System.Drawing.Color.DarkRed
        Me.mnunotification.Name = "mnunotification"
        Me.mnunotification.Size = New System.Drawing.Size(276, 22)
        Me.mnunotification.Text = "Client Notification Setting"
        '
        'mnufixed
        '
        Me.mnufixed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnufixed.ForeColor = System.Drawing.Color.DarkRed
        Me.mnufixed.Name = "mnufixed"
        Me.mnufixed.Size = New System.Drawing.Size(276, 22)
        Me.mnufixed.Text = "Fixed Time"
        '
        'mnuvariable
        '
        Me.mnuvariable.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuvariable.ForeColor = System.Drawing.Color.DarkRed
        Me.mnuvariable.Name = "mnuvariable"
        Me.mnuvariable.Size = New System.Drawing.Size(276, 22)
        Me.mnuvariable.Text = "Variable Time"
        '
        'mnuclisearch
        '
        Me.mnuclisearch.ForeColor = System.Drawing.Color.DarkRed
        Me.mnuclisearch.Name = "mnuclisearch"
        Me.mnuclisearch.Size = New System.Drawing.Size(276, 22)
        Me.mnuclisearch.Text = "Client Search"
        '
        'GroupEntryToolStripMenuItem
        '
        Me.GroupEntryToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnucligroups, Me.mnugrpclients})
        Me.GroupEntryToolStripMenuItem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupEntryToolStripMenuItem.ForeColor = System.Drawing.Color.DarkRed
        Me.GroupEntryToolStripMenuItem.Name = "GroupEntryToolStripMenuItem"
        Me.GroupEntryToolStripMenuItem.Size = New System.Drawing.Size(94, 20)
        Me.GroupEntryToolStripMenuItem.Text = "Group Entry"
        '
        'mnucligroups
        '
        Me.mnucligroups.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnucligroups.ForeColor = System.Drawing.Color.DarkRed
        Me.mnucligroups.Name = "mnucligroups"
        Me.mnucligroups.Size = New System.Drawing.Size(166, 22)
        Me.mnucligroups.Text = "Client Groups"
        '
        'mnugrpclients
        '
        Me.mnugrpclients.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnugrpclients.ForeColor = System.Drawing.Color.DarkRed
        Me.mnugrpclients.Name = "mnugrpclients"
        Me.mnugrpclients.Size = New System.Drawing.Size(166, 22)
        Me.mnugrpclients.Text = "Group Clients"
        '
        'mnurecords
        '
        Me.mnurecords.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnusmscount, Me.mnureminder})
        Me.mnurecords.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnurecords.ForeColor = System.Drawing.Color.DarkRed
        Me.mnurecords.Name = "mnurecords"
        Me.mnurecords.Size = New System.Drawing.Size(72, 20)
        Me.mnurecords.Text = "Records"
        '
        'mnusmscount
        '
        Me.mnusmscount.ForeColor = System.Drawing.Color.DarkRed
        Me.mnusmscount.Name = "mnusmscount"
        Me.mnusmscount.Size = New System.Drawing.Size(178, 22)
        Me.mnusmscount.Text = "SMS Count"
        '
        'mnureminder
        '
        Me.mnureminder.ForeColor = System.Drawing.Color.DarkRed
        Me.mnureminder.Name = "mnureminder"
        Me.mnureminder.Size = New System.Drawing.Size(178, 22)
        Me.mnureminder.Text = "Reminder Entry"
        '
        'mnuinstantsms
        '
        Me.mnuinstantsms.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnusendtips, Me.mnuquicksms, Me.mnufile2sms})
        Me.mnuinstantsms.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuinstantsms.ForeColor = System.Drawing.Color.DarkRed
        Me.mnuinstantsms.Name = "mnuinstantsms"
        Me.mnuinstantsms.Size = New System.Drawing.Size(121, 20)
        Me.mnuinstantsms.Text = "Instant Message"
        '
        'mnusendtips
        '
        Me.mnusendtips.ForeColor = System.Drawing.Color.DarkRed
        Me.mnusendtips.Name = "mnusendtips"
        Me.mnusendtips.Size = New System.Drawing.Size(155, 22)
        Me.mnusendtips.Text = "Send Tips"
        '
        'mnuquicksms
        '
        Me.mnuquicksms.ForeColor = System.Drawing.Color.DarkRed
        Me.mnuquicksms.Name = "mnuquicksms"
        Me.mnuquicksms.Size = New System.Drawing.Size(155, 22)
        Me.mnuquicksms.Text = "Quick SMS"
        '
        'mnufile2sms
        '
        Me.mnufile2sms.ForeColor = System.Drawing.Color.DarkRed
        Me.mnufile2sms.Name = "mnufile2sms"
        Me.mnufile2sms.Size = New System.Drawing.Size(155, 22)
        Me.mnufile2sms.Text = "File To SMS"
        '
        'mnusetting
        '
        Me.mnusetting.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnugateway, Me.mnuselectodin, Me.AutoReplySettingsToolStripMenuItem, Me.AssignValidityToAllToolStripMenuItem, Me.ExpireMessageMobileNoToolStripMenuItem, Me.mnuvoicecall, Me.mnusendpayment})
        Me.mnusetting.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnusetting.ForeColor = System.Drawing.Color.DarkRed
        Me.mnusetting.Name = "mnusetting"
        Me.mnusetting.Size = New System.Drawing.Size(64, 20)
        Me.mnusetting.Text = "Setting"
        '
        'mnugateway
        '
        Me.mnugateway.ForeColor = System.Drawing.Color.DarkRed
        Me.mnugateway.Name = "mnugateway"
        Me.mnugateway.Size = New System.Drawing.Size(238, 22)
        Me.mnugateway.Text = "Gateway Setting"
        '
        'mnuselectodin
        '
        Me.mnuselectodin.ForeColor = System.Drawing.Color.DarkRed
        Me.mnuselectodin.Name = "mnuselectodin"
        Me.mnuselectodin.Size = New System.Drawing.Size(238, 22)
        Me.mnuselectodin.Text = "Select Odin"
        '
        'AutoReplySettingsToolStripMenuItem
        '
        Me.AutoReplySettingsToolStripMenuItem.ForeColor = System.Drawing.Color.DarkRed
        Me.AutoReplySettingsToolStripMenuItem.Name = "AutoReplySettingsToolStripMenuItem"
        Me.AutoReplySettingsToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.AutoReplySettingsToolStripMenuItem.Text = "Auto Reply Settings"
        '
        'AssignValidityToAllToolStripMenuItem
        '
        Me.AssignValidityToAllToolStripMenuItem.ForeColor = System.Drawing.Color.DarkRed
        Me.AssignValidityToAllToolStripMenuItem.Name = "AssignValidityToAllToolStripMenuItem"
        Me.AssignValidityToAllToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.AssignValidityToAllToolStripMenuItem.Text = "Assign Validity To All"
        Me.AssignValidityToAllToolStripMenuItem.Visible = False
        '
        'ExpireMessageMobileNoToolStripMenuItem
        '
        Me.ExpireMessageMobileNoToolStripMenuItem.ForeColor = System.Drawing.Color.DarkRed
        Me.ExpireMessageMobileNoToolStripMenuItem.Name = "ExpireMessageMobileNoToolStripMenuItem"
        Me.ExpireMessageMobileNoToolStripMenuItem.Size = New System.Drawing.Size(238, 22)
        Me.ExpireMessageMobileNoToolStripMenuItem.Text = "Send Expire Message"
        '
        'mnuvoicecall
        '
        Me.mnuvoicecall.ForeColor = System.Drawing.Color.DarkRed
        Me.mnuvoicecall.Name = "mnuvoicecall"
        Me.mnuvoicecall.Size = New System.Drawing.Size(238, 22)
        Me.mnuvoicecall.Text = "Voice Call Setting"
        '
        'mnusendpayment
        '
        Me.mnusendpayment.ForeColor = System.Drawing.Color.DarkRed
        Me.mnusendpayment.Name = "mnusendpayment"
        Me.mnusendpayment.Size = New System.Drawing.Size(238, 22)
        Me.mnusendpayment.Text = "Send Payment Reminder"
        '
        'mnuregister
        '
        Me.mnuregister.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuregister.ForeColor = System.Drawing.Color.DarkRed
        Me.mnuregister.Name = "mnuregister"
        Me.mnuregister.Size = New System.Drawing.Size(73, 20)
        Me.mnuregister.Text = "Register"
        '
        'mnuunregister
        '
        Me.mnuunregister.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuunregister.ForeColor = System.Drawing.Color.DarkRed
        Me.mnuunregister.Name = "mnuunregister"
        Me.mnuunregister.Size = New System.Drawing.Size(86, 20)
        Me.mnuunregister.Text = "Unregister"
        '
        'mnuabountus
        '
        Me.mnuabountus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuabountus.ForeColor = System.Drawing.Color.DarkRed
        Me.mnuabountus.Name = "mnuabountus"
        Me.mnuabountus.Size = New System.Drawing.Size(72, 20)
        Me.mnuabountus.Text = "AboutUs"
        '
        'mnuexit
        '
        Me.mnuexit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mnuexit.ForeColor = System.Drawing.Color.DarkRed
        Me.mnuexit.Name = "mnuexit"
        Me.mnuexit.Size = New System.Drawing.Size(43, 20)
        Me.mnuexit.Text = "Exit"
        '
        'txtsheet
        '
        Me.txtsheet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtsheet.Location = New System.Drawing.Point(103, 63)
        Me.txtsheet.Name = "txtsheet"
        Me.txtsheet.Size = New System.Drawing.Size(91, 21)
        Me.txtsheet.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Purple
        Me.Label4.Location = New System.Drawing.Point(359, 7)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 15)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Message:"
        '
        'lblcounter
        '
        Me.lblcounter.AutoSize = True
        Me.lblcounter.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblcounter.ForeColor = System.Drawing.Color.Purple
        Me.lblcounter.Location = New System.Drawing.Point(520, 373)
        Me.lblcounter.Name = "lblcounter"
        Me.lblcounter.Size = New System.Drawing.Size(0, 13)
        Me.lblcounter.TabIndex = 22
        '
        'cmdpath
        '
        Me.cmdpath.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdpath.Location = New System.Drawing.Point(598, 39)
        Me.cmdpath.Name = "cmdpath"
        Me.cmdpath.Size = New System.Drawing.Size(28, 22)
        Me.cmdpath.TabIndex = 2
        Me.cmdpath.Text = "..."
        Me.cmdpath.UseVisualStyleBackColor = True
        '
        'txtfirm
        '
        Me.txtfirm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtfirm.Location = New System.Drawing.Point(103, 15)
        Me.txtfirm.Name = "txtfirm"
        Me.txtfirm.Size = New System.Drawing.Size(193, 21)
        Me.txtfirm.TabIndex = 0
        '
        'txtexcelpath
        '
        Me.txtexcelpath.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtexcelpath.Location = New System.Drawing.Point(103, 39)
        Me.txtexcelpath.Name = "txtexcelpath"
        Me.txtexcelpath.Size = New System.Drawing.Size(489, 21)
        Me.txtexcelpath.TabIndex = 1
        Me.txtexcelpath.Text = "C:\Brasatix\SMS\"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Purple
        Me.Label3.Location = New System.Drawing.Point(25, 16)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 15)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Firm Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Purple
        Me.Label2.Location = New System.Drawing.Point(413, 372)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 15)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Daily SMS Count:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Purple
        Me.Label1.Location = New System.Drawing.Point(4, 39)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 15)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Excel File Path:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Purple
        Me.Label7.Location = New System.Drawing.Point(14, 63)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(82, 15)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "Sheet  Name:"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Timer1
        '
        Me.Timer1.SynchronizingObject = Me
        '
        'cmdstartextract
        '
        Me.cmdstartextract.Enabled = False
        Me.cmdstartextract.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstartextract.ForeColor = System.Drawing.Color.Purple
        Me.cmdstartextract.Location = New System.Drawing.Point(5, 338)
        Me.cmdstartextract.Name = "cmdstartextract"
        Me.cmdstartextract.Size = New System.Drawing.Size(149, 25)
        Me.cmdstartextract.TabIndex = 10
        Me.cmdstartextract.Text = "Start Extract"
        Me.cmdstartextract.UseVisualStyleBackColor = True
        '
        'cmdstopextract
        '
        Me.cmdstopextract.Enabled = False
        Me.cmdstopextract.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstopextract.ForeColor = System.Drawing.Color.Purple
        Me.cmdstopextract.Location = New System.Drawing.Point(210, 338)
        Me.cmdstopextract.Name = "cmdstopextract"
        Me.cmdstopextract.Size = New System.Drawing.Size(149, 25)
        Me.cmdstopextract.TabIndex = 11
        Me.cmdstopextract.Text = "Stop Extract"
        Me.cmdstopextract.UseVisualStyleBackColor = True
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 10000
        Me.Timer2.SynchronizingObject = Me
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Purple
        Me.Label8.Location = New System.Drawing.Point(488, 7)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 15)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "Chars"
        '
        'lbllen1
        '
        Me.lbllen1.AutoSize = True
        Me.lbllen1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllen1.ForeColor = System.Drawing.Color.Purple
        Me.lbllen1.Location = New System.Drawing.Point(463, 9)
        Me.lbllen1.Name = "lbllen1"
        Me.lbllen1.Size = New System.Drawing.Size(0, 13)
        Me.lbllen1.TabIndex = 35
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Purple
        Me.Label10.Location = New System.Drawing.Point(13, 88)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 15)
        Me.Label10.TabIndex = 40
        Me.Label10.Text = "Time Interval:"
        '
        'txttimer
        '
        Me.txttimer.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txttimer.Location = New System.Drawing.Point(103, 86)
        Me.txttimer.Name = "txttimer"
        Me.txttimer.Size = New System.Drawing.Size(57, 21)
        Me.txttimer.TabIndex = 4
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Navy
        Me.Label11.Location = New System.Drawing.Point(163, 90)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(32, 16)
        Me.Label11.TabIndex = 41
        Me.Label11.Text = "Sec"
        '
        'rtfmessage1
        '
        Me.rtfmessage1.Location = New System.Drawing.Point(362, 25)
        Me.rtfmessage1.Name = "rtfmessage1"
        Me.rtfmessage1.Size = New System.Drawing.Size(167, 162)
        Me.rtfmessage1.TabIndex = 17
        Me.rtfmessage1.Text = ""
        '
        'cmdstopreply
        '
        Me.cmdstopreply.Enabled = False
        Me.cmdstopreply.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstopreply.ForeColor = System.Drawing.Color.Purple
        Me.cmdstopreply.Location = New System.Drawing.Point(210, 366)
        Me.cmdstopreply.Name = "cmdstopreply"
        Me.cmdstopreply.Size = New System.Drawing.Size(149, 25)
        Me.cmdstopreply.TabIndex = 15
        Me.cmdstopreply.Text = "Stop AutoReply"
        Me.cmdstopreply.UseVisualStyleBackColor = True
        '
        'cmdstartreply
        '
        Me.cmdstartreply.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstartreply.ForeColor = System.Drawing.Color.Purple
        Me.cmdstartreply.Location = New System.Drawing.Point(6, 366)
        Me.cmdstartreply.Name = "cmdstartreply"
        Me.cmdstartreply.Size = New System.Drawing.Size(149, 25)
        Me.cmdstartreply.TabIndex = 14
        Me.cmdstartreply.Text = "Start AutoReply"
        Me.cmdstartreply.UseVisualStyleBackColor = True
        '
        'Timer3
        '
        Me.Timer3.Interval = 10000
        Me.Timer3.SynchronizingObject = Me
        '
        'txtlog
        '
        Me.txtlog.Location = New System.Drawing.Point(5, 395)
        Me.txtlog.Multiline = True
        Me.txtlog.Name = "txtlog"
        Me.txtlog.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtlog.Size = New System.Drawing.Size(666, 102)
        Me.txtlog.TabIndex = 47
        '
        'cmdclear
        '
        Me.cmdclear.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclear.ForeColor = System.Drawing.Color.Purple
        Me.cmdclear.Location = New System.Drawing.Point(570, 364)
        Me.cmdclear.Name = "cmdclear"
        Me.cmdclear.Size = New System.Drawing.Size(101, 25)
        Me.cmdclear.TabIndex = 48
        Me.cmdclear.Text = "Clear Log"
        Me.cmdclear.UseVisualStyleBackColor = True
        '
        'TabControl
        '
        Me.TabControl.Controls.Add(Me.TabPage1)
        Me.TabControl.Controls.Add(Me.TabPage2)
        Me.TabControl.Controls.Add(Me.TabPage3)
        Me.TabControl.Controls.Add(Me.TabPage4)
        Me.TabControl.Controls.Add(Me.TabPage5)
        Me.TabControl.Controls.Add(Me.TabPage6)
        Me.TabControl.Controls.Add(Me.TabPage7)
        Me.TabControl.Controls.Add(Me.TabPage8)
        Me.TabControl.Controls.Add(Me.TabPage11)
        Me.TabControl.Controls.Add(Me.TabPage12)
        Me.TabControl.Controls.Add(Me.TabPage13)
        Me.TabControl.Controls.Add(Me.TabPage14)
        Me.TabControl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl.Location = New System.Drawing.Point(6, 112)
        Me.TabControl.Multiline = True
        Me.TabControl.Name = "TabControl"
        Me.TabControl.SelectedIndex = 0
        Me.TabControl.Size = New System.Drawing.Size(669, 220)
        Me.TabControl.TabIndex = 9
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.cmdsend1)
        Me.TabPage1.Controls.Add(Me.cmbgroup1)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.cmdstopsend1)
        Me.TabPage1.Controls.Add(Me.cmdstartsend1)
        Me.TabPage1.Controls.Add(Me.rtfmessage1)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.txtstoptime1)
        Me.TabPage1.Controls.Add(Me.lbllen1)
        Me.TabPage1.Controls.Add(Me.txtstarttime1)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.txtstopcell1)
        Me.TabPage1.Controls.Add(Me.txtstartcell1)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.ForeColor = System.Drawing.Color.Purple
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(661, 192)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Group1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'cmdsend1
        '
        Me.cmdsend1.Enabled = False
        Me.cmdsend1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsend1.Location = New System.Drawing.Point(122, 149)
        Me.cmdsend1.Name = "cmdsend1"
        Me.cmdsend1.Size = New System.Drawing.Size(104, 25)
        Me.cmdsend1.TabIndex = 62
        Me.cmdsend1.Text = "Send SMS"
        Me.cmdsend1.UseVisualStyleBackColor = True
        '
        'cmbgroup1
        '
        Me.cmbgroup1.FormattingEnabled = True
        Me.cmbgroup1.Location = New System.Drawing.Point(93, 33)
        Me.cmbgroup1.Name = "cmbgroup1"
        Me.cmbgroup1.Size = New System.Drawing.Size(121, 23)
        Me.cmbgroup1.TabIndex = 61
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Purple
        Me.Label20.Location = New System.Drawing.Point(10, 35)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(80, 15)
        Me.Label20.TabIndex = 60
        Me.Label20.Text = "Group Name:"
        '
        'cmdstopsend1
        '
        Me.cmdstopsend1.Enabled = False
        Me.cmdstopsend1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstopsend1.Location = New System.Drawing.Point(189, 118)
        Me.cmdstopsend1.Name = "cmdstopsend1"
        Me.cmdstopsend1.Size = New System.Drawing.Size(149, 25)
        Me.cmdstopsend1.TabIndex = 59
        Me.cmdstopsend1.Text = "Stop Sending Server"
        Me.cmdstopsend1.UseVisualStyleBackColor = True
        '
        'cmdstartsend1
        '
        Me.cmdstartsend1.Enabled = False
        Me.cmdstartsend1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstartsend1.Location = New System.Drawing.Point(9, 118)
        Me.cmdstartsend1.Name = "cmdstartsend1"
        Me.cmdstartsend1.Size = New System.Drawing.Size(149, 25)
        Me.cmdstartsend1.TabIndex = 58
        Me.cmdstartsend1.Text = "Start Sending Server"
        Me.cmdstartsend1.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Purple
        Me.Label14.Location = New System.Drawing.Point(21, 82)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(69, 15)
        Me.Label14.TabIndex = 57
        Me.Label14.Text = "Start Time:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Purple
        Me.Label15.Location = New System.Drawing.Point(186, 82)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(62, 15)
        Me.Label15.TabIndex = 56
        Me.Label15.Text = "End Time:"
        '
        'txtstoptime1
        '
        Me.txtstoptime1.Location = New System.Drawing.Point(251, 80)
        Me.txtstoptime1.Name = "txtstoptime1"
        Me.txtstoptime1.Size = New System.Drawing.Size(55, 21)
        Me.txtstoptime1.TabIndex = 50
        '
        'txtstarttime1
        '
        Me.txtstarttime1.Location = New System.Drawing.Point(93, 80)
        Me.txtstarttime1.Name = "txtstarttime1"
        Me.txtstarttime1.Size = New System.Drawing.Size(57, 21)
        Me.txtstarttime1.TabIndex = 49
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Purple
        Me.Label18.Location = New System.Drawing.Point(28, 59)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 15)
        Me.Label18.TabIndex = 53
        Me.Label18.Text = "Start Cell:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Purple
        Me.Label19.Location = New System.Drawing.Point(193, 60)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(55, 15)
        Me.Label19.TabIndex = 52
        Me.Label19.Text = "End Cell:"
        '
        'txtstopcell1
        '
        Me.txtstopcell1.Location = New System.Drawing.Point(251, 57)
        Me.txtstopcell1.Name = "txtstopcell1"
        Me.txtstopcell1.Size = New System.Drawing.Size(55, 21)
        Me.txtstopcell1.TabIndex = 48
        '
        'txtstartcell1
        '
        Me.txtstartcell1.Location = New System.Drawing.Point(93, 57)
        Me.txtstartcell1.Name = "txtstartcell1"
        Me.txtstartcell1.Size = New System.Drawing.Size(57, 21)
        Me.txtstartcell1.TabIndex = 47
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cmdsend2)
        Me.TabPage2.Controls.Add(Me.cmbgroup2)
        Me.TabPage2.Controls.Add(Me.Label5)
        Me.TabPage2.Controls.Add(Me.cmdstopsend2)
        Me.TabPage2.Controls.Add(Me.cmdstartsend2)
        Me.TabPage2.Controls.Add(Me.rtfmessage2)
        Me.TabPage2.Controls.Add(Me.Label6)
        Me.TabPage2.Controls.Add(Me.Label12)
        Me.TabPage2.Controls.Add(Me.txtstoptime2)
        Me.TabPage2.Controls.Add(Me.lbllen2)
        Me.TabPage2.Controls.Add(Me.txtstarttime2)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.Label21)
        Me.TabPage2.Controls.Add(Me.txtstopcell2)
        Me.TabPage2.Controls.Add(Me.txtstartcell2)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.ForeColor = System.Drawing.Color.Purple
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(661, 192)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Group2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cmdsend2
        '
        Me.cmdsend2.Enabled = False
        Me.cmdsend2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsend2.Location = New System.Drawing.Point(122, 149)
        Me.cmdsend2.Name = "cmdsend2"
        Me.cmdsend2.Size = New System.Drawing.Size(104, 25)
        Me.cmdsend2.TabIndex = 81
        Me.cmdsend2.Text = "Send SMS"
        Me.cmdsend2.UseVisualStyleBackColor = True
        '
        'cmbgroup2
        '
        Me.cmbgroup2.FormattingEnabled = True
        Me.cmbgroup2.Location = New System.Drawing.Point(93, 33)
        Me.cmbgroup2.Name = "cmbgroup2"
        Me.cmbgroup2.Size = New System.Drawing.Size(121, 23)
        Me.cmbgroup2.TabIndex = 80
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Purple
        Me.Label5.Location = New System.Drawing.Point(10, 35)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(80, 15)
        Me.Label5.TabIndex = 79
        Me.Label5.Text = "Group Name:"
        '
        'cmdstopsend2
        '
        Me.cmdstopsend2.Enabled = False
        Me.cmdstopsend2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstopsend2.Location = New System.Drawing.Point(189, 118)
        Me.cmdstopsend2.Name = "cmdstopsend2"
        Me.cmdstopsend2.Size = New System.Drawing.Size(149, 25)
        Me.cmdstopsend2.TabIndex = 78
        Me.cmdstopsend2.Text = "Stop Sending Server"
        Me.cmdstopsend2.UseVisualStyleBackColor = True
        '
        'cmdstartsend2
        '
        Me.cmdstartsend2.Enabled = False
        Me.cmdstartsend2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstartsend2.Location = New System.Drawing.Point(9, 118)
        Me.cmdstartsend2.Name = "cmdstartsend2"
        Me.cmdstartsend2.Size = New System.Drawing.Size(149, 25)
        Me.cmdstartsend2.TabIndex = 77
        Me.cmdstartsend2.Text = "Start Sending Server"
        Me.cmdstartsend2.UseVisualStyleBackColor = True
        '
        'rtfmessage2
        '
        Me.rtfmessage2.Location = New System.Drawing.Point(362, 25)
        Me.rtfmessage2.Name = "rtfmessage2"
        Me.rtfmessage2.Size = New System.Drawing.Size(167, 162)
        Me.rtfmessage2.TabIndex = 64
        Me.rtfmessage2.Text = ""
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Purple
        Me.Label6.Location = New System.Drawing.Point(21, 82)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(69, 15)
        Me.Label6.TabIndex = 76
        Me.Label6.Text = "Start Time:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Purple
        Me.Label12.Location = New System.Drawing.Point(186, 82)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(62, 15)
        Me.Label12.TabIndex = 75
        Me.Label12.Text = "End Time:"
        '
        'txtstoptime2
        '
        Me.txtstoptime2.Location = New System.Drawing.Point(251, 80)
        Me.txtstoptime2.Name = "txtstoptime2"
        Me.txtstoptime2.Size = New System.Drawing.Size(55, 21)
        Me.txtstoptime2.TabIndex = 72
        '
        'lbllen2
        '
        Me.lbllen2.AutoSize = True
        Me.lbllen2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllen2.ForeColor = System.Drawing.Color.Purple
        Me.lbllen2.Location = New System.Drawing.Point(463, 9)
        Me.lbllen2.Name = "lbllen2"
        Me.lbllen2.Size = New System.Drawing.Size(0, 13)
        Me.lbllen2.TabIndex = 67
        '
        'txtstarttime2
        '
        Me.txtstarttime2.Location = New System.Drawing.Point(93, 80)
        Me.txtstarttime2.Name = "txtstarttime2"
        Me.txtstarttime2.Size = New System.Drawing.Size(57, 21)
        Me.txtstarttime2.TabIndex = 71
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Purple
        Me.Label16.Location = New System.Drawing.Point(488, 7)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 15)
        Me.Label16.TabIndex = 66
        Me.Label16.Text = "Chars"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Purple
        Me.Label17.Location = New System.Drawing.Point(28, 59)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(62, 15)
        Me.Label17.TabIndex = 74
        Me.Label17.Text = "Start Cell:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Purple
        Me.Label21.Location = New System.Drawing.Point(193, 60)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(55, 15)
        Me.Label21.TabIndex = 73
        Me.Label21.Text = "End Cell:"
        '
        'txtstopcell2
        '
        Me.txtstopcell2.Location = New System.Drawing.Point(251, 57)
        Me.txtstopcell2.Name = "txtstopcell2"
        Me.txtstopcell2.Size = New System.Drawing.Size(55, 21)
        Me.txtstopcell2.TabIndex = 70
        '
        'txtstartcell2
        '
        Me.txtstartcell2.Location = New System.Drawing.Point(93, 57)
        Me.txtstartcell2.Name = "txtstartcell2"
        Me.txtstartcell2.Size = New System.Drawing.Size(57, 21)
        Me.txtstartcell2.TabIndex = 69
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Purple
        Me.Label22.Location = New System.Drawing.Point(359, 7)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(62, 15)
        Me.Label22.TabIndex = 65
        Me.Label22.Text = "Message:"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.cmdsend3)
        Me.TabPage3.Controls.Add(Me.cmbgroup3)
        Me.TabPage3.Controls.Add(Me.Label24)
        Me.TabPage3.Controls.Add(Me.cmdstopsend3)
        Me.TabPage3.Controls.Add(Me.cmdstartsend3)
        Me.TabPage3.Controls.Add(Me.rtfmessage3)
        Me.TabPage3.Controls.Add(Me.Label25)
        Me.TabPage3.Controls.Add(Me.Label26)
        Me.TabPage3.Controls.Add(Me.txtstoptime3)
        Me.TabPage3.Controls.Add(Me.lbllen3)
        Me.TabPage3.Controls.Add(Me.txtstarttime3)
        Me.TabPage3.Controls.Add(Me.Label28)
        Me.TabPage3.Controls.Add(Me.Label29)
        Me.TabPage3.Controls.Add(Me.Label30)
        Me.TabPage3.Controls.Add(Me.txtstopcell3)
        Me.TabPage3.Controls.Add(Me.txtstartcell3)
        Me.TabPage3.Controls.Add(Me.Label61)
        Me.TabPage3.ForeColor = System.Drawing.Color.Purple
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(661, 192)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Group3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'cmdsend3
        '
        Me.cmdsend3.Enabled = False
        Me.cmdsend3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsend3.Location = New System.Drawing.Point(122, 149)
        Me.cmdsend3.Name = "cmdsend3"
        Me.cmdsend3.Size = New System.Drawing.Size(104, 25)
        Me.cmdsend3.TabIndex = 81
        Me.cmdsend3.Text = "Send SMS"
        Me.cmdsend3.UseVisualStyleBackColor = True
        '
        'cmbgroup3
        '
        Me.cmbgroup3.FormattingEnabled = True
        Me.cmbgroup3.Location = New System.Drawing.Point(93, 33)
        Me.cmbgroup3.Name = "cmbgroup3"
        Me.cmbgroup3.Size = New System.Drawing.Size(121, 23)
        Me.cmbgroup3.TabIndex = 80
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Purple
        Me.Label24.Location = New System.Drawing.Point(10, 35)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(80, 15)
        Me.Label24.TabIndex = 79
        Me.Label24.Text = "Group Name:"
        '
        'cmdstopsend3
        '
        Me.cmdstopsend3.Enabled = False
        Me.cmdstopsend3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstopsend3.Location = New System.Drawing.Point(189, 118)
        Me.cmdstopsend3.Name = "cmdstopsend3"
        Me.cmdstopsend3.Size = New System.Drawing.Size(149, 25)
        Me.cmdstopsend3.TabIndex = 78
        Me.cmdstopsend3.Text = "Stop Sending Server"
        Me.cmdstopsend3.UseVisualStyleBackColor = True
        '
        'cmdstartsend3
        '
        Me.cmdstartsend3.Enabled = False
        Me.cmdstartsend3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstartsend3.Location = New System.Drawing.Point(9, 118)
        Me.cmdstartsend3.Name = "cmdstartsend3"
        Me.cmdstartsend3.Size = New System.Drawing.Size(149, 25)
        Me.cmdstartsend3.TabIndex = 77
        Me.cmdstartsend3.Text = "Start Sending Server"
        Me.cmdstartsend3.UseVisualStyleBackColor = True
        '
        'rtfmessage3
        '
        Me.rtfmessage3.Location = New System.Drawing.Point(362, 25)
        Me.rtfmessage3.Name = "rtfmessage3"
        Me.rtfmessage3.Size = New System.Drawing.Size(167, 162)
        Me.rtfmessage3.TabIndex = 64
        Me.rtfmessage3.Text = ""
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Purple
        Me.Label25.Location = New System.Drawing.Point(21, 82)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(69, 15)
        Me.Label25.TabIndex = 76
        Me.Label25.Text = "Start Time:"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Purple
        Me.Label26.Location = New System.Drawing.Point(186, 82)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(62, 15)
        Me.Label26.TabIndex = 75
        Me.Label26.Text = "End Time:"
        '
        'txtstoptime3
        '
        Me.txtstoptime3.Location = New System.Drawing.Point(251, 80)
        Me.txtstoptime3.Name = "txtstoptime3"
        Me.txtstoptime3.Size = New System.Drawing.Size(55, 21)
        Me.txtstoptime3.TabIndex = 72
        '
        'lbllen3
        '
        Me.lbllen3.AutoSize = True
        Me.lbllen3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllen3.ForeColor = System.Drawing.Color.Purple
        Me.lbllen3.Location = New System.Drawing.Point(463, 9)
        Me.lbllen3.Name = "lbllen3"
        Me.lbllen3.Size = New System.Drawing.Size(0, 13)
        Me.lbllen3.TabIndex = 67
        '
        'txtstarttime3
        '
        Me.txtstarttime3.Location = New System.Drawing.Point(93, 80)
        Me.txtstarttime3.Name = "txtstarttime3"
        Me.txtstarttime3.Size = New System.Drawing.Size(57, 21)
        Me.txtstarttime3.TabIndex = 71
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Purple
        Me.Label28.Location = New System.Drawing.Point(488, 7)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(41, 15)
        Me.Label28.TabIndex = 66
        Me.Label28.Text = "Chars"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Purple
        Me.Label29.Location = New System.Drawing.Point(28, 59)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(62, 15)
        Me.Label29.TabIndex = 74
        Me.Label29.Text = "Start Cell:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Purple
        Me.Label30.Location = New System.Drawing.Point(193, 60)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(55, 15)
        Me.Label30.TabIndex = 73
        Me.Label30.Text = "End Cell:"
        '
        'txtstopcell3
        '
        Me.txtstopcell3.Location = New System.Drawing.Point(251, 57)
        Me.txtstopcell3.Name = "txtstopcell3"
        Me.txtstopcell3.Size = New System.Drawing.Size(55, 21)
        Me.txtstopcell3.TabIndex = 70
        '
        'txtstartcell3
        '
        Me.txtstartcell3.Location = New System.Drawing.Point(93, 57)
        Me.txtstartcell3.Name = "txtstartcell3"
        Me.txtstartcell3.Size = New System.Drawing.Size(57, 21)
        Me.txtstartcell3.TabIndex = 69
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Purple
        Me.Label61.Location = New System.Drawing.Point(359, 7)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(62, 15)
        Me.Label61.TabIndex = 65
        Me.Label61.Text = "Message:"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.cmdsend4)
        Me.TabPage4.Controls.Add(Me.cmbgroup4)
        Me.TabPage4.Controls.Add(Me.Label31)
        Me.TabPage4.Controls.Add(Me.cmdstopsend4)
        Me.TabPage4.Controls.Add(Me.cmdstartsend4)
        Me.TabPage4.Controls.Add(Me.rtfmessage4)
        Me.TabPage4.Controls.Add(Me.Label32)
        Me.TabPage4.Controls.Add(Me.Label33)
        Me.TabPage4.Controls.Add(Me.txtstoptime4)
        Me.TabPage4.Controls.Add(Me.lbllen4)
        Me.TabPage4.Controls.Add(Me.txtstarttime4)
        Me.TabPage4.Controls.Add(Me.Label35)
        Me.TabPage4.Controls.Add(Me.Label36)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.txtstopcell4)
        Me.TabPage4.Controls.Add(Me.txtstartcell4)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.ForeColor = System.Drawing.Color.Purple
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(661, 192)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Group4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'cmdsend4
        '
        Me.cmdsend4.Enabled = False
        Me.cmdsend4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsend4.Location = New System.Drawing.Point(122, 149)
        Me.cmdsend4.Name = "cmdsend4"
        Me.cmdsend4.Size = New System.Drawing.Size(104, 25)
        Me.cmdsend4.TabIndex = 81
        Me.cmdsend4.Text = "Send SMS"
        Me.cmdsend4.UseVisualStyleBackColor = True
        '
        'cmbgroup4
        '
        Me.cmbgroup4.FormattingEnabled = True
        Me.cmbgroup4.Location = New System.Drawing.Point(93, 33)
        Me.cmbgroup4.Name = "cmbgroup4"
        Me.cmbgroup4.Size = New System.Drawing.Size(121, 23)
        Me.cmbgroup4.TabIndex = 80
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Purple
        Me.Label31.Location = New System.Drawing.Point(10, 35)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(80, 15)
        Me.Label31.TabIndex = 79
        Me.Label31.Text = "Group Name:"
        '
        'cmdstopsend4
        '
        Me.cmdstopsend4.Enabled = False
        Me.cmdstopsend4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstopsend4.Location = New System.Drawing.Point(189, 118)
        Me.cmdstopsend4.Name = "cmdstopsend4"
        Me.cmdstopsend4.Size = New System.Drawing.Size(149, 25)
        Me.cmdstopsend4.TabIndex = 78
        Me.cmdstopsend4.Text = "Stop Sending Server"
        Me.cmdstopsend4.UseVisualStyleBackColor = True
        '
        'cmdstartsend4
        '
        Me.cmdstartsend4.Enabled = False
        Me.cmdstartsend4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstartsend4.Location = New System.Drawing.Point(9, 118)
        Me.cmdstartsend4.Name = "cmdstartsend4"
        Me.cmdstartsend4.Size = New System.Drawing.Size(149, 25)
        Me.cmdstartsend4.TabIndex = 77
        Me.cmdstartsend4.Text = "Start Sending Server"
        Me.cmdstartsend4.UseVisualStyleBackColor = True
        '
        'rtfmessage4
        '
        Me.rtfmessage4.Location = New System.Drawing.Point(362, 25)
        Me.rtfmessage4.Name = "rtfmessage4"
        Me.rtfmessage4.Size = New System.Drawing.Size(167, 162)
        Me.rtfmessage4.TabIndex = 64
        Me.rtfmessage4.Text = ""
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Purple
        Me.Label32.Location = New System.Drawing.Point(21, 82)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(69, 15)
        Me.Label32.TabIndex = 76
        Me.Label32.Text = "Start Time:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Purple
        Me.Label33.Location = New System.Drawing.Point(186, 82)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(62, 15)
        Me.Label33.TabIndex = 75
        Me.Label33.Text = "End Time:"
        '
        'txtstoptime4
        '
        Me.txtstoptime4.Location = New System.Drawing.Point(251, 80)
        Me.txtstoptime4.Name = "txtstoptime4"
        Me.txtstoptime4.Size = New System.Drawing.Size(55, 21)
        Me.txtstoptime4.TabIndex = 72
        '
        'lbllen4
        '
        Me.lbllen4.AutoSize = True
        Me.lbllen4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllen4.ForeColor = System.Drawing.Color.Purple
        Me.lbllen4.Location = New System.Drawing.Point(463, 9)
        Me.lbllen4.Name = "lbllen4"
        Me.lbllen4.Size = New System.Drawing.Size(0, 13)
        Me.lbllen4.TabIndex = 67
        '
        'txtstarttime4
        '
        Me.txtstarttime4.Location = New System.Drawing.Point(93, 80)
        Me.txtstarttime4.Name = "txtstarttime4"
        Me.txtstarttime4.Size = New System.Drawing.Size(57, 21)
        Me.txtstarttime4.TabIndex = 71
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Purple
        Me.Label35.Location = New System.Drawing.Point(488, 7)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(41, 15)
        Me.Label35.TabIndex = 66
        Me.Label35.Text = "Chars"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Purple
        Me.Label36.Location = New System.Drawing.Point(28, 59)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(62, 15)
        Me.Label36.TabIndex = 74
        Me.Label36.Text = "Start Cell:"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Purple
        Me.Label63.Location = New System.Drawing.Point(193, 60)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(55, 15)
        Me.Label63.TabIndex = 73
        Me.Label63.Text = "End Cell:"
        '
        'txtstopcell4
        '
        Me.txtstopcell4.Location = New System.Drawing.Point(251, 57)
        Me.txtstopcell4.Name = "txtstopcell4"
        Me.txtstopcell4.Size = New System.Drawing.Size(55, 21)
        Me.txtstopcell4.TabIndex = 70
        '
        'txtstartcell4
        '
        Me.txtstartcell4.Location = New System.Drawing.Point(93, 57)
        Me.txtstartcell4.Name = "txtstartcell4"
        Me.txtstartcell4.Size = New System.Drawing.Size(57, 21)
        Me.txtstartcell4.TabIndex = 69
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Purple
        Me.Label64.Location = New System.Drawing.Point(359, 7)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(62, 15)
        Me.Label64.TabIndex = 65
        Me.Label64.Text = "Message:"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.cmdsend5)
        Me.TabPage5.Controls.Add(Me.cmbgroup5)
        Me.TabPage5.Controls.Add(Me.Label37)
        Me.TabPage5.Controls.Add(Me.cmdstopsend5)
        Me.TabPage5.Controls.Add(Me.cmdstartsend5)
        Me.TabPage5.Controls.Add(Me.rtfmessage5)
        Me.TabPage5.Controls.Add(Me.Label38)
        Me.TabPage5.Controls.Add(Me.Label39)
        Me.TabPage5.Controls.Add(Me.txtstoptime5)
        Me.TabPage5.Controls.Add(Me.lbllen5)
        Me.TabPage5.Controls.Add(Me.txtstarttime5)
        Me.TabPage5.Controls.Add(Me.Label41)
        Me.TabPage5.Controls.Add(Me.Label42)
        Me.TabPage5.Controls.Add(Me.Label66)
        Me.TabPage5.Controls.Add(Me.txtstopcell5)
        Me.TabPage5.Controls.Add(Me.txtstartcell5)
        Me.TabPage5.Controls.Add(Me.Label67)
        Me.TabPage5.ForeColor = System.Drawing.Color.Purple
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(661, 192)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Group5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'cmdsend5
        '
        Me.cmdsend5.Enabled = False
        Me.cmdsend5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsend5.Location = New System.Drawing.Point(122, 149)
        Me.cmdsend5.Name = "cmdsend5"
        Me.cmdsend5.Size = New System.Drawing.Size(104, 25)
        Me.cmdsend5.TabIndex = 81
        Me.cmdsend5.Text = "Send SMS"
        Me.cmdsend5.UseVisualStyleBackColor = True
        '
        'cmbgroup5
        '
        Me.cmbgroup5.FormattingEnabled = True
        Me.cmbgroup5.Location = New System.Drawing.Point(93, 33)
        Me.cmbgroup5.Name = "cmbgroup5"
        Me.cmbgroup5.Size = New System.Drawing.Size(121, 23)
        Me.cmbgroup5.TabIndex = 80
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Purple
        Me.Label37.Location = New System.Drawing.Point(10, 35)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(80, 15)
        Me.Label37.TabIndex = 79
        Me.Label37.Text = "Group Name:"
        '
        'cmdstopsend5
        '
        Me.cmdstopsend5.Enabled = False
        Me.cmdstopsend5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstopsend5.Location = New System.Drawing.Point(189, 118)
        Me.cmdstopsend5.Name = "cmdstopsend5"
        Me.cmdstopsend5.Size = New System.Drawing.Size(149, 25)
        Me.cmdstopsend5.TabIndex = 78
        Me.cmdstopsend5.Text = "Stop Sending Server"
        Me.cmdstopsend5.UseVisualStyleBackColor = True
        '
        'cmdstartsend5
        '
        Me.cmdstartsend5.Enabled = False
        Me.cmdstartsend5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstartsend5.Location = New System.Drawing.Point(9, 118)
        Me.cmdstartsend5.Name = "cmdstartsend5"
        Me.cmdstartsend5.Size = New System.Drawing.Size(149, 25)
        Me.cmdstartsend5.TabIndex = 77
        Me.cmdstartsend5.Text = "Start Sending Server"
        Me.cmdstartsend5.UseVisualStyleBackColor = True
        '
        'rtfmessage5
        '
        Me.rtfmessage5.Location = New System.Drawing.Point(362, 25)
        Me.rtfmessage5.Name = "rtfmessage5"
        Me.rtfmessage5.Size = New System.Drawing.Size(167, 162)
        Me.rtfmessage5.TabIndex = 64
        Me.rtfmessage5.Text = ""
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Purple
        Me.Label38.Location = New System.Drawing.Point(21, 82)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(69, 15)
        Me.Label38.TabIndex = 76
        Me.Label38.Text = "Start Time:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Purple
        Me.Label39.Location = New System.Drawing.Point(186, 82)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(62, 15)
        Me.Label39.TabIndex = 75
        Me.Label39.Text = "End Time:"
        '
        'txtstoptime5
        '
        Me.txtstoptime5.Location = New System.Drawing.Point(251, 80)
        Me.txtstoptime5.Name = "txtstoptime5"
        Me.txtstoptime5.Size = New System.Drawing.Size(55, 21)
        Me.txtstoptime5.TabIndex = 72
        '
        'lbllen5
        '
        Me.lbllen5.AutoSize = True
        Me.lbllen5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllen5.ForeColor = System.Drawing.Color.Purple
        Me.lbllen5.Location = New System.Drawing.Point(463, 9)
        Me.lbllen5.Name = "lbllen5"
        Me.lbllen5.Size = New System.Drawing.Size(0, 13)
        Me.lbllen5.TabIndex = 67
        '
        'txtstarttime5
        '
        Me.txtstarttime5.Location = New System.Drawing.Point(93, 80)
        Me.txtstarttime5.Name = "txtstarttime5"
        Me.txtstarttime5.Size = New System.Drawing.Size(57, 21)
        Me.txtstarttime5.TabIndex = 71
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Purple
        Me.Label41.Location = New System.Drawing.Point(488, 7)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(41, 15)
        Me.Label41.TabIndex = 66
        Me.Label41.Text = "Chars"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Purple
        Me.Label42.Location = New System.Drawing.Point(28, 59)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(62, 15)
        Me.Label42.TabIndex = 74
        Me.Label42.Text = "Start Cell:"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Purple
        Me.Label66.Location = New System.Drawing.Point(193, 60)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(55, 15)
        Me.Label66.TabIndex = 73
        Me.Label66.Text = "End Cell:"
        '
        'txtstopcell5
        '
        Me.txtstopcell5.Location = New System.Drawing.Point(251, 57)
        Me.txtstopcell5.Name = "txtstopcell5"
        Me.txtstopcell5.Size = New System.Drawing.Size(55, 21)
        Me.txtstopcell5.TabIndex = 70
        '
        'txtstartcell5
        '
        Me.txtstartcell5.Location = New System.Drawing.Point(93, 57)
        Me.txtstartcell5.Name = "txtstartcell5"
        Me.txtstartcell5.Size = New System.Drawing.Size(57, 21)
        Me.txtstartcell5.TabIndex = 69
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Purple
        Me.Label67.Location = New System.Drawing.Point(359, 7)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(62, 15)
        Me.Label67.TabIndex = 65
        Me.Label67.Text = "Message:"
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.cmdsend6)
        Me.TabPage6.Controls.Add(Me.cmbgroup6)
        Me.TabPage6.Controls.Add(Me.Label43)
        Me.TabPage6.Controls.Add(Me.cmdstopsend6)
        Me.TabPage6.Controls.Add(Me.cmdstartsend6)
        Me.TabPage6.Controls.Add(Me.rtfmessage6)
        Me.TabPage6.Controls.Add(Me.Label44)
        Me.TabPage6.Controls.Add(Me.Label45)
        Me.TabPage6.Controls.Add(Me.txtstoptime6)
        Me.TabPage6.Controls.Add(Me.lbllen6)
        Me.TabPage6.Controls.Add(Me.txtstarttime6)
        Me.TabPage6.Controls.Add(Me.Label47)
        Me.TabPage6.Controls.Add(Me.Label48)
        Me.TabPage6.Controls.Add(Me.Label69)
        Me.TabPage6.Controls.Add(Me.txtstopcell6)
        Me.TabPage6.Controls.Add(Me.txtstartcell6)
        Me.TabPage6.Controls.Add(Me.Label70)
        Me.TabPage6.ForeColor = System.Drawing.Color.Purple
        Me.TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(661, 192)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Group6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'cmdsend6
        '
        Me.cmdsend6.Enabled = False
        Me.cmdsend6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsend6.Location = New System.Drawing.Point(122, 149)
        Me.cmdsend6.Name = "cmdsend6"
        Me.cmdsend6.Size = New System.Drawing.Size(104, 25)
        Me.cmdsend6.TabIndex = 81
        Me.cmdsend6.Text = "Send SMS"
        Me.cmdsend6.UseVisualStyleBackColor = True
        '
        'cmbgroup6
        '
        Me.cmbgroup6.FormattingEnabled = True
        Me.cmbgroup6.Location = New System.Drawing.Point(93, 33)
        Me.cmbgroup6.Name = "cmbgroup6"
        Me.cmbgroup6.Size = New System.Drawing.Size(121, 23)
        Me.cmbgroup6.TabIndex = 80
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Purple
        Me.Label43.Location = New System.Drawing.Point(10, 35)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(80, 15)
        Me.Label43.TabIndex = 79
        Me.Label43.Text = "Group Name:"
        '
        'cmdstopsend6
        '
        Me.cmdstopsend6.Enabled = False
        Me.cmdstopsend6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstopsend6.Location = New System.Drawing.Point(189, 118)
        Me.cmdstopsend6.Name = "cmdstopsend6"
        Me.cmdstopsend6.Size = New System.Drawing.Size(149, 25)
        Me.cmdstopsend6.TabIndex = 78
        Me.cmdstopsend6.Text = "Stop Sending Server"
        Me.cmdstopsend6.UseVisualStyleBackColor = True
        '
        'cmdstartsend6
        '
        Me.cmdstartsend6.Enabled = False
        Me.cmdstartsend6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstartsend6.Location = New System.Drawing.Point(9, 118)
        Me.cmdstartsend6.Name = "cmdstartsend6"
        Me.cmdstartsend6.Size = New System.Drawing.Size(149, 25)
        Me.cmdstartsend6.TabIndex = 77
        Me.cmdstartsend6.Text = "Start Sending Server"
        Me.cmdstartsend6.UseVisualStyleBackColor = True
        '
        'rtfmessage6
        '
        Me.rtfmessage6.Location = New System.Drawing.Point(362, 25)
        Me.rtfmessage6.Name = "rtfmessage6"
        Me.rtfmessage6.Size = New System.Drawing.Size(167, 162)
        Me.rtfmessage6.TabIndex = 64
        Me.rtfmessage6.Text = ""
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Purple
        Me.Label44.Location = New System.Drawing.Point(21, 82)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(69, 15)
        Me.Label44.TabIndex = 76
        Me.Label44.Text = "Start Time:"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Purple
        Me.Label45.Location = New System.Drawing.Point(186, 82)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(62, 15)
        Me.Label45.TabIndex = 75
        Me.Label45.Text = "End Time:"
        '
        'txtstoptime6
        '
        Me.txtstoptime6.Location = New System.Drawing.Point(251, 80)
        Me.txtstoptime6.Name = "txtstoptime6"
        Me.txtstoptime6.Size = New System.Drawing.Size(55, 21)
        Me.txtstoptime6.TabIndex = 72
        '
        'lbllen6
        '
        Me.lbllen6.AutoSize = True
        Me.lbllen6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllen6.ForeColor = System.Drawing.Color.Purple
        Me.lbllen6.Location = New System.Drawing.Point(463, 9)
        Me.lbllen6.Name = "lbllen6"
        Me.lbllen6.Size = New System.Drawing.Size(0, 13)
        Me.lbllen6.TabIndex = 67
        '
        'txtstarttime6
        '
        Me.txtstarttime6.Location = New System.Drawing.Point(93, 80)
        Me.txtstarttime6.Name = "txtstarttime6"
        Me.txtstarttime6.Size = New System.Drawing.Size(57, 21)
        Me.txtstarttime6.TabIndex = 71
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Purple
        Me.Label47.Location = New System.Drawing.Point(488, 7)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(41, 15)
        Me.Label47.TabIndex = 66
        Me.Label47.Text = "Chars"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Purple
        Me.Label48.Location = New System.Drawing.Point(28, 59)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(62, 15)
        Me.Label48.TabIndex = 74
        Me.Label48.Text = "Start Cell:"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Purple
        Me.Label69.Location = New System.Drawing.Point(193, 60)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(55, 15)
        Me.Label69.TabIndex = 73
        Me.Label69.Text = "End Cell:"
        '
        'txtstopcell6
        '
        Me.txtstopcell6.Location = New System.Drawing.Point(251, 57)
        Me.txtstopcell6.Name = "txtstopcell6"
        Me.txtstopcell6.Size = New System.Drawing.Size(55, 21)
        Me.txtstopcell6.TabIndex = 70
        '
        'txtstartcell6
        '
        Me.txtstartcell6.Location = New System.Drawing.Point(93, 57)
        Me.txtstartcell6.Name = "txtstartcell6"
        Me.txtstartcell6.Size = New System.Drawing.Size(57, 21)
        Me.txtstartcell6.TabIndex = 69
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Purple
        Me.Label70.Location = New System.Drawing.Point(359, 7)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(62, 15)
        Me.Label70.TabIndex = 65
        Me.Label70.Text = "Message:"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.cmdsend7)
        Me.TabPage7.Controls.Add(Me.cmbgroup7)
        Me.TabPage7.Controls.Add(Me.Label49)
        Me.TabPage7.Controls.Add(Me.cmdstopsend7)
        Me.TabPage7.Controls.Add(Me.cmdstartsend7)
        Me.TabPage7.Controls.Add(Me.rtfmessage7)
        Me.TabPage7.Controls.Add(Me.Label50)
        Me.TabPage7.Controls.Add(Me.Label51)
        Me.TabPage7.Controls.Add(Me.txtstoptime7)
        Me.TabPage7.Controls.Add(Me.lbllen7)
        Me.TabPage7.Controls.Add(Me.txtstarttime7)
        Me.TabPage7.Controls.Add(Me.Label53)
        Me.TabPage7.Controls.Add(Me.Label54)
        Me.TabPage7.Controls.Add(Me.Label72)
        Me.TabPage7.Controls.Add(Me.txtstopcell7)
        Me.TabPage7.Controls.Add(Me.txtstartcell7)
        Me.TabPage7.Controls.Add(Me.Label73)
        Me.TabPage7.ForeColor = System.Drawing.Color.Purple
        Me.TabPage7.Location = New System.Drawing.Point(4, 24)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(661, 192)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Group7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'cmdsend7
        '
        Me.cmdsend7.Enabled = False
        Me.cmdsend7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsend7.Location = New System.Drawing.Point(122, 149)
        Me.cmdsend7.Name = "cmdsend7"
        Me.cmdsend7.Size = New System.Drawing.Size(104, 25)
        Me.cmdsend7.TabIndex = 81
        Me.cmdsend7.Text = "Send SMS"
        Me.cmdsend7.UseVisualStyleBackColor = True
        '
        'cmbgroup7
        '
        Me.cmbgroup7.FormattingEnabled = True
        Me.cmbgroup7.Location = New System.Drawing.Point(93, 33)
        Me.cmbgroup7.Name = "cmbgroup7"
        Me.cmbgroup7.Size = New System.Drawing.Size(121, 23)
        Me.cmbgroup7.TabIndex = 80
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Purple
        Me.Label49.Location = New System.Drawing.Point(10, 35)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(80, 15)
        Me.Label49.TabIndex = 79
        Me.Label49.Text = "Group Name:"
        '
        'cmdstopsend7
        '
        Me.cmdstopsend7.Enabled = False
        Me.cmdstopsend7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstopsend7.Location = New System.Drawing.Point(189, 118)
        Me.cmdstopsend7.Name = "cmdstopsend7"
        Me.cmdstopsend7.Size = New System.Drawing.Size(149, 25)
        Me.cmdstopsend7.TabIndex = 78
        Me.cmdstopsend7.Text = "Stop Sending Server"
        Me.cmdstopsend7.UseVisualStyleBackColor = True
        '
        'cmdstartsend7
        '
        Me.cmdstartsend7.Enabled = False
        Me.cmdstartsend7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstartsend7.Location = New System.Drawing.Point(9, 118)
        Me.cmdstartsend7.Name = "cmdstartsend7"
        Me.cmdstartsend7.Size = New System.Drawing.Size(149, 25)
        Me.cmdstartsend7.TabIndex = 77
        Me.cmdstartsend7.Text = "Start Sending Server"
        Me.cmdstartsend7.UseVisualStyleBackColor = True
        '
        'rtfmessage7
        '
        Me.rtfmessage7.Location = New System.Drawing.Point(362, 25)
        Me.rtfmessage7.Name = "rtfmessage7"
        Me.rtfmessage7.Size = New System.Drawing.Size(167, 162)
        Me.rtfmessage7.TabIndex = 64
        Me.rtfmessage7.Text = ""
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Purple
        Me.Label50.Location = New System.Drawing.Point(21, 82)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(69, 15)
        Me.Label50.TabIndex = 76
        Me.Label50.Text = "Start Time:"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Purple
        Me.Label51.Location = New System.Drawing.Point(186, 82)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(62, 15)
        Me.Label51.TabIndex = 75
        Me.Label51.Text = "End Time:"
        '
        'txtstoptime7
        '
        Me.txtstoptime7.Location = New System.Drawing.Point(251, 80)
        Me.txtstoptime7.Name = "txtstoptime7"
        Me.txtstoptime7.Size = New System.Drawing.Size(55, 21)
        Me.txtstoptime7.TabIndex = 72
        '
        'lbllen7
        '
        Me.lbllen7.AutoSize = True
        Me.lbllen7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllen7.ForeColor = System.Drawing.Color.Purple
        Me.lbllen7.Location = New System.Drawing.Point(463, 9)
        Me.lbllen7.Name = "lbllen7"
        Me.lbllen7.Size = New System.Drawing.Size(0, 13)
        Me.lbllen7.TabIndex = 67
        '
        'txtstarttime7
        '
        Me.txtstarttime7.Location = New System.Drawing.Point(93, 80)
        Me.txtstarttime7.Name = "txtstarttime7"
        Me.txtstarttime7.Size = New System.Drawing.Size(57, 21)
        Me.txtstarttime7.TabIndex = 71
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Purple
        Me.Label53.Location = New System.Drawing.Point(488, 7)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(41, 15)
        Me.Label53.TabIndex = 66
        Me.Label53.Text = "Chars"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Purple
        Me.Label54.Location = New System.Drawing.Point(28, 59)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(62, 15)
        Me.Label54.TabIndex = 74
        Me.Label54.Text = "Start Cell:"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Purple
        Me.Label72.Location = New System.Drawing.Point(193, 60)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(55, 15)
        Me.Label72.TabIndex = 73
        Me.Label72.Text = "End Cell:"
        '
        'txtstopcell7
        '
        Me.txtstopcell7.Location = New System.Drawing.Point(251, 57)
        Me.txtstopcell7.Name = "txtstopcell7"
        Me.txtstopcell7.Size = New System.Drawing.Size(55, 21)
        Me.txtstopcell7.TabIndex = 70
        '
        'txtstartcell7
        '
        Me.txtstartcell7.Location = New System.Drawing.Point(93, 57)
        Me.txtstartcell7.Name = "txtstartcell7"
        Me.txtstartcell7.Size = New System.Drawing.Size(57, 21)
        Me.txtstartcell7.TabIndex = 69
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Purple
        Me.Label73.Location = New System.Drawing.Point(359, 7)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(62, 15)
        Me.Label73.TabIndex = 65
        Me.Label73.Text = "Message:"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.cmdsend8)
        Me.TabPage8.Controls.Add(Me.cmbgroup8)
        Me.TabPage8.Controls.Add(Me.Label55)
        Me.TabPage8.Controls.Add(Me.cmdstopsend8)
        Me.TabPage8.Controls.Add(Me.cmdstartsend8)
        Me.TabPage8.Controls.Add(Me.rtfmessage8)
        Me.TabPage8.Controls.Add(Me.Label56)
        Me.TabPage8.Controls.Add(Me.Label57)
        Me.TabPage8.Controls.Add(Me.txtstoptime8)
        Me.TabPage8.Controls.Add(Me.lbllen8)
        Me.TabPage8.Controls.Add(Me.txtstarttime8)
        Me.TabPage8.Controls.Add(Me.Label59)
        Me.TabPage8.Controls.Add(Me.Label60)
        Me.TabPage8.Controls.Add(Me.Label75)
        Me.TabPage8.Controls.Add(Me.txtstopcell8)
        Me.TabPage8.Controls.Add(Me.txtstartcell8)
        Me.TabPage8.Controls.Add(Me.Label76)
        Me.TabPage8.ForeColor = System.Drawing.Color.Purple
        Me.TabPage8.Location = New System.Drawing.Point(4, 24)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(661, 192)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Group8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'cmdsend8
        '
        Me.cmdsend8.Enabled = False
        Me.cmdsend8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsend8.Location = New System.Drawing.Point(122, 149)
        Me.cmdsend8.Name = "cmdsend8"
        Me.cmdsend8.Size = New System.Drawing.Size(104, 25)
        Me.cmdsend8.TabIndex = 81
        Me.cmdsend8.Text = "Send SMS"
        Me.cmdsend8.UseVisualStyleBackColor = True
        '
        'cmbgroup8
        '
        Me.cmbgroup8.FormattingEnabled = True
        Me.cmbgroup8.Location = New System.Drawing.Point(93, 33)
        Me.cmbgroup8.Name = "cmbgroup8"
        Me.cmbgroup8.Size = New System.Drawing.Size(121, 23)
        Me.cmbgroup8.TabIndex = 80
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Purple
        Me.Label55.Location = New System.Drawing.Point(10, 35)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(80, 15)
        Me.Label55.TabIndex = 79
        Me.Label55.Text = "Group Name:"
        '
        'cmdstopsend8
        '
        Me.cmdstopsend8.Enabled = False
        Me.cmdstopsend8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstopsend8.Location = New System.Drawing.Point(189, 118)
        Me.cmdstopsend8.Name = "cmdstopsend8"
        Me.cmdstopsend8.Size = New System.Drawing.Size(149, 25)
        Me.cmdstopsend8.TabIndex = 78
        Me.cmdstopsend8.Text = "Stop Sending Server"
        Me.cmdstopsend8.UseVisualStyleBackColor = True
        '
        'cmdstartsend8
        '
        Me.cmdstartsend8.Enabled = False
        Me.cmdstartsend8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstartsend8.Location = New System.Drawing.Point(9, 118)
        Me.cmdstartsend8.Name = "cmdstartsend8"
        Me.cmdstartsend8.Size = New System.Drawing.Size(149, 25)
        Me.cmdstartsend8.TabIndex = 77
        Me.cmdstartsend8.Text = "Start Sending Server"
        Me.cmdstartsend8.UseVisualStyleBackColor = True
        '
        'rtfmessage8
        '
        Me.rtfmessage8.Location = New System.Drawing.Point(362, 25)
        Me.rtfmessage8.Name = "rtfmessage8"
        Me.rtfmessage8.Size = New System.Drawing.Size(167, 162)
        Me.rtfmessage8.TabIndex = 64
        Me.rtfmessage8.Text = ""
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Purple
        Me.Label56.Location = New System.Drawing.Point(21, 82)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(69, 15)
        Me.Label56.TabIndex = 76
        Me.Label56.Text = "Start Time:"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Purple
        Me.Label57.Location = New System.Drawing.Point(186, 82)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(62, 15)
        Me.Label57.TabIndex = 75
        Me.Label57.Text = "End Time:"
        '
        'txtstoptime8
        '
        Me.txtstoptime8.Location = New System.Drawing.Point(251, 80)
        Me.txtstoptime8.Name = "txtstoptime8"
        Me.txtstoptime8.Size = New System.Drawing.Size(55, 21)
        Me.txtstoptime8.TabIndex = 72
        '
        'lbllen8
        '
        Me.lbllen8.AutoSize = True
        Me.lbllen8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllen8.ForeColor = System.Drawing.Color.Purple
        Me.lbllen8.Location = New System.Drawing.Point(463, 9)
        Me.lbllen8.Name = "lbllen8"
        Me.lbllen8.Size = New System.Drawing.Size(0, 13)
        Me.lbllen8.TabIndex = 67
        '
        'txtstarttime8
        '
        Me.txtstarttime8.Location = New System.Drawing.Point(93, 80)
        Me.txtstarttime8.Name = "txtstarttime8"
        Me.txtstarttime8.Size = New System.Drawing.Size(57, 21)
        Me.txtstarttime8.TabIndex = 71
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Purple
        Me.Label59.Location = New System.Drawing.Point(488, 7)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(41, 15)
        Me.Label59.TabIndex = 66
        Me.Label59.Text = "Chars"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Purple
        Me.Label60.Location = New System.Drawing.Point(28, 59)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(62, 15)
        Me.Label60.TabIndex = 74
        Me.Label60.Text = "Start Cell:"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Purple
        Me.Label75.Location = New System.Drawing.Point(193, 60)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(55, 15)
        Me.Label75.TabIndex = 73
        Me.Label75.Text = "End Cell:"
        '
        'txtstopcell8
        '
        Me.txtstopcell8.Location = New System.Drawing.Point(251, 57)
        Me.txtstopcell8.Name = "txtstopcell8"
        Me.txtstopcell8.Size = New System.Drawing.Size(55, 21)
        Me.txtstopcell8.TabIndex = 70
        '
        'txtstartcell8
        '
        Me.txtstartcell8.Location = New System.Drawing.Point(93, 57)
        Me.txtstartcell8.Name = "txtstartcell8"
        Me.txtstartcell8.Size = New System.Drawing.Size(57, 21)
        Me.txtstartcell8.TabIndex = 69
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Purple
        Me.Label76.Location = New System.Drawing.Point(359, 7)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(62, 15)
        Me.Label76.TabIndex = 65
        Me.Label76.Text = "Message:"
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.cmdsend9)
        Me.TabPage11.Controls.Add(Me.cmbgroup9)
        Me.TabPage11.Controls.Add(Me.Label40)
        Me.TabPage11.Controls.Add(Me.cmdstopsend9)
        Me.TabPage11.Controls.Add(Me.cmdstartsend9)
        Me.TabPage11.Controls.Add(Me.rtfmessage9)
        Me.TabPage11.Controls.Add(Me.Label46)
        Me.TabPage11.Controls.Add(Me.Label52)
        Me.TabPage11.Controls.Add(Me.txtstoptime9)
        Me.TabPage11.Controls.Add(Me.lbllen9)
        Me.TabPage11.Controls.Add(Me.txtstarttime9)
        Me.TabPage11.Controls.Add(Me.Label78)
        Me.TabPage11.Controls.Add(Me.Label79)
        Me.TabPage11.Controls.Add(Me.Label80)
        Me.TabPage11.Controls.Add(Me.txtstopcell9)
        Me.TabPage11.Controls.Add(Me.txtstartcell9)
        Me.TabPage11.Controls.Add(Me.Label82)
        Me.TabPage11.ForeColor = System.Drawing.Color.Purple
        Me.TabPage11.Location = New System.Drawing.Point(4, 24)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(661, 192)
        Me.TabPage11.TabIndex = 8
        Me.TabPage11.Text = "Group9"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'cmdsend9
        '
        Me.cmdsend9.Enabled = False
        Me.cmdsend9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsend9.Location = New System.Drawing.Point(122, 149)
        Me.cmdsend9.Name = "cmdsend9"
        Me.cmdsend9.Size = New System.Drawing.Size(104, 25)
        Me.cmdsend9.TabIndex = 100
        Me.cmdsend9.Text = "Send SMS"
        Me.cmdsend9.UseVisualStyleBackColor = True
        '
        'cmbgroup9
        '
        Me.cmbgroup9.FormattingEnabled = True
        Me.cmbgroup9.Location = New System.Drawing.Point(93, 33)
        Me.cmbgroup9.Name = "cmbgroup9"
        Me.cmbgroup9.Size = New System.Drawing.Size(121, 23)
        Me.cmbgroup9.TabIndex = 99
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Purple
        Me.Label40.Location = New System.Drawing.Point(10, 35)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(80, 15)
        Me.Label40.TabIndex = 98
        Me.Label40.Text = "Group Name:"
        '
        'cmdstopsend9
        '
        Me.cmdstopsend9.Enabled = False
        Me.cmdstopsend9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstopsend9.Location = New System.Drawing.Point(189, 118)
        Me.cmdstopsend9.Name = "cmdstopsend9"
        Me.cmdstopsend9.Size = New System.Drawing.Size(149, 25)
        Me.cmdstopsend9.TabIndex = 97
        Me.cmdstopsend9.Text = "Stop Sending Server"
        Me.cmdstopsend9.UseVisualStyleBackColor = True
        '
        'cmdstartsend9
        '
        Me.cmdstartsend9.Enabled = False
        Me.cmdstartsend9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstartsend9.Location = New System.Drawing.Point(9, 118)
        Me.cmdstartsend9.Name = "cmdstartsend9"
        Me.cmdstartsend9.Size = New System.Drawing.Size(149, 25)
        Me.cmdstartsend9.TabIndex = 96
        Me.cmdstartsend9.Text = "Start Sending Server"
        Me.cmdstartsend9.UseVisualStyleBackColor = True
        '
        'rtfmessage9
        '
        Me.rtfmessage9.Location = New System.Drawing.Point(362, 25)
        Me.rtfmessage9.Name = "rtfmessage9"
        Me.rtfmessage9.Size = New System.Drawing.Size(167, 162)
        Me.rtfmessage9.TabIndex = 83
        Me.rtfmessage9.Text = ""
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Purple
        Me.Label46.Location = New System.Drawing.Point(21, 82)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(69, 15)
        Me.Label46.TabIndex = 95
        Me.Label46.Text = "Start Time:"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Purple
        Me.Label52.Location = New System.Drawing.Point(186, 82)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(62, 15)
        Me.Label52.TabIndex = 94
        Me.Label52.Text = "End Time:"
        '
        'txtstoptime9
        '
        Me.txtstoptime9.Location = New System.Drawing.Point(251, 80)
        Me.txtstoptime9.Name = "txtstoptime9"
        Me.txtstoptime9.Size = New System.Drawing.Size(55, 21)
        Me.txtstoptime9.TabIndex = 91
        '
        'lbllen9
        '
        Me.lbllen9.AutoSize = True
        Me.lbllen9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllen9.ForeColor = System.Drawing.Color.Purple
        Me.lbllen9.Location = New System.Drawing.Point(463, 9)
        Me.lbllen9.Name = "lbllen9"
        Me.lbllen9.Size = New System.Drawing.Size(0, 13)
        Me.lbllen9.TabIndex = 86
        '
        'txtstarttime9
        '
        Me.txtstarttime9.Location = New System.Drawing.Point(93, 80)
        Me.txtstarttime9.Name = "txtstarttime9"
        Me.txtstarttime9.Size = New System.Drawing.Size(57, 21)
        Me.txtstarttime9.TabIndex = 90
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Purple
        Me.Label78.Location = New System.Drawing.Point(488, 7)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(41, 15)
        Me.Label78.TabIndex = 85
        Me.Label78.Text = "Chars"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Purple
        Me.Label79.Location = New System.Drawing.Point(28, 59)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(62, 15)
        Me.Label79.TabIndex = 93
        Me.Label79.Text = "Start Cell:"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Purple
        Me.Label80.Location = New System.Drawing.Point(193, 60)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(55, 15)
        Me.Label80.TabIndex = 92
        Me.Label80.Text = "End Cell:"
        '
        'txtstopcell9
        '
        Me.txtstopcell9.Location = New System.Drawing.Point(251, 57)
        Me.txtstopcell9.Name = "txtstopcell9"
        Me.txtstopcell9.Size = New System.Drawing.Size(55, 21)
        Me.txtstopcell9.TabIndex = 89
        '
        'txtstartcell9
        '
        Me.txtstartcell9.Location = New System.Drawing.Point(93, 57)
        Me.txtstartcell9.Name = "txtstartcell9"
        Me.txtstartcell9.Size = New System.Drawing.Size(57, 21)
        Me.txtstartcell9.TabIndex = 88
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Purple
        Me.Label82.Location = New System.Drawing.Point(359, 7)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(62, 15)
        Me.Label82.TabIndex = 84
        Me.Label82.Text = "Message:"
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.cmdsend10)
        Me.TabPage12.Controls.Add(Me.cmbgroup10)
        Me.TabPage12.Controls.Add(Me.Label84)
        Me.TabPage12.Controls.Add(Me.cmdstopsend10)
        Me.TabPage12.Controls.Add(Me.cmdstartsend10)
        Me.TabPage12.Controls.Add(Me.rtfmessage10)
        Me.TabPage12.Controls.Add(Me.Label85)
        Me.TabPage12.Controls.Add(Me.Label86)
        Me.TabPage12.Controls.Add(Me.txtstoptime10)
        Me.TabPage12.Controls.Add(Me.lbllen10)
        Me.TabPage12.Controls.Add(Me.txtstarttime10)
        Me.TabPage12.Controls.Add(Me.Label88)
        Me.TabPage12.Controls.Add(Me.Label89)
        Me.TabPage12.Controls.Add(Me.Label90)
        Me.TabPage12.Controls.Add(Me.txtstopcell10)
        Me.TabPage12.Controls.Add(Me.txtstartcell10)
        Me.TabPage12.Controls.Add(Me.Label91)
        Me.TabPage12.ForeColor = System.Drawing.Color.Purple
        Me.TabPage12.Location = New System.Drawing.Point(4, 24)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(661, 192)
        Me.TabPage12.TabIndex = 9
        Me.TabPage12.Text = "Group10"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'cmdsend10
        '
        Me.cmdsend10.Enabled = False
        Me.cmdsend10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsend10.Location = New System.Drawing.Point(122, 149)
        Me.cmdsend10.Name = "cmdsend10"
        Me.cmdsend10.Size = New System.Drawing.Size(104, 25)
        Me.cmdsend10.TabIndex = 119
        Me.cmdsend10.Text = "Send SMS"
        Me.cmdsend10.UseVisualStyleBackColor = True
        '
        'cmbgroup10
        '
        Me.cmbgroup10.FormattingEnabled = True
        Me.cmbgroup10.Location = New System.Drawing.Point(93, 33)
        Me.cmbgroup10.Name = "cmbgroup10"
        Me.cmbgroup10.Size = New System.Drawing.Size(121, 23)
        Me.cmbgroup10.TabIndex = 118
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Purple
        Me.Label84.Location = New System.Drawing.Point(10, 35)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(80, 15)
        Me.Label84.TabIndex = 117
        Me.Label84.Text = "Group Name:"
        '
        'cmdstopsend10
        '
        Me.cmdstopsend10.Enabled = False
        Me.cmdstopsend10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstopsend10.Location = New System.Drawing.Point(189, 118)
        Me.cmdstopsend10.Name = "cmdstopsend10"
        Me.cmdstopsend10.Size = New System.Drawing.Size(149, 25)
        Me.cmdstopsend10.TabIndex = 116
        Me.cmdstopsend10.Text = "Stop Sending Server"
        Me.cmdstopsend10.UseVisualStyleBackColor = True
        '
        'cmdstartsend10
        '
        Me.cmdstartsend10.Enabled = False
        Me.cmdstartsend10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstartsend10.Location = New System.Drawing.Point(9, 118)
        Me.cmdstartsend10.Name = "cmdstartsend10"
        Me.cmdstartsend10.Size = New System.Drawing.Size(149, 25)
        Me.cmdstartsend10.TabIndex = 115
        Me.cmdstartsend10.Text = "Start Sending Server"
        Me.cmdstartsend10.UseVisualStyleBackColor = True
        '
        'rtfmessage10
        '
        Me.rtfmessage10.Location = New System.Drawing.Point(362, 25)
        Me.rtfmessage10.Name = "rtfmessage10"
        Me.rtfmessage10.Size = New System.Drawing.Size(167, 162)
        Me.rtfmessage10.TabIndex = 102
        Me.rtfmessage10.Text = ""
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Purple
        Me.Label85.Location = New System.Drawing.Point(21, 82)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(69, 15)
        Me.Label85.TabIndex = 114
        Me.Label85.Text = "Start Time:"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Purple
        Me.Label86.Location = New System.Drawing.Point(186, 82)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(62, 15)
        Me.Label86.TabIndex = 113
        Me.Label86.Text = "End Time:"
        '
        'txtstoptime10
        '
        Me.txtstoptime10.Location = New System.Drawing.Point(251, 80)
        Me.txtstoptime10.Name = "txtstoptime10"
        Me.txtstoptime10.Size = New System.Drawing.Size(55, 21)
        Me.txtstoptime10.TabIndex = 110
        '
        'lbllen10
        '
        Me.lbllen10.AutoSize = True
        Me.lbllen10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllen10.ForeColor = System.Drawing.Color.Purple
        Me.lbllen10.Location = New System.Drawing.Point(463, 9)
        Me.lbllen10.Name = "lbllen10"
        Me.lbllen10.Size = New System.Drawing.Size(0, 13)
        Me.lbllen10.TabIndex = 105
        '
        'txtstarttime10
        '
        Me.txtstarttime10.Location = New System.Drawing.Point(93, 80)
        Me.txtstarttime10.Name = "txtstarttime10"
        Me.txtstarttime10.Size = New System.Drawing.Size(57, 21)
        Me.txtstarttime10.TabIndex = 109
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Purple
        Me.Label88.Location = New System.Drawing.Point(488, 7)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(41, 15)
        Me.Label88.TabIndex = 104
        Me.Label88.Text = "Chars"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Purple
        Me.Label89.Location = New System.Drawing.Point(28, 59)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(62, 15)
        Me.Label89.TabIndex = 112
        Me.Label89.Text = "Start Cell:"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Purple
        Me.Label90.Location = New System.Drawing.Point(193, 60)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(55, 15)
        Me.Label90.TabIndex = 111
        Me.Label90.Text = "End Cell:"
        '
        'txtstopcell10
        '
        Me.txtstopcell10.Location = New System.Drawing.Point(251, 57)
        Me.txtstopcell10.Name = "txtstopcell10"
        Me.txtstopcell10.Size = New System.Drawing.Size(55, 21)
        Me.txtstopcell10.TabIndex = 108
        '
        'txtstartcell10
        '
        Me.txtstartcell10.Location = New System.Drawing.Point(93, 57)
        Me.txtstartcell10.Name = "txtstartcell10"
        Me.txtstartcell10.Size = New System.Drawing.Size(57, 21)
        Me.txtstartcell10.TabIndex = 107
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Purple
        Me.Label91.Location = New System.Drawing.Point(359, 7)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(62, 15)
        Me.Label91.TabIndex = 103
        Me.Label91.Text = "Message:"
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.cmdsend11)
        Me.TabPage13.Controls.Add(Me.cmbgroup11)
        Me.TabPage13.Controls.Add(Me.Label93)
        Me.TabPage13.Controls.Add(Me.cmdstopsend11)
        Me.TabPage13.Controls.Add(Me.cmdstartsend11)
        Me.TabPage13.Controls.Add(Me.rtfmessage11)
        Me.TabPage13.Controls.Add(Me.Label94)
        Me.TabPage13.Controls.Add(Me.Label95)
        Me.TabPage13.Controls.Add(Me.txtstoptime11)
        Me.TabPage13.Controls.Add(Me.lbllen11)
        Me.TabPage13.Controls.Add(Me.txtstarttime11)
        Me.TabPage13.Controls.Add(Me.Label97)
        Me.TabPage13.Controls.Add(Me.Label98)
        Me.TabPage13.Controls.Add(Me.Label99)
        Me.TabPage13.Controls.Add(Me.txtstopcell11)
        Me.TabPage13.Controls.Add(Me.txtstartcell11)
        Me.TabPage13.Controls.Add(Me.Label100)
        Me.TabPage13.ForeColor = System.Drawing.Color.Purple
        Me.TabPage13.Location = New System.Drawing.Point(4, 24)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(661, 192)
        Me.TabPage13.TabIndex = 10
        Me.TabPage13.Text = "Group11"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'cmdsend11
        '
        Me.cmdsend11.Enabled = False
        Me.cmdsend11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsend11.Location = New System.Drawing.Point(122, 149)
        Me.cmdsend11.Name = "cmdsend11"
        Me.cmdsend11.Size = New System.Drawing.Size(104, 25)
        Me.cmdsend11.TabIndex = 119
        Me.cmdsend11.Text = "Send SMS"
        Me.cmdsend11.UseVisualStyleBackColor = True
        '
        'cmbgroup11
        '
        Me.cmbgroup11.FormattingEnabled = True
        Me.cmbgroup11.Location = New System.Drawing.Point(93, 33)
        Me.cmbgroup11.Name = "cmbgroup11"
        Me.cmbgroup11.Size = New System.Drawing.Size(121, 23)
        Me.cmbgroup11.TabIndex = 118
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.Purple
        Me.Label93.Location = New System.Drawing.Point(10, 35)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(80, 15)
        Me.Label93.TabIndex = 117
        Me.Label93.Text = "Group Name:"
        '
        'cmdstopsend11
        '
        Me.cmdstopsend11.Enabled = False
        Me.cmdstopsend11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstopsend11.Location = New System.Drawing.Point(189, 118)
        Me.cmdstopsend11.Name = "cmdstopsend11"
        Me.cmdstopsend11.Size = New System.Drawing.Size(149, 25)
        Me.cmdstopsend11.TabIndex = 116
        Me.cmdstopsend11.Text = "Stop Sending Server"
        Me.cmdstopsend11.UseVisualStyleBackColor = True
        '
        'cmdstartsend11
        '
        Me.cmdstartsend11.Enabled = False
        Me.cmdstartsend11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstartsend11.Location = New System.Drawing.Point(9, 118)
        Me.cmdstartsend11.Name = "cmdstartsend11"
        Me.cmdstartsend11.Size = New System.Drawing.Size(149, 25)
        Me.cmdstartsend11.TabIndex = 115
        Me.cmdstartsend11.Text = "Start Sending Server"
        Me.cmdstartsend11.UseVisualStyleBackColor = True
        '
        'rtfmessage11
        '
        Me.rtfmessage11.Location = New System.Drawing.Point(362, 25)
        Me.rtfmessage11.Name = "rtfmessage11"
        Me.rtfmessage11.Size = New System.Drawing.Size(167, 162)
        Me.rtfmessage11.TabIndex = 102
        Me.rtfmessage11.Text = ""
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Purple
        Me.Label94.Location = New System.Drawing.Point(21, 82)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(69, 15)
        Me.Label94.TabIndex = 114
        Me.Label94.Text = "Start Time:"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Purple
        Me.Label95.Location = New System.Drawing.Point(186, 82)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(62, 15)
        Me.Label95.TabIndex = 113
        Me.Label95.Text = "End Time:"
        '
        'txtstoptime11
        '
        Me.txtstoptime11.Location = New System.Drawing.Point(251, 80)
        Me.txtstoptime11.Name = "txtstoptime11"
        Me.txtstoptime11.Size = New System.Drawing.Size(55, 21)
        Me.txtstoptime11.TabIndex = 110
        '
        'lbllen11
        '
        Me.lbllen11.AutoSize = True
        Me.lbllen11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllen11.ForeColor = System.Drawing.Color.Purple
        Me.lbllen11.Location = New System.Drawing.Point(463, 9)
        Me.lbllen11.Name = "lbllen11"
        Me.lbllen11.Size = New System.Drawing.Size(0, 13)
        Me.lbllen11.TabIndex = 105
        '
        'txtstarttime11
        '
        Me.txtstarttime11.Location = New System.Drawing.Point(93, 80)
        Me.txtstarttime11.Name = "txtstarttime11"
        Me.txtstarttime11.Size = New System.Drawing.Size(57, 21)
        Me.txtstarttime11.TabIndex = 109
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Purple
        Me.Label97.Location = New System.Drawing.Point(488, 7)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(41, 15)
        Me.Label97.TabIndex = 104
        Me.Label97.Text = "Chars"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Purple
        Me.Label98.Location = New System.Drawing.Point(28, 59)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(62, 15)
        Me.Label98.TabIndex = 112
        Me.Label98.Text = "Start Cell:"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Purple
        Me.Label99.Location = New System.Drawing.Point(193, 60)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(55, 15)
        Me.Label99.TabIndex = 111
        Me.Label99.Text = "End Cell:"
        '
        'txtstopcell11
        '
        Me.txtstopcell11.Location = New System.Drawing.Point(251, 57)
        Me.txtstopcell11.Name = "txtstopcell11"
        Me.txtstopcell11.Size = New System.Drawing.Size(55, 21)
        Me.txtstopcell11.TabIndex = 108
        '
        'txtstartcell11
        '
        Me.txtstartcell11.Location = New System.Drawing.Point(93, 57)
        Me.txtstartcell11.Name = "txtstartcell11"
        Me.txtstartcell11.Size = New System.Drawing.Size(57, 21)
        Me.txtstartcell11.TabIndex = 107
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Purple
        Me.Label100.Location = New System.Drawing.Point(359, 7)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(62, 15)
        Me.Label100.TabIndex = 103
        Me.Label100.Text = "Message:"
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.cmdsend12)
        Me.TabPage14.Controls.Add(Me.cmbgroup12)
        Me.TabPage14.Controls.Add(Me.Label102)
        Me.TabPage14.Controls.Add(Me.cmdstopsend12)
        Me.TabPage14.Controls.Add(Me.cmdstartsend12)
        Me.TabPage14.Controls.Add(Me.rtfmessage12)
        Me.TabPage14.Controls.Add(Me.Label103)
        Me.TabPage14.Controls.Add(Me.Label104)
        Me.TabPage14.Controls.Add(Me.txtstoptime12)
        Me.TabPage14.Controls.Add(Me.lbllen12)
        Me.TabPage14.Controls.Add(Me.txtstarttime12)
        Me.TabPage14.Controls.Add(Me.Label106)
        Me.TabPage14.Controls.Add(Me.Label107)
        Me.TabPage14.Controls.Add(Me.Label108)
        Me.TabPage14.Controls.Add(Me.txtstopcell12)
        Me.TabPage14.Controls.Add(Me.txtstartcell12)
        Me.TabPage14.Controls.Add(Me.Label109)
        Me.TabPage14.ForeColor = System.Drawing.Color.Purple
        Me.TabPage14.Location = New System.Drawing.Point(4, 24)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(661, 192)
        Me.TabPage14.TabIndex = 11
        Me.TabPage14.Text = "Group12"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'cmdsend12
        '
        Me.cmdsend12.Enabled = False
        Me.cmdsend12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdsend12.Location = New System.Drawing.Point(122, 149)
        Me.cmdsend12.Name = "cmdsend12"
        Me.cmdsend12.Size = New System.Drawing.Size(104, 25)
        Me.cmdsend12.TabIndex = 119
        Me.cmdsend12.Text = "Send SMS"
        Me.cmdsend12.UseVisualStyleBackColor = True
        '
        'cmbgroup12
        '
        Me.cmbgroup12.FormattingEnabled = True
        Me.cmbgroup12.Location = New System.Drawing.Point(93, 33)
        Me.cmbgroup12.Name = "cmbgroup12"
        Me.cmbgroup12.Size = New System.Drawing.Size(121, 23)
        Me.cmbgroup12.TabIndex = 118
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Purple
        Me.Label102.Location = New System.Drawing.Point(10, 35)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(80, 15)
        Me.Label102.TabIndex = 117
        Me.Label102.Text = "Group Name:"
        '
        'cmdstopsend12
        '
        Me.cmdstopsend12.Enabled = False
        Me.cmdstopsend12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstopsend12.Location = New System.Drawing.Point(189, 118)
        Me.cmdstopsend12.Name = "cmdstopsend12"
        Me.cmdstopsend12.Size = New System.Drawing.Size(149, 25)
        Me.cmdstopsend12.TabIndex = 116
        Me.cmdstopsend12.Text = "Stop Sending Server"
        Me.cmdstopsend12.UseVisualStyleBackColor = True
        '
        'cmdstartsend12
        '
        Me.cmdstartsend12.Enabled = False
        Me.cmdstartsend12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstartsend12.Location = New System.Drawing.Point(9, 118)
        Me.cmdstartsend12.Name = "cmdstartsend12"
        Me.cmdstartsend12.Size = New System.Drawing.Size(149, 25)
        Me.cmdstartsend12.TabIndex = 115
        Me.cmdstartsend12.Text = "Start Sending Server"
        Me.cmdstartsend12.UseVisualStyleBackColor = True
        '
        'rtfmessage12
        '
        Me.rtfmessage12.Location = New System.Drawing.Point(362, 25)
        Me.rtfmessage12.Name = "rtfmessage12"
        Me.rtfmessage12.Size = New System.Drawing.Size(167, 162)
        Me.rtfmessage12.TabIndex = 102
        Me.rtfmessage12.Text = ""
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Purple
        Me.Label103.Location = New System.Drawing.Point(21, 82)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(69, 15)
        Me.Label103.TabIndex = 114
        Me.Label103.Text = "Start Time:"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Purple
        Me.Label104.Location = New System.Drawing.Point(186, 82)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(62, 15)
        Me.Label104.TabIndex = 113
        Me.Label104.Text = "End Time:"
        '
        'txtstoptime12
        '
        Me.txtstoptime12.Location = New System.Drawing.Point(251, 80)
        Me.txtstoptime12.Name = "txtstoptime12"
        Me.txtstoptime12.Size = New System.Drawing.Size(55, 21)
        Me.txtstoptime12.TabIndex = 110
        '
        'lbllen12
        '
        Me.lbllen12.AutoSize = True
        Me.lbllen12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllen12.ForeColor = System.Drawing.Color.Purple
        Me.lbllen12.Location = New System.Drawing.Point(463, 9)
        Me.lbllen12.Name = "lbllen12"
        Me.lbllen12.Size = New System.Drawing.Size(0, 13)
        Me.lbllen12.TabIndex = 105
        '
        'txtstarttime12
        '
        Me.txtstarttime12.Location = New System.Drawing.Point(93, 80)
        Me.txtstarttime12.Name = "txtstarttime12"
        Me.txtstarttime12.Size = New System.Drawing.Size(57, 21)
        Me.txtstarttime12.TabIndex = 109
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.Purple
        Me.Label106.Location = New System.Drawing.Point(488, 7)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(41, 15)
        Me.Label106.TabIndex = 104
        Me.Label106.Text = "Chars"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.Purple
        Me.Label107.Location = New System.Drawing.Point(28, 59)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(62, 15)
        Me.Label107.TabIndex = 112
        Me.Label107.Text = "Start Cell:"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Purple
        Me.Label108.Location = New System.Drawing.Point(193, 60)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(55, 15)
        Me.Label108.TabIndex = 111
        Me.Label108.Text = "End Cell:"
        '
        'txtstopcell12
        '
        Me.txtstopcell12.Location = New System.Drawing.Point(251, 57)
        Me.txtstopcell12.Name = "txtstopcell12"
        Me.txtstopcell12.Size = New System.Drawing.Size(55, 21)
        Me.txtstopcell12.TabIndex = 108
        '
        'txtstartcell12
        '
        Me.txtstartcell12.Location = New System.Drawing.Point(93, 57)
        Me.txtstartcell12.Name = "txtstartcell12"
        Me.txtstartcell12.Size = New System.Drawing.Size(57, 21)
        Me.txtstartcell12.TabIndex = 107
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.Purple
        Me.Label109.Location = New System.Drawing.Point(359, 7)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(62, 15)
        Me.Label109.TabIndex = 103
        Me.Label109.Text = "Message:"
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage9)
        Me.TabControl1.Controls.Add(Me.TabPage10)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(12, 37)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(688, 541)
        Me.TabControl1.TabIndex = 50
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.Label81)
        Me.TabPage9.Controls.Add(Me.txtPort)
        Me.TabPage9.Controls.Add(Me.Panel1)
        Me.TabPage9.Controls.Add(Me.txttime)
        Me.TabPage9.Controls.Add(Me.chktime)
        Me.TabPage9.Controls.Add(Me.txtlog)
        Me.TabPage9.Controls.Add(Me.Label11)
        Me.TabPage9.Controls.Add(Me.TabControl)
        Me.TabPage9.Controls.Add(Me.Label10)
        Me.TabPage9.Controls.Add(Me.cmdstartextract)
        Me.TabPage9.Controls.Add(Me.txttimer)
        Me.TabPage9.Controls.Add(Me.cmdclear)
        Me.TabPage9.Controls.Add(Me.Label7)
        Me.TabPage9.Controls.Add(Me.Label2)
        Me.TabPage9.Controls.Add(Me.txtsheet)
        Me.TabPage9.Controls.Add(Me.cmdstopreply)
        Me.TabPage9.Controls.Add(Me.cmdpath)
        Me.TabPage9.Controls.Add(Me.lblcounter)
        Me.TabPage9.Controls.Add(Me.txtfirm)
        Me.TabPage9.Controls.Add(Me.cmdstartreply)
        Me.TabPage9.Controls.Add(Me.txtexcelpath)
        Me.TabPage9.Controls.Add(Me.cmdstopextract)
        Me.TabPage9.Controls.Add(Me.Label3)
        Me.TabPage9.Controls.Add(Me.Label1)
        Me.TabPage9.Location = New System.Drawing.Point(4, 25)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(680, 512)
        Me.TabPage9.TabIndex = 0
        Me.TabPage9.Text = "Main"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Purple
        Me.Label81.Location = New System.Drawing.Point(158, 347)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(37, 15)
        Me.Label81.TabIndex = 51
        Me.Label81.Text = "Port:"
        '
        'txtPort
        '
        Me.txtPort.Location = New System.Drawing.Point(161, 367)
        Me.txtPort.Name = "txtPort"
        Me.txtPort.Size = New System.Drawing.Size(43, 22)
        Me.txtPort.TabIndex = 50
        Me.txtPort.Text = "8090"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.rdcrlf)
        Me.Panel1.Controls.Add(Me.rdlf)
        Me.Panel1.Location = New System.Drawing.Point(419, 76)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(184, 34)
        Me.Panel1.TabIndex = 49
        '
        'rdcrlf
        '
        Me.rdcrlf.AutoSize = True
        Me.rdcrlf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdcrlf.ForeColor = System.Drawing.Color.MediumBlue
        Me.rdcrlf.Location = New System.Drawing.Point(3, 3)
        Me.rdcrlf.Name = "rdcrlf"
        Me.rdcrlf.Size = New System.Drawing.Size(96, 30)
        Me.rdcrlf.TabIndex = 7
        Me.rdcrlf.TabStop = True
        Me.rdcrlf.Text = "CarriageReturn" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "LineFeed" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.rdcrlf.UseVisualStyleBackColor = True
        '
        'rdlf
        '
        Me.rdlf.AutoSize = True
        Me.rdlf.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdlf.ForeColor = System.Drawing.Color.MediumBlue
        Me.rdlf.Location = New System.Drawing.Point(105, 3)
        Me.rdlf.Name = "rdlf"
        Me.rdlf.Size = New System.Drawing.Size(69, 17)
        Me.rdlf.TabIndex = 8
        Me.rdlf.TabStop = True
        Me.rdlf.Text = "LineFeed"
        Me.rdlf.UseVisualStyleBackColor = True
        '
        'txttime
        '
        Me.txttime.Location = New System.Drawing.Point(344, 87)
        Me.txttime.Name = "txttime"
        Me.txttime.Size = New System.Drawing.Size(71, 22)
        Me.txttime.TabIndex = 6
        '
        'chktime
        '
        Me.chktime.AutoSize = True
        Me.chktime.ForeColor = System.Drawing.Color.MediumBlue
        Me.chktime.Location = New System.Drawing.Point(280, 89)
        Me.chktime.Name = "chktime"
        Me.chktime.Size = New System.Drawing.Size(58, 20)
        Me.chktime.TabIndex = 5
        Me.chktime.Text = "Time"
        Me.chktime.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.cmdclearodin)
        Me.TabPage10.Controls.Add(Me.rtbprocess)
        Me.TabPage10.Controls.Add(Me.dgscriptinfo)
        Me.TabPage10.Controls.Add(Me.Label27)
        Me.TabPage10.Controls.Add(Me.txtdelay)
        Me.TabPage10.Controls.Add(Me.Label34)
        Me.TabPage10.Controls.Add(Me.cmdstartodin)
        Me.TabPage10.Controls.Add(Me.cmdstopodin)
        Me.TabPage10.Controls.Add(Me.cmdrefresh)
        Me.TabPage10.Controls.Add(Me.Label13)
        Me.TabPage10.Controls.Add(Me.chkListbox)
        Me.TabPage10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage10.Location = New System.Drawing.Point(4, 25)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(680, 512)
        Me.TabPage10.TabIndex = 1
        Me.TabPage10.Text = "Odin"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'cmdclearodin
        '
        Me.cmdclearodin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdclearodin.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmdclearodin.Location = New System.Drawing.Point(402, 111)
        Me.cmdclearodin.Name = "cmdclearodin"
        Me.cmdclearodin.Size = New System.Drawing.Size(61, 21)
        Me.cmdclearodin.TabIndex = 290
        Me.cmdclearodin.Text = "Clear Log"
        Me.cmdclearodin.UseVisualStyleBackColor = True
        '
        'rtbprocess
        '
        Me.rtbprocess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rtbprocess.Location = New System.Drawing.Point(6, 138)
        Me.rtbprocess.Name = "rtbprocess"
        Me.rtbprocess.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.rtbprocess.Size = New System.Drawing.Size(668, 140)
        Me.rtbprocess.TabIndex = 289
        Me.rtbprocess.Text = ""
        '
        'dgscriptinfo
        '
        Me.dgscriptinfo.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.dgscriptinfo.CaptionFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgscriptinfo.DataMember = ""
        Me.dgscriptinfo.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dgscriptinfo.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.dgscriptinfo.Location = New System.Drawing.Point(6, 284)
        Me.dgscriptinfo.Name = "dgscriptinfo"
        Me.dgscriptinfo.PreferredColumnWidth = 74
        Me.dgscriptinfo.ReadOnly = True
        Me.dgscriptinfo.RowHeaderWidth = 20
        Me.dgscriptinfo.Size = New System.Drawing.Size(668, 222)
        Me.dgscriptinfo.TabIndex = 291
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Purple
        Me.Label27.Location = New System.Drawing.Point(273, 20)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(31, 15)
        Me.Label27.TabIndex = 288
        Me.Label27.Text = "sec."
        '
        'txtdelay
        '
        Me.txtdelay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtdelay.Location = New System.Drawing.Point(206, 16)
        Me.txtdelay.Name = "txtdelay"
        Me.txtdelay.Size = New System.Drawing.Size(61, 21)
        Me.txtdelay.TabIndex = 284
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Purple
        Me.Label34.Location = New System.Drawing.Point(76, 18)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(121, 15)
        Me.Label34.TabIndex = 287
        Me.Label34.Text = "Script Refresh Rate:"
        '
        'cmdstartodin
        '
        Me.cmdstartodin.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstartodin.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmdstartodin.Location = New System.Drawing.Point(41, 43)
        Me.cmdstartodin.Name = "cmdstartodin"
        Me.cmdstartodin.Size = New System.Drawing.Size(152, 26)
        Me.cmdstartodin.TabIndex = 285
        Me.cmdstartodin.Text = "Start Extract"
        Me.cmdstartodin.UseVisualStyleBackColor = True
        '
        'cmdstopodin
        '
        Me.cmdstopodin.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdstopodin.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmdstopodin.Location = New System.Drawing.Point(225, 43)
        Me.cmdstopodin.Name = "cmdstopodin"
        Me.cmdstopodin.Size = New System.Drawing.Size(152, 26)
        Me.cmdstopodin.TabIndex = 286
        Me.cmdstopodin.Text = "Stop Extract"
        Me.cmdstopodin.UseVisualStyleBackColor = True
        '
        'cmdrefresh
        '
        Me.cmdrefresh.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdrefresh.ForeColor = System.Drawing.Color.DarkBlue
        Me.cmdrefresh.Location = New System.Drawing.Point(610, 9)
        Me.cmdrefresh.Name = "cmdrefresh"
        Me.cmdrefresh.Size = New System.Drawing.Size(61, 21)
        Me.cmdrefresh.TabIndex = 281
        Me.cmdrefresh.Text = "Refresh"
        Me.cmdrefresh.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Purple
        Me.Label13.Location = New System.Drawing.Point(466, 13)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(104, 15)
        Me.Label13.TabIndex = 283
        Me.Label13.Text = "Select WatchList"
        '
        'chkListbox
        '
        Me.chkListbox.CheckOnClick = True
        Me.chkListbox.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkListbox.FormattingEnabled = True
        Me.chkListbox.Location = New System.Drawing.Point(469, 34)
        Me.chkListbox.Name = "chkListbox"
        Me.chkListbox.Size = New System.Drawing.Size(201, 100)
        Me.chkListbox.TabIndex = 282
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.SeaShell
        Me.ClientSize = New System.Drawing.Size(711, 590)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.ForeColor = System.Drawing.Color.DarkRed
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMain"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Brasatix LiveMarketRates Excel2SMS"
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        CType(Me.Timer1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Timer2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Timer3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        CType(Me.dgscriptinfo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
