''' <summary>The home window's jobs: waiting guests and push reminder, XML and Excel export, database reset, update notice.</summary>
Public Class HomeTest

    ''' <summary>
    ''' Shared with Rispondi: the file name to type in a save dialog and the word to type in the
    ''' confirmation InputBox.
    ''' </summary>
    Private Shared Percorso As String = ""
    Private Shared Parola As String = ""

    ''' <summary>Answers as a user: types Percorso in a save dialog, Parola in the InputBox, Yes to the messages.</summary>
    Private Shared Function Rispondi(ByVal F As Form, ByVal T As String) As DialogResult
        ' A tagged form has already been answered, so later calls for it return None and change
        ' nothing.
        If F.Tag IsNot Nothing Then Return DialogResult.None
        ' The save dialog is found by type name and tagged once; BeginInvoke defers filling it
        ' until its message loop runs.
        If F.GetType.Name = "DialogForm" Then
            F.Tag = 1
            F.BeginInvoke(Sub()
                              ' Only a combo of exactly type ComboBox with DropDown style is
                              ' filled, so derived combos and drop-down lists are skipped.
                              F.Controls.OfType(Of ComboBox)().First(Function(C) C.GetType Is GetType(ComboBox) AndAlso C.DropDownStyle = ComboBoxStyle.DropDown).Text = Percorso
                              F.Controls.OfType(Of Button)().First(Function(B) B.Text = "Save").PerformClick()
                          End Sub)
            Return DialogResult.None
        End If
        ' The "Conferma" prompt gets Parola typed into its text box and OK.
        If T = "Conferma" Then
            F.Controls.OfType(Of TextBox)().First().Text = Parola
            Return DialogResult.OK
        End If
        ' The shutdown warning before a download is cancelled, so the window stays open; any other
        ' prompt gets OK.
        Return If(T.StartsWith("Attenzione, il software si chiuderà"), DialogResult.Cancel, DialogResult.OK)
    End Function

    ''' <summary>
    ''' Logs into the named database, runs the seeding SQL if any, then on the UI thread sets the
    ''' user, installs Rispondi and shows the home window.
    ''' </summary>
    Private Shared Sub Apri(ByVal NomeDB As String, ByVal Sql As String)
        Accedi(NomeDB)
        If Sql <> "" Then Esegui(NomeDB, Sql)
        SuUI(Sub()
                 ' g_Utente becomes the root element name of the XML export.
                 g_Utente = "hoteltest"
                 RispondiDialoghi(AddressOf Rispondi)
                 Moduli.F_Home.Show()
             End Sub)
    End Sub

    Private Shared Sub Chiudi()
        ' Runs on the UI thread, where the form was created.
        SuUI(Sub() Moduli.F_Home.Dispose())
    End Sub

    <Fact>
    Public Sub InAttesaDiComanda_ElencoEPromemoriaInviatoORifiutato()
        ' Only the first guest gets a token, so the second reminder must end in « Errore ».
        Esegui("webservicesyderel", "DELETE FROM tokens WHERE idstruttura = 'HOME1'; INSERT INTO tokens (idstruttura, codiceospite, token, nomedb, attivo) VALUES ('HOME1', 'ROSSI1', 'tok', 'home_attesa', 1)")
        ' Both stays fall tomorrow and none today, so the labels below read 0 for today and 2 for
        ' tomorrow.
        Apri("home_attesa", "INSERT INTO tabelladettagliosoggiorni (codiceidentificativo, denominazione, numerocamera, data, dataarrivo, trattamento, numeroadulticolazione, numeroadultipranzo, numeroadulticena) VALUES " &
             "('ROSSI1', 'Rossi Mario', '101', current_date + 1, current_date, 'HB', '2', '', '2'), ('BIANCHI1', 'Bianchi Anna', '102', current_date + 1, current_date, 'FB', '1', '1', '1')")
        Dim Lista As List(Of String) = Nothing
        Try
            SuUI(Sub()
                     g_IDStruttura = "HOME1"
                     Dim H = Moduli.F_Home
                     H.AggiornaComande.PerformClick()
                     Assert.Equal("In attesa di comanda: 0", H.LabelInAttesaDiComandaOggi.Text)
                     Assert.Equal("In attesa di comanda: 2", H.LabelInAttesaDiComandaDomani.Text)
                     ' Tomorrow's count is shown in red while guests are waiting.
                     Assert.Equal(Drawing.Color.Red, H.LabelInAttesaDiComandaDomani.ForeColor)
                     ' Replaces the answers: any form other than the waiting list gets Yes.
                     RispondiDialoghi(Function(F, T)
                                          If Not TypeOf F Is F_InAttesaDiComanda Then Return DialogResult.Yes
                                          Dim A = DirectCast(F, F_InAttesaDiComanda)
                                          ' The list is handled once: after it shows, a text too
                                          ' short to send is tried, then a valid one, and Tag 2
                                          ' makes the next call return Cancel to close it.
                                          If F.Tag Is Nothing Then
                                              F.Tag = 1
                                              F.BeginInvoke(Sub()
                                                                Lista = TestiGriglia(A.GrigliaInAttesaDiComanda)
                                                                A.TestoNotificaPush.Text = "Ciao"
                                                                A.InviaNotifiche.PerformClick()
                                                                A.TestoNotificaPush.Text = "Scegli i pasti di domani"
                                                                A.InviaNotifiche.PerformClick()
                                                                F.Tag = 2
                                                            End Sub)
                                          End If
                                          Return If(F.Tag = 2, DialogResult.Cancel, DialogResult.None)
                                      End Function)
                     ' The private click handler is invoked by reflection, because the test has no
                     ' control to click.
                     GetType(F_Home).GetMethod("InformazioniInAttesaDiComandaDomani_Click", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(H, {H, EventArgs.Empty})
                 End Sub)
            ' First six cells without the third: name, room, then one code per meal, where "2"
            ' shows as PN and an empty count as NP.
            Assert.Equal({"Rossi Mario", "101", "PN", "NP", "PN"}, Lista.Where(Function(X, I) I < 6 AndAlso I <> 2).ToArray)
            ' The "Ciao" attempt produces the first message.
            Assert.Equal("Inserire correttamente il testo della notifica!", Messaggi(0))
            ' The last message lists each guest by room with the send outcome.
            Assert.Equal("Operazione eseguita!" & vbNewLine & vbNewLine & "101 - Rossi Mario (« Inviata »)" & vbNewLine & "102 - Bianchi Anna (« Errore »)", Messaggi.Last)
        Finally
            Chiudi()
            Esegui("webservicesyderel", "DELETE FROM tokens WHERE idstruttura = 'HOME1'")
        End Try
    End Sub

    <Fact>
    Public Sub EsportaDatiInXML_FileConOgniTabella()
        Percorso = IO.Path.Combine(IO.Path.GetTempPath(), "home_test.xml")
        ' The old file is deleted, so the load reads only what this export wrote.
        IO.File.Delete(Percorso)
        Apri("home_xml", "INSERT INTO tabellaarticoli (codice, descrizione) VALUES ('A01', 'Lasagne')")
        Try
            SuUI(Sub() Moduli.F_Home.EsportaDatiInXMLToolStripMenuItem.PerformClick())
            Assert.Equal("Esportazione Effettuata!", Messaggi.Last)
            Dim X = Xml.Linq.XDocument.Load(Percorso).Root
            Assert.Equal("hoteltest", X.Name.LocalName)
            ' Each table becomes an element named after it, holding its columns as child elements.
            Assert.Equal("Lasagne", X.Element("tabellaarticoli").Element("descrizione").Value)
            Assert.Equal("1.4.4", X.Element("tabellaconfigurazioni").Element("versione").Value)
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub EsportaArticoliExcel_CelleDelFoglioENessunRecord()
        Percorso = IO.Path.Combine(IO.Path.GetTempPath(), "home_test.xlsx")
        IO.File.Delete(Percorso)
        ' No articles are seeded, which is the first case checked.
        Apri("home_excel", "")
        Try
            SuUI(Sub()
                     Moduli.F_Home.PanelInfo.SelectedTab = Moduli.F_Home.TabPageArticoli
                     Moduli.F_Home.EsportaArticoliExcel.PerformClick()
                 End Sub)
            ' An empty list exports nothing and shows only this warning.
            Assert.Equal({"Attenzione, nessun record da esportare!"}, Messaggi)
            Esegui("home_excel", "INSERT INTO tabellaarticoli (codice, descrizione, categoria, tipologia, attivo) VALUES ('007', 'Lasagne', 'Primi', 'Pranzo', 1)")
            SuUI(Sub()
                     Moduli.F_Home.CercaArticolo.Text = "Lasa"
                     ' The list is filtered by "Lasa" and reloaded, so the export sees the new
                     ' row.
                     Moduli.F_Home.AggiornaElencoArticoli()
                     ' The answers are installed again before the second export; the assert below
                     ' expects Messaggi to hold only the completion message.
                     RispondiDialoghi(AddressOf Rispondi)
                     Moduli.F_Home.EsportaArticoliExcel.PerformClick()
                 End Sub)
            Assert.Equal({"Esportazione completata!"}, Messaggi)
            Using Cartella As New ClosedXML.Excel.XLWorkbook(Percorso)
                Dim Foglio = Cartella.Worksheet(1)
                ' Row 1 holds the headers and row 2 the one matching article, across columns A to
                ' D.
                Assert.Equal({"Codice", "Descrizione", "Categoria", "Tipologia", "007", "Lasagne", "Primi", "Pranzo"}, {"A1", "B1", "C1", "D1", "A2", "B2", "C2", "D2"}.Select(Function(C) Foglio.Cell(C).GetString()).ToArray)
                Assert.True(Foglio.Cell("B1").Style.Font.Bold)
                ' A3 is empty, so only matching rows are written.
                Assert.True(Foglio.Cell("A3").IsEmpty)
            End Using
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub ResetDatabase_ParolaErrataAnnulla()
        ' "CONFERMA" is not the word the reset accepts, so the reset is expected to be cancelled.
        Parola = "CONFERMA"
        Apri("home_reset", "")
        Try
            SuUI(Sub() Moduli.F_Home.ResetDatabaseToolStripMenuItem.PerformClick())
            Assert.Equal("Errore di digitazione, operazione annullata!", Messaggi.Last)
            ' The configuration table still has its single row, so nothing was deleted.
            Assert.Equal(1, Esegui("home_reset", "SELECT count(*) FROM tabellaconfigurazioni").Rows(0)(0))
        Finally
            Chiudi()
        End Try
    End Sub

    <Fact>
    Public Sub ControlloAggiornamenti_AvvisoNuovaVersione()
        Apri("home_versione", "")
        ' Online version 1.4.9 against a minimum of 1.0.0 is the data the update check reads.
        Esegui("dbutentisyderel", "DELETE FROM tabellaconfigurazioni; INSERT INTO tabellaconfigurazioni (indice, versioneonline, versioneminima) VALUES (1, '1.4.9', '1.0.0')")
        Try
            SuUI(Sub()
                     Dim H = Moduli.F_Home
                     ' TimerNews_Tick is called directly instead of waiting for the timer.
                     GetType(F_Home).GetMethod("TimerNews_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(H, {H, EventArgs.Empty})
                     Assert.True(H.GroupBoxAggiornamento.Visible)
                     Assert.Equal("On line è disponibile " & vbCrLf & "la versione 1.4.9", H.LabelAggiornamento.Text)
                     ' Rispondi cancels the shutdown warning, so the window must still be visible
                     ' afterwards.
                     H.ScaricaAggiornamento.PerformClick()
                     Assert.True(H.Visible)
                 End Sub)
            Assert.Equal({"Attenzione, il software si chiuderà automaticamente e partirà il download della nuova versione!"}, Messaggi)
        Finally
            Chiudi()
            Esegui("dbutentisyderel", "DELETE FROM tabellaconfigurazioni")
        End Try
    End Sub

    <Fact>
    Public Sub ListeArticoli_ConnessioneChiusaNonBloccaLaFinestra()
        Apri("home_liste", "")
        Try
            SuUI(Sub()
                     Dim H = Moduli.F_Home
                     ' With the connection closed, loading the combos must not throw and must keep
                     ' their placeholder texts.
                     ConnessioneDB.Close()
                     H.CaricaComboCategorie()
                     H.CaricaComboTipologie()
                     ' Reopened before the assert, so a failure cannot leave later tests without a
                     ' connection.
                     ConnessioneDB.Open()
                     Assert.Equal("Categoria|Tipologia", H.Categoria.Text & "|" & H.Tipologia.Text)
                 End Sub)
        Finally
            Chiudi()
        End Try
    End Sub

End Class
