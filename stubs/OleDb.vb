' Stand-in for System.Data.OleDb with the Jet provider, which Mono does not have: only the members
' that the program calls, handing the work to SQLite through Mono.Data.Sqlite. Every database file
' (运动员注册.mdb and the files that 批量导出 and 批量导入 handle) is a SQLite file. It is compiled
' into the program, where it is chosen over System.Data's OleDb classes.
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite
Imports 运动员注册

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        ' One SQLite connection for each file, shared by every command and adapter on it, so that a
        ' save goes through while a reader that a caller left open still holds the file.
        Private Shared ReadOnly Files As New Dictionary(Of String, SqliteConnection)

        Public Property ConnectionString As String = ""
        Public Property State As ConnectionState = ConnectionState.Closed

        Public Sub Open()
            Sqlite()
            State = ConnectionState.Open
        End Sub

        Public Sub Close()
            State = ConnectionState.Closed
        End Sub

        ' The file is the Data Source, found as Windows finds it; as with Jet, a file that is not
        ' there is not made. The database password has no meaning here.
        Friend Function Sqlite() As SqliteConnection
            Dim Source As String = Regex.Match(ConnectionString, "Data Source=([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value
            Dim Path As String = RealPath(Source)
            If Not IO.File.Exists(Path) Then Throw New IO.FileNotFoundException("找不到文件 " & Source, Source)
            Path = IO.Path.GetFullPath(Path)
            SyncLock Files
                If Not Files.ContainsKey(Path) Then
                    Files(Path) = New SqliteConnection("Data Source=" & Path & ";BinaryGUID=False")
                    Files(Path).Open()
                End If
                Return Files(Path)
            End SyncLock
        End Function
    End Class

    Public Class OleDbParameterCollection
        Friend ReadOnly Values As New List(Of Object)

        Public Sub AddWithValue(ByVal Name As String, ByVal Value As Object)
            Values.Add(Value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String = ""
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(ForSqlite().ExecuteReader())
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using Command As SqliteCommand = ForSqlite()
                Return Command.ExecuteNonQuery()
            End Using
        End Function

        Public Sub Dispose()
        End Sub

        ' The same statement for SQLite: `?` parameters in the order added, and each Jet date
        ' literal #...# turned into a date parameter in its place, so that it compares as a date
        ' with the stored dates.
        Friend Function ForSqlite() As SqliteCommand
            Dim Command As SqliteCommand = Connection.Sqlite().CreateCommand()
            Dim Values As New List(Of Object)(Parameters.Values)
            Dim Index As Integer = 0
            Command.CommandText = Regex.Replace(CommandText, "\?|#([^#]*)#",
                Function(Found As Match)
                    If Found.Value <> "?" Then Values.Insert(Index, CDate(Regex.Replace(Found.Groups(1).Value, "\s+", " ")))
                    Index += 1
                    Return "?"
                End Function)
            For Each Value As Object In Values
                Command.Parameters.Add(New SqliteParameter With {.Value = Value})
            Next
            Return Command
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly Reader As SqliteDataReader

        Friend Sub New(ByVal Reader As SqliteDataReader)
            Me.Reader = Reader
        End Sub

        Public Function Read() As Boolean
            Return Reader.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal Name As String) As Object
            Get
                Return Reader(Name)
            End Get
        End Property

        Public Sub Close()
            Reader.Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend ReadOnly Adapter As New SqliteDataAdapter
        Public ReadOnly Property SelectCommand As New OleDbCommand

        Public Sub New(ByVal Sql As String, ByVal ConnectionString As String)
            SelectCommand.CommandText = Sql
            SelectCommand.Connection = New OleDbConnection With {.ConnectionString = ConnectionString}
        End Sub

        Public Function Fill(ByVal DataSet As DataSet, ByVal Table As String) As Integer
            Adapter.SelectCommand = SelectCommand.ForSqlite()
            Return Adapter.Fill(DataSet, Table)
        End Function

        Public Function Fill(ByVal Table As DataTable) As Integer
            Adapter.SelectCommand = SelectCommand.ForSqlite()
            Return Adapter.Fill(Table)
        End Function

        ' As with Jet, saving needs the commands that an OleDbCommandBuilder made for this adapter.
        Public Function Update(ByVal DataSet As DataSet, ByVal Table As String) As Integer
            Return Adapter.Update(DataSet, Table)
        End Function

        Public Sub Dispose()
            Adapter.Dispose()
        End Sub
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly Builder As SqliteCommandBuilder

        Public Sub New()
        End Sub

        ' Rows are found by their primary key alone.
        Public Sub New(ByVal Adapter As OleDbDataAdapter)
            Builder = New SqliteCommandBuilder(Adapter.Adapter) With {.ConflictOption = ConflictOption.OverwriteChanges}
        End Sub

        Public Sub Dispose()
            If Builder IsNot Nothing Then Builder.Dispose()
        End Sub
    End Class

End Namespace
