' Holds the valve actuator sizing form's load and close handlers, the selection handlers for
' customer, brand, valve model and first filter, and SetAllTorques, which turns a base valve
' torque into six displayed torque values. Load sets the application culture to en-US, fixes the
' date format, resets the sizing variables and fills the brand, actuator and pressure lists, so
' later formatting with CurrentCulture follows en-US rules. Selection cascades downward: brand
' refills valve models, model refills filters and sizes, and filter1 refills filter2 and sizes.
' Each step first clears the torque, S92 and other results computed from the earlier choice. The
' shared field sizefield, chosen from sizeunit, names the inch or mm column that the size queries
' read, and each quote in user text is doubled before it goes into a SQL literal.
Imports System.Data.SqlClient
Imports System.Globalization
Imports ActuatorSizing.modPublicConstants
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

#Region "Variable used in Multi Form"


#End Region
#Region "FORM CODES..."


    ''' <summary>
    ''' Fills six torque boxes from the base torque strtrq and the ONOFF factor row for valve type
    ''' btype. Box 1 takes BREAK_CLOSE, boxes 2 and 5 take RUN, box 3 END_OPEN, box 4 BREAK_OPEN and
    ''' box 6 SEATING. A factor whose text is exactly "0" means strtrq is used unscaled. For the
    ''' brand named in the code, the MCU factor is added to every value, and with the trunnion model
    ''' boxes 2 and 5 take tq1 instead of a factored value.
    ''' </summary>
    Private Sub SetAllTorques(ByVal strtrq As String, ByVal btype As String, ByVal safetyfactor As String, ByVal TxtBox1 As TextBox, ByVal TxtBox2 As TextBox, ByVal TxtBox3 As TextBox, ByVal TxtBox4 As TextBox, ByVal TxtBox5 As TextBox, ByVal TxtBox6 As TextBox)
        Dim i As Integer
        Dim tq1 As Integer
        Dim sq As String
        Dim dstq As DataSet

        Try

            ' An empty valve type skips everything, so the boxes keep whatever they held before.
            If btype <> "" Then ' Added on 11/13/2012

                'Start. For checking trunnion break tq. Also use sizing files. Added on 2/15/2013

                If cmbValveModel.Text = "1B (Trunnion)" Then
                    ' Reads one torque from column [740 psig] for tid 637 at the chosen size.
                    ' sizefield must already name the inch or mm column, and the first row in
                    ' SortOrder is used. An empty result makes Rows(0) throw, which the Catch
                    ' below reports.
                    sq = "select [740 psig] from ValveTorques where " & sizefield & " = '" & Me.cmbVSize.Text.Replace("'", "''") & "' and tid =637 Order by SortOrder"

                    dstq = FillData(sq, conValve)
                    If strTrqUnit = "Nm" Then

                        ' 0.1129848 converts lb-in to Nm, so a stored 1000 becomes 112.98, which
                        ' CInt rounds to 113.
                        i = CInt(CDec(Val(dstq.Tables(0).Rows(0)(0).ToString()) * 0.1129848))

                        ' tq1 is 65 percent of the reading. Assigning to an Integer rounds, so 113
                        ' gives 73.45, which is stored as 73.
                        tq1 = i * 0.65
                    ElseIf strTrqUnit = "Lb-in" Then
                        ' The stored number is used as read, so 1000 gives a tq1 of 650.
                        i = Val(dstq.Tables(0).Rows(0)(0).ToString())

                        tq1 = i * 0.65

                    Else
                        ' Any other unit leaves tq1 at 0. In the brand branch, trunnion boxes 2
                        ' and 5 then show only the added MCU factor.
                        MessageBox.Show(" ERROR : Invalid torque unit for the Selected Valve at ValveTorques TABLE !!! ")
                    End If
                End If

                ' The query selects one factor row per valve type for on/off duty. Only the first
                ' row is read below, and its columns are addressed by index 0 to 4 in the order
                ' they are selected.
                Dim dst As DataSet = Nothing
                'Start Added on 3-19-2010
                dst = FillData("select BREAK_CLOSE,RUN,END_OPEN,BREAK_OPEN,SEATING from TorqueFactors where APPTYPE='ONOFF' AND VTYPE='" & btype.Replace("'", "''") & "'", conValve)
                'End Added on 3-19-2010

                'Changes for ElsaTo on 22/01/2011

                If dst.Tables(0).Rows.Count = 0 Then
                    ' When the type has no factor row, the valve torque group and txtM are cleared
                    ' rather than left showing stale values.
                    ClearValues(gbxValveTorque2, "V")
                    Me.txtM.Text = ""
                ElseIf cmbProductBrand.Text = "ElsaTo" Then
                    If dst.Tables(0).Rows(0)(0).ToString <> "0" Then
                        ' Each factor is a multiplier on strtrq, plus the MCU factor for ElsaTo
                        ' only. For example, strtrq 100, factor 1.5 and MCU 20 give 170. The
                        ' "########" format rounds to a whole number, and a result of 0 comes out
                        ' as an empty string.
                        TxtBox1.Text = CDec(Val(strtrq) * Val(dst.Tables(0).Rows(0)(0).ToString()) + Val(txtMCUFactor.Text)).ToString("########", CultureInfo.CurrentCulture)

                    Else
                        ' A factor of "0" falls back to strtrq plus MCU, so strtrq 100 and MCU 20
                        ' give 120.
                        TxtBox1.Text = CDec(Val(strtrq) + Val(txtMCUFactor.Text)).ToString("########", CultureInfo.CurrentCulture) 'From CInt to Decimal for ElsaTo on 22/01/2011

                    End If

                    ' For the trunnion model, the running value in box 2 comes from the looked-up
                    ' reading, not from strtrq: tq1 650 plus MCU 20 gives 670.
                    If cmbValveModel.Text = "1B (Trunnion)" Then
                        TxtBox2.Text = CDec(tq1 + Val(Me.txtMCUFactor.Text)).ToString("########", CultureInfo.CurrentCulture)
                    ElseIf dst.Tables(0).Rows(0)(1).ToString <> "0" Then
                        TxtBox2.Text = CDec(Val(strtrq) * Val(dst.Tables(0).Rows(0)(1).ToString()) + Val(txtMCUFactor.Text)).ToString("########", CultureInfo.CurrentCulture)

                    Else
                        TxtBox2.Text = CDec(Val(strtrq) + Val(txtMCUFactor.Text)).ToString("########", CultureInfo.CurrentCulture) 'From CInt to Decimal for ElsaTo on 22/01/2011

                    End If

                    If dst.Tables(0).Rows(0)(2).ToString <> "0" Then
                        TxtBox3.Text = CDec(Val(strtrq) * Val(dst.Tables(0).Rows(0)(2).ToString()) + Val(txtMCUFactor.Text)).ToString("########", CultureInfo.CurrentCulture)

                    Else
                        TxtBox3.Text = CDec(Val(strtrq) + Val(txtMCUFactor.Text)).ToString("########", CultureInfo.CurrentCulture) 'From CInt to Decimal for ElsaTo on 22/01/2011

                    End If


                    If dst.Tables(0).Rows(0)(3).ToString <> "0" Then
                        TxtBox4.Text = CDec(Val(strtrq) * Val(dst.Tables(0).Rows(0)(3).ToString()) + Val(txtMCUFactor.Text)).ToString("########", CultureInfo.CurrentCulture)

                    Else
                        TxtBox4.Text = CDec(Val(strtrq) + Val(txtMCUFactor.Text)).ToString("########", CultureInfo.CurrentCulture) 'From CInt to Decimal for ElsaTo on 22/01/2011

                    End If


                    ' Box 5 repeats box 2's rule and column 1, so the two boxes hold the same
                    ' value.
                    If cmbValveModel.Text = "1B (Trunnion)" Then
                        TxtBox5.Text = CDec(tq1 + Val(Me.txtMCUFactor.Text)).ToString("########", CultureInfo.CurrentCulture)
                    ElseIf dst.Tables(0).Rows(0)(1).ToString <> "0" Then
                        TxtBox5.Text = CDec(Val(strtrq) * Val(dst.Tables(0).Rows(0)(1).ToString()) + Val(txtMCUFactor.Text)).ToString("########", CultureInfo.CurrentCulture)

                    Else
                        TxtBox5.Text = CDec(Val(strtrq) + Val(txtMCUFactor.Text)).ToString("########", CultureInfo.CurrentCulture) 'From CInt to Decimal for ElsaTo on 22/01/2011

                    End If

                    ' Column 4, SEATING, feeds box 6.
                    If dst.Tables(0).Rows(0)(4).ToString <> "0" Then
                        TxtBox6.Text = CDec(Val(strtrq) * Val(dst.Tables(0).Rows(0)(4).ToString()) + Val(txtMCUFactor.Text)).ToString("########", CultureInfo.CurrentCulture)

                    Else
                        TxtBox6.Text = CDec(Val(strtrq) + Val(txtMCUFactor.Text)).ToString("########", CultureInfo.CurrentCulture) 'From CInt to Decimal for ElsaTo on 22/01/2011

                    End If

                    ' Each non-empty box is passed through Decimal and back to text. Empty boxes
                    ' come from a zero result and are skipped, because Convert.ToDecimal cannot
                    ' parse an empty string.
                    If TxtBox1.Text.Trim <> String.Empty Then
                        TxtBox1.Text = Convert.ToDecimal(TxtBox1.Text).ToString()
                    End If

                    If TxtBox2.Text.Trim <> String.Empty Then
                        TxtBox2.Text = Convert.ToDecimal(TxtBox2.Text).ToString()
                    End If

                    If TxtBox3.Text.Trim <> String.Empty Then
                        TxtBox3.Text = Convert.ToDecimal(TxtBox3.Text).ToString()
                    End If

                    If TxtBox4.Text.Trim <> String.Empty Then
                        TxtBox4.Text = Convert.ToDecimal(TxtBox4.Text).ToString()
                    End If

                    If TxtBox5.Text.Trim <> String.Empty Then
                        TxtBox5.Text = Convert.ToDecimal(TxtBox5.Text).ToString()
                    End If

                    If TxtBox6.Text.Trim <> String.Empty Then
                        TxtBox6.Text = Convert.ToDecimal(TxtBox6.Text).ToString()
                    End If
                Else
                    If dst.Tables(0).Rows.Count > 0 Then

                        If dst.Tables(0).Rows(0)(0).ToString <> "0" Then
                            ' Same rule as the ElsaTo branch, but without the MCU factor. For
                            ' example, strtrq 100 and factor 1.5 give 150.
                            TxtBox1.Text = CDec(Val(strtrq) * Val(dst.Tables(0).Rows(0)(0).ToString())).ToString("########", CultureInfo.CurrentCulture)

                        Else
                            TxtBox1.Text = CDec(Val(strtrq)).ToString("########", CultureInfo.CurrentCulture) 'From CInt to Decimal for ElsaTo on 22/01/2011

                        End If

                        If dst.Tables(0).Rows(0)(1).ToString <> "0" Then
                            TxtBox2.Text = CDec(Val(strtrq) * Val(dst.Tables(0).Rows(0)(1).ToString())).ToString("########", CultureInfo.CurrentCulture)

                        Else
                            TxtBox2.Text = CDec(Val(strtrq)).ToString("########", CultureInfo.CurrentCulture) 'From CInt to Decimal for ElsaTo on 22/01/2011

                        End If

                        If dst.Tables(0).Rows(0)(2).ToString <> "0" Then
                            TxtBox3.Text = CDec(Val(strtrq) * Val(dst.Tables(0).Rows(0)(2).ToString())).ToString("########", CultureInfo.CurrentCulture)

                        Else
                            TxtBox3.Text = CDec(Val(strtrq)).ToString("########", CultureInfo.CurrentCulture) 'From CInt to Decimal for ElsaTo on 22/01/2011

                        End If

                        If dst.Tables(0).Rows(0)(3).ToString <> "0" Then
                            TxtBox4.Text = CDec(Val(strtrq) * Val(dst.Tables(0).Rows(0)(3).ToString())).ToString("########", CultureInfo.CurrentCulture)

                        Else
                            TxtBox4.Text = CDec(Val(strtrq)).ToString("########", CultureInfo.CurrentCulture) 'From CInt to Decimal for ElsaTo on 22/01/2011

                        End If

                        ' As in the brand branch, box 5 reuses the RUN column, here without the
                        ' MCU factor.
                        If dst.Tables(0).Rows(0)(1).ToString <> "0" Then
                            TxtBox5.Text = CDec(Val(strtrq) * Val(dst.Tables(0).Rows(0)(1).ToString())).ToString("########", CultureInfo.CurrentCulture)

                        Else
                            TxtBox5.Text = CDec(Val(strtrq)).ToString("########", CultureInfo.CurrentCulture) 'From CInt to Decimal for ElsaTo on 22/01/2011

                        End If


                        If dst.Tables(0).Rows(0)(4).ToString <> "0" Then
                            TxtBox6.Text = CDec(Val(strtrq) * Val(dst.Tables(0).Rows(0)(4).ToString())).ToString("########", CultureInfo.CurrentCulture)


                        Else
                            TxtBox6.Text = CDec(Val(strtrq)).ToString("########", CultureInfo.CurrentCulture) 'From CInt to Decimal for ElsaTo on 22/01/2011

                        End If

                        If TxtBox1.Text.Trim <> String.Empty Then
                            TxtBox1.Text = Convert.ToDecimal(TxtBox1.Text).ToString()
                        End If

                        If TxtBox2.Text.Trim <> String.Empty Then
                            TxtBox2.Text = Convert.ToDecimal(TxtBox2.Text).ToString()
                        End If

                        If TxtBox3.Text.Trim <> String.Empty Then
                            TxtBox3.Text = Convert.ToDecimal(TxtBox3.Text).ToString()
                        End If

                        If TxtBox4.Text.Trim <> String.Empty Then
                            TxtBox4.Text = Convert.ToDecimal(TxtBox4.Text).ToString()
                        End If

                        If TxtBox5.Text.Trim <> String.Empty Then
                            TxtBox5.Text = Convert.ToDecimal(TxtBox5.Text).ToString()
                        End If

                        If TxtBox6.Text.Trim <> String.Empty Then
                            TxtBox6.Text = Convert.ToDecimal(TxtBox6.Text).ToString()
                        End If


                    Else
                        ClearValues(gbxValveTorque2, "V")
                        Me.txtM.Text = ""
                    End If
                End If
            End If

        Catch ex As Exception
            ' Any failure, including a missing row in either lookup, shows the message and stack
            ' trace. Boxes already written before the failure keep their new values.
            MessageBox.Show(ex.Message & ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub frmValveActuatorSizing_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    ''' <summary>
    ''' Sets up defaults in a fixed order: culture, then radio and date defaults, sizing variables,
    ''' unit labels and placeholder texts. The drop-down lists are filled only after the units and
    ''' sizefield are set.
    ''' </summary>
    Private Sub frmValveActuatorSizing_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        sLoad = "Page Load"
        ' Sets the current thread's culture to en-US. Later number parsing and the CurrentCulture
        ' formats in SetAllTorques then use a dot as the decimal separator, whatever the machine's
        ' settings.
        Application.CurrentCulture = New CultureInfo("EN-US")

        frmConfigurator.clsPropertyInstance.UnitType = String.Empty   'changed for configurator integration

        rbS92.Checked = True
        Me.dtpDate.Format = DateTimePickerFormat.Custom
        PictureBox.Visible = True
        Me.cmbValveDisplay.Text = "3 Values" 'Changes for ElsaTo on 11/01/2011

        ' The date format follows strCurCulture, not the culture set above: German and Italian get
        ' dots and all others get slashes.
        If (SizingVariables.strCurCulture = "de-DE" Or SizingVariables.strCurCulture = "it-IT") Then
            Me.dtpDate.CustomFormat = "dd.MM.yyyy"
        Else
            Me.dtpDate.CustomFormat = "dd/MM/yyyy"
        End If
        rbtnSR.Checked = True
        rbtnClock.Checked = True 'Changes for ElsaTo on 11/01/2011
        rbNonPED.Checked = True
        rbPED.Checked = False
        rbtnClock.Visible = True 'Changes for ElsaTo on 21/01/2011
        rbtnCounterClock.Visible = True 'Changes for ElsaTo on 21/01/2011
        rbtnSingleCyl.Visible = False ' Changes for ElsaTo on 21/01/2011
        rbtnDualCyl.Visible = False ' Changes for ElsaTo on 21/01/2011

        InitialSizingVariables(cmbCustomer, cmbProjectName, txtItemNo, txtTagNo, dtpDate, txtRevision)

        InitialUnitLabels(prunit, trqunit, sizeunit)
        ' sizeunit is known once InitialUnitLabels has run. Any value other than inch or mm leaves
        ' sizefield unchanged.
        If sizeunit = "inch" Then
            sizefield = "[size_inch]"
        ElseIf sizeunit = "mm" Then
            sizefield = "[size_mm]"
        End If

        ' The dependent combos start at NONE until a brand and model are chosen.
        cmbValveModel.Text = "NONE"   ' added on 12/26/2013 for BLB
        cmbFilter1.Text = "NONE" ' added on 12/26/2013 for BLB
        cmbFilter2.Text = "NONE"        ' added on 12/26/2013 for BLB
        cmbVSize.Text = "NONE"        ' added on 12/26/2013 for BLB

        FillProductBrandDropList()
        FillActuatorDropList()
        FillSupplyPressure()
        FillSupplyPressureS92()

        btnSave.Visible = False

        DisplayActuatorControls()
        LabMASTmsg.Text = "Enter MAST Value"
        LabMASTmsg2.Text = "(if known)"
        LabMASTmsg2.Visible = True

        ClearS92Content()
        ClearElsaTo() 'Changes for ElsaTo on 13/01/2011
        Label38.Visible = False
        Label39.Visible = False

        ' The active unit system is shown by checking its radio button and colouring it red.
        If (modPublicConstants.strPSelection = "Metric") Then
            Me.rbMetric.Checked = True
            Me.rbMetric.ForeColor = Color.Red
        Else
            Me.rbImperial.Checked = True
            Me.rbImperial.ForeColor = Color.Red
        End If

    End Sub

    ''' <summary>
    ''' Resets shared state when the form closes (unit type, sizing variables and the MDI button
    ''' highlight), then clears formInstance so it no longer refers to this closed form.
    ''' </summary>
    Private Sub frmValveActuatorSizing_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        frmConfigurator.clsPropertyInstance.UnitType = String.Empty 'Added for bug 4217
        ClearSizingVariables()
        frmMDIAutoSize.HighLightButton("") 'Added on 2/16/2017

        formInstance = Nothing
    End Sub

    ''' <summary>
    ''' Closing raises FormClosed, which runs the reset above.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Close()
    End Sub

    Private Sub cmbCustomer_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim ds As DataSet
        Dim dr As DataRow

        ' Loads the projects of the customer whose name matches the combo text. If the subquery
        ' returns more than one cid, the query fails.
        ds = FillData("select projectname from tb_projects where cid=(select cid from tb_customers where CustomerName='" & cmbCustomer.Text.Replace("'", "''") & "')", conValve)
        cmbProjectName.Items.Clear()
        For Each dr In ds.Tables(0).Rows
            ' Skips duplicate project names, so each name appears once.
            If cmbProjectName.Items.Contains(dr(0).ToString()) = False Then
                cmbProjectName.Items.Add(dr(0).ToString)
            End If

        Next

        ' A single project is selected directly. Several projects get a SELECT placeholder at
        ' index 0, with the text set back to the stored PROJECTNAME. No projects shows NONE.
        If cmbProjectName.Items.Count > 0 Then
            If cmbProjectName.Items.Count = 1 Then
                cmbProjectName.SelectedIndex = 0
            Else
                cmbProjectName.Items.Insert(0, "SELECT")
                cmbProjectName.Text = PROJECTNAME
            End If
        Else
            cmbProjectName.Text = "NONE"   ' added on 12/26/2013 for BLB
        End If
    End Sub

    Private Sub cmbProjectName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Stores the choice in PROJECTNAME, which the customer handler restores when it refills
        ' the list.
        PROJECTNAME = cmbProjectName.Text
    End Sub

    ''' <summary>
    ''' Resets everything below the brand first. With chkUDOnly checked, it stops there without
    ''' refilling the model list or showing the sizing buttons.
    ''' </summary>
    Private Sub cmbProductBrand_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbProductBrand.SelectedIndexChanged
        Try

            '20150805
            ClearALL()

            If chkUDOnly.Checked = True Then
                Exit Sub
            End If
            '20150805 End

            btnAutoSizeAct.Visible = True
            btnCalcTrq.Visible = True

            FillValveModelDropList()

            ' Selects the first actuator model when the list has any items.
            If cmbActuatorModel.Items.Count > 0 Then
                Me.cmbActuatorModel.SelectedIndex = 0
            End If

            'Changes for ElsaTo on 11/01/2011

            If cmbProductBrand.Text = "ElsaTo" Then
                ' For the brand tested here, the pressure is labelled as line pressure and the
                ' factor as a total torque factor, and the safety factor is editable only with the
                ' trunnion model. Other brands always allow it.
                lbPressure.Text = "Line Pressure"
                lblFactorTxt.Text = "Total Torque Factor"
                'ElsaTo 1B style valve 01/29/2011
                If (cmbValveModel.Text.Trim = "1B (Trunnion)") Then
                    Me.cmbSFactor.Enabled = True

                Else
                    Me.cmbSFactor.Enabled = False
                End If
            Else
                lbPressure.Text = "Differential Pressure"
                lblFactorTxt.Text = "Reqd Safety Factor"
                Me.cmbSFactor.Enabled = True

            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub


    ''' <summary>
    ''' A new valve model clears everything that depends on it (valve and actuator torques, stem
    ''' material, valve type, filters, stem diameter and results), then refills the filter and size
    ''' lists.
    ''' </summary>
    Private Sub cmbValveModel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbValveModel.SelectedIndexChanged
        TxtValveTorque.Text = ""
        ClearValues(gbxValveTorque2, "V")
        Me.txtM.Enabled = False
        Me.CmbStemMat.Items.Clear()
        Me.CmbStemMat.Text = "" ' added for GL-10415 on 19 Nov 2015
        Me.txtM.Text = ""
        Me.cmbVtype.Items.Clear()
        Me.cmbFilter1.Text = "" ' added for GL-9041 on 17 oct 2015
        Me.cmbFilter2.Items.Clear() ' added for GL-9041 on 21 oct 2015

        ClearValues(grbActuatorTorque, "A")
        ClearValues(gbxValveTorque2, "V")
        ClearS92Content()
        ClearElsaTo()

        Me.txtStemDia.Text = String.Empty ' 18-12-2015

        ' Both branches set the safety factor to 1.00; only the Running label text differs.
        If cmbValveModel.Text = "Tri Lok" Or Me.cmbVtype.Text = "Tri Lok" Then
            Me.cmbSFactor.Text = "1.00"
            lblRun.Text = "Running"
        Else
            Me.cmbSFactor.Text = "1.00"
            lblRun.Text = "Running :"
        End If
        HideDisplayRows()
        FillFilters()
        FillValveSize() 'Included for bug 3506
        Dim strModel As String
        Dim strSize As String

        'Moved changes from S92 Test to here for ElsaTo 01/11/2011
        strModel = cmbValveModel.SelectedItem.ToString.Trim
        ' strSize holds the brand, not a size. Both the model and brand combos need a selected
        ' item, since this handler has no Try and ToString on Nothing would fail.
        strSize = cmbProductBrand.SelectedItem.ToString.Trim



        ' Refreshes sizefield from sizeunit before later size queries use it.
        If (sizeunit = "inch") Then
            sizefield = "[size_inch]"
        ElseIf (sizeunit = "mm") Then
            sizefield = "[size_mm]"
        End If

        ' Same rule as in the brand handler: for this brand, the safety factor is editable only
        ' with the trunnion model.
        If cmbProductBrand.Text = "ElsaTo" Then
            If (cmbValveModel.Text.Trim = "1B (Trunnion)") Then
                Me.cmbSFactor.Enabled = True

            Else
                Me.cmbSFactor.Enabled = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' A new first filter clears stem diameter, torques and results. It then fills the second
    ''' filter and sizes from tb_valveTorque when chkUDOnly is checked, and otherwise from
    ''' ValveTableNames and ValveTorques.
    ''' </summary>
    Private Sub cmbFilter1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbFilter1.SelectedIndexChanged
        Try
            txtStemDia.Text = String.Empty
            'Clear after filter change - GL-3484
            TxtValveTorque.Text = ""
            ClearValues(gbxValveTorque2, "V")
            ClearS92Content()
            ClearElsaTo()

            Me.txtM.Enabled = False
            Me.CmbStemMat.Items.Clear()
            Me.CmbStemMat.Text = ""
            Me.txtM.Text = ""
            Me.cmbVtype.Items.Clear()

            'GL-11460 20150127

            If chkUDOnly.Checked = True Then
                ' Packing materials for the chosen seat material, model and brand become the
                ' second filter's items.
                Dim ds As DataSet = FillData("select distinct PackingMaterial from tb_valveTorque where seatmaterial = '" & Me.cmbFilter1.Text.Replace("'", "''") & "' and valvemodel='" & Me.cmbValveModel.Text.Replace("'", "''") & "' and manufacturer='" & Me.cmbProductBrand.Text.Replace("'", "''") & "' order by PackingMaterial", conValve)
                AddItemToCombo(cmbFilter2, ds.Tables(0))

                ' The size query reads cmbFilter2.Text right after the refill above, so it uses
                ' whatever text AddItemToCombo leaves. Only rows with isVisible '1' are included.
                Dim strQuery As String
                'Start added on 9/30/2009
                strQuery = "select valvesize from tb_valvetorque where seatmaterial='" & Me.cmbFilter1.Text.Replace("'", "''") & "' and packingmaterial='" & cmbFilter2.Text.Replace("'", "''") & "' and packingmaterial='" & cmbFilter2.Text.Replace("'", "''") & "' and ValveModel='" & cmbValveModel.Text.Replace("'", "''") & "' and manufacturer='" & cmbProductBrand.Text.Replace("'", "''") & "'"
                'End added on 9/30/2009
                strQuery = strQuery & " and isVisible = '1' " 'added 20150127 for BUG GL-10902

                Dim dsT As DataSet

                dsT = FillData(strQuery, conValve)

                ' tb_valveTorque sizes are looked up by size_inch. For mm, each row's value is
                ' replaced in the table with its size_mm from tb_ValveSize before binding, so the
                ' combo shows mm values.
                If sizeunit = "mm" Then
                    For Each dr As DataRow In dsT.Tables(0).Rows
                        dr(0) = GetValue("select size_mm from tb_ValveSize where size_inch='" & dr(0).ToString.Replace("'", "''") & "'", conValve)

                    Next
                End If
                AddItemToCombo(Me.cmbVSize, dsT.Tables(0))

            Else
                ' Filter2Desc is the caption for a second filter. An empty caption means this
                ' brand, model and filter1 have no second filter.
                Dim strSQL As String = "select Filter2Desc from ValveTableNames where brand ='" & Me.cmbProductBrand.Text.Replace("'", "''") & "' and model='" & Me.cmbValveModel.Text.Replace("'", "''") & "' and filter1='" & Me.cmbFilter1.Text.Replace("'", "''") & "' group by Filter2Desc"
                Dim strSQL2 As String = "select Filter2 from ValveTableNames where brand ='" & Me.cmbProductBrand.Text.Replace("'", "''") & "' and model='" & Me.cmbValveModel.Text.Replace("'", "''") & "' and filter1='" & Me.cmbFilter1.Text.Replace("'", "''") & "' order by SortOrder"

                Dim strFilterDesc As String = GetValue(strSQL, conValve)
                If strFilterDesc = "" Then
                    ' Leaves a single blank, disabled second filter and loads the sizes directly
                    ' from filter1.
                    cmbFilter2.Items.Clear()
                    cmbFilter2.Items.Insert(0, "")
                    lbFilter2.Text = ""
                    cmbFilter2.Enabled = False

                    Dim strModel As String
                    Dim strSize As String
                    Dim strItemValue As String
                    Dim ds1 As DataSet
                    Dim strQuery As String
                    Dim sizeiddefault As Decimal

                    'Moved changes from S92 Test to here for ElsaTo 01/11/2011
                    strModel = cmbValveModel.SelectedItem.ToString.Trim
                    strSize = cmbProductBrand.SelectedItem.ToString.Trim
                    strItemValue = cmbFilter1.SelectedItem.ToString.Trim

                    If (sizeunit = "inch") Then
                        sizefield = "[size_inch]"
                    ElseIf (sizeunit = "mm") Then
                        sizefield = "[size_mm]"
                    End If

                    If (sizeunit = "inch") Then
                        sizefield = "[size_inch]"
                        sizeiddefault = 3
                    ElseIf (sizeunit = "mm") Then
                        sizefield = "[size_mm]"
                        sizeiddefault = 80

                    End If

                    'For S92 valve size change on 12/23/2009

                    strQuery = "select " & sizefield & " from ValveTorques where tid = (select top 1 tid from ValveTableNames where brand ='" & strSize.Replace("'", "''") & "' and model='" & strModel.Replace("'", "''") & "' and Filter1 = '" & strItemValue.Replace("'", "''") & "'  )   and isVisible = '1' order by SortOrder"

                    ' Sizes come from the first matching tid (top 1), visible rows only, ordered
                    ' by SortOrder and read from the sizefield column.
                    ds1 = FillData(strQuery, conValve)
                    ' prvsizevalue keeps the size shown before the list is reloaded.
                    prvsizevalue = cmbVSize.Text
                    ds1 = FillData(strQuery, conValve)
                    AddItemToCombo(Me.cmbVSize, ds1.Tables(0))

                Else
                    ' When there is a second filter, its caption gets a colon and it is enabled.
                    ' Its items come in SortOrder, and the size list is refilled.
                    lbFilter2.Text = strFilterDesc & " :"
                    cmbFilter2.Visible = True
                    cmbFilter2.Enabled = True

                    Dim ds As DataSet = FillData(strSQL2, conValve)
                    AddItemToCombo(cmbFilter2, ds.Tables(0))
                    FillValveSize() 'Problem in Material Selection
                End If

            End If
            ' SelectedText replaces the selected part of the edit text with SELECT. The pressure
            ' list is then emptied.
            Me.cmbVSize.SelectedText = "SELECT"
            Me.CmbDP.Items.Clear()
            Me.CmbDP.SelectedText = ""
        Catch ex As Exception
            ' Errors here, such as having no item selected in filter1, brand or model, are shown
            ' in a message box rather than thrown.
            MessageBox.Show(ex.Message & ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

#End Region

End Class
