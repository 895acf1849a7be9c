' Declares the main form's controls and the private state that its methods share. The controls
' include a menu strip, tab pages, and twelve repeated sets of send controls told apart by a
' numeric suffix. Timers of two different kinds, a file dialog, and grid and list controls round
' out the form. The private fields hold Excel interop objects, an HTTP server instance, file
' streams, string and counter scratch values, pointer-sized handles and an OleDb adapter. Because
' the fields belong to the form rather than to any one method, a value left by one method is still
' there when the next method runs.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports System.IO
Imports System.Data.OleDb
Imports System.Threading
Imports System.Data.DataSet
Imports System.Web.HttpUtility

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend WithEvents means any code in the assembly can reach these controls, and any method
    ''' with a Handles clause on a field stays attached when the field is reassigned, because VB
    ''' moves the handler to the new instance.
    ''' </summary>
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents mnumaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuclient As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnurecords As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuexit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtsheet As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblcounter As System.Windows.Forms.Label
    Friend WithEvents cmdpath As System.Windows.Forms.Button
    Friend WithEvents txtfirm As System.Windows.Forms.TextBox
    Friend WithEvents txtexcelpath As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    ''' <summary>
    ''' ShowDialog returns DialogResult.OK only when the user confirms a file, so FileName should be
    ''' read only after checking that result.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    ''' <summary>
    ''' A System.Timers.Timer raises Elapsed on a thread-pool thread unless SynchronizingObject is
    ''' set, so a handler that touches controls must marshal through Invoke; with AutoReset left
    ''' True, a handler slower than Interval can run again while the previous call is still working.
    ''' </summary>
    Friend WithEvents Timer1 As System.Timers.Timer
    Friend WithEvents cmdstartextract As System.Windows.Forms.Button
    Friend WithEvents cmdstopextract As System.Windows.Forms.Button
    ''' <summary>
    ''' Has the same threading rules as Timer1, and because the handlers of the two timers can run
    ''' at the same time, any field they both use is shared between threads.
    ''' </summary>
    Friend WithEvents Timer2 As System.Timers.Timer
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lbllen1 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    ''' <summary>
    ''' TextBox.Text is always a string and is empty rather than Nothing when cleared, so an
    ''' interval typed here must be parsed; Integer.Parse throws on empty or non-numeric text, while
    ''' TryParse returns False instead.
    ''' </summary>
    Friend WithEvents txttimer As System.Windows.Forms.TextBox
    Friend WithEvents rtfmessage1 As System.Windows.Forms.RichTextBox
    Friend WithEvents cmdstopreply As System.Windows.Forms.Button
    Friend WithEvents cmdstartreply As System.Windows.Forms.Button
    ''' <summary>
    ''' Also a System.Timers.Timer, so it follows the same thread-pool and overlap rules as Timer1
    ''' and Timer2.
    ''' </summary>
    Friend WithEvents Timer3 As System.Timers.Timer
    Friend WithEvents mnuregister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuunregister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnusetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents txtlog As System.Windows.Forms.TextBox
    Friend WithEvents cmdclear As System.Windows.Forms.Button
    Friend WithEvents mnuabountus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabControl As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' From here through the twelfth set, the controls repeat in sets sharing a suffix from 1 to
    ''' 12: rtfmessage, lbllen, cmbgroup, txtstarttime, txtstoptime, txtstartcell, txtstopcell,
    ''' cmdsend, cmdstartsend and cmdstopsend. Code handling set N must use only the controls
    ''' carrying suffix N, or the wrong message, group or range is picked up.
    ''' </summary>
    Friend WithEvents cmdstopsend1 As System.Windows.Forms.Button
    Friend WithEvents cmdstartsend1 As System.Windows.Forms.Button
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    ''' <summary>
    ''' Time text arrives as a plain string, so a value such as 9:5 or an empty box has to be
    ''' validated before it is compared with the clock.
    ''' </summary>
    Friend WithEvents txtstoptime1 As System.Windows.Forms.TextBox
    Friend WithEvents txtstarttime1 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    ''' <summary>
    ''' The start and stop cell boxes also hold free text; a range is only meaningful once both
    ''' parse as values and the start does not come after the stop.
    ''' </summary>
    Friend WithEvents txtstopcell1 As System.Windows.Forms.TextBox
    Friend WithEvents txtstartcell1 As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmdsend1 As System.Windows.Forms.Button
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents cmdsend3 As System.Windows.Forms.Button
    Friend WithEvents cmbgroup3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents cmdstopsend3 As System.Windows.Forms.Button
    Friend WithEvents cmdstartsend3 As System.Windows.Forms.Button
    Friend WithEvents rtfmessage3 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtstoptime3 As System.Windows.Forms.TextBox
    Friend WithEvents lbllen3 As System.Windows.Forms.Label
    Friend WithEvents txtstarttime3 As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents txtstopcell3 As System.Windows.Forms.TextBox
    Friend WithEvents txtstartcell3 As System.Windows.Forms.TextBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents cmdsend4 As System.Windows.Forms.Button
    Friend WithEvents cmbgroup4 As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cmdstopsend4 As System.Windows.Forms.Button
    Friend WithEvents cmdstartsend4 As System.Windows.Forms.Button
    Friend WithEvents rtfmessage4 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtstoptime4 As System.Windows.Forms.TextBox
    Friend WithEvents lbllen4 As System.Windows.Forms.Label
    Friend WithEvents txtstarttime4 As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents txtstopcell4 As System.Windows.Forms.TextBox
    Friend WithEvents txtstartcell4 As System.Windows.Forms.TextBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents cmdsend5 As System.Windows.Forms.Button
    Friend WithEvents cmbgroup5 As System.Windows.Forms.ComboBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents cmdstopsend5 As System.Windows.Forms.Button
    Friend WithEvents cmdstartsend5 As System.Windows.Forms.Button
    Friend WithEvents rtfmessage5 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtstoptime5 As System.Windows.Forms.TextBox
    Friend WithEvents lbllen5 As System.Windows.Forms.Label
    Friend WithEvents txtstarttime5 As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents txtstopcell5 As System.Windows.Forms.TextBox
    Friend WithEvents txtstartcell5 As System.Windows.Forms.TextBox
    Friend WithEvents Label67 As System.Windows.Forms.Label
    Friend WithEvents cmdsend2 As System.Windows.Forms.Button
    Friend WithEvents cmbgroup2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdstopsend2 As System.Windows.Forms.Button
    Friend WithEvents cmdstartsend2 As System.Windows.Forms.Button
    Friend WithEvents rtfmessage2 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtstoptime2 As System.Windows.Forms.TextBox
    Friend WithEvents lbllen2 As System.Windows.Forms.Label
    Friend WithEvents txtstarttime2 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtstopcell2 As System.Windows.Forms.TextBox
    Friend WithEvents txtstartcell2 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cmdsend6 As System.Windows.Forms.Button
    Friend WithEvents cmbgroup6 As System.Windows.Forms.ComboBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents cmdstopsend6 As System.Windows.Forms.Button
    Friend WithEvents cmdstartsend6 As System.Windows.Forms.Button
    Friend WithEvents rtfmessage6 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtstoptime6 As System.Windows.Forms.TextBox
    Friend WithEvents lbllen6 As System.Windows.Forms.Label
    Friend WithEvents txtstarttime6 As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents txtstopcell6 As System.Windows.Forms.TextBox
    Friend WithEvents txtstartcell6 As System.Windows.Forms.TextBox
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents cmdsend7 As System.Windows.Forms.Button
    Friend WithEvents cmbgroup7 As System.Windows.Forms.ComboBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents cmdstopsend7 As System.Windows.Forms.Button
    Friend WithEvents cmdstartsend7 As System.Windows.Forms.Button
    Friend WithEvents rtfmessage7 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents txtstoptime7 As System.Windows.Forms.TextBox
    Friend WithEvents lbllen7 As System.Windows.Forms.Label
    Friend WithEvents txtstarttime7 As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents txtstopcell7 As System.Windows.Forms.TextBox
    Friend WithEvents txtstartcell7 As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents cmdsend8 As System.Windows.Forms.Button
    Friend WithEvents cmbgroup8 As System.Windows.Forms.ComboBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents cmdstopsend8 As System.Windows.Forms.Button
    Friend WithEvents cmdstartsend8 As System.Windows.Forms.Button
    Friend WithEvents rtfmessage8 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents Label57 As System.Windows.Forms.Label
    Friend WithEvents txtstoptime8 As System.Windows.Forms.TextBox
    Friend WithEvents lbllen8 As System.Windows.Forms.Label
    Friend WithEvents txtstarttime8 As System.Windows.Forms.TextBox
    Friend WithEvents Label59 As System.Windows.Forms.Label
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Label75 As System.Windows.Forms.Label
    Friend WithEvents txtstopcell8 As System.Windows.Forms.TextBox
    Friend WithEvents txtstartcell8 As System.Windows.Forms.TextBox
    Friend WithEvents Label76 As System.Windows.Forms.Label
    Friend WithEvents mnunotification As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnufixed As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuvariable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupEntryToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnucligroups As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnugrpclients As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuinstantsms As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnusendtips As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuquicksms As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnufile2sms As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' A second tab control, separate from the one holding the twelve send sets above.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage10 As System.Windows.Forms.TabPage
    Friend WithEvents Label27 As System.Windows.Forms.Label
    ''' <summary>
    ''' Like the other text boxes, the delay arrives as a string and must be converted, with empty
    ''' input handled, before it can be used as a count or duration.
    ''' </summary>
    Friend WithEvents txtdelay As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents cmdstartodin As System.Windows.Forms.Button
    Friend WithEvents cmdstopodin As System.Windows.Forms.Button
    Friend WithEvents cmdrefresh As System.Windows.Forms.Button
    Friend WithEvents Label13 As System.Windows.Forms.Label
    ''' <summary>
    ''' CheckedItems and CheckedIndices report only ticked entries, so a selected but unticked item
    ''' is not included in either.
    ''' </summary>
    Friend WithEvents chkListbox As System.Windows.Forms.CheckedListBox
    Friend WithEvents cmdclearodin As System.Windows.Forms.Button
    Friend WithEvents rtbprocess As System.Windows.Forms.RichTextBox
    ''' <summary>
    ''' Uses the older DataGrid control rather than DataGridView; it binds through DataSource and
    ''' SetDataBinding, and its API differs from DataGridView.
    ''' </summary>
    Friend WithEvents dgscriptinfo As System.Windows.Forms.DataGrid
    ''' <summary>
    ''' Unlike Timer1 to Timer3, a Windows Forms timer raises Tick on the UI thread through the
    ''' message loop, so its handler can touch controls directly, ticks never overlap, and a long
    ''' handler freezes the form.
    ''' </summary>
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents txttime As System.Windows.Forms.TextBox
    Friend WithEvents chktime As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' RadioButtons that share a parent container are mutually exclusive automatically, so checking
    ''' one clears the other without any code.
    ''' </summary>
    Friend WithEvents rdcrlf As System.Windows.Forms.RadioButton
    Friend WithEvents rdlf As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabPage11 As System.Windows.Forms.TabPage
    Friend WithEvents mnugateway As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuselectodin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuclisearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClientManagementAutoReplyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AutoReplySettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Label81 As System.Windows.Forms.Label
    ''' <summary>
    ''' The port arrives as text; it must parse to an Integer in the range 0 to 65535 before it can
    ''' be used to open a listener.
    ''' </summary>
    Friend WithEvents txtPort As System.Windows.Forms.TextBox
    Friend WithEvents cmbgroup1 As System.Windows.Forms.ComboBox
    Friend WithEvents AssignValidityToAllToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExpireMessageMobileNoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuvoicecall As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdsend9 As System.Windows.Forms.Button
    Friend WithEvents cmbgroup9 As System.Windows.Forms.ComboBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents cmdstopsend9 As System.Windows.Forms.Button
    Friend WithEvents cmdstartsend9 As System.Windows.Forms.Button
    Friend WithEvents rtfmessage9 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents txtstoptime9 As System.Windows.Forms.TextBox
    Friend WithEvents lbllen9 As System.Windows.Forms.Label
    Friend WithEvents txtstarttime9 As System.Windows.Forms.TextBox
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents txtstopcell9 As System.Windows.Forms.TextBox
    Friend WithEvents txtstartcell9 As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage14 As System.Windows.Forms.TabPage
    Friend WithEvents cmdsend10 As System.Windows.Forms.Button
    Friend WithEvents cmbgroup10 As System.Windows.Forms.ComboBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents cmdstopsend10 As System.Windows.Forms.Button
    Friend WithEvents cmdstartsend10 As System.Windows.Forms.Button
    Friend WithEvents rtfmessage10 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents txtstoptime10 As System.Windows.Forms.TextBox
    Friend WithEvents lbllen10 As System.Windows.Forms.Label
    Friend WithEvents txtstarttime10 As System.Windows.Forms.TextBox
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Label90 As System.Windows.Forms.Label
    Friend WithEvents txtstopcell10 As System.Windows.Forms.TextBox
    Friend WithEvents txtstartcell10 As System.Windows.Forms.TextBox
    Friend WithEvents Label91 As System.Windows.Forms.Label
    Friend WithEvents cmdsend11 As System.Windows.Forms.Button
    Friend WithEvents cmbgroup11 As System.Windows.Forms.ComboBox
    Friend WithEvents Label93 As System.Windows.Forms.Label
    Friend WithEvents cmdstopsend11 As System.Windows.Forms.Button
    Friend WithEvents cmdstartsend11 As System.Windows.Forms.Button
    Friend WithEvents rtfmessage11 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents txtstoptime11 As System.Windows.Forms.TextBox
    Friend WithEvents lbllen11 As System.Windows.Forms.Label
    Friend WithEvents txtstarttime11 As System.Windows.Forms.TextBox
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Label98 As System.Windows.Forms.Label
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents txtstopcell11 As System.Windows.Forms.TextBox
    Friend WithEvents txtstartcell11 As System.Windows.Forms.TextBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents cmdsend12 As System.Windows.Forms.Button
    Friend WithEvents cmbgroup12 As System.Windows.Forms.ComboBox
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents cmdstopsend12 As System.Windows.Forms.Button
    Friend WithEvents cmdstartsend12 As System.Windows.Forms.Button
    Friend WithEvents rtfmessage12 As System.Windows.Forms.RichTextBox
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents txtstoptime12 As System.Windows.Forms.TextBox
    Friend WithEvents lbllen12 As System.Windows.Forms.Label
    Friend WithEvents txtstarttime12 As System.Windows.Forms.TextBox
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents txtstopcell12 As System.Windows.Forms.TextBox
    Friend WithEvents txtstartcell12 As System.Windows.Forms.TextBox
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents mnusendpayment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnusmscount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnureminder As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Excel interop objects are COM references, so Excel usually stays running in the background
    ''' until Quit is called on the application and these references are released.
    ''' </summary>
    Dim excelApp As Microsoft.Office.Interop.Excel.Application
    ''' <summary>
    ''' The workbook and worksheet fields depend on excelApp; once the application has quit, using
    ''' them raises a COM exception instead of returning data.
    ''' </summary>
    Dim wbook As Microsoft.Office.Interop.Excel.Workbook
    Dim wsheet As Microsoft.Office.Interop.Excel.Worksheet
    ''' <summary>
    ''' A single server instance is held for the lifetime of the form, so starting it again without
    ''' stopping the current one would try to bind the same port a second time.
    ''' </summary>
    Dim http As RedCorona.Net.HttpServer
    Dim d As DirectoryInfo
    Dim f As FileInfo
    ''' <summary>
    ''' The reader and writer fields keep their file open until Close or Dispose is called. A
    ''' StreamWriter buffers its output, so written text reaches the file only after Flush, Close or
    ''' Dispose.
    ''' </summary>
    Dim sr As StreamReader
    Dim sw As StreamWriter
    ''' <summary>
    ''' Unlike VB6, VB.NET applies As String to every name in the list, so all three are Strings and
    ''' start as Nothing.
    ''' </summary>
    Dim mobile, req, newlinestr As String
    ''' <summary>
    ''' All four names on this line are declared String, following the same VB.NET rule.
    ''' </summary>
    Dim r1, r2, r3, r4 As String
    ''' <summary>
    ''' Both names are Integer fields that start at 0. As class fields they are shared by every
    ''' method and by timer handlers on other threads, so a count set in one place is seen and
    ''' changed in the others.
    ''' </summary>
    Dim count, i As Integer
    ''' <summary>
    ''' Concatenating with &amp; treats this field as an empty string while it is still Nothing, but
    ''' calling a member such as Length on it throws a NullReferenceException.
    ''' </summary>
    Dim error_mes As String
    ''' <summary>
    ''' Pointer-sized fields start at IntPtr.Zero, so comparing against IntPtr.Zero tells an unset
    ''' value from one that has been assigned.
    ''' </summary>
    Dim lhWndP As IntPtr
    Dim hWnd1 As IntPtr
    Dim ln As Integer
    ''' <summary>
    ''' The array is Nothing until it is assigned or ReDim is used, so reading its Length before
    ''' then throws rather than returning 0.
    ''' </summary>
    Dim chldwnds() As IntPtr
    ''' <summary>
    ''' Fill opens and closes the adapter's connection itself when the connection starts closed, and
    ''' returns the number of rows it added to the table.
    ''' </summary>
    Dim tda As System.Data.OleDb.OleDbDataAdapter
    ''' <summary>
    ''' Starts as False, because Boolean fields default to False until code sets them.
    ''' </summary>
    Dim first As Boolean

End Class
