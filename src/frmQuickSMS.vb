' Sends one SMS text to a typed mobile number, to the members of checked groups, or to checked
' active contacts. On load the form fills the group and contact lists, enables the template
' buttons whose Mes entry is non-empty, and restores the saved footer from the registry. Two sets
' of radio buttons choose which recipient panel and which message panel are shown. cmdsend_Click
' builds a placeholder IN list from the checked names and reads the matching mobile numbers.
' Depending on ThruInternet, it either sends them in comma-joined web batches of MobileRequest
' numbers or passes each one to GenerateSMS, then resets the form. The com and dr variables are
' shared by every query here, and each routine closes its reader before the next query runs.
Imports System.Data.OleDb
Imports Microsoft.Win32
Public Class frmQuickSMS
    ''' <summary>
    ''' cmdsend_Click reuses these fields on every send; str holds either the typed number or a
    ''' placeholder list such as "?,?,?".
    ''' </summary>
    Dim sendto, str, mobileno, message As String
    Dim mobilestr As String
    Dim o As Object
    ''' <summary>
    ''' count tracks how many numbers are in the current web batch; i is used only as a loop index
    ''' when clearing check marks.
    ''' </summary>
    Dim count, i As Integer
    ''' <summary>
    ''' Lists fixed groups first and variable groups after them, each sorted only within its own
    ''' block, so a name found in both tables appears twice.
    ''' </summary>
    Public Sub FillGroup()
        chkgroup.Items.Clear()

        com = New OleDbCommand("select * from FixedGroup order by groupname", con)
        dr = com.ExecuteReader
        While dr.Read
            chkgroup.Items.Add(dr.Item("groupname"))
        End While
        dr.Close()


        com = New OleDbCommand("select * from VariableGroup order by groupname", con)
        dr = com.ExecuteReader
        While dr.Read
            chkgroup.Items.Add(dr.Item("groupname"))
        End While
        dr.Close()
    End Sub
    ''' <summary>
    ''' Only active clients are listed; the displayed clientname is later used as the lookup key
    ''' back into clientmaster.
    ''' </summary>
    Public Sub FillContact()
        chkcontact.Items.Clear()

        com = New OleDbCommand("select * from clientmaster where active=True order by clientname", con)
        dr = com.ExecuteReader
        While dr.Read
            chkcontact.Items.Add(dr.Item("clientname"))
        End While
        dr.Close()
 
    End Sub
    ''' <summary>
    ''' Disables all eight template buttons, then enables button n only when Mes(n) is non-empty;
    ''' only indexes 1 to 8 are read.
    ''' </summary>
    Public Sub FillSMSTextGroup()
        rdg1.Enabled = False
        rdg2.Enabled = False
        rdg3.Enabled = False
        rdg4.Enabled = False
        rdg5.Enabled = False
        rdg6.Enabled = False
        rdg7.Enabled = False
        rdg8.Enabled = False
        If Not Mes(1) = "" Then rdg1.Enabled = True
        If Not Mes(2) = "" Then rdg2.Enabled = True
        If Not Mes(3) = "" Then rdg3.Enabled = True
        If Not Mes(4) = "" Then rdg4.Enabled = True
        If Not Mes(5) = "" Then rdg5.Enabled = True
        If Not Mes(6) = "" Then rdg6.Enabled = True
        If Not Mes(7) = "" Then rdg7.Enabled = True
        If Not Mes(8) = "" Then rdg8.Enabled = True

    End Sub
    ''' <summary>
    ''' The lists are filled before the defaults are set. Checking rdomobile and rdosimple raises
    ''' their CheckedChanged handlers if they were unchecked, which shows the matching panels.
    ''' </summary>
    Private Sub frmQuickSMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillGroup()
        FillContact()
        rdomobile.Checked = True
        rdosimple.Checked = True
        FillSMSTextGroup()
        ' The footer persists between runs under the common application data registry key and is
        ' saved again on each send.
        txtfooter.Text = Application.CommonAppDataRegistry.GetValue("Footer")
    End Sub

    Private Sub cmdclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdclose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Hides all three recipient panels and then shows only the one for the checked button, at the
    ''' same spot. Each switch fires this once for the unchecked button and once for the checked
    ''' one; the last call sees the final state.
    ''' </summary>
    Private Sub CheckSendTo()
        Panelgroup.Visible = False
        Panelcontact.Visible = False
        Panelmobile.Visible = False
        If rdomobile.Checked = True Then
            Panelmobile.Visible = True
            Panelmobile.Location = New Point(198, 15)
            Exit Sub
        ElseIf rdogroups.Checked = True Then
            Panelgroup.Visible = True
            Panelgroup.Location = New Point(198, 15)
            Exit Sub
        ElseIf rdocontacts.Checked = True Then
            Panelcontact.Visible = True
            Panelcontact.Location = New Point(198, 15)
            Exit Sub
        End If
    End Sub
    Private Sub rdomobile_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdomobile.CheckedChanged
        Call CheckSendTo()
    End Sub

    Private Sub rdogroups_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdogroups.CheckedChanged
        Call CheckSendTo()
    End Sub

    Private Sub rdocontacts_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdocontacts.CheckedChanged
        Call CheckSendTo()
    End Sub

    Private Sub cmdsend_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdsend.Click
        ' values keeps the checked names in the same order as the "?" placeholders added to str,
        ' because OleDb binds parameters by position.
        Dim values As New List(Of Object)
        str = ""
        message = ""
        Application.CommonAppDataRegistry.SetValue("Footer", txtfooter.Text)

        Call CheckActiveGroupClients()

        ' For example, with three groups checked, str becomes "?,?,?" and values holds the three
        ' group names.
        If rdomobile.Checked = True Then
            sendto = "Mobile"
            str = txtmobile.Text
        ElseIf rdogroups.Checked = True Then
            sendto = "Groups"
            If chkgroup.CheckedItems.Count >= 1 Then
                For Each o In chkgroup.CheckedIndices
                    If str = "" Then
                        str = "?"
                    Else
                        str = str & ",?"
                    End If
                    values.Add(chkgroup.Items(o))
                Next
            End If
        ElseIf rdocontacts.Checked = True Then
            sendto = "Contacts"
            If chkcontact.CheckedItems.Count >= 1 Then
                For Each o In chkcontact.CheckedIndices
                    If str = "" Then
                        str = "?"
                    Else
                        str = str & ",?"
                    End If
                    values.Add(chkcontact.Items(o))
                Next
            End If
        End If
        ' An empty choice of groups or contacts would give an empty IN list.
        If sendto <> "Mobile" And str = "" Then
            MsgBox("Please Select " & sendto & ".", , sendto)
            Exit Sub
        End If

        ' In template mode every rdg button is tested in turn, so the last checked one wins; if
        ' none is checked, message stays empty.
        If rdosimple.Checked = True Then
            message = txtme.Text
        Else
            If rdg1.Checked = True Then message = Mes(1)
            If rdg2.Checked = True Then message = Mes(2)
            If rdg3.Checked = True Then message = Mes(3)
            If rdg4.Checked = True Then message = Mes(4)
            If rdg5.Checked = True Then message = Mes(5)
            If rdg6.Checked = True Then message = Mes(6)
            If rdg7.Checked = True Then message = Mes(7)
            If rdg8.Checked = True Then message = Mes(8)
        End If
        If chkfooter.Checked = True Then
            message = message & NextLineChar & txtfooter.Text
        End If

        If sendto = "Mobile" Then
            mobileno = str
            ' CheckInternetExpire receives the number without the "91" prefix that the
            ' International format adds.
            If ThruInternet = True Then
                Call CheckInternetExpire(mobileno)
                If MobileFormat = "International" Then
                    mobilestr = "91" & mobileno
                Else
                    mobilestr = mobileno
                End If


                Call MakeWebRequest(mobilestr, message)
                sCounter += 1
            Else
                Call GenerateSMS(mobileno, message)
            End If
        ElseIf sendto = "Contacts" Then
            ' The SQL text gets only placeholders, never the names themselves; the names are bound
            ' afterwards in values order.
            com = New OleDbCommand("select mobileno from clientmaster where active=True and clientname in (" & str & ") order by clientname", con)
        ElseIf sendto = "Groups" Then
            com = New OleDbCommand("select mobileno from groupclient where active=True and groupname in (" & str & ") order by clientname", con)
        End If

        If sendto <> "Mobile" Then
            For Each v As Object In values
                com.Parameters.AddWithValue("?", v)
            Next
            dr = com.ExecuteReader
            count = 0
            mobilestr = ""
            ' In web mode the numbers are comma-joined and flushed every MobileRequest numbers.
            ' For example, a MobileRequest of 50 with 120 numbers gives requests of 50 and 50
            ' inside the loop, then 20 after it. Otherwise each number gets its own GenerateSMS
            ' call.
            While dr.Read
                If ThruInternet = True Then
                    mobileno = dr.Item(0)
                    If MobileFormat = "International" Then
                        mobileno = "91" & mobileno
                    End If
                    If mobilestr = "" Then
                        mobilestr = mobileno
                    Else
                        mobilestr = mobilestr & "," & mobileno
                    End If
                    ' CheckInternetExpire and sCounter run once per recipient, not once per
                    ' request, so sCounter counts numbers.
                    Call CheckInternetExpire(dr.Item(0))
                    sCounter += 1
                    count += 1
                    If count >= MobileRequest Then
                        Call MakeWebRequest(mobilestr, message)
                        count = 0
                        mobilestr = ""
                    End If
                Else
                    Call GenerateSMS(dr.Item(0), message)
                End If
            End While
            ' Sends the final partial batch; without this step, the last numbers that did not fill
            ' a batch would be dropped.
            If ThruInternet = True Then
                If mobilestr <> "" Then
                    Call MakeWebRequest(mobilestr, message)
                    count = 0
                    mobilestr = ""
                End If
            End If
        End If
        dr.Close()
        MsgBox("Messages are Generated", , "Messages")
        ' Checking the default buttons restores the default panels, and FillSMSTextGroup re-reads
        ' Mes. ClearSelected removes only the selection highlight, so each check mark is cleared
        ' separately.
        rdomobile.Checked = True
        rdosimple.Checked = True
        txtme.Clear()
        FillSMSTextGroup()
        chkgroup.ClearSelected()
        For i = 0 To chkgroup.Items.Count - 1
            chkgroup.SetItemChecked(i, False)
        Next
        chkcontact.ClearSelected()
        For i = 0 To chkcontact.Items.Count - 1
            chkcontact.SetItemChecked(i, False)
        Next
    End Sub

    Private Sub rdosimple_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdosimple.CheckedChanged
        Call CheckSend()
    End Sub
    ''' <summary>
    ''' Uses the same hide-then-show pattern as CheckSendTo, for the free-text and template panels.
    ''' </summary>
    Private Sub CheckSend()
        Panelsms1.Visible = False
        Panelsms2.Visible = False
        If rdosimple.Checked = True Then
            Panelsms2.Visible = True
            Panelsms2.Location = New Point(198, 120)
            Exit Sub
        ElseIf rdogrptext.Checked = True Then
            Panelsms1.Visible = True
            Panelsms1.Location = New Point(198, 120)
            Exit Sub
        End If


    End Sub
    Private Sub rdogrptext_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdogrptext.CheckedChanged
        Call CheckSend()
    End Sub

    ''' <summary>
    ''' The count covers only the typed body; the footer appended at send time is not included.
    ''' </summary>
    Private Sub txtme_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtme.TextChanged
        lblcount.Text = txtme.Text.Length
    End Sub

 
End Class
