' A stand-in for the Jet OLE DB provider (Microsoft.Jet.OLEDB.4.0), which has no build off Windows, and
' for Mono's System.Data.OleDb, which is not implemented. It holds only the members that ItmeEmpInfo calls
' and hands the work on to SQLite through Mono.Data.Sqlite: the Data Source file is a SQLite database,
' made on first Open from the .sql file of the same name beside the program.
Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        Currency = 6
        [Date] = 7
        VarChar = 200
        VarBinary = 204
    End Enum

    ''' <summary>An error of the database engine, carrying the engine's message.</summary>
    Public Class OleDbException
        Inherits Exception

        Friend Sub New(ByVal inner As Exception)
            MyBase.New(inner.Message, inner)
        End Sub
    End Class

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly DataSource As String
        Friend ReadOnly Sqlite As Mono.Data.Sqlite.SqliteConnection

        ''' <summary>A relative Data Source is resolved against the current directory.</summary>
        Public Sub New(ByVal connectionString As String)
            Dim builder As New Common.DbConnectionStringBuilder()
            builder.ConnectionString = connectionString
            DataSource = IO.Path.GetFullPath(builder("Data Source"))
            Sqlite = New Mono.Data.Sqlite.SqliteConnection("Data Source=" & DataSource)
        End Sub

        Public Sub Open()
            Dim isNew As Boolean = Not IO.File.Exists(DataSource)
            Sqlite.Open()
            If isNew Then
                Dim schema As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, _
                    IO.Path.ChangeExtension(IO.Path.GetFileName(DataSource), ".sql"))
                Using create As New Mono.Data.Sqlite.SqliteCommand(IO.File.ReadAllText(schema), Sqlite)
                    create.ExecuteNonQuery()
                End Using
            End If
        End Sub

        Public Sub Close()
            Sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Sqlite.Dispose()
        End Sub

        ''' <summary>Runs a piece of engine work, turning the engine's errors into OleDbException.</summary>
        Friend Shared Function Run(Of T)(ByVal work As Func(Of T)) As T
            Try
                Return work()
            Catch ex As Mono.Data.Sqlite.SqliteException
                Throw New OleDbException(ex)
            End Try
        End Function
    End Class

    Public Class OleDbParameter
        Public Property Value As Object
        Public Property SourceColumn As String
        Public Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Friend Property Size As Integer
        Private ReadOnly dataType As OleDbType

        ''' <summary>The name is only a label: Jet binds parameters by position.</summary>
        Public Sub New(ByVal name As String, ByVal type As OleDbType)
            dataType = type
        End Sub

        ''' <summary>Converts a value to this parameter's type, as the provider does when the command runs.</summary>
        Friend Function Converted(ByVal value As Object) As Object
            If value Is Nothing OrElse IsDBNull(value) Then Return DBNull.Value
            Select Case dataType
                Case OleDbType.VarChar
                    Dim text As String = Convert.ToString(value)
                    If Size > 0 AndAlso text.Length > Size Then text = text.Substring(0, Size)
                    Return text
                Case OleDbType.Currency
                    Return Convert.ToDecimal(value)
                Case OleDbType.Date
                    Return Convert.ToDateTime(value)
                Case Else
                    Dim bytes As Byte() = CType(value, Byte())
                    If Size > 0 AndAlso bytes.Length > Size Then ReDim Preserve bytes(Size - 1)
                    Return bytes
            End Select
        End Function
    End Class

    Public Class OleDbParameterCollection
        Inherits ObjectModel.Collection(Of OleDbParameter)

        Public Overloads Function Add(ByVal name As String, ByVal type As OleDbType, ByVal size As Integer, _
                                      Optional ByVal sourceColumn As String = Nothing) As OleDbParameter
            Dim parameter As New OleDbParameter(name, type) With {.Size = size, .SourceColumn = sourceColumn}
            Add(parameter)
            Return parameter
        End Function

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            Dim parameter As OleDbParameter = Add(name, OleDbType.VarChar, 0)
            parameter.Value = value
            Return parameter
        End Function
    End Class

    Public Class OleDbCommand
        Private ReadOnly sql As String
        Private ReadOnly connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection()

        Public Sub New(ByVal sql As String, ByVal connection As OleDbConnection)
            Me.sql = sql
            Me.connection = connection
        End Sub

        ''' <summary>
        ''' Binds the parameters to the ? marks by position, taking each value from the row when one is
        ''' given. SQLite, as Jet, leaves out the parameters beyond the last ?.
        ''' </summary>
        Private Function Prepared(ByVal row As DataRow) As Mono.Data.Sqlite.SqliteCommand
            Dim command As New Mono.Data.Sqlite.SqliteCommand(sql, connection.Sqlite)
            For Each parameter As OleDbParameter In Parameters
                Dim value As Object = parameter.Value
                If row IsNot Nothing Then value = row(parameter.SourceColumn, parameter.SourceVersion)
                command.Parameters.Add(New Mono.Data.Sqlite.SqliteParameter() With {.Value = parameter.Converted(value)})
            Next
            Return command
        End Function

        Friend Function Execute(ByVal row As DataRow) As Integer
            Using command As Mono.Data.Sqlite.SqliteCommand = Prepared(row)
                Return OleDbConnection.Run(AddressOf command.ExecuteNonQuery)
            End Using
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return Execute(Nothing)
        End Function

        Public Function ExecuteReader(Optional ByVal behavior As CommandBehavior = CommandBehavior.Default) As OleDbDataReader
            Dim command As Mono.Data.Sqlite.SqliteCommand = Prepared(Nothing)
            Return New OleDbDataReader(OleDbConnection.Run(Function() command.ExecuteReader(behavior)), command)
        End Function

        ''' <summary>Each run frees its own SQLite command, so there is nothing left to free here.</summary>
        Public Sub Dispose()
        End Sub
    End Class

    Public Class OleDbDataReader
        Private ReadOnly reader As Mono.Data.Sqlite.SqliteDataReader
        Private ReadOnly command As Mono.Data.Sqlite.SqliteCommand

        Friend Sub New(ByVal reader As Mono.Data.Sqlite.SqliteDataReader, ByVal command As Mono.Data.Sqlite.SqliteCommand)
            Me.reader = reader
            Me.command = command
        End Sub

        Public Function Read() As Boolean
            Return reader.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal ordinal As Integer) As Object
            Get
                Return GetValue(ordinal)
            End Get
        End Property

        Public Function GetValue(ByVal ordinal As Integer) As Object
            Return reader.GetValue(ordinal)
        End Function

        Public Function GetString(ByVal ordinal As Integer) As String
            Return reader.GetString(ordinal)
        End Function

        Public Function GetDecimal(ByVal ordinal As Integer) As Decimal
            Return Convert.ToDecimal(GetValue(ordinal))
        End Function

        Public Function GetDateTime(ByVal ordinal As Integer) As Date
            Return Convert.ToDateTime(GetValue(ordinal))
        End Function

        ''' <summary>With no buffer, returns the length of the whole field; else copies from it.</summary>
        Public Function GetBytes(ByVal ordinal As Integer, ByVal fieldOffset As Long, ByVal buffer As Byte(), _
                                 ByVal bufferOffset As Integer, ByVal length As Integer) As Long
            Dim field As Byte() = GetValue(ordinal)
            If buffer Is Nothing Then Return field.Length
            length = Math.Min(length, field.Length - CInt(fieldOffset))
            Array.Copy(field, fieldOffset, buffer, bufferOffset, length)
            Return length
        End Function

        Public Sub Close()
            reader.Close()
            command.Dispose()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Property InsertCommand As OleDbCommand
        Public Property UpdateCommand As OleDbCommand
        Public Property DeleteCommand As OleDbCommand
        Private ReadOnly selectSql As String
        Private ReadOnly connectionString As String

        Public Sub New()
        End Sub

        Public Sub New(ByVal selectSql As String, ByVal connectionString As String)
            Me.selectSql = selectSql
            Me.connectionString = connectionString
        End Sub

        ''' <summary>Opens and closes its own connection; the rows it adds are left Unchanged.</summary>
        Public Function Fill(ByVal table As DataTable) As Integer
            Using connection As New OleDbConnection(connectionString)
                connection.Open()
                Using adapter As New Mono.Data.Sqlite.SqliteDataAdapter(selectSql, connection.Sqlite)
                    Return OleDbConnection.Run(Function() adapter.Fill(table))
                End Using
            End Using
        End Function

        ''' <summary>
        ''' Sends Added rows through InsertCommand, Modified through UpdateCommand and Deleted through
        ''' DeleteCommand, then accepts them. A row whose command is not set stays pending; a command that
        ''' changes no stored row stops the update with a concurrency error.
        ''' </summary>
        Public Function Update(ByVal table As DataTable) As Integer
            Dim sent As Integer = 0
            For Each row As DataRow In table.Rows.Cast(Of DataRow)().ToArray()
                Dim command As OleDbCommand = Nothing
                Select Case row.RowState
                    Case DataRowState.Added : command = InsertCommand
                    Case DataRowState.Modified : command = UpdateCommand
                    Case DataRowState.Deleted : command = DeleteCommand
                End Select
                If command IsNot Nothing Then
                    If command.Execute(row) = 0 Then Throw New DBConcurrencyException( _
                        "Concurrency violation: the command affected 0 of the expected 1 records.")
                    row.AcceptChanges()
                    sent += 1
                End If
            Next
            Return sent
        End Function
    End Class

End Namespace
