' Gives shared access to one sizing form and one property object, and maps the S92 air supply
' pressure chosen in a combo box onto a fixed ladder of supply steps. The selection method reads
' the combo text and picks the psig or bar ladder from strPrUnit. It then finds the first step at
' or above the entered pressure and the step below it. It passes both steps, the raw pressure and
' the step index to GetS92ActDetails.
#Region "Imports"
#End Region '/Imports

Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

#Region "Instance"
    ''' <summary>
    ''' Creates the form on first access and returns that same form afterwards, so all callers share
    ''' one form and its state.
    ''' </summary>
    Public Shared ReadOnly Property Instance() As frmValveActuatorSizing
        Get
            If formInstance Is Nothing Then
                formInstance = New frmValveActuatorSizing()
            End If
            Return formInstance
        End Get
    End Property

    '*** clsProperty Instance
    Public Shared ReadOnly Property clsPropertyInstance() As clsProperty
        Get
            ' Creates the property object lazily in the same way, so every caller reads and writes
            ' one shared object.
            If objProperty Is Nothing Then
                objProperty = New clsProperty
            End If
            Return objProperty
        End Get
    End Property


#End Region '/Instance

#Region "Procedures"

#Region "S92"

    Private Sub GetS92ActSelected()
        Dim AirSupplyMin, AirSupplySelected, Airsupplymax As Double
        Dim intAirP As Integer

        Dim NewAIRP As Double
        Dim AirPressure As String
        Dim AirPressurearr1, AirPressurearr2, AirPressurearr3 As Double
        Dim AirPressurearr4, AirPressurearr5 As Double
        Dim j As Integer
        Dim Airsupplymax1 As Double

        Dim AirSupplyArr() As String
        ' Both ladders hold five ascending entries in parallel order, so the index found is a
        ' position in whichever ladder was used.
        AirSupplyArr = New String() {"40", "60", "80", "100", "120"}
        AirPressurearr1 = CDbl((2.8).ToString())
        AirPressurearr2 = CDbl((4.1).ToString())
        AirPressurearr3 = CDbl((5.5).ToString())
        AirPressurearr4 = CDbl((6.9).ToString())
        AirPressurearr5 = CDbl((8.3).ToString())

        Dim AirSupplyArr1(4) As String
        AirSupplyArr1(0) = AirPressurearr1
        AirSupplyArr1(1) = AirPressurearr2
        AirSupplyArr1(2) = AirPressurearr3
        AirSupplyArr1(3) = AirPressurearr4
        AirSupplyArr1(4) = AirPressurearr5

        NewAIRP = 0
        intAirP = 0

        ' The SELECT placeholder skips the lookup and the call below. Empty text leaves NewAIRP at
        ' 0, which then fails the range check for either unit.
        If (cmbS92AirSupply.Text <> "SELECT") Then
            If (cmbS92AirSupply.Text <> String.Empty) Then
                AirPressure = cmbS92AirSupply.Text.ToString(Globalization.CultureInfo.CurrentCulture)
                ' Val returns 0 for text that does not start with a number, and that value also
                ' fails the range check.
                NewAIRP = Val(ConvertRegionalFormat(AirPressure))

            Else
                MsgBox("Please select Air Supply Pressure")
            End If

            If (strPrUnit = "psig") Then

                ' Because 120 is the last step, any pressure in this range matches at the latest
                ' on the last step.
                If (NewAIRP >= 40) And (NewAIRP <= 120) Then

                    intAirP = 0
                    For j = 0 To AirSupplyArr.Length
                        ' intAirP advances with j. On the last step there is no next entry, so the
                        ' step itself serves as the upper bound.
                        If intAirP = (AirSupplyArr.Length - 1) Then

                            Airsupplymax = Convert.ToDouble(AirSupplyArr(j))
                        Else
                            Airsupplymax = Convert.ToDouble(AirSupplyArr(j + 1))
                        End If

                        ' Selects the first step at or above the pressure. For 70 psig, 40 and 60
                        ' fail and 80 matches, giving min 60, selected 80 and index 2.
                        If (Convert.ToDouble(AirSupplyArr(j)) >= NewAIRP) And (NewAIRP <= Airsupplymax) Then
                            ' The first step has no lower neighbour. So 40 psig gives min 40,
                            ' selected 40 and index 0.
                            If j = 0 Then
                                AirSupplyMin = Convert.ToDouble(AirSupplyArr(j))
                            Else
                                AirSupplyMin = Convert.ToDouble(AirSupplyArr(j - 1))
                            End If
                            AirSupplySelected = Convert.ToDouble(AirSupplyArr(j))
                            Exit For
                        End If

                        intAirP = intAirP + 1
                    Next j

                Else
                    MsgBox("Min air supply is 40 psig and max air supply is 120 psig")
                    Exit Sub

                End If
            ElseIf (strPrUnit = "bar") Then
                If (NewAIRP >= 2.8) And (NewAIRP <= 8.3) Then

                    intAirP = 0
                    For j = 0 To AirSupplyArr1.Length
                        If intAirP = (AirSupplyArr1.Length - 1) Then

                            Airsupplymax = Convert.ToDouble(AirSupplyArr1(j))

                        Else
                            Airsupplymax1 = Convert.ToDouble(AirSupplyArr1(j + 1))
                            Airsupplymax = Convert.ToDouble(AirSupplyArr1(j + 1))

                        End If

                        ' Same search on the bar ladder. For 5.0 bar, 2.8 and 4.1 fail and 5.5
                        ' matches, giving min 4.1, selected 5.5 and index 2.
                        If (Convert.ToDouble(AirSupplyArr1(j)) >= NewAIRP) And (NewAIRP <= Airsupplymax) Then
                            If j = 0 Then
                                AirSupplyMin = Convert.ToDouble(AirSupplyArr1(j))
                            Else
                                AirSupplyMin = Convert.ToDouble(AirSupplyArr1(j - 1))
                            End If
                            AirSupplySelected = Convert.ToDouble(AirSupplyArr1(j))
                            Exit For
                        End If

                        intAirP = intAirP + 1
                    Next j
                Else
                    MsgBox("Min air supply is 2.8 bar and max air supply is 8.3 bar")
                    Exit Sub

                End If

            End If

            ' intAirP here equals the matched position, and NewAIRP is the unrounded pressure that
            ' was entered.
            GetS92ActDetails(AirSupplyMin, AirSupplySelected, NewAIRP, intAirP)
        End If

    End Sub

#End Region '/S92


#End Region '/Procedures

End Class
