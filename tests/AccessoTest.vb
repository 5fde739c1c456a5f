''' <summary>The login job: refused without a valid account and licence; behind the check, F_Home.</summary>
Public Class AccessoTest

    ''' <summary>
    ''' Shows Avvio on the UI thread, types the credentials and clicks Accedi, with every message
    ''' box answered Yes. It returns Messaggi, the texts shown, which the next RispondiDialoghi
    ''' clears, so each result must be checked before the next call.
    ''' </summary>
    Private Function ProvaAccesso(ByVal Utente As String, ByVal Password As String) As List(Of String)
        SuUI(Sub()
                 Dim A = Moduli.Avvio
                 A.Show()
                 A.User.Text = Utente
                 A.Password.Text = Password
                 ' Must come before the click: the message box it opens is modal, and PerformClick
                 ' does not return until the timer answers it.
                 RispondiDialoghi()
                 A.Accedi.PerformClick()
                 A.Close()
             End Sub)
        Return Messaggi
    End Function

    <Fact>
    Public Sub Accesso_RifiutatoSenzaCredenzialiOSenzaAccount()
        Assert.Equal({"Inserire credenziali!"}, ProvaAccesso("", ""))
        Assert.Equal({"Credenziali non valide"}, ProvaAccesso("nessuno", "nessuna"))
    End Sub

    <Fact>
    Public Sub Accesso_RifiutatoConLicenzaScaduta()
        ' The licence expired a day ago, so the account itself is valid and only the licence check
        ' can refuse it. Finally removes the row even when the assert fails.
        Esegui("dbutentisyderel", "INSERT INTO tabellautenti (username, password, nomedatabase, idstruttura, statoattivazione, scadenzalicenza) VALUES ('scaduto2', 'pw', 'provascaduto', 'S2', 'Attiva', now() - interval '1 day')")
        Try
            Assert.Equal({"Licenza non attiva, impossibile accedere!"}, ProvaAccesso("scaduto2", "pw"))
        Finally
            Esegui("dbutentisyderel", "DELETE FROM tabellautenti WHERE username = 'scaduto2'")
        End Try
    End Sub

    <Fact>
    Public Sub DietroLaLicenza_SchemaCreatoEHomeConLeSueListe()
        Accedi("provaaccesso")
        Dim Tabelle = Esegui("provaaccesso", "SELECT table_name FROM information_schema.tables WHERE table_schema = 'public'").Rows.Cast(Of DataRow).Select(Function(R) CStr(R(0))).ToList
        For Each T In {"tabellaconfigurazioni", "tabellaarticoli", "tabellaospiti", "tabelladettagliosoggiorni", "tabellacomande", "tabellarighecomande", "tabellamenu", "tabellabevande", "tabellacomunicazioni", "tabelladaticombo"}
            Assert.Contains(T, Tabelle)
        Next
        Assert.Equal("1.4.4", Esegui("provaaccesso", "SELECT versione FROM tabellaconfigurazioni WHERE indice = 1").Rows(0)(0))
        Esegui("provaaccesso", "INSERT INTO tabellaospiti (denominazione, numerocamera, attivo, dataarrivo, datapartenza) VALUES ('Rossi Mario', '101', 1, current_date, current_date + 2)")
        SuUI(Sub()
                 ' Armed before Show, so any modal window opened while F_Home loads is answered
                 ' instead of blocking the UI thread.
                 RispondiDialoghi()
                 Moduli.F_Home.Show()
                 Assert.True(Moduli.F_Home.Visible)
                 Assert.Contains("Rossi Mario", TestiGriglia(Moduli.F_Home.GrigliaOspiti))
                 ' Disposed, so the next test's Moduli.F_Home is a new instance.
                 Moduli.F_Home.Dispose()
             End Sub)
    End Sub

End Class
