' Runs the login form. On load it creates the shared folders, resets the connection globals, and
' refills the user name and, when stored, the password from the INI file. Pressing Enter in either
' field or clicking Accedi runs a fixed chain of checks: credentials, internet, Windows settings
' and license. It then opens the shared connection and asks ControllaVersione whether the schema
' must be created, updated or left alone. The Tabella* methods build or extend each table over a
' second connection, and they read AggiornamentoDatabaseTMP to tell a new database from an update.
' Afterwards the form loads parameters, seeds defaults, builds a local search database, saves the
' credentials, opens the home form and closes itself.
Imports System.Data.OleDb

Public Class Avvio

    ''' <summary>
    ''' Second connection, used only by CreaAggiornaDatabase and the table builders it calls. The
    ''' shared ConnessioneDB is closed before the schema work starts, so these two connections are
    ''' never both used for the update.
    ''' </summary>
    Dim ConnessioneDBTMPAggiornamentoDatabase As New OleDbConnection
    ''' <summary>
    ''' Status text returned by ControllaVersione in Accedi_Click. The Tabella* methods read it
    ''' later: "CreaDatabase" makes them issue CREATE TABLE plus the base columns, while
    ''' "EseguiAggiornamento" skips those blocks and runs only the unconditional ALTER statements.
    ''' It must be set before CreaAggiornaDatabase runs.
    ''' </summary>
    Dim AggiornamentoDatabaseTMP As String

    ''' <summary>
    ''' Prepares the form before it is shown. Globals are cleared here so that a second pass through
    ''' the login form starts from empty connection and license data rather than from leftovers of a
    ''' previous attempt.
    ''' </summary>
    Private Sub Avvio_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' This value goes into the window title and is written to TabellaConfigurazioni.Versione
        ' by ScriviVersioneSoftware after every create or update.
        g_Versione = "1.4.4"
        Me.Text = "SydeRel -   ver. " & g_Versione

        ' The program counts as not activated until Accedi_Click reads an "Attiva" license.
        g_Attivato = False

        ' Both folders are created when missing, so later code that writes into them can assume
        ' they exist. Directory.CreateDirectory also builds any missing parent folders.
        If System.IO.Directory.Exists(g_CartellaCondivisa) = False Then
            System.IO.Directory.CreateDirectory(g_CartellaCondivisa)
        End If

        If System.IO.Directory.Exists(g_CartellaCondivisaFileTemporanei) = False Then
            System.IO.Directory.CreateDirectory(g_CartellaCondivisaFileTemporanei)
        End If

        ' These globals receive real values only later in the login path. The database name starts
        ' empty and is spliced into the connection string in Accedi_Click.
        g_IPDB = "203.0.113.10"
        g_NomeDB = ""
        g_Utente = ""
        g_Password = ""
        g_StatoAttivazione = ""
        g_ScadenzaLicenza = ""
        g_IDStruttura = ""

        ' Setting User.Text raises User_TextChanged, which clears the password and unchecks
        ' MemorizzaPassword. The stored password must therefore be restored after this line;
        ' putting these steps in the reverse order would wipe it.
        User.Text = LeggiSuIni(g_PercorsoFileIniParametri, "Accesso", "User", "", False)

        If LeggiSuIni(g_PercorsoFileIniParametri, "Accesso", "MemorizzaPassword", "", False) = "si" Then
            ' The stored value is trimmed before DecriptaStringa turns it back into the password.
            ' This mirrors Accedi_Click, which trims the password before encrypting it with
            ' CriptaStringa.
            Password.Text = DecriptaStringa(Trim(LeggiSuIni(g_PercorsoFileIniParametri, "Accesso", "Password", "", False)))
            MemorizzaPassword.Checked = True
            ' The restored password is locked against editing. Clicking MemorizzaPassword or
            ' typing a new user name re-enables the field.
            Password.Enabled = False
        Else
            Password.Text = ""
            MemorizzaPassword.Checked = False
        End If

    End Sub

    ''' <summary>
    ''' When Enter is pressed in the user field, focus moves to the password field if that field is
    ''' empty; otherwise the login runs straight away.
    ''' </summary>
    Private Sub User_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles User.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))

        ' Pressing Enter produces a carriage return, character code 13. This is the same number as
        ' Keys.Enter, so comparing the ASCII code with the enum works.
        If keyAscii = System.Windows.Forms.Keys.Enter Then
            If Password.Text = "" Then
                Password.Focus()
            Else
                ' Accedi_Click never reads its sender or event arguments, so the values passed
                ' here only satisfy the signature.
                Call Accedi_Click("", Me.AcceptButton)
            End If
        End If

        ' Marking Enter as handled stops the TextBox from processing the keystroke itself. Every
        ' other key passes through unchanged.
        e.Handled = (keyAscii = Keys.Enter)

    End Sub

    ''' <summary>
    ''' Enter in the password field always attempts the login, even when the field is empty;
    ''' Accedi_Click then reports the missing credentials.
    ''' </summary>
    Private Sub Password_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Password.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))

        If keyAscii = System.Windows.Forms.Keys.Enter Then
            Call Accedi_Click("", Me.AcceptButton)
        End If

        e.Handled = (keyAscii = Keys.Enter)

    End Sub

    ''' <summary>
    ''' Runs the whole login sequence and stops at the first failing step, restoring the cursor and
    ''' the button before it exits. Credentials come first, then internet, Windows settings and
    ''' license; only then is the database version checked and the schema created or updated.
    ''' Loading parameters, defaults, the access record, the local search database and saving the
    ''' INI settings follow, in that order, before the home form opens.
    ''' </summary>
    Private Sub Accedi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Accedi.Click

        Dim StatoLicenza As String

        ' Both fields are trimmed, so input made only of spaces counts as empty. Focus goes to the
        ' first empty field: if both are blank, the user field.
        If Trim(User.Text) = "" Or Trim(Password.Text) = "" Then
            MsgBox("Inserire credenziali!", MsgBoxStyle.Exclamation)
            If Trim(User.Text) = "" Then
                User.Focus()
            Else
                Password.Focus()
            End If
            Exit Sub
        End If

        ' The wait cursor stays until one of the exits below, each of which sets Cursors.Default
        ' again.
        Me.Cursor = Cursors.WaitCursor

        '---------------------------------------------------------------------------
        'LEGGE PARAMETRI DI CONNESSIONE AL DATABASE
        '---------------------------------------------------------------------------
        If LeggiParametriConnessione(Trim(User.Text), Trim(Password.Text)) = False Then
            ' LeggiParametriConnessione returning False counts as rejected credentials. The button
            ' has not been disabled yet at this point, so only the cursor needs restoring.
            MsgBox("Credenziali non valide", MsgBoxStyle.Critical)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' From here on the button stays disabled while slow checks run, so a second click or Enter
        ' press cannot start a parallel login. Every later early exit re-enables it.
        Accedi.Enabled = False


        '---------------------------------------------------------------------------
        'VERIFICA CONNESSIONE INTERNET
        '---------------------------------------------------------------------------
        If Not EsistenzaConnessioneInternet() Then
            ' The login is refused outright when no internet connection is detected; nothing has
            ' been opened yet, so no cleanup beyond the button and cursor is needed.
            MsgBox("Attenzione, connessione ad internet non rilevata, impossibile accedere!", MsgBoxStyle.Critical)
            Accedi.Enabled = True
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        '---------------------------------------------------------------------------
        'VERIFICA CONFIGURAZIONI DI WINDOWS
        '---------------------------------------------------------------------------
        If ConfigurazioniWindowsErrate() Then
            ' ConfigurazioniWindowsErrate returning True blocks the login until language, date and
            ' time settings are corrected in the Control Panel.
            MsgBox("Attenzione, impostazioni di Windows errate!" & vbNewLine & "Al fine di evitare malfunzionamenti in ""SydeRel"" è necessario controllare le impostazioni della lingua, data ed ora nel pannello di controllo di Windows.", MsgBoxStyle.Exclamation)
            Accedi.Enabled = True
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        '---------------------------------------------------------------------------
        'LEGGE LICENZA
        '---------------------------------------------------------------------------
        g_StringaConnessioneDatabase = "provider=sqloledb;Data Source=203.0.113.10;Initial Catalog=" & g_NomeDB & ";User Id=<DB_USER>;Password=<DB_PASSWORD>;"

        ' VerificaLicenza combines the activation state and license expiry into a status word;
        ' only the two values matched below let the login continue.
        StatoLicenza = VerificaLicenza(g_StatoAttivazione, g_ScadenzaLicenza)

        Select Case StatoLicenza

            ' A full license sets activated and clears the demo flag.
            Case "Attiva"
                g_Attivato = True
                g_VersioneDemo = False

            ' A demo license still allows access, but with g_VersioneDemo set and g_Attivato
            ' False, so other forms can limit features.
            Case "Demo"
                g_Attivato = False
                g_VersioneDemo = True

            ' Any other status, including an empty string, blocks access and clears both flags.
            Case Else
                g_Attivato = False
                g_VersioneDemo = False
                MsgBox("Licenza non attiva, impossibile accedere!", MsgBoxStyle.Critical)
                Accedi.Enabled = True
                Me.Cursor = Cursors.Default
                Exit Sub

        End Select


        '---------------------------------------------------------------------------
        'CONTROLLA VERSIONE DATABASE
        '---------------------------------------------------------------------------
        ConnessioneDB.ConnectionString = g_StringaConnessioneDatabase
        ' An open failure shows the provider's message and aborts. The connection string was just
        ' built from g_NomeDB, so a wrong catalog name also ends up here.
        Try
            ConnessioneDB.Open()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            Accedi.Enabled = True
            Me.Cursor = Cursors.Default
            Exit Sub
        End Try

        ' ControllaVersione is called with ConnessioneDB already open. The string it returns
        ' selects one of four paths and is kept in the field so that the table builders can read
        ' it.
        AggiornamentoDatabaseTMP = ControllaVersione()

        Select Case AggiornamentoDatabaseTMP

            ' Creating and updating share one path; each Tabella* method then branches on the
            ' stored status.
            Case "EseguiAggiornamento", "CreaDatabase"

                ' The shared connection is closed before CreaAggiornaDatabase opens its own
                ' connection with the same connection string; it is reopened further down.
                ConnessioneDB.Close()
                CreaAggiornaDatabase()

            Case "VersioneDBPiuRecente"

                ConnessioneDB.Close()
                ' A database newer than the program stops everything: the download page is opened
                ' and End terminates the application, so nothing after this Case runs.
                MsgBox("La versione del database al quale si sta tentando di accedere è più recente rispetto alla versione del software." & vbNewLine & vbNewLine & "Scaricare ed installare la nuova versione di ""SydeRel"" dal sito internet www.menuospiti.example per poter accedere.", MsgBoxStyle.Exclamation)
                Accedi.Enabled = True
                ApriIndirizzo("http://www.menuospiti.example/download")
                Me.Cursor = Cursors.Default
                End

            ' An empty result means the schema already matches, so execution falls through with
            ' the connection still open.
            Case ""
                'CONTINUO ESECUZIONE

            Case Else

                ' Any other result is treated as an error text and shown as is, and the login
                ' stops.
                ConnessioneDB.Close()
                MsgBox(AggiornamentoDatabaseTMP)
                Accedi.Enabled = True
                Me.Cursor = Cursors.Default
                Exit Sub

        End Select

        ' After a create or update the shared connection was closed, so it is reopened here; on
        ' the empty-status path it is still open and is left alone.
        If ConnessioneDB.State = ConnectionState.Closed Then
            ConnessioneDB.Open()
        End If

        '---------------------------------------------------------------------------
        'CARICA PARAMETRI
        '---------------------------------------------------------------------------
        CaricaParametri()

        '---------------------------------------------------------------------------
        'INSERISCE DATI DEFAULT
        '---------------------------------------------------------------------------
        Call InserisciDatiDefault()

        '---------------------------------------------------------------------------
        'INSERISCE RECORD ACCESSO NEL DATABASE
        '---------------------------------------------------------------------------
        If Application.StartupPath <> "F:\SVILUPPO\Syderel\Syderel\bin\Debug" Or g_PartitaIva = "01234567890" Then
            ' The access record is written unless the program runs from one fixed folder path; a
            ' fixed PartitaIva value forces the write even from that folder.
            InserisciRecordAccesso()
        End If

        '---------------------------------------------------------------------------
        'CREAZIONE TEMPLATE PER ACCESSO RAPIDO AGLI ARTICOLI
        '---------------------------------------------------------------------------
        CreaDBL()

        '---------------------------------------------------------------------------
        'MEMORIZZAZIONE PARAMETRI
        '---------------------------------------------------------------------------
        ScriviSuIni(g_PercorsoFileIniParametri, "Accesso", "User", Trim(User.Text), False)

        ' Credentials are persisted only after every step above has succeeded. The user name is
        ' always saved, and the password is encrypted and stored only when MemorizzaPassword is
        ' checked.
        If MemorizzaPassword.Checked = True Then
            ScriviSuIni(g_PercorsoFileIniParametri, "Accesso", "MemorizzaPassword", "si", False)
            ' The password is trimmed before encryption, matching the Trim applied when it is read
            ' back in Avvio_Load.
            ScriviSuIni(g_PercorsoFileIniParametri, "Accesso", "Password", CriptaStringa(Trim(Password.Text)), False)
        Else
            ScriviSuIni(g_PercorsoFileIniParametri, "Accesso", "MemorizzaPassword", "no", False)
            ' Unchecking the option blanks the stored password as well as the flag, so Avvio_Load
            ' will leave the password field empty next time.
            ScriviSuIni(g_PercorsoFileIniParametri, "Accesso", "Password", "", False)
        End If

        Me.Cursor = Cursors.Default
        ' The home form is shown before this form closes, so the application keeps a visible
        ' window throughout the handover.
        F_Home.Show()
        Me.Close()

    End Sub
    ''' <summary>
    ''' Runs every table builder in a fixed order over its own connection, then stamps the current
    ''' program version. The builders depend on AggiornamentoDatabaseTMP having been set by
    ''' Accedi_Click. The connection is closed only at the end, so an exception escaping a step that
    ''' has no On Error handler leaves it open.
    ''' </summary>
    Public Sub CreaAggiornaDatabase()

        ' Uses the same connection string as the shared connection, so both reach the same
        ' catalog.
        ConnessioneDBTMPAggiornamentoDatabase.ConnectionString = g_StringaConnessioneDatabase
        ConnessioneDBTMPAggiornamentoDatabase.Open()

        ' Configuration is built first, because ScriviVersioneSoftware at the end reads and writes
        ' TabellaConfigurazioni.
        TabellaConfigurazioni()
        TabellaLogoAzienda()
        TabellaDatiCombo()

        TabellaArticoli()
        TabellaAllergeni()
        TabellaIngredienti()
        TabellaMenu()

        TabellaOspiti()
        TabellaDettaglioSoggiorni()

        TabellaComande()
        TabellaRigheComande()

        TabellaBevande()
        TabellaComunicazioni()

        ' Must follow TabellaComande, which creates the column this step alters.
        ModificaTipologiaCampi()

        ' Runs last, so the version is recorded only after every table step has been attempted.
        ScriviVersioneSoftware()

        ' Nothing else in this file uses this connection, so it is closed as soon as the update
        ' ends.
        ConnessioneDBTMPAggiornamentoDatabase.Close()

    End Sub
    ''' <summary>
    ''' Builds a local password-protected Jet database file holding TabellaRicercaArticoli, a table
    ''' with columns for index, code, description, category and type. On Error Resume Next lets the
    ''' same steps run at every login: a file that already exists is not recreated, and a table or
    ''' column that already exists makes its statement fail silently.
    ''' </summary>
    Public Sub CreaDBL()

        ' Errors from each statement below are ignored and execution continues with the next line,
        ' so one failure does not stop the remaining columns from being added.
        On Error Resume Next

        Dim CmdTMP As New OleDbCommand
        Dim CAT As New ADOX.Catalog
        Dim KeyTMP As ADOX.Key
        Dim NomeTabellaTMP As String
        Dim TableCatalogTMP As ADOX.Table

        CAT = New ADOX.Catalog
        TableCatalogTMP = New ADOX.Table
        KeyTMP = New ADOX.Key

        ' ADOX.Catalog.Create makes the empty database file only when it is missing; an existing
        ' file and its data are kept.
        If System.IO.File.Exists(g_PercorsoDBLTemp) = False Then
            CAT.Create("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & g_PercorsoDBLTemp & ";Jet OLEDB:Database Password=<DBL_PASSWORD>")
        End If

        ' The connection string is stored in the shared StringaConnessioneDBL, so other code can
        ' open the same file with the same password.
        StringaConnessioneDBL = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & g_PercorsoDBLTemp & ";Jet OLEDB:Database Password=<DBL_PASSWORD>"

        ConnessioneDBLTemp.ConnectionString = StringaConnessioneDBL
        ConnessioneDBLTemp.Open()

        Dim CmdTemporaneo As New OleDbCommand

        NomeTabellaTMP = "TabellaRicercaArticoli"

        ' The table is created with no columns and then widened one column at a time; Jet runs one
        ' statement per command, unlike the semicolon-joined batches sent to the SQL Server
        ' database below.
        g_Comando = "CREATE TABLE " & NomeTabellaTMP & " "
        CmdTemporaneo.CommandText = g_Comando
        CmdTemporaneo.Connection = ConnessioneDBLTemp
        ' When the table already exists this statement fails and the error is ignored.
        CmdTemporaneo.ExecuteNonQuery()
        CmdTemporaneo.Dispose()

        ' Jet type names are written directly here; CampoDB is not used, because it outputs SQL
        ' Server types.
        g_Comando = "ALTER TABLE " & NomeTabellaTMP & " ADD COLUMN Indice LONG "
        CmdTemporaneo.CommandText = g_Comando
        CmdTemporaneo.Connection = ConnessioneDBLTemp
        CmdTemporaneo.ExecuteNonQuery()
        CmdTemporaneo.Dispose()

        g_Comando = "ALTER TABLE " & NomeTabellaTMP & " ADD COLUMN Codice TEXT(255)"
        CmdTemporaneo.CommandText = g_Comando
        CmdTemporaneo.Connection = ConnessioneDBLTemp
        CmdTemporaneo.ExecuteNonQuery()
        CmdTemporaneo.Dispose()

        g_Comando = "ALTER TABLE " & NomeTabellaTMP & " ADD COLUMN Descrizione TEXT(255)"
        CmdTemporaneo.CommandText = g_Comando
        CmdTemporaneo.Connection = ConnessioneDBLTemp
        CmdTemporaneo.ExecuteNonQuery()
        CmdTemporaneo.Dispose()

        g_Comando = "ALTER TABLE " & NomeTabellaTMP & " ADD COLUMN Categoria TEXT(100)"
        CmdTemporaneo.CommandText = g_Comando
        CmdTemporaneo.Connection = ConnessioneDBLTemp
        CmdTemporaneo.ExecuteNonQuery()
        CmdTemporaneo.Dispose()

        g_Comando = "ALTER TABLE " & NomeTabellaTMP & " ADD COLUMN Tipologia TEXT(100)"
        CmdTemporaneo.CommandText = g_Comando
        CmdTemporaneo.Connection = ConnessioneDBLTemp
        CmdTemporaneo.ExecuteNonQuery()
        CmdTemporaneo.Dispose()

        ' The local connection is closed once the structure is in place; it is reopened from
        ' StringaConnessioneDBL wherever the table is filled or searched.
        ConnessioneDBLTemp.Close()

        On Error GoTo 0

    End Sub

#Region "CREAZIONE TABELLE EDATABASE"

    ''' <summary>
    ''' Creates or extends the configuration table. On a new database it sends the CREATE and the
    ''' base columns as one semicolon-separated batch. On every run it then sends further batches
    ''' that add later columns, relying on ignored errors when a column already exists.
    ''' </summary>
    Public Sub TabellaConfigurazioni()

        ' Any error from ExecuteNonQuery is swallowed and execution continues with the next line,
        ' so an ALTER that fails because the column exists does not stop the remaining batches.
        On Error Resume Next

        Dim CmdTemporaneoAggiornamentoDatabase As New OleDbCommand
        Dim NomeTabellaTMP As String

        NomeTabellaTMP = "TabellaConfigurazioni"

        ' Only a new database gets the CREATE TABLE and the base columns; an update skips straight
        ' to the ALTER batches below.
        If AggiornamentoDatabaseTMP = "CreaDatabase" Then

            ' Every table gets the same key: an Indice column with IDENTITY (1,1), so SQL Server
            ' numbers rows 1, 2, 3 and so on by itself.
            g_Comando = "CREATE TABLE " & NomeTabellaTMP & " " & "(Indice INT IDENTITY (1,1) PRIMARY KEY);"

            ' CampoDB turns ("Versione", "TEXT", "10") into "Versione VARCHAR(10)", so this line
            ' appends "ALTER TABLE TabellaConfigurazioni ADD Versione VARCHAR(10);".
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Versione", "TEXT", "10") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("RagioneSociale", "TEXT", "255") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Indirizzo", "TEXT", "255") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Cap", "TEXT", "10") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Comune", "TEXT", "255") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Provincia", "TEXT", "10") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("PartitaIva", "TEXT", "30") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("CodiceFiscale", "TEXT", "30") & ";"

            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("AbilitaLimiteOrario", "INTEGER", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("LimiteOrario", "TEXT", "10") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("MessaggioStampaCodiciAccessoApp", "TEXT", "255") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("DisabilitaGestioneColazioni", "INTEGER", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("TestoEmail", "MEMO", "") & ";"

            ' The whole CREATE plus ALTER string goes to SQL Server as a single command text.
            CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
            CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
            CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
            CmdTemporaneoAggiornamentoDatabase.Dispose()

        End If

        ' This and the following batches sit outside the If, so they run on both create and
        ' update; on a database that already has the columns they raise errors that are ignored.
        g_Comando = "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("CodiceRiepilogoCucinaWeb", "TEXT", "50") & ";"
        CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
        CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
        CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
        CmdTemporaneoAggiornamentoDatabase.Dispose()

        ' INTEGER maps to SMALLINT in CampoDB, so these flag and limit columns are 16-bit
        ' integers.
        g_Comando = "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("AbilitaFasceOrarieColazione", "INTEGER", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("AbilitaFasceOrariePranzo", "INTEGER", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("AbilitaFasceOrarieCena", "INTEGER", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("SceltaObbligatoriaFasciaOrariaColazione", "INTEGER", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("SceltaObbligatoriaFasciaOrariaPranzo", "INTEGER", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("SceltaObbligatoriaFasciaOrariaCena", "INTEGER", "") & ";"

        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("LimiteCamereFasciaOrariaColazione", "INTEGER", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("LimiteCamereFasciaOrariaPranzo", "INTEGER", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("LimiteCamereFasciaOrariaCena", "INTEGER", "") & ";"

        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("AbilitaCampoGenericoColazione", "INTEGER", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("AbilitaCampoGenericoPranzo", "INTEGER", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("AbilitaCampoGenericoCena", "INTEGER", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("SceltaObbligatoriaCampoGenericoColazione", "INTEGER", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("SceltaObbligatoriaCampoGenericoPranzo", "INTEGER", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("SceltaObbligatoriaCampoGenericoCena", "INTEGER", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NomeCampoGenericoColazione", "TEXT", "50") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NomeCampoGenericoPranzo", "TEXT", "50") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NomeCampoGenericoCena", "TEXT", "50") & ";"

        CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
        CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
        CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
        CmdTemporaneoAggiornamentoDatabase.Dispose()

        ' Sent as its own batch, so whatever happens to the batch above does not affect this
        ' column.
        g_Comando = "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("PasswordUtenteMasterApp", "TEXT", "50") & ";"
        CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
        CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
        CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
        CmdTemporaneoAggiornamentoDatabase.Dispose()

        ' The three drink-list and quantity settings travel together in one batch.
        g_Comando = "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("StatoListinoBevande", "TEXT", "20") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NonVisualizzarePrezziBevande", "INTEGER", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NoLimiteQuantitaColazione", "INTEGER", "") & ";"
        CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
        CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
        CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
        CmdTemporaneoAggiornamentoDatabase.Dispose()

        On Error GoTo 0

    End Sub
    ''' <summary>
    ''' Holds the company logo as a single IMAGE column. The table is touched only when a new
    ''' database is created, and an update leaves it as it is.
    ''' </summary>
    Public Sub TabellaLogoAzienda()

        On Error Resume Next

        Dim CmdTemporaneoAggiornamentoDatabase As New OleDbCommand
        Dim NomeTabellaTMP As String

        NomeTabellaTMP = "TabellaLogoAzienda"

        If AggiornamentoDatabaseTMP = "CreaDatabase" Then

            g_Comando = "CREATE TABLE " & NomeTabellaTMP & " " & "(Indice INT IDENTITY (1,1) PRIMARY KEY);"

            ' LONGBINARY maps to the SQL Server IMAGE type in CampoDB; an empty length adds no
            ' parenthesis.
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("LogoAzienda", "LONGBINARY", "") & ";"

            CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
            CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
            CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
            CmdTemporaneoAggiornamentoDatabase.Dispose()

        End If

        On Error GoTo 0

    End Sub
    ''' <summary>
    ''' Stores the entries for combo boxes as numbered rows grouped by RiferimentoCombo. Like the
    ''' logo table, it is created only for a new database.
    ''' </summary>
    Public Sub TabellaDatiCombo()

        On Error Resume Next

        Dim CmdTemporaneoAggiornamentoDatabase As New OleDbCommand
        Dim NomeTabellaTMP As String

        NomeTabellaTMP = "TabellaDatiCombo"

        If AggiornamentoDatabaseTMP = "CreaDatabase" Then

            g_Comando = "CREATE TABLE " & NomeTabellaTMP & " " & "(Indice INT IDENTITY (1,1) PRIMARY KEY);"

            ' LONG maps to INT, so NumeroRiga here is 32-bit, while the NumeroRiga columns in the
            ' allergen and ingredient tables use INTEGER, which gives SMALLINT.
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NumeroRiga", "LONG", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("RiferimentoCombo", "TEXT", "100") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Descrizione", "TEXT", "100") & ";"


            CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
            CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
            CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
            CmdTemporaneoAggiornamentoDatabase.Dispose()

        End If

        On Error GoTo 0

    End Sub
    ''' <summary>
    ''' Creates the articles table with Italian and English texts on a new database, then on every
    ''' run tries to add German and French description and note columns.
    ''' </summary>
    Public Sub TabellaArticoli()

        On Error Resume Next

        Dim CmdTemporaneoAggiornamentoDatabase As New OleDbCommand
        Dim NomeTabellaTMP As String

        NomeTabellaTMP = "TabellaArticoli"

        If AggiornamentoDatabaseTMP = "CreaDatabase" Then

            g_Comando = "CREATE TABLE " & NomeTabellaTMP & " " & "(Indice INT IDENTITY (1,1) PRIMARY KEY);"

            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Attivo", "INTEGER", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Codice", "TEXT", "50") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Descrizione", "TEXT", "255") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Categoria", "TEXT", "100") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Tipologia", "TEXT", "100") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("OrdinamentoNumerico", "LONG", "") & ";"
            ' MEMO becomes the SQL Server TEXT type, with no length limit written.
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Annotazioni", "MEMO", "") & ";"

            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("DescrizioneInglese", "TEXT", "255") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("AnnotazioniInglese", "MEMO", "") & ";"

            CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
            CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
            CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
            CmdTemporaneoAggiornamentoDatabase.Dispose()

        End If

        ' Runs on create and update alike, so older databases receive the extra language columns;
        ' when they already exist the errors are ignored.
        g_Comando = "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("DescrizioneTedesco", "TEXT", "255") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("AnnotazioniTedesco", "MEMO", "") & ";"

        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("DescrizioneFrancese", "TEXT", "255") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("AnnotazioniFrancese", "MEMO", "") & ";"

        CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
        CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
        CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
        CmdTemporaneoAggiornamentoDatabase.Dispose()

        On Error GoTo 0

    End Sub
    ''' <summary>
    ''' Allergen rows link to an article through CodiceArticoloAssociato, a text code rather than
    ''' the article's Indice, and carry their own Lingua value. The table is created only on a new
    ''' database.
    ''' </summary>
    Public Sub TabellaAllergeni()

        On Error Resume Next

        Dim CmdTemporaneoAggiornamentoDatabase As New OleDbCommand
        Dim NomeTabellaTMP As String

        NomeTabellaTMP = "TabellaAllergeni"

        If AggiornamentoDatabaseTMP = "CreaDatabase" Then

            g_Comando = "CREATE TABLE " & NomeTabellaTMP & " " & "(Indice INT IDENTITY (1,1) PRIMARY KEY);"

            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NumeroRiga", "INTEGER", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("CodiceArticoloAssociato", "TEXT", "50") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Descrizione", "TEXT", "255") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Lingua", "TEXT", "20") & ";"


            CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
            CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
            CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
            CmdTemporaneoAggiornamentoDatabase.Dispose()

        End If

        On Error GoTo 0

    End Sub
    ''' <summary>
    ''' Same layout as the allergen table: one row per ingredient, linked to an article code and
    ''' tagged with a language. Created only on a new database.
    ''' </summary>
    Public Sub TabellaIngredienti()

        On Error Resume Next

        Dim CmdTemporaneoAggiornamentoDatabase As New OleDbCommand
        Dim NomeTabellaTMP As String

        NomeTabellaTMP = "TabellaIngredienti"

        If AggiornamentoDatabaseTMP = "CreaDatabase" Then

            g_Comando = "CREATE TABLE " & NomeTabellaTMP & " " & "(Indice INT IDENTITY (1,1) PRIMARY KEY);"

            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NumeroRiga", "INTEGER", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("CodiceArticoloAssociato", "TEXT", "50") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Descrizione", "TEXT", "255") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Lingua", "TEXT", "20") & ";"

            CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
            CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
            CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
            CmdTemporaneoAggiornamentoDatabase.Dispose()

        End If

        On Error GoTo 0

    End Sub
    ''' <summary>
    ''' Creates the menu table on a new database, then on every run tries to add the lunch and
    ''' dinner note columns.
    ''' </summary>
    Public Sub TabellaMenu()

        On Error Resume Next

        Dim CmdTemporaneoAggiornamentoDatabase As New OleDbCommand
        Dim NomeTabellaTMP As String

        NomeTabellaTMP = "TabellaMenu"

        If AggiornamentoDatabaseTMP = "CreaDatabase" Then

            g_Comando = "CREATE TABLE " & NomeTabellaTMP & " " & "(Indice INT IDENTITY (1,1) PRIMARY KEY);"

            ' DATE maps to DATETIME in CampoDB.
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Data", "DATE", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Annotazioni", "TEXT", "255") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Tipo", "TEXT", "20") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Codice", "TEXT", "50") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Descrizione", "TEXT", "255") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Categoria", "TEXT", "100") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Tipologia", "TEXT", "100") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Ordine", "LONG", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Stato", "TEXT", "20") & ";"

            CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
            CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
            CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
            CmdTemporaneoAggiornamentoDatabase.Dispose()

        End If

        ' Added outside the creation block, so existing databases get both note columns on their
        ' next update.
        g_Comando = "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("AnnotazioniPranzo", "TEXT", "255") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("AnnotazioniCena", "TEXT", "255") & ";"

        CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
        CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
        CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
        CmdTemporaneoAggiornamentoDatabase.Dispose()

        On Error GoTo 0

    End Sub
    ''' <summary>
    ''' Guest records, including stay dates, room, party size, meal plan, contacts and the extension
    ''' settings for the order. The table is created only for a new database, so every column is in
    ''' the single creation batch.
    ''' </summary>
    Public Sub TabellaOspiti()

        On Error Resume Next

        Dim CmdTemporaneoAggiornamentoDatabase As New OleDbCommand
        Dim NomeTabellaTMP As String

        NomeTabellaTMP = "TabellaOspiti"

        If AggiornamentoDatabaseTMP = "CreaDatabase" Then

            g_Comando = "CREATE TABLE " & NomeTabellaTMP & " " & "(Indice INT IDENTITY (1,1) PRIMARY KEY);"

            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("DataInserimento", "DATE", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("DataArrivo", "DATE", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("DataPartenza", "DATE", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("CodiceIdentificativo", "TEXT", "20") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Attivo", "INTEGER", "") & ";"

            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Denominazione", "TEXT", "255") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NumeroCamera", "TEXT", "20") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NumeroAdulti", "INTEGER", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NumeroBambini", "INTEGER", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NumeroSeggioloni", "INTEGER", "") & ";"


            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Trattamento", "TEXT", "10") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Recapiti", "TEXT", "255") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Email", "TEXT", "255") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Annotazioni", "MEMO", "") & ";"

            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("AbilitaProrogaComanda", "INTEGER", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("DataComandaProroga", "DATE", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("ProrogaComandaAl", "DATE", "") & ";"

            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Lingua", "TEXT", "20") & ";"

            CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
            CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
            CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
            CmdTemporaneoAggiornamentoDatabase.Dispose()

        End If

        On Error GoTo 0

    End Sub
    ''' <summary>
    ''' One row per guest and day, linked back to the guest through IndiceSchedaOspite, which is a
    ''' LONG (INT) column. Created only on a new database.
    ''' </summary>
    Public Sub TabellaDettaglioSoggiorni()

        On Error Resume Next

        Dim CmdTemporaneoAggiornamentoDatabase As New OleDbCommand
        Dim NomeTabellaTMP As String

        NomeTabellaTMP = "TabellaDettaglioSoggiorni"

        If AggiornamentoDatabaseTMP = "CreaDatabase" Then

            g_Comando = "CREATE TABLE " & NomeTabellaTMP & " " & "(Indice INT IDENTITY (1,1) PRIMARY KEY);"

            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("DataInserimento", "DATE", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("IndiceSchedaOspite", "LONG", "") & ";"

            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("DataArrivo", "DATE", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("DataPartenza", "DATE", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Data", "DATE", "") & ";"

            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("CodiceIdentificativo", "TEXT", "20") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Denominazione", "TEXT", "255") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NumeroCamera", "TEXT", "20") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Trattamento", "TEXT", "10") & ";"

            ' The adult and child counts for each meal are VARCHAR(10) text columns rather than
            ' numbers, so any arithmetic on them needs a conversion first.
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NumeroAdultiColazione", "TEXT", "10") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NumeroBambiniColazione", "TEXT", "10") & ";"

            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NumeroAdultiPranzo", "TEXT", "10") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NumeroBambiniPranzo", "TEXT", "10") & ";"

            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NumeroAdultiCena", "TEXT", "10") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NumeroBambiniCena", "TEXT", "10") & ";"

            CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
            CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
            CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
            CmdTemporaneoAggiornamentoDatabase.Dispose()

        End If

        On Error GoTo 0

    End Sub
    ''' <summary>
    ''' Creates the order table on a new database, then on every run tries to add time-slot and
    ''' generic-field columns for breakfast, lunch and dinner.
    ''' </summary>
    Public Sub TabellaComande()

        On Error Resume Next

        Dim CmdTemporaneoAggiornamentoDatabase As New OleDbCommand
        Dim NomeTabellaTMP As String

        NomeTabellaTMP = "TabellaComande"

        If AggiornamentoDatabaseTMP = "CreaDatabase" Then

            g_Comando = "CREATE TABLE " & NomeTabellaTMP & " " & "(Indice INT IDENTITY (1,1) PRIMARY KEY);"

            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("DataInserimento", "DATE", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Data", "DATE", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("CodiceIdentificativo", "TEXT", "20") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Denominazione", "TEXT", "255") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NumeroCamera", "TEXT", "20") & ";"

            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("AnnotazioniColazione", "TEXT", "255") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("AnnotazioniPranzo", "TEXT", "255") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("AnnotazioniCena", "TEXT", "255") & ";"

            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Informazioni", "TEXT", "255") & ";"
            ' INTEGER gives SMALLINT here; ModificaTipologiaCampi later changes this column to
            ' INT.
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NumeroCameraNumerico", "INTEGER", "") & ";"

            CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
            CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
            CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
            CmdTemporaneoAggiornamentoDatabase.Dispose()

        End If

        ' These six columns are attempted on every run; on an up-to-date database they fail and
        ' the errors are ignored.
        g_Comando = "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("FasciaOrariaColazione", "TEXT", "50") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("FasciaOrariaPranzo", "TEXT", "50") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("FasciaOrariaCena", "TEXT", "50") & ";"

        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("CampoGenericoColazione", "TEXT", "50") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("CampoGenericoPranzo", "TEXT", "50") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("CampoGenericoCena", "TEXT", "50") & ";"

        CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
        CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
        CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
        CmdTemporaneoAggiornamentoDatabase.Dispose()


        On Error GoTo 0

    End Sub
    ''' <summary>
    ''' Order lines, linked to their order through IndiceComanda. The table is created only on a new
    ''' database.
    ''' </summary>
    Public Sub TabellaRigheComande()

        On Error Resume Next

        Dim CmdTemporaneoAggiornamentoDatabase As New OleDbCommand
        Dim NomeTabellaTMP As String

        NomeTabellaTMP = "TabellaRigheComande"

        If AggiornamentoDatabaseTMP = "CreaDatabase" Then

            g_Comando = "CREATE TABLE " & NomeTabellaTMP & " " & "(Indice INT IDENTITY (1,1) PRIMARY KEY);"

            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("DataInserimento", "DATE", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("IndiceComanda", "LONG", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("DataComanda", "DATE", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("CodiceIdentificativo", "TEXT", "20") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Tipo", "TEXT", "10") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Codice", "TEXT", "50") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Descrizione", "TEXT", "255") & ";"
            ' DOUBLE maps to FLOAT, so quantities can be fractional.
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Qta", "DOUBLE", "") & ";"
            g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Categoria", "TEXT", "100") & ";"
            CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
            CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
            CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
            CmdTemporaneoAggiornamentoDatabase.Dispose()

        End If

        On Error GoTo 0

    End Sub
    ''' <summary>
    ''' Drink list table. There is no create-or-update check here: the CREATE and ALTER batch is
    ''' sent on every run, and on a database that already has the table the resulting error is
    ''' ignored.
    ''' </summary>
    Public Sub TabellaBevande()

        On Error Resume Next

        Dim CmdTemporaneoAggiornamentoDatabase As New OleDbCommand
        Dim NomeTabellaTMP As String

        NomeTabellaTMP = "TabellaBevande"

        ' Because this block is unconditional, the table also appears on older databases during an
        ' update, not only when a database is first created.
        g_Comando = "CREATE TABLE " & NomeTabellaTMP & " " & "(Indice INT IDENTITY (1,1) PRIMARY KEY);"

        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Attivo", "INTEGER", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Lingua", "TEXT", "20") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("NomeBevanda", "TEXT", "255") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Categoria", "TEXT", "100") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Prezzo", "DOUBLE", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Annotazioni", "MEMO", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Posizione", "LONG", "") & ";"
        CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
        CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
        CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
        CmdTemporaneoAggiornamentoDatabase.Dispose()

        On Error GoTo 0

    End Sub
    ''' <summary>
    ''' Messages table, built the same way as the drink table: the full batch is sent on every run
    ''' and errors on an existing table are ignored.
    ''' </summary>
    Public Sub TabellaComunicazioni()

        On Error Resume Next

        Dim CmdTemporaneoAggiornamentoDatabase As New OleDbCommand
        Dim NomeTabellaTMP As String

        NomeTabellaTMP = "TabellaComunicazioni"

        ' Like TabellaBevande, this CREATE runs on every create or update pass.
        g_Comando = "CREATE TABLE " & NomeTabellaTMP & " " & "(Indice INT IDENTITY (1,1) PRIMARY KEY);"

        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Attiva", "INTEGER", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("InEvidenza", "INTEGER", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Data", "DATE", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Lingua", "TEXT", "20") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Oggetto", "TEXT", "255") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Comunicazione", "MEMO", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("Ospite", "TEXT", "50") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabellaTMP & " ADD " & CampoDB("TipoComunicazione", "TEXT", "10") & ";"
        CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
        CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
        CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
        CmdTemporaneoAggiornamentoDatabase.Dispose()

        On Error GoTo 0

    End Sub
    ''' <summary>
    ''' Changes NumeroCameraNumerico from the SMALLINT that CampoDB produces for INTEGER to a 32-bit
    ''' INT. There is no On Error here, so a failure raises an exception out of CreaAggiornaDatabase
    ''' before the version is written.
    ''' </summary>
    Public Sub ModificaTipologiaCampi()

        Dim CmdTemporaneoAggiornamentoDatabase As New OleDbCommand

        ' Running it again on a column that is already INT changes nothing.
        g_Comando = "ALTER TABLE TabellaComande ALTER COLUMN NumeroCameraNumerico INT;"
        CmdTemporaneoAggiornamentoDatabase.CommandText = g_Comando
        CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
        CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
        CmdTemporaneoAggiornamentoDatabase.Dispose()

    End Sub
    ''' <summary>
    ''' Creates the access-log table in the separate catalog DBUtentiSyderel, with access time,
    ''' structure ID, user and VAT number. Errors, including one from a table that already exists,
    ''' are ignored.
    ''' </summary>
    Public Sub TabellaLogAccessi()

        On Error Resume Next

        ' A local connection that shadows the shared ConnessioneDB, so the log table in catalog
        ' DBUtentiSyderel is created without touching the main connection's state.
        Dim ConnessioneDB As New OleDbConnection
        Dim CmdTemporaneo As New OleDbCommand

        Dim NomeTabella As String

        NomeTabella = "TabellaLogAccessi"

        ' The catalog is named directly here rather than taken from g_NomeDB, so the log sits
        ' outside the customer's own database.
        ConnessioneDB.ConnectionString = "provider=sqloledb;Data Source=203.0.113.10;Initial Catalog=DBUtentiSyderel;User Id=<DB_USER>;Password=<DB_PASSWORD>;"
        ConnessioneDB.Open()

        ' The CREATE and the four ALTER statements go out as one batch, built with the same
        ' CampoDB mapping as the other tables.
        g_Comando = "CREATE TABLE " & NomeTabella & " " & "(Indice INT IDENTITY (1,1) PRIMARY KEY);"

        g_Comando = g_Comando & "ALTER TABLE " & NomeTabella & " ADD " & CampoDB("DataAccesso", "DATE", "") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabella & " ADD " & CampoDB("IDStruttura", "TEXT", "20") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabella & " ADD " & CampoDB("Utente", "TEXT", "255") & ";"
        g_Comando = g_Comando & "ALTER TABLE " & NomeTabella & " ADD " & CampoDB("PartitaIva", "TEXT", "20") & ";"

        CmdTemporaneo.CommandText = g_Comando
        CmdTemporaneo.Connection = ConnessioneDB
        CmdTemporaneo.ExecuteNonQuery()
        CmdTemporaneo.Dispose()

        ConnessioneDB.Close()

        On Error GoTo 0

    End Sub
    ''' <summary>
    ''' Stamps the program version into TabellaConfigurazioni. If the table already has a row,
    ''' Versione is updated on every row with Indice above 0; otherwise a first row is inserted with
    ''' company data from the globals and default settings. It uses the update connection, so it
    ''' works only inside CreaAggiornaDatabase while that connection is open.
    ''' </summary>
    Public Sub ScriviVersioneSoftware()

        Dim CmdTemporaneoAggiornamentoDatabase As New OleDbCommand

        ' Only the presence of a row matters here; none of the columns that are read are used.
        g_Comando = "Select * FROM TabellaConfigurazioni where Indice > 0 "
        CmdTemporaneoAggiornamentoDatabase.CommandText = TraduciQueryPerSQL(g_Comando)
        CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
        Dim TrovatoRecord As Boolean
        Dim RdTemporaneoAggiornamentoDatabase As OleDbDataReader = CmdTemporaneoAggiornamentoDatabase.ExecuteReader

        ' HasRows is checked before Read, so an empty table never calls Read.
        If RdTemporaneoAggiornamentoDatabase.HasRows Then
            RdTemporaneoAggiornamentoDatabase.Read()
            TrovatoRecord = True
        Else
            TrovatoRecord = False
        End If
        ' The reader must be closed before the same connection runs the UPDATE or INSERT, because
        ' an open OleDbDataReader blocks other commands on that connection.
        RdTemporaneoAggiornamentoDatabase.Close()

        If TrovatoRecord Then

            ' The Indice > 0 filter covers every identity row, so if several rows exist they all
            ' receive the new version.
            g_Comando = "UPDATE TabellaConfigurazioni SET Versione = '" & g_Versione & "' Where Indice > 0 "
            CmdTemporaneoAggiornamentoDatabase.CommandText = TraduciQueryPerSQL(g_Comando)
            CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
            CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
            CmdTemporaneoAggiornamentoDatabase.Dispose()

        Else

            ' The column list and the VALUES below must stay in the same order; there are 13 of
            ' each.
            g_Comando = "INSERT INTO TabellaConfigurazioni (Versione, RagioneSociale, Indirizzo, Cap, Comune, Provincia, PartitaIva, CodiceFiscale, AbilitaLimiteOrario, LimiteOrario, MessaggioStampaCodiciAccessoApp, DisabilitaGestioneColazioni, TestoEmail) "
            g_Comando = g_Comando & "VALUES ("
            g_Comando = g_Comando & "'" & g_Versione & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(g_RagioneSociale) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(g_Indirizzo) & "', "
            ' Single quotes are doubled so that a value such as a postal code containing an
            ' apostrophe does not end the SQL literal early.
            g_Comando = g_Comando & "'" & Replace(g_Cap, "'", "''") & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(g_Comune) & "', "
            g_Comando = g_Comando & "'" & Replace(g_Provincia, "'", "''") & "', "
            g_Comando = g_Comando & "'" & Replace(g_PartitaIva, "'", "''") & "', "
            ' CodiceFiscale starts empty on a new configuration row.
            g_Comando = g_Comando & "'', "
            ' Defaults: AbilitaLimiteOrario is on (1), with LimiteOrario set to '21:00' on the
            ' next line.
            g_Comando = g_Comando & "1, "
            g_Comando = g_Comando & "'21:00', "
            ' The double quotes inside this VB literal become plain quote characters in the SQL
            ' text, and the two vbNewLine pairs give blank lines in the stored message.
            g_Comando = g_Comando & "'Con ""SydeRel"" fa la scelta del menù comodamente dal tuo smartphone." & vbNewLine & vbNewLine & "Buon soggiorno!', "
            ' DisabilitaGestioneColazioni defaults to 0, leaving breakfast management enabled.
            g_Comando = g_Comando & "0, "
            ' The email template keeps the %Denominazione%, %CodiceOspite% and %RagioneSociale%
            ' placeholders for later substitution, while the structure code is written in now from
            ' g_IDStruttura.
            g_Comando = g_Comando & "'" & ConvertiInStringa(" Gentile %Denominazione%," & vbNewLine & "la ringraziamo per aver prenotato presso la nostra struttura." & vbNewLine & vbNewLine & "La informiamo che da questo momento può scaricare l'applicazione ""SydeRel"" con la quale farà la sua scelta giornaliera del menù per tutta la durata del suo soggiorno." & vbNewLine & vbNewLine & "Credenziali di accesso ""SydeRel"":" & vbNewLine & vbNewLine & "Codice Hotel: " & g_IDStruttura & vbNewLine & "Codice Ospite: %CodiceOspite%" & vbNewLine & vbNewLine & """SydeRel"" è disponibile su Apple Store e Play Store" & vbNewLine & vbNewLine & "Saluti" & vbNewLine & "%RagioneSociale%") & "' "
            g_Comando = g_Comando & ")"
            CmdTemporaneoAggiornamentoDatabase.CommandText = TraduciQueryPerSQL(g_Comando)
            CmdTemporaneoAggiornamentoDatabase.Connection = ConnessioneDBTMPAggiornamentoDatabase
            CmdTemporaneoAggiornamentoDatabase.ExecuteNonQuery()
            CmdTemporaneoAggiornamentoDatabase.Dispose()

        End If

    End Sub


    ''' <summary>
    ''' Turns a Jet-style type name into a SQL Server column definition for the ALTER TABLE ... ADD
    ''' statements. For example, ("Qta", "DOUBLE", "") gives "Qta FLOAT", and ("Cap", "TEXT", "10")
    ''' gives "Cap VARCHAR(10)". A type name with no matching Case leaves the type empty, giving
    ''' "Name " followed by any length.
    ''' </summary>
    Public Function CampoDB(ByVal NomeCampo As String, ByVal TipoCampo As String, ByVal LunghezzaCampo As String) As String

        Dim StringaCreazioneCampo As String = ""
        Dim NomeCampoDB As String = ""
        Dim TipoCampoDB As String = ""

        ' Matching is exact and case-sensitive: "text" or "Text" falls through to the empty
        ' result.
        Select Case TipoCampo
            ' This case wraps the field in parentheses, so ("Indice", "COUNTER PRIMARY KEY", "")
            ' gives "(Indice INT IDENTITY (1,1) PRIMARY KEY)", a form meant to follow a table name
            ' directly in CREATE TABLE.
            Case "COUNTER PRIMARY KEY"
                NomeCampoDB = "(" & NomeCampo
                TipoCampoDB = "INT IDENTITY (1,1) PRIMARY KEY)"
            Case "TEXT"
                NomeCampoDB = NomeCampo
                ' TEXT becomes VARCHAR; without a length SQL Server falls back to its default
                ' VARCHAR length, which is why every TEXT caller here passes one.
                TipoCampoDB = "VARCHAR"
            Case "INTEGER"
                NomeCampoDB = NomeCampo
                ' INTEGER becomes the 16-bit SMALLINT, and LONG the 32-bit INT, keeping the Jet
                ' sizes of those names.
                TipoCampoDB = "SMALLINT"
            Case "LONG"
                NomeCampoDB = NomeCampo
                TipoCampoDB = "INT"
            Case "DOUBLE"
                NomeCampoDB = NomeCampo
                TipoCampoDB = "FLOAT"
            Case "DATE"
                NomeCampoDB = NomeCampo
                TipoCampoDB = "DATETIME"
            Case "MEMO"
                NomeCampoDB = NomeCampo
                ' MEMO maps to the SQL Server TEXT type, which is a different thing from the TEXT
                ' case above that becomes VARCHAR.
                TipoCampoDB = "TEXT"
            Case "LONGBINARY"
                NomeCampoDB = NomeCampo
                TipoCampoDB = "IMAGE"
        End Select

        ' Name and type are always joined by one space.
        StringaCreazioneCampo = NomeCampoDB & " " & TipoCampoDB

        ' Only a non-empty length adds a parenthesis, so ("Attivo", "INTEGER", "") stays "Attivo
        ' SMALLINT".
        If LunghezzaCampo <> "" Then
            StringaCreazioneCampo = StringaCreazioneCampo & "(" & LunghezzaCampo & ")"
        End If

        CampoDB = StringaCreazioneCampo

    End Function

#End Region

    ''' <summary>
    ''' Any mouse release on the checkbox unlocks the password field and writes "no" to the INI at
    ''' once, whatever the new checked state; Accedi_Click later writes the final setting from
    ''' Checked after a successful login.
    ''' </summary>
    Private Sub MemorizzaPassword_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MemorizzaPassword.MouseUp

        Password.Enabled = True
        ScriviSuIni(g_PercorsoFileIniParametri, "Accesso", "MemorizzaPassword", "no", False)

    End Sub
    ''' <summary>
    ''' Has the same body as ResetPassword_Click: it asks for the account, encodes it with
    ''' CriptaEMAIL and opens the recovery page.
    ''' </summary>
    Private Sub ResetPassword_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)

        On Error Resume Next

        ' The prompt is prefilled with the trimmed user name, and the answer is trimmed too, so
        ' spaces alone count as cancelled.
        Dim strEmail As String = Trim(InputBox("Account per il quale si richiede il reset:", "Reset password", Trim(User.Text), -1, -1))

        ' InputBox returns an empty string when the dialog is cancelled, so cancel and blank input
        ' take the same path.
        If strEmail = "" Then
            MsgBox("Richiesta annullata!", MsgBoxStyle.Exclamation, "Reimposta password")
            Exit Sub
        End If

        Dim ChromeTMP As String
        ' ChromeInstallato returns a browser executable path or an empty string; with a path,
        ' Process.Start launches that executable with the URL as its argument, and otherwise
        ' ApriIndirizzo opens the URL.
        ChromeTMP = ChromeInstallato()
        If ChromeTMP <> "" Then
            Process.Start(ChromeTMP, "https://www.menuospiti.example/recuperopw/" & CriptaEMAIL(strEmail))
        Else
            ApriIndirizzo("https://www.menuospiti.example/recuperopw/" & CriptaEMAIL(strEmail))
        End If

        On Error GoTo 0

    End Sub
    ''' <summary>
    ''' Any edit to the user name discards the password and the remember flag, so a stored password
    ''' is never sent with a different user name. Avvio_Load relies on this firing before it
    ''' restores the stored password.
    ''' </summary>
    Private Sub User_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles User.TextChanged

        Password.Enabled = True
        Password.Text = ""
        MemorizzaPassword.Checked = False

    End Sub
    ''' <summary>
    ''' Encodes a string as decimal character codes, three digits per character, so the result
    ''' contains only digits and can go into a URL path unescaped. For example, "a@b" gives
    ''' "097064098" (97, 64, 98), and an empty input gives "".
    ''' </summary>
    Public Function CriptaEMAIL(ByVal stringadacriptare As String) As String

        On Error Resume Next

        Dim CarattereCriptaggio As String
        Dim Ciclo As Integer
        Dim StringaCriptaggio As String = ""

        ' Mid is 1-based, so the loop runs from 1 to Len; with an empty string Len is 0 and the
        ' loop body never runs.
        For Ciclo = 1 To Len(stringadacriptare)
            CarattereCriptaggio = Mid(stringadacriptare, Ciclo, 1)
            ' Format with "000" zero-pads, so every code of 999 or less takes exactly three
            ' digits, and the server can split the result every three characters.
            StringaCriptaggio = StringaCriptaggio & Format(Asc(CarattereCriptaggio), "000")
        Next

        On Error GoTo 0

        CriptaEMAIL = StringaCriptaggio

    End Function
    ''' <summary>
    ''' The handler wired to the ResetPassword control: it asks for the account name, encodes it
    ''' with CriptaEMAIL, and opens the recovery page in the browser returned by ChromeInstallato or
    ''' through ApriIndirizzo.
    ''' </summary>
    Private Sub ResetPassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetPassword.Click

        On Error Resume Next

        Dim strEmail As String = Trim(InputBox("Account per il quale si richiede il reset:", "Reset password", Trim(User.Text), -1, -1))

        If strEmail = "" Then
            MsgBox("Richiesta annullata!", MsgBoxStyle.Exclamation, "Reimposta password")
            Exit Sub
        End If

        Dim ChromeTMP As String
        ChromeTMP = ChromeInstallato()
        If ChromeTMP <> "" Then
            Process.Start(ChromeTMP, "https://www.menuospiti.example/recuperopw/" & CriptaEMAIL(strEmail))
        Else
            ApriIndirizzo("https://www.menuospiti.example/recuperopw/" & CriptaEMAIL(strEmail))
        End If


        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' Opens the registration page the same way as the reset handlers: in the browser from
    ''' ChromeInstallato when one is found, otherwise through ApriIndirizzo.
    ''' </summary>
    Private Sub RichiediCredenziali_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles RichiediCredenziali.LinkClicked

        Dim ChromeTMP As String
        ChromeTMP = ChromeInstallato()
        If ChromeTMP <> "" Then
            Process.Start(ChromeTMP, "https://www.menuospiti.example/registrazione/")
        Else
            ApriIndirizzo("https://www.menuospiti.example/registrazione/")
        End If

    End Sub


End Class
