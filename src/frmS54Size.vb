''' <summary>
''' Lets the user choose an actuator series, unit, sensor output, activator type, solenoid
''' connection, electrical connection and size, then looks up matching mounting-kit and sensor rows
''' and shows them. Radio-button handlers store the choices in ActType and S54Size and reset the
''' controls that depend on them. S54ActivatorTypeLoad and S54ECLoad query the sensor table to
''' enable the available activator types and to fill the connection combo. ActSeriesRBSelect works
''' out again which size buttons are usable whenever the series, unit or activator type changes.
''' btnGet checks every choice before S54MountingKitLoad runs, which shows one result in the detail
''' text boxes or several in the grid. Only one form exists at a time, through Instance, and closing
''' it resets that instance and the shared sizing state.
''' </summary>
Public Class frmS54Size

#Region "Properites , membervariables]\"
    ''' <summary>
    ''' Backing field for Instance. FormClosed sets it back to Nothing, so the next call to Instance
    ''' builds a new form instead of returning the closed one.
    ''' </summary>
    Private Shared formInstance As frmS54Size
    Public Shared ReadOnly Property Instance() As frmS54Size
        Get
            If formInstance Is Nothing Then
                formInstance = New frmS54Size
            End If
            Return formInstance
        End Get
    End Property

    Private objPropert As New clsProperty
    Public Shared objProperty As clsProperty
    ''' <summary>
    ''' Creates the shared clsProperty on first use. The public objProperty field can also be
    ''' assigned directly, which skips this getter.
    ''' </summary>
    Public Shared ReadOnly Property clsPropertyInstance() As clsProperty
        Get
            If objProperty Is Nothing Then
                objProperty = New clsProperty
            End If
            Return objProperty
        End Get
    End Property
#End Region

#Region "Form load close activate"


    ''' <summary>
    ''' Checking rbS98 starts a chain of handlers: rbS98_CheckedChanged checks rbMetric, whose
    ''' handler runs S54Clear and ActSeriesRBSelect, and that checks rbAllSizes, whose handler sets
    ''' S54Size to that button's caption. The explicit disabling that follows repeats what the chain
    ''' already did for the fixed sizes.
    ''' </summary>
    Private Sub frmS54Size_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        lblActSeries.Text = ActSeries
        If ActSeries = "S98" Then
            rbS98.Checked = True
            ASize = "All Sizes"
            rbAllSizes.Checked = True
            rb63.Enabled = False
            rb83.Enabled = False
            rb93.Enabled = False
            rb119.Enabled = False
            rb128.Enabled = False
            rb160.Enabled = False
            rb210.Enabled = False
            rb255.Enabled = False
        End If
        If ActSeries = "S92/93" Then
            rbS92.Checked = True
            ' For S92/93, the size remembered in ASize is restored by checking the matching
            ' button, whose handler then copies its caption into S54Size. A value not listed here
            ' leaves no size button checked.
            Dim strAS = ASize.Trim
            Select Case strAS
                Case "63"
                    rb63.Checked = True
                Case "83"
                    rb83.Checked = True
                Case "93"
                    rb93.Checked = True
                Case "119"
                    rb119.Checked = True
                Case "128"
                    rb128.Checked = True
                Case "160"
                    rb160.Checked = True
                Case "210"
                    rb210.Checked = True
                Case "255"
                    rb255.Checked = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Refills the combo from the first column of dt and skips values already added. Under de-DE or
    ''' it-IT, commas become dots. With several values, a "SELECT" placeholder is inserted and
    ''' selected unless the combo is one of the four excluded names. For example, the cmbEC rows "A"
    ''' and "B" give SELECT, A, B, with SELECT shown, and the later checks treat SELECT as no
    ''' choice.
    ''' </summary>
    Private Sub AddItemToCombo(cmb As ComboBox, dt As DataTable)
        Try
            Dim r As DataRow
            cmb.Items.Clear()
            For Each r In dt.Rows
                'A workaround to avoid duplicate value in combo
                If Not cmb.Items.Contains(r(0).ToString) Then

                    If SizingVariables.strCurCulture = "de-DE" Or SizingVariables.strCurCulture = "it-IT" Then
                        cmb.Items.Add(r(0).ToString.Replace(",", "."))
                    Else
                        cmb.Items.Add(r(0).ToString)
                    End If

                End If
            Next
            If cmb.Items.Count > 0 Then
                ' With exactly one value, that value is selected directly, so the user need not
                ' pick it, except for cmbVSize, which still gets the placeholder first.
                If cmb.Items.Count = 1 Then
                    If cmb.Name = "cmbVSize" Then
                        cmb.Items.Insert(0, "SELECT")
                        cmb.SelectedIndex = 0
                    Else
                        cmb.SelectedIndex = 0
                    End If
                Else
                    If cmb.Name <> "cmbProductBrand" And cmb.Name <> "cmbValveModel" And cmb.Name <> "cmbFilter1" And cmb.Name <> "cmbFilter2" Then
                        cmb.Items.Insert(0, "SELECT")
                        cmb.SelectedIndex = 0
                    Else
                        ' Under fr-CA, an excluded combo keeps a selection that already exists
                        ' instead of being forced back to the first item.
                        If SizingVariables.strCurCulture <> "fr-CA" Then
                            cmb.SelectedIndex = 0
                        Else
                            If cmb.SelectedIndex = -1 Then cmb.SelectedIndex = 0
                        End If
                    End If
                End If
            Else
                ' An empty table leaves the combo with no items and shows the text NONE instead of
                ' a blank.
                cmb.Text = "NONE"
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Clears the shared unit type and sizing variables and the highlighted MDI button, then drops
    ''' the single instance so the form can be created again.
    ''' </summary>
    Private Sub frmS54Size_FormClosed(sender As Object, e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        clsPropertyInstance.UnitType = String.Empty
        SizingVariables.ClearSizingVariables()
        frmMDIAutoSize.HighLightButton("")
        formInstance = Nothing
    End Sub

#End Region

#Region "S54 Load"

    ''' <summary>
    ''' Fills cmbEC with the distinct electrical connections for the current sensor output. The
    ''' results can also be narrowed by solenoid connector, and by activator type only when
    ''' Adjustable or High Visibility is checked. Fixed and Assembly add no Type filter here.
    ''' </summary>
    Private Sub S54ECLoad()
        Dim strText As String = ""
        cmbEC.Items.Clear()
        ' In VB a Nothing string compares equal to "", so both tests require a non-empty ActType.
        ' Unless Yes or No is checked as well, the combo is only emptied.
        If ActType <> Nothing And ActType <> "" And (rbYes.Checked Or rbNo.Checked) Then

            strText = "SELECT DISTINCT Electricalconnection FROM S54SensorPartNo WHERE Electricaloutput='" & ActType.Trim.ToString & "'"
            If rbAdjustabile.Checked Then strText &= " AND Type='Adjustable'"
            ' Here High Visibility is matched as a literal. S54MountingKitLoad instead uses the
            ' part of rbHV's caption before the first hyphen.
            If rbHV.Checked Then strText &= " AND Type='High Visibility'"
            If rbYes.Checked Then strText &= " AND SolenoidConnector='Yes'"
            If rbNo.Checked Then strText &= " AND SolenoidConnector='No'"

            Dim S54ECDS = FillData(strText, conValve)
            If S54ECDS.Tables.Count > 0 Then
                If S54ECDS.Tables(0).Rows.Count > 0 Then
                    AddItemToCombo(cmbEC, S54ECDS.Tables(0))
                Else
                    cmbEC.Items.Clear()
                    cmbEC.Text = ""
                End If
            Else
                cmbEC.Items.Clear()
                cmbEC.Text = ""
            End If
        End If

    End Sub

    ''' <summary>
    ''' Enables only the activator-type buttons for which the sensor table has a Type row under the
    ''' current output. ActTypeEn first disables and unchecks all four. Each unchecking fires that
    ''' button's handler, which reruns ActSeriesRBSelect.
    ''' </summary>
    Private Sub S54ActivatorTypeLoad()
        Dim strText As String = ""

        If ActType <> Nothing And ActType <> "" Then
            strText = "SELECT DISTINCT Type FROM S54SensorPartNo WHERE Electricaloutput='" & ActType.Trim.ToString & "'"
        End If

        Dim S54ATSizeds = FillData(strText, conValve)
        If S54ATSizeds.Tables.Count > 0 And S54ATSizeds.Tables(0).Rows.Count > 0 Then
            ' ActTypeEn runs only when rows came back. An empty result leaves the buttons as they
            ' were.
            ActTypeEn()
            For i As Integer = 0 To S54ATSizeds.Tables(0).Rows.Count - 1
                If S54ATSizeds.Tables(0).Rows(i)("Type").ToString = "Non-Adjustable" Then
                    rbFixed.Enabled = True
                End If

                If S54ATSizeds.Tables(0).Rows(i)("Type").ToString = "Adjustable" Then
                    rbAdjustabile.Enabled = True
                End If

                If S54ATSizeds.Tables(0).Rows(i)("Type").ToString = "Assembly" Then
                    rbAssembly.Enabled = True
                End If

                If S54ATSizeds.Tables(0).Rows(i)("Type").ToString = "High Visibility" Then
                    rbHV.Enabled = True
                End If
            Next
        End If
    End Sub


#End Region

#Region "Sensor Connectors Sensor Cables S60 S62 S63 Y-Connector"

    ''' <summary>
    ''' Works in two stages. It first finds which stored Sizes value covers the chosen S54Size for
    ''' this series, unit and type. It then runs the joined kit/sensor query filtered by every
    ''' selection. One row fills the detail boxes, several rows fill the grid, and no row or no size
    ''' match clears the results.
    ''' </summary>
    Private Sub S54MountingKitLoad()
        Dim strText As String = ""
        Dim wtext As String = ""
        Dim asize As String = ""
        'Sizes QUERY
        If Not String.IsNullOrEmpty(Me.lblActSeries.Text.Trim) Then
            ' Actuatorsize is compared with the series label text, for example "S92/93" or "S98".
            strText = "SELECT DISTINCT Sizes FROM S54MountingKit WHERE Actuatorsize='" & Me.lblActSeries.Text.Trim & "'"
        End If

        If rbImperial.Checked Then strText &= " AND Unit='" & rbImperial.Text.ToString.Trim & "'"
        If rbMetric.Checked Then strText &= " AND Unit='" & rbMetric.Text.ToString.Trim & "'"
        If rbFixed.Checked Then strText &= " AND Type='" & rbFixed.Text.ToString.Trim & "'"
        If rbAdjustabile.Checked Then strText &= " AND Type='" & rbAdjustabile.Text.ToString.Trim & "'"
        If rbHV.Checked Then
            ' Only the text before the first hyphen in rbHV's caption is matched against Type. A
            ' caption with no hyphen is used whole, and it is not trimmed.
            Dim s = Strings.Split(rbHV.Text.ToString, "-")
            strText &= " AND Type='" & s(0) & "'"
        End If
        If rbAssembly.Checked Then strText &= " AND Type='" & rbAssembly.Text.ToString.Trim & "'"

        Dim SizeDS = FillData(strText, conValve)
        If SizeDS.Tables.Count > 0 And SizeDS.Tables(0).Rows.Count > 0 Then
            ' An empty S54Size leaves asize empty, so the second stage clears the results and
            ' exits.
            If S54Size <> Nothing And S54Size <> "" Then
                If S54Size.Trim <> "All Sizes" Then
                    ' The range scan runs over every row the size query returns. If no row covers
                    ' the chosen size, asize stays empty and the lookup below clears the results.
                    If SizeDS.Tables(0).Rows.Count > 0 Then
                        ' Example: with Sizes "60-130" and S54Size "119", 60<=119 and 130>=119
                        ' give asize "60-130", and the scan stops. A single value such as "83"
                        ' needs an exact string match and does not stop the scan, so a later
                        ' matching row replaces it.
                        For i As Integer = 0 To SizeDS.Tables(0).Rows.Count - 1
                            Dim s = SizeDS.Tables(0).Rows(i)("Sizes").ToString.Trim
                            Dim ws = Strings.Split(s, "-")
                            If ws.Length > 1 Then
                                ' Both range ends and S54Size must parse as whole numbers, because
                                ' Convert.ToInt64 throws otherwise. "All Sizes" never reaches this
                                ' line because of the test above.
                                If Convert.ToInt64(ws(0).Trim) <= Convert.ToInt64(S54Size.Trim) And Convert.ToInt64(ws(1).Trim) >= Convert.ToInt64(S54Size.Trim) Then
                                    asize = SizeDS.Tables(0).Rows(i)("Sizes").ToString.Trim
                                    Exit For
                                End If
                            Else
                                If S54Size.Trim = ws(0).Trim Then
                                    asize = SizeDS.Tables(0).Rows(i)("Sizes").ToString.Trim
                                End If
                            End If

                        Next
                    End If
                Else
                    ' "All Sizes" is then used as the literal Sizes value in the kit query, so
                    ' only rows stored with that text match.
                    asize = "All Sizes"
                End If
            End If
        End If


        If Not String.IsNullOrEmpty(Me.lblActSeries.Text.Trim) Then
            ' Kit rows are joined to sensor rows on part number and Type. The selected columns are
            ' exactly the ones read into the text boxes below.
            wtext = "SELECT DISTINCT a.Kit,a.CalrivanPartNo,b.OperatingVoltage,b.SwitchingFunction,b.GeneralPurposeCerts,b.HazardousCerts,b.SILRating,b.MainCord,b.[SolenoidConnector(S60)],b.[SolenoidConnector(S62)],b.[SolenoidConnector(S63)],b.YCon,b.[YConPN(S60)],b.[YConPN(S62)],b.[YConPN(S63)],b.PrewireKit FROM S54MountingKit a INNER JOIN S54SensorPartNo b ON a.CalrivanPartNo=b.CalrivanPartNo AND a.Type=b.Type WHERE Actuatorsize='" & Me.lblActSeries.Text.Trim & "'"
        End If
        ' No size match means no query is run. The results are cleared, but the user's selections
        ' are kept.
        If Not String.IsNullOrEmpty(asize.ToString.Trim) Then
            wtext &= " AND Sizes='" & asize.ToString.Trim & "'"
        Else
            Clear()
            Exit Sub
        End If
        If rbImperial.Checked Then wtext &= " AND Unit='" & rbImperial.Text.ToString.Trim & "'"
        If rbMetric.Checked Then wtext &= " AND Unit='" & rbMetric.Text.ToString.Trim & "'"
        ' Type is qualified with a. because both joined tables have a Type column, which the join
        ' itself compares.
        If rbFixed.Checked Then wtext &= " AND a.Type='" & rbFixed.Text.ToString.Trim & "'"
        If rbAdjustabile.Checked Then wtext &= " AND a.Type='" & rbAdjustabile.Text.ToString.Trim & "'"
        If rbHV.Checked Then
            Dim s = Strings.Split(rbHV.Text.ToString, "-")
            wtext &= " AND a.Type='" & s(0) & "'"
        End If
        If rbAssembly.Checked Then wtext &= " AND a.Type='" & rbAssembly.Text.ToString.Trim & "'"

        ' The sensor output filters use each button's caption, so the captions must equal the
        ' stored Electricaloutput values exactly.
        If rbPNP.Checked Then wtext &= " AND Electricaloutput='" & rbPNP.Text.ToString.Trim & "'"
        If rbDC.Checked Then wtext &= " AND Electricaloutput='" & rbDC.Text.ToString.Trim & "'"
        If rbIS.Checked Then wtext &= " AND Electricaloutput='" & rbIS.Text.ToString.Trim & "'"
        If rbACDC.Checked Then wtext &= " AND Electricaloutput='" & rbACDC.Text.ToString.Trim & "'"

        If rbAS.Checked Then wtext &= " AND Electricaloutput='" & rbAS.Text.ToString.Trim & "'"
        If rbDCWM.Checked Then wtext &= " AND Electricaloutput='" & rbDCWM.Text.ToString.Trim & "'"

        If rbYes.Checked Then wtext &= " AND SolenoidConnector='" & rbYes.Text.ToString.Trim & "'"
        If rbNo.Checked Then wtext &= " AND SolenoidConnector='" & rbNo.Text.ToString.Trim & "'"
        ' While the combo still shows the SELECT placeholder, no query runs and the current
        ' results stay as they are.
        If Not cmbEC.Text.Contains("SELECT") Then
            ' Single quotes are doubled so that a connection name containing an apostrophe stays
            ' inside the SQL string literal.
            wtext &= " AND Electricalconnection='" & cmbEC.Text.ToString.Trim.Replace("'", "''") & "'"
            Dim S54MountingKitSSRSizeds = FillData(wtext, conValve)
            If S54MountingKitSSRSizeds.Tables.Count > 0 And S54MountingKitSSRSizeds.Tables(0).Rows.Count > 0 Then
                If S54MountingKitSSRSizeds.Tables(0).Rows.Count = 1 Then
                    GroupBox20.Visible = True
                    dgv.Visible = False
                    ' For Assembly, the kit box shows fixed text and the part-number box takes the
                    ' Kit column instead of the part-number column.
                    If rbAssembly.Checked Then
                        txtKit.Text = "Included With Sensor"
                        S54Kit = "Included With Sensor"
                    Else
                        txtKit.Text = S54MountingKitSSRSizeds.Tables(0).Rows(0)("Kit").ToString
                        S54Kit = S54MountingKitSSRSizeds.Tables(0).Rows(0)("Kit").ToString
                    End If
                    If rbAssembly.Checked Then
                        txtBPN.Text = S54MountingKitSSRSizeds.Tables(0).Rows(0)("Kit").ToString
                        S54BPN = S54MountingKitSSRSizeds.Tables(0).Rows(0)("Kit").ToString
                    Else
                        txtBPN.Text = S54MountingKitSSRSizeds.Tables(0).Rows(0)("CalrivanPartNo").ToString
                        S54BPN = S54MountingKitSSRSizeds.Tables(0).Rows(0)("CalrivanPartNo").ToString
                    End If
                    txtOV.Text = S54MountingKitSSRSizeds.Tables(0).Rows(0)("OperatingVoltage").ToString
                    txtSF.Text = S54MountingKitSSRSizeds.Tables(0).Rows(0)("SwitchingFunction").ToString
                    txtGPC.Text = S54MountingKitSSRSizeds.Tables(0).Rows(0)("GeneralPurposeCerts").ToString
                    txtGPC.Text = S54MountingKitSSRSizeds.Tables(0).Rows(0)("GeneralPurposeCerts").ToString
                    txtHC.Text = S54MountingKitSSRSizeds.Tables(0).Rows(0)("HazardousCerts").ToString
                    txtSILR.Text = S54MountingKitSSRSizeds.Tables(0).Rows(0)("SILRating").ToString
                    txtMC.Text = S54MountingKitSSRSizeds.Tables(0).Rows(0)("MainCord").ToString
                    txtSCS60.Text = S54MountingKitSSRSizeds.Tables(0).Rows(0)("SolenoidConnector(S60)").ToString
                    txtSCS62.Text = S54MountingKitSSRSizeds.Tables(0).Rows(0)("SolenoidConnector(S62)").ToString
                    txtSCS63.Text = S54MountingKitSSRSizeds.Tables(0).Rows(0)("SolenoidConnector(S63)").ToString
                    txtYC60.Text = S54MountingKitSSRSizeds.Tables(0).Rows(0)("YConPN(S60)").ToString
                    txtYC62.Text = S54MountingKitSSRSizeds.Tables(0).Rows(0)("YConPN(S62)").ToString
                    txtYC63.Text = S54MountingKitSSRSizeds.Tables(0).Rows(0)("YConPN(S63)").ToString

                End If
                ' Several matches go to the grid instead. Setting DataSource to Nothing first
                ' drops the old binding before the new table is bound.
                If S54MountingKitSSRSizeds.Tables(0).Rows.Count > 1 Then
                    GroupBox20.Visible = False
                    dgv.Visible = True
                    dgv.DataSource = Nothing
                    dgv.DataSource = S54MountingKitSSRSizeds.Tables(0)
                    dgv.Refresh()
                End If
            Else
                Clear()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Resets every output, activator-type and solenoid choice, the connection combo and all
    ''' results. Each unchecking fires its own handler: for example, unchecking rbDCWM disables
    ''' rbAssembly, and unchecking rbAdjustabile reruns ActSeriesRBSelect.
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

        rbYes.Checked = False
        rbNo.Checked = False
        cmbEC.Items.Clear()
        cmbEC.Text = ""

        ' Shows the detail group again so that the next single-row result is visible.
        GroupBox20.Visible = True
        dgv.DataSource = Nothing
        dgv.Visible = False
        dgv.Refresh()

        txtKit.Text = ""
        txtBPN.Text = ""

        txtOV.Text = ""
        txtSF.Text = ""
        txtGPC.Text = ""
        txtHC.Text = ""
        txtSILR.Text = ""
        txtMC.Text = ""
        txtSCS60.Text = ""
        txtSCS62.Text = ""
        txtSCS63.Text = ""
        txtYC60.Text = ""
        txtYC62.Text = ""
        txtYC63.Text = ""

    End Sub

    ''' <summary>
    ''' Clears only the displayed results and leaves all selections in place. Unlike S54Clear, it
    ''' does not make the detail group visible again.
    ''' </summary>
    Private Sub Clear()

        dgv.DataSource = Nothing
        dgv.Visible = False
        dgv.Refresh()

        txtKit.Text = ""
        txtBPN.Text = ""
        txtOV.Text = ""
        txtSF.Text = ""
        txtGPC.Text = ""
        txtHC.Text = ""
        txtSILR.Text = ""
        txtMC.Text = ""
        txtSCS60.Text = ""
        txtSCS62.Text = ""
        txtSCS63.Text = ""
        txtYC60.Text = ""
        txtYC62.Text = ""
        txtYC63.Text = ""

    End Sub

    ''' <summary>
    ''' Disables and unchecks all four activator-type buttons, so that S54ActivatorTypeLoad can then
    ''' enable only the types the database returns.
    ''' </summary>
    Private Sub ActTypeEn()
        rbFixed.Enabled = False
        rbFixed.Checked = False
        rbAdjustabile.Enabled = False
        rbAdjustabile.Checked = False
        rbHV.Enabled = False
        rbHV.Checked = False
        rbAssembly.Enabled = False
        rbAssembly.Checked = False
    End Sub

#End Region

#Region "Unit"

    ''' <summary>
    ''' CheckedChanged fires both for the button turning on and for the one turning off, so a unit
    ''' switch runs S54Clear and ActSeriesRBSelect twice.
    ''' </summary>
    Private Sub rbImperial_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbImperial.CheckedChanged
        S54Clear()
        ActSeriesRBSelect()
    End Sub

    Private Sub rbMetric_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbMetric.CheckedChanged
        S54Clear()
        ActSeriesRBSelect()
    End Sub

#End Region

#Region "EC"

    ''' <summary>
    ''' Runs both when the button turns on and when it turns off. S54ECLoad itself needs Yes or No
    ''' to be checked before it queries.
    ''' </summary>
    Private Sub rbYes_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbYes.CheckedChanged
        S54ECLoad()
    End Sub

    Private Sub rbNo_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbNo.CheckedChanged
        S54ECLoad()
    End Sub

#End Region

#Region "Get"
    ''' <summary>
    ''' Checks, in order, sensor type, activator type, solenoid connection, connection type and
    ''' size. The first missing one shows a message, clears the results and stops. After these
    ''' guards, the nested tests below can only fail when the series label is empty.
    ''' </summary>
    Private Sub btnGet_Click(sender As Object, e As System.EventArgs) Handles btnGet.Click

        If rbPNP.Checked = False And rbDC.Checked = False And rbAS.Checked = False And rbACDC.Checked = False And rbIS.Checked = False And rbDCWM.Checked = False Then
            MessageBox.Show("Select Sensor Type")
            Clear()
            Exit Sub
        End If
        If rbFixed.Checked = False And rbAdjustabile.Checked = False And rbHV.Checked = False And rbAssembly.Checked = False Then
            MessageBox.Show("Select Activator Type")
            Clear()
            Exit Sub
        End If
        If rbYes.Checked = False And rbNo.Checked = False Then
            MessageBox.Show("Select Solenoid Connection")
            Clear()
            Exit Sub
        End If
        ' The SELECT placeholder inserted by AddItemToCombo counts as no connection chosen.
        If String.IsNullOrEmpty(cmbEC.Text) Or cmbEC.Text.Contains("SELECT") Then
            MessageBox.Show("Select Connection Type")
            Clear()
            Exit Sub
        End If
        ' Only rb255 and rbAllSizes blank S54Size when they turn off. The other size buttons leave
        ' their value in place when ActSeriesRBSelect unchecks them.
        If String.IsNullOrEmpty(S54Size) Then
            MessageBox.Show("Select Size")
            Clear()
            Exit Sub
        End If

        If Not String.IsNullOrEmpty(lblActSeries.Text.Trim) Then
            If rbPNP.Checked = True Or rbDC.Checked = True Or rbAS.Checked = True Or rbACDC.Checked = True Or rbIS.Checked = True Or rbDCWM.Checked = True Then
                If rbFixed.Checked = True Or rbAdjustabile.Checked = True Or rbHV.Checked = True Or rbAssembly.Checked = True Then
                    If rbYes.Checked = True Or rbNo.Checked = True Then
                        If Not String.IsNullOrEmpty(cmbEC.Text) Then
                            S54MountingKitLoad()
                        Else
                            Clear()
                        End If
                    Else
                        Clear()
                    End If
                Else
                    Clear()
                End If
            Else
                Clear()
            End If
        Else
            Clear()
        End If
    End Sub

#End Region

#Region "Size"

    ''' <summary>
    ''' Each size button stores its caption in S54Size and clears the old results. The caption must
    ''' be a whole number for the range scan in S54MountingKitLoad.
    ''' </summary>
    Private Sub rb63_CheckedChanged(sender As Object, e As System.EventArgs) Handles rb63.CheckedChanged
        If rb63.Checked = True Then
            S54Size = rb63.Text
            Clear()
        End If
    End Sub

    Private Sub rb83_CheckedChanged(sender As Object, e As System.EventArgs) Handles rb83.CheckedChanged
        If rb83.Checked = True Then
            S54Size = rb83.Text
            Clear()
        End If
    End Sub

    Private Sub rb93_CheckedChanged(sender As Object, e As System.EventArgs) Handles rb93.CheckedChanged
        If rb93.Checked = True Then
            S54Size = rb93.Text
            Clear()
        End If
    End Sub
    Private Sub rb119_CheckedChanged(sender As Object, e As System.EventArgs) Handles rb119.CheckedChanged
        If rb119.Checked = True Then
            S54Size = rb119.Text
            Clear()
        End If
    End Sub

    Private Sub rb128_CheckedChanged(sender As Object, e As System.EventArgs) Handles rb128.CheckedChanged
        If rb128.Checked = True Then
            S54Size = rb128.Text
            Clear()
        End If
    End Sub

    Private Sub rb160_CheckedChanged(sender As Object, e As System.EventArgs) Handles rb160.CheckedChanged
        If rb160.Checked = True Then
            S54Size = rb160.Text
            Clear()
        End If
    End Sub

    Private Sub rb210_CheckedChanged(sender As Object, e As System.EventArgs) Handles rb210.CheckedChanged
        If rb210.Checked = True Then
            S54Size = rb210.Text
            Clear()
        End If
    End Sub

    Private Sub rb255_CheckedChanged(sender As Object, e As System.EventArgs) Handles rb255.CheckedChanged
        If rb255.Checked = True Then
            S54Size = rb255.Text
            Clear()
        ElseIf S54Size = rb255.Text Then
            S54Size = ""
        End If
    End Sub

    Private Sub rbAllSizes_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbAllSizes.CheckedChanged
        If rbAllSizes.Checked = True Then
            S54Size = rbAllSizes.Text
            Clear()
        ElseIf S54Size = rbAllSizes.Text Then
            S54Size = ""
        End If

    End Sub



#End Region

#Region "Output"

    Private Sub rbDCWM_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbDCWM.CheckedChanged
        If rbDCWM.Checked = True Then
            ' rbAssembly is enabled before the type lookup. If the lookup returns rows, ActTypeEn
            ' disables it again unless an Assembly row is among them.
            rbAssembly.Enabled = True
            ActType = rbDCWM.Text.Trim
            S54ActivatorTypeLoad()
            S54ECLoad()
            ' This test always succeeds inside the outer branch. Checking rbYes fires S54ECLoad
            ' again, now with Yes set, which fills the connection combo.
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
            rbAssembly.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Both solenoid buttons end unchecked, so S54ECLoad leaves the connection combo empty until
    ''' the user picks Yes or No.
    ''' </summary>
    Private Sub rbPNP_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbPNP.CheckedChanged
        If rbPNP.Checked = True Then
            ActType = rbPNP.Text.Trim
            S54ActivatorTypeLoad()
            S54ECLoad()
            rbNo.Enabled = True
            rbNo.Checked = False
            rbYes.Enabled = True
            rbYes.Checked = False
            Clear()
        End If

    End Sub

    Private Sub rbIS_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbIS.CheckedChanged
        If rbIS.Checked = True Then
            ActType = rbIS.Text.Trim
            S54ActivatorTypeLoad()
            S54ECLoad()
            rbNo.Enabled = True
            rbYes.Enabled = True
            ' rbHV is enabled here whatever S54ActivatorTypeLoad found, and the existing Yes/No
            ' choice is kept.
            rbHV.Enabled = True
            Clear()
        End If
    End Sub

    Private Sub rbAS_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbAS.CheckedChanged
        If rbAS.Checked = True Then
            ActType = rbAS.Text.Trim
            S54ActivatorTypeLoad()
            S54ECLoad()
            Clear()
            ' AS allows only a solenoid connector. Checking rbYes fires S54ECLoad, which fills the
            ' combo for this output.
            rbNo.Enabled = False
            rbNo.Checked = False
            rbYes.Checked = True
        End If
    End Sub

    Private Sub rbACDC_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbACDC.CheckedChanged
        If rbACDC.Checked = True Then
            ActType = rbACDC.Text.Trim
            S54ActivatorTypeLoad()
            S54ECLoad()
            ' AC/DC is limited to No: checking rbNo reloads the connection combo, and Yes is
            ' disabled. The Else branch is not reached inside the outer test.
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

    Private Sub rbDC_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbDC.CheckedChanged
        If rbDC.Checked = True Then
            ActType = rbDC.Text.Trim
            S54ActivatorTypeLoad()
            S54ECLoad()
            ' Same rule as AC/DC: DC forces No and disables Yes, and checking rbNo reloads the
            ' connection combo.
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

#End Region

#Region "Activation Type"

    ''' <summary>
    ''' Recomputes the available sizes first. Fixed combined with AC/DC, DC or PNP forces No. In
    ''' every other case, including rbFixed turning off, No is unchecked and Yes is enabled again,
    ''' which can drop a No that was forced earlier.
    ''' </summary>
    Private Sub rbFixed_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbFixed.CheckedChanged
        ActSeriesRBSelect()
        If rbFixed.Checked = True And (rbACDC.Checked = True Or rbDC.Checked = True Or rbPNP.Checked = True) Then
            rbNo.Checked = True
            rbYes.Enabled = False
        Else
            rbNo.Checked = False
            rbYes.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Sets which size buttons can be used. S98 with Metric allows only All Sizes. S92 with any
    ''' activator type allows 63 to 210 under Imperial and all eight sizes under Metric, and
    ''' disables All Sizes. Any other combination, such as S92 with no activator type checked,
    ''' leaves the size buttons unchanged.
    ''' </summary>
    Private Sub ActSeriesRBSelect()

        'S98 sizes
        If rbS98.Checked = True And rbMetric.Checked = True Then
            ' Each unchecking fires that size button's handler. Only rb255's handler clears
            ' S54Size, and rbAllSizes being checked then sets S54Size to "All Sizes".
            rb63.Enabled = False
            rb63.Checked = False
            rb83.Enabled = False
            rb83.Checked = False
            rb93.Enabled = False
            rb93.Checked = False
            rb119.Enabled = False
            rb119.Checked = False
            rb128.Enabled = False
            rb128.Checked = False
            rb160.Enabled = False
            rb160.Checked = False
            rb210.Enabled = False
            rb210.Checked = False
            rb255.Enabled = False
            rb255.Checked = False
            rbAllSizes.Enabled = True
            rbAllSizes.Checked = True

        ElseIf rbS92.Checked = True And rbAdjustabile.Checked = True And rbImperial.Checked = True Then

            rb63.Enabled = True
            rb83.Enabled = True
            rb93.Enabled = True
            rb119.Enabled = True
            rb128.Enabled = True
            rb160.Enabled = True
            rb210.Enabled = True
            ' Imperial S92 stops at 210. Unchecking a selected 255 here makes its handler blank
            ' S54Size, so Get will ask for a size again.
            rb255.Enabled = False
            rb255.Checked = False
            rbAllSizes.Enabled = False
            rbAllSizes.Checked = False

        ElseIf rbS92.Checked = True And rbAssembly.Checked = True And rbImperial.Checked = True Then

            rb63.Enabled = True
            rb83.Enabled = True
            rb93.Enabled = True
            rb119.Enabled = True
            rb128.Enabled = True
            rb160.Enabled = True
            rb210.Enabled = True
            rb255.Enabled = False
            rb255.Checked = False
            rbAllSizes.Enabled = False
            rbAllSizes.Checked = False

        ElseIf rbS92.Checked = True And rbHV.Checked = True And rbImperial.Checked = True Then

            rb63.Enabled = True
            rb83.Enabled = True
            rb93.Enabled = True
            rb119.Enabled = True
            rb128.Enabled = True
            rb160.Enabled = True
            rb210.Enabled = True
            rb255.Enabled = False
            rb255.Checked = False
            rbAllSizes.Enabled = False
            rbAllSizes.Checked = False

        ElseIf rbS92.Checked = True And rbFixed.Checked = True And rbImperial.Checked = True Then

            rb63.Enabled = True
            rb83.Enabled = True
            rb93.Enabled = True
            rb119.Enabled = True
            rb128.Enabled = True
            rb160.Enabled = True
            rb210.Enabled = True
            rb255.Enabled = False
            rb255.Checked = False
            rbAllSizes.Enabled = False
            rbAllSizes.Checked = False


        ElseIf rbS92.Checked = True And rbAdjustabile.Checked = True And rbMetric.Checked = True Then

            ' Metric S92 enables 255 as well, but no size button is checked automatically.
            rb63.Enabled = True
            rb83.Enabled = True
            rb93.Enabled = True
            rb119.Enabled = True
            rb128.Enabled = True
            rb160.Enabled = True
            rb210.Enabled = True
            rb255.Enabled = True
            rbAllSizes.Enabled = False
            rbAllSizes.Checked = False

        ElseIf rbS92.Checked = True And rbAssembly.Checked = True And rbMetric.Checked = True Then

            rb63.Enabled = True
            rb83.Enabled = True
            rb93.Enabled = True
            rb119.Enabled = True
            rb128.Enabled = True
            rb160.Enabled = True
            rb210.Enabled = True
            rb255.Enabled = True
            rbAllSizes.Enabled = False
            rbAllSizes.Checked = False

        ElseIf rbS92.Checked = True And rbHV.Checked = True And rbMetric.Checked = True Then

            rb63.Enabled = True
            rb83.Enabled = True
            rb93.Enabled = True
            rb119.Enabled = True
            rb128.Enabled = True
            rb160.Enabled = True
            rb210.Enabled = True
            rb255.Enabled = True
            rbAllSizes.Enabled = False
            rbAllSizes.Checked = False

        ElseIf rbS92.Checked = True And rbFixed.Checked = True And rbMetric.Checked = True Then

            rb63.Enabled = True
            rb83.Enabled = True
            rb93.Enabled = True
            rb119.Enabled = True
            rb128.Enabled = True
            rb160.Enabled = True
            rb210.Enabled = True
            rb255.Enabled = True
            rbAllSizes.Enabled = False
            rbAllSizes.Checked = False

        End If
    End Sub

    ''' <summary>
    ''' There is no Checked test, so this runs on every change of rbS92. Imperial is enabled again
    ''' because rbS98 disables it.
    ''' </summary>
    Private Sub rbS92_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbS92.CheckedChanged
        lblActSeries.Text = "S92/93"
        rbImperial.Enabled = True
        ActSeriesRBSelect()
    End Sub

    ''' <summary>
    ''' S98 is metric only. Checking rbMetric runs its handler, which calls S54Clear and
    ''' ActSeriesRBSelect and leads to All Sizes being checked. This also runs when rbS98 turns off,
    ''' because there is no Checked test.
    ''' </summary>
    Private Sub rbS98_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbS98.CheckedChanged
        lblActSeries.Text = "S98"
        rbMetric.Checked = True
        rbImperial.Enabled = False
        rbImperial.Checked = False
        ActSeriesRBSelect()
    End Sub

    ''' <summary>
    ''' A change of activator type can change which S92 sizes are offered, so the size buttons are
    ''' worked out again.
    ''' </summary>
    Private Sub rbAdjustabile_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbAdjustabile.CheckedChanged
        ActSeriesRBSelect()
    End Sub

    ''' <summary>
    ''' Same as for Adjustable: the size buttons are recomputed with High Visibility in or out.
    ''' </summary>
    Private Sub rbHV_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbHV.CheckedChanged
        ActSeriesRBSelect()
    End Sub

    ''' <summary>
    ''' Same as for Adjustable: the size buttons are recomputed with Assembly in or out.
    ''' </summary>
    Private Sub rbAssembly_CheckedChanged(sender As Object, e As System.EventArgs) Handles rbAssembly.CheckedChanged
        ActSeriesRBSelect()
    End Sub
#End Region

End Class
