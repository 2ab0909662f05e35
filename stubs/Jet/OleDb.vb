' Stand-in for Jet OLE DB (Microsoft Access), compiled in off Windows, where there is no Jet and
' Mono's System.Data.OleDb is not implemented. It holds only the OleDb members that the forms
' call and hands on to SQLite through Mono.Data.Sqlite. The file named by Data Source is an SQLite
' database; when it is missing it is made from MesimotDb.sql beside the program, as a fresh
' install has its empty database. Jet SQL that SQLite lacks is translated here: #MM/dd/yyyy# date
' literals, and LIKE on a date or time column, which Jet matches against the text that the user
' sees (dd/MM/yyyy for a DATE column, HH:mm for a TIME column).
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Sqlite As SqliteConnection

        Public ReadOnly Property State As ConnectionState
            Get
                If Sqlite Is Nothing Then Return ConnectionState.Closed
                Return Sqlite.State
            End Get
        End Property

        Public Sub Open()
            Dim file As String = DataSource()
            Dim fresh As Boolean = Not IO.File.Exists(file)
            If Sqlite Is Nothing Then Sqlite = New SqliteConnection("Data Source=" & file)
            Sqlite.Open()
            If fresh Then
                Using create As New SqliteCommand(IO.File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "MesimotDb.sql")), Sqlite)
                    create.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub

        Private Function DataSource() As String
            For Each part As String In ConnectionString.Split(";"c)
                Dim pair() As String = part.Split(New Char() {"="c}, 2)
                If pair(0).Trim().Equals("Data Source", StringComparison.OrdinalIgnoreCase) Then
                    Return Path.GetFullPath(pair(1).Trim().Replace("\"c, Path.DirectorySeparatorChar))
                End If
            Next
            Throw New ArgumentException("No Data Source in the connection string")
        End Function

        ''' <summary>Rewrites the Jet SQL that SQLite lacks.</summary>
        Friend Function Translate(sql As String) As String
            sql = Regex.Replace(sql, "#(\d{1,2})/(\d{1,2})/(\d{4})#",
                Function(m) String.Format("'{0}-{1:00}-{2:00} 00:00:00'", m.Groups(3).Value, CInt(m.Groups(1).Value), CInt(m.Groups(2).Value)))
            Return Regex.Replace(sql, "(\w+)(\s+LIKE\s)", Function(m) TextOf(m.Groups(1).Value) & m.Groups(2).Value, RegexOptions.IgnoreCase)
        End Function

        ''' <summary>A DATE or TIME column as the text that the user sees; any other as it is.</summary>
        Private Function TextOf(column As String) As String
            Using types As New SqliteCommand("SELECT p.type FROM sqlite_master m, pragma_table_info(m.name) p WHERE m.type = 'table' AND p.name = ?", Sqlite)
                types.Parameters.AddWithValue("@name", column)
                Select Case Convert.ToString(types.ExecuteScalar()).ToUpperInvariant()
                    Case "DATE" : Return "strftime('%d/%m/%Y', " & column & ")"
                    Case "TIME" : Return "strftime('%H:%M', " & column & ")"
                    Case Else : Return column
                End Select
            End Using
        End Function
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Private ReadOnly Inner As New SqliteCommand()

        Public ReadOnly Property Parameters As SqliteParameterCollection
            Get
                Return Inner.Parameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Return Prepared().ExecuteNonQuery()
        End Function

        ''' <summary>The SQLite command, translated, on the open connection.</summary>
        Friend Function Prepared() As SqliteCommand
            Inner.CommandText = Connection.Translate(CommandText)
            Inner.Connection = Connection.Sqlite
            Return Inner
        End Function
    End Class

    Public Class OleDbDataAdapter
        Public ReadOnly Property SelectCommand As New OleDbCommand()
        Private Inner As SqliteDataAdapter

        Public Sub New()
        End Sub

        Public Sub New(selectCommandText As String, selectConnection As OleDbConnection)
            SelectCommand.CommandText = selectCommandText
            SelectCommand.Connection = selectConnection
        End Sub

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Return WithConnectionOpen(Function() Adapter().Fill(dataSet, srcTable))
        End Function

        Public Function Update(dataSet As DataSet, srcTable As String) As Integer
            Return WithConnectionOpen(Function() Adapter().Update(dataSet, srcTable))
        End Function

        Friend Function Adapter() As SqliteDataAdapter
            If Inner Is Nothing Then Inner = New SqliteDataAdapter(SelectCommand.Prepared())
            Return Inner
        End Function

        ''' <summary>As a data adapter does, opens a closed connection for the work and closes it after.</summary>
        Private Function WithConnectionOpen(work As Func(Of Integer)) As Integer
            Dim wasClosed As Boolean = SelectCommand.Connection.State = ConnectionState.Closed
            If wasClosed Then SelectCommand.Connection.Open()
            Try
                Return work()
            Finally
                If wasClosed Then SelectCommand.Connection.Close()
            End Try
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private ReadOnly Inner As SqliteCommandBuilder

        Public Sub New(adapter As OleDbDataAdapter)
            Inner = New SqliteCommandBuilder(adapter.Adapter())
        End Sub
    End Class

End Namespace
