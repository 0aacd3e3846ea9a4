' Supports the valve actuator sizing form with input clearing, a brand-specific factor dialog,
' sizing-factor derivation, a stem-diameter lookup and a factored torque table. ElsaToFactorCal
' reads the shared ApplicationFactor, FrequencyFactor and MCUFactor values, which are not set
' here. It writes the sum into cmbSFactor, and GetElsaToAddSaftyFactor later multiplies six torque
' inputs by that value, so the factor calculation has to run first. GetStemDia reads the shared
' sizeunit and sets sizefield, eStemDia and eStemDiaMM. Several methods also write straight into
' the default frmConfigurator instance, so that form always mirrors this one.
Imports System.Data.OleDb
Imports System.Globalization.CultureInfo 'Used for convert date and decimal values
Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

#Region "Declaration"
#End Region

#Region "Functions"

    ''' <summary>
    ''' Returns the selection controls to their starting state: lists emptied, the stem unit back to
    ''' inch, the factor controls hidden, and torque results cleared on both this form and
    ''' frmConfigurator.
    ''' </summary>
    Private Sub ClearALL()

        LabSelectedModel.Text = "" : SelectedActuator = ""

        TxtValveTorque.Text = ""


        ClearValues(gbxValveTorque2, "V")


        txtM.Enabled = False
        CmbStemMat.Items.Clear()
        CmbStemMat.Text = ""
        txtM.Text = ""

        cmbVtype.Items.Clear()
        cmbValveModel.Items.Clear()
        cmbVSize.Items.Clear()
        CmbDP.Items.Clear()
        CmbDP.Text = ""
        cmbFilter1.Items.Clear()
        ' Each filter list is left holding one empty entry rather than nothing at all.
        cmbFilter1.Items.Insert(0, "")
        cmbFilter2.Items.Clear()
        cmbFilter2.Items.Insert(0, "")
        ' GetStemDia checks these two radio buttons to decide whether StemDia or StemDia_MM is
        ' shown.
        rbStemInch.Checked = True
        rbStemMetric.Checked = False
        Me.txtStemDia.Text = String.Empty
        cmbFilter1.Enabled = False
        cmbFilter2.Enabled = False
        lbFilter1.Text = ""
        lbFilter2.Text = ""
        ' The factor controls stay hidden until GetFactor shows them again for the matching brand.
        ElsaToFactorControlsVisible(False)
        txtAppFactor.Text = String.Empty
        txtFrqFactor.Text = String.Empty
        txtMCUFactor.Text = String.Empty

        ClearS92Content()

        ' ClearElsaTo also empties the matching text boxes on frmConfigurator, so a reset here
        ' clears both forms.
        ClearElsaTo()
        LabSeatingPr.Text = String.Empty
        LabUnSeatingPr.Text = String.Empty
        txtStemDia.Text = String.Empty

    End Sub

    ''' <summary>
    ''' Only the brand text tested below opens the factor dialog, which is given the trimmed unit,
    ''' size and model; for any other brand the factor controls are hidden.
    ''' </summary>
    Private Sub GetFactor()
        ' Factor is valid only for ElsaTo Brand product

        'open another form only for elsato
        If cmbProductBrand.Text = "ElsaTo" Then
            Dim frm As New frmElsaToFactors
            frm.strUnit = lbSizeUnit.Text.Trim
            frm.strSize = cmbVSize.Text.Trim()
            frm.strModel = cmbValveModel.Text.Trim()
            ' ShowDialog blocks until the dialog closes, so the controls are shown only after it
            ' returns; a form shown modally is not disposed on close, hence the explicit Dispose.
            frm.ShowDialog()
            frm.Dispose()
            ElsaToFactorControlsVisible(True)
        Else
            ElsaToFactorControlsVisible(False)
        End If
    End Sub

    Private Sub ElsaToFactorControlsVisible(ByVal bVal As Boolean)
        lblAppFactor.Visible = bVal
        lblFrqFactor.Visible = bVal
        lblMCUFactor.Visible = bVal
        txtAppFactor.Visible = bVal
        txtFrqFactor.Visible = bVal
        txtMCUFactor.Visible = bVal
        TrqUnitVMCU.Visible = bVal
    End Sub

    ''' <summary>
    ''' Shows the three shared factors, using "0" for a zero value, and sets the sizing factor to
    ''' application plus frequency factor; the MCU factor is displayed but not added in.
    ''' </summary>
    Private Sub ElsaToFactorCal()
        If ApplicationFactor <> 0 Then
            txtAppFactor.Text = ApplicationFactor
        Else
            txtAppFactor.Text = "0"
        End If

        If FrequencyFactor <> 0 Then
            txtFrqFactor.Text = FrequencyFactor
        Else
            txtFrqFactor.Text = "0"
        End If

        'Actuator Selection factor when closing
        Dim actCloseFactor As Decimal
        actCloseFactor = 0
        If actCloseFactor <> 0 Then

        End If

        If MCUFactor <> 0 Then
            txtMCUFactor.Text = MCUFactor
        Else
            txtMCUFactor.Text = "0"
        End If

        Dim mcuTrq As Decimal
        Dim valveTorque As Decimal 'input value to S92
        If ComaToString(TxtValveTorque.Text) = String.Empty Then
            valveTorque = 0
        Else
            valveTorque = Convert.ToDecimal(ComaToString(TxtValveTorque.Text))
        End If


        ' Worked example: an application factor of 1.2 and a frequency factor of 0.3 give 1.5,
        ' which goes into cmbSFactor and TotalFactor. The text boxes were filled with
        ' Decimal.ToString and are parsed back under the same current culture.
        mcuTrq = Convert.ToDecimal(txtAppFactor.Text) + Convert.ToDecimal(txtFrqFactor.Text)
        ' A zero sum shows a factor of 1, so the later multiplication leaves torques unchanged;
        ' TotalFactor is not updated in this branch and keeps its earlier value.
        If mcuTrq = 0 Then
            cmbSFactor.Text = 1
        Else
            cmbSFactor.Text = mcuTrq.ToString
            TotalFactor = mcuTrq
        End If

    End Sub

    ''' <summary>
    ''' Parses the differential pressure using the current culture and retries with en-US only if
    ''' that throws; if the retry also fails (for example, on empty text), the exception reaches the
    ''' caller.
    ''' </summary>
    Private Function GetDP() As Double
        Dim test As Double

        Try
            test = Convert.ToDouble(CmbDP.Text.Trim())
        Catch ex As Exception
            'Using en-US if above not working
            test = Convert.ToDouble(CmbDP.Text.Trim(), System.Globalization.CultureInfo.CreateSpecificCulture("en-US"))
        End Try
        Return test
    End Function

    ''' <summary>
    ''' Builds a model key from the model and filter selections, then reads the matching
    ''' ValveMASTdata row for the chosen size. When exactly one row matches, the inch and mm stem
    ''' diameters go into shared fields and the diameter for the checked unit is shown on both
    ''' forms. Errors are shown in a message box.
    ''' </summary>
    Private Sub GetStemDia()
        Dim ValveBrand As String
        Dim Model As String
        Dim SelectedValve As String
        Dim Size As String
        Dim Filter1 As String, Filter2 As String
        Dim SQL As String
        Dim SelectField As String
        Dim FilterClause As String
        Dim OrderByClause As String
        Dim CNT As Integer
        Dim Stemtype, Stem_Proj As String
        Dim SQLValve As String


        Try

            'Check for valve brand selection
            ValveBrand = cmbProductBrand.Text
            Model = cmbValveModel.Text
            Filter1 = cmbFilter1.Text
            Filter2 = cmbFilter2.Text

            'Check for size unit selection need to modify
            If sizeunit = "inch" Then
                sizefield = "[size_inch]"
            ElseIf sizeunit = "mm" Then
                sizefield = "[size_mm]"
            End If

            SelectField = ""
            SQL = ""
            FilterClause = ""
            CNT = 0
            OrderByClause = ""
            Stemtype = ""
            Stem_Proj = ""

            Size = ""

            ' All eight MAST/stem-material pairs are cleared on every call, before the query runs
            ' and whatever its outcome.
            eMAST1 = ""
            eStemMat1 = ""
            eMAST2 = ""
            eStemMat2 = ""
            eMAST3 = ""
            eStemMat3 = ""
            eMAST4 = ""
            eStemMat4 = ""
            eMAST5 = ""
            eStemMat5 = ""

            eMAST6 = ""
            eStemMat6 = ""
            eMAST7 = ""
            eStemMat7 = ""
            eMAST8 = ""
            eStemMat8 = ""

            'Important to make use when updating code pieces greater care needs to be taken
            'currently Tri-lok triple offset comes in multiple 150,600,900 and triple offset comes in 1500,2500

            If cmbValveModel.Text = "Tri Lok" And (cmbFilter1.Text = "150" Or cmbFilter1.Text = "150") Then
                SelectedValve = "Tri Lok-150"
            ElseIf cmbValveModel.Text = "Tri Lok" And (cmbFilter1.Text = "300" Or cmbFilter1.Text = "300") Then
                SelectedValve = "Tri Lok-300"

            ElseIf cmbValveModel.Text = "Tri Lok" And (cmbFilter1.Text = "600" Or cmbFilter1.Text = "600") Then
                SelectedValve = "Tri Lok-600"
            ElseIf cmbValveModel.Text = "Tri Lok" And (cmbFilter1.Text = "900" Or cmbFilter1.Text = "900") Then
                SelectedValve = "Tri Lok-900"
            Else
                SelectedValve = cmbValveModel.Text
            End If

            ' This check runs after the one above and, for its model, builds an "S"-prefixed key
            ' from Filter2 instead.
            If cmbValveModel.Text = "1B (Trunnion)" And (cmbFilter2.Text = "150" Or cmbFilter2.Text = "150") Then
                SelectedValve = "S1B-150"
            ElseIf cmbValveModel.Text = "1B (Trunnion)" And (cmbFilter2.Text = "300" Or cmbFilter2.Text = "300") Then
                SelectedValve = "S1B-300"
            ElseIf cmbValveModel.Text = "1B (Trunnion)" And (cmbFilter2.Text = "600" Or cmbFilter2.Text = "600") Then
                SelectedValve = "S1B-600"
            End If


            ' With no size selected, no query runs and the stem diameter is left as it was.
            If cmbVSize.Text.Trim <> String.Empty Then

                ' Single quotes in the size and model are doubled so they stay inside the SQL
                ' string literals; sizefield chooses the inch or mm size column.
                SQLValve = "select  Model," & sizefield & ", MAST1, StemMat1, MAST2, StemMat2, MAST3, StemMat3, MAST4, StemMat4,MAST5, StemMat5,MAST6, StemMat6,MAST7, StemMat7,MAST8, StemMat8, TrqUnit, StemDia, Stem_AF_KEY, Stem_Proj, StemType, ValveMtgFlg,StemDia_MM from ValveMASTdata where " & sizefield & " = '" & cmbVSize.Text.Replace("'", "''") & "' and Model = '" & SelectedValve.Replace("'", "''") & "' Order by SortOrder"

                Dim dsvalve As DataSet = FillData(SQLValve, conValve)
                Dim RowCOUNT2 As Integer = dsvalve.Tables(0).Rows.Count

                If RowCOUNT2 = 0 Then
                    MessageBox.Show(" ERROR : NO data available for the Selected Valve at ValveMASTdata TABLE !!! ")
                    Exit Sub
                ElseIf RowCOUNT2 = 1 Then
                    CNT = RowCOUNT2

                    eStemDia = dsvalve.Tables(0).Rows(0).Item("StemDia").ToString()

                    eStemDiaMM = dsvalve.Tables(0).Rows(0).Item("StemDia_MM").ToString()

                    If rbStemInch.Checked = True Then
                        ' Index 19 is the twentieth column in the select list, which is StemDia;
                        ' adding or removing a column before it shifts this index.
                        Me.txtStemDia.Text = dsvalve.Tables(0).Rows(0).Item(19).ToString
                        frmConfigurator.TxtStemdia.Text = dsvalve.Tables(0).Rows(0).Item(19).ToString
                    ElseIf rbStemMetric.Checked = True Then
                        Me.txtStemDia.Text = dsvalve.Tables(0).Rows(0).Item("StemDia_MM").ToString
                        frmConfigurator.TxtStemdia.Text = dsvalve.Tables(0).Rows(0).Item("StemDia_MM").ToString
                    Else
                        Me.txtStemDia.Text = ""
                        frmConfigurator.TxtStemdia.Text = String.Empty
                    End If

                End If
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks the six raw and six factored torque boxes here and the same twelve boxes on
    ''' frmConfigurator.
    ''' </summary>
    Private Sub ClearElsaTo()

        txtFBOpen.Text = String.Empty
        txtFBRunning.Text = String.Empty
        txtFBEndOpen.Text = String.Empty
        txtFBClose.Text = String.Empty
        txtFBRunClose.Text = String.Empty
        txtFBEndClose.Text = String.Empty

        txtFBOpen1.Text = String.Empty
        txtFBRunning1.Text = String.Empty
        txtFBEndOpen1.Text = String.Empty
        txtFBClose1.Text = String.Empty
        txtFBRunClose1.Text = String.Empty
        txtFBEndClose1.Text = String.Empty

        'Reset Configuration parameter also
        frmConfigurator.txtFBOpen1.Text = String.Empty
        frmConfigurator.txtFBRunning1.Text = String.Empty
        frmConfigurator.txtFBEndOpen1.Text = String.Empty
        frmConfigurator.txtFBClose1.Text = String.Empty
        frmConfigurator.txtFBRunClose1.Text = String.Empty
        frmConfigurator.txtFBEndClose1.Text = String.Empty

        frmConfigurator.txtFBOpen.Text = String.Empty
        frmConfigurator.txtFBRunning.Text = String.Empty
        frmConfigurator.txtFBEndOpen.Text = String.Empty
        frmConfigurator.txtFBClose.Text = String.Empty
        frmConfigurator.txtFBRunClose.Text = String.Empty
        frmConfigurator.txtFBEndClose.Text = String.Empty

    End Sub

    ''' <summary>
    ''' Runs only when all six torque inputs are non-blank. It copies them to the raw boxes
    ''' (break-in to open, run1 to running, end to end-open, break-out to close, run2 to run-close,
    ''' seating to end-close), multiplies each by the sizing factor and mirrors both sets to
    ''' frmConfigurator.
    ''' </summary>
    Private Sub GetElsaToAddSaftyFactor()
        'For ElsaTo break in add safty factor
        If txtBreakIn.Text.Trim <> String.Empty And txtRun1.Text.Trim <> String.Empty And txtEnd.Text.Trim <> String.Empty And txtBreakOut.Text.Trim <> String.Empty And txtRun2.Text.Trim <> String.Empty And txtSeating.Text.Trim <> String.Empty Then

            txtFBOpen.Text = txtBreakIn.Text.Trim
            txtFBRunning.Text = txtRun1.Text.Trim
            txtFBEndOpen.Text = txtEnd.Text.Trim
            txtFBClose.Text = txtBreakOut.Text.Trim
            txtFBRunClose.Text = txtRun2.Text.Trim
            txtFBEndClose.Text = txtSeating.Text.Trim

            ' Text that does not convert makes Convert.ToDecimal throw, and with no handler here
            ' the exception reaches the caller.
            Dim tFBOpen As Decimal = Convert.ToDecimal(ComaToString(txtBreakIn.Text.Trim))
            Dim tFBRunning As Decimal = Convert.ToDecimal(ComaToString(txtRun1.Text.Trim))
            Dim tFBEndOpen As Decimal = Convert.ToDecimal(ComaToString(txtEnd.Text.Trim))
            Dim tFBClose As Decimal = Convert.ToDecimal(ComaToString(txtBreakOut.Text.Trim))
            Dim tFBRunClose As Decimal = Convert.ToDecimal(ComaToString(txtRun2.Text.Trim))
            Dim tFBEndClose As Decimal = Convert.ToDecimal(ComaToString(txtSeating.Text.Trim))


            Dim sFactor, open1, running1, endOpen1, close1, runClose1, endClose1 As Decimal

            If cmbSFactor.Text.Trim <> String.Empty Then
                ' A comma is read as the decimal point, then Val reads only the leading number and
                ' ignores the rest. Blank or non-numeric text gives 0, which makes every factored torque 0.
                sFactor = Convert.ToDecimal(Val(cmbSFactor.Text.Trim.Replace(",", ".")))
            Else
                sFactor = 0
            End If

            '-----To replace the factor for Traid-----

            If cmbValveModel.Text.Trim = "Traid FP" Or cmbValveModel.Text.Trim = "Traid SP" Or cmbValveModel.Text.Trim = "Traid HP" Then
                open1 = CDbl(tFBOpen) * 1.15 * CDbl(sFactor)
                running1 = CDbl(tFBRunning) * 1.15 * CDbl(sFactor)
                endOpen1 = CDbl(tFBEndOpen) * 1.15 * CDbl(sFactor)
                close1 = CDbl(tFBClose) * 1.15 * CDbl(sFactor)
                runClose1 = CDbl(tFBRunClose) * 1.15 * CDbl(sFactor)
                endClose1 = CDbl(tFBEndClose) * 1.15 * CDbl(sFactor)
            Else
                open1 = tFBOpen * sFactor
                running1 = tFBRunning * sFactor
                endOpen1 = tFBEndOpen * sFactor
                close1 = tFBClose * sFactor
                runClose1 = tFBRunClose * sFactor
                endClose1 = tFBEndClose * sFactor
            End If

            ' Decimal.ToString follows the current culture, so the decimal separator matches the
            ' user's settings.
            txtFBOpen1.Text = open1.ToString
            txtFBRunning1.Text = running1.ToString
            txtFBEndOpen1.Text = endOpen1.ToString
            txtFBClose1.Text = close1.ToString
            txtFBRunClose1.Text = runClose1.ToString
            txtFBEndClose1.Text = endClose1.ToString

            'Data copy to Configuration parameter
            frmConfigurator.txtFBOpen1.Text = txtFBOpen1.Text.Trim
            frmConfigurator.txtFBRunning1.Text = txtFBRunning1.Text.Trim
            frmConfigurator.txtFBEndOpen1.Text = txtFBEndOpen1.Text.Trim
            frmConfigurator.txtFBClose1.Text = txtFBClose1.Text.Trim
            frmConfigurator.txtFBRunClose1.Text = txtFBRunClose1.Text.Trim
            frmConfigurator.txtFBEndClose1.Text = txtFBEndClose1.Text.Trim

            frmConfigurator.txtFBOpen.Text = txtFBOpen.Text
            frmConfigurator.txtFBRunning.Text = txtFBRunning.Text.Trim
            frmConfigurator.txtFBEndOpen.Text = txtFBEndOpen.Text.Trim
            frmConfigurator.txtFBClose.Text = txtFBClose.Text.Trim
            frmConfigurator.txtFBRunClose.Text = txtFBRunClose.Text.Trim
            frmConfigurator.txtFBEndClose.Text = txtFBEndClose.Text.Trim

        End If
    End Sub

#End Region


End Class
