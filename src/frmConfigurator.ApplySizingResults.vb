' Sets the configurator's model-code dropdowns from sizing results held in eTM, eYokeType, ePM,
' eActType, eFSdir and eSM, then locks them. Each value is looked up through FillData against
' conValve. GetActData and GetAssemblyPartData work in the same order: Tmod, yoke type, Pmod,
' action, Smod. They differ in the action codes they search for, in how the yoke type is mapped,
' and in which misses raise a message. GetAssemblyPartData then decides whether gbAllowSize is
' shown and builds LabModelCode from the label texts. The event handlers recompute the yoke bore
' or the model code when their inputs change.
Option Strict Off
Option Explicit On
Partial Public Class frmConfigurator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each lookup counts only when exactly one row comes back. The combo is then set and disabled,
    ''' so the sized value cannot be changed by hand. Zero rows or several rows leave the combo
    ''' enabled and show a message naming the key.
    ''' </summary>
    Public Sub GetActData()
        Dim strSQLQuery As String
        Dim dsTemp As DataSet
        Dim strTor As String
        Dim CntRecs As Integer
        Dim sQual As String
        Dim strAOI As String

        strTor = eTM
        sQual = ""

        'Get Model Code - Torque
        strSQLQuery = "Select Option,OptText2 from DropdownOptions where OptText1 = '" & Replace(strTor, "'", "''") & "' and OptionFilter = 'Torque Module' " & "and ProductCat='S98' " & "Order by SortOrder"

        dsTemp = FillData(strSQLQuery, conValve)

        CntRecs = dsTemp.Tables(0).Rows.Count
        If CntRecs = 1 Then
            sQual = dsTemp.Tables(0).Rows(0).Item(0).ToString
            ' The stored Option text is trimmed before it is compared with the combo's items.
            sQual = sQual.Trim
            sQual = CStr(sQual)
            strAOI = dsTemp.Tables(0).Rows(0).Item(1).ToString

            cmbTmod.SelectedItem = sQual
            cmbTmod.Enabled = False
            txtAMtgBase.Enabled = False
        Else
            MsgBox("eTM Could not find a match / More than 1 match for " & strTor)
        End If

        'Get Model Code - Yoke Type
        sQual = eYokeType
        ' When eYokeType is empty, the yoke combo keeps its current value and stays editable.
        If sQual <> "" Then
            cmbYokeType.SelectedItem = sQual
            cmbYokeType.Enabled = False
        End If

        'Get Model Code - Pmod
        strTor = ePM
        sQual = ""
        ' Because of Top 1, the row count can only be 0 or 1. The message therefore appears only
        ' when no row matches PM.
        strSQLQuery = "Select Top 1 CylinderSize from ActPrModData " & "where PM = '" & Replace(strTor, "'", "''") & "'"

        dsTemp = FillData(strSQLQuery, conValve)

        CntRecs = dsTemp.Tables(0).Rows.Count
        If CntRecs = 1 Then
            sQual = dsTemp.Tables(0).Rows(0).Item(0).ToString

            cmbPmod.SelectedItem = sQual
            cmbPmod.Enabled = False
        Else
            MsgBox("ePM Could not find a match / More than 1 match for " & strTor)
        End If

        'Get Model Code - Action 
        If eActType = "SR" And eFSdir = "CW" Then
            strTor = "SC"
        ElseIf eActType = "SR" And eFSdir = "CCW" Then
            strTor = "SO"
        ElseIf eActType = "DA" Then
            strTor = "DA"
        ElseIf eActType = "DD" Then
            strTor = "DD"
        Else
            MsgBox("Unknown eActType & eFSdir ")
        End If
        sQual = ""
        strSQLQuery = "Select Option from DropdownOptions where OptText1 = '" & Replace(strTor, "'", "''") & "' and OptionFilter = 'Action' " & "and ProductCat='S98' " & "Order by SortOrder"

        dsTemp = FillData(strSQLQuery, conValve)

        CntRecs = dsTemp.Tables(0).Rows.Count
        If CntRecs = 1 Then
            sQual = dsTemp.Tables(0).Rows(0).Item(0).ToString

            ' The combo is enabled before its selection is set and disabled again right after.
            cmbAction.Enabled = True
            cmbAction.SelectedItem = sQual
            cmbAction.Enabled = False
        Else
            MsgBox("SR/DA/DD CW/CCW Could not find a match / More than 1 match for " & strTor)
        End If

        'Get Model Code - Smod
        strTor = eSM
        ' The key SR0 skips the spring lookup and selects "None". A miss on any other key is
        ' silent and leaves cmbSmod enabled.
        If eSM <> "SR0" Then
            sQual = ""
            strSQLQuery = "Select Top 1 SpringSize from ActSpringdata " & "where SpringCan = '" & Replace(strTor, "'", "''") & "'"

            dsTemp = FillData(strSQLQuery, conValve)

            CntRecs = dsTemp.Tables(0).Rows.Count
            If CntRecs = 1 Then
                sQual = dsTemp.Tables(0).Rows(0).Item(0).ToString

                cmbSmod.SelectedItem = sQual
                cmbSmod.Enabled = False
            End If
        Else
            cmbSmod.SelectedItem = "None"
            cmbSmod.Enabled = False
        End If


        Exit Sub

    End Sub

    ''' <summary>
    ''' Follows the same lookup order as GetActData. Here a miss on Tmod, Pmod or Smod is silent,
    ''' and the Action keys are single letters. Afterwards it sets the visibility of the allow-size
    ''' group and rebuilds the model code.
    ''' </summary>
    Public Sub GetAssemblyPartData()

        Dim strSQLQuery As String
        Dim dsTemp As DataSet
        Dim strTor As String
        Dim CntRecs As Integer
        Dim sQual As String
        Dim strAOI As String


        strTor = eTM
        sQual = ""

        'Get Model Code - Torque
        strSQLQuery = "Select Option,OptText2 from DropdownOptions where OptText1 = '" & Replace(strTor, "'", "''") & "' and OptionFilter = 'Torque Module' " & "and ProductCat='S98' " & "Order by SortOrder"

        dsTemp = FillData(strSQLQuery, conValve)

        CntRecs = dsTemp.Tables(0).Rows.Count
        If CntRecs = 1 Then
            sQual = dsTemp.Tables(0).Rows(0).Item(0).ToString
            sQual = sQual.Trim
            sQual = CStr(sQual)
            strAOI = dsTemp.Tables(0).Rows(0).Item(1).ToString

            cmbTmod.SelectedItem = sQual
            ' Text is set along with SelectedItem, so the combo displays the trimmed Option
            ' string.
            cmbTmod.Text = sQual

            cmbTmod.Enabled = False
            txtAMtgBase.Enabled = False

        End If


        'Get Model Code - Yoke Type
        sQual = eYokeType
        If sQual <> "" Then
            ' Canted maps to "ISO / Canted" and Symmetric maps to "ISO / Symmetric". Any other
            ' non-empty value leaves the yoke combo unchanged and enabled.
            If eYokeType = "Canted" Then
                cmbYokeType.SelectedItem = "ISO / Canted"
                cmbYokeType.Enabled = False
            ElseIf eYokeType = "Symmetric" Then
                cmbYokeType.SelectedItem = "ISO / Symmetric"
                cmbYokeType.Enabled = False
            End If
        End If

        'Get Model Code - Pmod
        strTor = ePM
        sQual = ""
        strSQLQuery = "Select Top 1 CylinderSize from ActPrModData " & "where PM = '" & Replace(strTor, "'", "''") & "'"

        dsTemp = FillData(strSQLQuery, conValve)

        CntRecs = dsTemp.Tables(0).Rows.Count
        If CntRecs = 1 Then
            sQual = dsTemp.Tables(0).Rows(0).Item(0).ToString

            cmbPmod.SelectedItem = sQual
            cmbPmod.Enabled = False
        End If

        'Get Model Code - Action 
        If eActType = "SR" And eFSdir = "CW" Then
            strTor = "C"
        ElseIf eActType = "SR" And eFSdir = "CCW" Then
            strTor = "D"
        ElseIf eActType = "DA" Then
            strTor = "A"
        ElseIf eActType = "DD" Then
            strTor = "B"
        Else
            MsgBox("Unknown eActType & eFSdir ")
        End If
        sQual = ""
        strSQLQuery = "Select Option from DropdownOptions where OptText1 = '" & Replace(strTor, "'", "''") & "' and OptionFilter = 'Action' " & "and ProductCat='S98' " & "Order by SortOrder"

        dsTemp = FillData(strSQLQuery, conValve)

        CntRecs = dsTemp.Tables(0).Rows.Count
        If CntRecs = 1 Then
            sQual = dsTemp.Tables(0).Rows(0).Item(0).ToString

            cmbAction.Enabled = True
            cmbAction.SelectedItem = sQual
            cmbAction.Enabled = False
        Else
            MsgBox("SR/DA/DD CW/CCW Could not find a match / More than 1 match for " & strTor)
        End If

        'Get Model Code - Smod
        strTor = eSM
        If eSM <> "SR0" Then
            sQual = ""
            strSQLQuery = "Select Top 1 SpringSize from ActSpringdata " & "where SpringCan = '" & Replace(strTor, "'", "''") & "'"

            dsTemp = FillData(strSQLQuery, conValve)

            CntRecs = dsTemp.Tables(0).Rows.Count
            If CntRecs = 1 Then
                sQual = dsTemp.Tables(0).Rows(0).Item(0).ToString

                cmbSmod.SelectedItem = sQual
                cmbSmod.Enabled = False
            End If
        Else
            cmbSmod.SelectedItem = "None"
            cmbSmod.Enabled = False
        End If

        ' gbAllowSize is shown only when the LabAllowSize text is exactly "1". Otherwise it is
        ' hidden.
        If (LabAllowSize.Text <> "" And LabAllowSize.Text = "1") Then
            gbAllowSize.Visible = True
        Else
            gbAllowSize.Visible = False

        End If

        ' The label texts are joined into the model code. Action and yoke type are joined with no
        ' space between them, and design code, MOC, trim and coating run together. For example,
        ' size 10, bore 3, P, S, base 07, A, Y, port N, override 0, D, M, T and C give "98 10 3 P
        ' S - 07 AY N 0 DMTC".
        LabModelCode.Text = "98 " & LabSizeCodeNew.Text & " " & LabBoreSize.Text & " " & LabPmod.Text & " " & LabSmod.Text & " - " & txtBaseCode.Text & " " _
            & LabAction.Text & LabYokeType.Text & " " & LabPort.Text & " " & LabOvrRd.Text & " " & LabDesignCode.Text & LabMOC.Text & LabTempTrim.Text & LabCoating.Text

        ' A temperature trim of L or H shows a message that the build needs consultation.
        If LabTempTrim.Text = "L" Or LabTempTrim.Text = "H" Then
            MessageBox.Show("Please Consult RALVITEC")
        End If

    End Sub

    Private Sub TxtStemdia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Any change to the stem diameter text recomputes the yoke bore.
        GetYokebore()
    End Sub

    Private Sub CmbStemdiaUnit_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        GetYokebore()
    End Sub

    Private Sub cmbYokeBore_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbYokeBore.SelectedIndexChanged
        ' Picking a yoke bore rebuilds the model code.
        RefreshModelcode()
    End Sub

End Class
