''' <summary>
''' Builds a valve-status-monitor part number from radio-button choices, looks up a matching
''' standard part number in a database, and turns a typed part number back into descriptions. On
''' load, the shared values ActSeries, ASize and strPSelection preset the series, size and unit.
''' Changing a radio button raises its CheckedChanged handler, and many handlers set other buttons,
''' which raises further handlers in turn. The HS, TT, SO and SC fields each collect one code
''' character, and PartNo joins them into txtVSMPartNo and VSMNO. Series, size, unit, monitor-series
''' and type changes run BracketType to enable the allowed sizes, then GetStdPartNo to query the
''' database into txtMPartNO and VSMMNO.
''' </summary>
Public Class frmS5XSensor
    Dim objPropert As New clsProperty
    'Define an instance of new form to another form 
    Private Shared formInstance As frmS5XSensor
    Public Shared objProperty As clsProperty

    'Define properties of form 
    Public Shared ReadOnly Property Instance() As frmS5XSensor
        Get
            ' Creates the form on first use. FormClosed sets formInstance back to Nothing, so a
            ' closed form is never handed out again.
            If formInstance Is Nothing Then
                formInstance = New frmS5XSensor()
            End If
            Return formInstance
        End Get
    End Property
    Public Shared ReadOnly Property clsPropertyInstance() As clsProperty
        Get
            ' Created lazily and shared by all instances. Unlike formInstance it is not reset on
            ' close; FormClosed only empties its UnitType.
            If objProperty Is Nothing Then
                objProperty = New clsProperty()
            End If

            Return objProperty
        End Get
    End Property
    ''' <summary>
    ''' One code character each for the composed part number. Empty means not chosen yet, and PartNo
    ''' turns empty into "X".
    ''' </summary>
    Dim HS As String = String.Empty
    Dim TT As String = String.Empty
    Dim SO As String = String.Empty
    Dim SC As String = String.Empty

    'loading process to display Form 
    Private Sub frmS5XSensor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Setting Checked on a series button raises that button's handler, which resets unit,
        ' type, monitor and size choices before the label is set here. Any ActSeries other than
        ' the two listed leaves the buttons as they are.
        lblActUnit.Text = strPSelection
        If ActSeries = "S98" Then
            rbS92.Checked = False
            rbS98.Checked = True
            lblActSeries.Text = ActSeries
        ElseIf ActSeries = "S92/93" Then
            rbS92.Checked = True
            rbS98.Checked = False
            lblActSeries.Text = ActSeries
        End If
        ' Checking All Sizes raises its handler, which replaces this label with the button's
        ' caption and runs the lookup.
        If lblActSeries.Text = "S98" Then
            lblActSize.Text = "All Sizes"
            rbAllSizes.Checked = True
            rbAllSizes.Enabled = True
        ElseIf lblActSeries.Text = "S92/93" Then
            ' An empty size defaults to 63. Each matching value checks its size button, whose
            ' handler copies the caption into lblActSize and runs the lookup. A value outside the
            ' list checks no size button here.
            Dim strASize As String = ASize.Trim
            If String.IsNullOrEmpty(strASize) Then
                lblActSize.Text = "63"
                rb63.Checked = True
            End If
            If strASize = "63" Then
                rb63.Checked = True
            End If
            If strASize = "83" Then
                rb83.Checked = True
            End If
            If strASize = "93" Then
                rb93.Checked = True
            End If
            If strASize = "119" Then
                rb119.Checked = True
            End If
            If strASize = "128" Then
                rb128.Checked = True
            End If
            If strASize = "160" Then
                rb160.Checked = True
            End If
            If strASize = "210" Then
                rb210.Checked = True
            End If
            If strASize = "255" Then
                rb255.Checked = True
            End If
            rbAllSizes.Enabled = False
        End If

        ' Also covers a label left unset because ActSeries matched neither series.
        If lblActSeries.Text <> "S98" Then
            rbAllSizes.Enabled = False
        End If
    End Sub

    'To create valves and sensors part no 
    Private Sub PartNo()
        ' After this call an unset code is "X" rather than empty, and it stays "X" until a handler
        ' assigns it again.
        If String.IsNullOrEmpty(HS) Then HS = "X"
        If String.IsNullOrEmpty(TT) Then TT = "X"
        If String.IsNullOrEmpty(SO) Then SO = "X"
        If String.IsNullOrEmpty(SC) Then SC = "X"

        ' While lblPartNo shows an "X", it is coloured red and the composed number is not updated.
        If lblPartNo.Text.Contains("X") Then
            lblPartNo.ForeColor = Drawing.Color.Red
        Else
            ' Example: HS "B", TT "5", SO "C", SC "4" gives "5B0005-126C4536", 15 characters. HS
            ' is at index 1, TT at 5, SO at 10, SC at 11, and "536" at 12 to 14, the same
            ' positions btnView_Click reads.
            If HS <> "X" And TT <> "X" And SO <> "X" And SC <> "X" Then
                txtVSMPartNo.ForeColor = Drawing.Color.Green
                txtVSMPartNo.Text = "5" & HS & "000" & TT & "-126" & SO & SC & "536"
                VSMNO = "5" & HS & "000" & TT & "-126" & SO & SC & "536"
            Else
                ' If any code is still "X", both the text box and VSMNO are emptied, so no partial
                ' number is kept.
                txtVSMPartNo.ForeColor = Drawing.Color.Black
                txtVSMPartNo.Text = ""
                VSMNO = ""
            End If

        End If
    End Sub
  
    'To access salection of HS
    Private Sub rbHSA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbHSA.CheckedChanged
        ' This handler does not test Checked, so it runs on uncheck as well as check. HS "A"
        ' allows only the two-switch count, so every count button is unchecked and only rbSC2
        ' stays visible.
        HS = "A"
        SC = ""
        SOVisible()
        rbSC2.Visible = True
        rbSC2.Checked = False
        rbSC3.Visible = False
        rbSC3.Checked = False
        rbSC4.Visible = False
        rbSC4.Checked = False
        rbSC5.Visible = False
        rbSC5.Checked = False
        rbSC6.Visible = False
        rbSC6.Checked = False
        PartNo()

    End Sub

    Private Sub rbHSB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbHSB.CheckedChanged
        ' HS "B" shows all five switch counts. They are unchecked so that a count chosen under the
        ' other housing is not kept.
        HS = "B"
        SC = ""
        SOVisible()
        rbSC2.Visible = True
        rbSC2.Checked = False
        rbSC3.Visible = True
        rbSC3.Checked = False
        rbSC4.Visible = True
        rbSC4.Checked = False
        rbSC5.Visible = True
        rbSC5.Checked = False
        rbSC6.Visible = True
        rbSC6.Checked = False
        PartNo()
    End Sub

    'To access salection of TT
    Private Sub rbImperial_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbImperial.CheckedChanged
        ' TT becomes empty only when neither unit is checked, as after Clear. Switching from one
        ' unit to the other keeps TT set. Unit affects which sizes BracketType enables, so the
        ' sizes are refreshed before the lookup.
        If rbImperial.Checked = True Then
            TT = "0"
        ElseIf rbMetric.Checked = False Then
            TT = String.Empty
        End If
        PartNo()
        BracketType()
        GetStdPartNo()
    End Sub

    Private Sub rbMetric_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMetric.CheckedChanged
        If rbMetric.Checked = True Then
            TT = "5"
        ElseIf rbImperial.Checked = False Then
            TT = String.Empty
        End If
        PartNo()
        BracketType()
        GetStdPartNo()
    End Sub

    'To access salection of SO
    Private Sub rbSOA_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSOA.CheckedChanged
        ' A, B and S need a mechanical switch; C, D, E, F, G, R and the J button need proximity. A
        ' code that does not fit the chosen family clears SO and the composed number.
        If rbMechanical.Checked = True And rbSOA.Checked = True Then
            SO = "A"
        Else
            SO = String.Empty
            txtVSMPartNo.Text = ""
            VSMNO = ""
        End If
        PartNo()
    End Sub

    Private Sub rbSOB_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSOB.CheckedChanged
        If rbMechanical.Checked = True And rbSOB.Checked = True Then
            SO = "B"
        Else
            SO = String.Empty
            txtVSMPartNo.Text = ""
            VSMNO = ""
        End If
        PartNo()
    End Sub

    Private Sub rbSOC_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSOC.CheckedChanged
        If rbProximity.Checked = True And rbSOC.Checked = True Then
            SO = "C"
        Else
            SO = String.Empty
            txtVSMPartNo.Text = ""
            VSMNO = ""
        End If
        PartNo()
    End Sub

    Private Sub rbSOD_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSOD.CheckedChanged
        If rbProximity.Checked = True And rbSOD.Checked = True Then
            SO = "D"
        Else
            SO = String.Empty
            txtVSMPartNo.Text = ""
            VSMNO = ""
        End If
        PartNo()
    End Sub

    Private Sub rbSOE_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSOE.CheckedChanged
        If rbProximity.Checked = True And rbSOE.Checked = True Then
            SO = "E"
        Else
            SO = String.Empty
            txtVSMPartNo.Text = ""
            VSMNO = ""
        End If
        PartNo()
    End Sub

    Private Sub rbSOF_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSOF.CheckedChanged
        If rbProximity.Checked = True And rbSOF.Checked = True Then
            SO = "F"
        Else
            SO = String.Empty
            txtVSMPartNo.Text = ""
            VSMNO = ""
        End If
        PartNo()
    End Sub

    Private Sub rbSOG_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSOG.CheckedChanged
        If rbProximity.Checked = True And rbSOG.Checked = True Then
            SO = "G"
        Else
            SO = String.Empty
            txtVSMPartNo.Text = ""
            VSMNO = ""
        End If
        PartNo()
    End Sub

    Private Sub rbSOR_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSOR.CheckedChanged
        If rbProximity.Checked = True And rbSOR.Checked = True Then
            SO = "R"
        Else
            SO = String.Empty
            txtVSMPartNo.Text = ""
            VSMNO = ""
        End If
        PartNo()
    End Sub

    Private Sub rbSOJ_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSOJ.CheckedChanged
        If rbProximity.Checked = True And rbSOJ.Checked = True Then
            ' The J button produces code "K", which btnView_Click decodes as the reed switch.
            SO = "K"
        Else
            SO = String.Empty
            txtVSMPartNo.Text = ""
            VSMNO = ""
        End If
        PartNo()
    End Sub

    Private Sub rbSOS_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSOS.CheckedChanged
        If rbMechanical.Checked = True And rbSOS.Checked = True Then
            SO = "S"
        Else
            SO = String.Empty
            txtVSMPartNo.Text = ""
            VSMNO = ""
        End If
        PartNo()
    End Sub

    'To access salection of SC
    Private Sub rbSC2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSC2.CheckedChanged
        ' Checked is not tested, so unchecking this button, for example from the HS handlers, also
        ' assigns its count to SC.
        SC = "2"
        PartNo()
    End Sub

    Private Sub rbSC3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSC3.CheckedChanged
        SC = "3"
        PartNo()
    End Sub

    Private Sub rbSC4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSC4.CheckedChanged
        SC = "4"
        PartNo()
    End Sub

    Private Sub rbSC5_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSC5.CheckedChanged
        SC = "5"
        PartNo()
    End Sub

    Private Sub rbSC6_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSC6.CheckedChanged
        SC = "6"
        PartNo()
    End Sub

    Private Sub btnClear_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClear.Click
        ' Clears the decode input and its descriptions only; the composed and looked-up part
        ' numbers are left alone.
        txtPartNo.Text = ""
        lblHS.Text = ""
        lblTT.Text = ""
        lblSO.Text = ""
        lblSC.Text = ""
        lblBM.Text = ""
    End Sub

    Private Sub btnView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnView.Click
        ' Labels are blanked first so that an early exit below does not leave descriptions from a
        ' previous decode.
        PartNoClear()
        ' Whitespace-only input passes this test but then fails the length test, because the text
        ' is trimmed there to zero length.
        If String.IsNullOrEmpty(txtPartNo.Text) Then
            MessageBox.Show("Enter The Part Number is Empty...")
            Exit Sub
        ElseIf txtPartNo.Text.Trim.Length < 15 Then
            MessageBox.Show("Invalid Part Number...")
            Exit Sub
        End If

        ' Letter positions 1 and 10 are upper-cased before comparing; the digit positions are
        ' compared as typed. A code that is not recognised shows a single space.
        Dim Decode As String = UCase(txtPartNo.Text.Trim.Substring(1, 1))
        If Decode = "A" Then
            lblHS.Text = "Type 4, 4X, IP66/67, Max 2 Switches"
        ElseIf Decode = "B" Then
            lblHS.Text = "Type 4, 4X, IP66/67, Max 6 Switches"
        Else
            lblHS.Text = " "
        End If

        Dim Decode1 As String = txtPartNo.Text.Trim.Substring(5, 1)
        If Decode1 = "0" Then
            lblTT.Text = "Imperial"
        ElseIf Decode1 = "5" Then
            lblTT.Text = "Metric"
        Else
            lblTT.Text = " "
        End If

        Dim Decode5 As String = UCase(txtPartNo.Text.Trim.Substring(10, 1))
        If Decode5 = "A" Then
            lblSO.Text = "SPDT Mechanical Switch"
        ElseIf Decode5 = "B" Then
            lblSO.Text = "SPDT Mechanical Gold Plated Switch"
        ElseIf Decode5 = "C" Then
            lblSO.Text = "PNP N.O., 3-Wire Switch"
        ElseIf Decode5 = "D" Then
            lblSO.Text = "NPN N.O., 3-Wire Switch"
        ElseIf Decode5 = "E" Then
            lblSO.Text = "PNP N.C., 3-Wire Switch"
        ElseIf Decode5 = "F" Then
            lblSO.Text = "140V, 2-Wire Switch"
        ElseIf Decode5 = "G" Then
            lblSO.Text = "250V, 2-Wire Switch"
        ElseIf Decode5 = "K" Then
            lblSO.Text = "SPDT REED Switch"
        ElseIf Decode5 = "R" Then
            lblSO.Text = "NPN N.C., 3-Wire Switch"
        ElseIf Decode5 = "S" Then
            lblSO.Text = "DPDT-DB Mechanical Switch"
        Else
            lblSO.Text = " "
        End If

        Dim Decode3 As String = txtPartNo.Text.Trim.Substring(11, 1)
        If Decode3 = "2" Then
            lblSC.Text = "2 Switches"
        ElseIf Decode3 = "3" Then
            lblSC.Text = "3 Switches, Independent"
        ElseIf Decode3 = "4" Then
            lblSC.Text = "4 Switches, Independent"
        ElseIf Decode3 = "5" Then
            lblSC.Text = "4 Switches (2 Independent,2 Auxiliary)"
        ElseIf Decode3 = "6" Then
            lblSC.Text = "6 Switches (4 Independent,2 Auxiliary)"
        Else
            lblSC.Text = " "
        End If

        ' The three-character suffix at index 12 is the "536" that PartNo always appends.
        Dim Decode4 As String = txtPartNo.Text.Trim.Substring(12, 3)
        If Decode4 = "536" Then
            lblBM.Text = "Polyester-coated Die Cast Aluminum"
        Else
            lblBM.Text = " "
        End If
    End Sub

    ''' <summary>
    ''' Uses a single space instead of an empty string, the same value the decoder shows for an
    ''' unrecognised code.
    ''' </summary>
    Public Sub PartNoClear()
        lblHS.Text = " "
        lblTT.Text = " "
        lblSO.Text = " "
        lblSC.Text = " "
        lblBM.Text = " "
    End Sub

    'To access salection of Mechanical or Proximity Switch 
    Private Sub rbMechanical_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbMechanical.CheckedChanged
        ' Runs on every change of either switch family, so the switch-option buttons are refreshed
        ' whenever the family changes.
        SOVisible()

    End Sub

    Private Sub rbProximity_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbProximity.CheckedChanged
        SOVisible()
    End Sub

    Private Sub SOVisible()
        ' Offers options by switch family and housing: mechanical with A offers A and B,
        ' mechanical with B adds S, and proximity with either housing offers C, D, E, F, G, R and
        ' J. Each branch empties SO and unchecks the options it resets, so the user must pick a
        ' switch again. If no family or no housing is checked, nothing changes.
        If rbMechanical.Checked = True And rbHSA.Checked = True Then
            SO = ""
            rbSOA.Visible = True
            rbSOA.Checked = False
            rbSOB.Visible = True
            rbSOB.Checked = False
            rbSOC.Visible = False
            rbSOC.Checked = False
            rbSOD.Visible = False
            rbSOD.Checked = False
            rbSOE.Visible = False
            rbSOE.Checked = False
            rbSOF.Visible = False
            rbSOF.Checked = False
            rbSOG.Visible = False
            rbSOG.Checked = False
            rbSOR.Visible = False
            rbSOR.Checked = False
            rbSOJ.Visible = False
            rbSOJ.Checked = False
            rbSOS.Visible = False
            rbSOS.Checked = False
        ElseIf rbProximity.Checked = True And rbHSA.Checked = True Then
            SO = ""
            rbSOC.Visible = True
            rbSOC.Checked = False
            rbSOD.Visible = True
            rbSOD.Checked = False
            rbSOE.Visible = True
            rbSOE.Checked = False
            rbSOF.Visible = True
            rbSOF.Checked = False
            rbSOG.Visible = True
            rbSOG.Checked = False
            rbSOR.Visible = True
            rbSOR.Checked = False
            rbSOA.Visible = False
            rbSOA.Checked = False
            rbSOB.Visible = False
            rbSOB.Checked = False
            rbSOJ.Visible = True
            rbSOJ.Checked = False
            rbSOS.Visible = False
            rbSOS.Checked = False
        ElseIf rbMechanical.Checked = True And rbHSB.Checked = True Then
            SO = ""
            rbSOA.Visible = True
            rbSOA.Checked = False
            rbSOB.Visible = True
            rbSOB.Checked = False
            rbSOJ.Visible = False
            rbSOJ.Checked = False
            rbSOS.Visible = True
            rbSOC.Visible = False
            rbSOC.Checked = False
            rbSOD.Visible = False
            rbSOD.Checked = False
            rbSOE.Visible = False
            rbSOE.Checked = False
            rbSOF.Visible = False
            rbSOF.Checked = False
            rbSOG.Visible = False
            rbSOG.Checked = False
            rbSOR.Visible = False
            rbSOR.Checked = False
        ElseIf rbProximity.Checked = True And rbHSB.Checked = True Then
            SO = ""
            rbSOC.Visible = True
            rbSOC.Checked = False
            rbSOD.Visible = True
            rbSOD.Checked = False
            rbSOE.Visible = True
            rbSOE.Checked = False
            rbSOF.Visible = True
            rbSOF.Checked = False
            rbSOG.Visible = True
            rbSOG.Checked = False
            rbSOR.Visible = True
            rbSOR.Checked = False
            rbSOA.Visible = False
            rbSOA.Checked = False
            rbSOB.Visible = False
            rbSOB.Checked = False
            rbSOJ.Visible = True
            rbSOJ.Checked = False
            rbSOS.Visible = False
            rbSOS.Checked = False

        End If
    End Sub

    Private Sub rbS5A_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbS5A.CheckedChanged
        ' Monitor series S5A selects housing A, whose handler refreshes the switch options.
        ' Unchecking S5A moves the housing to B. Clear unchecks both series buttons, so a checked
        ' one ends with housing B selected.
        If rbS5A.Checked = True Then
            rbHSA.Checked = True
            GetStdPartNo()
        Else
            rbHSA.Checked = False
            rbHSB.Checked = True
        End If
       
    End Sub

    Private Sub rbS5B_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbS5B.CheckedChanged
        ' Checking S5B selects housing B before the standard part number is looked up.
        If rbS5B.Checked = True Then
            rbHSB.Checked = True
            GetStdPartNo()
        Else
            rbHSB.Checked = True
            rbHSA.Checked = False
        End If
        
    End Sub
    Private Sub GetStdPartNo()
        ' The previous result is cleared first, so every exit below leaves the box empty.
        txtMPartNO.Text = ""
        Dim strMSeries As String = ""
        ' With no size checked and All Sizes disabled, no size is available, so the size label is
        ' emptied and no query is made.
        If rb63.Checked = False And rb83.Checked = False And rb93.Checked = False And rb119.Checked = False And rb128.Checked = False And rb160.Checked = False And rb210.Checked = False And rb255.Checked = False And rbAllSizes.Enabled = False Then
            lblActSize.Text = String.Empty
            Exit Sub
        ElseIf lblActSeries.Text.Trim <> "lblActSeries" And lblActSize.Text.Trim <> "lblActSize" And (rbImperial.Checked = True Or rbMetric.Checked = True) And (rbS5A.Checked = True Or rbS5B.Checked = True) And (rbSP.Checked = True Or rbAdjustable.Checked = True) Then
            If String.IsNullOrEmpty(lblActSeries.Text.Trim) = False Then
                ' Each fragment opens a quoted value that the next fragment closes, ending with
                ' the closing quote appended after Type. Adding or reordering clauses must keep
                ' that chain intact.
                strMSeries = "SELECT DISTINCT CalrivanPartNo FROM S5XValveStatusMonitor WHERE ActSeries='" & lblActSeries.Text.Trim
            End If
            If lblActSeries.Text = "S98" Then
                ' S98 rows are matched on the literal "All Sizes". If All Sizes was not yet
                ' checked, checking it raises its handler, which sets the size label and calls
                ' this method once more.
                strMSeries = strMSeries & "' AND Min ='All Sizes'"
                rbAllSizes.Checked = True
            Else
                ' A leftover "All Sizes" label is cleared so that only a numeric size reaches the
                ' range test.
                If lblActSize.Text.Trim = "All Sizes" Then
                    rbAllSizes.Checked = False
                    lblActSize.Text = String.Empty
                End If
                If String.IsNullOrEmpty(lblActSize.Text.Trim) = False Then
                    ' The size must fall inside the row's trimmed Min to Max range. Example: size
                    ' 93 adds "ltrim(rtrim(Min)) <=93 AND ltrim(rtrim(Max)) >= 93".
                    strMSeries = strMSeries & "' AND ltrim(rtrim(Min)) <=" & _
                        lblActSize.Text.ToString & " AND ltrim(rtrim(Max)) >= " & lblActSize.Text.ToString
                Else
                    ' No size is set, so no lookup is made.
                    Exit Sub
                End If
            End If
            ' Unit, monitor series and type are filtered by the captions of the chosen radio
            ' buttons, so changing a caption changes the query.
            If rbImperial.Checked Then
                strMSeries = strMSeries & " AND Unit='" & rbImperial.Text.ToString
            End If
            If rbMetric.Checked Then
                strMSeries = strMSeries & " AND Unit='" & rbMetric.Text.ToString
            End If
            If rbS5A.Checked Then
                strMSeries = strMSeries & "' AND MonSeries='" & rbS5A.Text.ToString
            End If
            If rbS5B.Checked Then
                strMSeries = strMSeries & "' AND MonSeries='" & rbS5B.Text.ToString
            End If
            If rbSP.Checked Then
                strMSeries = strMSeries & "' AND Type='" & rbSP.Text.ToString() + "'"
            End If
            If rbAdjustable.Checked Then
                strMSeries = strMSeries & "' AND Type='" & rbAdjustable.Text.ToString() + "'"
            End If


            ' Only the first row is used. With no rows the text box stays empty, and VSMMNO keeps
            ' whatever value it had before.
            Dim mDataSet As DataSet = FillData(strMSeries, conValve)
            If mDataSet Is Nothing Then Exit Sub
            If mDataSet.Tables.Count = 0 Then Exit Sub
            If mDataSet.Tables.Count > 0 And mDataSet.Tables(0).Rows.Count > 0 Then
                txtMPartNO.Text = mDataSet.Tables(0).Rows(0).Item("CalrivanPartNo").ToString
                VSMMNO = mDataSet.Tables(0).Rows(0).Item("CalrivanPartNo").ToString
            End If
        End If


    End Sub

    Private Sub rbAdj_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub rbNonAdj_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    'Clearing the variables on closing a form 
    Private Sub frmS5XSensor_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Resets shared sizing state and forgets the cached form, so the next Instance call builds
        ' a new form.
        clsPropertyInstance.UnitType = String.Empty
        SizingVariables.ClearSizingVariables()
        frmMDIAutoSize.HighLightButton("")
        formInstance = Nothing
    End Sub

    Private Sub rbSP_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSP.CheckedChanged
        ' Type changes which sizes are allowed, so BracketType runs before the lookup. Checked is
        ' not tested, so this runs on uncheck as well.
        BracketType()
        GetStdPartNo()
         
    End Sub
    Private Sub rbAdjustable_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbAdjustable.CheckedChanged
        BracketType()
        GetStdPartNo()
    End Sub
    Private Sub BracketType()
        ' Size availability by type and series: a fixed type with S92/93 allows sizes 63 to 128,
        ' and either type with S98 allows only All Sizes. Disabled sizes are also unchecked. If no
        ' type is checked, nothing changes.
        If rbSP.Checked = True And rbS92.Checked = True Then
            rb63.Enabled = True
            rb83.Enabled = True
            rb93.Enabled = True
            rb119.Enabled = True
            rb128.Enabled = True
            rb160.Enabled = False
            rb160.Checked = False
            rb210.Enabled = False
            rb210.Checked = False

            rb255.Checked = False
            rb255.Enabled = False
            rbAllSizes.Enabled = False
            rbAllSizes.Checked = False
        ElseIf rbSP.Checked = True And rbS98.Checked = True Then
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

        ElseIf rbAdjustable.Checked = True And rbS92.Checked = True Then
            ' For an adjustable S92/93, the chosen unit is compared with strPSelection. A matching
            ' unit enables all eight sizes. Imperial chosen while the selection is Metric enables
            ' only 255. Metric chosen while the selection is Imperial matches no branch here;
            ' S92Adjustable disables Metric for that case.
            If rbImperial.Checked = True And strPSelection = "Imperial" Then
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
            ElseIf rbMetric.Checked = True And strPSelection = "Metric" Then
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
            ElseIf rbImperial.Checked = True And strPSelection = "Metric" Then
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
                rb255.Enabled = True
                rbAllSizes.Enabled = False
                rbAllSizes.Checked = False
            End If
        ElseIf rbAdjustable.Checked = True And rbS98.Checked = True Then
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
        End If
    End Sub

    Private Sub rb63_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb63.CheckedChanged
        ' The caption becomes the size that GetStdPartNo compares against Min and Max. Checked is
        ' not tested, so this also runs when the button is unchecked.
        lblActSize.Text = rb63.Text
        GetStdPartNo()
    End Sub

    Private Sub rb83_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb83.CheckedChanged
        lblActSize.Text = rb83.Text
        GetStdPartNo()
    End Sub

    Private Sub rb93_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb93.CheckedChanged
        lblActSize.Text = rb93.Text
        GetStdPartNo()
    End Sub

    Private Sub rb119_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb119.CheckedChanged
        lblActSize.Text = rb119.Text
        GetStdPartNo()
    End Sub
    Private Sub rb128_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb128.CheckedChanged
        lblActSize.Text = rb128.Text
        GetStdPartNo()
    End Sub
    Private Sub rb160_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb160.CheckedChanged
        lblActSize.Text = rb160.Text
        GetStdPartNo()
    End Sub
    Private Sub rb210_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rb210.CheckedChanged
        lblActSize.Text = rb210.Text
        GetStdPartNo()
    End Sub
    Private Sub rb255_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rb255.CheckedChanged
        lblActSize.Text = rb255.Text
        GetStdPartNo()
    End Sub

    Private Sub rbAllSizes_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbAllSizes.CheckedChanged
        lblActSize.Text = rbAllSizes.Text
        GetStdPartNo()
    End Sub

    Private Sub rbS92_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbS92.CheckedChanged
        ' Only the newly checked state is handled here. The S98 handler has no such test.
        If rbS92.Checked = False Then Exit Sub
        ' After Clear, no unit, type or monitor series is chosen, so the lookup only empties the
        ' part-number box. 63 is checked as the default size for this series.
        Clear()
        lblActSeries.Text = "S92/93"
        rb63.Checked = True
        BracketType()
        GetStdPartNo()
        S92Adjustable()

    End Sub
    Private Sub rbS98_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbS98.CheckedChanged
        ' The size label is emptied because S98 uses All Sizes, which GetStdPartNo checks once a
        ' unit, monitor series and type are chosen.
        Clear()
        lblActSeries.Text = "S98"
        lblActSize.Text = String.Empty
        BracketType()
        GetStdPartNo()
        S92Adjustable()
    End Sub
    Private Sub Clear()
        ' Each uncheck raises that button's handler; for example, TT becomes empty once both unit
        ' buttons are off.
        rbImperial.Checked = False
        rbMetric.Checked = False
        rbSP.Checked = False
        rbAdjustable.Checked = False
        rbS5A.Checked = False
        rbS5B.Checked = False
        lblActSize.Text = String.Empty
    End Sub
    Private Sub S92Adjustable()
        ' With S92/93 and an Imperial selection, Metric is unchecked and disabled; any other
        ' combination enables it again.
        If rbS92.Checked = True And strPSelection = "Imperial" Then
            rbMetric.Checked = False
            rbMetric.Enabled = False
        Else
            rbMetric.Enabled = True
        End If
    End Sub
End Class
