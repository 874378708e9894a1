' Stand-in for System.Data.OleDb and the Jet engine (Mono's OleDb is not implemented): the
' members the program calls, handing the work on to SQLite through Mono.Data.Sqlite. The
' connection opens the Data Source file of the Jet connection string; the SQL runs as written,
' with its positional ? parameters.
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer] = 3
        VarWChar = 202
    End Enum

    Public Class OleDbConnection
        Inherits ComponentModel.Component
        Private _ConnectionString As String, _Sqlite As SqliteConnection

        Public Sub New(Optional ByVal connectionString As String = "")
            _ConnectionString = connectionString
        End Sub

        Public Property ConnectionString As String
            Get
                Return _ConnectionString
            End Get
            Set(ByVal value As String)
                ' Setting the string here closes an open connection and drops the SQLite one, so
                ' the next use builds it again from the new Data Source; System.Data.OleDb instead
                ' throws InvalidOperationException when the string is set while the connection is
                ' open.
                Close()
                _Sqlite = Nothing
                _ConnectionString = value
            End Set
        End Property

        ' The SQLite connection to the Data Source file, which must exist (as Jet's must).
        Friend ReadOnly Property Sqlite As SqliteConnection
            Get
                If _Sqlite Is Nothing Then
                    Dim jet As New Common.DbConnectionStringBuilder With {.ConnectionString = _ConnectionString}
                    Dim fichier As String = CStr(jet("Data Source")).Replace("\"c, IO.Path.DirectorySeparatorChar)
                    _Sqlite = New SqliteConnection(New SqliteConnectionStringBuilder With {.DataSource = fichier, .FailIfMissing = True}.ToString())
                End If
                Return _Sqlite
            End Get
        End Property

        Public Sub Open()
            Sqlite.Open()
        End Sub

        Public Sub Close()
            If _Sqlite IsNot Nothing Then _Sqlite.Close()
        End Sub

        Protected Overrides Sub Dispose(ByVal disposing As Boolean)
            If disposing Then Close()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property OleDbType As OleDbType
        Public Property Size As Integer
        Public Property SourceColumn As String
        Public Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Property Value As Object

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String)
            Me.ParameterName = name : Me.OleDbType = dataType : Me.Size = size : Me.SourceColumn = sourceColumn
        End Sub

        Public Sub New(ByVal name As String, ByVal value As Object)
            Me.ParameterName = name : Me.Value = value
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits ObjectModel.Collection(Of OleDbParameter)

        Public Overloads Function Add(ByVal parameter As OleDbParameter) As OleDbParameter
            MyBase.Add(parameter)
            Return parameter
        End Function

        Public Function AddWithValue(ByVal parameterName As String, ByVal value As Object) As OleDbParameter
            Return Add(New OleDbParameter(parameterName, value))
        End Function
    End Class

    Public Class OleDbCommand
        Inherits ComponentModel.Component
        Public Property CommandText As String
        Public Property CommandType As CommandType = CommandType.Text
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New(Optional ByVal cmdText As String = Nothing, Optional ByVal connection As OleDbConnection = Nothing)
            Me.CommandText = cmdText : Me.Connection = connection
        End Sub

        ' The same command for SQLite. Its parameters have no name, so they bind by position as
        ' OLE DB's do.
        Friend Function Sqlite() As SqliteCommand
            Dim cmd As New SqliteCommand(CommandText, Connection.Sqlite)
            For Each p As OleDbParameter In Parameters
                Dim sp As New SqliteParameter With {.SourceColumn = p.SourceColumn, .SourceVersion = p.SourceVersion, .Value = p.Value}
                If p.Value Is Nothing Then sp.DbType = If(p.OleDbType = OleDbType.Integer, DbType.Int32, DbType.String)
                cmd.Parameters.Add(sp)
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using cmd As SqliteCommand = Sqlite()
                Return cmd.ExecuteNonQuery()
            End Using
        End Function
    End Class

    ''' <summary>
    ''' Fill and Update go through SQLite's own data adapter, which opens and closes the
    ''' connection around the work when it is closed.
    ''' </summary>
    Public Class OleDbDataAdapter
        Inherits ComponentModel.Component
        Public Property SelectCommand As OleDbCommand
        Public Property InsertCommand As OleDbCommand
        Public Property UpdateCommand As OleDbCommand
        Public Property DeleteCommand As OleDbCommand

        Private Function Sqlite() As SqliteDataAdapter
            Return New SqliteDataAdapter With {.SelectCommand = SelectCommand?.Sqlite(), .InsertCommand = InsertCommand?.Sqlite(),
                                               .UpdateCommand = UpdateCommand?.Sqlite(), .DeleteCommand = DeleteCommand?.Sqlite()}
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Using a As SqliteDataAdapter = Sqlite()
                Return a.Fill(dataTable)
            End Using
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Using a As SqliteDataAdapter = Sqlite()
                Return a.Update(dataTable)
            End Using
        End Function
    End Class
End Namespace
