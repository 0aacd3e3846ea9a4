''' <summary>
''' Lets the user pick an application factor, a frequency factor and an MCU factor for one valve
''' from the elsatofactors table, and hands the chosen values back through shared factor variables.
''' The caller must set strUnit, strModel and strSize before the form loads, because the load
''' handler resets the three factors to 0 and fills three combo boxes, and the MCU list is filtered
''' by valve size and model. Each list gets a placeholder row at index 0 whose factor is "0".
''' Submitting turns the selections into numbers, maps the placeholders to fixed defaults and closes
''' the form. The single shared form and clsProperty objects are each created on first access.
''' </summary>
Public Class frmElsaToFactors

    ''' <summary>
    ''' Backing field for clsPropertyInstance; it stays Nothing until the property is first read.
    ''' </summary>
    Public Shared objProperty As clsProperty

    Public Shared ReadOnly Property clsPropertyInstance() As clsProperty
        Get
            ' The object is created on the first read only, so every later caller gets the same
            ' instance.
            If objProperty Is Nothing Then
                objProperty = New clsProperty
            End If
            Return objProperty
        End Get
    End Property

    Public Shared formInstanceFlow As frmElsaToFactors

    Public Shared ReadOnly Property Instance() As frmElsaToFactors
        Get
            ' The form is created on first access in the same way, and later calls return that
            ' same form object.
            If formInstanceFlow Is Nothing Then
                formInstanceFlow = New frmElsaToFactors()
            End If
            Return formInstanceFlow
        End Get
    End Property

    ''' <summary>
    ''' Set by the caller before the form loads. strUnit chooses the size column: "inch" selects
    ''' ValveSize_inch and any other value selects ValveSize_mm. strModel and strSize are matched
    ''' against the MCU rows and must not be Nothing, since Load trims them.
    ''' </summary>
    Public strUnit As String
    Public strModel As String
    Public strSize As String

    Private Sub BindApplicationFactors()
        Dim strQuery As String
        Dim dsData As DataSet
        Dim dataRow As DataRow

        strQuery = "select  media," _
                 & " factor" _
                 & " from elsatofactors" _
                 & " where factor_type = 'Application Factor' Order by SortOrder"

        dsData = FillData(strQuery, conValve)

        ' Adds a "Select" placeholder at index 0 with factor "0". btSubmit_Click treats index 0 as
        ' no choice, so this row must stay first.
        dataRow = dsData.Tables(0).NewRow
        dataRow(0) = "Select"
        dataRow(1) = "0"
        dsData.Tables(0).Rows.InsertAt(dataRow, 0)

        cmbApplication.DataSource = dsData.Tables(0)
        cmbApplication.ValueMember = "factor"
        cmbApplication.DisplayMember = "media"

    End Sub

    Private Sub BindFrequencyFactors()
        Dim strQuery As String
        Dim dsData As DataSet
        Dim dataRow As DataRow

        strQuery = "select  media," _
                & " factor" _
                & " from elsatofactors" _
                & " where factor_type = 'Frequency' Order by SortOrder"

        dsData = FillData(strQuery, conValve)

        dataRow = dsData.Tables(0).NewRow
        dataRow(0) = "Select"
        dataRow(1) = "0"
        dsData.Tables(0).Rows.InsertAt(dataRow, 0)

        cmbFrequency.DataSource = dsData.Tables(0)
        cmbFrequency.ValueMember = "factor"
        cmbFrequency.DisplayMember = "media"

    End Sub

    Private Sub BindMCUFactors()
        Dim strQuery As String
        Dim dsData As DataSet
        Dim dataRow As DataRow


        strQuery = "select  media," _
                 & " factor" _
                 & " from elsatofactors" _
                 & " where factor_type = 'MCU' "

        If strUnit = "inch" Then

            ' Single quotes are doubled so that a size or model containing an apostrophe stays
            ' inside its SQL string literal.
            strQuery = strQuery + " and ValveSize_inch ='" + strSize.Trim.Replace("'", "''") + "'"

        Else

            strQuery = strQuery + " and ValveSize_mm ='" + strSize.Trim.Replace("'", "''") + "'"

        End If

        strQuery = strQuery + " and valvemodel = '" + strModel.Trim.Replace("'", "''") + "'"
        strQuery = strQuery + " Order by SortOrder"

        dsData = FillData(strQuery, conValve)

        dataRow = dsData.Tables(0).NewRow
        ' This placeholder reads "None" rather than "Select", because btSubmit_Click checks the
        ' MCU box by its text, not by its index.
        dataRow(0) = "None"
        dataRow(1) = "0"
        dsData.Tables(0).Rows.InsertAt(dataRow, 0)


        cmbMCU.DataSource = dsData.Tables(0)
        cmbMCU.ValueMember = "factor"
        cmbMCU.DisplayMember = "media"

    End Sub
    Private Sub AddItemToCombo(ByVal cmb As ComboBox, ByVal dt As DataTable)

        cmb.Items.Clear()
        For Each dataRow As DataRow In dt.Rows

            'To Check for duplicates
            If Not (cmb.Items.Contains(dataRow.Item(0).ToString)) Then

                If strCurCulture = "de-DE" Or strCurCulture = "it-IT" Then
                    cmb.Items.Add(dataRow.Item(0).ToString.Replace(",", "."))
                Else
                    cmb.Items.Add(dataRow.Item(0).ToString)
                End If

            End If

        Next

        If cmb.Items.Count > 0 Then

            If cmb.Items.Count = 1 Then
                cmb.SelectedIndex = 0
            Else
                cmb.Items.Insert(0, "SELECT")
                cmb.SelectedIndex = 0
            End If

        Else
            cmb.Text = "NONE"
        End If

    End Sub

    Private Sub frmElsaToFactors_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Factors start at 0, so a form closed without Submit leaves no value from an earlier use.
        ApplicationFactor = 0
        FrequencyFactor = 0
        MCUFactor = 0

        BindApplicationFactors()
        BindFrequencyFactors()
        BindMCUFactors()
    End Sub

    Public Sub btSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btSubmit.Click

        ' With no application chosen the factor becomes 1, while an unchosen frequency and an MCU
        ' of None both give 0.
        If cmbApplication.SelectedIndex <> 0 Then
            ApplicationFactor = Convert.ToDecimal(cmbApplication.SelectedValue.ToString)
        Else
            ApplicationFactor = 1
        End If


        If cmbFrequency.SelectedIndex <> 0 Then
            FrequencyFactor = Convert.ToDecimal(cmbFrequency.SelectedValue.ToString)
        Else
            FrequencyFactor = 0
        End If


        ' The list holds "None" and the MCU rows of this valve, so any other entry is a row.
        If cmbMCU.Text.Trim <> "None" Then
            ' For Nm torque the stored factor is scaled by 0.1129848 and rounded to two places;
            ' for example, a factor of 50 gives 5.64924, which is stored as 5.65.
            If strTrqUnit = "Nm" Then
                MCUFactor = Math.Round(Convert.ToDecimal(cmbMCU.SelectedValue.ToString) * 0.1129848, 2)
            Else
                MCUFactor = Convert.ToDecimal(cmbMCU.SelectedValue.ToString)
            End If
        Else
            MCUFactor = 0
        End If
        ' Closing returns control to the caller, which reads the results from the shared factor
        ' variables.
        Me.Close()
    End Sub

End Class
