''' <summary>The rules of module Funzioni that the jobs rest on.</summary>
Public Class FunzioniTest

    <Fact>
    Public Sub TraduciQueryPerSQL_CambiaSoloDatevalueEFirstFuoriDalleVirgolette()
        ' FIRST becomes MIN and a datevalue of a dd/MM/yyyy literal becomes a quoted yyyyMMdd
        ' string, both outside quotes.
        Assert.Equal("SELECT MIN(Codice) FROM T WHERE Data = '20241205'", TraduciQueryPerSQL("SELECT FIRST(Codice) FROM T WHERE Data = datevalue('05/12/2024')"))
        ' Text between single quotes passes through unchanged, including doubled quotes and the
        ' FIRST( and datevalue( words inside it.
        Assert.Equal("SELECT * FROM T WHERE Nota = 'FIRST( e datevalue(''1/1/2020'')'", TraduciQueryPerSQL("SELECT * FROM T WHERE Nota = 'FIRST( e datevalue(''1/1/2020'')'"))
        ' Other Jet forms are left as they are: TEXT(255), TOP and the ? placeholder.
        Dim Jet As String = "ALTER TABLE TabellaRicercaArticoli ADD COLUMN Codice TEXT(255); SELECT TOP 1 Indice FROM T WHERE Descrizione LIKE ?"
        Assert.Equal(Jet, TraduciQueryPerSQL(Jet))
    End Sub

    <Fact>
    Public Sub ConvertiInNumero_LeggeLeCifreItalianeEIlNumeroNelTesto()
        ' Italian notation: the dot groups thousands and the comma marks decimals, so "1.234,5"
        ' reads as 1234.5.
        Assert.Equal(1234.5, ConvertiInNumero("1.234,5"))
        ' A number inside free text is picked out, which is the shape of the home window's "In
        ' attesa di comanda: n" labels.
        Assert.Equal(3.0, ConvertiInNumero("In attesa di comanda: 3"))
        ' Text without digits and DBNull both give 0 rather than an error.
        Assert.Equal(0.0, ConvertiInNumero("nessuno"))
        Assert.Equal(0.0, ConvertiInNumero(DBNull.Value))
    End Sub

    <Fact>
    Public Sub Ini_ScriveERilegge()
        ' The Guid folder is new, so ScriviSuIni has to write into a folder that did not exist
        ' before the call.
        Dim File As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid.ToString & "\Parametri.ini")
        ScriviSuIni(File, "Accesso", "User", "mario")
        ' A value with a space and an equals sign is stored encrypted, so it must come back whole.
        ScriviSuIni(File, "Accesso", "Password", CriptaStringa("pa ss=1"))
        ' The same key in another section must not overwrite the one under Accesso.
        ScriviSuIni(File, "Stampa", "User", "altro")
        Assert.Equal("mario", LeggiSuIni(File, "Accesso", "User", ""))
        ' The stored text is trimmed before DecriptaStringa, as the application would have to do.
        Assert.Equal("pa ss=1", DecriptaStringa(Trim(LeggiSuIni(File, "Accesso", "Password", ""))))
        ' An absent key returns the default passed by the caller.
        Assert.Equal("predefinito", LeggiSuIni(File, "Accesso", "Manca", "predefinito"))
    End Sub

    <Fact>
    Public Sub VerificaLicenza_SoloAttivaODemoNonScadute()
        ' The expiry is passed as a dd/MM/yyyy string, so tomorrow is still within the licence.
        Dim Domani As String = Format(Today.AddDays(1), "dd/MM/yyyy")
        Assert.Equal("Attiva", VerificaLicenza("Attiva", Domani))
        Assert.Equal("Demo", VerificaLicenza("Demo", Domani))
        ' Yesterday's expiry stops "Attiva", and a state other than Attiva or Demo gives neither.
        Assert.NotEqual("Attiva", VerificaLicenza("Attiva", Format(Today.AddDays(-1), "dd/MM/yyyy")))
        Assert.NotEqual("Demo", VerificaLicenza("Sospesa", Domani))
        Assert.NotEqual("Attiva", VerificaLicenza("Sospesa", Domani))
    End Sub

    <Fact>
    Public Sub LeggiParametriConnessione_NessunAccountOLicenzaScaduta()
        ' An unknown username and password give False.
        Assert.False(LeggiParametriConnessione("nessuno", "nessuna"))
        ' Creates an account whose licence ran out two days ago, in the same accounts table the
        ' login reads.
        Esegui("dbutentisyderel", "INSERT INTO tabellautenti (username, password, nomedatabase, idstruttura, statoattivazione, scadenzalicenza) VALUES ('scaduto', 'pw', 'provascaduto', 'S1', 'Attiva', now() - interval '2 days')")
        Try
            ' Login still succeeds and fills the globals; the expiry is judged apart by
            ' VerificaLicenza, which answers "NonAttiva".
            Assert.True(LeggiParametriConnessione("scaduto", "pw"))
            Assert.Equal("provascaduto", g_NomeDB)
            Assert.Equal("NonAttiva", VerificaLicenza(g_StatoAttivazione, g_ScadenzaLicenza))
        Finally
            ' The account is deleted in Finally, so a failed assert cannot leave it for the next
            ' run.
            Esegui("dbutentisyderel", "DELETE FROM tabellautenti WHERE username = 'scaduto'")
        End Try
    End Sub

    <Fact>
    Public Sub ControllaVersione_NuovoPiuVecchioUgualePiuRecente()
        ' A fresh database has no configuration table yet, which is the first case checked.
        NuovoDatabase("provaversione")
        g_Versione = "1.4.4"
        ConnessioneDB.Close()
        ' ControllaVersione reads through ConnessioneDB, so the connection is reopened on the new
        ' catalog first.
        ConnessioneDB.ConnectionString = "provider=sqloledb;Data Source=127.0.0.1;Initial Catalog=provaversione;"
        ConnessioneDB.Open()
        Try
            ' With no configuration table the answer is CreaDatabase.
            Assert.Equal("CreaDatabase", ControllaVersione())
            Esegui("provaversione", "CREATE TABLE tabellaconfigurazioni (indice serial, versione varchar(10)); INSERT INTO tabellaconfigurazioni (versione) VALUES ('1.4.10')")
            ' Version parts compare as numbers: 1.4.10 is newer than the program's 1.4.4, although
            ' it sorts lower as text.
            Assert.Equal("VersioneDBPiuRecente", ControllaVersione())
            Esegui("provaversione", "UPDATE tabellaconfigurazioni SET versione = '1.4.4'")
            ' Equal versions give an empty string, meaning no action.
            Assert.Equal("", ControllaVersione())
            Esegui("provaversione", "UPDATE tabellaconfigurazioni SET versione = '1.3.9'")
            ' An older database, 1.3.9 against 1.4.4, asks for the update.
            Assert.Equal("EseguiAggiornamento", ControllaVersione())
        Finally
            ConnessioneDB.Close()
        End Try
    End Sub

    <Fact>
    Public Sub InviaNotificaPushApp_InviataSoloAUnDispositivoRegistrato()
        ' The structure and database globals must match the token row for the guest to be found.
        g_IDStruttura = "PUSH1"
        g_NomeDB = "provapush"
        Esegui("webservicesyderel", "INSERT INTO tokens (idstruttura, codiceospite, token, nomedb, attivo) VALUES ('PUSH1', 'OSP1', 'tok', 'provapush', 1)")
        Try
            ' Only OSP1 has an active token, so this notice succeeds and the next one, for OSP2,
            ' reports status false.
            Dim Risposta As String = InviaNotificaPushApp("OSP1", "2026-12-15", "Ricordati di scegliere il menù")
            Assert.Contains("""status"": true", Risposta)
            Assert.Contains("Notifica Inviata", Risposta)
            Assert.Contains("""status"": false", InviaNotificaPushApp("OSP2", "2026-12-15", "Ricordati di scegliere il menù"))
        Finally
            ' The token rows are removed even when an assert fails.
            Esegui("webservicesyderel", "DELETE FROM tokens WHERE idstruttura = 'PUSH1'")
        End Try
    End Sub

End Class
