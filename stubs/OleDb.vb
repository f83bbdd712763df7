' Stand-in for the OLE DB provider, compiled into the program only where the build is not on
' Windows: Mono has no OLE DB and the Jet 4.0 provider that frmTimeView's connection string names
' is Windows-only. These classes take the place of the framework's classes of the same names and
' keep the calcdata database in SQLite through Mono.Data.Sqlite. OleDbType and
' OleDbInfoMessageEventArgs stay the framework's own.
Imports System.IO
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend ReadOnly Sqlite As New SqliteConnection

        ''' <summary>
        ''' Opens the file that Data Source names, looked up by its file name in the program's own
        ''' folder (the Jet path names the install folder). A file that doesn't exist yet is created
        ''' from calcdata.sql beside the program, as the installer's empty database would be.
        ''' </summary>
        Public Sub Open()
            Dim builder As New Common.DbConnectionStringBuilder
            builder.ConnectionString = ConnectionString
            Dim source As String = CStr(builder("Data Source"))
            Dim folder As String = AppDomain.CurrentDomain.BaseDirectory
            Dim file As String = Path.Combine(folder, source.Substring(source.LastIndexOfAny({"\"c, "/"c}) + 1))
            Dim schema As String = Nothing
            If Not IO.File.Exists(file) Then
                schema = IO.File.ReadAllText(Path.Combine(folder, "calcdata.sql"))
            End If
            Sqlite.ConnectionString = "Data Source=" & file
            Sqlite.Open()
            If schema IsNot Nothing Then
                Using create As New SqliteCommand(schema, Sqlite)
                    create.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New List(Of OleDbParameter)

        ''' <summary>
        ''' The same command for SQLite, its parameters unnamed so that the ? markers bind by order.
        ''' </summary>
        Friend Function ToSqlite() As SqliteCommand
            Dim command As New SqliteCommand(CommandText, Connection.Sqlite)
            For Each parameter As OleDbParameter In Parameters
                command.Parameters.Add(New SqliteParameter With {
                    .DbType = If(parameter.Type = OleDbType.Integer, DbType.Int32, DbType.Decimal),
                    .SourceColumn = parameter.SourceColumn,
                    .SourceVersion = parameter.SourceVersion,
                    .SourceColumnNullMapping = parameter.SourceColumnNullMapping})
            Next
            Return command
        End Function
    End Class

    Public Class OleDbParameter
        Friend ReadOnly Type As OleDbType
        Friend ReadOnly SourceColumn As String
        Friend ReadOnly SourceVersion As DataRowVersion = DataRowVersion.Current
        Friend ReadOnly SourceColumnNullMapping As Boolean

        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal srcColumn As String)
            Type = dataType
            SourceColumn = srcColumn
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal srcColumn As String, ByVal srcVersion As DataRowVersion, ByVal value As Object)
            Me.New(parameterName, dbType, size, srcColumn)
            SourceVersion = srcVersion
        End Sub

        Public Sub New(ByVal parameterName As String, ByVal dbType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal sourceColumnNullMapping As Boolean, ByVal value As Object)
            Me.New(parameterName, dbType, size, direction, False, precision, scale, sourceColumn, sourceVersion, value)
            Me.SourceColumnNullMapping = sourceColumnNullMapping
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand
        Public Property InsertCommand As OleDbCommand
        Public Property UpdateCommand As OleDbCommand
        Public Property DeleteCommand As OleDbCommand
        Public Property MissingMappingAction As MissingMappingAction = MissingMappingAction.Passthrough
        Public ReadOnly Property TableMappings As New Common.DataTableMappingCollection

        Public Function Update(ByVal dataSet As DataSet) As Integer
            Return Run(Function(adapter) adapter.Update(dataSet))
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Run(Function(adapter) adapter.Fill(dataTable))
        End Function

        ''' <summary>
        ''' Hands the work to SQLite's adapter with the same commands and table mappings. As with
        ''' OLE DB, a closed connection is opened for the work and closed again after it.
        ''' </summary>
        Private Function Run(ByVal work As Func(Of SqliteDataAdapter, Integer)) As Integer
            Dim connection As OleDbConnection = SelectCommand.Connection
            Dim wasClosed As Boolean = connection.Sqlite.State <> ConnectionState.Open
            If wasClosed Then connection.Open()
            Try
                Using adapter As New SqliteDataAdapter
                    adapter.SelectCommand = SelectCommand.ToSqlite()
                    If InsertCommand IsNot Nothing Then adapter.InsertCommand = InsertCommand.ToSqlite()
                    If UpdateCommand IsNot Nothing Then adapter.UpdateCommand = UpdateCommand.ToSqlite()
                    If DeleteCommand IsNot Nothing Then adapter.DeleteCommand = DeleteCommand.ToSqlite()
                    adapter.MissingMappingAction = MissingMappingAction
                    For Each mapping As ICloneable In TableMappings
                        adapter.TableMappings.Add(mapping.Clone())
                    Next
                    Return work(adapter)
                End Using
            Finally
                If wasClosed Then connection.Close()
            End Try
        End Function
    End Class
End Namespace
