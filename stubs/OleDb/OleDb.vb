' Stand-in for System.Data.OleDb over the Jet engine, which cannot run here. Written from MilaNo's
' calls only; the work is handed on to SQLite through Mono.Data.Sqlite. The file named by Data Source
' in the Jet connection string is a SQLite file; the other Jet keys and the password are ignored.
Imports System.Data.Common
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

Namespace Global.System.Data.OleDb

    Public Enum OleDbType
        [Integer]
        [Boolean]
        VarChar
        VarWChar
    End Enum

    Public Class OleDbConnection
        Public Property ConnectionString As String
        Friend cn As SqliteConnection

        Public Sub New()
        End Sub

        Public Sub New(ByVal connectionString As String)
            Me.ConnectionString = connectionString
        End Sub

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(cn Is Nothing, ConnectionState.Closed, cn.State)
            End Get
        End Property

        Public Sub Open()
            Dim file As String = ""
            ' Values may be quoted; keys such as "Jet OLEDB:Database Password" are skipped.
            For Each m As Match In Regex.Matches(ConnectionString, "([^=;]+)=(""[^""]*""|[^;]*)")
                If String.Compare(m.Groups(1).Value.Trim(), "Data Source", True) = 0 Then file = m.Groups(2).Value.Trim().Trim(""""c)
            Next
            cn = New SqliteConnection("Data Source=" & file.Replace("\"c, IO.Path.DirectorySeparatorChar) & ";FailIfMissing=True")
            cn.Open()
        End Sub

        Public Sub Close()
            If cn IsNot Nothing Then cn.Dispose()
            cn = Nothing
        End Sub
    End Class

    Public Class OleDbParameter
        Public Property ParameterName As String
        Public Property SourceColumn As String
        Public Property SourceVersion As DataRowVersion = DataRowVersion.Current
        Public Property Value As Object

        Public Sub New(ByVal name As String, ByVal value As Object)
            ParameterName = name
            Me.Value = value
        End Sub

        ''' <summary>
        ''' dataType and size are not kept here, unlike System.Data.OleDb, whose parameter stores
        ''' them as OleDbType and Size.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal sourceColumn As String)
            ParameterName = name
            Me.SourceColumn = sourceColumn
        End Sub

        ''' <summary>
        ''' direction, isNullable, precision and scale are dropped as well, while the OleDb
        ''' parameter keeps them.
        ''' </summary>
        Public Sub New(ByVal name As String, ByVal dataType As OleDbType, ByVal size As Integer, ByVal direction As ParameterDirection, ByVal isNullable As Boolean, ByVal precision As Byte, ByVal scale As Byte, ByVal sourceColumn As String, ByVal sourceVersion As DataRowVersion, ByVal value As Object)
            Me.New(name, dataType, size, sourceColumn)
            Me.SourceVersion = sourceVersion
            Me.Value = value
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of OleDbParameter)

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As OleDbParameter
            Get
                ' A name that is not in the list gives Nothing here, whereas
                ' OleDbParameterCollection throws IndexOutOfRangeException.
                Return Find(Function(p) String.Compare(p.ParameterName, name, True) = 0)
            End Get
        End Property

        Public Function AddWithValue(ByVal name As String, ByVal value As Object) As OleDbParameter
            AddWithValue = New OleDbParameter(name, value)
            Add(AddWithValue)
        End Function
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        ''' <summary>
        ''' CommandType is never read, so every command runs as SQL text; OleDb handles
        ''' StoredProcedure and TableDirect differently.
        ''' </summary>
        Public Property CommandType As CommandType = CommandType.Text
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        ' The SQL runs as given, but for Jet's @@IDENTITY; "?" parameters bind by position.
        Private Function Comando() As SqliteCommand
            Comando = New SqliteCommand(Regex.Replace(CommandText, "@@IDENTITY", "last_insert_rowid()", RegexOptions.IgnoreCase), Connection.cn)
            For Each p As OleDbParameter In Parameters
                Comando.Parameters.Add(New SqliteParameter With {.Value = If(p.Value, DBNull.Value)})
            Next
        End Function

        Public Function ExecuteNonQuery() As Integer
            Using c As SqliteCommand = Comando()
                Return c.ExecuteNonQuery()
            End Using
        End Function

        Public Function ExecuteScalar() As Object
            Using c As SqliteCommand = Comando()
                Return c.ExecuteScalar()
            End Using
        End Function

        ' Mono.Data.Sqlite cuts TEXT at U+0000, so every column is selected a second time as a
        ' BLOB, and text values are taken from those bytes.
        Public Function ExecuteReader() As OleDbDataReader
            Dim c As SqliteCommand = Comando(), blob As String = "", n As Integer
            Using r As SqliteDataReader = c.ExecuteReader(CommandBehavior.SchemaOnly)
                n = r.FieldCount
                For i As Integer = 0 To n - 1
                    blob &= ", CAST(""" & r.GetName(i).Replace("""", """""") & """ AS BLOB)"
                Next
            End Using
            c.CommandText = "SELECT *" & blob & " FROM (" & c.CommandText & ")"
            Return New OleDbDataReader(c, n)
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly c As SqliteCommand
        Friend ReadOnly r As SqliteDataReader, n As Integer

        Friend Sub New(ByVal c As SqliteCommand, ByVal n As Integer)
            Me.c = c
            Me.n = n
            r = c.ExecuteReader()
        End Sub

        Public Function Read() As Boolean
            Return r.Read()
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return Valore(r.GetOrdinal(name))
            End Get
        End Property

        Friend Function Valore(ByVal i As Integer) As Object
            Valore = r.GetValue(i)
            If TypeOf Valore Is String Then Valore = Encoding.UTF8.GetString(DirectCast(r.GetValue(i + n), Byte()))
        End Function

        Public Sub Close()
            r.Close()
            c.Dispose()
        End Sub
    End Class

    Public Class OleDbRowUpdatedEventArgs
        Inherits RowUpdatedEventArgs

        Public Sub New(ByVal row As DataRow, ByVal statementType As StatementType)
            ' No command and no table mapping are passed, so e.Command is Nothing in RowUpdated
            ' handlers, unlike DbDataAdapter, which passes the command it ran.
            MyBase.New(row, Nothing, statementType, Nothing)
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Public Property SelectCommand As OleDbCommand
        Public Property InsertCommand As OleDbCommand
        Public Property UpdateCommand As OleDbCommand
        Public Property DeleteCommand As OleDbCommand
        Public ReadOnly Property TableMappings As New DataTableMappingCollection
        Public Event RowUpdated(ByVal sender As Object, ByVal e As OleDbRowUpdatedEventArgs)

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            If TableMappings.Contains(srcTable) Then srcTable = TableMappings(srcTable).DataSetTable
            If Not dataSet.Tables.Contains(srcTable) Then dataSet.Tables.Add(srcTable)
            Return Fill(dataSet.Tables(srcTable))
        End Function

        ' Rows load as DbDataAdapter loads them: matched on the primary key, accepted, and each value
        ' converted to the type of its column.
        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Dim cn As OleDbConnection = SelectCommand.Connection, chiusa As Boolean = cn.State <> ConnectionState.Open
            If chiusa Then cn.Open()
            Dim r As OleDbDataReader = Nothing
            Try
                r = SelectCommand.ExecuteReader()
                Dim colonne(r.n - 1) As Integer
                For i As Integer = 0 To r.n - 1
                    If Not dataTable.Columns.Contains(r.r.GetName(i)) Then dataTable.Columns.Add(r.r.GetName(i), r.r.GetFieldType(i))
                    colonne(i) = dataTable.Columns.IndexOf(r.r.GetName(i))
                Next
                dataTable.BeginLoadData()
                While r.Read()
                    Dim valori(dataTable.Columns.Count - 1) As Object
                    For i As Integer = 0 To r.n - 1
                        valori(colonne(i)) = r.Valore(i)
                    Next
                    dataTable.LoadDataRow(valori, True)
                    Fill += 1
                End While
                dataTable.EndLoadData()
            Finally
                If r IsNot Nothing Then r.Close()
                If chiusa Then cn.Close()
            End Try
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Dim righe(dataTable.Rows.Count - 1) As DataRow
            dataTable.Rows.CopyTo(righe, 0)
            Return Update(righe)
        End Function

        ' Each changed row goes through its command, the parameters taking their values from the
        ' row's SourceColumn and SourceVersion; then RowUpdated is raised, as in DbDataAdapter.
        Public Function Update(ByVal dataRows As DataRow()) As Integer
            ' The connection opened is always the SelectCommand's, so Update needs a
            ' SelectCommand; DbDataAdapter opens the connection of each command it runs.
            Dim cn As OleDbConnection = SelectCommand.Connection, chiusa As Boolean = cn.State <> ConnectionState.Open
            If chiusa Then cn.Open()
            Try
                For Each row As DataRow In dataRows
                    Dim cmd As OleDbCommand, tipo As StatementType
                    Select Case row.RowState
                        Case DataRowState.Added : cmd = InsertCommand : tipo = StatementType.Insert
                        Case DataRowState.Modified : cmd = UpdateCommand : tipo = StatementType.Update
                        Case DataRowState.Deleted : cmd = DeleteCommand : tipo = StatementType.Delete
                        Case Else : Continue For
                    End Select
                    ' A row whose command is not set fails here with NullReferenceException, where
                    ' DbDataAdapter throws InvalidOperationException naming the missing command;
                    ' no RowUpdating event is raised either.
                    For Each p As OleDbParameter In cmd.Parameters
                        If p.SourceColumn <> "" Then p.Value = row(p.SourceColumn, If(tipo = StatementType.Insert, DataRowVersion.Current, If(tipo = StatementType.Delete, DataRowVersion.Original, p.SourceVersion)))
                    Next
                    Dim e As New OleDbRowUpdatedEventArgs(row, tipo)
                    If cmd.ExecuteNonQuery() = 0 AndAlso tipo <> StatementType.Insert Then
                        e.Errors = New DBConcurrencyException("Concurrency violation: the " & tipo.ToString() & "Command affected 0 of the expected 1 records.")
                        e.Status = UpdateStatus.ErrorsOccurred
                    End If
                    RaiseEvent RowUpdated(Me, e)
                    If e.Status = UpdateStatus.ErrorsOccurred Then Throw e.Errors
                    If e.Status = UpdateStatus.Continue Then row.AcceptChanges() : Update += 1
                Next
            Finally
                If chiusa Then cn.Close()
            End Try
        End Function
    End Class

End Namespace
