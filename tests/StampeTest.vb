''' <summary>The printouts: order tickets to the POS printer (CUPS queue PDF), kitchen summary, dining-room list, menu, access codes; preview and PDF export.</summary>
Public Class StampeTest

    ''' <summary>
    ''' Every test in this class uses this one database name.
    ''' </summary>
    Private Const DB As String = "stampe_prova"
    ''' <summary>
    ''' A fixed day makes the printed dates and the Italian weekday comparable with literal strings.
    ''' </summary>
    Private ReadOnly Giorno As New Date(2026, 6, 15)

    ' Two guests with their stay day, the day's menu and their orders, as the forms write them; then
    ' the configuration saved in F_Configurazioni: company data, the logo and the POS printer PDF.
    Private Sub Dati()
        Accedi(DB)
        ' "Tavolo" labels the generic lunch field, which is why the tickets show it before T5. The
        ' welcome text is the closing message of the access-code printout.
        Esegui(DB, "UPDATE tabellaconfigurazioni SET nomecampogenericopranzo = 'Tavolo', messaggiostampacodiciaccessoapp = 'Benvenuti!' WHERE indice = 1")
        ' Each tuple holds code, name, room, adults and children. The second guest's children
        ' field is empty.
        For Each O In {({"ROS101", "Rossi Mario", "101", "2", "1"}), ({"BIA102", "Bianchi Anna", "102", "1", ""})}
            Esegui(DB, "INSERT INTO tabellaospiti (datainserimento, dataarrivo, datapartenza, codiceidentificativo, attivo, denominazione, numerocamera, numeroadulti, numerobambini, numeroseggioloni, trattamento, recapiti, email, annotazioni, abilitaprorogacomanda, lingua) VALUES (now(), @p0, @p1, @p2, 1, @p3, @p4, @p5, 0, 0, 'HB', '', '', '', 0, 'Italiano')", Giorno, Giorno.AddDays(2), O(0), O(1), O(2), CInt(O(3)))
            ' The stay day is copied from the guest row through INSERT ... SELECT, with adults @p1
            ' and children @p2 used for all three meals.
            Esegui(DB, "INSERT INTO tabelladettagliosoggiorni (datainserimento, indiceschedaospite, dataarrivo, datapartenza, data, codiceidentificativo, denominazione, numerocamera, trattamento, numeroadulticolazione, numerobambinicolazione, numeroadultipranzo, numerobambinipranzo, numeroadulticena, numerobambinicena) SELECT now(), indice, dataarrivo, datapartenza, @p0, codiceidentificativo, denominazione, numerocamera, 'HB', @p1, @p2, @p1, @p2, @p1, @p2 FROM tabellaospiti WHERE codiceidentificativo = @p3", Giorno, O(3), O(4), O(0))
        Next
        ' Each tuple is Tipo, Codice, Descrizione, Categoria and Ordine. Only lunch dishes get the
        ' lunch annotation "Pasta fresca del giorno", which the detailed summary prints.
        For Each M In {({"Colazione", "C1", "Cornetto", "Dolci", 0}), ({"Colazione", "C2", "Cappuccino", "Bevande", 1}), ({"Pranzo", "P1", "Lasagne", "Primi", 100}), ({"Pranzo", "P2", "Risotto ai funghi", "Primi", 101}), ({"Pranzo", "P3", "Arrosto di vitello", "Secondi", 102}), ({"Pranzo", "P4", "Insalata mista", "Contorni", 103}), ({"Cena", "K1", "Minestrone", "Primi", 1000}), ({"Cena", "K2", "Orata al forno", "Secondi", 1001})}
            Esegui(DB, "INSERT INTO tabellamenu (data, annotazioni, tipo, codice, descrizione, categoria, tipologia, ordine, stato, annotazionipranzo, annotazionicena) VALUES (@p0, '', @p1, @p2, @p3, @p4, '', @p5, 'Pubblicato', @p6, '')", Giorno, M(0), M(1), M(2), M(3), M(4), If(M(0) = "Pranzo", "Pasta fresca del giorno", ""))
        Next
        ' Each tuple holds code, name, room, lunch annotation, lunch time slot and generic lunch
        ' field. numerocameranumerico is the room parsed as an integer.
        For Each C In {({"ROS101", "Rossi Mario", "101", "Senza glutine", "12:30", "T5"}), ({"BIA102", "Bianchi Anna", "102", "", "13:00", ""})}
            Esegui(DB, "INSERT INTO tabellacomande (datainserimento, data, codiceidentificativo, denominazione, numerocamera, annotazionicolazione, annotazionipranzo, annotazionicena, informazioni, numerocameranumerico, fasciaorariacolazione, fasciaorariapranzo, fasciaorariacena, campogenericocolazione, campogenericopranzo, campogenericocena) VALUES (now(), @p0, @p1, @p2, @p3, '', @p4, '', '', @p5, '', @p6, '', '', @p7, '')", Giorno, C(0), C(1), C(2), C(3), CInt(C(2)), C(4), C(5))
        Next
        ' Each tuple holds guest code, meal, dish code and quantity. Rows with quantity 0 are
        ' stored too, so the printouts must leave them out.
        For Each R In {({"ROS101", "Colazione", "C1", 2}), ({"ROS101", "Colazione", "C2", 0}), ({"ROS101", "Pranzo", "P1", 2}), ({"ROS101", "Pranzo", "P2", 0}), ({"ROS101", "Pranzo", "P3", 1}), ({"BIA102", "Pranzo", "P1", 0}), ({"BIA102", "Pranzo", "P2", 1}), ({"ROS101", "Cena", "K1", 2}), ({"BIA102", "Cena", "K2", 1})}
            ' Joins the guest's order with the menu dish by its code, copying description and
            ' category from the menu. Codes and orders per guest are unique here, so each tuple
            ' inserts one row.
            Esegui(DB, "INSERT INTO tabellarighecomande (datainserimento, indicecomanda, datacomanda, codiceidentificativo, tipo, codice, descrizione, categoria, qta) SELECT now(), c.indice, @p0, @p1, @p2, m.codice, m.descrizione, m.categoria, @p3 FROM tabellacomande c, tabellamenu m WHERE c.codiceidentificativo = @p1 AND m.codice = @p4", Giorno, R(0), R(1), CDbl(R(3)), R(2))
        Next
        ' A blank 300×60 bitmap used as the logo. Its presence in the exported PDF is checked with
        ' pdfimages.
        Dim Logo = IO.Path.Combine(IO.Path.GetTempPath(), "stampe_logo.bmp")
        Using B As New System.Drawing.Bitmap(300, 60)
            B.Save(Logo, System.Drawing.Imaging.ImageFormat.Bmp)
        End Using
        ' Stato is 0 before the form is filled, 1 while the save is queued, and 2 after it. From 2
        ' on, every window is answered OK.
        Dim Stato = 0
        SuUI(Sub()
                 Moduli.F_Home.Show()
                 RispondiDialoghi(Function(F, T)
                                      Dim C = TryCast(F, F_Configurazioni)
                                      If C Is Nothing OrElse Stato = 2 Then Return DialogResult.OK
                                      If Stato = 0 Then
                                          Stato = 1
                                          C.RagioneSociale.Text = "Hotel Miramare" : C.Indirizzo.Text = "Via del Lago 1" : C.Cap.Text = "22100" : C.Comune.Text = "Como" : C.Provincia.Text = "CO" : C.PIva.Text = "01234567890"
                                          C.LogoAzienda.ImageLocation = Logo : C.PercorsoImmagine.Text = Logo
                                          ' Selects the CUPS queue named PDF, whose output
                                          ' cups-pdf writes to files that Stampati reads.
                                          C.StampantePerComande.SelectedItem = "PDF"
                                          ' Deferred so the save runs inside the modal loop of
                                          ' F_Configurazioni, after all fields are set.
                                          C.BeginInvoke(Sub()
                                                            C.SalvaConfigurazione.PerformClick()
                                                            Stato = 2
                                                        End Sub)
                                      End If
                                      Return DialogResult.None
                                  End Function)
                 Moduli.F_Home.ConfigurazioniToolStripMenuItem.PerformClick()
                 ' F_Home reads the saved configuration again on its Activated.
                 If g_ConfigurazioniModificate Then CaricaParametri()
             End Sub)
        ' The configuration save raised no message.
        Assert.Empty(Messaggi)
        Assert.Equal("PDF", g_StampantePredefinitaPerComande)
    End Sub

    ''' <summary>
    ''' Depth-first list of every descendant control, without C itself. Windows nest their inputs
    ''' inside panels.
    ''' </summary>
    Private Shared Function Tutti(ByVal C As Control) As IEnumerable(Of Control)
        Return C.Controls.Cast(Of Control).SelectMany(Function(X) {X}.Concat(Tutti(X)))
    End Function

    ' Answers the date InputBox with Testo, and a SaveFileDialog with the file name Testo.
    Private Shared Function Scrivi(ByVal Testo As String) As Func(Of Form, String, DialogResult)
        ' Salva.Tag marks a Save button already handled, so repeated calls for the same window
        ' schedule only one click.
        Return Function(F, T)
                   Dim Salva = Tutti(F).OfType(Of Button).FirstOrDefault(Function(B) B.Text = "Save")
                   If Salva IsNot Nothing AndAlso Salva.Tag Is Nothing Then
                       Salva.Tag = Testo
                       ' The file-name box is found by its prefilled text starting with
                       ' RiepilogoCucina. Its text is replaced with Testo before Save is clicked.
                       Tutti(F).OfType(Of ComboBox).First(Function(C) C.Text.StartsWith("RiepilogoCucina")).Text = Testo
                       F.BeginInvoke(Sub() Salva.PerformClick())
                   End If
                   ' For a date input window, the first TextBox gets Testo and the answer is OK. A
                   ' window with no TextBox at all is answered None.
                   Dim Casella = Tutti(F).OfType(Of TextBox).FirstOrDefault
                   If Casella Is Nothing Then Return DialogResult.None
                   Casella.Text = Testo
                   Return DialogResult.OK
               End Function
    End Function

    ' What the preview shows: the text of every page of its document.
    Private Shared Function Anteprima() As String
        ' Item texts from all pages are joined with vbLf. A split on vbLf then gives one entry per
        ' printed item, which the menu test uses to count headings.
        Return String.Join(vbLf, Moduli.F_AnteprimaDiStampa.Viewer1.Document.Pages.SelectMany(Function(P) P.Items).Select(Function(I) I.Text))
    End Function

    Private Shared Function Avvia(ByVal Programma As String, ByVal Argomenti As String) As String
        Dim Info As New ProcessStartInfo(Programma, Argomenti) With {.UseShellExecute = False, .RedirectStandardOutput = True, .StandardOutputEncoding = Text.Encoding.UTF8}
        Using P = Process.Start(Info)
            ' Standard output is read to the end before WaitForExit, so a child filling the pipe
            ' cannot block the wait.
            Dim Uscita = P.StandardOutput.ReadToEnd()
            P.WaitForExit()
            Return Uscita
        End Using
    End Function

    ' The texts of the PDF files that cups-pdf writes in /root/PDF for the jobs sent after Prima, waiting up to 20 s for N.
    Private Shared Function Stampati(ByVal Prima As Date, ByVal N As Integer, ByVal Contiene As String) As List(Of String)
        Dim Testi As New List(Of String)
        ' At most 40 rounds of 500 ms, 20 seconds in all. The loop stops as soon as N matching
        ' files exist, and returns what it has even if there are fewer.
        For i = 1 To 40
            Threading.Thread.Sleep(500)
            ' Only PDFs written at or after Prima and containing Contiene count, so files from
            ' earlier runs or other printouts are ignored.
            Testi = IO.Directory.GetFiles("/root/PDF", "*.pdf").Where(Function(F) IO.File.GetLastWriteTime(F) >= Prima).Select(Function(F) Avvia("pdftotext", "-layout """ & F & """ -")).Where(Function(T) T.Contains(Contiene)).ToList
            If Testi.Count >= N Then Exit For
        Next
        Return Testi
    End Function

    <Fact>
    Public Sub Comande_UnaPerCameraSullaStampantePOS()
        Dati()
        ' One second of margin, so a file stamped within the same second as the call still counts.
        Dim Prima = Now.AddSeconds(-1)
        SuUI(Sub()
                 ' The date input gets the seeded day.
                 RispondiDialoghi(Scrivi("15/06/2026"))
                 Moduli.F_Home.PranzoToolStripMenuItem1.PerformClick()
                 Moduli.F_Home.Dispose()
             End Sub)
        ' One ticket per room is expected, each carrying the company name from the configuration.
        Dim Testi = Stampati(Prima, 2, "Hotel Miramare")
        Assert.Equal(2, Testi.Count)
        Dim T101 = Testi.Single(Function(T) T.Contains("101")), T102 = Testi.Single(Function(T) T.Contains("102"))
        ' "2 Adulti + 1 bambini" comes from the first guest's counts, and "Tavolo T5" from the
        ' generic lunch field labelled in Dati.
        For Each Parte In {"Pranzo", "15/06/2026", "HB / 2 Adulti + 1 bambini", "12:30", "Tavolo", "T5", "2 Lasagne", "1 Arrosto di vitello", "Annotazioni/Preparazioni Bambini", "Senza glutine"}
            Assert.Contains(Parte, T101)
        Next
        ' Risotto has quantity 0 for this guest, so it is not printed.
        Assert.DoesNotContain("Risotto", T101)
        Assert.Contains("1 Risotto ai funghi", T102)
        Assert.Contains("13:00", T102)
        ' The second guest has Lasagne at 0, no generic field and no annotation, so none of these
        ' texts appears.
        For Each Parte In {"Lasagne", "Tavolo", "Annotazioni"}
            Assert.DoesNotContain(Parte, T102)
        Next
    End Sub

    <Fact>
    Public Sub RiepilogoCucina_SempliceInAnteprimaEDettagliatoEsportatoInPdf()
        Dati()
        Dim Pdf = IO.Path.Combine(IO.Path.GetTempPath(), "stampe_riepilogo.pdf")
        ' Deleted first, so pdftotext later reads only this test's export.
        IO.File.Delete(Pdf)
        Dim Semplice As String = Nothing, Esportato As List(Of String) = Nothing
        SuUI(Sub()
                 RispondiDialoghi(Scrivi("15/06/2026"))
                 ' The simple breakfast summary shown in the preview.
                 Moduli.F_Home.ColazioneToolStripMenuItem1.PerformClick()
                 Semplice = Anteprima()
                 RispondiDialoghi(Scrivi("15/06/2026"))
                 ' The detailed lunch summary, exported from its preview below.
                 Moduli.F_Home.PranzoDettagliatoToolStripMenuItem.PerformClick()
                 RispondiDialoghi(Scrivi(Pdf))
                 Dim Esporta = Moduli.F_AnteprimaDiStampa.Viewer1.Controls.OfType(Of ToolStrip).Single.Items.Cast(Of ToolStripItem).Single(Function(I) I.Text = "Esporta in PDF")
                 Esporta.PerformClick()
                 ' Copied, because the second export adds to Messaggi.
                 Esportato = Messaggi.ToList
                 ' The path under /proc cannot be written, so the second export fails. The
                 ' assertions then expect the path in the last message and no success message.
                 RispondiDialoghi(Scrivi("/proc/stampe_riepilogo.pdf"))
                 Esporta.PerformClick()
                 Moduli.F_AnteprimaDiStampa.Dispose()
                 Moduli.F_Home.Dispose()
             End Sub)
        Assert.Contains("/proc/stampe_riepilogo.pdf", Messaggi.Last)
        Assert.DoesNotContain("Esportazione Effettuata!", Messaggi)
        Assert.Contains("Comande del 15/06/2026 (Colazione)", Semplice)
        Assert.Contains("Cornetto", Semplice)
        ' Cappuccino has quantity 0 in every order, so the summary leaves it out.
        Assert.DoesNotContain("Cappuccino", Semplice)
        Assert.Contains("Esportazione Effettuata!", Esportato)
        Dim Testo = Avvia("pdftotext", "-layout " & Pdf & " -")
        ' The detailed version adds the menu's lunch annotation and one line per room with time
        ' slot and generic field. Room 102 has no generic field, hence "(13:00)" alone.
        For Each Parte In {"Comande del 15/06/2026 (Pranzo)", "2        Lasagne", "Insalata mista", "Pasta fresca del giorno", "» Camera: 101", "(12:30 / T5)", "Senza glutine", "» Camera: 102", "(13:00)"}
            Assert.Contains(Parte, Testo)
        Next
        ' pdfimages -list prints a header containing "image", followed by a row for each embedded
        ' image.
        Assert.Contains("image", Avvia("pdfimages", "-list " & Pdf))
    End Sub

    <Fact>
    Public Sub PreparazioneSala_UnaRigaPerCamera()
        Dati()
        Dim Testo As String = Nothing
        SuUI(Sub()
                 RispondiDialoghi(Scrivi("15/06/2026"))
                 Moduli.F_Home.PranzoToolStripMenuItem2.PerformClick()
                 Testo = Anteprima()
                 Moduli.F_AnteprimaDiStampa.Dispose()
                 Moduli.F_Home.Dispose()
             End Sub)
        ' Room 102 has no children, so its line stops at "1 Adulti", with no "+ bambini" part.
        For Each Parte In {"Pranzo del 15/06/2026", "Camera: 101", "HB / 2 Adulti + 1 bambini  (12:30 / T5)", "Camera: 102", "HB / 1 Adulti  (13:00)"}
            Assert.Contains(Parte, Testo)
        Next
    End Sub

    <Fact>
    Public Sub Menu_PranzoECenaDalMenuDelGiorno()
        Dati()
        Dim Testo As String = Nothing
        SuUI(Sub()
                 Moduli.F_Menu.Show()
                 ' F_Menu prints the menu of the date selected here.
                 Moduli.F_Menu.DataMenu.Value = Giorno
                 Moduli.F_Menu.PranzoCenaToolStripMenuItem.PerformClick()
                 Testo = Anteprima()
                 Moduli.F_AnteprimaDiStampa.Dispose()
                 Moduli.F_Menu.Dispose()
                 Moduli.F_Home.Dispose()
             End Sub)
        ' The date is written in the long Italian form with the weekday.
        For Each Parte In {"Menù del giorno", "lunedì 15 giugno 2026", "Pranzo", "Lasagne", "Insalata mista", "Cena", "Orata al forno"}
            Assert.Contains(Parte, Testo)
        Next
        ' Breakfast dishes are not part of the lunch and dinner menu.
        Assert.DoesNotContain("Cornetto", Testo)
        ' "Primi" appears once per meal: once over both lunch first courses, once over the dinner
        ' one. Categories are grouped within each meal.
        Assert.Equal(2, Testo.Split(CChar(vbLf)).Count(Function(R) R = "Primi"))
    End Sub

    <Fact>
    Public Sub Comanda_StampaDellaCenaDallaComanda()
        Dati()
        Dim Prima = Now.AddSeconds(-1)
        SuUI(Sub()
                 ' F_Comanda loads the order whose index is in g_IndiceComanda, so it is set
                 ' before Show.
                 g_IndiceComanda = CInt(Esegui(DB, "SELECT indice FROM tabellacomande WHERE codiceidentificativo = 'ROS101'").Rows(0)(0))
                 Moduli.F_Comanda.Show()
                 ' The dinner ticket for this order carries K1 with quantity 2.
                 Moduli.F_Comanda.CenaToolStripMenuItem.PerformClick()
                 Moduli.F_Comanda.Dispose()
                 Moduli.F_Home.Dispose()
             End Sub)
        Dim Testo = Stampati(Prima, 1, "Minestrone").Single
        For Each Parte In {"Hotel Miramare", "Cena", "101", "2 Minestrone"}
            Assert.Contains(Parte, Testo)
        Next
    End Sub

    <Fact>
    Public Sub CodiciAccessoApp_DallaSchedaOspiteSullaStampantePOS()
        Dati()
        Dim Prima = Now.AddSeconds(-1)
        SuUI(Sub()
                 ' F_SchedaOspite loads the guest whose index is in g_IndiceOspite, so it is set
                 ' before Show.
                 g_IndiceOspite = CInt(Esegui(DB, "SELECT indice FROM tabellaospiti WHERE codiceidentificativo = 'ROS101'").Rows(0)(0))
                 Moduli.F_SchedaOspite.Show()
                 Moduli.F_SchedaOspite.CodiciAccessoAppToolStripMenuItem.PerformClick()
                 Moduli.F_SchedaOspite.Dispose()
                 Moduli.F_Home.Dispose()
             End Sub)
        Dim Testo = Stampati(Prima, 1, "ROS101").Single
        ' The access-code slip closes with the welcome text configured in Dati.
        For Each Parte In {"Hotel Miramare", "Rossi Mario", "Camera 101", "Codice Ospite: ROS101", "Benvenuti!"}
            Assert.Contains(Parte, Testo)
        Next
    End Sub

    <Fact>
    Public Sub RiepilogoCucina_DataSbagliata()
        ' No data or configuration is needed, because the date check comes first.
        Accedi(DB)
        SuUI(Sub()
                 ' Day 32 and month 13 cannot form a date.
                 RispondiDialoghi(Scrivi("32/13/2026"))
                 Moduli.F_Home.CenaToolStripMenuItem.PerformClick()
                 Moduli.F_Home.Dispose()
             End Sub)
        Assert.Equal({"Errore digitazione data, operazione annullata!"}, Messaggi)
    End Sub

End Class
