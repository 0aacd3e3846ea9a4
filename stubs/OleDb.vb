' Stand-in for the Jet OLE DB provider (System.Data.OleDb), which Mono does not implement.
' The program's files import System.Data.OleDb, but VB finds these global-namespace classes
' first. The SQL is handed on to SQLite through Mono.Data.Sqlite. The database file named by the
' connection string's Data Source is an SQLite file; when it is missing it is created from the
' .sql script of the same name beside it. Jet SQL that SQLite reads otherwise is mended here.
Imports System.Data
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Public Class OleDbConnection
    Private ReadOnly dataSource As String
    Friend ReadOnly Sqlite As SqliteConnection

    Shared Sub New()
        SqliteFunction.RegisterFunction(GetType(JetVal))
        SqliteFunction.RegisterFunction(GetType(JetInStr))
    End Sub

    Public Sub New(ByVal connectionString As String)
        Dim m As Match = Regex.Match(connectionString, "Data Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase)
        dataSource = m.Groups(1).Value.Trim().Replace("\", "/")
        Sqlite = New SqliteConnection("Data Source=" & dataSource)
    End Sub

    Public ReadOnly Property State As ConnectionState
        Get
            Return Sqlite.State
        End Get
    End Property

    Public Sub Open()
        Dim script As String = Path.ChangeExtension(dataSource, ".sql")
        Dim create As Boolean = Not File.Exists(dataSource)
        If create AndAlso Not File.Exists(script) Then Throw New FileNotFoundException("Database not found", dataSource)
        Sqlite.Open()
        If create Then
            Using cmd As New SqliteCommand(File.ReadAllText(script), Sqlite)
                cmd.ExecuteNonQuery()
            End Using
        End If
    End Sub

    Public Sub Close()
        Sqlite.Close()
    End Sub

    ''' <summary>Rewrites what Jet reads and SQLite does not.</summary>
    Friend Shared Function ToSqlite(ByVal qry As String) As String
        ' Text compared with a number: Jet compares as numbers.
        qry = Regex.Replace(qry, "((?:ltrim|rtrim|trim)\((?:[^()]|\([^()]*\))*\))\s*(<=|>=|<>|<|>|=)\s*(-?\d+(?:\.\d+)?)(?![\w.])", "CAST($1 AS REAL) $2 $3", RegexOptions.IgnoreCase)
        ' SELECT TOP n ... becomes SELECT ... LIMIT n at the end of that select.
        Dim m As Match = Regex.Match(qry, "\bselect\s+top\s+(\d+)\s+", RegexOptions.IgnoreCase)
        While m.Success
            Dim depth As Integer = 0
            Dim i As Integer = m.Index + m.Length
            While i < qry.Length
                If qry(i) = "("c Then depth += 1
                If qry(i) = ")"c Then
                    If depth = 0 Then Exit While
                    depth -= 1
                End If
                i += 1
            End While
            qry = qry.Substring(0, m.Index) & "select " & qry.Substring(m.Index + m.Length, i - m.Index - m.Length) & " LIMIT " & m.Groups(1).Value & " " & qry.Substring(i)
            m = Regex.Match(qry, "\bselect\s+top\s+(\d+)\s+", RegexOptions.IgnoreCase)
        End While
        Return qry
    End Function
End Class

Public Class OleDbCommand
    Private ReadOnly cmd As SqliteCommand

    Public Sub New(ByVal qry As String, ByVal con As OleDbConnection)
        cmd = New SqliteCommand(OleDbConnection.ToSqlite(qry), con.Sqlite)
    End Sub

    Public ReadOnly Property Parameters As OleDbParameterCollection
        Get
            Return New OleDbParameterCollection(cmd.Parameters)
        End Get
    End Property

    Public Function ExecuteScalar() As Object
        Return cmd.ExecuteScalar()
    End Function

    Public Function ExecuteNonQuery() As Integer
        Return cmd.ExecuteNonQuery()
    End Function

    Public Function ExecuteReader() As OleDbDataReader
        Return New OleDbDataReader(cmd.ExecuteReader())
    End Function
End Class

''' <summary>Jet binds the ? placeholders by position, so the names are not passed on.</summary>
Public Class OleDbParameterCollection
    Private ReadOnly list As SqliteParameterCollection

    Friend Sub New(ByVal list As SqliteParameterCollection)
        Me.list = list
    End Sub

    Public Sub AddWithValue(ByVal name As String, ByVal value As Object)
        list.Add(New SqliteParameter With {.Value = value})
    End Sub
End Class

Public Class OleDbDataReader
    Private ReadOnly reader As SqliteDataReader

    Friend Sub New(ByVal reader As SqliteDataReader)
        Me.reader = reader
    End Sub

    Public Function Read() As Boolean
        Return reader.Read()
    End Function

    Default Public ReadOnly Property Item(ByVal name As String) As Object
        Get
            Return reader(name)
        End Get
    End Property

    Public Sub Close()
        reader.Close()
    End Sub
End Class

Public Class OleDbDataAdapter
    Private ReadOnly adapter As SqliteDataAdapter

    Public Sub New(ByVal qry As String, ByVal con As OleDbConnection)
        adapter = New SqliteDataAdapter(New SqliteCommand(OleDbConnection.ToSqlite(qry), con.Sqlite))
    End Sub

    Public Function Fill(ByVal ds As DataSet) As Integer
        Return adapter.Fill(ds)
    End Function
End Class

''' <summary>Jet's Val(): the number at the start of the text, 0 when there is none.</summary>
<SqliteFunction(Name:="Val", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class JetVal
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull Then Return 0
        Return Microsoft.VisualBasic.Conversion.Val(args(0).ToString())
    End Function
End Class

''' <summary>Jet's InStr(text, part): the 1-based place of part in text, 0 when absent.</summary>
<SqliteFunction(Name:="InStr", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class JetInStr
    Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal args() As Object) As Object
        If args(0) Is Nothing OrElse TypeOf args(0) Is DBNull OrElse args(1) Is Nothing OrElse TypeOf args(1) Is DBNull Then Return 0
        Return args(0).ToString().IndexOf(args(1).ToString(), StringComparison.OrdinalIgnoreCase) + 1
    End Function
End Class
