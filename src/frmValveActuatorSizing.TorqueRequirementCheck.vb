' Decides whether the torque values entered for an actuator module meet the required torques,
' leaving the module-level Selected flag at "YES" or "NO" and appending a status line to
' TxtMessage on success. The caller picks the check with a mode string, and the spring-return and
' rotation radio buttons decide which set of text boxes is compared. Each value is passed through
' ComaToString and then Val, so blank or non-numeric text counts as 0.
Option Strict Off
Option Explicit On
Imports System
Imports System.Drawing
Imports System.Windows.Forms.DataVisualization.Charting


Partial Public Class frmValveActuatorSizing
    Inherits System.Windows.Forms.Form

#Region "Declaration of Variables - Module Level"
    '                                             Value = YES or NO
#End Region

    Private Sub CheckSelected(ByVal ModuleChecked As String)
        ' Reset first so every path that fails a test, or matches no radio-button combination,
        ' leaves "NO" and adds no message.
        Selected = "NO"
        If ModuleChecked = "CheckSpringModule" Then                    ' To Check Selected Spring Module for its torque
            ''''''''' Condition 1 In case of Spring Return and Clock Wise Spring Selection ''''''
            If rbtnSR.Checked = True And rbtnClock.Checked = True Then
                ' Clockwise spring: D, E and F must each reach the break, run and seating
                ' requirements, and all three must hold together.
                If Val(ComaToString(txtD.Text)) >= Val(ComaToString(txtBreakSA.Text)) And Val(ComaToString(txtE.Text)) >= Val(ComaToString(txtRunSA.Text)) And Val(ComaToString(txtF.Text)) >= Val(ComaToString(txtSeatingSA.Text)) Then
                    TxtMessage = TxtMessage & vbCrLf & " Now Spring torque meets the requirement . . . " & vbCrLf
                    Selected = "YES"
                End If
                ''''''''' Condition 2 In case of Spring Return and CounterClock Wise Spring Selection ''''''
            ElseIf rbtnSR.Checked = True And rbtnCounterClock.Checked = True Then
                ' Counter-clockwise spring swaps to the A, B and C boxes and their SA1
                ' requirements.
                If Val(ComaToString(txtA.Text)) >= Val(ComaToString(txtBreakSA1.Text)) And Val(ComaToString(txtB.Text)) >= Val(ComaToString(txtRunSA1.Text)) And Val(ComaToString(txtC.Text)) >= Val(ComaToString(txtSeatingSA1.Text)) Then
                    TxtMessage = TxtMessage & vbCrLf & " Now Spring torque meets the requirement . . . " & vbCrLf
                    Selected = "YES"
                End If
            End If
        ElseIf ModuleChecked = "CheckPressureModule" Then                               ' To check If selected pneumatic Vent also Meets its torque Requirement
            If rbtnSR.Checked = True And rbtnClock.Checked = True Then
                ' The pneumatic side uses the opposite set from the spring check for the same
                ' direction, so the two calls together cover both sets.
                If Val(ComaToString(txtA.Text)) >= Val(ComaToString(txtBreakSA1.Text)) And Val(ComaToString(txtB.Text)) >= Val(ComaToString(txtRunSA1.Text)) And Val(ComaToString(txtC.Text)) >= Val(ComaToString(txtSeatingSA1.Text)) Then
                    TxtMessage = TxtMessage & vbCrLf & " Now Pneumatic torque also meets the requirement . . . . " & vbCrLf & vbCrLf
                    If Trim(cmbVtype.Text) = "Tri Lok" Then
                        Dim x As Double
                        Dim y As Double
                        ' Tri Lok also needs the seating ratio not to exceed the breakaway ratio,
                        ' e.g. F=120 and Seating=100 give y=1.2, while A=150 and BreakIn=100 give
                        ' x=1.5, so it passes. A zero divisor gives Infinity or NaN and no
                        ' exception.
                        y = Val(ComaToString(txtF.Text)) / Val(ComaToString(txtSeating.Text))
                        x = Val(ComaToString(txtA.Text)) / Val(ComaToString(txtBreakIn.Text))
                        If y <= x Then
                            Selected = "YES"
                        End If
                        Exit Sub
                    Else
                        Selected = "YES"

                    End If
                End If

            ElseIf rbtnSR.Checked = True And rbtnCounterClock.Checked = True Then
                If Val(ComaToString(txtD.Text)) >= Val(ComaToString(txtBreakSA.Text)) And Val(ComaToString(txtE.Text)) >= Val(ComaToString(txtRunSA.Text)) And Val(ComaToString(txtF.Text)) >= Val(ComaToString(txtSeatingSA.Text)) Then
                    TxtMessage = TxtMessage & vbCrLf & " Now Pneumatic torque also meets the requirement . . . . " & vbCrLf & vbCrLf
                    Selected = "YES"
                End If
            End If
        ElseIf ModuleChecked = "DA_DD" Then
            ' Double-acting mode needs all six comparisons to pass.
            If Val(ComaToString(txtA.Text)) >= Val(ComaToString(txtBreakSA1.Text)) And Val(ComaToString(txtB.Text)) >= Val(ComaToString(txtRunSA1.Text)) And Val(ComaToString(txtC.Text)) >= Val(ComaToString(txtSeatingSA1.Text)) And Val(ComaToString(txtD.Text)) >= Val(ComaToString(txtBreakSA.Text)) And Val(ComaToString(txtE.Text)) >= Val(ComaToString(txtRunSA.Text)) And Val(ComaToString(txtF.Text)) >= Val(ComaToString(txtSeatingSA.Text)) Then
                TxtMessage = TxtMessage & vbCrLf & " This Pressure Module meets torque requirement . . . . " & vbCrLf & vbCrLf
                Selected = "YES"
            End If

        End If
    End Sub
End Class
