''' <summary>
''' Lets the user pick exactly one of eight orientation codes through check boxes that act like a
''' radio group, and writes the choice straight into the orientation text box on the default
''' frmConfigurator instance. On load it shows or hides three group boxes depending on OH, then
''' checks the box matching the code already in that text box. Each box's CheckedChanged handler
''' writes the code back and clears the other seven boxes. Because of this, setting Checked from
''' anywhere, including the load code, updates the configurator at once. GetCheckBox runs last on
''' load to keep at most one box checked.
''' </summary>
Public Class frmOrientations

    Private Sub frmOrientations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The gb2H2, gb3H2 and gb4V2 group boxes are hidden only when OH equals exactly "Hydraulic
        ' Override"; any other value shows them.
        If OH = "Hydraulic Override" Then
            gb2H2.Visible = False
            gb3H2.Visible = False
            gb4V2.Visible = False
        Else
            gb2H2.Visible = True
            gb3H2.Visible = True
            gb4V2.Visible = True
        End If
        ' Empty or whitespace-only text leaves every box unchecked, so no handler fires and the
        ' configurator text is left as it is.
        If frmConfigurator.txtOrientation.Text.Trim <> String.Empty Then
            ' Matching uses the trimmed text, so " 2H1 " selects cb2H. Checking that box fires its
            ' handler, which rewrites the configurator text as "2H1", dropping the spaces.
            If frmConfigurator.txtOrientation.Text.Trim = "1H1" Then
                cb1H.Checked = True
            ElseIf frmConfigurator.txtOrientation.Text.Trim = "1H2" Then
                cb1H2.Checked = True
            ElseIf frmConfigurator.txtOrientation.Text.Trim = "2H1" Then
                cb2H.Checked = True
            ElseIf frmConfigurator.txtOrientation.Text.Trim = "2H2" Then
                cb2H2.Checked = True
            ElseIf frmConfigurator.txtOrientation.Text.Trim = "3H1" Then
                cb3H.Checked = True
            ElseIf frmConfigurator.txtOrientation.Text.Trim = "3H2" Then
                cb3H2.Checked = True
            ElseIf frmConfigurator.txtOrientation.Text.Trim = "4V1" Then
                cb4H.Checked = True
            ElseIf frmConfigurator.txtOrientation.Text.Trim = "4V2" Then
                cb4V2.Checked = True
            Else
                cb1H.Checked = True
            End If

        End If
        ' The handlers have already cleared the other boxes by this point, so this call only
        ' matters if more than one box is still checked.
        GetCheckBox()
    End Sub

    ''' <summary>
    ''' Keeps the first checked box in the fixed order cb1H, cb1H2, cb2H, cb2H2, cb3H, cb3H2, cb4H,
    ''' cb4V2 and unchecks the rest. If cb2H and cb4V2 were both checked, cb2H would win. With
    ''' nothing checked, nothing changes. Each box it clears fires that box's handler, which does
    ''' nothing for an unchecked box.
    ''' </summary>
    Private Sub GetCheckBox()
        If cb1H.Checked = True Then

            cb1H2.Checked = False
            cb2H.Checked = False
            cb2H2.Checked = False
            cb3H.Checked = False
            cb3H2.Checked = False
            cb4H.Checked = False
            cb4V2.Checked = False

            Exit Sub
        End If

        If cb1H2.Checked = True Then

            cb1H.Checked = False
            cb2H.Checked = False
            cb2H2.Checked = False
            cb3H.Checked = False
            cb3H2.Checked = False
            cb4H.Checked = False
            cb4V2.Checked = False

            Exit Sub
        End If

        If cb2H.Checked = True Then

            cb1H.Checked = False
            cb1H2.Checked = False
            cb2H2.Checked = False
            cb3H.Checked = False
            cb3H2.Checked = False
            cb4H.Checked = False
            cb4V2.Checked = False

            Exit Sub
        End If

        If cb2H2.Checked = True Then

            cb1H.Checked = False
            cb1H2.Checked = False
            cb2H.Checked = False
            cb3H.Checked = False
            cb3H2.Checked = False
            cb4H.Checked = False
            cb4V2.Checked = False

            Exit Sub
        End If

        If cb3H.Checked = True Then

            cb1H.Checked = False
            cb1H2.Checked = False
            cb2H.Checked = False
            cb2H2.Checked = False
            cb3H2.Checked = False
            cb4H.Checked = False
            cb4V2.Checked = False

            Exit Sub
        End If

        If cb3H2.Checked = True Then

            cb1H.Checked = False
            cb1H2.Checked = False
            cb2H.Checked = False
            cb2H2.Checked = False
            cb3H.Checked = False
            cb4H.Checked = False
            cb4V2.Checked = False

            Exit Sub
        End If

        If cb4H.Checked = True Then

            cb1H.Checked = False
            cb1H2.Checked = False
            cb2H.Checked = False
            cb2H2.Checked = False
            cb3H.Checked = False
            cb3H2.Checked = False
            cb4V2.Checked = False

            Exit Sub
        End If

        ' Lowest priority: this branch is reached only when none of the seven boxes above is
        ' checked.
        If cb4V2.Checked = True Then

            cb1H.Checked = False
            cb1H2.Checked = False
            cb2H.Checked = False
            cb2H2.Checked = False
            cb3H.Checked = False
            cb3H2.Checked = False
            cb4H.Checked = False

            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Each handler acts only when its box becomes checked: it writes its code to the configurator
    ''' text box and unchecks the other seven. Those unchecks re-enter the other handlers, which do
    ''' nothing because their boxes are now unchecked, so the cascade stops after one level.
    ''' Unchecking a box by hand leaves the configurator text holding the last code.
    ''' </summary>
    Private Sub cb1H_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb1H.CheckedChanged
        If cb1H.Checked = True Then
            frmConfigurator.txtOrientation.Text = "1H1"
            cb1H2.Checked = False
            cb2H.Checked = False
            cb2H2.Checked = False
            cb3H.Checked = False
            cb3H2.Checked = False
            cb4H.Checked = False
            cb4V2.Checked = False
            Exit Sub
        End If
    End Sub

    Private Sub cb2H_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb2H.CheckedChanged
        If cb2H.Checked = True Then
            frmConfigurator.txtOrientation.Text = "2H1"
            cb1H2.Checked = False
            cb1H.Checked = False
            cb2H2.Checked = False
            cb3H.Checked = False
            cb3H2.Checked = False
            cb4H.Checked = False
            cb4V2.Checked = False
            Exit Sub
        End If
    End Sub

    Private Sub cb3H_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb3H.CheckedChanged
        If cb3H.Checked = True Then
            frmConfigurator.txtOrientation.Text = "3H1"
            cb1H2.Checked = False
            cb1H.Checked = False
            cb2H2.Checked = False
            cb2H.Checked = False
            cb3H2.Checked = False
            cb4H.Checked = False
            cb4V2.Checked = False
            Exit Sub
        End If
    End Sub

    Private Sub cb4H_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb4H.CheckedChanged
        If cb4H.Checked = True Then
            frmConfigurator.txtOrientation.Text = "4V1"
            cb1H2.Checked = False
            cb1H.Checked = False
            cb2H2.Checked = False
            cb2H.Checked = False
            cb3H2.Checked = False
            cb3H.Checked = False
            cb4V2.Checked = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' The handlers for the second-variant codes follow the same pattern; only the written code and
    ''' the order of the clear list differ.
    ''' </summary>
    Private Sub cb1H2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb1H2.CheckedChanged
        If cb1H2.Checked = True Then
            frmConfigurator.txtOrientation.Text = "1H2"
            cb4H.Checked = False
            cb1H.Checked = False
            cb2H2.Checked = False
            cb2H.Checked = False
            cb3H2.Checked = False
            cb3H.Checked = False
            cb4V2.Checked = False
            Exit Sub
        End If
    End Sub

    Private Sub cb2H2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb2H2.CheckedChanged
        If cb2H2.Checked = True Then
            frmConfigurator.txtOrientation.Text = "2H2"
            cb4H.Checked = False
            cb1H.Checked = False
            cb1H2.Checked = False
            cb2H.Checked = False
            cb3H2.Checked = False
            cb3H.Checked = False
            cb4V2.Checked = False
            Exit Sub
        End If
    End Sub

    Private Sub cb3H2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb3H2.CheckedChanged
        If cb3H2.Checked = True Then
            frmConfigurator.txtOrientation.Text = "3H2"
            cb4H.Checked = False
            cb1H.Checked = False
            cb1H2.Checked = False
            cb2H.Checked = False
            cb2H2.Checked = False
            cb3H.Checked = False
            cb4V2.Checked = False
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Writes "4V2", the last of the eight codes. Its clear list, though ordered differently, still
    ''' covers all seven other boxes.
    ''' </summary>
    Private Sub cb4V2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cb4V2.CheckedChanged
        If cb4V2.Checked = True Then
            frmConfigurator.txtOrientation.Text = "4V2"
            cb4H.Checked = False
            cb1H.Checked = False
            cb1H2.Checked = False
            cb2H.Checked = False
            cb2H2.Checked = False
            cb3H.Checked = False
            cb3H2.Checked = False
            Exit Sub
        End If
    End Sub
End Class
