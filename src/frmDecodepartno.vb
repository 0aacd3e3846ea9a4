''' <summary>
''' Decodes a part number by splitting it into fixed-position code characters and showing each one's
''' description, looked up in database tables, on labels. Instance keeps a single shared form, and
''' closing the form resets it so the next access builds a new one. The display button strips the
''' input down to letters and digits and shows the first two characters as the series. It then
''' clears the labels and, for input of at least 18 characters, runs one FillData query on conValve
''' per position. A label is left blank when its lookup finds no row. The bore lookup uses the
''' actuator size shown just before it, so that order must stay.
''' </summary>
Public Class frmDecodepartno
    ''' <summary>
    ''' Backing field for Instance, set to Nothing on FormClosed so a disposed form is never handed
    ''' out again.
    ''' </summary>
    Private Shared formInstance As frmDecodepartno
    Public Shared ReadOnly Property Instance() As frmDecodepartno
        Get
            If formInstance Is Nothing Then
                formInstance = New frmDecodepartno
            End If
            Return formInstance
        End Get
    End Property
    Private Sub frmDecodepartno_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Dropping the reference lets the next Instance call build a fresh form instead of
        ' returning a closed one.
        formInstance = Nothing
    End Sub
    Private Sub btnDisp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisp.Click
        Dim parPartNo As String
        ' Removes spaces, dashes and any other non-alphanumeric characters, so "AB-12 34" becomes
        ' "AB1234" before positions are counted.
        parPartNo = System.Text.RegularExpressions.Regex.Replace(txtPartNo.Text.ToString, "[^a-zA-Z0-9]", "")
        ' The series is set before clear because clear resets neither lblSeries nor lblBasecode.
        lblSeries.Text = Strings.Left(parPartNo, 2)
        clear()
        ' The last lookup reads index 17, so at least 18 characters are needed; a 17-character
        ' part number stops here with only the series shown. Characters after index 17 are
        ' ignored.
        If parPartNo.Length <= 17 Then Exit Sub
        Dim ds As DataSet
        Dim strquery As String
        ' Position map by zero-based index: 2 actuator size, 3 bore option, 4 cylinder, 5 spring,
        ' 6-8 base code, 9 action, 10 yoke, 11 ports, 12 standard options, 13-14 design code, 15
        ' material, 16 temperature trim, 17 coating.
        strquery = "Select name from DActSize where code='" & parPartNo.Substring(2, 1) & "'"
        ds = FillData(strquery, conValve)
        If ds.Tables(0).Rows.Count = 0 Then
            lblActsize.Text = ""
        Else
            lblActsize.Text = ds.Tables(0).Rows(0)("name").ToString
        End If
        ds = Nothing
        ' The fourth character picks which OptText column of ActBoreNew holds the bore. Any value
        ' other than 1, 2 or 3 leaves lblBoresize blank from clear.
        If parPartNo.Substring(3, 1) = "1" Then
            ' The actuator size text comes from the earlier DActSize lookup, so single quotes are
            ' doubled to keep it inside the SQL string literal. A blank size usually finds no row
            ' and leaves the bore blank.
            strquery = "Select OptText1 from ActBoreNew where Act_Size ='" & lblActsize.Text.ToString.Replace("'", "''") & "'"
            ds = FillData(strquery, conValve)
            If ds.Tables(0).Rows.Count = 0 Then
                lblBoresize.Text = ""
            Else
                lblBoresize.Text = ds.Tables(0).Rows(0)("OptText1").ToString & " Inch"
            End If
            ds = Nothing
        ElseIf parPartNo.Substring(3, 1) = "2" Then
            strquery = "Select OptText2 from ActBoreNew where Act_Size ='" & lblActsize.Text.ToString.Replace("'", "''") & "'"
            ds = FillData(strquery, conValve)
            If ds.Tables(0).Rows.Count = 0 Then
                lblBoresize.Text = ""
            Else
                lblBoresize.Text = ds.Tables(0).Rows(0)("OptText2").ToString & " Inch"
            End If
            ds = Nothing
        ElseIf parPartNo.Substring(3, 1) = "3" Then
            strquery = "Select OptText3 from ActBoreNew where Act_Size ='" & lblActsize.Text.ToString.Replace("'", "''") & "'"
            ds = FillData(strquery, conValve)
            If ds.Tables(0).Rows.Count = 0 Then
                lblBoresize.Text = ""
            Else
                lblBoresize.Text = ds.Tables(0).Rows(0)("OptText3").ToString & " Inch"
            End If
            ds = Nothing
        End If

        strquery = "Select name from DCylinderSize where code='" & parPartNo.Substring(4, 1) & "'"
        ds = FillData(strquery, conValve)

        If ds.Tables(0).Rows.Count = 0 Then
            lblCylSize.Text = ""
        Else
            lblCylSize.Text = ds.Tables(0).Rows(0)("name").ToString & " Inch"
        End If
        ds = Nothing

        strquery = "Select name from DSpringSize where code='" & parPartNo.Substring(5, 1) & "'"
        ds = FillData(strquery, conValve)

        If ds.Tables(0).Rows.Count = 0 Then
            lblSpringSize.Text = ""
        Else
            lblSpringSize.Text = ds.Tables(0).Rows(0)("name").ToString
        End If
        ds = Nothing

        ' The base code is shown as the raw three characters, with no table lookup.
        lblBasecode.Text = parPartNo.Substring(6, 3)

        strquery = "Select name from DAction where code='" & parPartNo.Substring(9, 1) & "'"
        ds = FillData(strquery, conValve)

        If ds.Tables(0).Rows.Count = 0 Then

            lblAction.Text = ""
        Else
            lblAction.Text = ds.Tables(0).Rows(0)("name").ToString
        End If
        ds = Nothing

        strquery = "Select name from DMountingYoke where code='" & parPartNo.Substring(10, 1) & "'"
        ds = FillData(strquery, conValve)

        If ds.Tables(0).Rows.Count = 0 Then
            lblMotyoke.Text = ""
        Else
            lblMotyoke.Text = ds.Tables(0).Rows(0)("name").ToString
        End If
        ds = Nothing

        strquery = "Select name from DPorts where code='" & parPartNo.Substring(11, 1) & "'"
        ds = FillData(strquery, conValve)

        If ds.Tables(0).Rows.Count = 0 Then
            lblPorts.Text = ""
        Else
            lblPorts.Text = ds.Tables(0).Rows(0)("name").ToString
        End If
        ds = Nothing

        strquery = "Select name from DStandardOptions where code='" & parPartNo.Substring(12, 1) & "'"
        ds = FillData(strquery, conValve)

        If ds.Tables(0).Rows.Count = 0 Then
            lblStandard.Text = ""
        Else
            lblStandard.Text = ds.Tables(0).Rows(0)("name").ToString
        End If
        ds = Nothing

        ' The design code is the only lookup keyed on two characters, indexes 13 and 14.
        strquery = "Select name from DDesignCode where code='" & parPartNo.Substring(13, 2) & "'"
        ds = FillData(strquery, conValve)

        If ds.Tables(0).Rows.Count = 0 Then
            lblDesigncode.Text = ""
        Else
            lblDesigncode.Text = ds.Tables(0).Rows(0)("name").ToString
        End If
        ds = Nothing

        strquery = "Select name from DMOC where code='" & parPartNo.Substring(15, 1) & "'"
        ds = FillData(strquery, conValve)

        If ds.Tables(0).Rows.Count = 0 Then
            lblMaterial.Text = ""
        Else
            lblMaterial.Text = ds.Tables(0).Rows(0)("name").ToString
        End If
        ds = Nothing

        strquery = "Select name from DTempTrim where code='" & parPartNo.Substring(16, 1) & "'"
        ds = FillData(strquery, conValve)

        If ds.Tables(0).Rows.Count = 0 Then
            lblTemptrim.Text = ""
        Else
            lblTemptrim.Text = ds.Tables(0).Rows(0)("name").ToString
        End If
        ds = Nothing


        ' The coating description is shown on lblCostings.
        strquery = "Select name from DCoating where code='" & parPartNo.Substring(17, 1) & "'"
        ds = FillData(strquery, conValve)

        If ds.Tables(0).Rows.Count = 0 Then
            lblCostings.Text = ""
        Else
            lblCostings.Text = ds.Tables(0).Rows(0)("name").ToString
        End If
        ds = Nothing

    End Sub
    ''' <summary>
    ''' Blanks every label filled by a table lookup so a shorter or failed decode does not leave
    ''' values from the previous part number.
    ''' </summary>
    Public Sub clear()
        lblActsize.Text = ""
        lblBoresize.Text = ""
        lblCylSize.Text = ""
        lblSpringSize.Text = ""
        lblAction.Text = ""
        lblMotyoke.Text = ""
        lblPorts.Text = ""
        lblStandard.Text = ""
        lblDesigncode.Text = ""
        lblMaterial.Text = ""
        lblTemptrim.Text = ""
        lblCostings.Text = ""
    End Sub
    Private Sub frmDecodepartno_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub



End Class
