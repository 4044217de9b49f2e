' Stand-in for the Access database engine (the ACE OLE DB provider behind System.Data.OleDb),
' which can't be had on this machine. These classes take the names of System.Data.OleDb's types,
' with only the members that GalvaTor calls, and hand the work on to SQLite through
' Mono.Data.Sqlite: one SQLite file per database file name (the connection string's Data Source).

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend Sqlite As Mono.Data.Sqlite.SqliteConnection

        Public ReadOnly Property State As ConnectionState
            Get
                If Sqlite Is Nothing Then Return ConnectionState.Closed
                Return Sqlite.State
            End Get
        End Property

        ' Only Data Source counts; Provider and the password are ignored. "\" becomes "/".
        Public Sub Open()
            Dim m As Text.RegularExpressions.Match = Text.RegularExpressions.Regex.Match(ConnectionString, "Data Source\s*=\s*([^;]*)", Text.RegularExpressions.RegexOptions.IgnoreCase)
            Dim file As String = m.Groups(1).Value.Trim().Replace("\", "/")
            If Not IO.File.Exists(file) Then Throw New OleDbStandInException("Die Datei '" & file & "' wurde nicht gefunden.")
            Sqlite = New Mono.Data.Sqlite.SqliteConnection("Data Source=" & file & ";Version=3;")
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
            Sqlite = Nothing
        End Sub
    End Class

    Public Class OleDbStandInException
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property Value As Object
    End Class

    Public Class OleDbParameterCollection
        Inherits Collections.Generic.List(Of OleDbParameter)

        Public Function AddWithValue(parameterName As String, value As Object) As OleDbParameter
            Dim p As New OleDbParameter With {.ParameterName = parameterName, .Value = value}
            Add(p)
            Return p
        End Function
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(commandText As String, connection As OleDbConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Function CreateParameter() As OleDbParameter
            Return New OleDbParameter
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As Mono.Data.Sqlite.SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using cmd As Mono.Data.Sqlite.SqliteCommand = ToSqlite()
                Dim value As Object = cmd.ExecuteScalar()
                Return If(value Is Nothing, DBNull.Value, value)
            End Using
        End Function

        Public Function ExecuteReader() As OleDbDataReader
            Return New OleDbDataReader(ToSqlite().ExecuteReader())
        End Function

        ' A fresh SQLite command per execution. OleDb binds its parameters by position, whatever
        ' their names: every marker becomes "?" and the values are bound unnamed in the order added.
        Friend Function ToSqlite() As Mono.Data.Sqlite.SqliteCommand
            If Connection Is Nothing OrElse Connection.Sqlite Is Nothing Then Throw New InvalidOperationException("Die Verbindung ist nicht geöffnet.")
            Dim cmd As Mono.Data.Sqlite.SqliteCommand = Connection.Sqlite.CreateCommand()
            cmd.CommandText = Translate(CommandText)
            For Each p As OleDbParameter In Parameters
                cmd.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter With {.Value = If(p.Value, DBNull.Value)})
            Next
            Return cmd
        End Function

        ' Access SQL that SQLite reads otherwise, outside quoted text: "delete * from", the
        ' parameter markers, and text comparison without regard to case in new tables.
        Private Shared Function Translate(sql As String) As String
            Dim parts() As String = sql.Split("'"c)
            For i As Integer = 0 To parts.Length - 1 Step 2
                parts(i) = Text.RegularExpressions.Regex.Replace(parts(i), "\bdelete\s+\*\s+from\b", "delete from", Text.RegularExpressions.RegexOptions.IgnoreCase)
                parts(i) = Text.RegularExpressions.Regex.Replace(parts(i), "@\w+", "?")
                If Text.RegularExpressions.Regex.IsMatch(sql, "^\s*create\s+table", Text.RegularExpressions.RegexOptions.IgnoreCase) Then
                    parts(i) = Text.RegularExpressions.Regex.Replace(parts(i), "\b(varchar\s*\(\s*\d+\s*\)|(varchar|longtext|text)\b)", "$1 COLLATE NOCASE", Text.RegularExpressions.RegexOptions.IgnoreCase)
                End If
            Next
            Return String.Join("'", parts)
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly reader As Mono.Data.Sqlite.SqliteDataReader

        Friend Sub New(reader As Mono.Data.Sqlite.SqliteDataReader)
            Me.reader = reader
        End Sub

        Public Function Read() As Boolean
            Return reader.Read()
        End Function

        Public ReadOnly Property HasRows As Boolean
            Get
                Return reader.HasRows
            End Get
        End Property

        Public Sub Close()
            reader.Close()
        End Sub

        Default Public ReadOnly Property Item(ordinal As Integer) As Object
            Get
                Return reader.GetValue(ordinal)
            End Get
        End Property

        ' Access finds a column whatever the case of its name.
        Default Public ReadOnly Property Item(name As String) As Object
            Get
                For i As Integer = 0 To reader.FieldCount - 1
                    If String.Equals(reader.GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return reader.GetValue(i)
                Next
                Throw New IndexOutOfRangeException(name)
            End Get
        End Property
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand

        Public Function Fill(dataSet As DataSet, srcTable As String) As Integer
            Dim table As DataTable = If(dataSet.Tables(srcTable), dataSet.Tables.Add(srcTable))
            Dim before As Integer = table.Rows.Count
            Using reader As Mono.Data.Sqlite.SqliteDataReader = SelectCommand.ToSqlite().ExecuteReader()
                table.Load(reader)
            End Using
            Return table.Rows.Count - before
        End Function
    End Class

End Namespace
