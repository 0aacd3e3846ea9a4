''' <summary>
''' Lists saved sizing records in a grid and reopens a chosen one in the sizing form. Instance keeps
''' a single form alive and builds a new one once it is disposed or closed. Load fills the grid from
''' UserData joined to UserDataPart, newest first. Clicking a row copies six of its values into
''' frmValveActuatorSizing's combo boxes, shows that form maximized and hides this one.
''' </summary>
Public Class frmUserData
    ''' <summary>
    ''' Backing field for Instance; FormClosed sets it to Nothing so the next Instance call builds a
    ''' fresh form.
    ''' </summary>
    Private Shared formInstance As frmUserData

    Public Shared ReadOnly Property Instance As frmUserData
        Get
            If (formInstance Is Nothing) OrElse formInstance.IsDisposed Then
                formInstance = New frmUserData()
            End If
            Return formInstance
        End Get
    End Property
    Private Sub frmUserData_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Without this, Instance would hand back the closed form until it is disposed.
        formInstance = Nothing
    End Sub

    Private Sub frmUserData_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        GetUserData()
    End Sub
    ''' <summary>
    ''' Public so the grid can be reloaded from outside. AutoGenerateColumns is off, so only columns
    ''' already defined on the grid are shown.
    ''' </summary>
    Public Sub GetUserData()
        Dim ds As DataSet
        Dim strSQL As String = "Select ActSizeID,UserDefine,ProductBrand,ValveSeries,Filter1,Filter2,ValveSize,DifferentialPressure,UnitMeasurement"
        strSQL = strSQL & ",ReqSF,SteamMaterial,MAST,SupplyPressure,ActuatorType,FailSafeCondition,SymmetricYoke,ActuatorModel,SeriesType,createdDate"
        strSQL = strSQL & ",MOP,ValveType,VMC,ActuatorSize,NoSpring,ActOrientation,ManualOverride,BreaktoOpen,Running,EndtoOpen,BreaktoClose,RuntoClose,EndtoClose,PneumaticStart "
        strSQL = strSQL & ",ActSF1,PneumaticMin,ActSF2,PneumaticEnd,ActSF3,SpringStart,ActSF4,SpringMin,ActSF5,SpringEnd,ActSF6"
        strSQL = strSQL & ",b.ActSize,b.BoreSize,b.CylSize,b.SpringSize,b.BaseCode,b.[Action],b.MountingYoke,b.Ports,b.StandardOption,b.DesignCode,b.Material"
        strSQL = strSQL & ",b.TempTrim,b.Coating,b.Orientation,b.StemDiameter,b.MountingFlange,b.MountingKit,b.Part"
        strSQL = strSQL & " From UserData a"
        ' An inner join drops records that have no part row, and a record with two parts shows as
        ' two grid rows.
        strSQL = strSQL & " inner join UserDataPart b on a.ActSizeID = b.UserDataID"
        strSQL = strSQL & " order by createdDate desc"
        ds = FillData(strSQL, conUsers)

        dgvUserData.AutoGenerateColumns = False
        dgvUserData.DataSource = ds.Tables(0)
    End Sub


    Private Sub dgvUserData_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvUserData.CellClick
        ' Header clicks give RowIndex -1 and are ignored.
        If e.RowIndex >= 0 Then
            Dim rowI = e.RowIndex
            Dim ProductBrand As String
            Dim ValveSeries As String
            Dim ValveSize As String
            Dim DifferentialPressure As String
            Dim VMC As String
            Dim UnitMeasurement As String
            Dim Filter1 As String
            Dim Filter2 As String
            Dim SeriesType As String
            If rowI >= 0 Then
                ' Cell names are grid column names, not field names: "ProdBrand" holds
                ' ProductBrand.
                ProductBrand = dgvUserData.Rows(rowI).Cells("ProdBrand").Value.ToString.Trim
                SeriesType = dgvUserData.Rows(rowI).Cells("SeriesType").Value.ToString.Trim
                ValveSeries = dgvUserData.Rows(rowI).Cells("ValveSeries").Value.ToString.Trim
                Filter1 = dgvUserData.Rows(rowI).Cells("Filter1").Value.ToString.Trim
                Filter2 = dgvUserData.Rows(rowI).Cells("Filter2").Value.ToString.Trim
                ValveSize = dgvUserData.Rows(rowI).Cells("ValveSize").Value.ToString.Trim
                DifferentialPressure = dgvUserData.Rows(rowI).Cells("DifferentialPressure").Value.ToString.Trim
                VMC = dgvUserData.Rows(rowI).Cells("VMC").Value.ToString.Trim
                UnitMeasurement = dgvUserData.Rows(rowI).Cells("UnitMeasurement").Value.ToString.Trim
            End If

            ShowForm(frmValveActuatorSizing)
            With frmValveActuatorSizing.Instance
                ' SelectedItem changes the selection only when the string equals an item already
                ' in that combo box.
                .cmbProductBrand.SelectedItem = ProductBrand
                .cmbValveModel.SelectedItem = ValveSeries
                .cmbFilter1.SelectedItem = Filter1
                .cmbFilter2.SelectedItem = Filter2
                .cmbVSize.SelectedItem = ValveSize
                .CmbDP.SelectedItem = DifferentialPressure
            End With
            ' Hiding rather than closing keeps formInstance, so Instance later returns this same
            ' form with its grid intact.
            Me.Hide()
        End If
    End Sub
    Private Sub ShowForm(ByRef frmchild As Object)
        ' frmchild is typed Object, so Instance, WindowState and Show are resolved late-bound at
        ' run time.
        With frmchild.Instance
            .WindowState = FormWindowState.Maximized
            .Show()
        End With
    End Sub


End Class
