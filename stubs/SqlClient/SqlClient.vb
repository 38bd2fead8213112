' Stand-in for System.Data.SqlClient (the SQL Server provider), because no SQL Server can be had here.
' It hands every command on to a local MariaDB server through MySqlConnector.
' It NEVER contacts the servers named in the program's connection string (Server=..., Initial Catalog=...):
' that string only has to be set. The MariaDB server comes from the environment:
'   WINCM_DB_HOST (127.0.0.1), WINCM_DB_PORT (3306), WINCM_DB_NAME (wincm), WINCM_DB_USER (wincm), WINCM_DB_PASSWORD (wincm)
' Only the members the program calls are offered. The few T-SQL forms it uses are translated (SqlCommand.ToMariaDb).
Imports System.Globalization
Imports System.Text.RegularExpressions
Imports MySqlConnector

Namespace Global.System.Data.SqlClient

    Public Class SqlConnection
        Implements IDisposable

        Public Property ConnectionString As String
        Friend Db As MySqlConnection

        Public Sub New()
        End Sub

        Public Sub New(connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Private Shared Function Setting(sName As String, sDefault As String) As String
            Dim s As String = Environment.GetEnvironmentVariable(sName)
            Return If(s Is Nothing, sDefault, s)
        End Function

        ''' <summary>
        ''' A second Open replaces Db with a new MariaDB connection and leaves the old one open.
        ''' SqlClient instead throws InvalidOperationException when the connection is already open.
        ''' </summary>
        Public Sub Open()
            If String.IsNullOrEmpty(ConnectionString) Then Throw New InvalidOperationException("Die ConnectionString-Eigenschaft wurde nicht initialisiert.")
            Dim b As New MySqlConnectionStringBuilder("GuidFormat=None;TreatTinyAsBoolean=false;SslMode=None;AllowPublicKeyRetrieval=true;UseAffectedRows=false")
            b.Server = Setting("WINCM_DB_HOST", "127.0.0.1")
            b.Port = CUInt(Setting("WINCM_DB_PORT", "3306"))
            b.Database = Setting("WINCM_DB_NAME", "wincm")
            b.UserID = Setting("WINCM_DB_USER", "wincm")
            b.Password = Setting("WINCM_DB_PASSWORD", "wincm")
            Db = New MySqlConnection(b.ConnectionString)
            Db.Open()
        End Sub

        ' Closes an open reader too; a no-op when never opened or already closed.
        Public Sub Close()
            If Db IsNot Nothing Then Db.Close()
            Db = Nothing
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class SqlCommand
        Public Property Connection As SqlConnection
        Public Property CommandText As String
        Public Property CommandTimeout As Integer = 30
        Public ReadOnly Property Parameters As New SqlParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(commandText As String, connection As SqlConnection)
            Me.CommandText = commandText
            Me.Connection = connection
        End Sub

        Public Function ExecuteNonQuery() As Integer
            Return Prepared().ExecuteNonQuery()
        End Function

        Public Function ExecuteScalar() As Object
            Return Prepared().ExecuteScalar()
        End Function

        Public Function ExecuteReader(Optional behavior As CommandBehavior = CommandBehavior.Default) As SqlDataReader
            Return New SqlDataReader(Prepared().ExecuteReader(), If(behavior = CommandBehavior.CloseConnection, Connection, Nothing))
        End Function

        Private Function Prepared() As MySqlCommand
            Dim cmd As New MySqlCommand(ToMariaDb(CommandText), Connection.Db)
            cmd.CommandTimeout = CommandTimeout
            For Each p As SqlParameter In Parameters.Items
                cmd.Parameters.AddWithValue(p.ParameterName, p.DbValue())
            Next
            Return cmd
        End Function

        ' The T-SQL forms the program uses, rewritten for MariaDB (server sql_mode=MSSQL).
        Friend Shared Function ToMariaDb(sql As String) As String
            Dim s As String = sql.Trim().TrimEnd(";"c, " "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf)
            s = Regex.Replace(s, "\bGETDATE\s*\(\s*\)", "NOW()", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "\bDATEADD\s*\(\s*day\s*,", "TIMESTAMPADD(day,", RegexOptions.IgnoreCase)
            s = Regex.Replace(s, "'%'\s*\+\s*(@\w+)\s*\+\s*'%'", "CONCAT('%', $1, '%')")
            s = Regex.Replace(s, "\bnvarchar\s*\(\s*MAX\s*\)", "LONGTEXT", RegexOptions.IgnoreCase)
            Dim m As Match = Regex.Match(s, "^SELECT\s+TOP\s+(\d+)\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then s = "SELECT " & m.Groups(2).Value & " LIMIT " & m.Groups(1).Value
            m = Regex.Match(s, "^SELECT\s+(.*?)\s+INTO\s+(\[[^\]]+\]|\w+)\s+FROM\s+(.*)$", RegexOptions.IgnoreCase Or RegexOptions.Singleline)
            If m.Success Then s = "CREATE TABLE " & m.Groups(2).Value & " AS SELECT " & m.Groups(1).Value & " FROM " & m.Groups(3).Value
            m = Regex.Match(s, "^EXEC\s+sp_rename\s+'([^']+)'\s*,\s*'([^']+)'$", RegexOptions.IgnoreCase)
            If m.Success Then s = "RENAME TABLE [" & m.Groups(1).Value & "] TO [" & m.Groups(2).Value & "]"
            Return s
        End Function
    End Class

    Public Class SqlParameter
        Public Property ParameterName As String
        Public Property SqlDbType As SqlDbType
        Public Property Value As Object
        Friend Typed As Boolean

        ' Converts the value to the declared type as SqlClient does (strings as dates/numbers in CurrentCulture).
        Friend Function DbValue() As Object
            If Not Typed OrElse Value Is Nothing OrElse TypeOf Value Is DBNull Then Return Value
            Select Case SqlDbType
                Case SqlDbType.DateTime : Return Convert.ToDateTime(Value, CultureInfo.CurrentCulture)
                Case SqlDbType.Date : Return Convert.ToDateTime(Value, CultureInfo.CurrentCulture).Date
                Case SqlDbType.Int : Return Convert.ToInt32(Value, CultureInfo.CurrentCulture)
                Case SqlDbType.NVarChar : Return Convert.ToString(Value, CultureInfo.CurrentCulture)
            End Select
            Return Value
        End Function
    End Class

    Public Class SqlParameterCollection
        Friend ReadOnly Items As New List(Of SqlParameter)

        Public Function Add(parameterName As String, sqlDbType As SqlDbType) As SqlParameter
            Dim p As New SqlParameter With {.ParameterName = parameterName, .SqlDbType = sqlDbType, .Typed = True}
            Items.Add(p)
            Return p
        End Function

        Public Function AddWithValue(parameterName As String, value As Object) As SqlParameter
            Dim p As New SqlParameter With {.ParameterName = parameterName, .Value = value}
            Items.Add(p)
            Return p
        End Function

        Public Sub Clear()
            Items.Clear()
        End Sub
    End Class

    Public Class SqlDataReader
        Implements IDisposable
        Private ReadOnly R As MySqlDataReader
        Private ReadOnly CloseWith As SqlConnection

        Friend Sub New(reader As MySqlDataReader, closeConnection As SqlConnection)
            R = reader
            CloseWith = closeConnection
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return R.HasRows
            End Get
        End Property

        ' With CommandBehavior.CloseConnection the connection closes when the rows are done.
        Public Function Read() As Boolean
            If R.Read() Then Return True
            If CloseWith IsNot Nothing Then CloseWith.Close()
            Return False
        End Function

        Public Sub Close()
            R.Close()
            If CloseWith IsNot Nothing Then CloseWith.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub

        ' The first column of that name (exact case first), as SqlClient does with duplicate names.
        Default Public ReadOnly Property Item(name As String) As Object
            Get
                For i As Integer = 0 To R.FieldCount - 1
                    If R.GetName(i) = name Then Return R.GetValue(i)
                Next
                For i As Integer = 0 To R.FieldCount - 1
                    If String.Equals(R.GetName(i), name, StringComparison.OrdinalIgnoreCase) Then Return R.GetValue(i)
                Next
                Throw New IndexOutOfRangeException(name)
            End Get
        End Property
    End Class

End Namespace
