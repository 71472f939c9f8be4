' Stand-in for System.Data.OleDb, which Mono does not implement ("OleDb is not implemented"),
' compiled into the program so that it takes the place of Mono's. Only the members that the
' program calls are here.
' - Provider Microsoft.Jet.OLEDB.4.0 (systemdata.mdb) hands on to SQLite through Mono.Data.Sqlite,
'   on the file that "Data Source=" names. The program's SQL passes through, mended only where
'   Jet writes otherwise than SQLite. "?" parameters bind by position.
' - Provider Microsoft.Ace.OleDb.12.0 on an Excel file: SELECT * FROM [Sheet1$] reads that sheet
'   of the .xls or .xlsx with ExcelDataReader; the first row names the columns (HDR=Yes).
Imports System.IO
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite
Imports ExcelDataReader

Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Implements IDisposable

        Friend ReadOnly DataSource As String
        Friend ReadOnly IsExcel As Boolean
        Friend ReadOnly Sqlite As SqliteConnection

        Public Sub New(ByVal connectionString As String)
            For Each part As String In connectionString.Split(";"c)
                Dim i As Integer = part.IndexOf("="c)
                If i < 0 Then Continue For
                Dim value As String = part.Substring(i + 1).Trim()
                Select Case part.Substring(0, i).Trim().ToLowerInvariant()
                    Case "provider"
                        IsExcel = value.ToLowerInvariant().StartsWith("microsoft.ace")
                    Case "data source"
                        ' Backslashes in the path are folder separators.
                        DataSource = value.Replace("\"c, Path.DirectorySeparatorChar)
                End Select
            Next
            If Not IsExcel Then
                ' The password part is ignored. Like Jet, a missing file is an error.
                Sqlite = New SqliteConnection("Data Source=" & DataSource & ";FailIfMissing=True")
            End If
        End Sub

        Public Sub Open()
            If IsExcel Then
                If Not File.Exists(DataSource) Then Throw New FileNotFoundException("File not found.", DataSource)
            Else
                Sqlite.Open()
            End If
        End Sub

        Public Sub Close()
            If Sqlite IsNot Nothing Then Sqlite.Close()
        End Sub

        Public Sub Dispose() Implements IDisposable.Dispose
            Close()
        End Sub
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of Object)

        Public Sub AddWithValue(ByVal parameterName As String, ByVal value As Object)
            Add(value)
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property Connection As OleDbConnection
        Public Property CommandText As String
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(ByVal cmdText As String, ByVal connection As OleDbConnection)
            CommandText = cmdText
            Me.Connection = connection
        End Sub

        Friend Function ToSqlite() As SqliteCommand
            Dim cmd As New SqliteCommand(JetToSqlite(CommandText), Connection.Sqlite)
            For Each value As Object In Parameters
                cmd.Parameters.Add(New SqliteParameter() With {.Value = value})
            Next
            Return cmd
        End Function

        Public Function ExecuteNonQuery() As Integer
            Return ToSqlite().ExecuteNonQuery()
        End Function

        ' The rows are read at once, so no open statement holds the database against a later write.
        ' Jet's integers are 32-bit, so SQLite's 64-bit ones come back as Integer.
        Public Function ExecuteReader() As OleDbDataReader
            Dim rows As New DataTable
            Using reader As SqliteDataReader = ToSqlite().ExecuteReader()
                For i As Integer = 0 To reader.FieldCount - 1
                    rows.Columns.Add(reader.GetName(i), GetType(Object))
                Next
                Do While reader.Read()
                    Dim values(reader.FieldCount - 1) As Object
                    reader.GetValues(values)
                    rows.Rows.Add(values.Select(Function(v) If(TypeOf v Is Long, CInt(v), v)).ToArray())
                Loop
            End Using
            Return New OleDbDataReader(rows)
        End Function

        ' Jet's DDL in SQLite's words: now() is the local time, "alter TABLE t ADD Primary KEY (a,b)"
        ' a unique index, and autoincrement(1,1) an integer that numbers itself: SQLite's own on the
        ' primary key, elsewhere set from the rowid by a trigger.
        Friend Shared Function JetToSqlite(ByVal sql As String) As String
            Const opts As RegexOptions = RegexOptions.IgnoreCase
            Dim key As Match = Regex.Match(sql, "^\s*alter\s+table\s+(\w+)\s+add\s+primary\s+key\s*\((.*)\)\s*$", opts)
            If key.Success Then
                Return String.Format("CREATE UNIQUE INDEX {0}_pk ON {0} ({1})", key.Groups(1).Value, key.Groups(2).Value)
            End If
            sql = Regex.Replace(sql, "\bnow\(\)", "(datetime('now','localtime'))", opts)
            sql = Regex.Replace(sql, "\bautoincrement\(1,1\)\s*primary\s+key", "integer primary key autoincrement", opts)
            Dim table As String = Regex.Match(sql, "^\s*create\s+table\s+(\w+)", opts).Groups(1).Value
            Dim triggers As String = ""
            For Each column As Match In Regex.Matches(sql, "(\w+)\s+autoincrement\(1,1\)", opts)
                triggers &= String.Format(";CREATE TRIGGER {0}_{1} AFTER INSERT ON {0} WHEN new.{1} IS NULL BEGIN UPDATE {0} SET {1} = new.rowid WHERE rowid = new.rowid; END", table, column.Groups(1).Value)
            Next
            Return Regex.Replace(sql, "\bautoincrement\(1,1\)", "integer", opts) & triggers
        End Function
    End Class

    Public Class OleDbDataReader
        Private ReadOnly rows As DataTable
        Private index As Integer = -1

        Friend Sub New(ByVal rows As DataTable)
            Me.rows = rows
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return rows.Rows.Count > 0
            End Get
        End Property

        Public Function Read() As Boolean
            index += 1
            Return index < rows.Rows.Count
        End Function

        Default Public ReadOnly Property Item(ByVal name As String) As Object
            Get
                Return rows.Rows(index)(name)
            End Get
        End Property

        Public Sub Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Private ReadOnly SelectCommand As OleDbCommand
        Private sqliteAdapter As SqliteDataAdapter

        Public Sub New(ByVal selectCommandText As String, ByVal selectConnection As OleDbConnection)
            SelectCommand = New OleDbCommand(selectCommandText, selectConnection)
        End Sub

        Friend Function Sqlite() As SqliteDataAdapter
            If sqliteAdapter Is Nothing Then sqliteAdapter = New SqliteDataAdapter(SelectCommand.ToSqlite())
            Return sqliteAdapter
        End Function

        Public Function Fill(ByVal dataSet As DataSet, ByVal srcTable As String) As Integer
            If Not SelectCommand.Connection.IsExcel Then Return Sqlite().Fill(dataSet, srcTable)
            Dim sheet As DataTable = ReadSheet(Regex.Match(SelectCommand.CommandText, "\[(.*)\$\]").Groups(1).Value)
            sheet.TableName = srcTable
            dataSet.Tables.Add(sheet)
            Return sheet.Rows.Count
        End Function

        Public Function Fill(ByVal dataTable As DataTable) As Integer
            Return Sqlite().Fill(dataTable)
        End Function

        Public Function Update(ByVal dataTable As DataTable) As Integer
            Return Sqlite().Update(dataTable)
        End Function

        Private Function ReadSheet(ByVal name As String) As DataTable
            Using stream As FileStream = File.OpenRead(SelectCommand.Connection.DataSource),
                  reader As IExcelDataReader = ExcelReaderFactory.CreateReader(stream)
                Do
                    If String.Equals(reader.Name, name, StringComparison.OrdinalIgnoreCase) Then
                        Dim sheet As New DataTable
                        If reader.Read() Then
                            For i As Integer = 0 To reader.FieldCount - 1
                                sheet.Columns.Add(Convert.ToString(reader.GetValue(i)))
                            Next
                        End If
                        Do While reader.Read()
                            Dim values(reader.FieldCount - 1) As Object
                            reader.GetValues(values)
                            sheet.Rows.Add(values)
                        Loop
                        Return sheet
                    End If
                Loop While reader.NextResult()
            End Using
            Throw New ArgumentException("'" & name & "$' is not a valid name.")
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Public Sub New(ByVal adapter As OleDbDataAdapter)
            Dim builder As New SqliteCommandBuilder(adapter.Sqlite())
        End Sub
    End Class

End Namespace
