''' <summary>Articles (card and search) and daily menus (F_Menu), behind the licence check.</summary>
Public Class MenuTest

    ''' <summary>
    ''' Calls a private instance method, such as an event handler, by reflection with the given
    ''' arguments.
    ''' </summary>
    Private Shared Function Invoca(ByVal O As Object, ByVal Nome As String, ParamArray A() As Object) As Object
        Return O.GetType.GetMethod(Nome, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(O, A)
    End Function

    ' Answers the search form as a user would: types the text, Enter picks the only row left; the calendar is accepted.
    Private Shared Function Scegli(ByVal Testo As String) As Func(Of Form, String, DialogResult)
        ' Answers the article search as a user would: it types the text, refreshes on a key
        ' release and presses Enter to take the only row left.
        Return Function(F, T)
                   If TypeOf F Is F_CercaArticoli Then
                       Dim C As F_CercaArticoli = F
                       ' The first category entry is chosen before searching.
                       C.CategoriaRic.SelectedIndex = 0
                       C.CampoRicerca.Text = Testo
                       ' Any key release refreshes the filter, so Z is arbitrary.
                       Invoca(C, "CampoRicerca_KeyUp", C.CampoRicerca, New KeyEventArgs(Keys.Z))
                       Invoca(C, "CampoRicerca_KeyDown", C.CampoRicerca, New KeyEventArgs(Keys.Enter))
                       Return DialogResult.None
                   End If
                   ' The calendar is accepted as shown; any other prompt gets Yes.
                   If TypeOf F Is F_Calendario Then CType(F, F_Calendario).Accetta.PerformClick() : Return DialogResult.None
                   Return DialogResult.Yes
               End Function
    End Function

    <Fact>
    Public Sub Articolo_CreatoTrovatoECancellato()
        Accedi("menu_art")
        SuUI(Sub()
                 RispondiDialoghi(Scegli("zuppa menutest"))
                 Dim S = Moduli.F_SchedaArticolo
                 S.Show()
                 ' Index 1 of Lingua switches Descrizione to the English text, so the second value
                 ' lands in descrizioneinglese.
                 S.Codice.Text = "MT1" : S.Descrizione.Text = "Zuppa menutest" : S.Lingua.SelectedIndex = 1 : S.Descrizione.Text = "Soup"
                 S.SalvaArticolo.PerformClick()
                 Assert.Equal({"MT1", "Zuppa menutest", "Soup"}, Esegui("menu_art", "SELECT codice, descrizione, descrizioneinglese FROM tabellaarticoli WHERE attivo = 1").Rows(0).ItemArray)
                 Moduli.F_Menu.Show()
                 ' Adding to lunch opens the search that Scegli answers, and the chosen code is
                 ' left in CodiceArticoloRicerca.
                 Moduli.F_Menu.AggiungiAPranzo.PerformClick()
                 Assert.Equal("MT1", CodiceArticoloRicerca)
                 Assert.Contains("Zuppa menutest", TestiGriglia(Moduli.F_Menu.GrigliaPranzo))
                 Moduli.F_Menu.Dispose()
                 ' Deleting removes the row outright: the count below covers every row, not just
                 ' active ones.
                 S.CancellaArticolo.PerformClick()
                 Assert.Equal(0, Esegui("menu_art", "SELECT * FROM tabellaarticoli").Rows.Count)
                 S.Dispose()
             End Sub)
    End Sub

    <Fact>
    Public Sub Articolo_DescrizioneVuotaRifiutata()
        Accedi("menu_art")
        SuUI(Sub()
                 RispondiDialoghi()
                 Moduli.F_SchedaArticolo.Show()
                 Moduli.F_SchedaArticolo.Codice.Text = "MT2"
                 ' Saving with a code but no description is refused with one message and writes no
                 ' row.
                 Moduli.F_SchedaArticolo.SalvaArticolo.PerformClick()
                 Assert.Equal({"Attenzione, inserire la descrizione dell'articolo."}, Messaggi)
                 Moduli.F_SchedaArticolo.Dispose()
             End Sub)
        Assert.Equal(0, Esegui("menu_art", "SELECT * FROM tabellaarticoli").Rows.Count)
    End Sub

    <Fact>
    Public Sub Menu_SalvatoRicaricatoECopiato()
        Accedi("menu_menu")
        ' An active article the search can find.
        Esegui("menu_menu", "INSERT INTO tabellaarticoli (attivo, codice, descrizione, categoria) VALUES (1, 'MT3', 'Risotto menutest', 'Primi')")
        SuUI(Sub()
                 RispondiDialoghi(Scegli("risotto menutest"))
                 Dim M = Moduli.F_Menu
                 M.Show()
                 M.AggiungiACena.PerformClick()
                 M.AnnotazioniCena.Text = "Alle 19"
                 M.Stato.Text = "Online"
                 ' Saves today's dinner as Online, then moves to tomorrow.
                 M.SalvaMenu.PerformClick()
                 M.Avanti.PerformClick()
                 ' Fills tomorrow's dinner with MT3, which is saved with state Offline, as the
                 ' second row shows.
                 Invoca(M, "InserisciArticoliDelCena_LinkClicked", M.InserisciArticoliDelCena, New LinkLabelLinkClickedEventArgs(M.InserisciArticoliDelCena.Links(0)))
                 M.SalvaMenu.PerformClick()
                 ' Going back reloads today's grid, notes and state from the database.
                 M.Indietro.PerformClick()
                 Assert.Equal({"MT3", "Risotto menutest", "Primi"}, TestiGriglia(M.GrigliaCena).Take(3))
                 Assert.Equal("Alle 19", M.AnnotazioniCena.Text)
                 Assert.Equal("Online", M.Stato.Text)
                 M.Dispose()
             End Sub)
        Dim Righe = Esegui("menu_menu", "SELECT data, tipo, codice, ordine, stato FROM tabellamenu ORDER BY data").Rows
        ' The first dinner article gets order 1000.
        Assert.Equal({Date.Today, "Cena", "MT3", 1000, "Online"}, Righe(0).ItemArray)
        Assert.Equal({Date.Today.AddDays(1), "Cena", "MT3", 1000, "Offline"}, Righe(1).ItemArray)
    End Sub

    <Fact>
    Public Sub Menu_VuotoRifiutatoEGiornoConComandeBloccato()
        Dim Domani As String = Date.Today.AddDays(1).ToString("yyyy-MM-dd")
        Accedi("menu_menu")
        ' Tomorrow has a menu and an order, which locks that day.
        Esegui("menu_menu", "INSERT INTO tabellamenu (data, annotazioni, tipo, codice, descrizione, ordine, stato) VALUES ('" & Domani & "', '', 'Pranzo', 'MT4', 'Pasta', 100, 'Online')")
        Esegui("menu_menu", "INSERT INTO tabellacomande (data, numerocamera, denominazione) VALUES ('" & Domani & "', '101', 'Rossi')")
        SuUI(Sub()
                 RispondiDialoghi()
                 Moduli.F_Home.Show()
                 Dim M = Moduli.F_Menu
                 M.Show()
                 ' Today has no articles, so saving shows the empty-menu warning.
                 M.SalvaMenu.PerformClick()
                 ' Moving to tomorrow loads the locked day.
                 M.Avanti.PerformClick()
                 Assert.Equal({"Attenzione, non è possibile salvare un menù vuoto"}, Messaggi)
                 ' A day with orders is locked: it can be neither deleted nor taken offline.
                 Assert.Equal("MT4", M.GrigliaPranzo.Rows(0).Cells(0).Value)
                 Assert.False(M.CancellaMenu.Enabled Or M.Stato.Enabled Or M.AggiungiAPranzo.Enabled)
                 M.Dispose()
                 Moduli.F_Home.Dispose()
             End Sub)
        ' The locked menu is still the only row.
        Assert.Equal(1, Esegui("menu_menu", "SELECT * FROM tabellamenu").Rows.Count)
    End Sub

End Class
