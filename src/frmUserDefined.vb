''' <summary>
''' Lists rows of tb_valvetorque in a grid, exports the grid to a CSV file, and opens the actuator
''' sizing form. One shared instance is created on first use of Instance and cleared in FormClosed,
''' so the next request after closing builds a new form. On load, FillGrid binds the query result,
''' hides some columns and reselects the remembered row.
''' </summary>
Public Class frmUserDefined
    Private dsDetails As DataSet

    Private Shared formInstance As frmUserDefined
    Public Shared ReadOnly Property Instance() As frmUserDefined
        Get
            If (formInstance Is Nothing) Then
                formInstance = New frmUserDefined
            End If
            Return formInstance
        End Get
    End Property

    Private Sub btnExp2Excel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExp2Excel.Click
        Try
            SFD.Filter = "csv files (*.csv)|*.csv"
            SFD.FileName = "SizingData"
            SFD.Title = "Export to Excel"

            Dim sb As System.Text.StringBuilder
            sb = New System.Text.StringBuilder

            Dim j%

            ' Export starts at column 2, so columns 0 and 1 are left out. Columns hidden by
            ' FillGrid are still written.
            For j = 2 To Me.dgvUDefined.Columns.Count - 1
                sb.Append(Me.dgvUDefined.Columns(j).HeaderText + ",")
            Next
            sb.AppendLine()

            Dim i%
            Dim colindex%
            For i = 0 To Me.dgvUDefined.Rows.Count - 1
                For colindex = 2 To Me.dgvUDefined.Columns.Count - 1
                    ' Empty cells become a space. Commas are removed from other values so they
                    ' cannot split a field. Every field, including the last in a row, ends with a
                    ' comma.
                    If Me.dgvUDefined.Rows(i).Cells(colindex).Value.ToString = String.Empty Then
                        sb.Append(" ,")
                    Else
                        sb.Append(Me.dgvUDefined.Rows(i).Cells(colindex).Value.ToString.Replace(",", "") + ",")
                    End If
                Next
                sb.AppendLine()
            Next

            ' The CSV text is built before the dialog opens, so cancelling just discards it.
            If SFD.ShowDialog() = DialogResult.OK Then
                Dim objWriter As New System.IO.StreamWriter(SFD.FileName)
                objWriter.Write(sb.ToString)
                objWriter.Close()
                MessageBox.Show("Exported Successfully", "EXPORT TO EXCEL", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
    Private Sub FillGrid()
        Dim sSQL As String = ""
        Dim i As Int32
        ' Column order fixes the hidden indexes in FillGrid. Index 2 is valvemodel, and index 15
        ' onward starts at Modulating. Rows come newest vtid first.
        sSQL = "select vtid,manufacturer,valvemodel,seatmaterial,PackingMaterial ,BodyMaterial ,TrimMaterial ,BPDMaterial ,StemMaterial,valvesize,linepressure,breaktoopen as ValveTorque,mast,valvetype,Isfactor,Modulating from tb_valvetorque order by vtid desc"
        dsDetails = FillData(sSQL, conValve)
        dgvUDefined.DataSource = dsDetails.Tables(0)
        dgvUDefined.Columns(2).Visible = False
        For i = 15 To dgvUDefined.Columns.Count - 1
            dgvUDefined.Columns(i).Visible = False
        Next
        ' With rowindexselected at its default of 0, the first row is selected whenever the grid
        ' has any row.
        If rowindexselected <= dgvUDefined.Rows.Count - 1 Then
            For i = 0 To dgvUDefined.Rows.Count - 1
                If i = rowindexselected Then
                    Me.dgvUDefined.Rows(i).Selected = True
                Else
                    Me.dgvUDefined.Rows(i).Selected = False
                End If
            Next
        End If
    End Sub
    Private rowindexselected As Int32
    Private Sub frmUserDefined_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        frmMDIAutoSize.HighLightButton("")
        formInstance = Nothing
    End Sub

    Private Sub frmUserDefined_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FillGrid()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub btnSizing_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSizing.Click
        Dim fSizing As New frmValveActuatorSizing
        fSizing.MdiParent = Me.MdiParent
        ' The sizing form opens with chkUDOnly already checked. Closing this form then clears the
        ' shared instance.
        fSizing.chkUDOnly.Checked = True
        frmMDIAutoSize.HighLightButton("Actuator Sizing")
        fSizing.Show()
        Me.Close()
    End Sub
End Class
