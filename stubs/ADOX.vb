' Stands in for ADOX (COM): Catalog.Create makes the PostgreSQL database named after the .mdb file, and the
' file itself (empty). A database left from an earlier file is kept, as CreaDBL expects its tables may exist.
Namespace Global.ADOX

    Public Class Catalog
        Public Sub Create(Stringa As String)
            Using Cn As New Npgsql.NpgsqlConnection(Global.System.Data.OleDb.OleDbConnection.Indirizzo("", "postgres"))
                Cn.Open()
                Dim Nome = New Npgsql.NpgsqlConnectionStringBuilder(Global.System.Data.OleDb.OleDbConnection.Indirizzo(Stringa)).Database
                Dim C As New Npgsql.NpgsqlCommand("select count(*) from pg_database where datname = '" & Nome & "'", Cn)
                If CLng(C.ExecuteScalar()) = 0 Then
                    C.CommandText = "create database """ & Nome & """"
                    C.ExecuteNonQuery()
                End If
            End Using
            IO.File.Create(Text.RegularExpressions.Regex.Match(Stringa, "Data Source=([^;]*)", Text.RegularExpressions.RegexOptions.IgnoreCase).Groups(1).Value).Close()
        End Sub
    End Class

    Public Class Table
    End Class

    Public Class Key
    End Class

End Namespace
