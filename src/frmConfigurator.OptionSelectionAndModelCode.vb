' Drives the actuator configurator's option dropdowns. Fill routines load choices from lookup
' tables through FillData on conValve. Each selection handler then looks up the chosen option's
' code text and writes it into a matching Lab label. RefreshModelcode joins those labels into
' LabModelCode, so the labels are the shared state, and every handler calls it last to keep the
' code in step. Setting a selection in code, as AddItemToCombo and the fill routines do, raises
' that combo's SelectedIndexChanged handler when the index changes, so refilling a list can set
' off lookups and a rebuild. UserDataPartInsert stores the chosen options and the built code in
' UserDataPart on conUsers, and GetYokeBore_MMCode can rewrite the bore size and its code for
' metric or imperial stems.
Imports System.Data.OleDb
Imports ActuatorSizing.DataModule
Imports ActuatorSizing.modPublicConstants
Imports ActuatorSizing.GlobalModule
Partial Public Class frmConfigurator
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a quoted SQL literal; for example
    ''' O'Ring becomes O''Ring, which the database reads back as O'Ring.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Copies the port size stored for the cylinder in cmbPmod into txt_Ports.
    ''' cmbPort_SelectedIndexChanged calls it only for the custom-thread port choices, right after
    ''' emptying txt_Ports.
    ''' </summary>
    Public Sub FillPortSizeText()
        Try
            Dim Query As String
            Dim ds As DataSet
            Query = "Select PortSize from ActPrModData where CylinderSize = '" & SqlText(cmbPmod.Text.Trim()) & "'"
            ds = FillData(Query, conValve)

            ' Both counts are checked so that an empty result leaves txt_Ports as the caller left
            ' it instead of throwing.
            If ds.Tables.Count > 0 Then
                If ds.Tables(0).Rows.Count > 0 Then

                    ' Only the first row is read, and the query has no Order By, so if several
                    ' rows share a cylinder size, which one wins is not fixed.
                    txt_Ports.Text = ds.Tables(0).Rows(0).Item("PortSize").ToString().Trim()


                End If
            End If
        Catch ex As Exception
            ' Any failure is reported with its stack trace, and the sub returns without touching
            ' the box further.
            MessageBox.Show(ex.Message & ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Lists only the standard options that ActOverRides allows for the current actuator size,
    ''' spring type and spring module, and adds 'None' to them.
    ''' </summary>
    Sub FillcmbOvrRd()
        Try
            Dim Query As String
            Dim ds As DataSet
            ' The third hyphen-separated part of the shown model supplies the spring type through
            ' its first two characters; for example "A-B-SR5" gives "SR". A third part shorter
            ' than two characters raises an exception, which the Catch below reports.
            Dim ArryModelCode() As String = LabSelectedModel.Text.Trim.Split("-")

            ' Without at least three parts or a spring module choice, the combo keeps its earlier
            ' contents. And evaluates both sides here, which is harmless because neither side can
            ' fail.
            If ArryModelCode.Length >= 3 And cmbSmod.Text.Trim <> "" Then

                Query = "SELECT option,optText1 from dropdownoptions where OptionFilter = 'Standard Options' and ProductCat='S98' "
                Query += " and option in (select StandardOption from ActOverRides where ActModel = '" & SqlText(txtActuatorSize.Text.Trim) & "' "
                Query += " and Spring_Type = '" & SqlText(ArryModelCode(2).Substring(0, 2)) & "'"
                ' The spring module text is used as a column name in ActOverRides, so each spring
                ' module has its own column that holds '1' where the option is allowed. The "None"
                ' choice maps to the SpringNone column instead.
                If cmbSmod.Text.Trim <> "None" Then
                    Query += " and [" & cmbSmod.Text.Trim & "] = '1') "
                Else
                    Query += " and SpringNone ='1') "
                End If

                ' AND binds tighter than OR, so this clause adds the 'None' row whether or not the
                ' subquery matched anything.
                Query += " or (option = 'None'  and OptionFilter = 'Standard Options' and ProductCat='S98' );"

                ds = FillData(Query, conValve)

                ' AddItemToCombo selects the first entry and the next line moves the selection to
                ' "None". Each change of index runs cmbOvrRd_SelectedIndexChanged.
                AddItemToCombo(cmbOvrRd, ds.Tables(0), "NoBlank")
                cmbOvrRd.SelectedItem = "None"
            End If

        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Sub FillcmbMOC()
        Try
            Dim Query As String
            Dim ds As DataSet


            ' MOC choices come back in SortOrder, and the default selection is "Standard".
            Query = "Select Option, OptText1 from DropdownOptions where OptionFilter = 'MOC' and ProductCat='S98' Order by SortOrder"

            ds = FillData(Query, conValve)
            AddItemToCombo(cmbMOC, ds.Tables(0), "NoBlank")
            cmbMOC.SelectedItem = "Standard"

        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Public Sub FillcmbTempTrim()
        Try
            Dim Query As String
            Dim ds As DataSet
            Query = String.Empty
            ' PED = 1 picks the PED rows. Any other value, including 0, picks the Non PED rows,
            ' because the last two branches build the same query. Rows are also filtered by the
            ' pressure unit shown in lblMOPUnit.
            If PED = 1 Then
                Query = "Select Option, OptText1 from DropdownOptions where OptionFilter = 'Temp Trim' and ProductCat='S98' and OptText2 ='PED' and OptText3 ='" & SqlText(lblMOPUnit.Text.Trim) & "' Order by SortOrder"
            ElseIf PED = 0 Then
                Query = "Select Option, OptText1 from DropdownOptions where OptionFilter = 'Temp Trim' and ProductCat='S98' and OptText2 ='Non PED' and OptText3 ='" & SqlText(lblMOPUnit.Text.Trim) & "' Order by SortOrder"
            Else
                Query = "Select Option, OptText1 from DropdownOptions where OptionFilter = 'Temp Trim' and ProductCat='S98' and OptText2 ='Non PED' and OptText3 ='" & SqlText(lblMOPUnit.Text.Trim) & "' Order by SortOrder"
            End If
            ds = FillData(Query, conValve)
            AddItemToCombo(cmbTempTrim, ds.Tables(0), "NoBlank")


            ' The list is first filled with its first entry selected; this then moves the choice
            ' to "Standard". The same pattern is used for MOC and Coating.
            cmbTempTrim.SelectedItem = "Standard"

        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub FillcmbBoreSize()
        Try
            Dim Query As String
            Dim ds As DataSet
            ' Turns the up to four bore columns of the ActBoreNew row for this actuator size into
            ' rows. Each is tagged 1 to 4, so ordering by OrderNo keeps the column order, and
            ' columns holding '' are left out.
            Query = "Select OptText1,OrderNo from ( Select '1' as OrderNo, OptText1 from ActBoreNew where Act_Size = '" & SqlText(txtActuatorSize.Text.Trim) & "' "
            Query += " and OptText1 <> '' "
            Query += "union Select '2' as OrderNo, OptText2 as OptText1 from ActBoreNew where Act_Size = '" & SqlText(txtActuatorSize.Text.Trim) & "' "
            Query += " and OptText2 <> ''  "
            Query += "union Select '3' as OrderNo,OptText3 as OptText1 from ActBoreNew where Act_Size = '" & SqlText(txtActuatorSize.Text.Trim) & "' "
            Query += " and OptText3 <> ''  "
            Query += "union Select '4' as OrderNo,OptText4 as OptText1 from ActBoreNew where Act_Size = '" & SqlText(txtActuatorSize.Text.Trim) & "' "
            Query += "  and OptText4 <> '' ) order by OrderNo"
            ds = FillData(Query, conValve)
            AddItemToCombo(cmbBoreSize, ds.Tables(0), "NoBlank")
            cmbBoreSize.SelectedIndex = 0

        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Public Sub FillcmbCoating()
        Try
            Dim Query As String
            Dim ds As DataSet


            Query = "Select Option, OptText1 from DropdownOptions where OptionFilter = 'Coatings' and ProductCat='S98' Order by SortOrder"

            ds = FillData(Query, conValve)
            AddItemToCombo(cmbCoating, ds.Tables(0), "NoBlank")
            cmbCoating.SelectedItem = "Standard"

        Catch ex As Exception
            MessageBox.Show(ex.Message & ex.StackTrace, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub TestQuery()

    End Sub
    ''' <summary>
    ''' Puts the distinct first-column values of dt into cmb in row order, then chooses the top
    ''' entry according to the flag. Clearing the items drops the current selection, so the later
    ''' SelectedIndex = 0 raises the combo's SelectedIndexChanged handler.
    ''' </summary>
    Private Sub AddItemToCombo(ByVal cmb As ComboBox, ByVal dt As DataTable, ByVal flag As String)

        '************************
        ' Flag Names 
        ' 1. SELECT : Adds word 'select' as the first item in the combo box
        ' 2. Blank  : Adds blank items as the first item in the combo box.
        ' 3. NoBlank : Without blank
        '************************



        cmb.Items.Clear()
        Dim dr As DataRow
        For Each dr In dt.Rows
            ' Duplicates are compared as strings and kept once; rows A, B, A give the items A and
            ' B.
            If cmb.Items.Contains(dr.Item(0).ToString) = False Then
                cmb.Items.Add(dr.Item(0).ToString)
            End If
        Next
        If cmb.Items.Count > 0 Then
            ' With exactly one distinct value, that value is selected and no header is added,
            ' whatever the flag says.
            If cmb.Items.Count = 1 Then
                cmb.SelectedIndex = 0
            ElseIf flag = "SELECT" Then
                cmb.Items.Insert(0, "SELECT")
                cmb.SelectedIndex = 0
            ElseIf flag = "Blank" Then
                cmb.Items.Insert(0, "")
                cmb.SelectedIndex = 0
            ElseIf flag = "NoBlank" Then
                cmb.SelectedIndex = 0
            Else
                ' An unrecognised flag leaves the list filled but with nothing selected.
                MsgBox("ERROR : 3rd parameter is other than SELECT/NoBlank/Blank in Sub:AddItemToCombo")
            End If
        Else
            ' An empty table still yields a single blank entry, so the combo always ends up with
            ' an item selected.
            cmb.Items.Insert(0, "")
            cmb.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' Takes the actuator size, size code and mounting base from the Torque Module row of the
    ''' chosen option, then refills the dependent combos and rebuilds the model code. FillcmbOvrRd
    ''' and FillcmbBoreSize read txtActuatorSize, so it has to be set before they run.
    ''' </summary>
    Private Sub cmbTmod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTmod.SelectedIndexChanged
        Dim ds As DataSet
        Dim dCnt As Integer
        Dim SelectedtModel As String = cmbTmod.SelectedItem
        Dim query As String = "Select Top 1 OptText1,OptText2,OptText3 from DropdownOptions where Option = '" & SqlText(SelectedtModel) & "' and OptionFilter = 'Torque Module' and ProductCat='S98' Order by SortOrder"
        ds = FillData(query, conValve)
        dCnt = ds.Tables(0).Rows.Count
        If dCnt > 0 Then
            txtActuatorSize.Text = ds.Tables(0).Rows(0).Item(0).ToString
            LabSizeCodeNew.Text = ds.Tables(0).Rows(0).Item("OptText3").ToString

            ' Mid takes characters 2 and 3 of OptText2; for example "X07" gives "F07". This
            ' handler uses the "F" prefix whatever mounting base is chosen.
            txtAMtgBase.Text = "F" & Mid(ds.Tables(0).Rows(0).Item(1).ToString, 2, 2)
        Else
            txtActuatorSize.Text = ""
            txtAMtgBase.Text = ""
            cmbYokeBore.Text = ""
        End If
        ' For the SELECT placeholder the size is forced to "XXXX", even if a row matched.
        If cmbTmod.SelectedItem = "SELECT" Then
            txtActuatorSize.Text = "XXXX"
            txtAMtgBase.Text = ""
            cmbYokeBore.Text = ""
        End If
        FillcmbPmod()
        FillcmbSmod()
        GetYokebore()
        RefreshModelcode()

    End Sub

    ''' <summary>
    ''' Runs a two-step lookup: the cylinder size gives Piston1Dia, then the Cylinder Size option
    ''' whose OptText1 equals that diameter gives the OptText3 that goes into LabPmod. If either
    ''' step finds nothing, LabPmod keeps its previous code.
    ''' </summary>
    Private Sub cmbPmod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPmod.SelectedIndexChanged
        Dim ds As DataSet
        Dim dCnt As Integer
        Dim SelectedtModel As String = cmbPmod.SelectedItem
        ' The SELECT placeholder and blank text skip both lookups, but the model code is still
        ' rebuilt.
        If ((cmbPmod.SelectedItem.ToString.Trim <> "SELECT") And (cmbPmod.Text.Trim <> "")) Then
            Dim query As String = "Select CylinderSize,Piston1Dia from ActPrModData where CylinderSize = '" & SqlText(SelectedtModel) & "' Order by PM"

            ds = FillData(query, conValve)
            dCnt = ds.Tables(0).Rows.Count
            If dCnt > 0 Then
                query = " Select Top 1 OptText1,OptText2,OptText3 from DropdownOptions where OptText1 = '" & SqlText(ds.Tables(0).Rows(0).Item("Piston1Dia").ToString.Trim) & "' and OptionFilter = 'Cylinder Size' and ProductCat='S98' Order by SortOrder"
                ds = FillData(query, conValve)
                dCnt = ds.Tables(0).Rows.Count
                If dCnt > 0 Then
                    LabPmod.Text = ds.Tables(0).Rows(0).Item("OptText3").ToString
                End If
            End If
        End If
        RefreshModelcode()

    End Sub

    Private Sub cmbSmod_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSmod.SelectedIndexChanged
        Dim SelectedtModel As String = cmbSmod.SelectedItem
        Dim query As String = "Select Top 1 SpringCan from ActSpringdata where SpringSize = '" & SqlText(SelectedtModel) & "'"
        Dim result As String
        result = GetValue(query, conValve)
        ' The spring module code is the last character of the spring size; for example "SR6" gives
        ' "6". "None" maps to "0" and the SELECT placeholder to "X".
        If cmbSmod.SelectedItem = "None" Then
            LabSmod.Text = "0"
        ElseIf cmbSmod.SelectedItem = "SELECT" Then
            LabSmod.Text = "X"
        Else
            LabSmod.Text = Strings.Right(cmbSmod.SelectedItem, 1)
        End If

        RefreshModelcode()
    End Sub

    ''' <summary>
    ''' Sets the yoke code from OptText1 of the matching Mounting Yoke row, or "X" when no row
    ''' matches.
    ''' </summary>
    Private Sub cmbYokeType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbYokeType.SelectedIndexChanged
        Dim SelectedYoke As String = cmbYokeType.SelectedItem
        Dim ds As DataSet
        Dim dCnt As Integer
        Dim query As String = "Select Top 1 OptText1,OptText2,OptText3 from DropdownOptions where Option = '" & SqlText(SelectedYoke) & "' and OptionFilter = 'Mounting Yoke' and ProductCat='S98' Order by SortOrder"
        ds = FillData(query, conValve)
        dCnt = ds.Tables(0).Rows.Count
        If dCnt > 0 Then
            LabYokeType.Text = ds.Tables(0).Rows(0).Item("OptText1").ToString.Trim
        Else
            LabYokeType.Text = "X"
        End If
        RefreshModelcode()
    End Sub

    ''' <summary>
    ''' Writes the Action code, then refills the spring combo before rebuilding, because the spring
    ''' choices are re-read once the action changes.
    ''' </summary>
    Private Sub cmbAction_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbAction.SelectedIndexChanged
        Dim SelectedAction As String = cmbAction.SelectedItem
        Dim query As String = "Select OptText1 from DropdownOptions where OptionFilter = 'Action' and Option = '" & SqlText(SelectedAction) & "'"
        Dim result As String
        result = GetValue(query, conValve)
        LabAction.Text = result
        FillcmbSmod()
        RefreshModelcode()
    End Sub

    ''' <summary>
    ''' Sets the mounting base code and recomputes txtAMtgBase from the torque module's OptText2.
    ''' ISO gives "F" plus characters 2 and 3 and any other base gives "FA"; for example "X10" gives
    ''' "F10" or "FA10".
    ''' </summary>
    Private Sub cmbMtgBase_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMtgBase.SelectedIndexChanged
        Dim SelectedMtgBase As String = cmbMtgBase.SelectedItem
        Dim query As String = "Select OptText1 from DropdownOptions where OptionFilter = 'MtgBase' and Option = '" & SqlText(SelectedMtgBase) & "'"
        Dim result As String
        result = GetValue(query, conValve)
        LabMtgBase.Text = result
        Dim SelectedtModel As String = cmbTmod.SelectedItem
        Dim ds As DataSet
        Dim dCnt As Integer
        query = "Select Top 1 OptText1,OptText2 from DropdownOptions where Option = '" & SqlText(SelectedtModel) & "' and OptionFilter = 'Torque Module' and ProductCat='S98' Order by SortOrder"
        ds = FillData(query, conValve)
        dCnt = ds.Tables(0).Rows.Count
        If dCnt > 0 Then
            ' Re-applies the actuator size from the same torque module row that
            ' cmbTmod_SelectedIndexChanged reads.
            txtActuatorSize.Text = ds.Tables(0).Rows(0).Item(0).ToString
            If cmbMtgBase.Text = "ISO" Then
                txtAMtgBase.Text = "F" & Mid(ds.Tables(0).Rows(0).Item(1).ToString, 2, 2)
            Else
                txtAMtgBase.Text = "FA" & Mid(ds.Tables(0).Rows(0).Item(1).ToString, 2, 2)
            End If
        End If


        RefreshModelcode()
    End Sub
    Private Sub cmbTrStop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTrStop.SelectedIndexChanged
        Dim SelectedTrStop As String = cmbTrStop.SelectedItem
        Dim query As String = "Select OptText1 from DropdownOptions where OptionFilter = 'Travel Stop' and Option = '" & SqlText(SelectedTrStop) & "'"
        Dim result As String
        result = GetValue(query, conValve)
        LabTrStop.Text = result
        RefreshModelcode()
    End Sub


    Private Sub cmbPort_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbPort.SelectedIndexChanged
        Dim SelectedPort As String = cmbPort.SelectedItem
        Dim query As String = "Select OptText1 from DropdownOptions where OptionFilter = 'Ports' and Option = '" & SqlText(SelectedPort) & "'"
        Dim result As String
        result = GetValue(query, conValve)
        LabPort.Text = result
        ' The two custom-thread choices clear both port boxes, load the stored port size and allow
        ' custom entry. Every other port clears both boxes and locks the custom box.
        If cmbPort.Text.Trim = "Single, Custom Thread" Or cmbPort.Text.Trim = "Dual, Custom Thread" Then
            txt_Ports.Text = String.Empty
            txt_PortsCustom.Text = String.Empty
            FillPortSizeText()
            txt_PortsCustom.Enabled = True
        Else
            txt_Ports.Text = String.Empty
            txt_PortsCustom.Text = String.Empty
            txt_PortsCustom.Enabled = False
        End If
        RefreshModelcode()
    End Sub

    ''' <summary>
    ''' Also handles txtOrientation.TextChanged, so each edit to the orientation re-runs this whole
    ''' chain. The selection is kept in OH.
    ''' </summary>
    Private Sub cmbOvrRd_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOvrRd.SelectedIndexChanged, txtOrientation.TextChanged
        Dim SelectedOvrRd As String = cmbOvrRd.SelectedItem
        OH = SelectedOvrRd
        Dim query As String = "Select OptText1 from DropdownOptions where OptionFilter = 'Standard Options' and Option = '" & SqlText(SelectedOvrRd) & "'"
        Dim result As String
        result = GetValue(query, conValve)
        LabOvrRd.Text = result
        ' GetMountingKitNew runs before the Sandwich check below so that the check's text for
        ' LabMountingKit replaces the kit it set. Moving the check earlier would let the kit
        ' lookup overwrite that text.
        GetMountingKitNew()
        RefreshModelcode()
        OrientationPopupOptions()
        FillcmbDesignCode()
        ' The expected text has a non-breaking space (ChrW(160)) between "Sandwich" and "Gear
        ' Box", so an ordinary space would not match.
        If cmbOvrRd.Text.Trim = "Sandwich" & ChrW(160) & " Gear Box" Then
            LabMountingKit.Text = "Required. Contact Factory"
            LabNote.Text = "Note : Contact factory for gearbox, mounting kit and actuator bore selection."
        Else
            LabNote.Text = String.Empty
        End If
    End Sub

    Private Sub cmbMOC_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbMOC.SelectedIndexChanged
        Dim SelectedMOC As String = cmbMOC.SelectedItem
        Dim query As String = "Select OptText1 from DropdownOptions where OptionFilter = 'MOC' and Option = '" & SqlText(SelectedMOC) & "'"
        Dim result As String
        result = GetValue(query, conValve)
        LabMOC.Text = result
        RefreshModelcode()
    End Sub
    Private Sub cmbTempTrim_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTempTrim.SelectedIndexChanged
        Dim SelectedTempTrim As String = cmbTempTrim.SelectedItem
        Dim query As String = "Select OptText1 from DropdownOptions where OptionFilter = 'Temp Trim' and Option = '" & SqlText(SelectedTempTrim) & "'"
        Dim result As String
        result = GetValue(query, conValve)
        LabTempTrim.Text = result
        RefreshModelcode()
    End Sub
    Private Sub cmbCoating_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCoating.SelectedIndexChanged
        Dim SelectedCoating As String = cmbCoating.SelectedItem
        Dim query As String = "Select OptText1 from DropdownOptions where OptionFilter = 'Coatings' and Option = '" & SqlText(SelectedCoating) & "'"
        Dim result As String
        result = GetValue(query, conValve)
        LabCoating.Text = result
        RefreshModelcode()
    End Sub
    Private Sub cmbDesignCode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDesignCode.SelectedIndexChanged
        ' OleDb placeholders are positional, so the parameter name "Option" does not matter.
        ' Appending "" turns a missing selection into an empty string.
        Dim query As New OleDbCommand("Select OptText1 from DropdownOptions where OptionFilter = 'Design Code' and Option = ?", conValve)
        query.Parameters.AddWithValue("Option", cmbDesignCode.SelectedItem & "")
        ' The connection is opened only when it is closed and is closed afterwards, so it ends
        ' closed even if it was open on entry. Appending "" makes a missing or DBNull result an
        ' empty label.
        If conValve.State = ConnectionState.Closed Then conValve.Open()
        LabDesignCode.Text = query.ExecuteScalar() & ""
        conValve.Close()
        RefreshModelcode()
    End Sub
    ''' <summary>
    ''' FillcmbBoreSize lists the ActBoreNew options in column order, so the list position gives
    ''' the bore code 1 to 4, as GetNewBoreSize numbers them.
    ''' </summary>
    Private Sub cmbBoreSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBoreSize.SelectedIndexChanged
        ' With no selection SelectedIndex is -1, which gives the code "0".
        LabBoreSize.Text = (cmbBoreSize.SelectedIndex + 1).ToString
        txtBoreSize.Text = cmbBoreSize.Text
        RefreshModelcode()
    End Sub
    ''' <summary>
    ''' Saves the current configuration to UserDataPart. It updates the row for lblUserDataID if one
    ''' exists and inserts a new row otherwise, then asks frmUserData to reload its data.
    ''' </summary>
    Public Sub UserDataPartInsert()
        Dim ReqString As String = cmbPmod.Text.Trim

        ' The cylinder size is the text before the first double quote; for example 12" Cylinder
        ' gives "12". Text without a quote gives an empty CylSize.
        Dim ReqArr() As String = ReqString.Split("""")
        Dim CylSize As String
        Dim ds As DataSet
        Dim Query As String
        Dim inserted, updated As Integer

        If ReqArr.Length >= 2 Then
            CylSize = ReqArr(0).Trim
        Else
            CylSize = String.Empty
        End If

        Query = "Select * from UserDataPart"
        Query += " where "
        ' The ID is written without quotes, so lblUserDataID must hold numeric text for this query
        ' and the UPDATE below.
        Query = Query & " UserDataID = " & lblUserDataID.Text.Trim & ""
        ds = FillData(Query, conUsers)

        If ds.Tables(0).Rows.Count > 0 Then
            Query = "Update UserDataPart set "
            Query = Query & " ActSize = '" & SqlText(txtActuatorSize.Text.Trim) & "'"

            ' txtBoreSize, which GetYokeBore_MMCode may have rewritten to the mm value, takes
            ' priority over the combo text; the combo is used only when the box is empty.
            If txtBoreSize.Text.Trim <> String.Empty Then
                Query = Query & ", BoreSize = '" & SqlText(txtBoreSize.Text.Trim) & "'"
            Else
                Query = Query & ",BoreSize = '" & SqlText(cmbBoreSize.Text.Trim) & "'"
            End If

            Query = Query & " , CylSize = '" & SqlText(CylSize.Trim) & "'"
            Query = Query & " , SpringSize = '" & SqlText(cmbSmod.Text.Trim()) & "'"
            Query = Query & " , BaseCode ='" & SqlText(txtBaseCode.Text.Trim()) & "'"
            Query = Query & " , [Action] = '" & SqlText(cmbAction.Text.Trim()) & "'"
            Query = Query & " , MountingYoke = '" & SqlText(cmbYokeType.Text.Trim()) & "'"
            Query = Query & " , Ports = '" & SqlText(cmbPort.Text.Trim()) & "'"
            Query = Query & " , StandardOption = '" & SqlText(cmbOvrRd.Text.Trim()) & "'"
            Query = Query & " , DesignCode = '" & SqlText(cmbDesignCode.Text.Trim()) & "'"
            Query = Query & " , Material = '" & SqlText(cmbMOC.Text.Trim()) & "'"
            Query = Query & " , TempTrim = '" & SqlText(cmbTempTrim.Text.Trim()) & "'"
            Query = Query & " , Coating = '" & SqlText(cmbCoating.Text.Trim()) & "'"
            Query = Query & " , Orientation = '" & SqlText(txtOrientation.Text.Trim()) & "'"
            Query = Query & " , StemDiameter = '" & SqlText(TxtStemdia.Text.Trim) & "'"
            Query = Query & " , MountingFlange = '" & SqlText(txtVMtgBase.Text.Trim) & "'"
            Query = Query & " , MountingKit = '" & SqlText(LabMountingKit.Text.Trim) & "'"
            Query = Query & " , Part = '" & SqlText(LabModelCode.Text.Trim) & "'"



            Query = Query & " where UserDataID = " & lblUserDataID.Text.Trim & ""

            updated = RunQuery(Query, conUsers)
        Else
            ' The column list and the value order below must stay aligned one for one.
            Query = "Insert into  UserDataPart (UserDataID,ActSize,BoreSize,CylSize,SpringSize,BaseCode,[Action],MountingYoke,Ports"
            Query = Query & ",StandardOption,DesignCode,Material,TempTrim,Coating,Orientation,StemDiameter,MountingFlange,MountingKit,Part"
            Query = Query & " ) Values ( "
            If lblUserDataID.Text.Trim <> String.Empty Then
                Query = Query & "" & lblUserDataID.Text.Trim & ""
            Else
                ' A blank ID is stored as 0.
                Query = Query & "0"
            End If
            Query = Query & ",'" & SqlText(txtActuatorSize.Text.Trim) & "'"
            If txtBoreSize.Text.Trim <> String.Empty Then
                Query = Query & ",'" & SqlText(txtBoreSize.Text.Trim) & "'"
            Else
                Query = Query & ",'" & SqlText(cmbBoreSize.Text.Trim) & "'"
            End If
            Query = Query & ",'" & SqlText(CylSize) & "'"
            Query = Query & ",'" & SqlText(cmbSmod.Text.Trim()) & "'"
            Query = Query & ",'" & SqlText(txtBaseCode.Text.Trim()) & "'"
            Query = Query & ",'" & SqlText(cmbAction.Text.Trim()) & "'"
            Query = Query & ",'" & SqlText(cmbYokeType.Text.Trim()) & "'"
            Query = Query & ",'" & SqlText(cmbPort.Text.Trim()) & "'"
            Query = Query & ",'" & SqlText(cmbOvrRd.Text.Trim()) & "'"
            Query = Query & ",'" & SqlText(cmbDesignCode.Text.Trim()) & "'"
            Query = Query & ",'" & SqlText(cmbMOC.Text.Trim()) & "'"
            Query = Query & ",'" & SqlText(cmbTempTrim.Text.Trim()) & "'"
            Query = Query & ",'" & SqlText(cmbCoating.Text.Trim()) & "'"
            Query = Query & ",'" & SqlText(txtOrientation.Text.Trim) & "'"
            Query = Query & ",'" & SqlText(TxtStemdia.Text.Trim) & "'"
            Query = Query & ",'" & SqlText(txtVMtgBase.Text.Trim) & "'"
            Query = Query & ",'" & SqlText(LabMountingKit.Text.Trim) & "'"
            Query = Query & ",'" & SqlText(LabModelCode.Text.Trim) & "'"
            Query = Query & ")"

            inserted = RunQuery(Query, conUsers)
        End If
        ' Runs after both the update and the insert branch.
        frmUserData.Instance.GetUserData()
    End Sub
    Sub RefreshModelcode()
        ' The layout is "98", size, bore, piston and spring codes, " - ", base, action and yoke
        ' joined, port, override, then design, MOC, trim and coating with no spaces between them.
        ' For example 10, 1, 4, 0, F07, S, Y, P, N, A, S, S, S gives "98 10 1 4 0 - F07 SY P N
        ' ASSS".
        LabModelCode.Text = "98 " & LabSizeCodeNew.Text & " " & LabBoreSize.Text & " " & LabPmod.Text & " " & LabSmod.Text & " - " & txtBaseCode.Text & " " & LabAction.Text & LabYokeType.Text & " " & LabPort.Text & " " & LabOvrRd.Text & " " & LabDesignCode.Text & LabMOC.Text & LabTempTrim.Text & LabCoating.Text
        ' Override code "D" with trim "L" or "H" shows a consult message. Every handler calls this
        ' sub, so the message comes back on each later change while that combination stays.
        If LabOvrRd.Text = "D" AndAlso (LabTempTrim.Text = "L" Or LabTempTrim.Text = "H") Then
            MessageBox.Show("Please Consult RALVITEC")
        End If
    End Sub


    ''' <summary>
    ''' Turns numeric text into whole-number text: the "########" format has no decimal or group
    ''' part, so "1234.00" in a culture with "." as the decimal sign becomes "1234". Empty text and
    ''' "0" are returned unchanged.
    ''' </summary>
    Private Function ComaToString(ByVal objString As String) As String
        If objString <> String.Empty And objString <> "0" Then
            Dim NoDecimalValue As Decimal = Convert.ToDecimal(objString).ToString("########", System.Globalization.CultureInfo.CurrentCulture)
            objString = NoDecimalValue.ToString()
        End If

        Return objString
    End Function

    ''' <summary>
    ''' Acts only when the Stem_Yokebore_Dia row for the bore also has a StemDia_MM equal to
    ''' TxtStemdia. In that case the bore text becomes the mm stem value, and the bore code is then
    ''' set for the stem system in use.
    ''' </summary>
    Public Sub GetYokeBore_MMCode()
        Dim Ds As DataSet
        Dim Query As String
        Query = "Select YokeboreDia,StemDia,StemDia_MM from Stem_Yokebore_Dia where YokeboreDia= '" & SqlText(txtBoreSize.Text.Trim) & "'  "
        Ds = FillData(Query, conValve)
        If Ds.Tables(0).Rows.Count > 0 Then
            If Ds.Tables(0).Rows(0).Item("YokeboreDia").ToString.Trim = txtBoreSize.Text.Trim And Ds.Tables(0).Rows(0).Item("StemDia_MM").ToString.Trim = TxtStemdia.Text.Trim Then
                txtBoreSize.Text = Ds.Tables(0).Rows(0).Item("StemDia_MM").ToString.Trim

                ' A metric stem always gets bore code "1", whatever it was before.
                If rbStemMetric.Checked = True Then
                    LabBoreSize.Text = "1"
                Else


                    ' For a non-metric stem, the codes 1 to 3 become the letters A to C, and any
                    ' other code, such as 4, is left as it is.
                    If LabBoreSize.Text.Trim = "1" Then
                        LabBoreSize.Text = "A"
                    ElseIf LabBoreSize.Text.Trim = "2" Then
                        LabBoreSize.Text = "B"
                    ElseIf LabBoreSize.Text.Trim = "3" Then
                        LabBoreSize.Text = "C"
                    End If

                    ' After the rewrite above, txtBoreSize equals TxtStemdia, so this test holds
                    ' only for a stem of "50". That stem turns the letter back into its digit; for
                    ' example "2" goes to "B" and back to "2".
                    If txtBoreSize.Text.Trim = TxtStemdia.Text.Trim And txtBoreSize.Text.Trim = "50" And TxtStemdia.Text.Trim = "50" Then

                        If LabBoreSize.Text = "A" Then
                            LabBoreSize.Text = "1"
                        ElseIf LabBoreSize.Text = "B" Then
                            LabBoreSize.Text = "2"
                        ElseIf LabBoreSize.Text = "C" Then
                            LabBoreSize.Text = "3"
                        End If

                    End If

                End If
            End If

        End If
    End Sub
End Class
