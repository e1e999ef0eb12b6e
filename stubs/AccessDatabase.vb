' Stand-in for the Access database engine's compaction (DAO DBEngine CompactDatabase), which does
' not exist outside Windows. The database is an SQLite file, so SQLite's own compaction
' (VACUUM INTO) writes the compacted copy; the source file is left as it was.
Imports Mono.Data.Sqlite

Public Class AccessDatabase

    Public Enum AccessDatabaseTypeEnum
        dbVersion120 = 128
    End Enum

    ' The passwords and the version are those of the Access call; an SQLite file has neither.
    Public Shared Sub CompactDataBase(origen As String, claveOrigen As String, destino As String, claveDestino As String, version As AccessDatabaseTypeEnum)
        origen = origen.Replace("\"c, IO.Path.DirectorySeparatorChar)
        destino = destino.Replace("\"c, IO.Path.DirectorySeparatorChar)
        If Not IO.File.Exists(origen) Then Throw New IO.FileNotFoundException("Could not find file '" & origen & "'.")
        IO.File.Delete(destino)
        Using conexion As New SqliteConnection("Data Source=" & origen)
            conexion.Open()
            Using orden As New SqliteCommand("VACUUM INTO ?", conexion)
                orden.Parameters.Add(New SqliteParameter With {.Value = destino})
                orden.ExecuteNonQuery()
            End Using
        End Using
    End Sub

End Class
