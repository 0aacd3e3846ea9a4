' Copies sizing results from this form into the shared frmConfigurator and records each sizing run
' in the UserData tables on conUsers. UserDataInsert builds one INSERT from the form's controls
' and reads back the newest ActSizeID. It passes that id to UserDataPartInsert, which writes the
' matching UserDataPart row, and then refreshes the user-data list and the configurator's combo
' boxes. ReSizeAct moves to the next S98 Scotch yoke series when MOP_ReSize is set, and
' SelectAct_Click validates supply pressure before running the S98 selection. Several methods read
' and write shared state such as SelectedActuator, SelectedYoke, sLoad and sTextChange.
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.Data
Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Pushes the current sizing onto frmConfigurator by copying each label and text box one for
    ''' one: torque values, units, the A to G torque rows and their safety factors. It then sets the
    ''' brand, the supply-pressure note and the valve fields, and these depend on the valve type,
    ''' the actuator options and whether user-defined mode is checked.
    ''' </summary>
    Public Sub UpdateConfiguratorform()
        frmConfigurator.LabSelectedModel.Text = Me.LabSelectedModel.Text
        frmConfigurator.lblBreakOut.Text = Me.lblBreakOut.Text
        frmConfigurator.lblRun.Text = Me.lblRun.Text
        frmConfigurator.lblSeating.Text = Me.lblSeating.Text
        frmConfigurator.lblBreakout1.Text = Me.lblBreakout1.Text
        frmConfigurator.lblRun1.Text = Me.lblRun1.Text
        frmConfigurator.lblSeating1.Text = Me.lblSeating1.Text
        frmConfigurator.LabSeat.Text = Me.LabSeat.Text
        frmConfigurator.txtBreakIn.Text = Me.txtBreakIn.Text
        frmConfigurator.txtRun1.Text = Me.txtRun1.Text
        frmConfigurator.txtEnd.Text = Me.txtEnd.Text
        frmConfigurator.txtBreakOut.Text = Me.txtBreakOut.Text
        frmConfigurator.txtRun2.Text = Me.txtRun2.Text
        frmConfigurator.txtSeating.Text = Me.txtSeating.Text
        frmConfigurator.TUnit1.Text = Me.TUnit1.Text
        frmConfigurator.TUnit2.Text = Me.TUnit2.Text
        frmConfigurator.TUnit3.Text = Me.TUnit3.Text
        frmConfigurator.TUnit4.Text = Me.TUnit4.Text
        frmConfigurator.TUnit5.Text = Me.TUnit5.Text
        frmConfigurator.TUnit6.Text = Me.TUnit6.Text

        frmConfigurator.lbA.Text = Me.lbA.Text
        frmConfigurator.lbB.Text = Me.lbB.Text
        frmConfigurator.lbC.Text = Me.lbC.Text
        frmConfigurator.lbD.Text = Me.lbD.Text
        frmConfigurator.lbE.Text = Me.lbE.Text
        frmConfigurator.lbF.Text = Me.lbF.Text
        frmConfigurator.lbG.Text = Me.lbG.Text
        frmConfigurator.txtA.Text = Me.txtA.Text
        frmConfigurator.txtB.Text = Me.txtB.Text
        frmConfigurator.txtC.Text = Me.txtC.Text
        frmConfigurator.txtD.Text = Me.txtD.Text
        frmConfigurator.txtE.Text = Me.txtE.Text
        frmConfigurator.txtF.Text = Me.txtF.Text
        frmConfigurator.txtG.Text = Me.txtG.Text
        frmConfigurator.TUnitA.Text = Me.TUnitA.Text
        frmConfigurator.TUnitB.Text = Me.TUnitB.Text
        frmConfigurator.TUnitC.Text = Me.TUnitC.Text
        frmConfigurator.TUnitD.Text = Me.TUnitD.Text
        frmConfigurator.TUnitE.Text = Me.TUnitE.Text
        frmConfigurator.TUnitF.Text = Me.TUnitF.Text
        frmConfigurator.TUnitG.Text = Me.TUnitG.Text
        frmConfigurator.txtASF.Text = Me.txtASF.Text
        frmConfigurator.txtBSF.Text = Me.txtBSF.Text
        frmConfigurator.txtCSF.Text = Me.txtCSF.Text
        frmConfigurator.txtDSF.Text = Me.txtDSF.Text
        frmConfigurator.txtESF.Text = Me.txtESF.Text
        frmConfigurator.txtFSF.Text = Me.txtFSF.Text
        frmConfigurator.txtGSF.Text = Me.txtGSF.Text

        ' In user-defined mode the brand combo is ignored, and the shared USERDEF value is set to
        ' the same "User Defined" text.
        If chkUDOnly.Checked Then
            'fix for blank in config
            frmConfigurator.txtProductBrand.Text = "User Defined"
            USERDEF = "User Defined"
        Else
            frmConfigurator.txtProductBrand.Text = Me.cmbProductBrand.Text
        End If
        frmConfigurator.txtVtype.Text = Me.cmbVtype.Text
        frmConfigurator.txtSFactor.Text = Me.cmbSFactor.Text
        frmConfigurator.txtMAST.Text = Me.txtM.Text
        frmConfigurator.TUnitMAST.Text = Me.TUnitM.Text
        frmConfigurator.txtStemMat.Text = Me.CmbStemMat.Text
        frmConfigurator.txtSupplyPressure.Text = Me.txtSupplyPressure.Text
        frmConfigurator.LabPU1.Text = Me.lblSupplyPressUnit.Text
        ' A Tri Lok valve with spring return and counterclockwise fail gets a single "Regulate
        ' Supply Pressure" note, with the seating field hidden and cleared. A double-acting Tri
        ' Lok shows a second seating pressure field with the supply unit, and leaves its text as
        ' it is. Every other valve shows a plain supply-pressure label.
        If (Trim(cmbVtype.Text) = "Tri Lok" And (rbtnSR.Checked And rbtnCounterClock.Checked)) Then
            frmConfigurator.GroupBox5.Text = "Important Note"
            frmConfigurator.LabUnseating.Text = "Regulate Supply Pressure"
            frmConfigurator.LabSeatingPr.Text = ""
            frmConfigurator.txtSeatingPr.Text = ""
            frmConfigurator.LabPU2.Text = ""
            frmConfigurator.txtSeatingPr.Visible = False
        ElseIf (Trim(cmbVtype.Text) = "Tri Lok" And rbtnDA.Checked) Then
            frmConfigurator.GroupBox5.Text = "Important Note"
            frmConfigurator.LabUnseating.Text = "Regulate Supply Pressure-Unseating"
            frmConfigurator.LabSeatingPr.Text = "Seating"
            frmConfigurator.LabPU2.Text = Me.lblSupplyPressUnit.Text
            frmConfigurator.txtSeatingPr.Visible = True
        Else
            frmConfigurator.GroupBox5.Text = "Important Note"
            frmConfigurator.LabUnseating.Text = "Pneumatic Supply Pressure"
            frmConfigurator.LabSeatingPr.Text = ""
            frmConfigurator.txtSeatingPr.Text = ""
            frmConfigurator.LabPU2.Text = ""
            frmConfigurator.txtSeatingPr.Visible = False
        End If

        ' User-defined sizings have no valve data, so the valve fields are blanked, the valve
        ' group is hidden and the differential-pressure unit is taken from the supply-pressure
        ' unit. The actuator mounting flag is still passed on in both branches.
        If chkUDOnly.Checked Then
            'fix for blank in config
            frmConfigurator.txtVSize.Text = ""
            frmConfigurator.txtValveModel.Text = ""
            frmConfigurator.txtFilter.Text = ""
            frmConfigurator.txtDP.Text = ""
            frmConfigurator.gbValveInfo.Visible = False
            frmConfigurator.TxtStemdia.Text = ""
            frmConfigurator.txtVMtgBase.Text = ""
            frmConfigurator.DPunit.Text = Me.lblSupplyPressUnit.Text
            'fix for blank in config
            frmConfigurator.txtAMtgBase.Text = eActMtgFlg
        Else
            ' Size and unit are joined with two spaces; for example, "4" and "in" give "4  in".
            ' The two filter values are joined with " - ".
            frmConfigurator.txtVSize.Text = Me.cmbVSize.Text + "  " + Me.lbSizeUnit.Text
            frmConfigurator.txtValveModel.Text = Me.cmbValveModel.Text
            frmConfigurator.txtFilter.Text = Me.cmbFilter1.Text + " - " + Me.cmbFilter2.Text
            frmConfigurator.txtDP.Text = Me.CmbDP.Text
            frmConfigurator.gbValveInfo.Visible = True

            frmConfigurator.TxtStemdia.Text = Me.txtStemDia.Text.Trim
            frmConfigurator.txtVMtgBase.Text = eValveMtgFlg
            frmConfigurator.DPunit.Text = Me.DPunit.Text
            frmConfigurator.txtAMtgBase.Text = eActMtgFlg
        End If

    End Sub

    ''' <summary>
    ''' Re-runs actuator selection one S98 series higher when MOP_ReSize is set; otherwise it marks
    ''' the result as exceeding MOP and clears the actuator torque group.
    ''' </summary>
    Public Sub ReSizeAct()
        If (MOP_ReSize = True) Then
            Dim newSeries As Object
            ' S989 is the top series handled here, so nothing bigger is tried and the user is told
            ' to consult the factory.
            If PrevScotchYokeModel <> "S989" Then
                ' The previous selection is cleared first, so a failed reselection does not leave
                ' the old model shown.
                Me.LabSelectedModel.Text = ""
                SelectedActuator = ""
                ' The last character of the previous model is incremented; for example, "S983"
                ' gives Val("3") + 1 = 4, which becomes "S984".
                newSeries = "S98" + (Val(Strings.Right(PrevScotchYokeModel, 1)) + 1).ToString
                ' The yoke preference passed on is "Symmetric Only" when that option is checked,
                ' and "Symmetric" otherwise.
                If rbtnSymYokeOnly.Checked Then
                    SelectAct_withYokePref("Symmetric Only", newSeries)
                Else
                    SelectAct_withYokePref("Symmetric", newSeries)
                End If
            Else
                MessageBox.Show("Torque requirement out of range.  Consult factory . . . . . . ")
                newSeries = ""
            End If

        Else
            Me.LabSelectedModel.Text = "Exceeding MOP"
            SelectedActuator = ""
            ClearValues(grbActuatorTorque, "A")
        End If
    End Sub

    Private Sub Test()
        Dim someInts As Integer() = New Integer() {1, 4, 100, -100, 200, 4, 6}
        Dim maxInt As Integer = System.Int32.MinValue
        Dim minInt As Integer = System.Int32.MaxValue

        For Each number As Integer In someInts
            maxInt = Math.Max(maxInt, number)
            minInt = Math.Min(minInt, number)
        Next

        Console.WriteLine(maxInt)
        Console.WriteLine(minInt)
    End Sub
    ''' <summary>
    ''' Looks up the actuator size in dropdownoptions, skipping rows whose opttext3 is A, K or L. No
    ''' match shows gbAllowSize and sets the configurator flag LabAllowSize to "1"; any match hides
    ''' it and sets the flag to "0".
    ''' </summary>
    Private Sub CheckAvaliableSize(ByVal actSize As String)
        ' Single quotes in the size are doubled so that the value stays one SQL string literal.
        Dim ds As DataSet = FillData("select productcat,optionfilter,option,opttext1,opttext2,opttext3,optvalue1 from dropdownoptions where opttext1 = '" & Replace(actSize, "'", "''") & "' And opttext3 <>  'A' And opttext3 <>  'K' And opttext3 <>  'L'", conValve)

        If (ds.Tables(0).Rows.Count = 0) Then
            '2142 Available Size notification
            gbAllowSize.Visible = True
            frmConfigurator.LabAllowSize.Text = "1"
        Else
            gbAllowSize.Visible = False
            frmConfigurator.LabAllowSize.Text = "0"
        End If
    End Sub

    ' 2110-1, User Data changes
    Friend Sub UserDataInsert(ByVal seriesType As String)

        ' Saves the current sizing as a UserData row, links a UserDataPart row to it, and then
        ' reloads the user-data list and the configurator's option lists. Any exception during the
        ' insert is shown and ends the method.
        Dim DS As DataSet
        Dim sqlQuery As String

        Try

            ' The column list fixes the order of the values appended below; each value has to be
            ' appended in the same position as its column.
            sqlQuery = "Insert into UserData (UserDefine,ValveType,ProductBrand,ValveSeries,Filter1,Filter2,ValveSize,DifferentialPressure,UnitMeasurement,VMC,ReqSF,SteamMaterial"
            sqlQuery &= ",MAST,SupplyPressure,ActuatorType,FailSafeCondition,SymmetricYoke,ActuatorModel,SeriesType,MOP"
            sqlQuery &= ",ActuatorSize,NoSpring,ActOrientation,ManualOverride,BreaktoOpen,Running,EndtoOpen,BreaktoClose,RuntoClose,EndtoClose,PneumaticStart "
            sqlQuery &= ",ActSF1,PneumaticMin,ActSF2,PneumaticEnd,ActSF3,SpringStart,ActSF4,SpringMin,ActSF5,SpringEnd,ActSF6"

            ' Every value after the first is appended as ",'text'", trimmed in most cases and with
            ' embedded single quotes doubled.
            sqlQuery &= ") values ("
            'user Defined 
            If (chkUDOnly.Checked) Then
                ' The first value, UserDefine, has no leading comma and is 'Yes' or 'No' depending
                ' on chkUDOnly.
                sqlQuery &= "'Yes'"
            Else
                sqlQuery &= "'No'"
            End If

            'valve Type
            If (cmbVtype.Text.Trim() <> String.Empty) Then
                ' A blank valve type is stored as an empty string literal.
                sqlQuery = sqlQuery + ",'" + cmbVtype.Text.Trim().Replace("'", "''") + "'"
            Else
                sqlQuery = sqlQuery + ",'" + String.Empty + "'"
            End If
            ' product Brand 
            sqlQuery = sqlQuery + ",'" + cmbProductBrand.Text.Trim().Replace("'", "''") + "'"
            'Valve Series also  known as cmbValveModel
            sqlQuery = sqlQuery + ",'" + Me.cmbValveModel.Text.Trim().Replace("'", "''") + "'"
            ' Filter  1
            sqlQuery = sqlQuery + ",'" + Me.cmbFilter1.Text.Trim().Replace("'", "''") + "'"
            'Filter  2
            sqlQuery = sqlQuery + ",'" + Me.cmbFilter2.Text.Trim().Replace("'", "''") + "'"
            'ValveSize
            sqlQuery = sqlQuery + ",'" + Me.cmbVSize.Text.Trim().Replace("'", "''") + "'"
            'Differential Pressure 
            sqlQuery = sqlQuery + ",'" + Me.CmbDP.Text.Trim().Replace("'", "''") + "'"
            'added unidt measurment 
            sqlQuery = sqlQuery + ",'" + DPunit.Text.Trim().Replace("'", "''") + "'"
            'VMC
            sqlQuery = sqlQuery + ",'" + Me.txtVMC.Text.Trim().Replace("'", "''") + "'"
            'reqSF
            sqlQuery = sqlQuery + ",'" + Me.cmbSFactor.Text.Trim().Replace("'", "''") + "'"
            'steam Material
            sqlQuery = sqlQuery + ",'" + Me.CmbStemMat.Text.Trim().Replace("'", "''") + "'"
            'MAST 
            sqlQuery = sqlQuery + ",'" + Me.txtM.Text.Trim().Replace("'", "''") + "'"
            'supply Pressure
            sqlQuery = sqlQuery + ",'" + Me.txtSupplyPressure.Text.Trim().Replace("'", "''") + "'"
            'Actuator Type
            If (rbS98.Checked Or rbS981.Checked) Then
                ' The actuator type comes from the S98 radio pair when an S98 series is chosen,
                ' and from the S92 pair when an S92 series is chosen.
                If (rbtnSR.Checked = True) Then
                    sqlQuery &= ",'Spring Return'"
                ElseIf (rbtnDA.Checked = True) Then
                    sqlQuery &= ",'Double Acting'"
                End If

            ElseIf (rbS92.Checked Or rbS921.Checked) Then
                If (rbS92SpringRetrun.Checked = True) Then
                    sqlQuery &= ",'Spring Return'"
                ElseIf (rbS92Double.Checked = True) Then
                    sqlQuery &= ",'Double Acting'"
                End If
            End If
            'fail Safe Condition
            If (rbtnClock.Checked) Then
                ' The fail-safe value is FCW or FCCW for the rotation options, and Single or Dual
                ' for the cylinder options, checked in that order.
                sqlQuery &= ",'FCW'"
            ElseIf (rbtnCounterClock.Checked) Then
                sqlQuery &= ",'FCCW'"
            ElseIf (rbtnSingleCyl.Checked) Then
                sqlQuery &= ",'Single'"
            ElseIf (rbtnDualCyl.Checked) Then
                sqlQuery &= ",'Dual'"
            End If

            'szmbolic yoke
            If (SelectedYoke IsNot Nothing) Then
                ' SelectedYoke is stored as 'No' both when it is Nothing and when it holds the
                ' text "Nothing".
                If (SelectedYoke <> "Nothing") Then
                    sqlQuery &= ",'" & SelectedYoke.Replace("'", "''") & "'"
                Else
                    sqlQuery &= ",'No'"
                End If
            Else
                sqlQuery &= ",'No'"
            End If
            '<-- end symbolic Yoke-->------------

            'actuator modole
            sqlQuery = sqlQuery + ",'" + Me.LabSelectedModel.Text.Replace("'", "''") + "'"

            'series type update it 
            If (seriesType = "S92/93") Then
                ' For S92/93 the SeriesType column holds the S92 actuator model text, not the
                ' series name.
                sqlQuery = sqlQuery + ",'" + Me.txtS92ActModel.Text.Trim().Replace("'", "''") + "'"
            Else
                sqlQuery = sqlQuery + ",'" + Replace(seriesType, "'", "''") + "'"
            End If

            'MOP
            sqlQuery = sqlQuery + ",'" + Me.LabMOP.Text.Trim.Replace("MOP  ", String.Empty).Replace("psig", String.Empty).Replace("bar", String.Empty).Replace("'", "''") + "'"

            ' Only S92/93 fills actuator size, spring count, orientation and override; other
            ' series append empty strings so that the values still line up with the columns.
            If (seriesType = "S92/93") Then
                'Actutaor  Size
                sqlQuery = sqlQuery + ",'" + Me.txtS92ActSize.Text.Trim().Replace("'", "''") + "'"
                'NoSpring
                sqlQuery = sqlQuery + ",'" + Me.txtS92NoSpring.Text.Trim().Replace("'", "''") + "'"
                'Act Orientation 
                sqlQuery = sqlQuery + ",'" + Me.cmbS92ActOrientation.Text.Trim().Replace("'", "''") + "'"
                'manual Override 
                sqlQuery = sqlQuery + ",'" + Me.cmbS92Override.Text.Trim().Replace("'", "''") + "'"
            Else
                'Actutaor  Size
                sqlQuery = sqlQuery + ",'" + String.Empty + "'"
                'NoSpring
                sqlQuery = sqlQuery + ",'" + String.Empty + "'"
                'Act Orientation 
                sqlQuery = sqlQuery + ",'" + String.Empty + "'"
                'manual Override 
                sqlQuery = sqlQuery + ",'" + String.Empty + "'"
            End If

            'Breaktoopen
            sqlQuery = sqlQuery + ",'" + Me.txtBreakIn.Text.Trim.Replace("'", "''") + "'"
            'Running
            sqlQuery = sqlQuery + ",'" + Me.txtRun1.Text.Trim.Replace("'", "''") + "'"
            'EndtoOpen
            sqlQuery = sqlQuery + ",'" + Me.txtEnd.Text.Trim.Replace("'", "''") + "'"
            'BreaktoClose
            sqlQuery = sqlQuery + ",'" + Me.txtBreakOut.Text.Trim.Replace("'", "''") + "'"

            'RuntoClose
            sqlQuery = sqlQuery + ",'" + Me.txtRun2.Text.Trim.Replace("'", "''") + "'"
            'EndtoClose
            sqlQuery = sqlQuery + ",'" + Me.txtSeating.Text.Trim.Replace("'", "''") + "'"

            'PneumaticStart
            sqlQuery = sqlQuery + ",'" + Me.txtA.Text.Trim.Replace("'", "''") + "'"
            'ActSF1
            sqlQuery = sqlQuery + ",'" + Me.txtASF.Text.Trim.Replace("'", "''") + "'"
            'PneumaticMin
            sqlQuery = sqlQuery + ",'" + Me.txtG.Text.Trim.Replace("'", "''") + "'"
            'ActSF2
            sqlQuery = sqlQuery + ",'" + Me.txtGSF.Text.Trim.Replace("'", "''") + "'"
            'PneumaticEnd
            sqlQuery = sqlQuery + ",'" + Me.txtC.Text.Trim.Replace("'", "''") + "'"
            'ActSF3
            sqlQuery = sqlQuery + ",'" + Me.txtCSF.Text.Trim.Replace("'", "''") + "'"
            'SpringStart
            sqlQuery = sqlQuery + ",'" + Me.txtD.Text.Trim.Replace("'", "''") + "'"
            'ActSF4
            sqlQuery = sqlQuery + ",'" + Me.txtDSF.Text.Trim.Replace("'", "''") + "'"
            'SpringMin
            sqlQuery = sqlQuery + ",'" + Me.txtE.Text.Trim.Replace("'", "''") + "'"
            'ActSF5
            sqlQuery = sqlQuery + ",'" + Me.txtESF.Text.Trim.Replace("'", "''") + "'"
            'SpringEnd
            sqlQuery = sqlQuery + ",'" + Me.txtF.Text.Trim.Replace("'", "''") + "'"
            'ActSF6
            sqlQuery = sqlQuery + ",'" + Me.txtFSF.Text.Trim.Replace("'", "''") + "'"

            ' The values end with the torque rows: pneumatic start, minimum and end come from
            ' txtA, txtG and txtC, and spring start, minimum and end from txtD, txtE and txtF,
            ' each followed by its safety factor.
            sqlQuery &= ")"
            Dim NoRec As Integer = RunQuery(sqlQuery, conUsers)


        Catch ex As Exception
            ' Execution stops after the message, so the read-back below runs only when the insert
            ' succeeded.
            MessageBox.Show(ex.ToString())
            Exit Sub
        End Try


        ' Reads back the row with the highest ActSizeID and treats it as the record just inserted;
        ' its id keys UserDataPart and is shown on the configurator.
        sqlQuery = "Select ActSizeID,UserDefine,ProductBrand,ValveSeries,Filter1,Filter2,ValveSize,DifferentialPressure,UnitMeasurement"
        sqlQuery &= ",ReqSF,SteamMaterial,MAST,SupplyPressure,ActuatorType,FailSafeCondition,SymmetricYoke,ActuatorModel,SeriesType"
        sqlQuery &= " From UserData where "
        sqlQuery &= " ActSizeID = (select max(ActSizeID) from UserData)"

        DS = FillData(sqlQuery, conUsers)
        If (DS.Tables(0).Rows.Count > 0) Then
            UserDataPartInsert(DS.Tables(0).Rows(0)("ActSizeID").ToString().Trim())
            frmConfigurator.lblUserDataID.Text = DS.Tables(0).Rows(0)("ActSizeID").ToString().Trim()
            ' For S98 the configurator also writes its own part data after this form's
            ' UserDataPart row.
            If seriesType = "S98" Then frmConfigurator.UserDataPartInsert()
        Else
            ' With no row found, the configurator shows no user-data id.
            frmConfigurator.lblUserDataID.Text = String.Empty
        End If


        ' This refresh and the combo fills below run whether or not a row was read back.
        frmUserData.Instance.GetUserData()

        frmConfigurator.FillcmbTmod()
        frmConfigurator.FillcmbYokeType()
        frmConfigurator.FillcmbAction()
        frmConfigurator.FillcmbPort()
        frmConfigurator.FillcmbOvrRd()
        frmConfigurator.FillcmbMOC()
        frmConfigurator.FillcmbTempTrim()
        frmConfigurator.FillcmbCoating()

    End Sub
    ''' <summary>
    ''' Adds or updates the UserDataPart row for a user-data id, storing the S92 actuator size. The
    ''' id is placed into the SQL unquoted, so it is expected to be numeric text. An existing row
    ''' only has its ActSize updated; otherwise a row is inserted, using id 0 when the id is blank.
    ''' </summary>
    Public Sub UserDataPartInsert(ByVal strUserDataId As String)
        Dim DS As DataSet
        Dim sqlQuery As String
        sqlQuery = "Select * from UserDataPart"
        sqlQuery &= " where "
        sqlQuery &= " UserDataID = " & strUserDataId.Trim() & ""
        DS = FillData(sqlQuery, conUsers)
        If (DS.Tables(0).Rows.Count > 0) Then
            'update query 
            sqlQuery = "Update UserDataPart set "
            sqlQuery = sqlQuery + " ActSize = '" + Me.txtS92ActSize.Text.Trim().Replace("'", "''") + "'"
            sqlQuery &= " where UserDataID = " & strUserDataId.Trim() & ""
            Dim NoRec As Integer = RunQuery(sqlQuery, conUsers)

        Else
            'Insert QUERY
            sqlQuery = "Insert into  UserDataPart (UserDataID,ActSize"
            sqlQuery &= " ) Values ( "
            If (strUserDataId.Trim() <> String.Empty) Then
                sqlQuery &= "" & strUserDataId.Trim() & ""
            Else
                sqlQuery &= "0"
            End If
            If (Me.txtS92ActSize.Text.Trim() <> String.Empty) Then
                sqlQuery = sqlQuery + ",'" + Me.txtS92ActSize.Text.Trim().Replace("'", "''") + "'"
            Else
                sqlQuery = sqlQuery + ",'" + String.Empty + "'"
            End If

            sqlQuery &= ")"
            Dim NoRec As Integer = RunQuery(sqlQuery, conUsers)
        End If
    End Sub
    ''' <summary>
    ''' Runs S98 actuator selection for the current inputs and warns about any torque safety factor
    ''' below 1.0.
    ''' </summary>
    Private Sub SelectAct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SelectAct.Click

        ' Decimal commas in the safety factor are turned into periods; for example, "1,5" becomes
        ' "1.5".
        cmbSFactor.Text = cmbSFactor.Text.Replace(",", ".")
        Dim sDiff As String = Me.txtSupplyPressure.Text

        ' An empty supply pressure ends the click silently, and one containing ".." is rejected
        ' with a message.
        If String.IsNullOrEmpty(sDiff) Then
            Exit Sub
        End If

        If (sDiff.Contains("..")) Then
            MsgBox("Enter Valid Supply Pressure ", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' GetS98SelectedActuator is preceded by these shared flags and by clearing the
        ' configurator's user-data id, so that the run is treated as an S98 size selection.
        sLoad = "S98"
        sTextChange = "SelectedActSize"
        frmConfigurator.lblUserDataID.Text = String.Empty
        'S98 load
        GetS98SelectedActuator()
        frmConfigurator.cmbValveDisplay.Text = cmbValveDisplay.Text
        ' In "3 Values" mode only rows A, G and C are checked; otherwise D, E and F are checked
        ' too. Empty fields are skipped, CDbl parses the rest with the current culture, and a
        ' value below 1.0 only shows a warning without stopping the click.
        If cmbValveDisplay.Text = "3 Values" Then

            If String.IsNullOrEmpty(txtASF.Text) Then
            ElseIf CDbl(txtASF.Text) < 1.0 Then
                MsgBox("Please check Safety Factor --> " & lbA.Text & txtASF.Text, MsgBoxStyle.Critical)
            End If
            If String.IsNullOrEmpty(txtGSF.Text) Then
            ElseIf CDbl(txtGSF.Text) < 1.0 Then
                MsgBox("Please check Safety Factor --> " & lbG.Text & txtGSF.Text, MsgBoxStyle.Critical)
            End If
            If String.IsNullOrEmpty(txtCSF.Text) Then
            ElseIf CDbl(txtCSF.Text) < 1.0 Then
                MsgBox("Please check Safety Factor --> " & lbC.Text & txtCSF.Text, MsgBoxStyle.Critical)
            End If
        Else

            If String.IsNullOrEmpty(txtASF.Text) Then
            ElseIf CDbl(txtASF.Text) < 1.0 Then
                MsgBox("Please check Safety Factor --> " & lbA.Text & txtASF.Text, MsgBoxStyle.Critical)
            End If
            If String.IsNullOrEmpty(txtGSF.Text) Then
            ElseIf CDbl(txtGSF.Text) < 1.0 Then
                MsgBox("Please check Safety Factor --> " & lbG.Text & txtGSF.Text, MsgBoxStyle.Critical)
            End If
            If String.IsNullOrEmpty(txtCSF.Text) Then
            ElseIf CDbl(txtCSF.Text) < 1.0 Then
                MsgBox("Please check Safety Factor --> " & lbC.Text & txtCSF.Text, MsgBoxStyle.Critical)
            End If
            If String.IsNullOrEmpty(txtDSF.Text) Then
            ElseIf CDbl(txtDSF.Text) < 1.0 Then
                MsgBox("Please check Safety Factor --> " & lbD.Text & txtDSF.Text, MsgBoxStyle.Critical)
            End If
            If String.IsNullOrEmpty(txtESF.Text) Then
            ElseIf CDbl(txtESF.Text) < 1.0 Then
                MsgBox("Please check Safety Factor --> " & lbE.Text & txtESF.Text, MsgBoxStyle.Critical)
            End If
            If String.IsNullOrEmpty(txtFSF.Text) Then
            ElseIf CDbl(txtFSF.Text) < 1.0 Then
                MsgBox("Please check Safety Factor --> " & lbF.Text & txtFSF.Text, MsgBoxStyle.Critical)
            End If
        End If

        ' Called last, after the selection and safety-factor checks have run.
        S54andS5xClose()

    End Sub
    ''' <summary>
    ''' Returns objString unchanged unless txtBreakIn contains a digit and objString is neither
    ''' empty nor "0". In that case the value is parsed as a decimal and formatted with the "0"
    ''' pattern in the current culture; for example, "12.6" becomes "13" where "." is the decimal
    ''' separator.
    ''' </summary>
    Private Function ComaToString(ByVal objString As String) As String
        If System.Text.RegularExpressions.Regex.IsMatch(txtBreakIn.Text, "[0-9]") Then
            If objString <> String.Empty And objString <> "0" Then
                Dim val As Decimal = Convert.ToDecimal(objString).ToString("0", CultureInfo.CurrentCulture)
                objString = val.ToString()
            End If
        End If
        Return objString
    End Function

End Class
