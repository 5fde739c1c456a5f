''' <summary>Configuration, choice lists, drinks price list and communications, from F_Home's menus.</summary>
Public Class ConfigurazioniTest

    Private Const Privato As Reflection.BindingFlags = Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance

    ''' <summary>Opens a modal form with Apri; each new modal form of the program gets the next Passo (run from its own loop), message boxes get Risposta.</summary>
    Private Sub Guida(ByVal Apri As Action, ByVal Risposta As Func(Of String, DialogResult), ParamArray Passi() As Action(Of Form))
        ' Coda holds the steps still to hand out, Visti the modal forms already met and Errore the
        ' first failure of a step. The answering function below captures all three, and the timer
        ' calls it on every tick.
        Dim Coda As New Queue(Of Action(Of Form))(Passi), Visti As New List(Of Form), Errore As Exception = Nothing
        RispondiDialoghi(Function(F, T)
                             ' Message boxes are recognised by their msgbox_text field and
                             ' answered by Risposta, Yes by default; Ambiente records their texts.
                             If F.GetType.GetField("msgbox_text", Privato) IsNot Nothing Then Return If(Risposta Is Nothing, DialogResult.Yes, Risposta(T))
                             ' F_MsgBox has no msgbox_text field, so it is answered OK at once and
                             ' its text is not recorded.
                             If TypeOf F Is F_MsgBox Then Return DialogResult.OK
                             ' A form already met is left open on every later tick while its step,
                             ' or its own loop, runs.
                             If Visti.Contains(F) Then Return DialogResult.None
                             Visti.Add(F)
                             ' A modal form beyond the last step is cancelled, so an unexpected
                             ' window closes instead of hanging the test.
                             If Coda.Count = 0 Then Return DialogResult.Cancel
                             Dim Passo = Coda.Dequeue()
                             ' BeginInvoke queues the step on the form's own modal loop, so the
                             ' tick returns first and the timer keeps ticking while the step runs.
                             ' Modal windows opened by the step are answered too, and the step
                             ' resumes after they close.
                             F.BeginInvoke(Sub()
                                               Try
                                                   Passo(F)
                                               Catch ex As Exception
                                                   ' Only the first failure is kept. Closing the form
                                                   ' ends its modal loop, so Apri can return and the
                                                   ' failure is rethrown after it.
                                                   Errore = If(Errore, ex)
                                                   F.Close()
                                               End Try
                                           End Sub)
                             Return DialogResult.None
                         End Function)
        Apri()
        If Errore IsNot Nothing Then Throw New Exception(Errore.ToString, Errore)
    End Sub

    Private Sub Gestore(ByVal F As Form, ByVal Nome As String, ByVal E As EventArgs)
        ' The sender passed is the form, not the control. A handler name the form lacks makes
        ' GetMethod return Nothing and the call fail. An exception inside a handler arrives
        ' wrapped in a TargetInvocationException.
        F.GetType.GetMethod(Nome, Privato).Invoke(F, {F, E})
    End Sub

    ''' <summary>A click on a check box: it toggles, then the form's MouseUp handler runs.</summary>
    Private Sub Clic(ByVal F As Form, ByVal C As CheckBox)
        ' CheckBox has no PerformClick, so the toggle and the handler run by hand. The handler
        ' must be named after the control plus _MouseUp, and it sees the value already toggled.
        C.Checked = Not C.Checked
        Gestore(F, C.Name & "_MouseUp", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    Private Sub ClicGriglia(ByVal F As Form, ByVal G As DataGridView, ByVal Riga As Integer, ByVal Colonna As Integer)
        Dim M As New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0)
        ' The cell is made current before the handlers run. MouseDown and Click then run, followed
        ' by MouseUp only where the form defines it. A form without Griglia_MouseDown or
        ' Griglia_Click makes the call fail.
        G.CurrentCell = G.Rows(Riga).Cells(Colonna)
        Gestore(F, "Griglia_MouseDown", M)
        Gestore(F, "Griglia_Click", EventArgs.Empty)
        If F.GetType.GetMethod("Griglia_MouseUp", Privato) IsNot Nothing Then Gestore(F, "Griglia_MouseUp", M)
    End Sub

    ''' <summary>In F_DatiCombo: adds the rows, then clicks the grid buttons (column 1 ↑, 3 X) at the given rows.</summary>
    Private Sub Lista(ByVal Righe As String(), ParamArray Clic() As Integer)
        Dim D = Moduli.F_DatiCombo
        For Each T In Righe
            D.Aggiungi.PerformClick()
            D.Griglia.CurrentCell.Value = T
        Next
        ' Clic holds pairs of column then row, the order DataGridViewCellEventArgs takes them in,
        ' so its count must be even. For example, 1, 2, 3, 2 presses ↑ on row 2, then X on row 2.
        For I = 0 To Clic.Length - 1 Step 2
            Gestore(D, "Griglia_CellClick", New DataGridViewCellEventArgs(Clic(I), Clic(I + 1)))
        Next
        D.Chiudi.PerformClick()
    End Sub

    Private Function Colonna(ByVal Db As String, ByVal Sql As String) As List(Of String)
        ' Returns the first column of each row as text; Convert.ToString turns a NULL into an
        ' empty string.
        Return Esegui(Db, Sql).Rows.Cast(Of DataRow).Select(Function(R) Convert.ToString(R(0))).ToList
    End Function

    <Fact>
    Public Sub Configurazione_SalvataERiletta()
        Const DB = "config_salva"
        ' A small PNG in the temp folder, for the image chooser in the second step to pick.
        Dim Logo = IO.Path.Combine(IO.Path.GetTempPath, "config-logo.png")
        Using B As New Drawing.Bitmap(50, 10)
            B.Save(Logo, Drawing.Imaging.ImageFormat.Png)
        End Using
        ' The ini's StampantePOS value before the test. Finally writes it back, so whatever the
        ' configuration save leaves there does not outlast the test.
        Dim StampanteIni = LeggiSuIni(g_PercorsoFileIniParametri, "Parametri", "StampantePOS", "")
        g_PartitaIva = "01234567890"
        Accedi(DB)
        g_IDStruttura = "CFGT" : g_Utente = "configtest"
        ' An account row for g_Utente, so the save has a row to write the master app password
        ' into; it is checked against master9 below.
        Esegui("dbutentisyderel", "INSERT INTO tabellautenti (username, password, nomedatabase, idstruttura) VALUES ('configtest', 'x', '" & DB & "', 'CFGT')")
        Dim Riletto As String = "", Prima As List(Of String) = Nothing
        Try
            SuUI(Sub()
                     Moduli.F_Home.Show()
                     Guida(Sub() Moduli.F_Home.ConfigurazioniToolStripMenuItem.PerformClick(), Nothing,
                           Sub(F)
                               Dim C = Moduli.F_Configurazioni
                               ' The first save has an empty business name and the second has
                               ' province XX, and each is refused with a message. The third, with
                               ' RN, goes through, so exactly two texts are expected.
                               C.RagioneSociale.Text = ""
                               C.SalvaConfigurazione.PerformClick()
                               C.RagioneSociale.Text = "Hotel Mare Blu" : C.Indirizzo.Text = "Via Roma 1" : C.Cap.Text = "47921" : C.Comune.Text = "Rimini" : C.Provincia.Text = "XX"
                               C.SalvaConfigurazione.PerformClick()
                               C.Provincia.Text = "RN" : C.StampantePerComande.Text = "PDF" : C.LimiteOrario.Text = "21:30"
                               Clic(C, C.DisabilitaGestioneColazioni)
                               C.CodiceRiepilogoCucinaWeb.Text = "CUCINA1" : C.PasswordUtenteMasterApp.Text = "master9"
                               C.TabControl1.SelectedIndex = 1
                               ' The image chooser opens as a modal form, which Guida hands to the
                               ' second step; this step resumes after it closes.
                               C.SelezionaImmagine.PerformClick()
                               C.SalvaConfigurazione.PerformClick()
                               C.Chiudi.PerformClick()
                           End Sub,
                           Sub(F)
                               ' The chooser's combo box with empty text is searched one level of
                               ' child controls deep. It takes the logo's path, and Open confirms
                               ' it.
                               F.Controls.Cast(Of Control).SelectMany(Function(X) X.Controls.Cast(Of Control).Concat({X})).OfType(Of ComboBox).First(Function(X) X.Text = "").Text = Logo
                               F.Controls.OfType(Of Button).First(Function(X) X.Text = "Open").PerformClick()
                           End Sub)
                     ' Copied now because the next Guida calls RispondiDialoghi, which clears
                     ' Messaggi.
                     Prima = Messaggi.ToList
                     Guida(Sub() Moduli.F_Home.ConfigurazioniToolStripMenuItem.PerformClick(), Nothing,
                           Sub(F)
                               Dim C = Moduli.F_Configurazioni
                               ' The form is opened again, so every value is read back from the
                               ' database; booleans join as True or False.
                               Riletto = String.Join("|", C.RagioneSociale.Text, C.Provincia.Text, C.StampantePerComande.Text, C.LimiteOrario.Text, C.DisabilitaGestioneColazioni.Checked, C.CodiceRiepilogoCucinaWeb.Text, C.LogoAzienda.Image IsNot Nothing)
                               C.Chiudi.PerformClick()
                           End Sub)
                 End Sub)
            Assert.Equal({"Attenzione, la ragione sociale è obbligatoria.", "Attenzione, inserire correttamente la provincia (es. RM)."}, Prima)
            Assert.Equal("Hotel Mare Blu|RN|PDF|21:30|True|CUCINA1|True", Riletto)
            Assert.Equal({"Hotel Mare Blu|RN|21:30|1|master9"}, Colonna(DB, "SELECT ragionesociale || '|' || provincia || '|' || limiteorario || '|' || disabilitagestionecolazioni || '|' || passwordutentemasterapp FROM tabellaconfigurazioni"))
            Assert.Equal(1, Esegui(DB, "SELECT 1 FROM tabellalogoazienda WHERE length(logoazienda) > 0").Rows.Count)
            Assert.Equal({"master9"}, Colonna("dbutentisyderel", "SELECT passwordutentemasterapp FROM tabellautenti WHERE username = 'configtest'"))
            ' The kitchen summary token is the structure's ID followed by the code: CFGT and
            ' CUCINA1 give CFGTCUCINA1.
            Assert.Equal({"CFGTCUCINA1"}, Colonna("webservicesyderel", "SELECT token FROM tokens WHERE idstruttura = 'CFGT' AND riepilogoweb = 1"))
            Assert.False(g_GestioneColazioni)
            Assert.NotNull(g_LogoIntestazione)
            Assert.Equal("PDF", g_StampantePredefinitaPerComande)
        Finally
            SuUI(Sub() Moduli.F_Home.Dispose())
            ScriviSuIni(g_PercorsoFileIniParametri, "Parametri", "StampantePOS", StampanteIni)
            IO.File.Delete(g_CartellaCondivisaFileTemporanei & "\LogoAzienda.bmp")
            g_PartitaIva = "" : g_IDStruttura = "" : g_Utente = ""
            Esegui("dbutentisyderel", "DELETE FROM tabellautenti WHERE username = 'configtest'")
            Esegui("webservicesyderel", "DELETE FROM tokens WHERE idstruttura = 'CFGT'")
        End Try
    End Sub

    <Fact>
    Public Sub CampoGenerico_ListaRilettaInOrdine()
        Const DB = "config_liste"
        Accedi(DB)
        Dim Righe As List(Of String) = Nothing, Risposte As Integer
        Try
            SuUI(Sub()
                     Moduli.F_Home.Show()
                     ' Risposte counts the message boxes: the first is answered Yes and every
                     ' later one No.
                     Guida(Sub() Moduli.F_Home.ConfigurazioniToolStripMenuItem.PerformClick(), Function(T)
                                                                                               Risposte += 1
                                                                                               Return If(Risposte = 1, DialogResult.Yes, DialogResult.No)
                                                                                           End Function,
                           Sub(F)
                               Dim C = Moduli.F_Configurazioni
                               Clic(C, C.AbilitaCampoGenericoPranzo)
                               C.NomeCampoGenericoPranzo.Text = "Sala"
                               ' Pressed twice: the first opening of F_DatiCombo gets the Lista
                               ' step, and the second gets the step that reads the saved list
                               ' back.
                               C.ConfiguraCampoGenericoPranzo.PerformClick()
                               C.ConfiguraCampoGenericoPranzo.PerformClick()
                               C.Chiudi.PerformClick()
                           End Sub,
                           Sub(F) Lista({"Terrazza", "Sala interna", "Giardino"}, 1, 2, 3, 2),
                           Sub(F)
                               ' Drops every cell under two characters, leaving the descriptions.
                               Righe = TestiGriglia(Moduli.F_DatiCombo.Griglia).Where(Function(T) T.Length > 1).ToList
                               Moduli.F_DatiCombo.Chiudi.PerformClick()
                           End Sub)
                 End Sub)
            ' Traced through Lista's clicks: the rows start as Terrazza, Sala interna, Giardino. ↑
            ' on row 2 gives Terrazza, Giardino, Sala interna, and X on row 2 then removes Sala
            ' interna, leaving rows 1 and 2.
            Assert.Equal({"Terrazza", "Giardino"}, Righe)
            Assert.Equal({"1 Terrazza", "2 Giardino"}, Colonna(DB, "SELECT numeroriga || ' ' || descrizione FROM tabelladaticombo WHERE riferimentocombo = 'CampoGenericoPranzo' ORDER BY numeroriga"))
        Finally
            SuUI(Sub() Moduli.F_Home.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub Bevande_SalvataSpostataCancellata()
        Const DB = "config_bevande"
        Accedi(DB)
        Try
            SuUI(Sub()
                     Moduli.F_Home.Show()
                     Guida(Sub() Moduli.F_Home.ListinoBevande.PerformClick(), Nothing,
                           Sub(F)
                               Dim L = Moduli.F_ListinoBevande
                               ' Opens F_DatiCombo, which Guida hands to the second step to fill
                               ' the categories Vini, Birre and Analcolici.
                               L.ConfiguraCategoria.PerformClick()
                               ' Raises the form's Activated event by hand after F_DatiCombo
                               ' closes, so the form's activation handling runs before the first
                               ' save.
                               L.GetType.GetMethod("OnActivated", Privato).Invoke(L, {EventArgs.Empty})
                               L.SalvaArticolo.PerformClick()
                               ' Prices are typed with a decimal comma; the assert reads 4,5 back
                               ' as 4.5.
                               For Each B In {"Acqua naturale|Analcolici|1,50", "Birra media|Birre|4,5", "Vino rosso|Vini|12"}
                                   Dim V = B.Split("|"c)
                                   L.NomeBevanda.Text = V(0) : L.Categoria.Text = V(1) : L.Prezzo.Text = V(2)
                                   L.SalvaArticolo.PerformClick()
                               Next
                               ' By the asserts, column 8 of row 2 puts Vino rosso ahead of Birra
                               ' media. Column 10 of row 0 deletes Acqua naturale once its
                               ' confirmation is answered Yes.
                               ClicGriglia(L, L.Griglia, 2, 8)
                               L.Stato.Text = "Online"
                               Clic(L, L.NonVisualizzarePrezzi)
                               ClicGriglia(L, L.Griglia, 0, 10)
                               L.Chiudi.PerformClick()
                           End Sub,
                           Sub(F) Lista({"Vini", "Birre", "Analcolici"}))
                 End Sub)
            Assert.Equal({"Salvare le modifiche apportate?", "Attenzione, inserire la descrizione della bevanda.", "Attenzione, cancellare la bevanda: Acqua naturale ?"}, Messaggi)
            Assert.Equal({"Vino rosso Vini 12 1", "Birra media Birre 4.5 2"}, Colonna(DB, "SELECT nomebevanda || ' ' || categoria || ' ' || prezzo || ' ' || posizione FROM tabellabevande ORDER BY posizione"))
            Assert.Equal({"Online 1"}, Colonna(DB, "SELECT statolistinobevande || ' ' || nonvisualizzareprezzibevande FROM tabellaconfigurazioni"))
        Finally
            SuUI(Sub() Moduli.F_Home.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub Bevande_SpostataDopoUnaCancellazioneEModificaRifiutataNonPersa()
        Const DB = "config_bevande_ordine"
        Accedi(DB)
        Dim Aperta As Boolean
        Try
            SuUI(Sub()
                     Moduli.F_Home.Show()
                     Guida(Sub() Moduli.F_Home.ListinoBevande.PerformClick(), Nothing,
                           Sub(F)
                               Dim L = Moduli.F_ListinoBevande
                               L.ConfiguraCategoria.PerformClick()
                               L.GetType.GetMethod("OnActivated", Privato).Invoke(L, {EventArgs.Empty})
                               For Each B In {"Acqua", "Birra", "Vino"}
                                   L.NomeBevanda.Text = B : L.Categoria.Text = "Bevande"
                                   L.SalvaArticolo.PerformClick()
                               Next
                               ' By the asserts, column 10 of row 1 deletes Birra after its
                               ' confirmation, and column 8 of the new row 1 puts Vino ahead of
                               ' Acqua. Column 2 of row 0 then selects Vino, the drink renamed
                               ' below.
                               ClicGriglia(L, L.Griglia, 1, 10)
                               ClicGriglia(L, L.Griglia, 1, 8)
                               ClicGriglia(L, L.Griglia, 0, 2)
                               ' With an empty name, the save Chiudi asks for is answered Yes and
                               ' fails with the description message. The form must stay open with
                               ' the edit kept, which Aperta tracks through FormClosing.
                               L.NomeBevanda.Text = ""
                               Aperta = True
                               AddHandler L.FormClosing, Sub() Aperta = False
                               L.Chiudi.PerformClick()
                               Assert.True(Aperta)
                               ' On the second close the name is valid, so the save goes through
                               ' and the form closes, storing Vino rosso at position 0.
                               L.NomeBevanda.Text = "Vino rosso"
                               L.Chiudi.PerformClick()
                           End Sub,
                           Sub(F) Lista({"Bevande"}))
                 End Sub)
            Assert.False(Aperta)
            Assert.Equal({"Salvare le modifiche apportate?", "Attenzione, cancellare la bevanda: Birra ?", "Salvare le modifiche apportate?", "Attenzione, inserire la descrizione della bevanda.", "Salvare le modifiche apportate?"}, Messaggi)
            Assert.Equal({"Vino rosso 0", "Acqua 1"}, Colonna(DB, "SELECT nomebevanda || ' ' || posizione FROM tabellabevande ORDER BY posizione, nomebevanda"))
        Finally
            SuUI(Sub() Moduli.F_Home.Dispose())
        End Try
    End Sub

    <Fact>
    Public Sub Comunicazione_SalvataEInviata()
        Const DB = "config_comunicazioni"
        Accedi(DB)
        g_IDStruttura = "CFGC"
        Esegui(DB, "INSERT INTO tabellaospiti (denominazione, numerocamera, codiceidentificativo, attivo, dataarrivo, datapartenza) VALUES ('Bianchi Anna', '101', 'OSP1', 1, current_date, current_date + 2), ('Verdi Luca', '102', 'OSP2', 1, current_date, current_date)")
        ' A device token for OSP1 only: active, not a web summary (riepilogoweb 0), and under
        ' CFGC, which matches g_IDStruttura. OSP2 has none.
        Esegui("webservicesyderel", "INSERT INTO tokens (idstruttura, codiceospite, token, nomedb, attivo, role, staylogin, riepilogoweb) VALUES ('CFGC', 'OSP1', 'dispositivo', '" & DB & "', 1, 'user', 1, 0)")
        Try
            SuUI(Sub()
                     Moduli.F_Home.Show()
                     Guida(Sub() Moduli.F_Home.Comunicazioni.PerformClick(), Nothing,
                           Sub(F)
                               Dim C = Moduli.F_Comunicazioni
                               C.Oggetto.Text = "Piscina" : C.Comunicazione.Text = "La piscina apre alle 9."
                               Clic(C, C.InEvidenza)
                               C.SalvaComunicazione.PerformClick()
                               C.TipoComunicazioneOspite.Checked = True
                               C.Oggetto.Text = "Late check-out" : C.Comunicazione.Text = "Confermato alle 12."
                               ' A guest communication with no guest chosen is refused with the
                               ' message asking for the guest.
                               C.SalvaComunicazione.PerformClick()
                               ' The notification service takes the guest code from the brackets
                               ' at the end of this text, OSP2 here.
                               C.Ospite.Text = "Camera: 102 (OSP2)"
                               C.SalvaComunicazione.PerformClick()
                               ' Rows are looked up by subject in column 3 each time, so the
                               ' grid's order does not matter.
                               Dim Riga = Function(O As String) C.Griglia.Rows.Cast(Of DataGridViewRow).First(Function(R) R.Cells(3).Value = O).Index
                               For Each O In {"Piscina", "Late check-out"}
                                   ClicGriglia(C, C.Griglia, Riga(O), 3)
                                   ' Piscina goes to every guest's devices, and OSP1's device
                                   ' counts, so it is sent. Late check-out goes to OSP2 only, who
                                   ' has no device, so the service's JSON answer comes back as the
                                   ' error.
                                   C.InviaNotificaPush.PerformClick()
                               Next
                               ' Column 8 deletes Late check-out after its confirmation, leaving
                               ' only Piscina.
                               ClicGriglia(C, C.Griglia, Riga("Late check-out"), 8)
                               C.Chiudi.PerformClick()
                           End Sub)
                 End Sub)
            Assert.Equal({"Attenzione, selezionare l'ospite al quale inviare la comunicazione.", "Inviare la notifica push sull'app di Syderel?", "Invio avvenuto con successo!", "Inviare la notifica push sull'app di Syderel?",
                          "Errore nell'invio della notifica:" & vbLf & vbCr & "{""status"": false, ""message"": ""Nessun dispositivo registrato per i destinatari""}", "Attenzione, cancellare la comunicazione selezionata?"}, Messaggi)
            ' The guest field is empty for a G communication, which leaves the trailing space.
            Assert.Equal({"Piscina G 1 1 "}, Colonna(DB, "SELECT oggetto || ' ' || tipocomunicazione || ' ' || attiva || ' ' || inevidenza || ' ' || ospite FROM tabellacomunicazioni"))
        Finally
            SuUI(Sub() Moduli.F_Home.Dispose())
            Esegui("webservicesyderel", "DELETE FROM tokens WHERE idstruttura = 'CFGC'")
            g_IDStruttura = ""
        End Try
    End Sub

End Class
