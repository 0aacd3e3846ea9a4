' Drives the sensor and mounting-kit selection panel of the valve actuator sizing form. Choosing a
' sensor output sets ActType and queries S54SensorPartNo so that only the activator types offered
' for that output are enabled, while the size radio buttons store their caption in S54Size.
' btnGet_Click checks every choice, then S54MountingKitLoad runs two queries: it first finds the
' S54MountingKit Sizes entry that covers S54Size, then joins the kit and sensor tables with all
' the chosen filters. A single match fills the detail text boxes and S54Kit/S54BPN, and several
' matches are listed in the grid. Changing the unit, size or sensor output clears the shown
' results through S54Clear or Clear.
Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

    Private Sub S54ActivatorTypeLoad()
        Dim sqlStr As String = ""
        ' A VB string compared with Nothing is treated as empty, so this only tests that ActType
        ' is non-empty; when it is empty, sqlStr stays empty and is still passed to FillData.
        If ActType <> Nothing And ActType <> "" Then
            sqlStr = "SELECT DISTINCT Type FROM S54SensorPartNo WHERE Electricaloutput='" & ActType.Trim.ToString & "'"
        End If
        Dim ds As DataSet = FillData(sqlStr, conValve)

        If ds.Tables.Count > 0 And ds.Tables(0).Rows.Count > 0 Then
            ' All four activator options are disabled and unchecked before the loop, so afterwards
            ' only the types returned for this output are enabled; with no rows, the options keep
            ' their previous state.
            ActTypeEn()
            For k As Integer = 0 To ds.Tables(0).Rows.Count - 1
                ' Type values are matched exactly: "Non-Adjustable" enables rbFixed and
                ' "Adjustable" enables rbAdjustabile, and any other Type value enables nothing.
                If ds.Tables(0).Rows(k).Item("Type").ToString = "Non-Adjustable" Then rbFixed.Enabled = True
                If ds.Tables(0).Rows(k).Item("Type").ToString = "Adjustable" Then rbAdjustabile.Enabled = True
                If ds.Tables(0).Rows(k).Item("Type").ToString = "Assembly" Then rbAssembly.Enabled = True
                If ds.Tables(0).Rows(k).Item("Type").ToString = "High Visibility" Then rbHV.Enabled = True
            Next k
        End If
    End Sub

    ''' <summary>
    ''' Runs in two stages: the first query lists the Sizes entries for the actuator series, unit
    ''' and type, and one of them is chosen against S54Size; the second query uses that exact Sizes
    ''' text to fetch the kit and sensor details.
    ''' </summary>
    Private Sub S54MountingKitLoad()
        Dim sqlStr As String = ""
        Dim sqlStr1 As String = ""
        Dim strSize As String = ""
        If Not String.IsNullOrEmpty(lblActSeries.Text.Trim) Then
            sqlStr = "SELECT DISTINCT Sizes FROM S54MountingKit WHERE Actuatorsize='" & lblActSeries.Text.Trim & "'"
        End If
        If rbImperial.Checked = True Then sqlStr = sqlStr & " AND Unit='" & rbImperial.Text.ToString & "'"
        If rbMetric.Checked = True Then sqlStr = sqlStr & " AND Unit='" & rbMetric.Text.ToString & "'"
        If rbFixed.Checked = True Then sqlStr = sqlStr & " AND Type='" & rbFixed.Text.ToString & "'"
        If rbAdjustabile.Checked = True Then sqlStr = sqlStr & " AND Type='" & rbAdjustabile.Text.ToString & "'"
        If rbHV.Checked = True Then
            ' Only the caption text before the first hyphen is used as the Type value, so any
            ' suffix after a hyphen in the button caption is left out of the filter.
            Dim arrHV() As String = rbHV.Text.ToString.Split("-")
            sqlStr = sqlStr & " AND Type='" & arrHV(0).ToString & "'"
        End If
        If rbAssembly.Checked = True Then sqlStr = sqlStr & " AND Type='" & rbAssembly.Text.ToString & "'"

        Dim dsk As DataSet = FillData(sqlStr, conValve)

        If dsk.Tables.Count > 0 And dsk.Tables(0).Rows.Count > 0 Then
            ' "All Sizes" skips the range matching, and its literal text becomes the Sizes filter
            ' of the second query.
            If S54Size <> Nothing And S54Size <> "" Then
                If S54Size.Trim <> "All Sizes" Then
                    If dsk.Tables(0).Rows.Count > 0 Then
                        For m As Integer = 0 To dsk.Tables(0).Rows.Count - 1
                            ' A Sizes entry is either a "low-high" range or a single value; for
                            ' example, "60-100" with S54Size "83" passes both inclusive tests (60
                            ' <= 83 and 100 >= 83), is chosen, and ends the loop. Both ends and
                            ' S54Size must parse as whole numbers for Convert.ToInt64.
                            Dim arrSize() As String = dsk.Tables(0).Rows(m).Item("Sizes").ToString.Trim.Split("-")
                            If arrSize.Length > 1 Then
                                If Convert.ToInt64(arrSize(0).Trim) <= Convert.ToInt64(S54Size.Trim) And Convert.ToInt64(arrSize(1).Trim) >= Convert.ToInt64(S54Size.Trim) Then
                                    strSize = dsk.Tables(0).Rows(m).Item("Sizes").ToString
                                    Exit For
                                End If
                            Else
                                ' A single-value entry must equal S54Size as trimmed text, and the
                                ' loop keeps going, so a later matching row replaces an earlier
                                ' one.
                                If S54Size.Trim = arrSize(0).Trim Then
                                    strSize = dsk.Tables(0).Rows(m).Item("Sizes").ToString
                                End If
                            End If
                        Next m
                    End If
                Else
                    strSize = "All Sizes"
                End If
            End If
        End If

        If Not String.IsNullOrEmpty(lblActSeries.Text.Trim) Then
            ' The tables are joined on both part number and Type. Column names containing
            ' parentheses are bracketed for SQL, but they are read back below without brackets, as
            ' the DataTable column names.
            sqlStr1 = "SELECT DISTINCT a.Kit,a.CalrivanPartNo,b.OperatingVoltage,b.SwitchingFunction,b.GeneralPurposeCerts,b.HazardousCerts,b.SILRating,b.MainCord,b.[SolenoidConnector(S60)],b.[SolenoidConnector(S62)],b.[SolenoidConnector(S63)],b.YCon,b.[YConPN(S60)],b.[YConPN(S62)],b.[YConPN(S63)],b.PrewireKit FROM S54MountingKit a INNER JOIN S54SensorPartNo b ON a.CalrivanPartNo=b.CalrivanPartNo AND a.Type=b.Type WHERE Actuatorsize='" & lblActSeries.Text.Trim & "'"
        End If

        ' Both Clear() and Exit Sub belong to the Else branch, so when no Sizes entry matched, the
        ' results are emptied and the second query never runs.
        If Not String.IsNullOrEmpty(strSize.ToString.Trim) Then sqlStr1 = sqlStr1 & " AND Sizes='" & strSize.ToString.Trim & "'" Else Clear() : Exit Sub
        If rbImperial.Checked = True Then sqlStr1 = sqlStr1 & " AND Unit='" & rbImperial.Text.ToString & "'"
        If rbMetric.Checked = True Then sqlStr1 = sqlStr1 & " AND Unit='" & rbMetric.Text.ToString & "'"
        If rbFixed.Checked = True Then sqlStr1 = sqlStr1 & " AND a.Type='" & rbFixed.Text.ToString & "'"
        If rbAdjustabile.Checked = True Then sqlStr1 = sqlStr1 & " AND a.Type='" & rbAdjustabile.Text.ToString & "'"
        If rbHV.Checked = True Then
            Dim arrHVt() As String = rbHV.Text.ToString.Split("-")
            sqlStr1 = sqlStr1 & " AND a.Type='" & arrHVt(0) & "'"
        End If
        If rbAssembly.Checked = True Then sqlStr1 = sqlStr1 & " AND a.Type='" & rbAssembly.Text.ToString & "'"
        ' Each checked output and solenoid option adds its own clause; these filter the
        ' S54SensorPartNo side of the join.
        If rbPNP.Checked = True Then sqlStr1 = sqlStr1 & " AND Electricaloutput='" & rbPNP.Text.ToString & "'"
        If rbDC.Checked = True Then sqlStr1 = sqlStr1 & " AND Electricaloutput='" & rbDC.Text.ToString & "'"
        If rbIS.Checked = True Then sqlStr1 = sqlStr1 & " AND Electricaloutput='" & rbIS.Text.ToString & "'"
        If rbACDC.Checked = True Then sqlStr1 = sqlStr1 & " AND Electricaloutput='" & rbACDC.Text.ToString & "'"
        If rbAS.Checked = True Then sqlStr1 = sqlStr1 & " AND Electricaloutput='" & rbAS.Text.ToString & "'"
        If rbDCWM.Checked = True Then sqlStr1 = sqlStr1 & " AND Electricaloutput='" & rbDCWM.Text.ToString & "'"
        If rbYes.Checked = True Then sqlStr1 = sqlStr1 & " AND SolenoidConnector='" & rbYes.Text.ToString & "'"
        If rbNo.Checked = True Then sqlStr1 = sqlStr1 & " AND SolenoidConnector='" & rbNo.Text.ToString & "'"
        ' A connection text containing "SELECT" is treated as the unselected prompt, and then
        ' nothing is queried and the current results stay. Single quotes are doubled only in this
        ' value.
        If Not cmbEC.Text.Contains("SELECT") Then
            sqlStr1 = sqlStr1 & " AND Electricalconnection='" & cmbEC.Text.ToString.Replace("'", "''") & "'"
            Dim ds As DataSet = FillData(sqlStr1, conValve)

            If ds.Tables.Count > 0 And ds.Tables(0).Rows.Count > 0 Then
                ' Exactly one match fills the detail panel and hides the grid.
                If ds.Tables(0).Rows.Count = 1 Then
                    GroupBox20.Visible = True
                    dgv.Visible = False
                    ' For an Assembly, the kit is reported as included with the sensor, and the
                    ' Kit column supplies the base part number instead of CalrivanPartNo.
                    If rbAssembly.Checked = True Then
                        txtKit.Text = "Included With Sensor"
                        S54Kit = "Included With Sensor"
                    Else
                        txtKit.Text = ds.Tables(0).Rows(0).Item("Kit").ToString
                        S54Kit = ds.Tables(0).Rows(0).Item("Kit").ToString
                    End If

                    If rbAssembly.Checked = True Then
                        txtBPN.Text = ds.Tables(0).Rows(0).Item("Kit").ToString
                        S54BPN = ds.Tables(0).Rows(0).Item("Kit").ToString
                    Else
                        txtBPN.Text = ds.Tables(0).Rows(0).Item("CalrivanPartNo").ToString
                        S54BPN = ds.Tables(0).Rows(0).Item("CalrivanPartNo").ToString
                    End If
                    txtOV.Text = ds.Tables(0).Rows(0).Item("OperatingVoltage").ToString
                    txtSF.Text = ds.Tables(0).Rows(0).Item("SwitchingFunction").ToString
                    txtGPC.Text = ds.Tables(0).Rows(0).Item("GeneralPurposeCerts").ToString
                    txtGPC.Text = ds.Tables(0).Rows(0).Item("GeneralPurposeCerts").ToString
                    txtHC.Text = ds.Tables(0).Rows(0).Item("HazardousCerts").ToString
                    txtSILR.Text = ds.Tables(0).Rows(0).Item("SILRating").ToString
                    txtMC.Text = ds.Tables(0).Rows(0).Item("MainCord").ToString
                    txtSCS60.Text = ds.Tables(0).Rows(0).Item("SolenoidConnector(S60)").ToString
                    txtSCS62.Text = ds.Tables(0).Rows(0).Item("SolenoidConnector(S62)").ToString
                    txtSCS63.Text = ds.Tables(0).Rows(0).Item("SolenoidConnector(S63)").ToString
                    txtYC60.Text = ds.Tables(0).Rows(0).Item("YConPN(S60)").ToString
                    txtYC62.Text = ds.Tables(0).Rows(0).Item("YConPN(S62)").ToString
                    txtYC63.Text = ds.Tables(0).Rows(0).Item("YConPN(S63)").ToString

                End If

                ' With several matches the grid is shown instead. DataSource is set to Nothing
                ' first so that the new table is bound afresh.
                If ds.Tables(0).Rows.Count > 1 Then
                    GroupBox20.Visible = False
                    dgv.Visible = True
                    dgv.DataSource = Nothing : dgv.DataSource = ds.Tables(0) : dgv.Refresh()
                End If
            Else
                ' No match only empties the display; S54Kit and S54BPN keep whatever a previous
                ' single match stored, because Clear does not reset them.
                Clear()
            End If

        End If

    End Sub

    ''' <summary>
    ''' Full reset of every selection and result, used when the unit changes. Unchecking each radio
    ''' button raises its CheckedChanged handler; for example, unchecking rbDCWM disables
    ''' rbAssembly.
    ''' </summary>
    Private Sub S54Clear()
        rbFixed.Checked = False
        rbAdjustabile.Checked = False
        rbHV.Checked = False
        rbAssembly.Checked = False
        rbPNP.Checked = False
        rbDC.Checked = False
        rbIS.Checked = False
        rbACDC.Checked = False
        rbAS.Checked = False
        rbDCWM.Checked = False
        ' Unchecking rbYes or rbNo runs S54ECLoad, but cmbEC is emptied on the next line, so
        ' anything loaded there is discarded.
        rbYes.Checked = False
        rbNo.Checked = False
        cmbEC.Items.Clear() : cmbEC.Text = ""
        GroupBox20.Visible = True : dgv.DataSource = Nothing : dgv.Visible = False : dgv.Refresh()
        txtKit.Text = "" : txtBPN.Text = "" : txtOV.Text = "" : txtSF.Text = "" : txtGPC.Text = "" : txtHC.Text = "" : txtSILR.Text = "" : txtMC.Text = "" : txtSCS60.Text = "" : txtSCS62.Text = "" : txtSCS63.Text = "" : txtYC60.Text = "" : txtYC62.Text = "" : txtYC63.Text = ""

    End Sub

    ''' <summary>
    ''' Clears only the results and the grid, keeping the user's selections; unlike S54Clear it does
    ''' not make GroupBox20 visible again.
    ''' </summary>
    Private Sub Clear()
        dgv.DataSource = Nothing : dgv.Visible = False : dgv.Refresh()
        txtKit.Text = "" : txtBPN.Text = "" : txtOV.Text = "" : txtSF.Text = "" : txtGPC.Text = "" : txtHC.Text = "" : txtSILR.Text = "" : txtMC.Text = "" : txtSCS60.Text = "" : txtSCS62.Text = "" : txtSCS63.Text = "" : txtYC60.Text = "" : txtYC62.Text = "" : txtYC63.Text = ""
    End Sub

    ''' <summary>
    ''' Used by S54ActivatorTypeLoad to start from a blank state before it re-enables the types
    ''' found for the current output.
    ''' </summary>
    Private Sub ActTypeEn()
        rbFixed.Enabled = False : rbFixed.Checked = False
        rbAdjustabile.Enabled = False : rbAdjustabile.Checked = False
        rbHV.Enabled = False : rbHV.Checked = False
        rbAssembly.Enabled = False : rbAssembly.Checked = False
    End Sub

    ''' <summary>
    ''' A unit switch raises CheckedChanged on both the button being unchecked and the one being
    ''' checked, so S54Clear runs for each.
    ''' </summary>
    Private Sub rbImperial_CheckedChanged(sender As Object, e As EventArgs) Handles rbImperial.CheckedChanged
        S54Clear()
    End Sub
    Private Sub rbMetric_CheckedChanged(sender As Object, e As EventArgs) Handles rbMetric.CheckedChanged
        S54Clear()
    End Sub

    ''' <summary>
    ''' The electrical connection list depends on the solenoid choice, so it is reloaded whenever
    ''' Yes or No changes state, including when one is unchecked.
    ''' </summary>
    Private Sub rbYes_CheckedChanged(sender As Object, e As EventArgs) Handles rbYes.CheckedChanged
        S54ECLoad()
    End Sub
    Private Sub rbNo_CheckedChanged(sender As Object, e As EventArgs) Handles rbNo.CheckedChanged
        S54ECLoad()
    End Sub

    ''' <summary>
    ''' Each check shows a message for the first missing choice and clears the results. The final
    ''' condition repeats them and adds the series label, so a missing series only clears the
    ''' results, with no message.
    ''' </summary>
    Private Sub btnGet_Click(sender As Object, e As EventArgs) Handles btnGet.Click
        If Not (rbPNP.Checked = True Or rbDC.Checked = True Or rbAS.Checked = True Or rbACDC.Checked = True Or rbIS.Checked = True Or rbDCWM.Checked = True) Then MessageBox.Show("Select Sensor Type") : Clear() : Exit Sub
        If Not (rbFixed.Checked = True Or rbAdjustabile.Checked = True Or rbHV.Checked = True Or rbAssembly.Checked = True) Then MessageBox.Show("Select Activator Type") : Clear() : Exit Sub
        If Not (rbYes.Checked = True Or rbNo.Checked = True) Then MessageBox.Show("Select Solenoid Connection") : Clear() : Exit Sub
        ' An empty connection text or the "SELECT" prompt both count as no choice.
        If String.IsNullOrEmpty(cmbEC.Text) Or cmbEC.Text.Contains("SELECT") Then MessageBox.Show("Select Connection Type") : Clear() : Exit Sub
        ' S54Size is set only by the size radio buttons below, so a size button must have been
        ' checked at some point.
        If String.IsNullOrEmpty(S54Size) Then MessageBox.Show("Select Size") : Clear() : Exit Sub
        If Not String.IsNullOrEmpty(lblActSeries.Text.Trim) And (rbPNP.Checked = True Or rbDC.Checked = True Or rbAS.Checked = True Or rbACDC.Checked = True Or rbIS.Checked = True Or rbDCWM.Checked = True) And (rbFixed.Checked = True Or rbAdjustabile.Checked = True Or rbHV.Checked = True Or rbAssembly.Checked = True) And (rbYes.Checked = True Or rbNo.Checked = True) And Not String.IsNullOrEmpty(cmbEC.Text) Then
            S54MountingKitLoad()
        Else
            Clear()
        End If
    End Sub

    Private Sub rb63_CheckedChanged(sender As Object, e As EventArgs) Handles rb63.CheckedChanged
        ' Each size button stores its caption as S54Size when it becomes checked, and clears the
        ' old results so they cannot be taken for the new size. The caption must be a whole number
        ' for the range test, unless it is "All Sizes".
        If rb63.Checked = True Then S54Size = rb63.Text : Clear()
    End Sub

    Private Sub rb83_CheckedChanged(sender As Object, e As EventArgs) Handles rb83.CheckedChanged
        If rb83.Checked = True Then S54Size = rb83.Text : Clear()
    End Sub
    Private Sub rb93_CheckedChanged(sender As Object, e As EventArgs) Handles rb93.CheckedChanged
        If rb93.Checked = True Then S54Size = rb93.Text : Clear()
    End Sub

    Private Sub rb119_CheckedChanged(sender As Object, e As EventArgs) Handles rb119.CheckedChanged
        If rb119.Checked = True Then S54Size = rb119.Text : Clear()
    End Sub

    Private Sub rb128_CheckedChanged(sender As Object, e As EventArgs) Handles rb128.CheckedChanged
        If rb128.Checked = True Then S54Size = rb128.Text : Clear()
    End Sub

    Private Sub rb160_CheckedChanged(sender As Object, e As EventArgs) Handles rb160.CheckedChanged
        If rb160.Checked = True Then S54Size = rb160.Text : Clear()
    End Sub
    Private Sub rb210_CheckedChanged(sender As Object, e As EventArgs) Handles rb210.CheckedChanged
        If rb210.Checked = True Then S54Size = rb210.Text : Clear()
    End Sub

    Private Sub rb255_CheckedChanged(sender As Object, e As EventArgs) Handles rb255.CheckedChanged
        If rb255.Checked = True Then S54Size = rb255.Text : Clear()

    End Sub

    ''' <summary>
    ''' Storing this caption takes the "All Sizes" path in S54MountingKitLoad only if it reads
    ''' exactly "All Sizes" after trimming.
    ''' </summary>
    Private Sub rbAllSizes_CheckedChanged(sender As Object, e As EventArgs) Handles rbAllSizes.CheckedChanged
        If rbAllSizes.Checked = True Then S54Size = rbAllSizes.Text : Clear()
    End Sub

    Private Sub rbDCWM_CheckedChanged(sender As Object, e As EventArgs) Handles rbDCWM.CheckedChanged
        If rbDCWM.Checked = True Then
            ' If the activator query returns rows, ActTypeEn disables rbAssembly again, so it
            ' stays enabled only when no rows came back or an "Assembly" row re-enables it.
            rbAssembly.Enabled = True
            ActType = rbDCWM.Text.Trim
            S54ActivatorTypeLoad()
            S54ECLoad()
            ' This output forces the solenoid connection to Yes and locks out No. Checking rbYes
            ' also runs S54ECLoad again through its handler.
            If rbDCWM.Checked = True Then
                rbYes.Enabled = True
                rbYes.Checked = True
                rbNo.Enabled = False
            Else
                rbYes.Checked = False
                rbNo.Enabled = True
            End If
            Clear()
        Else
            ' Losing this output disables the Assembly option, whichever output is chosen next.
            rbAssembly.Enabled = False
        End If
    End Sub

    Private Sub rbPNP_CheckedChanged(sender As Object, e As EventArgs) Handles rbPNP.CheckedChanged
        If rbPNP.Checked = True Then
            ActType = rbPNP.Text.Trim
            S54ActivatorTypeLoad()
            S54ECLoad()
            ' This output allows either solenoid choice, so both are enabled and unchecked,
            ' leaving the user to pick one.
            rbNo.Enabled = True : rbNo.Checked = False
            rbYes.Enabled = True : rbYes.Checked = False
            Clear()
        End If
    End Sub

    Private Sub rbIS_CheckedChanged(sender As Object, e As EventArgs) Handles rbIS.CheckedChanged
        If rbIS.Checked = True Then
            ActType = rbIS.Text.Trim
            S54ActivatorTypeLoad()
            S54ECLoad()
            ' Only No is re-enabled; rbYes keeps whatever enabled and checked state the previously
            ' chosen output left.
            rbNo.Enabled = True
            Clear()
        End If
    End Sub

    Private Sub rbAS_CheckedChanged(sender As Object, e As EventArgs) Handles rbAS.CheckedChanged
        If rbAS.Checked = True Then
            ActType = rbAS.Text.Trim
            S54ActivatorTypeLoad()
            S54ECLoad()
            ' This output forces Yes and locks out No.
            If rbAS.Checked = True Then
                rbYes.Checked = True
                rbYes.Enabled = True
                rbNo.Enabled = False
            Else
                rbYes.Checked = False
                rbNo.Enabled = True
            End If
            Clear()
        End If
    End Sub

    Private Sub rbACDC_CheckedChanged(sender As Object, e As EventArgs) Handles rbACDC.CheckedChanged
        If rbACDC.Checked = True Then
            ActType = rbACDC.Text.Trim
            S54ActivatorTypeLoad()
            S54ECLoad()
            ' AC/DC output forces No and locks out Yes.
            If rbACDC.Checked = True Then
                rbNo.Enabled = True
                rbNo.Checked = True
                rbYes.Enabled = False
            Else
                rbNo.Checked = False
                rbYes.Enabled = True
            End If
            Clear()
        End If
    End Sub

    Private Sub rbDC_CheckedChanged(sender As Object, e As EventArgs) Handles rbDC.CheckedChanged
        If rbDC.Checked = True Then
            ActType = rbDC.Text.Trim
            S54ActivatorTypeLoad()
            S54ECLoad()
            ' DC output forces No and locks out Yes, as for AC/DC.
            If rbDC.Checked = True Then
                rbNo.Enabled = True
                rbNo.Checked = True
                rbYes.Enabled = False
            Else
                rbNo.Checked = False
                rbYes.Enabled = True
            End If
            Clear()
        End If
    End Sub

    Private Sub rbFixed_CheckedChanged(sender As Object, e As EventArgs) Handles rbFixed.CheckedChanged
        ' Fixed with an ACDC, DC or PNP output forces No. Any other change, including rbFixed
        ' becoming unchecked, unchecks No and re-enables Yes, so switching away from Fixed clears
        ' a No choice.
        If rbFixed.Checked = True And (rbACDC.Checked = True Or rbDC.Checked = True Or rbPNP.Checked = True) Then
            rbNo.Checked = True
            rbYes.Enabled = False
        Else
            rbNo.Checked = False
            rbYes.Enabled = True
        End If
    End Sub

    Private Sub cmbSFactor_Leave(sender As Object, e As EventArgs) Handles cmbSFactor.Leave
        Dim sFactor As Double
        ' Only numeric input is checked, and non-numeric text is left as typed. For example, with
        ' TotalFactor 1.5, an entry of 1.2 is replaced by "1.5" and the message shown, while 1.5
        ' or more is accepted.
        If Double.TryParse(cmbSFactor.Text, sFactor) AndAlso TotalFactor > sFactor Then
            cmbSFactor.Text = TotalFactor.ToString()
            MessageBox.Show("New Torque Factor is not allow less Total Safty Factor.")
        End If
    End Sub
End Class
