''' <summary>
''' Edits one day's menu, split into breakfast, lunch and dinner grids, and stores it as rows of
''' TabellaMenu keyed by date. Changing the date picker drives the screen: its ValueChanged event
''' calls CaricaMenu, which clears the form with PulisciCampi, rebuilds the three grids and refills
''' them from the database. Edits to the grids, the general notes and the status set the Modificato
''' flag. The close, previous/next day and print actions first call VerificaModificato, which can
''' save through the save handler. Saving replaces the whole day: one batch deletes the date's rows
''' and reinserts every grid row, then a key is read back into Indice. When orders for the date
''' exist in the home form, the editing controls are locked.
''' </summary>
Public Class F_Menu

    ''' <summary>
    ''' Set by edits to grid rows, the general notes or the status, and cleared after a load, a
    ''' clear, a deletion or a completed save; when True, closing, changing day or printing first
    ''' asks whether to save.
    ''' </summary>
    Dim Modificato As Boolean
    ''' <summary>
    ''' Result channel from the save handler to VerificaModificato: reset to False just before the
    ''' save is invoked and set True only at the end of a save that reached the database, so an
    ''' empty-menu refusal leaves it False.
    ''' </summary>
    Dim RegistrazioneCompletata As Boolean
    ''' <summary>
    ''' While True, the save handler skips its own overwrite question for an existing menu;
    ''' VerificaModificato sets it around its call because the user has just answered a save
    ''' question.
    ''' </summary>
    Dim NoMSGConfermaOperazione As Boolean

    ''' <summary>
    ''' With unsaved edits, choosing Cancel in the prompt, or a save that does not complete, keeps
    ''' the form open; answering No closes it and the edits are lost.
    ''' </summary>
    Private Sub Chiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chiudi.Click
        If Modificato = True Then
            If VerificaModificato() = False Then
                Exit Sub
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Styles the three grids, adapts the layout to whether breakfasts are managed, builds the grid
    ''' columns and finally sets the date to today, whose ValueChanged event loads that day's menu
    ''' through CaricaMenu when it differs from the picker's current value.
    ''' </summary>
    Private Sub F_Menu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "SydeRel    -    Menù"

        'Titoli delle Griglie
        GrigliaColazione.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        'Articoli in Griglia
        GrigliaColazione.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        GrigliaColazione.DefaultCellStyle.ForeColor = Color.Black


        'Titoli delle Griglie
        GrigliaPranzo.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        'Articoli in Griglia
        GrigliaPranzo.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        GrigliaPranzo.DefaultCellStyle.ForeColor = Color.Black

        'Titoli delle Griglie
        GrigliaCena.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        'Articoli in Griglia
        GrigliaCena.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        GrigliaCena.DefaultCellStyle.ForeColor = Color.Black


        ' Without breakfast management the breakfast box is hidden, lunch takes over its position
        ' and dinner moves to a fixed position, both with a height of 314, so the two remaining
        ' boxes fill the space.
        If g_GestioneColazioni = False Then
            GroupBoxColazione.Visible = False
            GroupBoxPranzo.Location = GroupBoxColazione.Location
            GroupBoxPranzo.Height = 314
            GroupBoxCena.Location = New Point(405, 367)
            GroupBoxCena.Height = 314
        End If


        ' Default status for a new form; PulisciCampi sets the same value before every load.
        Stato.Text = "Offline"

        ' The columns must exist before CaricaMenu adds rows and writes cells 0 to 3, so the grids
        ' are built before the date is set.
        DimensionaGrigliaColazione()
        DimensionaGrigliaPranzo()
        DimensionaGrigliaCena()

        ' Setting the value fires DataMenu_ValueChanged, which runs CaricaMenu; this is the step
        ' that fills the form when it opens.
        DataMenu.Value = Now.Date

    End Sub

    ''' <summary>
    ''' Returns the form to an empty, unsaved state for the current date: clears the key and all
    ''' notes, resets the status and rebuilds the three grids with no rows. Emptying Indice also
    ''' disables delete and print through Indice_TextChanged, since Val of empty text is 0.
    ''' </summary>
    Public Sub PulisciCampi()
        Indice.Text = ""
        Annotazioni.Text = ""
        AnnotazioniPranzo.Text = ""
        AnnotazioniCena.Text = ""

        Stato.Text = "Offline"

        DimensionaGrigliaColazione()
        DimensionaGrigliaPranzo()
        DimensionaGrigliaCena()

        ' Must come last: clearing Annotazioni fires its TextChanged handler and setting Stato can
        ' fire SelectedIndexChanged, and both set Modificato to True.
        Modificato = False
    End Sub

    ''' <summary>
    ''' Asks whether to save and returns True when the caller may go on and discard the current
    ''' screen: No returns True without saving, Cancel returns False, Yes returns True only if the
    ''' save completed. Callers invoke it only when Modificato is True.
    ''' </summary>
    Public Function VerificaModificato() As Boolean
        Dim Risultato As Boolean = False

        Select Case MsgBox("Salvare le modifiche apportate?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel)

            Case MsgBoxResult.Cancel

            Case MsgBoxResult.No

                Risultato = True

            Case MsgBoxResult.Yes
                ' Reset before the save so that a save which exits early, such as the empty-menu
                ' refusal, is read as not completed.
                RegistrazioneCompletata = False
                NoMSGConfermaOperazione = True
                ' Runs the save handler directly; the handler reads neither its sender nor its
                ' event arguments.
                SalvaMenu_Click("", AcceptButton)
                NoMSGConfermaOperazione = False
                If RegistrazioneCompletata = True Then
                    Risultato = True
                Else
                    Risultato = False
                End If

        End Select

        Return Risultato

    End Function

    ''' <summary>
    ''' Moves to the next day; the date change fires ValueChanged and CaricaMenu reloads the form,
    ''' so pending edits are offered for saving first and Cancel leaves the date unchanged.
    ''' </summary>
    Private Sub Avanti_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Avanti.Click
        If Modificato = True Then
            If VerificaModificato() = False Then
                Exit Sub
            End If
        End If

        ' AddDays works on the full date, so month and year boundaries roll over naturally.
        DataMenu.Value = DataMenu.Value.AddDays(1)
    End Sub

    ''' <summary>
    ''' Indice holds the database key of a loaded or saved menu. Val turns empty or non-numeric text
    ''' into 0, e.g. "" gives 0 and both buttons are disabled, while "57" gives 57 and both are
    ''' enabled, so delete and print are available only for a menu that exists in TabellaMenu.
    ''' </summary>
    Private Sub Indice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Indice.TextChanged
        If Val(Indice.Text) > 0 Then
            CancellaMenu.Enabled = True
            Stampa.Enabled = True
        Else
            CancellaMenu.Enabled = False
            Stampa.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Moves to the previous day with the same unsaved-changes prompt as the next-day button; the
    ''' date change reloads the form through CaricaMenu.
    ''' </summary>
    Private Sub Indietro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Indietro.Click
        If Modificato = True Then
            If VerificaModificato() = False Then
                Exit Sub
            End If
        End If

        DataMenu.Value = DataMenu.Value.AddDays(-1)
    End Sub

    ''' <summary>
    ''' Saves the day as a whole: checks that something is there, asks confirmation when replacing
    ''' an existing menu, then sends one batch that deletes every TabellaMenu row for the date and
    ''' inserts one row per grid line of each meal. Afterwards it reads a key back into Indice, sets
    ''' g_AggiornaElencoOspitiHome and clears Modificato. Any runtime error jumps to the handler at
    ''' the end, which shows the message and ends the program.
    ''' </summary>
    Private Sub SalvaMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaMenu.Click
        On Error GoTo errore
        Dim i As Integer
        Dim Comando As New OleDb.OleDbCommand
        Dim Reader As OleDb.OleDbDataReader
        'Controllo di sicurezza, evitiamo che sia cancellato un menù con dati

        If g_GestioneColazioni = True Then
            ' With breakfast management all three grids count, so a menu with only breakfast items
            ' can be saved; without it only lunch and dinner count.
            If GrigliaPranzo.RowCount = 0 And GrigliaCena.RowCount = 0 And GrigliaColazione.RowCount = 0 Then
                ' The literal 16 is the critical-icon style, the same as MsgBoxStyle.Critical.
                MsgBox("Attenzione, non è possibile salvare un menù vuoto", 16)
                Exit Sub
            End If
        Else
            If GrigliaPranzo.RowCount = 0 And GrigliaCena.RowCount = 0 Then
                MsgBox("Attenzione, non è possibile salvare un menù vuoto", 16)
                Exit Sub
            End If
        End If

        'Nuova Registrazione richiesta

        If Val(Indice.Text) = 0 Then
            ' A zero key means no rows exist yet for the date, so the overwrite question is
            ' skipped and control goes straight to building the batch.
            GoTo SalvaAccoInserimento
        Else
            ' An existing menu is about to be replaced; answering No returns with nothing written
            ' and RegistrazioneCompletata still False.
            If NoMSGConfermaOperazione = False Then
                If MsgBox("Attenzione salvare le modifiche apportate al menù?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
        End If

SalvaAccoInserimento:
        ' The batch always starts by deleting the whole date, so a save is a full replace: rows
        ' removed from the grids disappear from the table and every remaining row gets a new key.
        ' The date text comes from string concatenation, so it follows the current culture's date
        ' format, just as in the other queries of this form.
        g_Comando = "DELETE from TabellaMenu where Data = datevalue('" & DateValue(DataMenu.Value.Date) & "'); "

        'Salvataggio Colazione
        If g_GestioneColazioni = True Then


            ' Breakfast rows are written only when breakfasts are managed; otherwise the breakfast
            ' grid's contents are not stored. Each row repeats the general notes and status and
            ' carries empty lunch and dinner notes.
            For i = 0 To GrigliaColazione.RowCount - 1
                g_Comando += "INSERT INTO TabellaMenu (Data, Annotazioni, Tipo, Codice, Descrizione, Categoria, Tipologia, Ordine, Stato, AnnotazioniPranzo, AnnotazioniCena) "
                g_Comando += "VALUES ("
                g_Comando += "'" & DateValue(DataMenu.Value.Date) & "', "
                ' Every row of the day carries the same Annotazioni and Stato, which is why
                ' CaricaMenu can take them from whichever row it reads last.
                g_Comando += "'" & ConvertiInStringa(Trim(Annotazioni.Text)) & "', "
                g_Comando += "'Colazione', "
                g_Comando += "'" & ConvertiInStringa(Trim(GrigliaColazione.Rows(i).Cells(0).FormattedValue)) & "', "
                g_Comando += "'" & ConvertiInStringa(Trim(GrigliaColazione.Rows(i).Cells(1).FormattedValue)) & "', "
                g_Comando += "'" & ConvertiInStringa(Trim(GrigliaColazione.Rows(i).Cells(2).FormattedValue)) & "', "
                g_Comando += "'" & ConvertiInStringa(Trim(GrigliaColazione.Rows(i).Cells(3).FormattedValue)) & "', "
                ' Ordine keeps the on-screen order: breakfast rows get 0, 1, 2 and so on, lunch
                ' rows 100 + i and dinner rows 1000 + i. CaricaMenu sorts by Ordine, so each grid
                ' reloads in the order it had when saved.
                g_Comando += "" & i & ","
                g_Comando += "'" & ConvertiInStringa(Stato.Text) & "', "
                g_Comando += "'', "
                g_Comando += "'' "
                g_Comando += ");"
            Next

        End If


        'Salvataggio Pranzo

        For i = 0 To GrigliaPranzo.RowCount - 1
            g_Comando += "INSERT INTO TabellaMenu (Data, Annotazioni, Tipo, Codice, Descrizione, Categoria, Tipologia, Ordine, Stato, AnnotazioniPranzo, AnnotazioniCena) "
            g_Comando += "VALUES ("
            g_Comando += "'" & DateValue(DataMenu.Value.Date) & "', "
            g_Comando += "'" & ConvertiInStringa(Trim(Annotazioni.Text)) & "', "
            g_Comando += "'Pranzo', "
            g_Comando += "'" & ConvertiInStringa(Trim(GrigliaPranzo.Rows(i).Cells(0).FormattedValue)) & "', "
            g_Comando += "'" & ConvertiInStringa(Trim(GrigliaPranzo.Rows(i).Cells(1).FormattedValue)) & "', "
            g_Comando += "'" & ConvertiInStringa(Trim(GrigliaPranzo.Rows(i).Cells(2).FormattedValue)) & "', "
            g_Comando += "'" & ConvertiInStringa(Trim(GrigliaPranzo.Rows(i).Cells(3).FormattedValue)) & "', "
            ' Lunch offset example: the third lunch item (i = 2) gets 102 and the first dinner
            ' item gets 1000; the three ranges stay apart while breakfast has fewer than 100 rows
            ' and lunch fewer than 900.
            g_Comando += "" & i + 100 & ","
            g_Comando += "'" & ConvertiInStringa(Stato.Text) & "', "
            ' Lunch notes are stored only on Pranzo rows and CaricaMenu reads them only from those
            ' rows, so they persist only when at least one lunch item exists.
            g_Comando += "'" & ConvertiInStringa(Trim(AnnotazioniPranzo.Text)) & "', "
            g_Comando += "'' "
            g_Comando += ");"
        Next


        'Salvataggio Cena

        For i = 0 To GrigliaCena.RowCount - 1
            g_Comando += "INSERT INTO TabellaMenu (Data, Annotazioni, Tipo, Codice, Descrizione, Categoria, Tipologia, Ordine, Stato, AnnotazioniPranzo, AnnotazioniCena) "
            g_Comando += "VALUES ("
            g_Comando += "'" & DateValue(DataMenu.Value.Date) & "', "
            g_Comando += "'" & ConvertiInStringa(Trim(Annotazioni.Text)) & "', "
            g_Comando += "'Cena', "
            g_Comando += "'" & ConvertiInStringa(Trim(GrigliaCena.Rows(i).Cells(0).FormattedValue)) & "', "
            g_Comando += "'" & ConvertiInStringa(Trim(GrigliaCena.Rows(i).Cells(1).FormattedValue)) & "', "
            g_Comando += "'" & ConvertiInStringa(Trim(GrigliaCena.Rows(i).Cells(2).FormattedValue)) & "', "
            g_Comando += "'" & ConvertiInStringa(Trim(GrigliaCena.Rows(i).Cells(3).FormattedValue)) & "', "
            g_Comando += "" & i + 1000 & ","
            g_Comando += "'" & ConvertiInStringa(Stato.Text) & "', "
            g_Comando += "'', "
            ' Dinner notes likewise travel only on Cena rows; the lunch-notes field of a dinner
            ' row is left empty.
            g_Comando += "'" & ConvertiInStringa(Trim(AnnotazioniCena.Text)) & "' "
            g_Comando += ");"
        Next

        ' The whole DELETE plus INSERT batch is handed to TraduciQueryPerSQL and executed as a
        ' single command on the shared ConnessioneDB connection.
        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Comando.ExecuteNonQuery()

        Comando.Dispose()

        'Recupero Indice Inserito
        g_Comando = "Select TOP 1 Indice from TabellaMenu where indice > 0 order by indice desc"
        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Reader = Comando.ExecuteReader()
        If Reader.HasRows = True Then
            Reader.Read()
            Dim Cod As Integer = Reader("Indice")
            Indice.Text = Reader("Indice")
        End If
        Reader.Close()

        ' Global flag set after each successful save, for code outside this form to read.
        g_AggiornaElencoOspitiHome = True


        ' Reached only when the batch ran without error: tells VerificaModificato the save
        ' completed and marks the screen as matching the database.
        RegistrazioneCompletata = True
        Modificato = False
        ' Shown modally, so the handler returns only after that form is closed.
        F_MsgBox.ShowDialog()

        On Error GoTo 0
        Exit Sub

' Error handler for the whole save: shows the error text, then End stops the application
' immediately.
errore:
        MsgBox("Errore generico: " & Err.Description, MsgBoxStyle.Critical)
        End

    End Sub

    ''' <summary>
    ''' Loads the menu of the date in DataMenu: clears and rebuilds the grids, reads every row for
    ''' that date ordered by Ordine, dispatches each to the grid named in its Tipo column, then
    ''' locks or unlocks editing depending on whether orders exist for the date. A date without rows
    ''' leaves empty grids and an empty key, which the form treats as a new menu.
    ''' </summary>
    Public Sub CaricaMenu()
        Dim Comando As New OleDb.OleDbCommand
        Dim Reader As OleDb.OleDbDataReader

        PulisciCampi()

        g_Comando = "Select * from TabellaMenu where Data = datevalue('" & DataMenu.Value.Date & "') ORDER BY Ordine"
        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Reader = Comando.ExecuteReader()
        If Reader.HasRows = True Then
            While Reader.Read
                ' Written for every row, so after the loop Indice holds the key of the last row
                ' read, the one with the highest Ordine; any non-zero value marks the menu as
                ' existing.
                Indice.Text = Reader("Indice")
                Annotazioni.Text = Reader("Annotazioni")
                ' Lunch and dinner notes are taken only from rows of their own meal, matching how
                ' the save handler writes them; a null gives an empty box.
                If Reader("Tipo") = "Pranzo" Then
                    If IsDBNull(Reader("AnnotazioniPranzo")) = False Then
                        AnnotazioniPranzo.Text = Reader("AnnotazioniPranzo")
                    Else
                        AnnotazioniPranzo.Text = ""
                    End If
                End If
                If Reader("Tipo") = "Cena" Then
                    If IsDBNull(Reader("AnnotazioniCena")) = False Then
                        AnnotazioniCena.Text = Reader("AnnotazioniCena")
                    Else
                        AnnotazioniCena.Text = ""
                    End If
                End If
                ' A null status gives empty text, which Stato_SelectedIndexChanged would colour
                ' grey.
                If IsDBNull(Reader("Stato")) = True Then
                    Stato.Text = ""
                Else
                    Stato.Text = Reader("Stato")
                End If

                'Caricamento righe Griglia COLAZIONE
                If Reader("Tipo") = "Colazione" Then
                    GrigliaColazione.Rows.Add()
                    GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(0).Value = Reader("Codice")
                    GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(1).Value = Reader("Descrizione")
                    GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(2).Value = Reader("Categoria")
                    GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(3).Value = Reader("Tipologia")
                ElseIf Reader("Tipo") = "Pranzo" Then
                    GrigliaPranzo.Rows.Add()
                    GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(0).Value = Reader("Codice")
                    GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(1).Value = Reader("Descrizione")
                    GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(2).Value = Reader("Categoria")
                    GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(3).Value = Reader("Tipologia")
                ElseIf Reader("Tipo") = "Cena" Then
                    GrigliaCena.Rows.Add()
                    GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(0).Value = Reader("Codice")
                    GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(1).Value = Reader("Descrizione")
                    GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(2).Value = Reader("Categoria")
                    GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(3).Value = Reader("Tipologia")
                End If

            End While

        End If
        Reader.Close()

        ' Only an existing menu can be locked; a date with no saved rows always gets full editing.
        If Val(Indice.Text) > 0 Then

            'Controllo che ci siano comande impostate su tale menù

            If ComandePresenti() = True Then
                GrigliaColazione.Columns(5).Visible = False
                GrigliaColazione.Columns(6).Visible = False
                GrigliaColazione.Columns(7).Visible = False
                AggiungiAColazione.Enabled = False

                GrigliaPranzo.Columns(5).Visible = False
                GrigliaPranzo.Columns(6).Visible = False
                GrigliaPranzo.Columns(7).Visible = False
                AggiungiAPranzo.Enabled = False

                GrigliaCena.Columns(5).Visible = False
                GrigliaCena.Columns(6).Visible = False
                GrigliaCena.Columns(7).Visible = False
                AggiungiACena.Enabled = False

                Stato.Enabled = False
                CancellaMenu.Enabled = False

            Else
                ' No orders yet: every editing control is restored, undoing a lock left by a
                ' previously viewed date.
                GrigliaColazione.Columns(5).Visible = True
                GrigliaColazione.Columns(6).Visible = True
                GrigliaColazione.Columns(7).Visible = True
                AggiungiAColazione.Enabled = True

                GrigliaPranzo.Columns(5).Visible = True
                GrigliaPranzo.Columns(6).Visible = True
                GrigliaPranzo.Columns(7).Visible = True
                AggiungiAPranzo.Enabled = True

                GrigliaCena.Columns(5).Visible = True
                GrigliaCena.Columns(6).Visible = True
                GrigliaCena.Columns(7).Visible = True
                AggiungiACena.Enabled = True

                Stato.Enabled = True
                CancellaMenu.Enabled = True

            End If
        Else

            ' New menu: the same unlocked state as an existing menu without orders.
            GrigliaColazione.Columns(5).Visible = True
            GrigliaColazione.Columns(6).Visible = True
            GrigliaColazione.Columns(7).Visible = True
            AggiungiAColazione.Enabled = True

            GrigliaPranzo.Columns(5).Visible = True
            GrigliaPranzo.Columns(6).Visible = True
            GrigliaPranzo.Columns(7).Visible = True
            AggiungiAPranzo.Enabled = True

            GrigliaCena.Columns(5).Visible = True
            GrigliaCena.Columns(6).Visible = True
            GrigliaCena.Columns(7).Visible = True
            AggiungiACena.Enabled = True

            Stato.Enabled = True
            CancellaMenu.Enabled = True

        End If

        GrigliaColazione.ClearSelection()
        GrigliaPranzo.ClearSelection()
        GrigliaCena.ClearSelection()
        ' Loading notes and status fires their change handlers, which set Modificato; resetting it
        ' here keeps a freshly loaded menu from counting as edited.
        Modificato = False

    End Sub

    ''' <summary>
    ''' Deletes the whole day's menu after three checks in order: a key must exist, no orders may
    ''' exist for the date, and the user must confirm, with No as the default button. The DELETE
    ''' uses the same date condition as the save, so all meals go at once, and the form is then
    ''' cleared to an empty new menu.
    ''' </summary>
    Private Sub CancellaMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancellaMenu.Click
        Dim Comando As New OleDb.OleDbCommand
        If Val(Indice.Text) = 0 Then
            MsgBox("Nessun menù da cancellare!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If ComandePresenti() = True Then
            MsgBox("Attenzione, ci sono comande presenti, impossibile cancellare!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If MsgBox("Attenzione, cancellare il menù del " & DataMenu.Value.Date & " ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
            Exit Sub
        End If

        g_Comando = "DELETE from TabellaMenu where Data = datevalue('" & DateValue(DataMenu.Value.Date) & "') "
        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Comando.ExecuteNonQuery()

        Comando.Dispose()
        Modificato = False
        PulisciCampi()
        F_MsgBox.ShowDialog()

    End Sub

    ''' <summary>
    ''' Every date change reloads the form; the previous and next buttons ask about unsaved edits
    ''' before they change the date.
    ''' </summary>
    Private Sub DataMenu_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataMenu.ValueChanged
        CaricaMenu()
    End Sub

    ''' <summary>
    ''' Rebuilds the breakfast grid from scratch with no rows and a fixed column layout that the
    ''' rest of the form addresses by index: 0 code, 1 description, 2 category, 3 type (hidden), 4
    ''' Apri button, 5 up arrow, 6 down arrow, 7 delete image. Changing this order means changing
    ''' the click and mouse handlers, the load code and the save code together.
    ''' </summary>
    Public Sub DimensionaGrigliaColazione()
        ' Hidden while rebuilding; unbinding the data source and setting ColumnCount to 0 drops
        ' the old columns and rows before the new ones are inserted.
        GrigliaColazione.Visible = False
        GrigliaColazione.DataSource = Nothing
        GrigliaColazione.RowCount = 1
        GrigliaColazione.CurrentCell = Nothing
        GrigliaColazione.ColumnCount = 0
        GrigliaColazione.Refresh()


        Dim ImgColumn As DataGridViewImageColumn
        Dim ButtonColumn, ImmaginePiu, ImmagineMeno As DataGridViewButtonColumn


        Dim collonnaTMPCodice As New DataGridViewTextBoxColumn
        collonnaTMPCodice.HeaderText = " "
        collonnaTMPCodice.Width = 50

        Dim CollonnaTMPDescrizione As New DataGridViewTextBoxColumn
        CollonnaTMPDescrizione.HeaderText = " "
        CollonnaTMPDescrizione.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Dim CollonnaTMPCategoria As New DataGridViewTextBoxColumn
        CollonnaTMPCategoria.HeaderText = " "
        CollonnaTMPCategoria.Width = 100

        Dim CollonnaTMPTipologia As New DataGridViewTextBoxColumn
        CollonnaTMPTipologia.HeaderText = " "
        CollonnaTMPTipologia.Width = 80


        ' Column 4: a button showing "Apri" on every row, which the click handler turns into
        ' opening the article card.
        ButtonColumn = New DataGridViewButtonColumn()
        ButtonColumn.Text = "Apri"
        ButtonColumn.DefaultCellStyle.Font = New Font("Verdana", 8, FontStyle.Regular)
        ButtonColumn.DefaultCellStyle.ForeColor = Color.FromArgb(64, 64, 64)
        ButtonColumn.DataPropertyName = ""
        ButtonColumn.UseColumnTextForButtonValue = True
        ButtonColumn.HeaderText = ""
        ButtonColumn.Name = ""
        ButtonColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ButtonColumn.Width = 40

        ImmagineMeno = New DataGridViewButtonColumn()
        ' ImmagineMeno carries the up arrow and becomes column 5, the move-up action; ImmaginePiu
        ' below carries the down arrow and becomes column 6, the move-down action.
        ImmagineMeno.Text = "↑"
        ImmagineMeno.DefaultCellStyle.Font = New Font("Verdana", 8, FontStyle.Regular)
        ImmagineMeno.DefaultCellStyle.ForeColor = Color.FromArgb(64, 64, 64)
        ImmagineMeno.DataPropertyName = ""
        ImmagineMeno.UseColumnTextForButtonValue = True
        ImmagineMeno.HeaderText = ""
        ImmagineMeno.Name = ""
        ImmagineMeno.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ImmagineMeno.Width = 20

        ImmaginePiu = New DataGridViewButtonColumn()
        ImmaginePiu.Text = "↓"
        ImmaginePiu.DefaultCellStyle.Font = New Font("Verdana", 8, FontStyle.Regular)
        ImmaginePiu.DefaultCellStyle.ForeColor = Color.FromArgb(64, 64, 64)
        ImmaginePiu.DataPropertyName = ""
        ImmaginePiu.UseColumnTextForButtonValue = True
        ImmaginePiu.HeaderText = ""
        ImmaginePiu.Name = ""
        ImmaginePiu.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ImmaginePiu.Width = 20


        ' Column 7, the delete action; every row shows the picture of the PulsantePerImmagine
        ' control.
        ImgColumn = New DataGridViewImageColumn()
        ImgColumn.Image = PulsantePerImmagine.Image
        ImgColumn.Width = 25
        ImgColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        GrigliaColazione.Columns.Insert(0, collonnaTMPCodice)
        GrigliaColazione.Columns.Insert(1, CollonnaTMPDescrizione)
        GrigliaColazione.Columns.Insert(2, CollonnaTMPCategoria)
        GrigliaColazione.Columns.Insert(3, CollonnaTMPTipologia)
        GrigliaColazione.Columns.Insert(4, ButtonColumn)
        GrigliaColazione.Columns.Insert(5, ImmagineMeno)
        GrigliaColazione.Columns.Insert(6, ImmaginePiu)
        GrigliaColazione.Columns.Insert(7, ImgColumn)

        ' Sorting is turned off on every column because row order is the saved order: the save
        ' handler writes each row's grid index into Ordine.
        GrigliaColazione.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaColazione.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaColazione.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaColazione.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaColazione.Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaColazione.Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaColazione.Columns(6).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaColazione.Columns(7).SortMode = DataGridViewColumnSortMode.NotSortable

        ' Tipologia is kept in each row, copied on moves and saved, but not shown.
        GrigliaColazione.Columns(3).Visible = False

        GrigliaColazione.Visible = True
        GrigliaColazione.ClearSelection()

    End Sub

    ''' <summary>
    ''' Adds one article to breakfast through the search dialog. The four global search fields are
    ''' emptied first, so if the dialog closes without a choice the code stays empty and nothing is
    ''' added. Errors anywhere in the handler are skipped by On Error Resume Next.
    ''' </summary>
    Private Sub AggiungiAColazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AggiungiAColazione.Click
        'Chiamiamo la form F_CercaArticoli 
        On Error Resume Next

        CodiceArticoloRicerca = ""
        DescrizioneArticoloRicerca = ""
        CategoriaArticoloRicerca = ""
        TipologiaArticoloRicerca = ""

        ' Disposing the default instance before ShowDialog makes a fresh search form open each
        ' time.
        F_CercaArticoli.Dispose()
        F_CercaArticoli.ShowDialog()

        If CodiceArticoloRicerca <> "" Then
            ' Duplicates are checked only within this meal's grid, so the same article may appear
            ' in breakfast and in lunch.
            If EsistenzaArticoloInGriglia(CodiceArticoloRicerca, "Colazione") = False Then
                GrigliaColazione.Rows.Add()
                GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(0).Value = CodiceArticoloRicerca
                GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(1).Value = DescrizioneArticoloRicerca
                GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(2).Value = CategoriaArticoloRicerca
                GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(3).Value = TipologiaArticoloRicerca
                Modificato = True
            Else
                MsgBox("Articolo già inserito, impossibile aggiungere!", MsgBoxStyle.Critical)
            End If
        End If
        GrigliaColazione.ClearSelection()
        On Error GoTo 0
    End Sub

    Private Sub GrigliaColazione_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrigliaColazione.CellMouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The hand cursor over the four action columns (4 to 7) hints that they are clickable; the
    ''' leave handler restores the default cursor.
    ''' </summary>
    Private Sub GrigliaColazione_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrigliaColazione.CellMouseMove
        If e.ColumnIndex = 4 Or e.ColumnIndex = 5 Or e.ColumnIndex = 6 Or e.ColumnIndex = 7 Then
            Me.Cursor = Cursors.Hand
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Handles two click actions: column 7 deletes the current row after confirmation, column 4
    ''' opens the article card for the row's code. The position comes from CurrentCellAddress, whose
    ''' X is the column index, and errors such as a missing current row are skipped by On Error
    ''' Resume Next.
    ''' </summary>
    Private Sub GrigliaColazione_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaColazione.Click
        On Error Resume Next
        Dim CellaCorrente As Point

        CellaCorrente = GrigliaColazione.CurrentCellAddress

        If CellaCorrente.X = 7 Then
            ' Selecting the row shows which item the question refers to; answering No leaves the
            ' grid untouched and ends the handler.
            GrigliaColazione.Rows(GrigliaColazione.CurrentRow.Index).Selected = True
            If MsgBox("Cancellare l'articolo selezionato?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                GrigliaColazione.Rows.RemoveAt(GrigliaColazione.CurrentRow.Index)
                Modificato = True
            Else
                Exit Sub
            End If
            GrigliaColazione.ClearSelection()

        End If

        ' Read again after a possible deletion, because removing a row moves the current cell.
        CellaCorrente = GrigliaColazione.CurrentCellAddress

        If CellaCorrente.X = 4 Then
            ' The code in column 0 reaches the card form through the global g_CodiceArticolo; a
            ' row with an empty code opens nothing. The card form is disposed first so a new
            ' instance opens for the new code.
            g_CodiceArticolo = GrigliaColazione.Rows(GrigliaColazione.CurrentRow.Index).Cells(0).FormattedValue
            If g_CodiceArticolo <> "" Then
                Me.Cursor = Cursors.WaitCursor
                F_SchedaArticolo.Dispose()
                F_SchedaArticolo.ShowDialog()
                Me.Cursor = Cursors.Default
            End If
            GrigliaColazione.ClearSelection()
        End If
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Moves the current row one place up (column 5) or down (column 6) by inserting a blank row,
    ''' copying the values that must move into it and removing their old row. Only columns 0 to 3
    ''' are copied, as formatted text. The first row cannot move up and the last row cannot move
    ''' down.
    ''' </summary>
    Private Sub GrigliaColazione_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrigliaColazione.MouseUp
        On Error Resume Next
        Dim CellaCorrente As Point
        Dim RigaSelezionata As Integer
        Dim Categoria, Codice, Descrizione, Tipologia As String

        On Error GoTo 0

        CellaCorrente = GrigliaColazione.CurrentCellAddress

        If CellaCorrente.X = 5 Then
            RigaSelezionata = GrigliaColazione.CurrentRow.Index
            If RigaSelezionata > 0 Then
                ' Example with rows A, B, C and C current (index 2): a blank goes in at 1, giving
                ' A, _, B, C; C is read from index 3 and removed, leaving A, _, B; C is written
                ' into index 1, giving A, C, B.
                GrigliaColazione.Rows.Insert(RigaSelezionata - 1, 1)
                Codice = GrigliaColazione.Rows(RigaSelezionata + 1).Cells(0).FormattedValue
                Descrizione = GrigliaColazione.Rows(RigaSelezionata + 1).Cells(1).FormattedValue
                Categoria = GrigliaColazione.Rows(RigaSelezionata + 1).Cells(2).FormattedValue
                Tipologia = GrigliaColazione.Rows(RigaSelezionata + 1).Cells(3).FormattedValue
                GrigliaColazione.Rows.RemoveAt(RigaSelezionata + 1)
                GrigliaColazione.Rows(RigaSelezionata - 1).Cells(0).Value = Codice
                GrigliaColazione.Rows(RigaSelezionata - 1).Cells(1).Value = Descrizione
                GrigliaColazione.Rows(RigaSelezionata - 1).Cells(2).Value = Categoria
                GrigliaColazione.Rows(RigaSelezionata - 1).Cells(3).Value = Tipologia
                Modificato = True
            End If
        End If

        CellaCorrente = GrigliaColazione.CurrentCellAddress

        If CellaCorrente.X = 6 Then
            RigaSelezionata = GrigliaColazione.CurrentRow.Index
            If RigaSelezionata < GrigliaColazione.RowCount - 1 Then
                ' Moving down brings the next row above the current one. Example with A, B, C and
                ' A current (index 0): a blank at 0 gives _, A, B, C; B is read from index 2 and
                ' removed, giving _, A, C; B fills index 0, giving B, A, C.
                GrigliaColazione.Rows.Insert(RigaSelezionata, 1)
                Codice = GrigliaColazione.Rows(RigaSelezionata + 2).Cells(0).FormattedValue
                Descrizione = GrigliaColazione.Rows(RigaSelezionata + 2).Cells(1).FormattedValue
                Categoria = GrigliaColazione.Rows(RigaSelezionata + 2).Cells(2).FormattedValue
                Tipologia = GrigliaColazione.Rows(RigaSelezionata + 2).Cells(3).FormattedValue
                GrigliaColazione.Rows.RemoveAt(RigaSelezionata + 2)
                GrigliaColazione.Rows(RigaSelezionata).Cells(0).Value = Codice
                GrigliaColazione.Rows(RigaSelezionata).Cells(1).Value = Descrizione
                GrigliaColazione.Rows(RigaSelezionata).Cells(2).Value = Categoria
                GrigliaColazione.Rows(RigaSelezionata).Cells(3).Value = Tipologia
                Modificato = True
            End If
        End If

        GrigliaColazione.ClearSelection()

    End Sub

    ''' <summary>
    ''' Clears any selection as soon as it forms, so rows never stay highlighted; the handlers find
    ''' their row through the current cell, not through the selection.
    ''' </summary>
    Private Sub GrigliaColazione_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaColazione.SelectionChanged
        GrigliaColazione.ClearSelection()
    End Sub


    ''' <summary>
    ''' Same rebuild as the breakfast grid, for lunch, with the same column order (0 code, 1
    ''' description, 2 category, 3 hidden type, 4 Apri, 5 up, 6 down, 7 delete) that the lunch
    ''' handlers and the save code address by index.
    ''' </summary>
    Public Sub DimensionaGrigliaPranzo()
        GrigliaPranzo.Visible = False
        GrigliaPranzo.DataSource = Nothing
        GrigliaPranzo.RowCount = 1
        GrigliaPranzo.CurrentCell = Nothing
        GrigliaPranzo.ColumnCount = 0
        GrigliaPranzo.Refresh()


        Dim ImgColumn As DataGridViewImageColumn
        Dim ButtonColumn, ImmaginePiu, ImmagineMeno As DataGridViewButtonColumn


        Dim collonnaTMPCodice As New DataGridViewTextBoxColumn
        collonnaTMPCodice.HeaderText = " "
        collonnaTMPCodice.Width = 50

        Dim CollonnaTMPDescrizione As New DataGridViewTextBoxColumn
        CollonnaTMPDescrizione.HeaderText = " "
        CollonnaTMPDescrizione.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Dim CollonnaTMPCategoria As New DataGridViewTextBoxColumn
        CollonnaTMPCategoria.HeaderText = " "
        CollonnaTMPCategoria.Width = 100

        Dim CollonnaTMPTipologia As New DataGridViewTextBoxColumn
        CollonnaTMPTipologia.HeaderText = " "
        CollonnaTMPTipologia.Width = 80


        ButtonColumn = New DataGridViewButtonColumn()
        ButtonColumn.Text = "Apri"
        ButtonColumn.DefaultCellStyle.Font = New Font("Verdana", 8, FontStyle.Regular)
        ButtonColumn.DefaultCellStyle.ForeColor = Color.FromArgb(64, 64, 64)
        ButtonColumn.DataPropertyName = ""
        ButtonColumn.UseColumnTextForButtonValue = True
        ButtonColumn.HeaderText = ""
        ButtonColumn.Name = ""
        ButtonColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ButtonColumn.Width = 40

        ImmagineMeno = New DataGridViewButtonColumn()
        ImmagineMeno.Text = "↑"
        ImmagineMeno.DefaultCellStyle.Font = New Font("Verdana", 8, FontStyle.Regular)
        ImmagineMeno.DefaultCellStyle.ForeColor = Color.FromArgb(64, 64, 64)
        ImmagineMeno.DataPropertyName = ""
        ImmagineMeno.UseColumnTextForButtonValue = True
        ImmagineMeno.HeaderText = ""
        ImmagineMeno.Name = ""
        ImmagineMeno.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ImmagineMeno.Width = 20

        ImmaginePiu = New DataGridViewButtonColumn()
        ImmaginePiu.Text = "↓"
        ImmaginePiu.DefaultCellStyle.Font = New Font("Verdana", 8, FontStyle.Regular)
        ImmaginePiu.DefaultCellStyle.ForeColor = Color.FromArgb(64, 64, 64)
        ImmaginePiu.DataPropertyName = ""
        ImmaginePiu.UseColumnTextForButtonValue = True
        ImmaginePiu.HeaderText = ""
        ImmaginePiu.Name = ""
        ImmaginePiu.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ImmaginePiu.Width = 20

        ImgColumn = New DataGridViewImageColumn()
        ImgColumn.Image = PulsantePerImmagine.Image
        ImgColumn.Width = 25
        ImgColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        GrigliaPranzo.Columns.Insert(0, collonnaTMPCodice)
        GrigliaPranzo.Columns.Insert(1, CollonnaTMPDescrizione)
        GrigliaPranzo.Columns.Insert(2, CollonnaTMPCategoria)
        GrigliaPranzo.Columns.Insert(3, CollonnaTMPTipologia)
        GrigliaPranzo.Columns.Insert(4, ButtonColumn)
        GrigliaPranzo.Columns.Insert(5, ImmagineMeno)
        GrigliaPranzo.Columns.Insert(6, ImmaginePiu)
        GrigliaPranzo.Columns.Insert(7, ImgColumn)

        GrigliaPranzo.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaPranzo.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaPranzo.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaPranzo.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaPranzo.Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaPranzo.Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaPranzo.Columns(6).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaPranzo.Columns(7).SortMode = DataGridViewColumnSortMode.NotSortable

        ' As for breakfast, the type column stays in the row and in the saved data but is hidden.
        GrigliaPranzo.Columns(3).Visible = False

        GrigliaPranzo.Visible = True
        GrigliaPranzo.ClearSelection()

    End Sub

    ''' <summary>
    ''' Lunch counterpart of the breakfast add handler: empties the global search fields, opens a
    ''' fresh search dialog and appends the chosen article unless its code is already in the lunch
    ''' grid.
    ''' </summary>
    Private Sub AggiungiAPranzo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AggiungiAPranzo.Click
        'Chiamiamo la form F_CercaArticoli 
        On Error Resume Next

        CodiceArticoloRicerca = ""
        DescrizioneArticoloRicerca = ""
        CategoriaArticoloRicerca = ""
        TipologiaArticoloRicerca = ""

        F_CercaArticoli.Dispose()
        F_CercaArticoli.ShowDialog()

        If CodiceArticoloRicerca <> "" Then
            If EsistenzaArticoloInGriglia(CodiceArticoloRicerca, "Pranzo") = False Then
                GrigliaPranzo.Rows.Add()
                GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(0).Value = CodiceArticoloRicerca
                GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(1).Value = DescrizioneArticoloRicerca
                GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(2).Value = CategoriaArticoloRicerca
                GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(3).Value = TipologiaArticoloRicerca
                Modificato = True
            Else
                MsgBox("Articolo già inserito, impossibile aggiungere!", MsgBoxStyle.Critical)
            End If
        End If
        GrigliaPranzo.ClearSelection()
        On Error GoTo 0
    End Sub

    Private Sub GrigliaPranzo_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrigliaPranzo.CellMouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Hand cursor over the lunch action columns 4 to 7.
    ''' </summary>
    Private Sub GrigliaPranzo_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrigliaPranzo.CellMouseMove
        If e.ColumnIndex = 4 Or e.ColumnIndex = 5 Or e.ColumnIndex = 6 Or e.ColumnIndex = 7 Then
            Me.Cursor = Cursors.Hand
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Lunch version of the click actions: column 7 deletes the current row after confirmation,
    ''' column 4 opens the article card for the code in column 0.
    ''' </summary>
    Private Sub GrigliaPranzo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaPranzo.Click
        On Error Resume Next
        Dim CellaCorrente As Point

        CellaCorrente = GrigliaPranzo.CurrentCellAddress

        If CellaCorrente.X = 7 Then
            GrigliaPranzo.Rows(GrigliaPranzo.CurrentRow.Index).Selected = True
            If MsgBox("Cancellare l'articolo selezionato?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                GrigliaPranzo.Rows.RemoveAt(GrigliaPranzo.CurrentRow.Index)
                Modificato = True
            Else
                Exit Sub
            End If
            GrigliaPranzo.ClearSelection()

        End If

        CellaCorrente = GrigliaPranzo.CurrentCellAddress

        If CellaCorrente.X = 4 Then
            g_CodiceArticolo = GrigliaPranzo.Rows(GrigliaPranzo.CurrentRow.Index).Cells(0).FormattedValue
            If g_CodiceArticolo <> "" Then
                Me.Cursor = Cursors.WaitCursor
                F_SchedaArticolo.Dispose()
                F_SchedaArticolo.ShowDialog()
                Me.Cursor = Cursors.Default
            End If
            GrigliaPranzo.ClearSelection()
        End If
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Lunch version of the up/down move with the same insert, copy and remove steps: a row at
    ''' index r moving up lands at r - 1 and the row that was there moves to r.
    ''' </summary>
    Private Sub GrigliaPranzo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrigliaPranzo.MouseUp
        On Error Resume Next
        Dim CellaCorrente As Point
        Dim RigaSelezionata As Integer
        Dim Categoria, Codice, Descrizione, Tipologia As String

        On Error GoTo 0

        CellaCorrente = GrigliaPranzo.CurrentCellAddress

        If CellaCorrente.X = 5 Then
            RigaSelezionata = GrigliaPranzo.CurrentRow.Index
            If RigaSelezionata > 0 Then
                GrigliaPranzo.Rows.Insert(RigaSelezionata - 1, 1)
                Codice = GrigliaPranzo.Rows(RigaSelezionata + 1).Cells(0).FormattedValue
                Descrizione = GrigliaPranzo.Rows(RigaSelezionata + 1).Cells(1).FormattedValue
                Categoria = GrigliaPranzo.Rows(RigaSelezionata + 1).Cells(2).FormattedValue
                Tipologia = GrigliaPranzo.Rows(RigaSelezionata + 1).Cells(3).FormattedValue
                GrigliaPranzo.Rows.RemoveAt(RigaSelezionata + 1)
                GrigliaPranzo.Rows(RigaSelezionata - 1).Cells(0).Value = Codice
                GrigliaPranzo.Rows(RigaSelezionata - 1).Cells(1).Value = Descrizione
                GrigliaPranzo.Rows(RigaSelezionata - 1).Cells(2).Value = Categoria
                GrigliaPranzo.Rows(RigaSelezionata - 1).Cells(3).Value = Tipologia
                Modificato = True
            End If
        End If

        CellaCorrente = GrigliaPranzo.CurrentCellAddress

        If CellaCorrente.X = 6 Then
            RigaSelezionata = GrigliaPranzo.CurrentRow.Index
            If RigaSelezionata < GrigliaPranzo.RowCount - 1 Then
                GrigliaPranzo.Rows.Insert(RigaSelezionata, 1)
                Codice = GrigliaPranzo.Rows(RigaSelezionata + 2).Cells(0).FormattedValue
                Descrizione = GrigliaPranzo.Rows(RigaSelezionata + 2).Cells(1).FormattedValue
                Categoria = GrigliaPranzo.Rows(RigaSelezionata + 2).Cells(2).FormattedValue
                Tipologia = GrigliaPranzo.Rows(RigaSelezionata + 2).Cells(3).FormattedValue
                GrigliaPranzo.Rows.RemoveAt(RigaSelezionata + 2)
                GrigliaPranzo.Rows(RigaSelezionata).Cells(0).Value = Codice
                GrigliaPranzo.Rows(RigaSelezionata).Cells(1).Value = Descrizione
                GrigliaPranzo.Rows(RigaSelezionata).Cells(2).Value = Categoria
                GrigliaPranzo.Rows(RigaSelezionata).Cells(3).Value = Tipologia
                Modificato = True
            End If
        End If

        GrigliaPranzo.ClearSelection()

    End Sub

    ''' <summary>
    ''' Keeps the lunch grid free of highlighted rows, as for breakfast.
    ''' </summary>
    Private Sub GrigliaPranzo_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaPranzo.SelectionChanged
        GrigliaPranzo.ClearSelection()
    End Sub


    ''' <summary>
    ''' Same rebuild for the dinner grid; column positions must match the dinner handlers and the
    ''' dinner part of the save batch.
    ''' </summary>
    Public Sub DimensionaGrigliaCena()
        GrigliaCena.Visible = False
        GrigliaCena.DataSource = Nothing
        GrigliaCena.RowCount = 1
        GrigliaCena.CurrentCell = Nothing
        GrigliaCena.ColumnCount = 0
        GrigliaCena.Refresh()


        Dim ImgColumn As DataGridViewImageColumn
        Dim ButtonColumn, ImmaginePiu, ImmagineMeno As DataGridViewButtonColumn


        Dim collonnaTMPCodice As New DataGridViewTextBoxColumn
        collonnaTMPCodice.HeaderText = " "
        collonnaTMPCodice.Width = 50

        Dim CollonnaTMPDescrizione As New DataGridViewTextBoxColumn
        CollonnaTMPDescrizione.HeaderText = " "
        CollonnaTMPDescrizione.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Dim CollonnaTMPCategoria As New DataGridViewTextBoxColumn
        CollonnaTMPCategoria.HeaderText = " "
        CollonnaTMPCategoria.Width = 100

        Dim CollonnaTMPTipologia As New DataGridViewTextBoxColumn
        CollonnaTMPTipologia.HeaderText = " "
        CollonnaTMPTipologia.Width = 80


        ButtonColumn = New DataGridViewButtonColumn()
        ButtonColumn.Text = "Apri"
        ButtonColumn.DefaultCellStyle.Font = New Font("Verdana", 8, FontStyle.Regular)
        ButtonColumn.DefaultCellStyle.ForeColor = Color.FromArgb(64, 64, 64)
        ButtonColumn.DataPropertyName = ""
        ButtonColumn.UseColumnTextForButtonValue = True
        ButtonColumn.HeaderText = ""
        ButtonColumn.Name = ""
        ButtonColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ButtonColumn.Width = 40

        ImmagineMeno = New DataGridViewButtonColumn()
        ImmagineMeno.Text = "↑"
        ImmagineMeno.DefaultCellStyle.Font = New Font("Verdana", 8, FontStyle.Regular)
        ImmagineMeno.DefaultCellStyle.ForeColor = Color.FromArgb(64, 64, 64)
        ImmagineMeno.DataPropertyName = ""
        ImmagineMeno.UseColumnTextForButtonValue = True
        ImmagineMeno.HeaderText = ""
        ImmagineMeno.Name = ""
        ImmagineMeno.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ImmagineMeno.Width = 20

        ImmaginePiu = New DataGridViewButtonColumn()
        ImmaginePiu.Text = "↓"
        ImmaginePiu.DefaultCellStyle.Font = New Font("Verdana", 8, FontStyle.Regular)
        ImmaginePiu.DefaultCellStyle.ForeColor = Color.FromArgb(64, 64, 64)
        ImmaginePiu.DataPropertyName = ""
        ImmaginePiu.UseColumnTextForButtonValue = True
        ImmaginePiu.HeaderText = ""
        ImmaginePiu.Name = ""
        ImmaginePiu.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ImmaginePiu.Width = 20


        ImgColumn = New DataGridViewImageColumn()
        ImgColumn.Image = PulsantePerImmagine.Image
        ImgColumn.Width = 25
        ImgColumn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter


        GrigliaCena.Columns.Insert(0, collonnaTMPCodice)
        GrigliaCena.Columns.Insert(1, CollonnaTMPDescrizione)
        GrigliaCena.Columns.Insert(2, CollonnaTMPCategoria)
        GrigliaCena.Columns.Insert(3, CollonnaTMPTipologia)
        GrigliaCena.Columns.Insert(4, ButtonColumn)
        GrigliaCena.Columns.Insert(5, ImmagineMeno)
        GrigliaCena.Columns.Insert(6, ImmaginePiu)
        GrigliaCena.Columns.Insert(7, ImgColumn)

        GrigliaCena.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaCena.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaCena.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaCena.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaCena.Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaCena.Columns(5).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaCena.Columns(6).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaCena.Columns(7).SortMode = DataGridViewColumnSortMode.NotSortable

        GrigliaCena.Columns(3).Visible = False

        GrigliaCena.Visible = True
        GrigliaCena.ClearSelection()

    End Sub

    ''' <summary>
    ''' Dinner counterpart of the add handler: a fresh search dialog, an empty code when nothing is
    ''' chosen, and a duplicate check limited to the dinner grid.
    ''' </summary>
    Private Sub AggiungiACena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AggiungiACena.Click
        'Chiamiamo la form F_CercaArticoli 
        On Error Resume Next

        CodiceArticoloRicerca = ""
        DescrizioneArticoloRicerca = ""
        CategoriaArticoloRicerca = ""
        TipologiaArticoloRicerca = ""

        F_CercaArticoli.Dispose()
        F_CercaArticoli.ShowDialog()

        If CodiceArticoloRicerca <> "" Then
            If EsistenzaArticoloInGriglia(CodiceArticoloRicerca, "Cena") = False Then
                GrigliaCena.Rows.Add()
                GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(0).Value = CodiceArticoloRicerca
                GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(1).Value = DescrizioneArticoloRicerca
                GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(2).Value = CategoriaArticoloRicerca
                GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(3).Value = TipologiaArticoloRicerca
                Modificato = True
            Else
                MsgBox("Articolo già inserito, impossibile aggiungere!", MsgBoxStyle.Critical)
            End If
        End If
        GrigliaCena.ClearSelection()
        On Error GoTo 0
    End Sub

    Private Sub GrigliaCena_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrigliaCena.CellMouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Hand cursor over the dinner action columns 4 to 7.
    ''' </summary>
    Private Sub GrigliaCena_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrigliaCena.CellMouseMove
        If e.ColumnIndex = 4 Or e.ColumnIndex = 5 Or e.ColumnIndex = 6 Or e.ColumnIndex = 7 Then
            Me.Cursor = Cursors.Hand
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Dinner version of the click actions: delete on column 7 after confirmation, article card on
    ''' column 4.
    ''' </summary>
    Private Sub GrigliaCena_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaCena.Click
        On Error Resume Next
        Dim CellaCorrente As Point

        CellaCorrente = GrigliaCena.CurrentCellAddress

        If CellaCorrente.X = 7 Then
            GrigliaCena.Rows(GrigliaCena.CurrentRow.Index).Selected = True
            If MsgBox("Cancellare l'articolo selezionato?", MsgBoxStyle.YesNo + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2) = MsgBoxResult.Yes Then
                GrigliaCena.Rows.RemoveAt(GrigliaCena.CurrentRow.Index)
                Modificato = True
            Else
                Exit Sub
            End If
            GrigliaCena.ClearSelection()

        End If

        CellaCorrente = GrigliaCena.CurrentCellAddress

        If CellaCorrente.X = 4 Then
            g_CodiceArticolo = GrigliaCena.Rows(GrigliaCena.CurrentRow.Index).Cells(0).FormattedValue
            If g_CodiceArticolo <> "" Then
                Me.Cursor = Cursors.WaitCursor
                F_SchedaArticolo.Dispose()
                F_SchedaArticolo.ShowDialog()
                Me.Cursor = Cursors.Default
            End If
            GrigliaCena.ClearSelection()
        End If
        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Dinner version of the move: moving down at index r brings the row from r + 1 to r and pushes
    ''' the current row to r + 1; the last row cannot move down.
    ''' </summary>
    Private Sub GrigliaCena_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrigliaCena.MouseUp
        On Error Resume Next
        Dim CellaCorrente As Point
        Dim RigaSelezionata As Integer
        Dim Categoria, Codice, Descrizione, Tipologia As String

        On Error GoTo 0

        CellaCorrente = GrigliaCena.CurrentCellAddress

        If CellaCorrente.X = 5 Then
            RigaSelezionata = GrigliaCena.CurrentRow.Index
            If RigaSelezionata > 0 Then
                GrigliaCena.Rows.Insert(RigaSelezionata - 1, 1)
                Codice = GrigliaCena.Rows(RigaSelezionata + 1).Cells(0).FormattedValue
                Descrizione = GrigliaCena.Rows(RigaSelezionata + 1).Cells(1).FormattedValue
                Categoria = GrigliaCena.Rows(RigaSelezionata + 1).Cells(2).FormattedValue
                Tipologia = GrigliaCena.Rows(RigaSelezionata + 1).Cells(3).FormattedValue
                GrigliaCena.Rows.RemoveAt(RigaSelezionata + 1)
                GrigliaCena.Rows(RigaSelezionata - 1).Cells(0).Value = Codice
                GrigliaCena.Rows(RigaSelezionata - 1).Cells(1).Value = Descrizione
                GrigliaCena.Rows(RigaSelezionata - 1).Cells(2).Value = Categoria
                GrigliaCena.Rows(RigaSelezionata - 1).Cells(3).Value = Tipologia
                Modificato = True
            End If
        End If

        CellaCorrente = GrigliaCena.CurrentCellAddress

        If CellaCorrente.X = 6 Then
            RigaSelezionata = GrigliaCena.CurrentRow.Index
            If RigaSelezionata < GrigliaCena.RowCount - 1 Then
                GrigliaCena.Rows.Insert(RigaSelezionata, 1)
                Codice = GrigliaCena.Rows(RigaSelezionata + 2).Cells(0).FormattedValue
                Descrizione = GrigliaCena.Rows(RigaSelezionata + 2).Cells(1).FormattedValue
                Categoria = GrigliaCena.Rows(RigaSelezionata + 2).Cells(2).FormattedValue
                Tipologia = GrigliaCena.Rows(RigaSelezionata + 2).Cells(3).FormattedValue
                GrigliaCena.Rows.RemoveAt(RigaSelezionata + 2)
                GrigliaCena.Rows(RigaSelezionata).Cells(0).Value = Codice
                GrigliaCena.Rows(RigaSelezionata).Cells(1).Value = Descrizione
                GrigliaCena.Rows(RigaSelezionata).Cells(2).Value = Categoria
                GrigliaCena.Rows(RigaSelezionata).Cells(3).Value = Tipologia
                Modificato = True
            End If
        End If

        GrigliaCena.ClearSelection()

    End Sub

    ''' <summary>
    ''' Keeps the dinner grid free of highlighted rows.
    ''' </summary>
    Private Sub GrigliaCena_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaCena.SelectionChanged
        GrigliaCena.ClearSelection()
    End Sub

    ''' <summary>
    ''' Edits to the general notes mark the menu modified; changes made by code fire this too, which
    ''' is why loading and clearing reset Modificato afterwards.
    ''' </summary>
    Private Sub Annotazioni_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Annotazioni.TextChanged
        Modificato = True
    End Sub

    ''' <summary>
    ''' Colours the status label (green for Online, red for Offline, grey for any other text) and
    ''' marks the menu modified, since the status is saved on every row.
    ''' </summary>
    Private Sub Stato_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Stato.SelectedIndexChanged
        Select Case Stato.Text
            Case "Online"
                LabelStato.ForeColor = Color.Green
            Case "Offline"
                LabelStato.ForeColor = Color.Red
            Case Else
                LabelStato.ForeColor = Color.Gray
        End Select
        Modificato = True
    End Sub

    ''' <summary>
    ''' Returns True as soon as one row of the home form's orders grid has, in column 2, a date
    ''' equal to the menu date; an empty grid or no match gives False. The answer depends on what
    ''' that grid holds at the moment, not on a database query.
    ''' </summary>
    Public Function ComandePresenti() As Boolean
        Dim Risultato As Boolean = False
        Dim i As Integer

        For i = 0 To F_Home.GrigliaComande.RowCount - 1
            ' DateValue parses the displayed text and keeps only the date part, so a time in the
            ' text does not prevent a match; the text must read as a date.
            If DateValue(F_Home.GrigliaComande.Rows(i).Cells(2).FormattedValue) = DataMenu.Value.Date Then
                Risultato = True
                Exit For
            End If
        Next
        Return Risultato
    End Function


    ''' <summary>
    ''' Looks for a code in column 0 of the grid named by GrigliaTMP ('Colazione', 'Pranzo' or
    ''' 'Cena') and stops at the first match; any other name, or an empty grid, gives False. The
    ''' comparison uses the cell's formatted text.
    ''' </summary>
    Public Function EsistenzaArticoloInGriglia(ByVal CodiceTMP As String, ByVal GrigliaTMP As String) As Boolean
        Dim Risultato As Boolean = False
        Dim i As Integer

        Select Case GrigliaTMP
            Case "Colazione"
                For i = 0 To GrigliaColazione.RowCount - 1
                    If GrigliaColazione.Rows(i).Cells(0).FormattedValue = CodiceTMP Then
                        Risultato = True
                        Exit For
                    End If
                Next
            Case "Pranzo"
                For i = 0 To GrigliaPranzo.RowCount - 1
                    If GrigliaPranzo.Rows(i).Cells(0).FormattedValue = CodiceTMP Then
                        Risultato = True
                        Exit For
                    End If
                Next
            Case "Cena"
                For i = 0 To GrigliaCena.RowCount - 1
                    If GrigliaCena.Rows(i).Cells(0).FormattedValue = CodiceTMP Then
                        Risultato = True
                        Exit For
                    End If
                Next
            Case Else

        End Select

        Return Risultato
    End Function

    ''' <summary>
    ''' Replaces the breakfast grid with the breakfast items of another date chosen in the calendar
    ''' dialog, keeping their saved order. Notes and status are not copied, and the copy lives only
    ''' in the grid until saved, hence Modificato is set at the end.
    ''' </summary>
    Private Sub InserisciArticoliDelColazione_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles InserisciArticoliDelColazione.LinkClicked
        Dim Comando As New OleDb.OleDbCommand
        Dim Reader As OleDb.OleDbDataReader


        On Error Resume Next
        ' Default proposed to the calendar: the day before the menu date, so a menu for day N
        ' suggests day N - 1. The value is read back from g_DataSelezionata after the dialog
        ' closes.
        g_DataSelezionata = DateAdd(DateInterval.Day, -1, DataMenu.Value.Date)
        F_Calendario.ShowDialog()
        On Error GoTo 0

        ' If the returned value does not pass IsDateBratevia, the grid is left exactly as it was.
        If IsDateBratevia(g_DataSelezionata) = False Then
            Exit Sub
        End If

        ' The grid is rebuilt empty before reading, so the copied items replace the current
        ' breakfast items instead of being added; a source date without breakfast rows leaves the
        ' grid empty.
        DimensionaGrigliaColazione()

        g_Comando = "Select * from TabellaMenu where Data = datevalue('" & g_DataSelezionata & "') and Tipo = 'Colazione' ORDER BY Ordine"

        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Reader = Comando.ExecuteReader()
        If Reader.HasRows = True Then
            While Reader.Read
                GrigliaColazione.Rows.Add()
                GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(0).Value = Reader("Codice")
                GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(1).Value = Reader("Descrizione")
                GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(2).Value = Reader("Categoria")
                GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(3).Value = Reader("Tipologia")
            End While
        End If
        Reader.Close()
        GrigliaColazione.ClearSelection()
        Modificato = True

    End Sub

    ''' <summary>
    ''' Lunch copy from another date: same calendar default of the previous day, same check, and the
    ''' lunch grid is emptied and refilled with that date's Pranzo rows in Ordine order.
    ''' </summary>
    Private Sub InserisciArticoliDelPranzo_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles InserisciArticoliDelPranzo.LinkClicked
        Dim Comando As New OleDb.OleDbCommand
        Dim Reader As OleDb.OleDbDataReader

        On Error Resume Next
        g_DataSelezionata = DateAdd(DateInterval.Day, -1, DataMenu.Value.Date)
        F_Calendario.ShowDialog()
        On Error GoTo 0

        If IsDateBratevia(g_DataSelezionata) = False Then
            Exit Sub
        End If

        ' Emptying first means the lunch items shown now are replaced, not merged.
        DimensionaGrigliaPranzo()

        g_Comando = "Select * from TabellaMenu where Data = datevalue('" & g_DataSelezionata & "') and Tipo = 'Pranzo' ORDER BY Ordine"

        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Reader = Comando.ExecuteReader()
        If Reader.HasRows = True Then
            While Reader.Read
                GrigliaPranzo.Rows.Add()
                GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(0).Value = Reader("Codice")
                GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(1).Value = Reader("Descrizione")
                GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(2).Value = Reader("Categoria")
                GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(3).Value = Reader("Tipologia")
            End While
        End If
        Reader.Close()
        GrigliaPranzo.ClearSelection()
        Modificato = True

    End Sub

    ''' <summary>
    ''' Dinner copy from another date, following the same steps with Tipo 'Cena'; only the dinner
    ''' grid changes.
    ''' </summary>
    Private Sub InserisciArticoliDelCena_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles InserisciArticoliDelCena.LinkClicked
        Dim Comando As New OleDb.OleDbCommand
        Dim Reader As OleDb.OleDbDataReader

        On Error Resume Next
        g_DataSelezionata = DateAdd(DateInterval.Day, -1, DataMenu.Value.Date)
        F_Calendario.ShowDialog()
        On Error GoTo 0

        If IsDateBratevia(g_DataSelezionata) = False Then
            Exit Sub
        End If


        DimensionaGrigliaCena()

        g_Comando = "Select * from TabellaMenu where Data = datevalue('" & g_DataSelezionata & "') and Tipo = 'Cena' ORDER BY Ordine"

        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Reader = Comando.ExecuteReader()
        If Reader.HasRows = True Then
            While Reader.Read
                GrigliaCena.Rows.Add()
                GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(0).Value = Reader("Codice")
                GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(1).Value = Reader("Descrizione")
                GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(2).Value = Reader("Categoria")
                GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(3).Value = Reader("Tipologia")
            End While
        End If
        Reader.Close()
        GrigliaCena.ClearSelection()
        Modificato = True

    End Sub

    ''' <summary>
    ''' Prints lunch and dinner for the current date. Unsaved edits are offered for saving first,
    ''' then the previous preview form is disposed and the globals for date, print type
    ''' ('PranzoCena') and report ('MenuCompleto') are set before Show opens a new instance. Show is
    ''' not modal, so the wait cursor covers only the opening of the preview.
    ''' </summary>
    Private Sub PranzoCenaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PranzoCenaToolStripMenuItem.Click
        If Modificato = True Then
            If VerificaModificato() = False Then
                Exit Sub
            End If
        End If
        F_AnteprimaDiStampa.Dispose()
        ' DateValue keeps only the date part of the picker value.
        g_DataPerStampaTMP = DateValue(DataMenu.Value.Date)

        Cursor = Cursors.WaitCursor
        g_TipoStampaMenu = "PranzoCena"
        g_ReportStampa = "MenuCompleto"
        F_AnteprimaDiStampa.Show()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Prints breakfast for the current date, with the same save prompt and the same sequence as
    ''' the lunch and dinner print, but with print type 'Colazione'.
    ''' </summary>
    Private Sub ColazioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColazioneToolStripMenuItem.Click
        If Modificato = True Then
            If VerificaModificato() = False Then
                Exit Sub
            End If
        End If
        F_AnteprimaDiStampa.Dispose()
        g_DataPerStampaTMP = DateValue(DataMenu.Value.Date)

        Cursor = Cursors.WaitCursor
        g_TipoStampaMenu = "Colazione"
        g_ReportStampa = "MenuCompleto"
        F_AnteprimaDiStampa.Show()
        Cursor = Cursors.Default
    End Sub

End Class
