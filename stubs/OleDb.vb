' Stands in for System.Data.OleDb (Mono's throws): hands the work on to Npgsql and the local PostgreSQL
' (App.config), turning the program's T-SQL and Jet SQL into PostgreSQL.
Namespace Global.System.Data.OleDb

    Public Class OleDbConnection
        Friend Cn As Npgsql.NpgsqlConnection
        Public Property ConnectionString As String

        Public Sub New()
        End Sub

        Public Sub New(s As String)
            ConnectionString = s
        End Sub

        ' The database is the catalog of sqloledb, or the .mdb file's name of Jet, in lower case.
        Friend Shared Function Indirizzo(s As String, Optional Db As String = Nothing) As String
            Dim m = Text.RegularExpressions.Regex.Match(s, "Initial Catalog=([^;]*)", Text.RegularExpressions.RegexOptions.IgnoreCase)
            If Db Is Nothing Then Db = If(m.Success, m.Groups(1).Value, IO.Path.GetFileNameWithoutExtension(Text.RegularExpressions.Regex.Match(s, "Data Source=([^;]*)", Text.RegularExpressions.RegexOptions.IgnoreCase).Groups(1).Value.Replace("\", "/")))
            Dim A = Configuration.ConfigurationManager.AppSettings
            Return "Host=" & A("ServerPostgreSQL") & ";Port=" & A("PortaPostgreSQL") & ";Username=" & A("UtentePostgreSQL") & ";Password=" & A("PasswordPostgreSQL") & ";Database=" & Db.ToLowerInvariant()
        End Function

        Public ReadOnly Property State As ConnectionState
            Get
                Return If(Cn Is Nothing, ConnectionState.Closed, Cn.State)
            End Get
        End Property

        Public Sub Open()
            ' A Jet database is its .mdb file: where the file is there and its database is not (a new
            ' server), Catalog.Create makes the database again.
            If ConnectionString Like "*Jet.OLEDB*" AndAlso IO.File.Exists(Text.RegularExpressions.Regex.Match(ConnectionString, "Data Source=([^;]*)", Text.RegularExpressions.RegexOptions.IgnoreCase).Groups(1).Value) Then
                Dim Catalogo As New Global.ADOX.Catalog
                Catalogo.Create(ConnectionString)
            End If
            If State = ConnectionState.Closed Then Cn = New Npgsql.NpgsqlConnection(Indirizzo(ConnectionString))
            OleDbCommand.Prova(Function()
                                   Cn.Open()
                                   Return New Npgsql.NpgsqlCommand("SET DateStyle = 'ISO, DMY'", Cn).ExecuteNonQuery()
                               End Function)
        End Sub

        Public Sub Close()
            If Cn IsNot Nothing Then Cn.Close()
        End Sub

        Public Sub Dispose()
            Close()
        End Sub

        ''' <summary>
        ''' Schema and Restrizioni are ignored in this stub, which always returns one TABLE_NAME
        ''' column listing the base tables of the public schema. The OLE DB provider's schema table
        ''' also has catalog, schema and type columns and is filtered by the restrictions.
        ''' </summary>
        Public Function GetOleDbSchemaTable(Schema As Guid, Restrizioni As Object()) As DataTable
            Dim T As New DataTable
            Dim A As New Npgsql.NpgsqlDataAdapter("select table_name as ""TABLE_NAME"" from information_schema.tables where table_schema = 'public' and table_type = 'BASE TABLE' order by 1", Cn)
            A.Fill(T)
            Return T
        End Function
    End Class

    Public NotInheritable Class OleDbSchemaGuid
        Public Shared ReadOnly Tables As New Guid("c8b52229-5cf3-11ce-ade5-00aa0044773d")
    End Class

    Public Class OleDbParameterCollection
        Inherits List(Of Object)

        ''' <summary>
        ''' The name is dropped, and nothing is handed back, unlike System.Data.OleDb, whose
        ''' AddWithValue returns the OleDbParameter it adds. Only the order counts, as ?
        ''' placeholders are bound by position in OLE DB too.
        ''' </summary>
        Public Sub AddWithValue(Nome As String, Valore As Object)
            Add(Valore)
        End Sub
    End Class

    Public Class OleDbCommand
        Public Property CommandText As String
        Public Property Connection As OleDbConnection
        Public ReadOnly Property Parameters As New OleDbParameterCollection

        Public Sub New()
        End Sub

        Public Sub New(Sql As String, Cn As OleDbConnection)
            CommandText = Sql
            Connection = Cn
        End Sub

        ' The server's own text, as the code shows Err.Description.
        Friend Shared Function Prova(Of T)(F As Func(Of T)) As T
            Try
                Return F()
            Catch E As Npgsql.PostgresException
                Throw New Exception(E.MessageText, E)
            End Try
        End Function

        ' One command for each statement of the batch, translated outside quoted text; ? become @p1, @p2...
        Friend Function Comandi() As List(Of Npgsql.NpgsqlCommand)
            Dim R = Text.RegularExpressions.RegexOptions.IgnoreCase, K = 0, S = ""
            Dim Regole = {"\bint\s+identity\s*\(\s*1\s*,\s*1\s*\)", "serial", "\bdatetime\b", "timestamp", "\bimage\b", "bytea", "\blong\b", "integer", "\btext\s*\(", "varchar(", "\bmemo\b", "text", "\blike\b", "ILIKE", "\b(alter\s+column\s+\w+)\s+", "$1 TYPE ", ";", vbNullChar}
            For Each P In Text.RegularExpressions.Regex.Split(CommandText, "('(?:[^']|'')*')")
                If Not P.StartsWith("'") Then
                    For i = 0 To Regole.Length - 1 Step 2
                        P = Text.RegularExpressions.Regex.Replace(P, Regole(i), Regole(i + 1), R)
                    Next
                    P = Text.RegularExpressions.Regex.Replace(P, "\?", Function(M)
                                                                           K += 1
                                                                           Return "@p" & K
                                                                       End Function)
                End If
                S &= P
            Next
            Dim L As New List(Of Npgsql.NpgsqlCommand)
            For Each Q In S.Split(vbNullChar(0))
                Dim Top = Text.RegularExpressions.Regex.Match(Q, "^\s*select\s+top\s+(\d+)\s", R)
                If Top.Success Then Q = "SELECT " & Q.Substring(Top.Length) & " LIMIT " & Top.Groups(1).Value
                Q = Text.RegularExpressions.Regex.Replace(Q, "^\s*(create\s+table\s+\w+)\s*$", "$1 ()", R)
                If Q.Trim() = "" Then Continue For
                Dim C As New Npgsql.NpgsqlCommand(Q, Connection.Cn)
                For i = 0 To Parameters.Count - 1
                    C.Parameters.AddWithValue("p" & (i + 1), Parameters(i))
                    If TypeOf Parameters(i) Is String Then C.Parameters(i).NpgsqlDbType = NpgsqlTypes.NpgsqlDbType.Unknown
                Next
                L.Add(C)
            Next
            Return L
        End Function

        ' Statement by statement: a failure does not stop the others, the first one is raised at the end.
        Public Function ExecuteNonQuery() As Integer
            Dim N = 0, Errore As Exception = Nothing
            For Each C In Comandi()
                Try
                    N = Prova(Function() C.ExecuteNonQuery())
                Catch E As Exception
                    If Errore Is Nothing Then Errore = E
                End Try
            Next
            If Errore IsNot Nothing Then Throw Errore
            Return N
        End Function

        ''' <summary>
        ''' Modo is ignored and only the first statement of a batch is run, unlike OleDbCommand,
        ''' which honours the behaviour (CloseConnection, SingleRow and so on).
        ''' </summary>
        Public Function ExecuteReader(Optional Modo As CommandBehavior = CommandBehavior.Default) As OleDbDataReader
            Return Prova(Function()
                             Using Rd = Comandi()(0).ExecuteReader()
                                 Return New OleDbDataReader(Rd)
                             End Using
                         End Function)
        End Function

        Public Sub Dispose()
        End Sub
    End Class

    ' The rows are read at once, so the connection is free for other commands while this is open.
    Public Class OleDbDataReader
        Private Nomi As New List(Of String), Righe As New List(Of Object()), Riga As Integer = -1

        Friend Sub New(Rd As Npgsql.NpgsqlDataReader)
            For i = 0 To Rd.FieldCount - 1
                Nomi.Add(Rd.GetName(i))
            Next
            While Rd.Read()
                Dim V(Rd.FieldCount - 1) As Object
                Rd.GetValues(V)
                Righe.Add(V)
            End While
        End Sub

        Public ReadOnly Property HasRows As Boolean
            Get
                Return Righe.Count > 0
            End Get
        End Property

        Public ReadOnly Property FieldCount As Integer
            Get
                Return Nomi.Count
            End Get
        End Property

        Public Function Read() As Boolean
            Riga += 1
            Return Riga < Righe.Count
        End Function

        Default Public ReadOnly Property Item(i As Integer) As Object
            Get
                Return Righe(Riga)(i)
            End Get
        End Property

        Default Public ReadOnly Property Item(Nome As String) As Object
            Get
                Return Righe(Riga)(GetOrdinal(Nome))
            End Get
        End Property

        Public Function GetOrdinal(Nome As String) As Integer
            GetOrdinal = Nomi.FindIndex(Function(N) String.Equals(N, Nome, StringComparison.OrdinalIgnoreCase))
            If GetOrdinal < 0 Then Throw New IndexOutOfRangeException(Nome)
        End Function

        Public Function GetName(i As Integer) As String
            Return Nomi(i)
        End Function

        Public Function IsDBNull(i As Integer) As Boolean
            Return Item(i) Is DBNull.Value
        End Function

        ''' <summary>
        ''' Close does nothing in this stub and Read still works after it, unlike OleDbDataReader,
        ''' which ends reading on Close. Here the rows are already held in memory.
        ''' </summary>
        Public Sub Close()
        End Sub
    End Class

    Public Class OleDbDataAdapter
        Friend A As New Npgsql.NpgsqlDataAdapter
        Public Property SelectCommand As OleDbCommand
        Public Property MissingSchemaAction As MissingSchemaAction = MissingSchemaAction.Add

        Public Sub New(Sql As String, Cn As OleDbConnection)
            SelectCommand = New OleDbCommand(Sql, Cn)
        End Sub

        Public Function Fill(Ds As DataSet, Tabella As String) As Integer
            A.SelectCommand = SelectCommand.Comandi()(0)
            A.MissingSchemaAction = MissingSchemaAction
            Return OleDbCommand.Prova(Function() A.Fill(Ds, Tabella))
        End Function

        Public Function Update(Ds As DataSet, Tabella As String) As Integer
            Return OleDbCommand.Prova(Function() A.Update(Ds, Tabella))
        End Function
    End Class

    Public Class OleDbCommandBuilder
        Private B As Npgsql.NpgsqlCommandBuilder

        Public Sub New(Adattatore As OleDbDataAdapter)
            B = New Npgsql.NpgsqlCommandBuilder(Adattatore.A)
        End Sub
    End Class

End Namespace
