' Stand-in for System.Data.OleDb and the Access engine behind it, which Mono does not have.
' Each database file (.mdb, .tXX) is an SQLite file of the same name, reached through
' Mono.Data.Sqlite. Only the members that the program calls are here. The Jet forms that its
' SQL uses are carried over: ? parameters, val() and first(), a table in another file
' ("X in 'file'" and "[file].[X]"), and SELECT ... INTO an Excel sheet.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb
    Public Class OleDbConnection
        Implements IDisposable
        Public Property ConnectionString As String
        Friend Sqlite As SqliteConnection
        Friend File As String

        Shared Sub New()
            SqliteFunction.RegisterFunction(GetType(ValFunction))
            SqliteFunction.RegisterFunction(GetType(FirstFunction))
        End Sub

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Sqlite Is Nothing, ConnectionState.Closed, ConnectionState.Open)
            End Get
        End Property

        ' "\" in a path is read as "/" off Windows. A file that does not exist is an error, as in
        ' Access, where SQLite would make a new one.
        Friend Shared Function FilePath(path As String) As String
            path = path.Trim().Replace("\", IO.Path.DirectorySeparatorChar)
            If Not IO.File.Exists(path) Then Throw New IO.FileNotFoundException("Could not find file '" & path & "'.", path)
            Return path
        End Function

        Public Sub Open()
            Close()
            Dim source = Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
            File = IO.Path.GetFullPath(FilePath(source))
            Sqlite = New SqliteConnection("Data Source=" & File)
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Dispose()
            Sqlite = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)
        ' Parameters are positional, as in OleDb: the name is not used.
        Public Function AddWithValue(name As String, value As Object) As Object
            Values.Add(value)
            Return value
        End Function
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(commandText As String, connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return Run(Function(cmd, excel)
                           If excel Is Nothing Then Return cmd.ExecuteNonQuery()
                           Dim rows = Table(cmd)
                           MiniExcelLibs.MiniExcel.SaveAs(excel.Item1, rows, sheetName:=excel.Item2)
                           Return rows.Rows.Count
                       End Function)
        End Function

        ' The rows are read at once, so that the files attached for the statement can be let go.
        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(Run(Function(cmd, excel) Table(cmd)))
        End Function

        Friend Shared Function Table(cmd As SqliteCommand) As DataTable
            Dim rows As New DataTable
            Using adapter As New SqliteDataAdapter(cmd)
                adapter.Fill(rows)
            End Using
            Return rows
        End Function

        ' Turns the Jet SQL into SQLite's: each other file named in it is attached for the statement
        ' and detached after it (the connection's own file is its main schema); an INTO an Excel
        ' sheet is taken out and handed to work as the file and the sheet; each ? becomes a
        ' numbered parameter.
        Friend Function Run(Of T)(work As Func(Of SqliteCommand, Tuple(Of String, String), T)) As T
            If Connection Is Nothing OrElse Connection.Sqlite Is Nothing Then Throw New InvalidOperationException("The connection is not open.")
            Dim sql = CommandText
            Dim excel As Tuple(Of String, String) = Nothing
            Dim into = Regex.Match(sql, "\s+INTO\s+\[Excel[^\]]*?DATABASE=([^;\]]+)[^\]]*\]\.\[([^\]]+)\]", RegexOptions.IgnoreCase)
            If into.Success Then
                Dim target = into.Groups(1).Value.Replace("\", IO.Path.DirectorySeparatorChar)
                If IO.File.Exists(target) Then Throw New IO.IOException("The file '" & target & "' already exists.")
                excel = Tuple.Create(target, into.Groups(2).Value)
                sql = sql.Remove(into.Index, into.Length)
            End If
            Dim files As New List(Of String)
            Dim attach As MatchEvaluator = Function(m)
                                               Dim file = IO.Path.GetFullPath(OleDbConnection.FilePath(m.Groups("file").Value))
                                               If file = Connection.File Then Return m.Groups("pre").Value & "main." & m.Groups("table").Value
                                               If Not files.Contains(file) Then files.Add(file)
                                               Return m.Groups("pre").Value & "f" & files.IndexOf(file) & "." & m.Groups("table").Value
                                           End Function
            sql = Regex.Replace(sql, "(?<pre>FROM\s+)(?<table>\[?\w+\]?)\s+IN\s+'(?<file>[^']+)'", attach, RegexOptions.IgnoreCase)
            sql = Regex.Replace(sql, "(?<pre>)\[(?<file>[^\]]*[\\/][^\]]*)\]\.(?<table>\[?\w+\]?)", attach)
            Dim n = 0
            sql = Regex.Replace(sql, "'[^']*'|\?", Function(m)
                                                     If m.Value <> "?" Then Return m.Value
                                                     n += 1
                                                     Return "@p" & (n - 1)
                                                 End Function)
            Using cmd As New SqliteCommand(sql, Connection.Sqlite)
                For i = 0 To Parameters.Values.Count - 1
                    cmd.Parameters.AddWithValue("@p" & i, Parameters.Values(i))
                Next
                For i = 0 To files.Count - 1
                    Execute("ATTACH DATABASE @file AS f" & i, files(i))
                Next
                Try
                    Return work(cmd, excel)
                Finally
                    For i = 0 To files.Count - 1
                        Execute("DETACH DATABASE f" & i, Nothing)
                    Next
                End Try
            End Using
        End Function

        Private Sub Execute(sql As String, file As String)
            Using cmd As New SqliteCommand(sql, Connection.Sqlite)
                cmd.Parameters.AddWithValue("@file", file)
                cmd.ExecuteNonQuery()
            End Using
        End Sub

        Public Sub Dispose()
        End Sub
    End Class

    Public Class OleDbDataReader
        Implements IDisposable
        Private ReadOnly rows As DataTable
        Private index As Integer = -1

        Friend Sub New(rows As DataTable)
            Me.rows = rows
        End Sub

        Public Function Read() As Boolean
            index += 1
            Return index < rows.Rows.Count
        End Function

        Default Public ReadOnly Property Item(name As String) As Object
            Get
                Return rows.Rows(index)(name)
            End Get
        End Property

        Public Sub Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Sub New()
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Return Fill(Function(adapter) adapter.Fill(dataSet, srcTable))
        End Function

        Public Function Fill(dataTable As DataTable) As Integer
            Return Fill(Function(adapter) adapter.Fill(dataTable))
        End Function

        ' A closed connection is opened for the fill and closed after it, as OleDb does.
        Private Function Fill(work As Func(Of SqliteDataAdapter, Integer)) As Integer
            Dim connection = SelectCommand.Connection
            Dim opened = connection.Sqlite Is Nothing
            If opened Then connection.Open()
            Try
                Return SelectCommand.Run(Function(cmd, excel)
                                             Using adapter As New SqliteDataAdapter(cmd)
                                                 Return work(adapter)
                                             End Using
                                         End Function)
            Finally
                If opened Then connection.Close()
            End Try
        End Function

        Public Sub Dispose()
        End Sub
    End Class

    ' Access's val(): the number at the start of a text, 0 where there is none.
    <SqliteFunction(Name:="val", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class ValFunction
        Inherits SqliteFunction
        Public Overrides Function Invoke(args() As Object) As Object
            Dim number = Regex.Match(Convert.ToString(args(0)), "^\s*[-+]?\d*\.?\d*").Value.Trim()
            Dim result As Double
            Double.TryParse(number, Globalization.NumberStyles.Float, Globalization.CultureInfo.InvariantCulture, result)
            Return result
        End Function
    End Class

    ' Access's first(): the group's value in its first row.
    <SqliteFunction(Name:="first", Arguments:=1, FuncType:=FunctionType.Aggregate)>
    Public Class FirstFunction
        Inherits SqliteFunction
        Public Overrides Sub [Step](args() As Object, stepNumber As Integer, ByRef contextData As Object)
            If stepNumber = 1 Then contextData = args(0)
        End Sub

        Public Overrides Function Final(contextData As Object) As Object
            Return contextData
        End Function
    End Class
End Namespace
