''' <summary>
''' Shared helpers: SQL text, numbers and dates, INI files, login and licence, configuration loading
''' and the push notifications sent through the service at IndirizzoServizioNotifiche (App.config).
''' </summary>
Module Funzioni

    Public Function ConvertiInStringa(ByVal Valore As Object) As String
        If Valore Is Nothing OrElse IsDBNull(Valore) Then Return ""
        Return CStr(Valore).Replace("'", "''")
    End Function

    ''' <summary>
    ''' Only datevalue('…') (→ 'yyyyMMdd') and FIRST( (→ MIN() change, outside quoted text.
    ''' </summary>
    Public Function TraduciQueryPerSQL(ByVal Query As String) As String
        Return System.Text.RegularExpressions.Regex.Replace(Query & "", "'(?:[^']|'')*'|\bdatevalue\s*\(\s*'((?:[^']|'')*)'\s*\)|\bFIRST\s*\(",
            Function(m As System.Text.RegularExpressions.Match)
                If m.Value.StartsWith("'") Then Return m.Value
                If Not m.Groups(1).Success Then Return "MIN("
                Dim Testo As String = m.Groups(1).Value.Replace("''", "'")
                If Not IsDate(Testo) Then Return m.Value
                Return "'" & Format(DateValue(Testo), "yyyyMMdd") & "'"
            End Function, System.Text.RegularExpressions.RegexOptions.IgnoreCase)
    End Function

    ''' <summary>
    ''' A number in the current culture ("1.234,5"), else the digits and comma found in the text
    ''' ("In attesa di comanda: 3" → 3), else 0.
    ''' </summary>
    Public Function ConvertiInNumero(ByVal Valore As Object) As Double
        Try
            Dim Testo As String = Trim(ConvertiInStringa(Valore))
            If Not IsNumeric(Testo) Then Testo = System.Text.RegularExpressions.Regex.Replace(Testo, "[^0-9,]", "")
            If IsNumeric(Testo) Then Return CDbl(Testo)
        Catch
        End Try
        Return 0
    End Function

    Public Function ConvertiInNumeroPerDB(ByVal Valore As Object) As Double
        Return ConvertiInNumero(Valore)
    End Function

    Public Function Converti10(ByVal Valore As Object) As Boolean
        Try
            Return CBool(Valore)
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True only for d/m/y text that DateValue accepts.
    ''' </summary>
    Public Function IsDateBratevia(ByVal Testo As String) As Boolean
        Return System.Text.RegularExpressions.Regex.IsMatch(Trim(Testo & ""), "^\d{1,2}/\d{1,2}/\d{2,4}$") AndAlso IsDate(Trim(Testo))
    End Function

    Public Function IsDateCris(ByVal Testo As String) As Boolean
        Return Not String.IsNullOrWhiteSpace(Testo) AndAlso IsDate(Testo)
    End Function

    ''' <summary>
    ''' Drops double quotes, backslashes and control characters other than line breaks, which the
    ''' guests' app receives as JSON; typographic apostrophes become plain ones.
    ''' </summary>
    Public Function PulisciStringaDaCaratteriSpeciali(ByVal Testo As String) As String
        Return System.Text.RegularExpressions.Regex.Replace((Testo & "").Replace(ChrW(8216), "'").Replace(ChrW(8217), "'"), "[""\\\u201C\u201D\x00-\x09\x0B\x0C\x0E-\x1F]", "")
    End Function

    ''' <summary>
    ''' For a mailto: body: line breaks become %0D%0A, and %, &amp; and # are encoded.
    ''' </summary>
    Public Function EliminaInvio(ByVal Testo As String) As String
        Return (Testo & "").Replace("%", "%25").Replace("&", "%26").Replace("#", "%23").Replace(vbCrLf, vbLf).Replace(vbCr, vbLf).Replace(vbLf, "%0D%0A")
    End Function

    ''' <summary>
    ''' à → a', é → e' and so on; other accented letters lose their accent.
    ''' </summary>
    Public Function SostituisciLettereAccentate(ByVal Testo As String) As String
        Dim Scomposto As String = System.Text.RegularExpressions.Regex.Replace((Testo & "").Normalize(System.Text.NormalizationForm.FormD), "(?<=[aeiouAEIOU])[\u0300\u0301]", "'")
        Return System.Text.RegularExpressions.Regex.Replace(Scomposto, "\p{Mn}", "").Normalize(System.Text.NormalizationForm.FormC)
    End Function

    Public Function TrasformaDataPerJson(ByVal Data As String) As String
        If Not IsDate(Data) Then Return ""
        Return Format(DateValue(Data), "yyyy-MM-dd")
    End Function

    Public Function ControllaCorrettezzaProvincia(ByVal Provincia As String) As Boolean
        Return Len(Provincia) = 2 AndAlso Not Provincia.Contains(" ") AndAlso
            " AG AL AN AO AP AQ AR AT AV BA BG BI BL BN BO BR BS BT BZ CA CB CE CH CI CL CN CO CR CS CT CZ EN FC FE FG FI FM FR GE GO GR IM IS KR LC LE LI LO LT LU MB MC ME MI MN MO MS MT NA NO NU OG OR OT PA PC PD PE PG PI PN PO PR PT PU PV PZ RA RC RE RG RI RM RN RO SA SI SO SP SR SS SU SV TA TE TN TO TP TR TS TV UD VA VB VC VE VI VR VS VT VV ".Contains(" " & UCase(Provincia) & " ")
    End Function

    ''' <summary>
    ''' The value of Chiave in [Sezione] of File, or ValoreDefault when the file, section or key is
    ''' missing. Flag is always False: values are plain text.
    ''' </summary>
    Public Function LeggiSuIni(ByVal File As String, ByVal Sezione As String, ByVal Chiave As String, ByVal ValoreDefault As String, Optional ByVal Flag As Boolean = False) As String
        Try
            If Not System.IO.File.Exists(File) Then Return ValoreDefault
            Dim InSezione As Boolean = False
            For Each Riga As String In System.IO.File.ReadAllLines(File)
                Riga = Trim(Riga)
                If Riga.StartsWith("[") Then
                    InSezione = String.Equals(Riga, "[" & Sezione & "]", StringComparison.OrdinalIgnoreCase)
                ElseIf InSezione AndAlso Riga.Contains("=") AndAlso String.Equals(Trim(Riga.Substring(0, Riga.IndexOf("="))), Chiave, StringComparison.OrdinalIgnoreCase) Then
                    Return Trim(Riga.Substring(Riga.IndexOf("=") + 1))
                End If
            Next
        Catch
        End Try
        Return ValoreDefault
    End Function

    ''' <summary>
    ''' Writes Chiave=Valore in [Sezione] of File, creating the folder, file and section if needed.
    ''' </summary>
    Public Sub ScriviSuIni(ByVal File As String, ByVal Sezione As String, ByVal Chiave As String, ByVal Valore As String, Optional ByVal Flag As Boolean = False)
        Try
            Dim Righe As New List(Of String)
            If System.IO.File.Exists(File) Then
                Righe.AddRange(System.IO.File.ReadAllLines(File))
            Else
                System.IO.Directory.CreateDirectory(System.IO.Path.GetDirectoryName(File))
            End If
            Dim InSezione As Boolean = False
            Dim Posizione As Integer = -1
            For Indice As Integer = 0 To Righe.Count - 1
                Dim Riga As String = Trim(Righe(Indice))
                If Riga.StartsWith("[") Then
                    If InSezione Then Exit For
                    InSezione = String.Equals(Riga, "[" & Sezione & "]", StringComparison.OrdinalIgnoreCase)
                    If InSezione Then Posizione = Indice + 1
                ElseIf InSezione AndAlso Riga.Contains("=") AndAlso String.Equals(Trim(Riga.Substring(0, Riga.IndexOf("="))), Chiave, StringComparison.OrdinalIgnoreCase) Then
                    Righe.RemoveAt(Indice)
                    Posizione = Indice
                    Exit For
                ElseIf InSezione AndAlso Riga <> "" Then
                    Posizione = Indice + 1
                End If
            Next
            If Posizione < 0 Then
                Righe.Add("[" & Sezione & "]")
                Posizione = Righe.Count
            End If
            Righe.Insert(Posizione, Chiave & "=" & Valore)
            System.IO.File.WriteAllLines(File, Righe)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Read back by F_Home when shown: Full = Si (maximised) or No with Width and Height. A
    ''' minimised form writes nothing.
    ''' </summary>
    Public Sub SalvaDimensioniDelForm(ByVal NomeForm As String, ByVal Larghezza As Integer, ByVal Altezza As Integer, ByVal Stato As FormWindowState)
        Dim File As String = g_CartellaCondivisa & "\ResizeForm.ini"
        If Stato = FormWindowState.Maximized Then
            ScriviSuIni(File, NomeForm, "Full", "Si", False)
        ElseIf Stato = FormWindowState.Normal Then
            ScriviSuIni(File, NomeForm, "Full", "No", False)
            ScriviSuIni(File, NomeForm, "Width", CStr(Larghezza), False)
            ScriviSuIni(File, NomeForm, "Height", CStr(Altezza), False)
        End If
    End Sub

    ''' <summary>
    ''' The stored password as single-line text (Base64 of its UTF-8 bytes); DecriptaStringa turns it back.
    ''' </summary>
    Public Function CriptaStringa(ByVal Testo As String) As String
        Return Convert.ToBase64String(System.Text.Encoding.UTF8.GetBytes(Testo & ""))
    End Function

    Public Function DecriptaStringa(ByVal Testo As String) As String
        Try
            Return System.Text.Encoding.UTF8.GetString(Convert.FromBase64String(Testo & ""))
        Catch
            Return ""
        End Try
    End Function

    ''' <summary>
    ''' Hands a web or mailto: address to the desktop's opener. Mono's Process.Start of an address
    ''' no longer passes it to xdg-open (since 6.6), so there xdg-open is called by name.
    ''' </summary>
    Public Sub ApriIndirizzo(ByVal Indirizzo As String)
        If Type.GetType("Mono.Runtime") Is Nothing Then Process.Start(Indirizzo) Else Process.Start("xdg-open", """" & Indirizzo.Replace("""", "%22") & """")
    End Sub

    ''' <summary>Runs Sql on ConnessioneDB with the values for its ? in order.</summary>
    Public Sub EseguiComando(ByVal Sql As String, ByVal ParamArray Valori() As Object)
        Dim Comando As New OleDb.OleDbCommand
        Comando.CommandText = TraduciQueryPerSQL(Sql)
        Comando.Connection = ConnessioneDB
        For Each Valore As Object In Valori
            Comando.Parameters.AddWithValue("?", Valore)
        Next
        Comando.ExecuteNonQuery()
        Comando.Dispose()
    End Sub

    Public Function ChromeInstallato() As String
        Try
            For Each Percorso As String In {My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\Microsoft\Windows\CurrentVersion\App Paths\chrome.exe", "", "") & "",
                    Environment.GetEnvironmentVariable("ProgramFiles") & "\Google\Chrome\Application\chrome.exe",
                    Environment.GetEnvironmentVariable("ProgramFiles(x86)") & "\Google\Chrome\Application\chrome.exe",
                    Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\Google\Chrome\Application\chrome.exe",
                    "/opt/google/chrome/chrome"}
                If Percorso <> "" AndAlso System.IO.File.Exists(Percorso) Then Return Percorso
            Next
        Catch
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Looks the account up in DBUtentiSyderel.TabellaUtenti and sets the account globals. False on
    ''' no match or on any error.
    ''' </summary>
    Public Function LeggiParametriConnessione(ByVal Utente As String, ByVal Password As String) As Boolean
        Dim Connessione As New System.Data.OleDb.OleDbConnection(g_StringaConnessioneDatabaseUtenti)
        Try
            Connessione.Open()
            Dim Comando As New System.Data.OleDb.OleDbCommand("SELECT * FROM TabellaUtenti WHERE UserName = ? AND Password = ?", Connessione)
            Comando.Parameters.AddWithValue("UserName", Utente)
            Comando.Parameters.AddWithValue("Password", Password)
            Dim Reader As System.Data.OleDb.OleDbDataReader = Comando.ExecuteReader
            LeggiParametriConnessione = Reader.Read()
            If LeggiParametriConnessione Then
                g_Utente = Reader("UserName") & ""
                g_Password = Password
                g_NomeDB = Reader("NomeDatabase") & ""
                g_IDStruttura = Reader("IDStruttura") & ""
                g_StatoAttivazione = Reader("StatoAttivazione") & ""
                g_ScadenzaLicenza = If(TypeOf Reader("ScadenzaLicenza") Is Date, Format(Reader("ScadenzaLicenza"), "dd/MM/yyyy"), Reader("ScadenzaLicenza") & "")
                g_PartitaIva = Reader("PartitaIva") & ""
                g_RagioneSociale = Reader("RagioneSociale") & ""
                g_Indirizzo = Reader("Indirizzo") & ""
                g_Cap = Reader("Cap") & ""
                g_Comune = Reader("Comune") & ""
                g_Provincia = Reader("Provincia") & ""
            End If
            Reader.Close()
        Catch
            LeggiParametriConnessione = False
        End Try
        Connessione.Close()
    End Function

    Public Function EsistenzaConnessioneInternet() As Boolean
        Try
            Return My.Computer.Network.IsAvailable
        Catch
            Return False
        End Try
    End Function

    ''' <summary>
    ''' True (settings wrong) unless the culture is Italian with d/M/y dates, 24-hour time with ':'
    ''' and ',' as decimal separator.
    ''' </summary>
    Public Function ConfigurazioniWindowsErrate() As Boolean
        Dim Cultura As System.Globalization.CultureInfo = System.Globalization.CultureInfo.CurrentCulture
        Return Not (Cultura.TwoLetterISOLanguageName = "it" AndAlso Cultura.DateTimeFormat.DateSeparator = "/" AndAlso
            System.Text.RegularExpressions.Regex.IsMatch(Cultura.DateTimeFormat.ShortDatePattern, "^d+/M+/y+$") AndAlso
            Cultura.DateTimeFormat.TimeSeparator = ":" AndAlso System.Text.RegularExpressions.Regex.IsMatch(Cultura.DateTimeFormat.LongTimePattern, "^H+:mm(:ss)?$") AndAlso
            Cultura.NumberFormat.NumberDecimalSeparator = ",")
    End Function

    ''' <summary>
    ''' "Attiva" or "Demo" when the account is in that state and its expiry is today or later;
    ''' anything else refuses the login.
    ''' </summary>
    Public Function VerificaLicenza(ByVal StatoAttivazione As String, ByVal ScadenzaLicenza As String) As String
        If (StatoAttivazione = "Attiva" Or StatoAttivazione = "Demo") AndAlso IsDate(ScadenzaLicenza) AndAlso DateValue(ScadenzaLicenza) >= Today Then Return StatoAttivazione
        Return "NonAttiva"
    End Function

    ''' <summary>
    ''' Compares TabellaConfigurazioni.Versione of the hotel database (ConnessioneDB, open) with
    ''' g_Versione.
    ''' </summary>
    Public Function ControllaVersione() As String
        Dim Reader As System.Data.OleDb.OleDbDataReader = Nothing
        Try
            If Not ConnessioneDB.GetOleDbSchemaTable(System.Data.OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"}).Rows.Cast(Of DataRow)().Any(Function(r) LCase(r("TABLE_NAME")) = "tabellaconfigurazioni") Then Return "CreaDatabase"
            Reader = New System.Data.OleDb.OleDbCommand("SELECT Versione FROM TabellaConfigurazioni ORDER BY Indice", ConnessioneDB).ExecuteReader
            Dim Versione As String = ""
            If Reader.Read() Then Versione = Trim(Reader("Versione") & "")
            Reader.Close()
            If Versione = "" Then Return "EseguiAggiornamento"
            Select Case New Version(Versione).CompareTo(New Version(g_Versione))
                Case Is < 0
                    Return "EseguiAggiornamento"
                Case Is > 0
                    Return "VersioneDBPiuRecente"
            End Select
            Return ""
        Catch ex As Exception
            If Reader IsNot Nothing Then Reader.Close()
            Return ex.Message
        End Try
    End Function

    ''' <summary>
    ''' Loads the configuration globals from row Indice = 1 of TabellaConfigurazioni, the logo (also
    ''' written to Temp\LogoAzienda.bmp, where the reports load it) and the POS printer from the INI.
    ''' </summary>
    Public Sub CaricaParametri()
        g_RagioneSocialeInConfigurazioni = ""
        g_GestioneColazioni = True
        g_OrarioLimite = ""
        g_TestoEmail = ""
        g_NomeCampoGenericoColazione = ""
        g_NomeCampoGenericoPranzo = ""
        g_NomeCampoGenericoCena = ""
        g_AbilitaFasciaOrariaColazione = False
        g_AbilitaFasciaOrariaPranzo = False
        g_AbilitaFasciaOrariaCena = False
        g_AbilitaCampoGenericoColazione = False
        g_AbilitaCampoGenericoPranzo = False
        g_AbilitaCampoGenericoCena = False
        g_LogoIntestazione = Nothing
        g_StampantePredefinitaPerComande = LeggiSuIni(g_PercorsoFileIniParametri, "Parametri", "StampantePOS", "", False)

        Dim Reader As System.Data.OleDb.OleDbDataReader = Nothing
        Try
            Reader = New System.Data.OleDb.OleDbCommand("SELECT * FROM TabellaConfigurazioni WHERE Indice = 1", ConnessioneDB).ExecuteReader
            If Reader.Read() Then
                g_RagioneSocialeInConfigurazioni = Reader("RagioneSociale") & ""
                g_GestioneColazioni = Not Converti10(Reader("DisabilitaGestioneColazioni"))
                If Converti10(Reader("AbilitaLimiteOrario")) Then g_OrarioLimite = Reader("LimiteOrario") & ""
                g_TestoEmail = Reader("TestoEmail") & ""
                g_NomeCampoGenericoColazione = Reader("NomeCampoGenericoColazione") & ""
                g_NomeCampoGenericoPranzo = Reader("NomeCampoGenericoPranzo") & ""
                g_NomeCampoGenericoCena = Reader("NomeCampoGenericoCena") & ""
                g_AbilitaFasciaOrariaColazione = Converti10(Reader("AbilitaFasceOrarieColazione"))
                g_AbilitaFasciaOrariaPranzo = Converti10(Reader("AbilitaFasceOrariePranzo"))
                g_AbilitaFasciaOrariaCena = Converti10(Reader("AbilitaFasceOrarieCena"))
                g_AbilitaCampoGenericoColazione = Converti10(Reader("AbilitaCampoGenericoColazione"))
                g_AbilitaCampoGenericoPranzo = Converti10(Reader("AbilitaCampoGenericoPranzo"))
                g_AbilitaCampoGenericoCena = Converti10(Reader("AbilitaCampoGenericoCena"))
            End If
            Reader.Close()

            Reader = New System.Data.OleDb.OleDbCommand("SELECT LogoAzienda FROM TabellaLogoAzienda ORDER BY Indice", ConnessioneDB).ExecuteReader
            If Reader.Read() AndAlso Not IsDBNull(Reader("LogoAzienda")) AndAlso Reader("LogoAzienda").Length > 0 Then
                g_LogoIntestazione = New Bitmap(New Bitmap(New System.IO.MemoryStream(CType(Reader("LogoAzienda"), Byte()))))
            End If
            Reader.Close()
        Catch
            If Reader IsNot Nothing Then Reader.Close()
        End Try
        Try
            If g_LogoIntestazione IsNot Nothing Then
                System.IO.Directory.CreateDirectory(g_CartellaCondivisaFileTemporanei)
                Dim File As New System.IO.FileStream(g_CartellaCondivisaFileTemporanei & "\LogoAzienda.bmp", System.IO.FileMode.Create)
                g_LogoIntestazione.Save(File, System.Drawing.Imaging.ImageFormat.Bmp)
                File.Close()
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Adds the configuration row Indice = 1 when it is missing.
    ''' </summary>
    Public Sub InserisciDatiDefault()
        Try
            Dim Reader As System.Data.OleDb.OleDbDataReader = New System.Data.OleDb.OleDbCommand("SELECT Indice FROM TabellaConfigurazioni WHERE Indice = 1", ConnessioneDB).ExecuteReader
            Dim Presente As Boolean = Reader.Read()
            Reader.Close()
            If Presente Then Exit Sub
            Dim Comando As New System.Data.OleDb.OleDbCommand("INSERT INTO TabellaConfigurazioni (Indice, Versione, RagioneSociale, Indirizzo, Cap, Comune, Provincia, PartitaIva, CodiceFiscale, AbilitaLimiteOrario, LimiteOrario, DisabilitaGestioneColazioni) VALUES (1, ?, ?, ?, ?, ?, ?, ?, '', 0, '', 0)", ConnessioneDB)
            For Each Valore As String In {g_Versione, g_RagioneSociale, g_Indirizzo, g_Cap, g_Comune, g_Provincia, g_PartitaIva}
                Comando.Parameters.AddWithValue("Valore", Valore & "")
            Next
            Comando.ExecuteNonQuery()
        Catch
        End Try
    End Sub

    Public Sub InserisciRecordAccesso()
        Dim Connessione As New System.Data.OleDb.OleDbConnection(g_StringaConnessioneDatabaseUtenti)
        Try
            Connessione.Open()
            Dim Comando As New System.Data.OleDb.OleDbCommand("INSERT INTO TabellaLogAccessi (DataAccesso, IDStruttura, Utente, PartitaIva) VALUES (?, ?, ?, ?)", Connessione)
            Comando.Parameters.AddWithValue("DataAccesso", Now)
            Comando.Parameters.AddWithValue("IDStruttura", g_IDStruttura & "")
            Comando.Parameters.AddWithValue("Utente", g_Utente & "")
            Comando.Parameters.AddWithValue("PartitaIva", g_PartitaIva & "")
            Comando.ExecuteNonQuery()
        Catch
        End Try
        Connessione.Close()
    End Sub

    ''' <summary>
    ''' Asks the push service to notify the guest's registered devices. Returns its JSON reply, or
    ''' one with "status": false on any failure.
    ''' </summary>
    Public Function InviaNotificaPushApp(ByVal CodiceOspite As String, ByVal DataJson As String, ByVal Messaggio As String) As String
        Try
            Dim Valori As New System.Collections.Specialized.NameValueCollection
            Valori.Add("IDStruttura", g_IDStruttura & "")
            Valori.Add("NomeDB", g_NomeDB & "")
            Valori.Add("CodiceOspite", CodiceOspite & "")
            Valori.Add("Data", DataJson & "")
            Valori.Add("Messaggio", Messaggio & "")
            Return System.Text.Encoding.UTF8.GetString(New System.Net.WebClient().UploadValues(System.Configuration.ConfigurationManager.AppSettings("IndirizzoServizioNotifiche") & "notifica", Valori))
        Catch ex As Exception
            Return "{""status"": false, ""message"": """ & ex.Message.Replace("""", "'") & """}"
        End Try
    End Function

    ''' <summary>
    ''' Asks the push service to send communication IndiceComunicazione of the hotel database. The
    ''' reply holds "Notifica Inviata" on success; otherwise it, or the error text, is returned.
    ''' </summary>
    Public Function InviaNotificaPushComunicazioneApp(ByVal IndiceComunicazione As String) As String
        Try
            Dim Valori As New System.Collections.Specialized.NameValueCollection
            Valori.Add("IDStruttura", g_IDStruttura & "")
            Valori.Add("NomeDB", g_NomeDB & "")
            Valori.Add("IndiceComunicazione", IndiceComunicazione & "")
            Return System.Text.Encoding.UTF8.GetString(New System.Net.WebClient().UploadValues(System.Configuration.ConfigurationManager.AppSettings("IndirizzoServizioNotifiche") & "comunicazione", Valori))
        Catch ex As Exception
            Return ex.Message
        End Try
    End Function

End Module
