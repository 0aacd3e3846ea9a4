' Works out the yoke bore, the bore-size option and the mounting kit for the chosen actuator and
' valve. It does this by querying lookup tables through FillData on conValve and writing the
' results into the form's text boxes, labels and yoke-bore combo box. GetYokebore starts the main
' chain: it picks the yoke bore and passes it to GetNewBoreSize, which sets the bore option and
' then runs GetMountingKitNew, which may in turn call GetYokeBoreMax. GetMountingKit is a separate
' kit lookup based on insert and direct-mounting-kit tables. The routines share eStemDia,
' eMtgKitReqd and OH, stop early when the actuator size reads "XXXX", and build every typed value
' into SQL through EscapeSqlText.
Imports System.Globalization
Imports System.Math

Partial Public Class frmConfigurator
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a single-quoted SQL literal, e.g. 12'E
    ''' becomes 12''E; Nothing is returned as Nothing.
    ''' </summary>
    Private Shared Function EscapeSqlText(ByVal value As String) As String
        If value Is Nothing Then
            Return value
        End If
        Return value.Replace("'", "''")
    End Function

    ''' <summary>
    ''' Sets the yoke bore to the largest StemDia listed for the actuator, whatever stem was
    ''' entered, and reselects the bore option to match. GetMountingKitNew calls it after finding an
    ''' adaptor or direct kit.
    ''' </summary>
    Public Sub GetYokeBoreMax()
        If txtActuatorSize.Text = "XXXX" Then
            Exit Sub
        End If

        eStemDia = Val(TxtStemdia.Text)

        Dim SSql As String = ""
        Dim DS As DataSet
        Dim i As Integer = 0

        Dim strSort As String = ""
        Dim MaxYokeBore As Double
        Dim MinYokeBore As Double
        Dim CapYokebore As Double

        SSql = ""

        ' InStr(...) > 0 accepts any ActModel that contains the actuator size, so one row can
        ' serve several models; val() sorts the diameters as numbers rather than as text.
        SSql = "Select StemDia from YokeBoreDia where InStr(ActModel,'" & EscapeSqlText(txtActuatorSize.Text) & "" & "' ) > 0 Order by val(StemDia)"
        CapYokebore = 0.0
        MaxYokeBore = 0.0
        MinYokeBore = 0.0
        ' Set to True here and never cleared in this method, unlike GetYokebore, which clears it
        ' on a stem match.
        eMtgKitReqd = True

        DS = FillData(SSql, conValve)
        i = DS.Tables(0).Rows.Count
        If i > 0 Then
            ' Seeds Max and Min from the last row so the comparisons start from a real table value
            ' rather than from 0.
            strSort = DS.Tables(0).Rows(i - 1)(0).ToString

            MaxYokeBore = Val(strSort)
            MinYokeBore = Val(strSort)

            ' Walks the rows from last to first; e.g. StemDia rows 0.875, 1.181 and 1.378 give Max
            ' 1.378 and Min 0.875.
            Do While i > 0
                strSort = DS.Tables(0).Rows(i - 1)(0).ToString
                i = i - 1
                MaxYokeBore = Max(Val(strSort), MaxYokeBore)
                MinYokeBore = Min(Val(strSort), MinYokeBore)
            Loop

            ' CapYokebore is still 0.0 at this point, so it always takes MaxYokeBore.
            If CapYokebore = 0.0 Then
                CapYokebore = MaxYokeBore
            End If

            ' Inserted at index 0 without clearing the list, so earlier entries stay below it;
            ' "#.###" rounds to three decimals and drops trailing zeros, e.g. 1.5 is shown as 1.5.
            cmbYokeBore.Items.Insert(0, CapYokebore.ToString("#.###"))
            cmbYokeBore.SelectedIndex = 0
            cmbYokeBore.Enabled = False

            ' Same bore-option lookup as GetNewBoreSize, done inline so that GetMountingKitNew is
            ' not run again, which would call back into this method.
            SSql = "Select Act_Size,OptText1,OptText2,OptText3 from ActBoreNew where Act_Size= '" & EscapeSqlText(txtActuatorSize.Text) & "'  "
            DS = FillData(SSql, conValve)
            i = DS.Tables(0).Rows.Count
            If i > 0 Then
                Dim BoreSize1 As String = DS.Tables(0).Rows(0).Item("OptText1").ToString
                Dim BoreSize2 As String = DS.Tables(0).Rows(0).Item("OptText2").ToString
                Dim Boresize3 As String = DS.Tables(0).Rows(0).Item("OptText3").ToString
                ' The three option columns are checked in order within 0.001 and the first hit
                ' gives the text and its option number 1 to 3; with no hit, option 1 is used. E.g.
                ' CapYokebore 1.378 with OptText2 "1.378" gives option 2.
                If Abs(Abs(Val(CapYokebore) - Val(BoreSize1))) < 0.001 Then
                    txtBoreSize.Text = BoreSize1
                    LabBoreSize.Text = "1"
                ElseIf Abs(Abs(Val(CapYokebore) - Val(BoreSize2))) < 0.001 Then
                    txtBoreSize.Text = BoreSize2
                    LabBoreSize.Text = "2"
                ElseIf Abs(Abs(Val(CapYokebore) - Val(Boresize3))) < 0.001 Then
                    txtBoreSize.Text = Boresize3
                    LabBoreSize.Text = "3"
                Else
                    txtBoreSize.Text = BoreSize1
                    LabBoreSize.Text = "1"
                End If
            End If

        End If
    End Sub
    ''' <summary>
    ''' Picks the yoke bore that matches the entered stem diameter for this actuator and records
    ''' whether a mounting kit is needed. It then cascades into GetNewBoreSize and last shows the
    ''' bore code for the chosen bore.
    ''' </summary>
    Public Sub GetYokebore()
        Dim strSort As String
        LabVMC.Text = String.Empty

        LabMountingKit.Text = String.Empty
        ' With no actuator chosen, the yoke-bore display is cleared and eMtgKitReqd stays True.
        If txtActuatorSize.Text = "XXXX" Then
            cmbYokeBore.Text = ""
            LabYokeBore.Text = "XX"
            eMtgKitReqd = True
            Exit Sub
        End If

        eStemDia = Val(TxtStemdia.Text)

        Dim SSql As String = ""
        Dim DS As DataSet
        Dim i As Integer = 0
        Dim Stemdia As String = ""
        Dim MaxYokeBore As Double
        Dim MinYokeBore As Double
        Dim CapYokebore As Double

        SSql = ""
        SSql = "Select StemDia from YokeBoreDia where InStr(ActModel,'" & EscapeSqlText(txtActuatorSize.Text) & "" & "' ) > 0 Order by val(StemDia)"
        CapYokebore = 0.0
        MaxYokeBore = 0.0
        MinYokeBore = 0.0
        eMtgKitReqd = True

        DS = FillData(SSql, conValve)
        i = DS.Tables(0).Rows.Count
        If i > 0 Then
            Stemdia = DS.Tables(0).Rows(i - 1)(0).ToString
            MaxYokeBore = Val(Stemdia)
            MinYokeBore = Val(Stemdia)

            ' Looks up the typed stem in the StemDia_MM column. The result is used only when the
            ' metric option is checked; the loop then compares against that row's StemDia instead
            ' of the typed number.
            SSql = "Select YokeboreDia,StemDia,StemDia_MM from Stem_Yokebore_Dia where StemDia_MM= '" & EscapeSqlText(TxtStemdia.Text.Trim) & "'  "

            Dim ds1 As DataSet
            ds1 = FillData(SSql, conValve)
            If rbStemMetric.Checked Then
                If ds1.Tables(0).Rows.Count > 0 Then
                    eStemDia = Val(ds1.Tables(0).Rows(0).Item("StemDia"))
                End If
            End If

            ' Scans from the largest StemDia down, and a match within 0.001 becomes the yoke bore
            ' and clears eMtgKitReqd. E.g. with rows 0.875, 1.181 and 1.378 and stem 1.181, 1.378
            ' is checked first, then 1.181 matches and the loop stops; with no match the largest
            ' row is used.
            Do While i > 0
                Stemdia = DS.Tables(0).Rows(i - 1)(0).ToString
                i = i - 1
                If Abs(Abs(Val(Stemdia) - Val(eStemDia))) < 0.001 Then
                    CapYokebore = Val(Stemdia)
                    eMtgKitReqd = False
                    Exit Do
                End If
                MaxYokeBore = Max(Val(Stemdia), MaxYokeBore)
                MinYokeBore = Min(Val(Stemdia), MinYokeBore)
            Loop

            If CapYokebore = 0.0 Then
                CapYokebore = MaxYokeBore
            End If

            cmbYokeBore.Items.Insert(0, CapYokebore.ToString("#.###"))
            cmbYokeBore.SelectedIndex = 0
            cmbYokeBore.Enabled = False
            ' Passes the value rounded through "#.###", so GetNewBoreSize compares what the combo
            ' shows. That chain may call GetYokeBoreMax, which replaces the combo entry and bore
            ' size, while CapYokebore here keeps the stem match for the bore code below.
            GetNewBoreSize(Convert.ToDecimal(CapYokebore.ToString("#.###")))

            ' en-US formatting keeps a dot as the decimal separator whatever the user's culture,
            ' so the SQL literal and the message read alike.
            strSort = CapYokebore.ToString(CultureInfo.CreateSpecificCulture("en-US"))

            Stemdia = ""
            SSql = "Select BoreCode from YokeBoreDia where val(StemDia) = " & CapYokebore.ToString(CultureInfo.CreateSpecificCulture("en-US")) & ""
            DS = FillData(SSql, conValve)
            i = DS.Tables(0).Rows.Count

            ' Exactly one matching row is required; zero or several show a message and leave
            ' LabYokeBore cleared.
            If i = 1 Then
                Stemdia = DS.Tables(0).Rows(0).Item(0).ToString
            Else
                MsgBox("eBoreDia/StemDia Could not find a match / finds more than 1 match for " & strSort)
            End If
            LabYokeBore.Text = Stemdia

        End If
    End Sub
    ''' <summary>
    ''' Finds the VMC row for the valve size and series, then tries ActMountingKitNew for this
    ''' actuator and VMC in the order Adaptor, Direct, Step and Stud, and takes the first kit type
    ''' that has a row. Some combinations of actuator, bore, OH and orientation are sent to
    ''' "Required. Contact Factory" instead of a part number.
    ''' </summary>
    Public Sub GetMountingKitNew()
        Dim dt As New DataTable
        LabVMC.Text = "X"
        LabMountingKit.Text = "X"
        ' These brands skip every lookup and go straight to the factory result.
        If txtProductBrand.Text = "ElsaTo" Or txtProductBrand.Text = "User Defined" Or txtProductBrand.Text = "" Then
            LabVMC.Text = "NA"
            LabMountingKit.Text = "Required. Contact Factory"
            LabBoreSize.Text = "1"
            Exit Sub
        End If

        Dim queryString As String

        Dim vValSize As String
        ' Strips the unit words, e.g. "2.5 inch" leaves "2.5 ", which Val reads as 2.5.
        vValSize = txtVSize.Text.Trim.Replace("inch", "").Replace("mm", "")

        Dim dVal As Double
        dVal = Val(vValSize)

        queryString = "Select VMC,Val_Size_inch,Val_Size_mm,Val_Series,Top_Plate_ISO,Stem_Across,Stem_Diameter,Height_Above_PL,Key_Size,Description1 "
        queryString = queryString & " from VMCAssignData where   "

        ' The unit picks the size column, and text with neither unit is treated as inches. The
        ' number is written in invariant culture and quoted, so 2.5 is matched as the text '2.5'.
        If txtVSize.Text.Trim.IndexOf("inch") > -1 Then
            queryString = queryString & " Val_Size_inch= '" & dVal.ToString(CultureInfo.InvariantCulture) & "'"

        ElseIf txtVSize.Text.Trim.IndexOf("mm") > -1 Then
            queryString = queryString & "  Val_Size_mm= '" & dVal.ToString(CultureInfo.InvariantCulture) & "'"

        Else
            queryString = queryString & " Val_Size_inch= '" & dVal.ToString(CultureInfo.InvariantCulture) & "'"
        End If

        Dim sSeries As String
        sSeries = txtFilter.Text
        ' "150" is tested first, so a filter containing both numbers goes to the 150 series; any
        ' other filter uses the valve model as the series.
        If sSeries.Contains("150") Then
            queryString = queryString & "  and Val_Series = 'Tri Lok-150'  "
        ElseIf sSeries.Contains("300") Then
            queryString = queryString & "  and Val_Series = 'Tri Lok-300'  "
        Else
            queryString = queryString & "  and Val_Series = '" & EscapeSqlText(txtValveModel.Text) & "'  "
        End If

        Dim DS As DataSet
        Dim rowsAffected As Integer
        DS = FillData(queryString, conValve)
        rowsAffected = DS.Tables(0).Rows.Count
        If rowsAffected > 0 Then
            dt = DS.Tables(0).Copy
            ' The label shows the VMC with hyphens, while sVMC keeps the raw value with
            ' underscores for the kit queries.
            LabVMC.Text = DS.Tables(0).Rows(0).Item("VMC").ToString.Replace("_", "-")
            Dim sVMC As String
            sVMC = DS.Tables(0).Rows(0).Item("VMC").ToString


            ' The adaptor kit is tried first; each later kit type is queried only when the one
            ' before it returns no row.
            queryString = "Select Act_MK_Name,Act_Size,Act_Bore,Valve_Stem,VMC,Kit_Part from ActMountingKitNew where Act_Size= '" & EscapeSqlText(txtActuatorSize.Text.Trim) & "' "
            queryString = queryString & " and VMC = '" & EscapeSqlText(sVMC) & "' and Act_MK_Name = 'Adaptor Mounting Kit'"

            DS = FillData(queryString, conValve)
            rowsAffected = DS.Tables(0).Rows.Count
            If rowsAffected > 0 Then
                ' Adaptor exclusions: 12E2 with bore 1.181 goes to the factory under OH None in
                ' orientations 1H2, 3H2, 4V1 and 4V2, and in any orientation under Jackscrew
                ' Direct Drive. 18E2 with 1.378 under Jackscrew Direct Drive goes there in 1H1,
                ' 2H1, 2H2 and 3H1. Bore and OH are compared as exact text.
                If DS.Tables(0).Rows(0).Item("Act_Size").ToString.Trim = "12E2" And txtBoreSize.Text.Trim = "1.181" And OH = "None" Then
                    If txtOrientation.Text = "1H2" Or txtOrientation.Text = "3H2" Or txtOrientation.Text = "4V1" Or txtOrientation.Text = "4V2" Then
                        LabMountingKit.Text = "Required. Contact Factory"
                        GoTo RWE
                    End If
                End If
                If DS.Tables(0).Rows(0).Item("Act_Size").ToString.Trim = "12E2" And txtBoreSize.Text.Trim = "1.181" And OH = "Jackscrew Direct Drive" Then
                    LabMountingKit.Text = "Required. Contact Factory"
                    GoTo RWE

                End If
                If DS.Tables(0).Rows(0).Item("Act_Size").ToString.Trim = "18E2" And txtBoreSize.Text.Trim = "1.378" And OH = "Jackscrew Direct Drive" Then
                    If txtOrientation.Text = "1H1" Or txtOrientation.Text = "2H1" Or txtOrientation.Text = "2H2" Or txtOrientation.Text = "3H1" Then
                        LabMountingKit.Text = "Required. Contact Factory"
                        GoTo RWE
                    End If
                End If
                ' The adaptor and direct kits then call GetYokeBoreMax, which resets the yoke bore
                ' and bore option after the exclusion checks have already read the earlier bore;
                ' the step and stud kits keep the earlier bore.
                LabMountingKit.Text = DS.Tables(0).Rows(0).Item("Kit_Part").ToString.Trim
                GetYokeBoreMax()
                ' GoTo RWE skips the remaining kit types and lands at the end of the found-VMC
                ' branch, so the metric check below still runs.
                GoTo RWE

            Else

                queryString = "Select Act_MK_Name,Act_Size,Act_Bore,Valve_Stem,VMC,Kit_Part from ActMountingKitNew where Act_Size= '" & EscapeSqlText(txtActuatorSize.Text.Trim) & "' "
                queryString = queryString & " and VMC = '" & EscapeSqlText(sVMC) & "' and Act_MK_Name = 'Direct Mounting Kit'"

                DS = FillData(queryString, conValve)
                rowsAffected = DS.Tables(0).Rows.Count
                If rowsAffected > 0 Then
                    ' Direct-kit exclusions: 12E2 with bore 1.181, under either Jackscrew Direct
                    ' Drive or None, goes to the factory only in orientations 1H2, 3H2, 4V1 and
                    ' 4V2.
                    If OH = "Jackscrew Direct Drive" And txtBoreSize.Text.Trim = "1.181" And DS.Tables(0).Rows(0).Item("Act_Size").ToString.Trim = "12E2" Then
                        If txtOrientation.Text = "1H2" Or txtOrientation.Text = "3H2" Or txtOrientation.Text = "4V1" Or txtOrientation.Text = "4V2" Then
                            LabMountingKit.Text = "Required. Contact Factory"
                            GoTo RWE
                        End If
                    End If
                    If OH = "None" And txtBoreSize.Text.Trim = "1.181" And DS.Tables(0).Rows(0).Item("Act_Size").ToString.Trim = "12E2" Then
                        If txtOrientation.Text = "1H2" Or txtOrientation.Text = "3H2" Or txtOrientation.Text = "4V1" Or txtOrientation.Text = "4V2" Then
                            LabMountingKit.Text = "Required. Contact Factory"
                            GoTo RWE
                        End If
                    End If

                    LabMountingKit.Text = DS.Tables(0).Rows(0).Item("Kit_Part").ToString.Trim
                    GetYokeBoreMax()
                    GoTo RWE

                Else
                    queryString = "Select Act_MK_Name,Act_Size,Act_Bore,Valve_Stem,VMC,Kit_Part from ActMountingKitNew where Act_Size= '" & EscapeSqlText(txtActuatorSize.Text.Trim) & "'  "
                    queryString = queryString & " and VMC = '" & EscapeSqlText(sVMC) & "' and Act_MK_Name = 'Step Mounting Kit'"

                    DS = FillData(queryString, conValve)
                    rowsAffected = DS.Tables(0).Rows.Count
                    ' The step kit has no exclusions and does not call GetYokeBoreMax.
                    If rowsAffected > 0 Then
                        LabMountingKit.Text = DS.Tables(0).Rows(0).Item("Kit_Part").ToString.Trim
                    Else
                        queryString = "Select Act_MK_Name,Act_Size,Act_Bore,Valve_Stem,VMC,Kit_Part from ActMountingKitNew where Act_Size= '" & EscapeSqlText(txtActuatorSize.Text.Trim) & "'  "
                        queryString = queryString & " and VMC = '" & EscapeSqlText(sVMC) & "' and Act_MK_Name = 'Stud Mounting Kit'"
                        Dim ds1 As DataSet
                        ds1 = FillData(queryString, conValve)
                        rowsAffected = ds1.Tables(0).Rows.Count
                        If rowsAffected > 0 Then
                            ' Stud-kit exclusions: 12E2 or 18E2 with bore 1.181 goes to the
                            ' factory in any orientation under Jackscrew Direct Drive, and in 1H2,
                            ' 3H2, 4V1 and 4V2 under None. 18E2 with 1.378 follows the same rule
                            ' as the adaptor kit.
                            If OH = "None" And ds1.Tables(0).Rows(0).Item("Act_Size").ToString.Trim = "12E2" And txtBoreSize.Text.Trim.Trim = "1.181" Then

                                If txtOrientation.Text = "1H2" Or txtOrientation.Text = "3H2" Or txtOrientation.Text = "4V1" Or txtOrientation.Text = "4V2" Then
                                    LabMountingKit.Text = "Required. Contact Factory"
                                    GoTo RWE
                                End If
                            End If
                            If ds1.Tables(0).Rows(0).Item("Act_Size").ToString.Trim = "12E2" And txtBoreSize.Text.Trim = "1.181" And OH = "Jackscrew Direct Drive" Then
                                LabMountingKit.Text = "Required. Contact Factory"
                                GoTo RWE

                            End If
                            If ds1.Tables(0).Rows(0).Item("Act_Size").ToString.Trim = "18E2" And txtBoreSize.Text.Trim = "1.181" And OH = "None" Then

                                If txtOrientation.Text = "1H2" Or txtOrientation.Text = "3H2" Or txtOrientation.Text = "4V1" Or txtOrientation.Text = "4V2" Then
                                    LabMountingKit.Text = "Required. Contact Factory"
                                    GoTo RWE
                                End If
                            End If
                            If ds1.Tables(0).Rows(0).Item("Act_Size").ToString.Trim = "18E2" And txtBoreSize.Text.Trim = "1.181" And OH = "Jackscrew Direct Drive" Then
                                LabMountingKit.Text = "Required. Contact Factory"
                                GoTo RWE
                            End If

                            If ds1.Tables(0).Rows(0).Item("Act_Size").ToString.Trim = "18E2" And txtBoreSize.Text.Trim = "1.378" And OH = "Jackscrew Direct Drive" Then
                                If txtOrientation.Text = "1H1" Or txtOrientation.Text = "2H1" Or txtOrientation.Text = "2H2" Or txtOrientation.Text = "3H1" Then
                                    LabMountingKit.Text = "Required. Contact Factory"
                                    GoTo RWE
                                End If
                            End If
                            LabMountingKit.Text = ds1.Tables(0).Rows(0).Item("Kit_Part").ToString.Trim
                            GoTo RWE
                        Else
                            ' None of the four kit types exists for this actuator and VMC.
                            LabMountingKit.Text = "Required. Contact Factory"
                        End If

                    End If
                End If
            End If
