' Acts as the program's MDI parent window, routing menu and toolbar clicks to child forms.
' ShowForm is the common path: it hides whichever child is active, then maximizes, attaches and
' shows the requested form. The configurator and volume-tank handlers bypass ShowForm: they set
' MdiParent and hide named forms themselves, so those children are not maximized. HighLightButton
' marks the pressed toolbar button by matching its text. On closing, the shared connection
' conValve is closed if it is open.
Imports System.Data.OleDb
Imports System.IO
Imports System.Security.AccessControl
Public Class frmMDIAutoSize
    Private m_ChildFormNumber As Integer

    ''' <summary>
    ''' frmchild is typed Object, so Instance is resolved late, and any form type exposing Instance
    ''' can be passed. The active child is hidden before the new one attaches, so only one child is
    ''' visible at a time. Any exception is shown in full in a message box and not rethrown, so a
    ''' failed open leaves the window running.
    ''' </summary>
    Private Sub ShowForm(ByRef frmchild As Object)
        Try
            Dim objchild = frmchild.Instance
            ' Hide rather than Close keeps the previous child alive in MdiChildren, with its
            ' entered data intact.
            If Not Me.ActiveMdiChild Is Nothing Then Me.ActiveMdiChild.Hide()
            objchild.WindowState = FormWindowState.Maximized

            objchild.MdiParent = Me
            objchild.Show()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Each ToolStrip1 item is compared by exact, case-sensitive Text. Matches get ActiveCaption
    ''' and every other item is reset to Control. If no item's text equals strbtn, all items end up
    ''' with the Control color. If two items share the text, both are highlighted.
    ''' </summary>
    Public Sub HighLightButton(ByVal strbtn As String)
        Dim objbtn As ToolStripItem
        For Each objbtn In ToolStrip1.Items
            If objbtn.Text = strbtn Then
                objbtn.BackColor = SystemColors.ActiveCaption
            Else
                objbtn.BackColor = SystemColors.Control
            End If
        Next
    End Sub

    ''' <summary>
    ''' This holds the executable's folder with no trailing separator, which is why callers append
    ''' paths that begin with a backslash.
    ''' </summary>
    Dim exe_path As String = System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath)
    ''' <summary>
    ''' Adds one rule to the access list of valves.mdb giving Everyone Modify.
    ''' SetAccessRuleProtection(False, True) keeps inheritance on, so the existing rules stay on
    ''' the file alongside the new one.
    ''' </summary>
    Private Sub GetFileAccess()

        Dim acl As FileSecurity
        Dim fi As New FileInfo(exe_path & "\Database\valves.mdb")
        Dim account As String = "Everyone"

        ' The rule is added to this in-memory copy and only takes effect when SetAccessControl
        ' writes it back.
        acl = fi.GetAccessControl()
        acl.AddAccessRule(New FileSystemAccessRule(account, FileSystemRights.Modify, InheritanceFlags.None, PropagationFlags.None, AccessControlType.Allow))
        acl.SetAccessRuleProtection(False, True)
        fi.SetAccessControl(acl)
    End Sub
    ''' <summary>
    ''' This queries UserPassword for rows whose StartDate to EndDate range contains today, using
    ''' the shared conValve connection. If the first result table has no rows, frmLogin is shown
    ''' modally, blocking until the login dialog closes.
    ''' </summary>
    Private Sub GetUserPasswordData()
        Dim strnewsql As String
        Dim myDataset As DataSet
        strnewsql = "Select  TransID,MonthName,Years,StartDate,EndDate,Passwords"
        strnewsql = strnewsql & " from UserPassword where   "

        ' Today's date is embedded as a quoted literal in the current culture's short date format.
        ' Both bounds compare with equality included, so a period ending today still matches.
        strnewsql = strnewsql & " StartDate <= '" & System.DateTime.Now.ToShortDateString.Trim & "'"
        strnewsql = strnewsql & " and EndDate >= '" & System.DateTime.Now.ToShortDateString.Trim & "'"


        myDataset = FillData(strnewsql, conValve)

        If myDataset.Tables(0).Rows.Count <= 0 Then
            frmLogin.ShowDialog()
        End If


    End Sub

    Private Sub frmMDIAutoSize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The window must be an MDI container before any child sets MdiParent to it, so this
        ' precedes ShowForm.
        Me.IsMdiContainer = True
        Me.Text = "ActSize V4.3"
        ' Units are initialised before the first child form is shown.
        frmUnits.InitiatUnits()
        Me.ShowForm(frmValveActuatorSizing)


    End Sub

    Private Sub tsmiVASizing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiVASizing.Click
        HighLightButton("Actuator Sizing")
        Me.ShowForm(frmValveActuatorSizing)
    End Sub

    Public Sub tsmiConfigurator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiConfigurator.Click
        HighLightButton("S98 Part #")
        ' Unlike ShowForm, this leaves any other active child visible unless it is one of the
        ' forms hidden explicitly below.
        frmConfigurator.MdiParent = Me
        frmValveActuatorSizing.Instance.Hide()
        frmUserData.Instance.Hide()
        frmConfigurator.Show()
        ' frmVolumeTank is hidden after frmConfigurator is shown. Because only hiding follows, the
        ' configurator stays the visible form.
        frmVolumeTank.Hide()
    End Sub

    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Nedu_Message = 1 Then MessageBox.Show("Sub : CloseAllToolStripMenuItem_Click", "Nedu_Message")
        ' Close all child forms of the parent.
        For Each ChildForm As Form In Me.MdiChildren
            ChildForm.Close()
        Next
    End Sub

    Private Sub tsmiUConversions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HighLightButton("Unit Conversion")

    End Sub

    ''' <summary>
    ''' The active child, if any, is handed to the units dialog before it opens modally. With no
    ''' active child, frmparent keeps whatever value it had before.
    ''' </summary>
    Private Sub tsmiProgSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiUSystems.Click
        If Not Me.ActiveMdiChild Is Nothing Then
            frmUnits.frmparent = Me.ActiveMdiChild
        End If

        frmUnits.ShowDialog()

    End Sub


    Private Sub tsmiFSTSizing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FailSafeTankSizingToolStripMenuItem.Click
        ' This uses the same hide-and-show sequence as ToolStripButton1_Click. Keep the two in
        ' step when changing which forms are hidden.
        HighLightButton("Volume Tank Sizing")
        frmVolumeTank.MdiParent = Me
        frmValveActuatorSizing.Instance.Hide()
        frmUserData.Instance.Hide()
        frmConfigurator.Hide()
        frmVolumeTank.Show()
    End Sub

    Private Sub tsmiSTorque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub tsmiMCGenerator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub tsmiPCGenerator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Nedu_Message = 1 Then MessageBox.Show("Sub : ExitToolStripMenuItem_Click", "Nedu_Message")
        Application.Exit()
    End Sub

    Private Sub msbtnAboutAutoSize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msbtnAboutAutoSize.Click
        Dim exe_path As String = System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath)
        ' The PDF is opened through the shell, so it launches in whatever viewer is associated
        ' with the file type.
        System.Diagnostics.Process.Start(exe_path & "/Database/ActSize User Guide.pdf")
    End Sub

    Private Sub tsbtnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles msbtnAboutAutoSize.Click
        Dim exe_path As String = System.IO.Path.GetDirectoryName(System.Windows.Forms.Application.ExecutablePath)


    End Sub

    Private Sub tsbtnViewDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HighLightButton("Project Management")
    End Sub

    Private Sub tsmiNewUserDefined_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Me.ShowForm(frmUserDefined)

    End Sub


    Private Sub tsbtnSizingManager_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HighLightButton("Project Management")

    End Sub


    Private Sub FileMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FileMenu.Click

    End Sub

    Private Sub tsmiSpeedOpn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        HighLightButton("Utilities")
        MessageBox.Show("Under Construction . . . . ", "Message")
    End Sub

    Private Sub tsmiActTorque_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MessageBox.Show("This module is under Construction . . . . ", "Message")
    End Sub


    Private Sub AboutActSelect10ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutActSelect10ToolStripMenuItem.Click

    End Sub

    Private Sub ToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem5.Click
        MessageBox.Show("Speed Of Operation - Program is under development", "Please Note . . . . . ")
    End Sub

    Private Sub ExitToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Me.ShowForm(frmValveActuatorSizing)
    End Sub


    Private Sub tsbUserData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbUserData.Click
        HighLightButton("User Data")
        Me.ShowForm(frmUserData)
    End Sub


    Private Sub frmMDIAutoSize_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim m_connectionString As String = "PROVIDER=Microsoft.Jet.OLEDB.4.0;" & "Data Source= " & exe_path & "\Database\valves.mdb;" & "Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        ' Checking State first means closing the window never calls Close on a connection that is
        ' not open.
        If conValve.State = ConnectionState.Open Then

            conValve.Close()

        End If
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        ' This mirrors tsmiFSTSizing_Click: it attaches the volume tank form and hides the sizing,
        ' user data and configurator forms.
        HighLightButton("Volume Tank Sizing")
        frmVolumeTank.MdiParent = Me
        frmValveActuatorSizing.Instance.Hide()
        frmUserData.Instance.Hide()
        frmConfigurator.Hide()
        frmVolumeTank.Show()
    End Sub

    Private Sub EMailToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EMailToolStripMenuItem.Click
        MsgBox("Please contact ServiceDesk <servicedesk@support.example>")
    End Sub

    Private Sub tsbDecode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbDecode.Click
        ' Here and in the S54 and S5X handlers below, ShowForm is called without HighLightButton,
        ' so the toolbar highlight stays on the previously pressed button.
        Me.ShowForm(frmDecodepartno)
    End Sub

    Private Sub tsbS54_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbS54.Click

        Me.ShowForm(frmS54Size)

    End Sub

    Private Sub tsbS5X_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbS5X.Click
        Me.ShowForm(frmS5XSensor)

    End Sub
End Class
