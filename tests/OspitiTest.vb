''' <summary>Guests, stays and orders: the guest card and the order form, opened from F_Home.</summary>
Public Class OspitiTest

    ' Answers every modal window: a form of type T gets its Azione once (it closes itself there),
    ' message boxes Yes, any other form (F_MsgBox) OK. The Azione runs after the tick (Mono's timer
    ' does not tick again inside its own Tick), so its own dialogs are answered too.
    Private Errore As Exception
    ''' <summary>
    ''' Each entry maps an exact form type to the script that drives it. Tests fill it before a
    ''' Guida call, and Guida clears it once the opener returns, so scripts do not carry over to the
    ''' next call.
    ''' </summary>
    Private Azioni As New Dictionary(Of Type, Action(Of Form))

    ''' <summary>
    ''' Installs the window responder and runs Apri, which stays inside modal windows until their
    ''' scripts close them. It then puts F_Home back in the active state and rethrows the first
    ''' failure that any script raised.
    ''' </summary>
    Private Sub Guida(ByVal Apri As Action)
        ' Forms already given their script. The responder can be asked about the same form
        ' instance again, and a second run of its script would repeat the clicks.
        Dim Fatti As New HashSet(Of Form)
        Errore = Nothing
        ' The callback never answers a scripted form itself. Only an unscripted F_MsgBox gets OK;
        ' every other unscripted type gets None.
        RispondiDialoghi(Function(F, T)
                             Dim A As Action(Of Form) = Nothing
                             ' The lookup uses the form's runtime type exactly, so a derived form
                             ' would need its own entry.
                             If Not Azioni.TryGetValue(F.GetType, A) Then Return If(F.GetType.Name = "F_MsgBox", DialogResult.OK, DialogResult.None)
                             ' BeginInvoke queues the script on the form's message loop. The
                             ' script therefore runs while the modal window is shown, not inside
                             ' the responder call, and can open further modal windows of its own.
                             If Fatti.Add(F) Then F.BeginInvoke(Sub()
                                                                     Try
                                                                         A(F)
                                                                     Catch ex As Exception
                                                                         ' Only the first exception is kept. Setting
                                                                         ' DialogResult to Cancel ends the modal run, so Apri
                                                                         ' can return instead of waiting on a window that
                                                                         ' nobody will close.
                                                                         If Errore Is Nothing Then Errore = ex
                                                                         F.DialogResult = DialogResult.Cancel
                                                                     End Try
                                                                 End Sub)
                             Return DialogResult.None
                         End Function)
        Apri()
        ' Scripts that a test registered but that no window used are dropped here too.
        Azioni.Clear()
        ' Back on F_Home, as the activation after a closed window (Xvfb has no window manager).
        GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Moduli.F_Home, {EventArgs.Empty})
        ' Using Errore.ToString as the message carries the script's stack trace into the test
        ' failure text.
        If Errore IsNot Nothing Then Throw New Exception(Errore.ToString, Errore)
    End Sub

    ''' <summary>
    ''' Sets CurrentCell before raising the protected OnClick, as a real click would. A Click
    ''' handler reading the current cell therefore sees column Colonna and row Riga.
    ''' </summary>
    Private Sub Clicca(ByVal Griglia As DataGridView, ByVal Colonna As Integer, ByVal Riga As Integer)
        Griglia.CurrentCell = Griglia(Colonna, Riga)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Griglia, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' One string per stay day, ordered by date, in the form "DD treatment breakfast/lunch/dinner
    ''' adults code room". This lets a whole stay be compared as a single array.
    ''' </summary>
    Private Function Dettaglio(ByVal Db As String) As List(Of String)
        Return Esegui(Db, "SELECT to_char(data, 'DD') || ' ' || trattamento || ' ' || numeroadulticolazione || '/' || numeroadultipranzo || '/' || numeroadulticena || ' ' || codiceidentificativo || ' ' || numerocamera FROM tabelladettagliosoggiorni ORDER BY data").Rows.Cast(Of DataRow).Select(Function(R) CStr(R(0))).ToList
    End Function

    ' Check-in from F_Home: the card is filled as typed and created; returns the code shown.
    Private Function CreaOspite(ByVal Nome As String) As String
        ' Filled by the script when it runs inside Guida, before Guida returns, so the value is
        ' set by the Return.
        Dim Codice As String = ""
        Azioni(GetType(F_SchedaOspite)) = Sub(F)
                                               Dim S As F_SchedaOspite = F
                                               S.Denominazione.Text = Nome
                                               S.NumeroCamera.Text = "12"
                                               S.Trattamento.Text = "HB"
                                               S.NumeroAdulti.Text = "2"
                                               ' A departure two days ahead gives three stay days:
                                               ' today, tomorrow and the day after.
                                               S.DataPartenza.Value = Today.AddDays(2)
                                               ' The code is read only after the save click, and
                                               ' the test takes it as the code the card shows for
                                               ' the new guest.
                                               S.SalvaOspite.PerformClick()
                                               Codice = S.CodiceIdentificativo.Text
                                               S.Chiudi.PerformClick()
                                           End Sub
        ' InserimentoOspiti opens the card as a modal window, so this call returns only after the
        ' script has closed it.
        Guida(Sub() Moduli.F_Home.InserimentoOspiti.PerformClick())
        Return Codice
    End Function

    <Fact>
    Public Sub Ospite_CreatoAccorciatoCodiceCambiatoNomeVuotoRifiutato()
        Const Db As String = "ospiti_scheda"
        Accedi(Db)
        SuUI(Sub()
                 Moduli.F_Home.Show()
                 Dim Codice As String = CreaOspite("Bianchi Anna")
                 Dim Oggi As String = Today.ToString("dd"), Domani As String = Today.AddDays(1).ToString("dd"), Dopo As String = Today.AddDays(2).ToString("dd")
                 ' Worked case with departure two days ahead. The arrival day counts only dinner
                 ' ("HB //2"), the middle day breakfast and dinner ("2//2"), and the departure day
                 ' only breakfast ("2//"). Each row carries the code and room 12.
                 Assert.Equal({Oggi & " HB //2 " & Codice & " 12", Domani & " HB 2//2 " & Codice & " 12", Dopo & " HB 2// " & Codice & " 12"}, Dettaglio(Db))
                 Assert.Contains("Bianchi Anna", TestiGriglia(Moduli.F_Home.GrigliaOspiti))

                 ' An order on the last day goes when the stay is shortened; then a new code.
                 Esegui(Db, "INSERT INTO tabellacomande (data, codiceidentificativo, denominazione, numerocamera) VALUES (current_date + 2, '" & Codice & "', 'Bianchi Anna', '12')")
                 Dim NuovoCodice As String = "", TestoMostrato As String = ""
                 ' The template uses a lone vbCr. The text shown by F_TestoEmail is expected with
                 ' vbCrLf in its place, a trailing vbCrLf, and both placeholders replaced.
                 g_TestoEmail = "Gentile %Denominazione%," & vbCr & "codice %CodiceOspite%"
                 ' F_TestoEmail opens from within the card's script. It gets its own script
                 ' because Guida's responder also answers windows opened by a running script.
                 Azioni(GetType(F_TestoEmail)) = Sub(F)
                                                     TestoMostrato = CType(F, F_TestoEmail).TestoEmail.Text
                                                     F.Close()
                                                 End Sub
                 Azioni(GetType(F_SchedaOspite)) = Sub(F)
                                                       Dim S As F_SchedaOspite = F
                                                       ' Moving departure to tomorrow drops the third stay
                                                       ' day, and with it the order inserted above for
                                                       ' current_date + 2.
                                                       S.DataPartenza.Value = Today.AddDays(1)
                                                       S.SalvaOspite.PerformClick()
                                                       ' ModificaCodiceIdentificativo is clicked through
                                                       ' Control.OnClick, which works for any control, not
                                                       ' only buttons with PerformClick.
                                                       GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(S.ModificaCodiceIdentificativo, {EventArgs.Empty})
                                                       ' Read after the change, so the e-mail text that
                                                       ' follows must carry this new code rather than the
                                                       ' old one.
                                                       NuovoCodice = S.CodiceIdentificativo.Text
                                                       S.PreparaTestoEmail.PerformClick()
                                                       S.Chiudi.PerformClick()
                                                   End Sub
                 ' Column 7 of the first guest row in F_Home's grid opens that guest's card.
                 Guida(Sub() Clicca(Moduli.F_Home.GrigliaOspiti, 7, 0))
                 Assert.Contains("Il codice dell'ospite è stato modificato!", Messaggi)
                 Assert.NotEqual(Codice, NuovoCodice)
                 Assert.Equal("Gentile Bianchi Anna," & vbCrLf & "codice " & NuovoCodice & vbCrLf, TestoMostrato)
                 ' Two days remain, both rewritten with the new code. Tomorrow is now the
                 ' departure day, so its dinner count is empty ("2//").
                 Assert.Equal({Oggi & " HB //2 " & NuovoCodice & " 12", Domani & " HB 2// " & NuovoCodice & " 12"}, Dettaglio(Db))
                 ' The order for the day that was cut is gone, so the shortening removes orders
                 ' outside the new stay.
                 Assert.Equal(0, Esegui(Db, "SELECT * FROM tabellacomande").Rows.Count)
                 ' The guest record itself also holds the new code.
                 Assert.Equal(NuovoCodice, Esegui(Db, "SELECT codiceidentificativo FROM tabellaospiti").Rows(0)(0))

                 ' A new card saved with no name filled in.
                 Azioni(GetType(F_SchedaOspite)) = Sub(F)
                                                       Dim S As F_SchedaOspite = F
                                                       S.SalvaOspite.PerformClick()
                                                       S.Chiudi.PerformClick()
                                                   End Sub
                 Guida(Sub() Moduli.F_Home.InserimentoOspiti.PerformClick())
                 ' The refusal is the only message, and the guest count below stays at one, so
                 ' nothing was saved.
                 Assert.Equal({"Attenzione, valorizzare correttamente la denominazione!"}, Messaggi)
                 Assert.Equal(1, Esegui(Db, "SELECT * FROM tabellaospiti").Rows.Count)
                 Moduli.F_Home.Dispose()
             End Sub)
    End Sub

    ' "Invia Email" hands the mailto: address to xdg-open, which gives it to $BROWSER (here a script that keeps it).
    <Fact>
    Public Sub Ospite_InviaEmailApreIlMailto()
        ' GetTempFileName creates the file empty, so the polling loop can read it before the
        ' browser script has written anything.
        Dim Registro As String = IO.Path.GetTempFileName(), Browser As String = Registro & ".sh"
        ' The script writes its first argument through echo. That trailing newline is why the
        ' expected text ends in vbLf.
        IO.File.WriteAllText(Browser, "#!/bin/sh" & vbLf & "echo ""$1"" > " & Registro & vbLf)
        Process.Start("chmod", "+x " & Browser).WaitForExit()
        ' Set in this process's environment, so xdg-open, started as a child process, inherits it.
        Environment.SetEnvironmentVariable("BROWSER", Browser)
        Accedi("ospiti_email")
        g_TestoEmail = "Codice %CodiceOspite%"
        Dim Codice As String = ""
        SuUI(Sub()
                 Moduli.F_Home.Show()
                 Codice = CreaOspite("Neri Paolo")
                 Azioni(GetType(F_SchedaOspite)) = Sub(F)
                                                       CType(F, F_SchedaOspite).Email.Text = "neri@example.com"
                                                       CType(F, F_SchedaOspite).InviaEmail.PerformClick()
                                                       CType(F, F_SchedaOspite).Chiudi.PerformClick()
                                                   End Sub
                 Guida(Sub() Clicca(Moduli.F_Home.GrigliaOspiti, 7, 0))
                 Moduli.F_Home.Dispose()
             End Sub)
        ' xdg-open finishes on its own schedule. The file is checked up to 50 times, 200 ms apart,
        ' about 10 seconds in all.
        For i = 1 To 50
            If IO.File.ReadAllText(Registro) <> "" Then Exit For
            Threading.Thread.Sleep(200)
        Next
        ' The expected mailto keeps the spaces in subject and body unescaped, and the body is the
        ' template with the code filled in.
        Assert.Equal("mailto:neri@example.com?subject=Credenziali software SydeRel&body=Codice " & Codice & vbLf, IO.File.ReadAllText(Registro))
        IO.File.Delete(Registro) : IO.File.Delete(Browser)
        Environment.SetEnvironmentVariable("BROWSER", Nothing)
    End Sub

    <Fact>
    Public Sub Comanda_DallaGrigliaSoggiornoRicaricataCancellataVuotaRifiutata()
        Const Db As String = "ospiti_comanda"
        Accedi(Db)
        ' The day's menu as F_Menu's save writes it.
        For Each Piatto In {"'Pranzo', 'P1', 'Lasagne', 100", "'Cena', 'C1', 'Risotto', 1000", "'Cena', 'C2', 'Arrosto', 1001"}
            ' The Replace inserts Categoria and Tipologia before Ordine. For example, "'Pranzo',
            ' 'P1', 'Lasagne', 100" becomes "'Pranzo', 'P1', 'Lasagne', 'Primi', '', 100". Only
            ' the Ordine value follows ", 1", because every other field starts with a quote.
            ' Dishes are dated current_date + 1, tomorrow.
            Esegui(Db, "INSERT INTO TabellaMenu (Data, Annotazioni, Tipo, Codice, Descrizione, Categoria, Tipologia, Ordine, Stato, AnnotazioniPranzo, AnnotazioniCena) VALUES (current_date + 1, '', " & Piatto.Replace(", 1", ", 'Primi', '', 1") & ", 'Online', '', '')")
        Next
        SuUI(Sub()
                 Moduli.F_Home.Show()
                 Dim Codice As String = CreaOspite("Verdi Luca")
                 Dim Piatti As New List(Of String)
                 Azioni(GetType(F_SchedaOspite)) = Sub(F)
                                                       ' Row 1 of the stay detail is tomorrow, the day with
                                                       ' a menu. Its column 10 opens F_Comanda for that
                                                       ' day.
                                                       Clicca(CType(F, F_SchedaOspite).GrigliaDettaglio, 10, 1)
                                                       CType(F, F_SchedaOspite).Chiudi.PerformClick()
                                                   End Sub
                 Azioni(GetType(F_Comanda)) = Sub(F)
                                                  Dim C As F_Comanda = F
                                                  Piatti.AddRange(TestiGriglia(C.GrigliaCena))
                                                  ' Column 4 of dinner row 1 is the quantity of the
                                                  ' second dinner dish. The reloaded grid shows the
                                                  ' rows ordered C1 then C2, following Ordine 1000 and
                                                  ' 1001.
                                                  C.GrigliaCena(4, 1).Value = "2"
                                                  C.AnnotazioniCena.Text = "senza sale"
                                                  C.SalvaComanda.PerformClick()
                                                  C.Chiudi.PerformClick()
                                              End Sub
                 Guida(Sub() Clicca(Moduli.F_Home.GrigliaOspiti, 7, 0))
                 Assert.Contains("Arrosto", Piatti)
                 ' Only rows with a quantity above zero are read, so the untouched dish C1 does
                 ' not appear even if a row exists for it.
                 Assert.Equal({"Cena C2 Arrosto 2"}, Esegui(Db, "SELECT tipo || ' ' || codice || ' ' || descrizione || ' ' || qta FROM tabellarighecomande WHERE qta > 0 AND codiceidentificativo = '" & Codice & "' AND datacomanda = current_date + 1").Rows.Cast(Of DataRow).Select(Function(R) CStr(R(0))))

                 ' F_Home's orders list and tomorrow's quantities; from that list reloaded, then deleted.
                 Moduli.F_Home.AggiornaComande.PerformClick()
                 Assert.Contains("Verdi Luca", TestiGriglia(Moduli.F_Home.GrigliaComande))
                 ' Tomorrow's dish totals in F_Home show the quantity 2 from the single saved
                 ' order.
                 Assert.Equal("2", Moduli.F_Home.GrigliaMenuDomani.Rows.Cast(Of DataGridViewRow).Where(Function(R) R.Cells("Descrizione").Value = "Arrosto").Single.Cells("Qta").FormattedValue)
                 Dim Ricaricata As New List(Of String)
                 Azioni(GetType(F_Comanda)) = Sub(F)
                                                  Dim C As F_Comanda = F
                                                  Ricaricata.AddRange(TestiGriglia(C.GrigliaCena))
                                                  Ricaricata.Add(C.AnnotazioniCena.Text)
                                                  C.CancellaComanda.PerformClick()
                                              End Sub
                 ' Column 6 of the first row in F_Home's orders grid reopens the saved order.
                 Guida(Sub() Clicca(Moduli.F_Home.GrigliaComande, 6, 0))
                 ' Each dinner row reads code, description, category, "Apri" and quantity. C1's
                 ' quantity is empty, and the saved annotation comes last.
                 Assert.Equal({"C1", "Risotto", "Primi", "Apri", "", "C2", "Arrosto", "Primi", "Apri", "2", "senza sale"}, Ricaricata)
                 ' After CancellaComanda both the order and its rows are gone, so the two counts
                 ' add up to zero.
                 Assert.Equal(0, Esegui(Db, "SELECT * FROM tabellacomande").Rows.Count + Esegui(Db, "SELECT * FROM tabellarighecomande").Rows.Count)

                 Azioni(GetType(F_SchedaOspite)) = Sub(F)
                                                       Clicca(CType(F, F_SchedaOspite).GrigliaDettaglio, 10, 1)
                                                       CType(F, F_SchedaOspite).Chiudi.PerformClick()
                                                   End Sub
                 ' Saving an order with every quantity left empty.
                 Azioni(GetType(F_Comanda)) = Sub(F)
                                                  CType(F, F_Comanda).SalvaComanda.PerformClick()
                                                  CType(F, F_Comanda).Chiudi.PerformClick()
                                              End Sub
                 Guida(Sub() Clicca(Moduli.F_Home.GrigliaOspiti, 7, 0))
                 ' Refused with this single message.
                 Assert.Equal({"Attenzione, nessuna selezione effettuata!"}, Messaggi)
                 Moduli.F_Home.Dispose()
             End Sub)
    End Sub

End Class
