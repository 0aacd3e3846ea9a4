''' <summary>
''' Works out a minimum air-tank size for an actuator from four inputs: actuator volume per stroke,
''' number of strokes, line pressure and actuator sizing pressure. On load, LoadActuator either
''' fills in and locks the volume and sizing pressure, using frmConfigurator's selection and the
''' Act_Volume_Details table, or unlocks them for manual entry. It then sets the unit labels for psi
''' or bar according to SPressUnit. The Calculate button runs isValidate and, only when that passes,
''' CalculateVolumeSize, which writes txtMinTankSize in gallons or litres. In bar mode the two
''' methods share ltConvertion (volume in cubic inches) and ltSupplyPressureTank/ltActSupply
''' (pressures in psi), so the formula always works in psi and cubic inches.
''' </summary>
Public Class frmVolumeTank

    ''' <summary>
    ''' Holds the one form that Instance creates the first time it is read; later reads return the
    ''' same object.
    ''' </summary>
    Private Shared formInstance As frmVolumeTank

    Public Shared ReadOnly Property Instance() As frmVolumeTank
        Get
            If formInstance Is Nothing Then
                formInstance = New frmVolumeTank()
            End If
            Return formInstance
        End Get
    End Property

    ''' <summary>
    ''' Public, so other code can assign it directly; the property below creates it lazily only
    ''' while it is still Nothing.
    ''' </summary>
    Public Shared objProperty As clsProperty

    Public Shared ReadOnly Property clsPropertyInstance() As clsProperty
        Get
            If objProperty Is Nothing Then
                objProperty = New clsProperty()
            End If
            Return objProperty
        End Get
    End Property

    Private Sub frmVolumeTank_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        LoadActuator()
    End Sub
    ''' <summary>
    ''' Used when converting the configurator's supply pressure from bar, so that Convert.ToInt32
    ''' receives a whole-number string.
    ''' </summary>
    Private Function ComaToString(ByVal objString As String) As String
        If (objString <> String.Empty) And (objString <> "0") Then
            Dim dDecimal As Decimal
            ' The "0" format rounds to a whole number with no group separators. Example:
            ' "1234.56" gives 1235. Empty and "0" are returned unchanged.
            dDecimal = CDec(Convert.ToDecimal(objString).ToString("0", System.Globalization.CultureInfo.CurrentCulture))
            objString = dDecimal.ToString
        End If
        Return objString
    End Function
    Private Sub CalculateVolumeSize()
        Dim pActSupply As Decimal
        Dim pSupplyPress As Decimal
        Dim iNoofStrks As Decimal
        Dim pActVolume As Decimal
        Dim dReqVolume As Double
        Dim dReqVolumeLt As Double
        ' Each blank input counts as 0. Non-numeric text makes Convert.ToDecimal throw, so the
        ' KeyPress filters and isValidate must come first.
        If txt_ActVolume.Text.Trim <> String.Empty Then
            pActVolume = Convert.ToDecimal(txt_ActVolume.Text.Trim)
        Else
            pActVolume = 0
        End If

        If txt_SupplyPressureTank.Text.Trim <> String.Empty Then
            pSupplyPress = Convert.ToDecimal(txt_SupplyPressureTank.Text.Trim)
        Else
            pSupplyPress = 0
        End If

        If txtActSupply.Text.Trim <> String.Empty Then
            pActSupply = Convert.ToDecimal(txtActSupply.Text.Trim)
        Else
            pActSupply = 0
        End If

        If txtNoofStrokes.Text.Trim <> String.Empty Then
            iNoofStrks = Convert.ToDecimal(txtNoofStrokes.Text.Trim)
        Else
            iNoofStrks = 0
        End If
        ' Adding 14.7 turns each gauge pressure into an absolute one. Required volume = strokes ×
        ' volume ÷ ((line/actuator)^(5/7) − 1). Example: 2 strokes of 100 in³ at 100 and 80 psig
        ' gives (114.7/94.7)^(5/7) ≈ 1.1467, so 200/0.1467 ≈ 1364 in³. isValidate ensures line
        ' pressure is above actuator pressure, which keeps the denominator positive.
        dReqVolume = (iNoofStrks * pActVolume) / ((((pSupplyPress + 14.7) / (pActSupply + 14.7)) ^ (5 / 7)) - 1)

        If String.IsNullOrWhiteSpace(txt_SupplyPressureTank.Text) Then
        Else
            ' Converts bar to psi at 14.5038 psi per bar. A blank supply box leaves the previous
            ' psi values in place.
            ltSupplyPressureTank = CDec(Convert.ToDecimal(txt_SupplyPressureTank.Text) * 14.5038)
            ltActSupply = CDec(Convert.ToDecimal(txtActSupply.Text) * 14.5038)
        End If


        ' Uses ltConvertion, the database volume kept before the display box was overwritten, not
        ' the number now shown in the box. Standalone, it is the typed litres in cubic inches.
        If Not txt_ActVolume.ReadOnly Then ltConvertion = pActVolume * 231 / 3.7854
        ' Applies the same formula as above to the bar-mode values converted to psi and cubic
        ' inches.
        dReqVolumeLt = (iNoofStrks * ltConvertion) / ((((ltSupplyPressureTank + 14.7) / (ltActSupply + 14.7)) ^ (5 / 7)) - 1)

        Dim dTankSize As Double
        ' Divides by 231, the cubic inches in a US gallon, so both branches give gallons. In the
        ' example above, 1364/231 ≈ 5.9.
        If SPressUnit = "bar" Then
            dTankSize = (dReqVolumeLt / 231)
        Else
            dTankSize = (dReqVolume / 231)
        End If

        ' Only a positive size is written.
        If dTankSize > 0 Then
            ' Bar mode multiplies gallons by 3.7854 to get litres, rounded to 2 places; psi mode
            ' shows whole gallons, so 5.9 becomes 6.
            If SPressUnit = "bar" Then
                txtMinTankSize.Text = Math.Round((dTankSize * 3.7854), 2)
            Else
                txtMinTankSize.Text = Math.Round(dTankSize, 0).ToString
            End If

        End If

    End Sub
    Private Sub LoadActuator()

        ' A non-empty UnitType means an actuator was chosen in the configurator; its volume and
        ' sizing pressure are then filled in here and locked against editing.
        If frmConfigurator.clsPropertyInstance.UnitType <> Nothing AndAlso frmConfigurator.clsPropertyInstance.UnitType.Trim <> String.Empty Then
            txt_ActVolume.Enabled = False
            txt_ActVolume.ReadOnly = True
            txtActSupply.Enabled = False
            txtActSupply.ReadOnly = True

            ' Uses the configurator's pressure directly when it is already in psi. The S92Series
            ' check afterwards blanks it for series 92.
            If frmConfigurator.clsPropertyInstance.UnitType.Trim = "psi" Then
                txtActSupply.Text = frmConfigurator.clsPropertyInstance.SupplyPressure.Trim
                If S92Series = "92" Then
                    txtActSupply.Text = String.Empty
                End If
            ElseIf frmValveActuatorSizing.DPunit.Text.Trim = "psi" Then
                ' Used when the configurator's unit is not psi but the sizing form's DPunit is.
                ' Example: "5.6" becomes 6 through ComaToString, is formatted "06" by "0,0",
                ' parses back to 6, and 6 × 14.5 = 87.
                txtActSupply.Text = CDbl(Convert.ToInt32(ComaToString(frmConfigurator.clsPropertyInstance.SupplyPressure.Trim)).ToString("0,0", System.Globalization.CultureInfo.CurrentCulture)) * 14.5
                If S92Series = "92" Then
                    txtActSupply.Text = String.Empty
                End If
            End If

            Dim strValue As String = frmConfigurator.clsPropertyInstance.ActSizeModel.Trim
            ' Splits the size model on the hyphen: "A-B-C" gives model A and cylinder B. Any part
            ' after the second is ignored, and with fewer than two parts both stay empty.
            Dim strAry() As String = strValue.Split("-"c)
            Dim vModel As String = String.Empty
            Dim vCylinder As String = String.Empty
            If strAry.Length > 1 Then
                vModel = strAry(0).Trim
                vCylinder = strAry(1).Trim
            End If

            Dim strSql As String = "Select * from Act_Volume_Details "
            ' Doubling any single quote keeps the value inside the SQL string literal.
            strSql = strSql + " where Model = '" + vModel.Trim.Replace("'", "''") + "'"
            strSql = strSql + " and Cylinder = '" + vCylinder.Trim.Replace("'", "''") + "'"
            Dim ds As DataSet = DataModule.FillData(strSql, DataModule.conValve)
            Dim dt As DataTable = ds.Tables(0)

            ' Only the first matching row is read.
            If dt.Rows.Count > 0 Then

                ' Spring Return takes the RodEnd volume, single-cylinder Double Acting takes
                ' CapEnd, and dual-cylinder takes their sum, with a blank column counting as 0.
                ' Each is rounded to whole cubic inches. Any other type or fail-safe value leaves
                ' the box unchanged.
                If frmConfigurator.clsPropertyInstance.ActuatorType.Trim = "Spring Return" Then
                    If dt.Rows(0)("RodEnd").ToString.Trim <> String.Empty Then
                        txt_ActVolume.Text = Math.Round(Convert.ToDecimal(dt.Rows(0)("RodEnd").ToString.Trim), 0)
                    Else
                        txt_ActVolume.Text = String.Empty
                    End If
                ElseIf frmConfigurator.clsPropertyInstance.ActuatorType.Trim = "Double Acting" Then
                    If frmConfigurator.clsPropertyInstance.FailSafeCondition.Trim = "Single Cyl" Then
                        If dt.Rows(0)("CapEnd").ToString.Trim <> String.Empty Then
                            txt_ActVolume.Text = Math.Round(Convert.ToDecimal(dt.Rows(0)("CapEnd").ToString.Trim), 0)
                        Else
                            txt_ActVolume.Text = String.Empty
                        End If
                    ElseIf frmConfigurator.clsPropertyInstance.FailSafeCondition.Trim = "Dual Cyl" Then
                        Dim dCap As Decimal
                        Dim dRod As Decimal
                        If dt.Rows(0)("CapEnd").ToString.Trim <> String.Empty Then
                            dCap = Convert.ToDecimal(dt.Rows(0)("CapEnd").ToString.Trim)
                        Else
                            dCap = 0
                        End If

                        If dt.Rows(0)("RodEnd").ToString.Trim <> String.Empty Then
                            dRod = Convert.ToDecimal(dt.Rows(0)("RodEnd").ToString.Trim)
                        Else
                            dRod = 0
                        End If

                        txt_ActVolume.Text = Math.Round(dRod + dCap, 0).ToString
                    End If
                End If
            Else
                ' With no matching row, the volume box keeps its text and the result is reset to
                ' 0.
                MessageBox.Show("Please Contact Factory")
                txtMinTankSize.Text = 0
            End If
        Else
            ' Without a configurator selection the user types both values, and both boxes start
            ' empty.
            txt_ActVolume.Enabled = True
            txt_ActVolume.ReadOnly = False
            txtActSupply.Enabled = True
            txtActSupply.ReadOnly = False
            txtActSupply.Text = String.Empty
            txt_ActVolume.Text = String.Empty
        End If

        ' Series 92 always clears the actuator volume, whichever branch filled it.
        If S92Series = "92" Then
            txt_ActVolume.Text = String.Empty
            If SPressUnit = "bar" Then
                Label6.Text = "Litre"
                Label8.Text = "bar"
                Label9.Text = "bar"
                Label7.Text = "Litre"
            Else
                Label6.Text = "Cubic Inches"
                Label8.Text = "psig"
                Label9.Text = "psig"
                Label7.Text = "Gallons"
            End If
        Else
            If SPressUnit = "bar" Then
                Label6.Text = "Litre"
                Label8.Text = "bar"
                Label9.Text = "bar"
                Label7.Text = "Litre"
                ' Keeps the database volume in cubic inches in ltConvertion before showing it as
                ' litres (× 3.7854 / 231). For example, 231 is shown as 3.79. In the manual path
                ' the box is already empty here, so CalculateVolumeSize derives ltConvertion from
                ' the typed value instead.
                If String.IsNullOrWhiteSpace(txt_ActVolume.Text) Then
                Else
                    ltConvertion = Convert.ToDecimal(txt_ActVolume.Text)
                    txt_ActVolume.Text = Math.Round(Convert.ToInt32(txt_ActVolume.Text) * 3.7854 / 231, 2)
                End If
                ' In bar mode the sizing pressure box is set to SPBar on both paths.
                txtActSupply.Text = SPBar

            Else
                Label6.Text = "Cubic Inches"
                Label8.Text = "psig"
                Label9.Text = "psig"
                Label7.Text = "Gallons"
            End If
        End If
    End Sub

    ''' <summary>
    ''' Returns 1 when any input is blank or not above zero, or when line pressure is not above the
    ''' actuator sizing pressure; each shows a message and resets the result.
    ''' </summary>
    Private Function isValidate() As Integer
        Dim errCode As Integer = 0
        ' isDecimal returns 0 for blank or non-positive text, so "<= 0" catches both cases.
        If isDecimal(txt_ActVolume.Text.Trim) <= 0 Then
            errCode = 1
        ElseIf isDecimal(txt_SupplyPressureTank.Text.Trim) <= 0 Then
            errCode = 1
        ElseIf isDecimal(txtActSupply.Text.Trim) <= 0 Then
            errCode = 1
        ElseIf isDecimal(txtNoofStrokes.Text.Trim) <= 0 Then
            errCode = 1
        End If

        If errCode = 0 Then
            Dim pSupplyPress As Decimal
            Dim pActSupply As Decimal
            If txt_SupplyPressureTank.Text.Trim <> String.Empty Then
                pSupplyPress = Convert.ToDecimal(txt_SupplyPressureTank.Text.Trim)
            Else
                pSupplyPress = 0
            End If

            If txtActSupply.Text.Trim <> String.Empty Then
                pActSupply = Convert.ToDecimal(txtActSupply.Text.Trim)
            Else
                pActSupply = 0
            End If

            ' Equal pressures are rejected as well, which keeps the pressure ratio in
            ' CalculateVolumeSize above 1.
            If pActSupply >= pSupplyPress Then
                MessageBox.Show("Line Pressure should be greater than Actuator Sizing Pressure.")
                txtMinTankSize.Text = 0
                errCode = 1
            End If

        Else
            MessageBox.Show("Please enter a value greater than zero.")
            txtMinTankSize.Text = 0
        End If

        Return errCode
    End Function
    ''' <summary>
    ''' Returns the value when it is above zero and 0 otherwise. Blank input leaves tmp at its
    ''' Decimal default of 0, and non-numeric input throws from Convert.ToDecimal.
    ''' </summary>
    Private Function isDecimal(ByVal inputs As String) As Decimal
        Dim tmp As Decimal
        If inputs.Trim <> String.Empty Then
            If Convert.ToDecimal(inputs.Trim) > 0 Then
                tmp = Convert.ToDecimal(inputs.Trim)
            Else
                tmp = 0
            End If
        End If

        Return tmp
    End Function

    Private Sub btCalculate_Click(sender As System.Object, e As System.EventArgs) Handles btCalculate.Click
        ' The size is computed only when validation returns 0.
        If isValidate() = 0 Then
            CalculateVolumeSize()
        End If
    End Sub

    Private Sub txt_ActVolume_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_ActVolume.KeyPress
        ' Enter (13) and Backspace (8) pass through; any other character that IsNumeric rejects is
        ' blocked with a message.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            MessageBox.Show("Please enter numbers only")
            e.Handled = True
        End If
    End Sub

    Private Sub txt_SupplyPressureTank_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txt_SupplyPressureTank.KeyPress
        ' Allows digits, Backspace, and a "." (46) only while the box does not yet contain one, so
        ' at most one decimal point can be typed.
        If Char.IsDigit(e.KeyChar) Or (Asc(e.KeyChar) = 8) Or ((Asc(e.KeyChar) = 46) And (txt_SupplyPressureTank.Text.Count(Function(c As Char) c = ".") = 0)) Then
            e.Handled = False
        Else
            MessageBox.Show("Please enter numbers only")
            e.Handled = True
        End If
    End Sub

    Private Sub txtActSupply_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtActSupply.KeyPress
        ' Uses the same filter as the actuator volume box: Enter, Backspace and characters
        ' IsNumeric accepts.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            MessageBox.Show("Please enter numbers only")
            e.Handled = True
        End If
    End Sub

    Private Sub txtNoofStrokes_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtNoofStrokes.KeyPress
        ' Uses the same filter for the stroke count.
        If Asc(e.KeyChar) <> 13 AndAlso Asc(e.KeyChar) <> 8 AndAlso Not IsNumeric(e.KeyChar) Then
            MessageBox.Show("Please enter numbers only")
            e.Handled = True
        End If
    End Sub

End Class
