''' <summary>
''' Lets the user choose between reducing pressure and resizing, and writes the choice to the shared
''' MOP_ReSize flag on submit. On load, reducing is preselected; when PrevScotchYokeModel is "S989",
''' resizing is disabled and the sizing form's selected-model label is cleared.
''' </summary>
Public Class frmExceedingMOPx

    Public Sub BtnSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubmit.Click

        MOP_ReSize = False
        If RbtnReSize.Checked = True Then
            MOP_ReSize = True
        Else
            MOP_ReSize = False
        End If
        Me.Close()
    End Sub

    Private Sub frmExceedingMOPx_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        RbtnReducePr.Checked = True

        RbtnReSize.Checked = False

        If PrevScotchYokeModel = "S989" Then
            RbtnReSize.Enabled = False
            frmValveActuatorSizing.LabSelectedModel.Text = ""
        Else
            RbtnReSize.Enabled = True
        End If

    End Sub
End Class
