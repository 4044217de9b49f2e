' Stand-in for the ADOX catalog (COM "ADOX.Catalog"), which can't be had on this machine.
' CreateObject("ADOX.Catalog") makes this class through its ProgId; Create makes the empty
' database file that the OleDb stand-in then opens as a SQLite database.

<Runtime.InteropServices.ProgId("ADOX.Catalog")>
Public Class AdoxCatalog
    Public Sub Create(connectionString As String)
        Dim file As String = Text.RegularExpressions.Regex.Match(connectionString, "Data Source\s*=\s*([^;]*)", Text.RegularExpressions.RegexOptions.IgnoreCase).Groups(1).Value.Trim().Replace("\", "/")
        If IO.File.Exists(file) Then Throw New IO.IOException("Die Datenbank '" & file & "' ist bereits vorhanden.")
        Mono.Data.Sqlite.SqliteConnection.CreateFile(file)
    End Sub
End Class
