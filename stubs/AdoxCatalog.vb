' Stand-in for the ADOX catalog (COM "ADOX.Catalog"), which can't be had on this machine.
' CreateObject("ADOX.Catalog") makes this class through its ProgId; Create makes the empty
' database file that the OleDb stand-in then opens as a SQLite database.
Imports System.Runtime.InteropServices
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

<ProgId("ADOX.Catalog")>
Public Class AdoxCatalog
    Public Sub Create(connectionString As String)
        Dim file As String = Regex.Match(connectionString, "Data Source\s*=\s*([^;]*)", RegexOptions.IgnoreCase).Groups(1).Value.Trim().Replace("\", "/")
        If IO.File.Exists(file) Then Throw New IO.IOException("Die Datenbank '" & file & "' ist bereits vorhanden.")
        SqliteConnection.CreateFile(file)
    End Sub
End Class
