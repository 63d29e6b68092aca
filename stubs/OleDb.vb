' Stand-in for System.Data.OleDb and the Microsoft Jet OLE DB provider, which Mono lacks (its OleDb
' classes throw "OleDb is not implemented"). Only the members Form1 calls are here. Open reads the
' .mdb named by the connection string's Data Source with mdbtools (mdb-tables, mdb-schema,
' mdb-export) into an in-memory SQLite database through Mono.Data.Sqlite, and commands run the
' program's SQL on it unchanged, with ? parameters bound by position as OLE DB binds them.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection

        Public Property ConnectionString As String

        Friend Database As SqliteConnection
        Friend Reader As OleDbDataReader

        Public Sub Open()
            Dim Builder As New Common.DbConnectionStringBuilder()
            Builder.ConnectionString = ConnectionString
            Dim FileName As String = Builder("Data Source")

            Database = New SqliteConnection("Data Source=:memory:")
            Database.Open()
            Execute(RunTool("mdb-schema", FileName, "sqlite"))
            For Each Table As String In RunTool("mdb-tables", "-1", FileName).Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
                Execute(RunTool("mdb-export", "-I", "sqlite", "-q", "'", FileName, Table))
            Next
        End Sub

        ''' <summary>
        ''' Ends the connection together with a reader still open on it.
        ''' </summary>
        Public Sub Close()
            If Not Reader Is Nothing Then Reader.Close()
            If Not Database Is Nothing Then Database.Close()
            Reader = Nothing
            Database = Nothing
        End Sub

        Private Sub Execute(ByVal Sql As String)
            Using Command As New SqliteCommand(Sql, Database)
                Command.ExecuteNonQuery()
            End Using
        End Sub

        Private Shared Function RunTool(ByVal Tool As String, ByVal ParamArray Arguments() As String) As String
            Dim Info As New ProcessStartInfo(Tool)
            For Each Argument As String In Arguments
                Info.Arguments &= " """ & Argument.Replace("""", "\""") & """"
            Next
            Info.UseShellExecute = False
            Info.RedirectStandardOutput = True
            Info.RedirectStandardError = True
            Info.StandardOutputEncoding = Text.Encoding.UTF8
            Using Running As Process = Process.Start(Info)
                Dim Output As String = Running.StandardOutput.ReadToEnd()
                Dim Errors As String = Running.StandardError.ReadToEnd()
                Running.WaitForExit()
                If Running.ExitCode <> 0 Then
                    Throw New InvalidOperationException(Tool & " failed: " & Errors)
                End If
                Return Output
            End Using
        End Function

    End Class

    Public Class OleDbCommand

        Public Property CommandType As CommandType
        Public Property Connection As OleDbConnection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Function ExecuteReader() As OleDbDataReader
            Dim Command As New SqliteCommand(CommandText, Connection.Database)
            For Each Value As Object In Parameters.Values
                Command.Parameters.Add(New SqliteParameter With {.Value = Value})
            Next
            Connection.Reader = New OleDbDataReader(Command.ExecuteReader())
            Return Connection.Reader
        End Function

    End Class

    Public Class OleDbParameterCollection

        ' OLE DB binds parameters by position and ignores their names.
        Friend ReadOnly Values As New List(Of Object)

        Public Sub AddWithValue(ByVal ParameterName As String, ByVal Value As Object)
            Values.Add(Value)
        End Sub

    End Class

    Public Class OleDbDataReader

        Private ReadOnly Rows As SqliteDataReader

        Friend Sub New(ByVal Rows As SqliteDataReader)
            Me.Rows = Rows
        End Sub

        Public Function Read() As Boolean
            Return Rows.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal Name As String) As Object
            Get
                Return Rows(Name)
            End Get
        End Property

        Public Function IsDBNull(ByVal Ordinal As Integer) As Boolean
            Return Rows.IsDBNull(Ordinal)
        End Function

        Public Sub Close()
            Rows.Close()
        End Sub

    End Class

End Namespace
