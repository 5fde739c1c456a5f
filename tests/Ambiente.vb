''' <summary>
''' Test helpers. The forms run on one UI thread of their own (SuUI); Accedi does, behind the
''' licence check, what Avvio.Accedi_Click does after it, on a new database; Dialoghi answers the
''' message boxes and modal forms that a job opens, as a user would, and keeps their texts.
''' </summary>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Friend Module Ambiente

    Private Coda As New Concurrent.BlockingCollection(Of Action)
    Private ThreadUI As Threading.Thread

    Public Sub SuUI(ByVal Azione As Action)
        SyncLock Coda
            If ThreadUI Is Nothing Then
                ThreadUI = New Threading.Thread(Sub()
                                                    For Each A As Action In Coda.GetConsumingEnumerable()
                                                        A()
                                                    Next
                                                End Sub)
                ThreadUI.SetApartmentState(Threading.ApartmentState.STA)
                ThreadUI.IsBackground = True
                ThreadUI.Start()
            End If
        End SyncLock
        Dim Errore As Exception = Nothing
        Dim Fatto As New Threading.ManualResetEventSlim
        Coda.Add(Sub()
                     Try
                         Azione()
                         Application.DoEvents()
                     Catch ex As Exception
                         Errore = ex
                     End Try
                     Fatto.Set()
                 End Sub)
        If Not Fatto.Wait(TimeSpan.FromMinutes(2)) Then Throw New TimeoutException("The UI thread did not finish within two minutes (a hung form).")
        If Errore IsNot Nothing Then Throw New Exception(Errore.ToString, Errore)
    End Sub

    Public ReadOnly Property Moduli As Global.SydeRel.My.MyProject.MyForms
        Get
            Return Global.SydeRel.My.MyProject.Forms
        End Get
    End Property

    Public Function ConnessionePostgreSQL(ByVal NomeDB As String) As Npgsql.NpgsqlConnection
        Dim Impostazioni = Configuration.ConfigurationManager.AppSettings
        Dim C As New Npgsql.NpgsqlConnection("Host=" & Impostazioni("ServerPostgreSQL") & ";Port=" & Impostazioni("PortaPostgreSQL") & ";Username=" & Impostazioni("UtentePostgreSQL") & ";Password=" & Impostazioni("PasswordPostgreSQL") & ";Database=" & NomeDB & ";Pooling=false")
        C.Open()
        Return C
    End Function

    ''' <summary>Runs SQL straight on a PostgreSQL database (to set up or read back what a test needs); values as @p0, @p1 ...</summary>
    Public Function Esegui(ByVal NomeDB As String, ByVal Sql As String, ParamArray Valori() As Object) As DataTable
        Using C = ConnessionePostgreSQL(NomeDB), Cmd As New Npgsql.NpgsqlCommand(Sql, C)
            For i = 0 To Valori.Length - 1
                Cmd.Parameters.AddWithValue("p" & i, Valori(i))
            Next
            Dim T As New DataTable
            Using R = Cmd.ExecuteReader()
                T.Load(R)
            End Using
            Return T
        End Using
    End Function

    Public Sub NuovoDatabase(ByVal NomeDB As String)
        Npgsql.NpgsqlConnection.ClearAllPools()
        Esegui("postgres", "DROP DATABASE IF EXISTS " & NomeDB & " WITH (FORCE)")
        Esegui("postgres", "CREATE DATABASE " & NomeDB)
    End Sub

    ''' <summary>
    ''' What Avvio.Accedi_Click does once the licence check has passed: on a new database NomeDB
    ''' the schema is made by Avvio's own table subs, then CaricaParametri, InserisciDatiDefault and
    ''' CreaDBL run. Runs on the UI thread; Avvio is loaded as at the start and closed at the end.
    ''' </summary>
    Public Sub Accedi(ByVal NomeDB As String)
        NuovoDatabase(NomeDB)
        SuUI(Sub()
                 Dim A = Moduli.Avvio
                 A.Show()
                 g_NomeDB = NomeDB
                 g_StringaConnessioneDatabase = "provider=sqloledb;Data Source=127.0.0.1;Initial Catalog=" & g_NomeDB & ";"
                 g_Attivato = True
                 g_VersioneDemo = False
                 If ConnessioneDB.State <> ConnectionState.Closed Then ConnessioneDB.Close()
                 ConnessioneDB.ConnectionString = g_StringaConnessioneDatabase
                 ConnessioneDB.Open()
                 Dim Stato As String = ControllaVersione()
                 GetType(Global.SydeRel.Avvio).GetField("AggiornamentoDatabaseTMP", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(A, Stato)
                 ConnessioneDB.Close()
                 A.CreaAggiornaDatabase()
                 ConnessioneDB.Open()
                 CaricaParametri()
                 InserisciDatiDefault()
                 A.CreaDBL()
                 A.Close()
             End Sub)
    End Sub

    ''' <summary>Every cell's text of a grid, row by row.</summary>
    Public Function TestiGriglia(ByVal Griglia As DataGridView) As List(Of String)
        Return Griglia.Rows.Cast(Of DataGridViewRow).SelectMany(Function(R) R.Cells.Cast(Of DataGridViewCell).Select(Function(C) CStr(C.Value & ""))).ToList
    End Function

    ''' <summary>The texts of the message boxes answered since the last Dialoghi.Inizia.</summary>
    Public Messaggi As New List(Of String)
    Private Risposta As Func(Of Form, String, DialogResult)
    Private WithEvents Timer As Timer

    ''' <summary>
    ''' From now on every modal window that opens on the UI thread is answered: a message box by
    ''' DialogResult returned by Rispondi (Yes when it is Nothing) and its text kept in Messaggi; a
    ''' modal form of the program is handed to Rispondi, which answers it or returns None to leave
    ''' it open for the next tick. Call on the UI thread.
    ''' </summary>
    Public Sub RispondiDialoghi(Optional ByVal Rispondi As Func(Of Form, String, DialogResult) = Nothing)
        Messaggi.Clear()
        Risposta = Rispondi
        If Timer Is Nothing Then
            Timer = New Timer
            Timer.Interval = 150
        End If
        Timer.Start()
    End Sub

    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
        For Each F As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not F.Modal Then Continue For
            Dim Testo As String = F.Text
            Dim Campo = F.GetType.GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
            If Campo IsNot Nothing Then Testo = CStr(Campo.GetValue(F))
            Dim R As DialogResult = If(Risposta Is Nothing, DialogResult.Yes, Risposta(F, Testo))
            If Campo IsNot Nothing Then
                Messaggi.Add(Testo)
                If R = DialogResult.None Then R = DialogResult.Yes
            End If
            If R <> DialogResult.None Then F.DialogResult = R
        Next
    End Sub

End Module
