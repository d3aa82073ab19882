' Stand-in for System.Data.OracleClient, whose Oracle client and server can't be had here:
' only the members that the program calls, handing the work on to PostgreSQL through Npgsql.
' Data Source takes Oracle's easy-connect form host[:port]/service; the service names the database.
Imports System.Data.Common
Imports Npgsql

Public Class OracleConnectionStringBuilder
	Inherits DbConnectionStringBuilder

	''' <summary>
	''' The builder's properties are write-only in this stub, unlike System.Data.OracleClient, where
	''' DataSource, UserID and Password can also be read back.
	''' </summary>
	Public WriteOnly Property DataSource() As String
		Set(ByVal value As String)
			Me("Data Source") = value
		End Set
	End Property

	Public WriteOnly Property UserID() As String
		Set(ByVal value As String)
			Me("User ID") = value
		End Set
	End Property

	Public WriteOnly Property Password() As String
		Set(ByVal value As String)
			Me("Password") = value
		End Set
	End Property
End Class

Public Class OracleConnection
	Friend Server As NpgsqlConnection

	Public Property ConnectionString() As String

	Public ReadOnly Property State() As ConnectionState
		Get
			Return If(Server Is Nothing, ConnectionState.Closed, Server.State)
		End Get
	End Property

	Public Sub Open()
		Dim given As New DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
		Dim source As String = CStr(given("Data Source"))
		Dim slash As Integer = source.IndexOf("/"c)
		Dim hostPort As String() = source.Substring(0, slash).Split(":"c)
		Dim target As New NpgsqlConnectionStringBuilder With {
			.Host = hostPort(0),
			.Database = source.Substring(slash + 1),
			.Username = CStr(given("User ID")),
			.Password = CStr(given("Password"))}
		If hostPort.Length > 1 Then target.Port = CInt(hostPort(1))
		Server = New NpgsqlConnection(target.ConnectionString)
		Server.Open()
	End Sub
End Class

Public Class OracleCommand
	Implements IDisposable

	Private ReadOnly _command As NpgsqlCommand

	Public Sub New(ByVal sql As String, ByVal connection As OracleConnection)
		_command = New NpgsqlCommand(sql, connection.Server)
	End Sub

	' PostgreSQL allows one open reader a connection, Oracle several: the rows are read at once.
	Public Function ExecuteReader() As OracleDataReader
		Using reader As NpgsqlDataReader = _command.ExecuteReader()
			Dim names As New List(Of String)
			For i As Integer = 0 To reader.FieldCount - 1
				names.Add(reader.GetName(i))
			Next
			Dim rows As New List(Of Object())
			While reader.Read()
				Dim values(reader.FieldCount - 1) As Object
				reader.GetValues(values)
				rows.Add(values)
			End While
			Return New OracleDataReader(names, rows)
		End Using
	End Function

	Public Sub Dispose() Implements IDisposable.Dispose
		_command.Dispose()
	End Sub
End Class

Public Class OracleDataReader
	Private ReadOnly _names As List(Of String)
	Private ReadOnly _rows As List(Of Object())
	Private _position As Integer = -1

	Friend Sub New(ByVal names As List(Of String), ByVal rows As List(Of Object()))
		_names = names
		_rows = rows
	End Sub

	Public Function Read() As Boolean
		If _position < _rows.Count Then _position += 1
		Return _position < _rows.Count
	End Function

	''' <summary>
	''' Close only empties the buffered rows here, so a later Read returns False, whereas
	''' System.Data.OracleClient throws InvalidOperationException on a closed reader.
	''' </summary>
	Public Sub Close()
		_rows.Clear()
	End Sub

	Default Public ReadOnly Property Item(ByVal name As String) As Object
		Get
			If _position < 0 OrElse _position >= _rows.Count Then
				Throw New InvalidOperationException("No data is present in the current row.")
			End If
			Dim column As Integer = _names.FindIndex(Function(n) String.Equals(n, name, StringComparison.OrdinalIgnoreCase))
			If column < 0 Then Throw New IndexOutOfRangeException(name)
			Return _rows(_position)(column)
		End Get
	End Property
End Class
