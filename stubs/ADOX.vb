' Stand-in for ADOX.Catalog (ADO Extensions, a COM class that does not exist here):
' CreateObject("ADOX.Catalog") makes this class. Create makes the empty database file that the
' OleDb stand-in opens with SQLite, and throws when the file exists, as ADOX does.
Imports System.Runtime.InteropServices

Namespace Global.ADOX

    <ProgId("ADOX.Catalog")>
    Public Class Catalog
        Public Sub Create(ByVal connectString As String)
            Dim file As String = New Data.OleDb.OleDbConnection(connectString).DataSource
            If IO.File.Exists(file) Then Throw New IO.IOException("Database already exists: " & file)
            Mono.Data.Sqlite.SqliteConnection.CreateFile(file)
        End Sub
    End Class

End Namespace