RWE:
        Else


            ' With no VMC row, the code shows NA, the factory message and bore option 1.
            LabVMC.Text = "NA"
            LabMountingKit.Text = "Required. Contact Factory"
            LabBoreSize.Text = "1"

        End If


        ' Runs on every path except the early brand exit and overrides any kit or VMC found above.
        If rbStemMetric.Checked = True Then
            LabVMC.Text = "NA"
            LabMountingKit.Text = "Required. Contact Factory"
            LabBoreSize.Text = "1"
        End If

    End Sub

    ''' <summary>
    ''' Matches yokeBore to one of the actuator's three ActBoreNew options within 0.001, falling
    ''' back to option 1. It then runs GetMountingKitNew, whose exclusion rules read the txtBoreSize
    ''' just set. The labels are cleared first, so no stale kit result survives an early exit.
    ''' </summary>
    Public Sub GetNewBoreSize(ByVal yokeBore As Double)
        LabVMC.Text = String.Empty
        LabMountingKit.Text = String.Empty
        If txtActuatorSize.Text = "XXXX" Then
            Exit Sub
        End If

        Dim SSql As String = ""
        Dim DS As DataSet
        Dim i As Integer = 0

        SSql = "Select Act_Size,OptText1,OptText2,OptText3 from ActBoreNew where Act_Size= '" & EscapeSqlText(txtActuatorSize.Text) & "'  "
        DS = FillData(SSql, conValve)
        i = DS.Tables(0).Rows.Count
        If i > 0 Then
            Dim BoreSize1 As String = DS.Tables(0).Rows(0).Item("OptText1").ToString
            Dim BoreSize2 As String = DS.Tables(0).Rows(0).Item("OptText2").ToString
            Dim Boresize3 As String = DS.Tables(0).Rows(0).Item("OptText3").ToString
            If Abs(Abs(Val(yokeBore) - Val(BoreSize1))) < 0.001 Then
                txtBoreSize.Text = BoreSize1
                LabBoreSize.Text = "1"
            ElseIf Abs(Abs(Val(yokeBore) - Val(BoreSize2))) < 0.001 Then
                txtBoreSize.Text = BoreSize2
                LabBoreSize.Text = "2"
            ElseIf Abs(Abs(Val(yokeBore) - Val(Boresize3))) < 0.001 Then
                txtBoreSize.Text = Boresize3
                LabBoreSize.Text = "3"
            Else
                txtBoreSize.Text = BoreSize1
                LabBoreSize.Text = "1"
            End If
            GetMountingKitNew()
        Else
            ' Without a bore row the kit lookup is skipped and the factory message is shown.
            LabBoreSize.Text = "NA"
            LabMountingKit.Text = "Required. Contact Factory"

            MessageBox.Show("No record found in ActBoreNew Table")
        End If
    End Sub


    ''' <summary>
    ''' Chooses the kit from inserts and direct mounting kits. It gives Not Required when the stem
    ''' equals the shown yoke bore and the base matches, Insert Required when the stem equals an
    ''' insert diameter and the base matches, and otherwise the DirectMountingKit part number.
    ''' </summary>
    Public Sub GetMountingKit()
        Dim strCount As String
        Dim dt2 As DataSet
        Dim dt3 As DataSet
        Dim AMBCount As Integer

        Dim MountingBase1 As Decimal
        Dim MountingBase2 As Decimal
        ' Insert stem diameters are the rows whose UseInsert contains the actuator size, in
        ' numeric order.
        strCount = "Select StemDia from YokeBoreDia where InStr(UseInsert,'" & EscapeSqlText(txtActuatorSize.Text) & "" & "' ) > 0 Order by val(StemDia)"
        dt2 = FillData(strCount, conValve)

        Dim i As Integer = dt2.Tables(0).Rows.Count
        ' ISObase1 and ISObase2 of the first matching row are the bases that txtAMtgBase is
        ' checked against.
        strCount = "select ISObase1,ISObase2 from ActMountingBase where ActModel = '" & EscapeSqlText(txtActuatorSize.Text) & "'"
        dt3 = FillData(strCount, conValve)
        AMBCount = dt3.Tables(0).Rows.Count
        If txtActuatorSize.Text <> "XXXX" Then

            ' When the stem and the combo's yoke bore agree within 0.001 but the base matches
            ' neither ISO base, LabMountingKit keeps its earlier text.
            If Abs(Abs(Val(TxtStemdia.Text) - Val(cmbYokeBore.Text))) < 0.001 Then
                If AMBCount > 0 Then
                    If txtAMtgBase.Text = dt3.Tables(0).Rows(0).Item(0).ToString Or txtAMtgBase.Text = dt3.Tables(0).Rows(0).Item(1).ToString Then
                        LabMountingKit.Text = "Not Required"
                    End If
                End If
            ElseIf Abs(Abs(Val(TxtStemdia.Text) - Val(cmbYokeBore.Text))) > 0.001 Then

                ' Only one or two insert rows are read; with none or with more than two, both
                ' bases stay 0.
                If i = 1 Then
                    MountingBase1 = Convert.ToDecimal(dt2.Tables(0).Rows(0).Item(0).ToString)
                ElseIf i = 2 Then
                    MountingBase1 = Convert.ToDecimal(dt2.Tables(0).Rows(0).Item(0).ToString)
                    MountingBase2 = Convert.ToDecimal(dt2.Tables(0).Rows(1).Item(0).ToString)
                End If

                If TxtStemdia.Text.Trim <> String.Empty Then
                    ' Exact numeric equality, e.g. stem "1.181" against an insert row of 1.181; a
                    ' match whose base differs leaves the label unchanged.
                    If Val(TxtStemdia.Text.Trim) = CDbl(MountingBase1.ToString) Or Val(TxtStemdia.Text.Trim) = CDbl(MountingBase2.ToString) Then
                        If AMBCount > 0 Then
                            If txtAMtgBase.Text = dt3.Tables(0).Rows(0).Item(0).ToString Or txtAMtgBase.Text = dt3.Tables(0).Rows(0).Item(1).ToString Then
                                LabMountingKit.Text = "Insert Required"
                            End If
                        End If
                    Else
                        ' The direct kit is matched on valve flange, stem text and actuator
                        ' exactly as typed; no row means a factory kit.
                        strCount = "Select [DMK P\N] from DirectMountingKit where [Valve Flange] = '" & EscapeSqlText(txtVMtgBase.Text) & "' and " _
                                            & "[Valve stem] = '" & EscapeSqlText(TxtStemdia.Text) & "' and " _
                                            & "[Actuator] = '" & EscapeSqlText(txtActuatorSize.Text) & "'"
                        dt2 = FillData(strCount, conValve)
                        If dt2.Tables(0).Rows.Count > 0 Then
                            LabMountingKit.Text = dt2.Tables(0).Rows(0)(0).ToString
                        Else
                            LabMountingKit.Text = "Required. Contact Factory"
                        End If
                    End If
                Else
                    ' The same direct-kit lookup is used when the stem box is empty.
                    strCount = "Select [DMK P\N] from DirectMountingKit where [Valve Flange] = '" & EscapeSqlText(txtVMtgBase.Text) & "' and " _
                                       & "[Valve stem] = '" & EscapeSqlText(TxtStemdia.Text) & "' and " _
                                       & "[Actuator] = '" & EscapeSqlText(txtActuatorSize.Text) & "'"
                    dt2 = FillData(strCount, conValve)
                    If dt2.Tables(0).Rows.Count > 0 Then
                        LabMountingKit.Text = dt2.Tables(0).Rows(0)(0).ToString
                    Else
                        LabMountingKit.Text = "Required. Contact Factory"
                    End If
                End If

            End If

        End If


        ' A metric stem always ends in the factory message, whatever was found above.
        If rbStemMetric.Checked = True Then
            LabMountingKit.Text = "Required. Contact Factory"
        End If

    End Sub

End Class
