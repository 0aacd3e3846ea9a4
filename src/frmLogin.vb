''' <summary>
''' Checks a login password against a code built only from the current date and, on success, records
''' the month's password and opens the main MDI window. Load fills five lookup lists (month names,
''' days per month of the current year, quarters, seasons and two-digit month numbers). GetPwd
''' indexes these lists by the current month, so they must be filled before any login. GetPwd takes
''' one character each from the month name and the season name, adds the month number, the month's
''' day count, the quarter label and three digits of the year, and joins these six parts in an order
''' that differs for each month. Closing this form ends the application, so a successful login only
''' hides it.
''' </summary>
Public Class frmLogin
    ''' <summary>
    ''' Month names are in mixed case. The case of the letter GetPwd picks from each name becomes
    ''' part of the code, so changing a name changes that month's password.
    ''' </summary>
    Dim monthList As New ArrayList
    Dim daysList As New ArrayList
    Dim quarterList As New ArrayList
    Dim seasonList As New ArrayList
    Dim monthNumberList As New ArrayList

    Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        AddMonth()
        AddDaysList()
        AddQuarter()
        AddSeasons()
        AddMonthNumbers()
    End Sub

    Public Sub AddMonth()

        monthList.Add("JANUARY")
        monthList.Add("February")
        monthList.Add("March")
        monthList.Add("APRIL")
        monthList.Add("MAY")
        monthList.Add("June")
        monthList.Add("July")
        monthList.Add("August")
        monthList.Add("SEPTEMBER")
        monthList.Add("October")
        monthList.Add("NOVEMBER")
        monthList.Add("DECEMBER")
    End Sub

    Public Sub AddQuarter()
        quarterList.Add("Q1")
        quarterList.Add("Q2")
        quarterList.Add("Q3")
        quarterList.Add("Q4")
    End Sub

    Public Sub AddSeasons()
        seasonList.Add("WINTER")
        seasonList.Add("SPRING")
        seasonList.Add("SUMMER")
        seasonList.Add("FALL")
    End Sub

    Public Sub AddDaysList()
        Dim num_days As Integer
        ' Day counts follow the year that is current at load time, so February holds 28 or 29.
        For month As Integer = 0 To 11
            num_days = Date.DaysInMonth(Date.Now.Year, month + 1)
            daysList.Add(num_days)
        Next
    End Sub
    Public Sub AddMonthNumbers()
        monthNumberList.Add("01")
        monthNumberList.Add("02")
        monthNumberList.Add("03")
        monthNumberList.Add("04")
        monthNumberList.Add("05")
        monthNumberList.Add("06")
        monthNumberList.Add("07")
        monthNumberList.Add("08")
        monthNumberList.Add("09")
        monthNumberList.Add("10")
        monthNumberList.Add("11")
        monthNumberList.Add("12")
    End Sub

    ''' <summary>
    ''' The text of strPassword is used only to test for empty. A non-empty input yields the
    ''' date-derived code, and an empty one yields an empty string.
    ''' </summary>
    Public Function GetPwd(ByVal strPassword As String) As String


        If strPassword <> String.Empty Then

            Dim strPwd As String
            Dim monValue As String
            Dim monNumValue As String
            Dim strDays As String
            Dim strQuarter As String
            Dim strSeason As String
            Dim strYear As String
            Dim intMonth As Integer

            intMonth = Date.Now.Month()
            strPwd = String.Empty
            monValue = String.Empty
            monNumValue = String.Empty
            strDays = String.Empty
            strQuarter = String.Empty
            strSeason = String.Empty
            strYear = String.Empty

            ' Drops the first digit of the four-digit year and keeps the last three.
            strYear = Date.Now.Year.ToString.Substring(1, 3)

            ' May, June and July have names too short for index 4 ("MAY" has three characters), so
            ' they take the character at index 2 instead. For example, "JANUARY" gives "A" and
            ' "MAY" gives "Y".
            If intMonth = 5 Or intMonth = 6 Or intMonth = 7 Then
                monValue = monthList(intMonth - 1).ToString.Trim.Substring(2, 1)
            Else
                monValue = monthList(intMonth - 1).ToString.Trim.Substring(4, 1)
            End If

            monNumValue = monthNumberList(intMonth - 1).ToString.Trim

            ' Gives the day count of the current month as text, for example "31" for January.
            strDays = daysList(intMonth - 1).ToString.Trim

            ' Months 1-3 map to Q1, 4-6 to Q2, 7-9 to Q3 and 10-12 to Q4.
            If intMonth <= 3 Then
                strQuarter = quarterList(0).ToString.Trim
            ElseIf intMonth > 3 And intMonth <= 6 Then
                strQuarter = quarterList(1).ToString.Trim
            ElseIf intMonth > 6 And intMonth <= 9 Then
                strQuarter = quarterList(2).ToString.Trim
            ElseIf intMonth > 9 And intMonth <= 12 Then
                strQuarter = quarterList(3).ToString.Trim
            End If

            ' Seasons are grouped December-February, March-May, June-August and
            ' September-November, and the character at index 3 is kept: WINTER gives "T", SPRING
            ' gives "I", SUMMER gives "M" and FALL gives "L".
            If intMonth = 1 Or intMonth = 2 Or intMonth = 12 Then
                strSeason = seasonList(0).ToString.Trim.Substring(3, 1).Trim
            ElseIf intMonth = 3 Or intMonth = 4 Or intMonth = 5 Then
                strSeason = seasonList(1).ToString.Trim.Substring(3, 1).Trim
            ElseIf intMonth = 6 Or intMonth = 7 Or intMonth = 8 Then
                strSeason = seasonList(2).ToString.Trim.Substring(3, 1).Trim
            ElseIf intMonth = 9 Or intMonth = 10 Or intMonth = 11 Then
                strSeason = seasonList(3).ToString.Trim.Substring(3, 1).Trim
            End If


            ' Each month joins the same six parts in its own fixed order; the empty strings
            ' between them add nothing.
            If intMonth = 1 Then
                strPwd = monValue + "" + monNumValue + "" + strQuarter + "" + strDays + "" + strSeason + "" + strYear
            ElseIf intMonth = 2 Then
                strPwd = strYear + "" + monValue + "" + monNumValue + "" + strDays + "" + strSeason + "" + strQuarter
            ElseIf intMonth = 3 Then
                strPwd = monNumValue + "" + monValue + "" + strDays + "" + strQuarter + "" + strYear + "" + strSeason
            ElseIf intMonth = 4 Then
                strPwd = strSeason + "" + strDays + "" + strQuarter + "" + strYear + "" + monValue + "" + monNumValue
            ElseIf intMonth = 5 Then
                strPwd = strDays + "" + strSeason + "" + monNumValue + "" + monValue + "" + strQuarter + "" + strYear
            ElseIf intMonth = 6 Then
                strPwd = strQuarter + "" + strYear + "" + strDays + "" + monNumValue + "" + strSeason + "" + monValue
            ElseIf intMonth = 7 Then
                strPwd = monNumValue + "" + monValue + "" + strYear + "" + strQuarter + "" + strSeason + "" + strDays
            ElseIf intMonth = 8 Then
                strPwd = monValue + "" + monNumValue + "" + strQuarter + "" + strYear + "" + strDays + "" + strSeason
            ElseIf intMonth = 9 Then
                strPwd = monValue + "" + monNumValue + "" + strDays + "" + strSeason + "" + strQuarter + "" + strYear
            ElseIf intMonth = 10 Then
                strPwd = monNumValue + "" + monValue + "" + strYear + "" + strDays + "" + strQuarter + "" + strSeason
            ElseIf intMonth = 11 Then
                strPwd = strYear + "" + strSeason + "" + strDays + "" + strQuarter + "" + monValue + "" + monNumValue
            ElseIf intMonth = 12 Then
                strPwd = strQuarter + "" + strDays + "" + monNumValue + "" + strSeason + "" + strYear + "" + monValue
            End If

            GetPwd = strPwd

        Else
            strPassword = String.Empty
            GetPwd = strPassword
        End If

    End Function

    ''' <summary>
    ''' Looks for a UserPassword row whose StartDate to EndDate range covers today, comparing dates
    ''' as short-date strings of the current culture. A row is inserted only when none is found, so
    ''' a second login in the same month finds the row and adds nothing.
    ''' </summary>
    Private Sub GetUserPasswordData()
        Dim strQuery As String
        Dim dsData As DataSet
        Dim endDate As Date
        Dim startDate As Date
        Dim cmdCount As Integer

        strQuery = "Select  TransID,MonthName,Years,StartDate,EndDate,Passwords"
        strQuery = strQuery + " from UserPassword where   "
        strQuery = strQuery + " StartDate <= '" + Date.Now.ToShortDateString.Trim + "'"
        strQuery = strQuery + " and EndDate >= '" + Date.Now.ToShortDateString.Trim + "'"

        dsData = FillData(strQuery, conValve)

        If dsData.Tables(0).Rows.Count = 0 Then

            startDate = DateSerial(Date.Now.Year, Date.Now.Month, 1)
            ' Day 0 of the next month is the last day of this month. For December, month 13 rolls
            ' into January of the next year, which gives the last day of December.
            endDate = DateSerial(Date.Now.Year, Date.Now.Month + 1, 0)

            strQuery = "insert into UserPassword (MonthName,Years,StartDate,EndDate,Passwords) "
            strQuery = strQuery + " values ('" + Date.Now.Month.ToString + "','" + Date.Now.Year.ToString + "'"
            strQuery = strQuery + " ,'" + startDate.ToShortDateString + "'"
            strQuery = strQuery + " ,'" + endDate.ToShortDateString + "'"
            ' Stores the typed password, which at this point has already matched GetPwd.
            strQuery = strQuery + ",'" + txtPassword.Text.Trim.Replace("'", "''") + "')"

            cmdCount = RunQuery(strQuery, conValve)

        End If

    End Sub

    Private Sub btLogin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btLogin.Click

        ' GetPwd ignores the content of its input, so this compares the typed text with the code
        ' for today's date. The empty check rejects a blank entry, which GetPwd would otherwise
        ' return unchanged as a match.
        If txtPassword.Text.Trim = GetPwd(txtPassword.Text.Trim) And txtPassword.Text.Trim <> String.Empty Then
            GetUserPasswordData()
            ' The login form is hidden rather than closed, because frmLogin_FormClosed exits the
            ' whole application.
            Call frmMDIAutoSize.Show()
            Me.Hide()
        Else
            ' On failure the box is cleared and refocused for another try.
            MessageBox.Show("Invalid password")
            txtPassword.Text = String.Empty
            txtPassword.Focus()
        End If

    End Sub

    Private Sub frmLogin_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

    End Sub

    Private Sub frmLogin_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Ends the application whenever this form closes, including when the user clicks the
        ' window's close button.
        Application.Exit()
    End Sub
End Class
