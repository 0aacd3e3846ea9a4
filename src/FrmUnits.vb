' Loads the saved measurement units from the sizingunits table into the combo boxes and into
' shared unit variables used elsewhere in the program. It lets the user pick an Imperial or Metric
' scheme or individual units, then writes the choices back. InitiatUnits is the only reader: Load
' calls it, and then, when the form was opened from the valve/actuator sizing form, copies the
' pressure, torque and size units onto that parent's labels. OK writes the table and calls
' InitiatUnits again so the shared variables match what was saved, then closes every MDI child and
' the tank volume form.
Imports System.Data.OleDb

Public Class frmUnits
    ''' <summary>
    ''' Set by the caller before the form is shown; only its Name is tested, and when it is
    ''' frmValveActuatorSizing the form is cast to that type so its unit labels can be refreshed.
    ''' </summary>
    Public frmparent As Form

    Dim Torderex_Message As Integer


    Private Sub frmUnits_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If GlobalModule.Nedu_Message = 1 Then
            MessageBox.Show("Sub : frmUnits_Load", "Torderex_Message")
        End If

        ' Must run before the parent update, because strPrUnit, strTrqUnit and strSizeUnit, which
        ' are copied below, are filled by this call.
        Call InitiatUnits()

        'this is for updating from the Valve/Actuator dialog box
        If Me.frmparent IsNot Nothing AndAlso Me.frmparent.Name = "frmValveActuatorSizing" Then
            ' The cast relies on the Name check above; a form carrying that name but of another
            ' type would raise InvalidCastException here.
            With CType(Me.frmparent, frmValveActuatorSizing)

                'DPUnit is in the parent form of Valve/Actuator Sizing
                .DPunit.Text = strPrUnit

                'torque unit 4
                .TUnit4.Text = strTrqUnit

                .TUnit5.Text = strTrqUnit
                .TUnit6.Text = strTrqUnit
                .TUnit1.Text = strTrqUnit
                .TUnit2.Text = strTrqUnit
                .TUnit3.Text = strTrqUnit
                .TUnitA.Text = strTrqUnit
                .TUnitB.Text = strTrqUnit
                .TUnitC.Text = strTrqUnit
                .TUnitD.Text = strTrqUnit
                .TUnitE.Text = strTrqUnit
                .TUnitF.Text = strTrqUnit
                .TUnitM.Text = strTrqUnit

                .lbSizeUnit.Text = strSizeUnit

            End With

        End If

    End Sub

    'Initite the units for program in the granula new For Valve/Actuator Sizing

    Public Sub InitiatUnits()

        'This sub initiate the user units for the program
        'from the Valve and actuator setting table
        'these variables are public anf they are used
        'every where in the program
        '    this sub must called when the program start
        '    also must be called when one of the units is changed

        If GlobalModule.Nedu_Message = 1 Then
            MessageBox.Show("Sub : InitiatUnits", "Torderex_Message")
        End If

        Try
            ' Every row read overwrites the same combos and variables, so with several rows the
            ' last one read wins; with no rows nothing changes and the earlier values stay.
            Dim cmdUnit As New OleDbCommand("select * from sizingunits", conValve)
            ' Opens only when closed, since calling Open on an open connection throws; the
            ' connection is still closed at the end even if it was already open on entry.
            If conValve.State = ConnectionState.Closed Then conValve.Open()
            Dim rdUnit As OleDbDataReader
            rdUnit = cmdUnit.ExecuteReader
            While rdUnit.Read
                ' If setting Text selects a list item, the scheme handler resets every unit combo
                ' to the scheme's index; assigning the scheme first lets the saved individual
                ' units set below override that reset.
                cmbPSelection.Text = rdUnit.Item("pselection").ToString
                strPSelection = rdUnit.Item("pselection").ToString

                cmbPrUnit.Text = rdUnit.Item("pressureunit").ToString
                strPrUnit = rdUnit.Item("pressureunit").ToString

                cmbVUnit.Text = rdUnit.Item("volumeunit").ToString
                strVolumeUnit = rdUnit.Item("volumeunit").ToString

                cmbTrqUnit.Text = rdUnit.Item("torqueunit").ToString
                strTrqUnit = rdUnit.Item("torqueunit").ToString

                cmbTempUnit.Text = rdUnit.Item("tempunit").ToString
                strTempUnit = rdUnit.Item("tempunit").ToString

                cmbDstUnit.Text = rdUnit.Item("distanceunit").ToString
                strDstUnit = rdUnit.Item("distanceunit").ToString

                cmbWUnit.Text = rdUnit.Item("weightunit").ToString
                strWUnit = rdUnit.Item("weightunit").ToString

                cmbSizeUnit.Text = rdUnit.Item("sizeunit").ToString
                strSizeUnit = rdUnit.Item("sizeunit").ToString

            End While
            rdUnit.Close()
            conValve.Close()

        Catch ex As Exception
            ' Errors are shown and swallowed here, so a caller such as btnOK_Click carries on as
            ' if the reload had finished.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub
    'Close Function
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
   Handles btnClose.Click
        ' After this form closes, whatever MDI child is then active on frmMDIAutoSize is closed
        ' too; any exception, such as having no active child, is ignored.
        Me.Close()
        Try
            frmMDIAutoSize.ActiveMdiChild.Close()
        Catch ex As Exception

        End Try

    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        'This sub save the Default Units of Size,force.... in the sizing units table and set this default
        'through the program.

        Try
            ' Builds one UPDATE with no WHERE clause, so every row in sizingunits receives the
            ' same values; single quotes in combo text are doubled to keep each literal intact,
            ' for example O'x is written as 'O''x'.
            Dim strSQL As String

            strSQL = "update sizingunits set "
            strSQL = strSQL & "pselection='" & Replace(cmbPSelection.Text, "'", "''") & "',"
            strSQL = strSQL & "pressureunit='" & Replace(cmbPrUnit.Text, "'", "''") & "',"
            strSQL = strSQL & "volumeunit='" & Replace(cmbVUnit.Text, "'", "''") & "',"
            strSQL = strSQL & "torqueunit='" & Replace(cmbTrqUnit.Text, "'", "''") & "',"
            strSQL = strSQL & "tempunit='" & Replace(cmbTempUnit.Text, "'", "''") & "',"
            strSQL = strSQL & "distanceunit='" & Replace(cmbDstUnit.Text, "'", "''") & "',"
            strSQL = strSQL & "weightunit='" & Replace(cmbWUnit.Text, "'", "''") & "',"
            strSQL = strSQL & "sizeunit='" & Replace(cmbSizeUnit.Text, "'", "''") & "'"
            RunQuery(strSQL, conValve)


            ' Reloads from the table so the shared unit variables and the combos reflect exactly
            ' what was stored.
            Call InitiatUnits()

            MessageBox.Show("Units are applied successfully.", "Information", MessageBoxButtons.OK, MessageBoxIcon.Information)

        Catch ex As Exception

            ' The closing steps below run whether or not the save succeeded.
            MessageBox.Show("Units are not applied correctly.", "ERROR", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        'this is for updating from the Valve/Actuator dialog box
        'Close the opned sizing forms

        For Each child As Form In frmMDIAutoSize.MdiChildren
            ' MdiChildren returns an array, so closing children inside the loop does not change
            ' the sequence being walked.
            child.Close()
        Next
        frmVolumeTank.Close()

    End Sub

    Private Sub cmbPSelection_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPSelection.SelectedIndexChanged
        Dim nSelectedIndex As Integer
        ' Any text other than Imperial or Metric leaves nSelectedIndex at 0, so the Imperial index
        ' is used.
        If cmbPSelection.Text = "Imperial" Then
            nSelectedIndex = 0
        ElseIf cmbPSelection.Text = "Metric" Then
            nSelectedIndex = 1
        End If


        ' Index 1 requires each unit combo to hold at least two items. Each change raises that
        ' combo's own handler, which recomputes its label, but the assignments below then force
        ' every label to Default.
        cmbPrUnit.SelectedIndex = nSelectedIndex
        cmbVUnit.SelectedIndex = nSelectedIndex
        cmbTrqUnit.SelectedIndex = nSelectedIndex
        cmbTempUnit.SelectedIndex = nSelectedIndex
        cmbDstUnit.SelectedIndex = nSelectedIndex
        cmbWUnit.SelectedIndex = nSelectedIndex
        cmbSizeUnit.SelectedIndex = nSelectedIndex

        lbPDefault.Text = "Default"
        lbTDefault.Text = "Default"
        lbTmpDefault.Text = "Default"
        lbVDefault.Text = "Default"
        lbDDefault.Text = "Default"
        lbWDefault.Text = "Default"
        lbSDefault.Text = "Default"

    End Sub

    Private Sub cmbPrUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPrUnit.SelectedIndexChanged

        ' Index 0 is the Imperial default and index 1 the Metric default. For example, with Metric
        ' chosen and pressure at index 0, neither side holds and the label is cleared.
        If (cmbPrUnit.SelectedIndex = 0 And cmbPSelection.Text = "Imperial") Or (cmbPrUnit.SelectedIndex = 1 And cmbPSelection.Text = "Metric") Then
            lbPDefault.Text = "Default"
        Else
            lbPDefault.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Same index-versus-scheme rule as the pressure handler, applied to the volume label.
    ''' </summary>
    Private Sub cmbVUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbVUnit.SelectedIndexChanged
        If (cmbVUnit.SelectedIndex = 0 And cmbPSelection.Text = "Imperial") Or (cmbVUnit.SelectedIndex = 1 And cmbPSelection.Text = "Metric") Then
            lbVDefault.Text = "Default"
        Else
            lbVDefault.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same rule for torque, which is the unit copied to the thirteen torque labels of the sizing
    ''' form on load.
    ''' </summary>
    Private Sub cmbTrqUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTrqUnit.SelectedIndexChanged
        If (cmbTrqUnit.SelectedIndex = 0 And cmbPSelection.Text = "Imperial") Or (cmbTrqUnit.SelectedIndex = 1 And cmbPSelection.Text = "Metric") Then
            lbTDefault.Text = "Default"
        Else
            lbTDefault.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same rule for temperature; the label only updates when this combo's own selection changes.
    ''' </summary>
    Private Sub cmbTempUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTempUnit.SelectedIndexChanged
        If (cmbTempUnit.SelectedIndex = 0 And cmbPSelection.Text = "Imperial") Or (cmbTempUnit.SelectedIndex = 1 And cmbPSelection.Text = "Metric") Then
            lbTmpDefault.Text = "Default"
        Else
            lbTmpDefault.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same rule for distance; a scheme typed as neither Imperial nor Metric always clears the
    ''' label.
    ''' </summary>
    Private Sub cmbDstUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDstUnit.SelectedIndexChanged
        If (cmbDstUnit.SelectedIndex = 0 And cmbPSelection.Text = "Imperial") Or (cmbDstUnit.SelectedIndex = 1 And cmbPSelection.Text = "Metric") Then
            lbDDefault.Text = "Default"
        Else
            lbDDefault.Text = ""
        End If


    End Sub

    ''' <summary>
    ''' Same rule for weight.
    ''' </summary>
    Private Sub cmbWUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbWUnit.SelectedIndexChanged
        If (cmbWUnit.SelectedIndex = 0 And cmbPSelection.Text = "Imperial") Or (cmbWUnit.SelectedIndex = 1 And cmbPSelection.Text = "Metric") Then
            lbWDefault.Text = "Default"
        Else
            lbWDefault.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same rule for size, which on load also feeds lbSizeUnit on the sizing form.
    ''' </summary>
    Private Sub cmbSizeUnit_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSizeUnit.SelectedIndexChanged
        If (cmbSizeUnit.SelectedIndex = 0 And cmbPSelection.Text = "Imperial") Or (cmbSizeUnit.SelectedIndex = 1 And cmbPSelection.Text = "Metric") Then
            lbSDefault.Text = "Default"
        Else
            lbSDefault.Text = ""
        End If
    End Sub
End Class
