' Writes one kit block of a parts list into a late-bound worksheet object, starting at a
' caller-supplied anchor cell. The block is built from the actuator size, temperature trim, module
' size, action and override selections on the form. A title goes in the anchor cell. Each later
' row holds a module label, a part number and a fixed "1 Qty" in the next three columns. Part
' numbers come from a Seal_Kit_Details lookup, and for actions C and D also from a second
' SR_Override_Kit lookup. Both queries run through FillData on conValve, and only the first
' returned row of each is used.
Imports System
Imports System.Data
Imports System.Math
Imports Microsoft.VisualBasic
Imports System.Drawing.Printing

Partial Public Class frmConfigurator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills cells relative to (rowNo, colNo): the title goes at the anchor, labels in colNo+1,
    ''' part numbers in colNo+2 and quantities in colNo+3. For example, with rowNo=10 and colNo=2,
    ''' the title goes to Cells(10,2) and the TM row to Cells(11,3..5). The block takes three to
    ''' five rows depending on the action and override. ObjSheet is typed Object, so every Cells
    ''' assignment is late-bound and resolved at run time.
    ''' </summary>
    Private Sub GetSealKit(ByVal rowNo As Integer, ByVal colNo As Integer, ByVal ObjSheet As Object)

        ' When the kit checkbox is off, nothing is queried and no cell is touched, so the sheet
        ' keeps whatever the caller already wrote there.
        If cb_Kit.Checked = True Then
            Dim dsSealKit As DataSet
            Dim strSql As String

            ' The SQL is built by string concatenation. Every free-text value has its apostrophes
            ' doubled so it stays inside its quoted literal; for example, a size text of O'B
            ' becomes 'O''B'.
            strSql = "Select * from Seal_Kit_Details "
            strSql = strSql & " where Model = '" & txtActuatorSize.Text.Trim().Replace("'", "''") & "'"

            ' Maps the one-letter temperature trim S/H/L to the stored text value of the Atcuator
            ' column. Any other code adds no condition, so rows of every temperature for the model
            ' can match, and row 0 is then whichever comes first.
            If LabTempTrim.Text.Trim = "S" Then
                strSql = strSql & " and Atcuator = '" & "Standard" & "'"
            ElseIf LabTempTrim.Text.Trim = "H" Then
                strSql = strSql & " and Atcuator = '" & "High Temperature" & "'"
            ElseIf LabTempTrim.Text.Trim = "L" Then
                strSql = strSql & " and Atcuator = '" & "Low Temperature" & "'"
            End If

            ' Double-quote characters are stripped before the apostrophes are doubled, so a size
            ' shown as 4" is matched as '4'.
            strSql = strSql & " and [Size] = '" & cmbPmod.Text.Trim().Replace("""", String.Empty).Replace("'", "''") & "'"

            ' The result of FillData is used directly, and the following checks look only at its
            ' tables and rows.
            dsSealKit = FillData(strSql, conValve)

            ' Both guards must pass before anything is written. When no kit row matches, even the
            ' title cell stays empty.
            If dsSealKit.Tables.Count > 0 Then
                ' If several rows match, only Rows(0) is read throughout the method.
                If dsSealKit.Tables(0).Rows.Count > 0 Then

                    ' The seal-kit and repair-kit radio buttons choose which set of columns to
                    ' read. If neither is checked, nothing is written even though a row was found.
                    If rb_SealKit.Checked = True Then
                        ObjSheet.Cells(rowNo, colNo) = "Seal Kit"

                        ' Actions C and D get three module rows (TM, PM, SM), and the override
                        ' line then goes one row lower at rowNo+4.
                        If LabAction.Text.Trim = "C" Or LabAction.Text.Trim = "D" Then 'Added on 220908
                            ObjSheet.Cells(rowNo + 1, colNo + 1) = "TM"
                            ObjSheet.Cells(rowNo + 2, colNo + 1) = "PM"
                            ObjSheet.Cells(rowNo + 3, colNo + 1) = "SM" 'End of Addition 220908

                            ObjSheet.Cells(rowNo + 1, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("Torque_Module_SEAL_KIT").ToString().Trim()
                            ObjSheet.Cells(rowNo + 2, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("PRESSURE_MODULE_SEAL_KIT").ToString().Trim()
                            ObjSheet.Cells(rowNo + 3, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("SPRING_MODULE_SEAL_KIT").ToString().Trim() 'Added on 180908

                            ' Quantity is a fixed literal for every module line and is not read
                            ' from the data.
                            ObjSheet.Cells(rowNo + 1, colNo + 3) = "1 Qty" 'Added on 220908
                            ObjSheet.Cells(rowNo + 2, colNo + 3) = "1 Qty"
                            ObjSheet.Cells(rowNo + 3, colNo + 3) = "1 Qty" 'End of Addition 220908

                            'Added part for SR/DA override kit on 200908
                            Dim dsSR_OverrideKit As DataSet

                            ' The override part for C/D actions comes from a separate table, keyed
                            ' on model, temperature and the spring label LabSmod rather than the
                            ' module size used above.
                            strSql = "Select * from SR_Override_Kit "
                            strSql = strSql & " where Model  = '" & txtActuatorSize.Text.Trim().Replace("'", "''") & "'"

                            ' Same S/H/L mapping as the kit query, but this table's column is
                            ' spelled Actuator.
                            If LabTempTrim.Text.Trim = "S" Then
                                strSql = strSql & " and Actuator = '" & "Standard" & "'"
                            ElseIf LabTempTrim.Text.Trim = "H" Then
                                strSql = strSql & " and Actuator = '" & "High Temperature" & "'"
                            ElseIf LabTempTrim.Text.Trim = "L" Then
                                strSql = strSql & " and Actuator = '" & "Low Temperature" & "'"
                            End If

                            strSql = strSql & " and Spring = '" & LabSmod.Text.Trim().Replace("'", "''") & "'"

                            dsSR_OverrideKit = FillData(strSql, conValve)

                            ' The empty first branch means that when no override row matches, the
                            ' OVR line is skipped and the block ends at rowNo+3. The ElseIf chain
                            ' also does nothing for override codes other than J, G and H.
                            If dsSR_OverrideKit.Tables(0).Rows.Count = 0 Then
                            ElseIf LabOvrRd.Text.Trim = "J" Then
                                ' If the override column holds "NA" or "Contact Factory", that
                                ' text is still written as the part number, but the quantity cell
                                ' is left blank. For example, with J and "NA", row +4 shows OVR
                                ' and NA with no "1 Qty".
                                If dsSR_OverrideKit.Tables(0).Rows(0).Item("Jack_Screw_Direct_Drive_SR").ToString().Trim() = "NA" Or dsSR_OverrideKit.Tables(0).Rows(0).Item("Jack_Screw_Direct_Drive_SR").ToString().Trim() = "Contact Factory" Then
                                    ObjSheet.Cells(rowNo + 4, colNo + 1) = "OVR"
                                    ObjSheet.Cells(rowNo + 4, colNo + 2) = dsSR_OverrideKit.Tables(0).Rows(0).Item("Jack_Screw_Direct_Drive_SR").ToString().Trim()
                                Else
                                    ' The label and part-number writes match the branch above;
                                    ' only this branch adds the quantity cell.
                                    ObjSheet.Cells(rowNo + 4, colNo + 1) = "OVR"
                                    ObjSheet.Cells(rowNo + 4, colNo + 2) = dsSR_OverrideKit.Tables(0).Rows(0).Item("Jack_Screw_Direct_Drive_SR").ToString().Trim()
                                    ObjSheet.Cells(rowNo + 4, colNo + 3) = "1 Qty"
                                End If
                            ElseIf LabOvrRd.Text.Trim = "G" Then
                                ' G reads the bevel-gear column, with the same NA/Contact Factory
                                ' rule for leaving the quantity blank.
                                If dsSR_OverrideKit.Tables(0).Rows(0).Item("Jack_Screw_Bevel_Gear_Drive_SR").ToString().Trim() = "NA" Or dsSR_OverrideKit.Tables(0).Rows(0).Item("Jack_Screw_Bevel_Gear_Drive_SR").ToString().Trim() = "Contact Factory" Then
                                    ObjSheet.Cells(rowNo + 4, colNo + 1) = "OVR"
                                    ObjSheet.Cells(rowNo + 4, colNo + 2) = dsSR_OverrideKit.Tables(0).Rows(0).Item("Jack_Screw_Bevel_Gear_Drive_SR").ToString().Trim()
                                Else
                                    ObjSheet.Cells(rowNo + 4, colNo + 1) = "OVR"
                                    ObjSheet.Cells(rowNo + 4, colNo + 2) = dsSR_OverrideKit.Tables(0).Rows(0).Item("Jack_Screw_Bevel_Gear_Drive_SR").ToString().Trim()
                                    ObjSheet.Cells(rowNo + 4, colNo + 3) = "1 Qty"
                                End If
                            ElseIf LabOvrRd.Text.Trim = "H" Then
                                ' H reads the hydraulic column, with the same blank-quantity rule.
                                If dsSR_OverrideKit.Tables(0).Rows(0).Item("Hydraulic_Override_SR").ToString().Trim() = "NA" Or dsSR_OverrideKit.Tables(0).Rows(0).Item("Hydraulic_Override_SR").ToString().Trim() = "Contact Factory" Then
                                    ObjSheet.Cells(rowNo + 4, colNo + 1) = "OVR"
                                    ObjSheet.Cells(rowNo + 4, colNo + 2) = dsSR_OverrideKit.Tables(0).Rows(0).Item("Hydraulic_Override_SR").ToString().Trim()
                                Else
                                    ObjSheet.Cells(rowNo + 4, colNo + 1) = "OVR"
                                    ObjSheet.Cells(rowNo + 4, colNo + 2) = dsSR_OverrideKit.Tables(0).Rows(0).Item("Hydraulic_Override_SR").ToString().Trim()
                                    ObjSheet.Cells(rowNo + 4, colNo + 3) = "1 Qty"
                                End If
                            End If
                        ElseIf LabAction.Text.Trim = "A" Then 'Added on 290908
                            ' Action A has only TM and PM, so its override line sits at rowNo+3,
                            ' directly under PM.
                            ObjSheet.Cells(rowNo + 1, colNo + 1) = "TM"
                            ObjSheet.Cells(rowNo + 2, colNo + 1) = "PM"
                            ObjSheet.Cells(rowNo + 1, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("Torque_Module_SEAL_KIT").ToString().Trim()
                            ObjSheet.Cells(rowNo + 2, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("PRESSURE_MODULE_SEAL_KIT").ToString().Trim()
                            ObjSheet.Cells(rowNo + 1, colNo + 3) = "1 Qty"
                            ObjSheet.Cells(rowNo + 2, colNo + 3) = "1 Qty"

                            ' For action A, the override part is read from the DA columns of the
                            ' kit row already loaded, not from a second query. It always gets "1
                            ' Qty", with no NA/Contact Factory check.
                            If LabOvrRd.Text.Trim = "J" Then
                                ObjSheet.Cells(rowNo + 3, colNo + 1) = "OVR"
                                ObjSheet.Cells(rowNo + 3, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("Jack_Screw_Direct_Drive_DA").ToString().Trim()
                                ObjSheet.Cells(rowNo + 3, colNo + 3) = "1 Qty"
                            ElseIf LabOvrRd.Text.Trim = "G" Then
                                ObjSheet.Cells(rowNo + 3, colNo + 1) = "OVR"
                                ObjSheet.Cells(rowNo + 3, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("Jack_Screw_Bevel_Gear_Drive_DA").ToString().Trim()
                                ObjSheet.Cells(rowNo + 3, colNo + 3) = "1 Qty"
                            ElseIf LabOvrRd.Text.Trim = "H" Then
                                ObjSheet.Cells(rowNo + 3, colNo + 1) = "OVR"
                                ObjSheet.Cells(rowNo + 3, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("Hydraulic_Override_DA").ToString().Trim()
                                ObjSheet.Cells(rowNo + 3, colNo + 3) = "1 Qty"
                            End If
                        ElseIf LabAction.Text.Trim = "B" Then
                            ' Action B writes only the TM and PM rows and never an override line,
                            ' whatever LabOvrRd holds.
                            ObjSheet.Cells(rowNo + 1, colNo + 1) = "TM"
                            ObjSheet.Cells(rowNo + 2, colNo + 1) = "PM"
                            ObjSheet.Cells(rowNo + 1, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("Torque_Module_SEAL_KIT").ToString().Trim()
                            ObjSheet.Cells(rowNo + 2, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("PRESSURE_MODULE_SEAL_KIT").ToString().Trim()
                            ObjSheet.Cells(rowNo + 1, colNo + 3) = "1 Qty"
                            ObjSheet.Cells(rowNo + 2, colNo + 3) = "1 Qty"
                        End If
                    ElseIf rb_RepairKit.Checked = True Then
                        ' The repair-kit branch repeats the seal-kit layout row for row, but reads
                        ' the *_REPAIR_KIT columns for the module part numbers.
                        ObjSheet.Cells(rowNo, colNo) = "Repair Kit"

                        ' C/D repair layout: TM, PM and SM at rows +1 to +3, with the override
                        ' looked up afterwards for row +4.
                        If LabAction.Text.Trim = "C" Or LabAction.Text.Trim = "D" Then 'Added on 220908
                            ObjSheet.Cells(rowNo + 1, colNo + 1) = "TM"
                            ObjSheet.Cells(rowNo + 2, colNo + 1) = "PM"
                            ObjSheet.Cells(rowNo + 3, colNo + 1) = "SM" 'End of addition 220908
                            ObjSheet.Cells(rowNo + 1, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("Torque_Module_REPAIR_KIT").ToString().Trim()
                            ObjSheet.Cells(rowNo + 2, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("PRESSURE_MODULE_REPAIR_KIT").ToString().Trim()
                            ObjSheet.Cells(rowNo + 3, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("SPRING_MODULE_REPAIR_KIT").ToString().Trim() 'Added on 180908
                            ObjSheet.Cells(rowNo + 1, colNo + 3) = "1 Qty" 'Added on 220908
                            ObjSheet.Cells(rowNo + 2, colNo + 3) = "1 Qty"
                            ObjSheet.Cells(rowNo + 3, colNo + 3) = "1 Qty" 'End of addition 220908

                            'Added part for SR/DA override kit on 200908
                            Dim dsSR_OverrideKit As DataSet

                            ' The override query and the cells it fills are identical to the
                            ' seal-kit branch, so the OVR line does not depend on the kit type
                            ' chosen.
                            strSql = "Select * from SR_Override_Kit "
                            strSql = strSql & " where Model  = '" & txtActuatorSize.Text.Trim().Replace("'", "''") & "'"

                            If LabTempTrim.Text.Trim = "S" Then
                                strSql = strSql & " and Actuator = '" & "Standard" & "'"
                            ElseIf LabTempTrim.Text.Trim = "H" Then
                                strSql = strSql & " and Actuator = '" & "High Temperature" & "'"
                            ElseIf LabTempTrim.Text.Trim = "L" Then
                                strSql = strSql & " and Actuator = '" & "Low Temperature" & "'"
                            End If

                            strSql = strSql & " and Spring = '" & LabSmod.Text.Trim().Replace("'", "''") & "'"

                            dsSR_OverrideKit = FillData(strSql, conValve)

                            ' No matching override row, or an override code other than J/G/H,
                            ' leaves row +4 untouched.
                            If dsSR_OverrideKit.Tables(0).Rows.Count = 0 Then
                            ElseIf LabOvrRd.Text.Trim = "J" Then
                                ' As in the seal branch, "NA" or "Contact Factory" is written
                                ' without a quantity.
                                If dsSR_OverrideKit.Tables(0).Rows(0).Item("Jack_Screw_Direct_Drive_SR").ToString().Trim() = "NA" Or dsSR_OverrideKit.Tables(0).Rows(0).Item("Jack_Screw_Direct_Drive_SR").ToString().Trim() = "Contact Factory" Then
                                    ObjSheet.Cells(rowNo + 4, colNo + 1) = "OVR"
                                    ObjSheet.Cells(rowNo + 4, colNo + 2) = dsSR_OverrideKit.Tables(0).Rows(0).Item("Jack_Screw_Direct_Drive_SR").ToString().Trim()
                                Else
                                    ObjSheet.Cells(rowNo + 4, colNo + 1) = "OVR"
                                    ObjSheet.Cells(rowNo + 4, colNo + 2) = dsSR_OverrideKit.Tables(0).Rows(0).Item("Jack_Screw_Direct_Drive_SR").ToString().Trim()
                                    ObjSheet.Cells(rowNo + 4, colNo + 3) = "1 Qty"
                                End If
                            ElseIf LabOvrRd.Text.Trim = "G" Then
                                ' Bevel-gear override for repair kits, same blank-quantity rule.
                                If dsSR_OverrideKit.Tables(0).Rows(0).Item("Jack_Screw_Bevel_Gear_Drive_SR").ToString().Trim() = "NA" Or dsSR_OverrideKit.Tables(0).Rows(0).Item("Jack_Screw_Bevel_Gear_Drive_SR").ToString().Trim() = "Contact Factory" Then
                                    ObjSheet.Cells(rowNo + 4, colNo + 1) = "OVR"
                                    ObjSheet.Cells(rowNo + 4, colNo + 2) = dsSR_OverrideKit.Tables(0).Rows(0).Item("Jack_Screw_Bevel_Gear_Drive_SR").ToString().Trim()
                                Else
                                    ObjSheet.Cells(rowNo + 4, colNo + 1) = "OVR"
                                    ObjSheet.Cells(rowNo + 4, colNo + 2) = dsSR_OverrideKit.Tables(0).Rows(0).Item("Jack_Screw_Bevel_Gear_Drive_SR").ToString().Trim()
                                    ObjSheet.Cells(rowNo + 4, colNo + 3) = "1 Qty"
                                End If
                            ElseIf LabOvrRd.Text.Trim = "H" Then
                                ' Hydraulic override for repair kits, same blank-quantity rule.
                                If dsSR_OverrideKit.Tables(0).Rows(0).Item("Hydraulic_Override_SR").ToString().Trim() = "NA" Or dsSR_OverrideKit.Tables(0).Rows(0).Item("Hydraulic_Override_SR").ToString().Trim() = "Contact Factory" Then
                                    ObjSheet.Cells(rowNo + 4, colNo + 1) = "OVR"
                                    ObjSheet.Cells(rowNo + 4, colNo + 2) = dsSR_OverrideKit.Tables(0).Rows(0).Item("Hydraulic_Override_SR").ToString().Trim()
                                Else
                                    ObjSheet.Cells(rowNo + 4, colNo + 1) = "OVR"
                                    ObjSheet.Cells(rowNo + 4, colNo + 2) = dsSR_OverrideKit.Tables(0).Rows(0).Item("Hydraulic_Override_SR").ToString().Trim()
                                    ObjSheet.Cells(rowNo + 4, colNo + 3) = "1 Qty"
                                End If
                            End If


                        ElseIf LabAction.Text.Trim = "A" Then ' Added on 290908
                            ' Action A repair rows use the repair columns for TM and PM.
                            ObjSheet.Cells(rowNo + 1, colNo + 1) = "TM"
                            ObjSheet.Cells(rowNo + 2, colNo + 1) = "PM"
                            ObjSheet.Cells(rowNo + 1, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("Torque_Module_REPAIR_KIT").ToString().Trim()
                            ObjSheet.Cells(rowNo + 2, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("PRESSURE_MODULE_REPAIR_KIT").ToString().Trim()
                            ObjSheet.Cells(rowNo + 1, colNo + 3) = "1 Qty"
                            ObjSheet.Cells(rowNo + 2, colNo + 3) = "1 Qty"

                            ' The DA override columns are the same ones the seal branch reads, so
                            ' action A shows the same OVR part for both kit types.
                            If LabOvrRd.Text.Trim = "J" Then
                                ObjSheet.Cells(rowNo + 3, colNo + 1) = "OVR"
                                ObjSheet.Cells(rowNo + 3, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("Jack_Screw_Direct_Drive_DA").ToString().Trim()
                                ObjSheet.Cells(rowNo + 3, colNo + 3) = "1 Qty"
                            ElseIf LabOvrRd.Text.Trim = "G" Then
                                ObjSheet.Cells(rowNo + 3, colNo + 1) = "OVR"
                                ObjSheet.Cells(rowNo + 3, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("Jack_Screw_Bevel_Gear_Drive_DA").ToString().Trim()
                                ObjSheet.Cells(rowNo + 3, colNo + 3) = "1 Qty"
                            ElseIf LabOvrRd.Text.Trim = "H" Then
                                ObjSheet.Cells(rowNo + 3, colNo + 1) = "OVR"
                                ObjSheet.Cells(rowNo + 3, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("Hydraulic_Override_DA").ToString().Trim()
                                ObjSheet.Cells(rowNo + 3, colNo + 3) = "1 Qty"
                            End If
                        ElseIf LabAction.Text.Trim = "B" Then
                            ' Action B repair writes TM and PM only, ending the block at rowNo+2.
                            ObjSheet.Cells(rowNo + 1, colNo + 1) = "TM"
                            ObjSheet.Cells(rowNo + 2, colNo + 1) = "PM"
                            ObjSheet.Cells(rowNo + 1, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("Torque_Module_REPAIR_KIT").ToString().Trim()
                            ObjSheet.Cells(rowNo + 2, colNo + 2) = dsSealKit.Tables(0).Rows(0).Item("PRESSURE_MODULE_REPAIR_KIT").ToString().Trim()
                            ObjSheet.Cells(rowNo + 1, colNo + 3) = "1 Qty"
                            ObjSheet.Cells(rowNo + 2, colNo + 3) = "1 Qty"
                        End If
                    End If

                End If
            End If
        End If

    End Sub

End Class
