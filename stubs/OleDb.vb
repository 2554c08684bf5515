' Stand-in for System.Data.OleDb and the Jet engine, which Mono does not implement. It holds only
' the members that ConsultPro calls and hands each statement on to SQLite (Debian's
' Mono.Data.Sqlite) on the file that Data Source names. A database file that does not exist yet is
' made from the .sql file of the same name beside the program (ConsultPro.sql).
Imports System.Data.Common
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        VarWChar = 202
    End Enum

    Public Class OleDbConnection
        Private mConnectionString As String
        Friend Sqlite As SqliteConnection

        Public Property ConnectionString() As String
            Get
                Return mConnectionString
            End Get
            Set(ByVal Value As String)
                mConnectionString = Value
            End Set
        End Property

        ''' <summary>
        ''' Opens the Data Source file in WAL mode, so that an open reader never blocks a write made
        ''' on another connection; the password is not checked.
        ''' </summary>
        Public Sub Open()
            Dim builder As New DbConnectionStringBuilder
            builder.ConnectionString = mConnectionString
            Dim file As String = CStr(builder("Data Source"))
            Dim isNew As Boolean = Not IO.File.Exists(file)
            Sqlite = New SqliteConnection("Data Source=" & file & ";Journal Mode=Wal;Default Timeout=30")
            Sqlite.Open()
            If isNew Then
                Dim schema As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, IO.Path.ChangeExtension(IO.Path.GetFileName(file), ".sql"))
                Using cmd As SqliteCommand = Sqlite.CreateCommand()
                    cmd.CommandText = IO.File.ReadAllText(schema)
                    cmd.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbParameter
        Private mValue As Object

        Public Property Value() As Object
            Get
                Return mValue
            End Get
            Set(ByVal Value As Object)
                mValue = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' As in OLE DB, each ? takes the parameter at its position; the names play no part.
    ''' </summary>
    Public Class OleDbParameterCollection
        Inherits Collections.ObjectModel.Collection(Of OleDbParameter)

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Dim p As New OleDbParameter
            p.Value = value
            Add(p)
            Return p
        End Function

        Public Overloads Function Add(ByVal name As String, ByVal type As OleDbType) As OleDbParameter
            Return AddWithValue(name, Nothing)
        End Function
    End Class

    Public Class OleDbCommand
        Private mConnection As OleDbConnection
        Private mCommandText As String
        Private ReadOnly mParameters As New OleDbParameterCollection

        Public Property Connection() As OleDbConnection
            Get
                Return mConnection
            End Get
            Set(ByVal Value As OleDbConnection)
                mConnection = Value
            End Set
        End Property

        Public Property CommandText() As String
            Get
                Return mCommandText
            End Get
            Set(ByVal Value As String)
                mCommandText = Value
            End Set
        End Property

        Public ReadOnly Property Parameters() As OleDbParameterCollection
            Get
                Return mParameters
            End Get
        End Property

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = ToSqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteReader(Optional ByVal behavior As CommandBehavior = CommandBehavior.Default) As OleDbDataReader
            Return New OleDbDataReader(ToSqlite(), behavior)
        End Function

        ''' <summary>
        ''' Jet's "delete * from" is SQLite's "delete from"; the rest of Jet's SQL that the program
        ''' writes SQLite reads as it is.
        ''' </summary>
        Private Function ToSqlite() As SqliteCommand
            Dim cmd As SqliteCommand = mConnection.Sqlite.CreateCommand()
            cmd.CommandText = Regex.Replace(mCommandText, "^\s*delete\s+\*\s+from\b", "delete from", RegexOptions.IgnoreCase)
            For Each p As OleDbParameter In mParameters
                Dim param As New SqliteParameter
                param.Value = p.Value
                cmd.Parameters.Add(param)
            Next
            Return cmd
        End Function
    End Class

    ''' <summary>
    ''' Closing it also finishes its statement, so that closing the connection then closes the file.
    ''' </summary>
    Public Class OleDbDataReader
        Private ReadOnly mCommand As SqliteCommand
        Private ReadOnly mReader As SqliteDataReader

        Friend Sub New(ByVal command As SqliteCommand, ByVal behavior As CommandBehavior)
            mCommand = command
            mReader = command.ExecuteReader(behavior)
        End Sub

        Public ReadOnly Property HasRows() As Boolean
            Get
                Return mReader.HasRows
            End Get
        End Property

        Public Function Read() As Boolean
            Return mReader.Read()
        End Function

        ''' <summary>
        ''' Whole numbers come back as Integer, as Jet's Long Integer does. A column that two joined
        ''' tables share is named as "Table.Column".
        ''' </summary>
        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Dim value As Object = mReader.GetValue(Ordinal(name))
                If TypeOf value Is Long Then Return CInt(value)
                Return value
            End Get
        End Property

        Private Function Ordinal(ByVal name As String) As Integer
            Dim dot As Integer = name.IndexOf("."c)
            If dot < 0 Then Return mReader.GetOrdinal(name)
            For Each row As DataRow In mReader.GetSchemaTable().Rows
                If String.Equals(CStr(row("BaseTableName")), name.Substring(0, dot), StringComparison.OrdinalIgnoreCase) AndAlso
                   String.Equals(CStr(row("BaseColumnName")), name.Substring(dot + 1), StringComparison.OrdinalIgnoreCase) Then
                    Return CInt(row("ColumnOrdinal"))
                End If
            Next
            Throw New IndexOutOfRangeException(name)
        End Function

        Public Sub Close()
            mReader.Close()
            mCommand.Dispose()
        End Sub
    End Class

    ''' <summary>
    ''' Jet's DateValue: the date that the text names, as text in the current culture.
    ''' </summary>
    <SqliteFunction(Name:="DateValue", Arguments:=1, FuncType:=FunctionType.Scalar)>
    Public Class JetDateValue
        Inherits SqliteFunction

        Public Overrides Function Invoke(ByVal args() As Object) As Object
            Return CStr(DateValue(CStr(args(0))))
        End Function
    End Class

    ''' <summary>
    ''' Jet compares Date/Time columns by the calendar; the schema gives its date columns this
    ''' collation, so that 11/30/2026 sorts before 12/1/2026.
    ''' </summary>
    <SqliteFunction(Name:="JETDATE", FuncType:=FunctionType.Collation)>
    Public Class JetDateCollation
        Inherits SqliteFunction

        Public Overrides Function Compare(ByVal param1 As String, ByVal param2 As String) As Integer
            Dim d1, d2 As Date
            If Date.TryParse(param1, d1) AndAlso Date.TryParse(param2, d2) Then Return Date.Compare(d1, d2)
            Return String.CompareOrdinal(param1, param2)
        End Function
    End Class

End Namespace
