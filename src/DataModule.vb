' Keeps one shared Jet OLE DB connection to each of two Access databases in the Database folder
' beside the executable, plus three helpers that run query text on whichever connection is passed.
' Each helper opens the connection only if it is closed and closes it after running, so callers
' never manage connection state.
Imports System.Data.OleDb
Imports System.IO

Module DataModule
    Private exe_path As String = Path.GetDirectoryName(Application.ExecutablePath)
    Private valveConString As String = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source= " & exe_path & "\Database\valves.mdb;Jet OLEDB:Database Password=<VALVES_DB_PASSWORD>;"
    Private UserConString As String = "PROVIDER=Microsoft.Jet.OLEDB.4.0;Data Source= " & exe_path & "\Database\UserData.mdb;Jet OLEDB:Database Password=<USERDATA_DB_PASSWORD>;"

    Public conValve As New OleDbConnection(valveConString)
    Public conUsers As New OleDbConnection(UserConString)

    Public Function FillData(ByVal qry As String, ByVal conobj As OleDbConnection) As DataSet
        Dim ds As New DataSet
        Try
            If conobj.State = ConnectionState.Closed Then conobj.Open()
            Dim da As New OleDbDataAdapter(qry, conobj)
            da.Fill(ds)
            conobj.Close()
        Catch ex As Exception
            ' Errors are only shown to the user, so the caller gets the DataSet as filled so far
            ' and never an exception.
            MessageBox.Show(ex.Message, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        Return ds
    End Function

    Public Function GetValue(ByVal qry As String, ByVal conobj As OleDbConnection)
        Dim val As String = ""
        Try
            If conobj.State = ConnectionState.Closed Then conobj.Open()
            Dim cmd As New OleDbCommand(qry, conobj)
            ' The first column of the first row is returned as text, or "" when it is DBNull or
            ' Nothing.
            If (Not Convert.IsDBNull(cmd.ExecuteScalar()) And Not (cmd.ExecuteScalar() Is Nothing)) Then val = CType(cmd.ExecuteScalar(), String)
            conobj.Close()
        Catch ex As Exception

        End Try
        ' Errors are swallowed, so a failed query also yields "".
        Return val
    End Function

    Public Function RunQuery(ByVal qry As String, ByVal conobj As OleDbConnection) As Integer
        Dim i As Integer
        Try
            If conobj.State = ConnectionState.Closed Then conobj.Open()
            Dim cmd As New OleDbCommand(qry, conobj)
            i = cmd.ExecuteNonQuery()
            conobj.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message, "Exception", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        ' Returns the number of rows affected, or 0 on failure because i keeps its default.
        Return i
    End Function

End Module
