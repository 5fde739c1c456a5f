' Saves, creates and deletes the guest record shown on this form, and tracks edits to its fields.
' On save, required fields are validated and the daily stay grid is reconciled with the dates. The
' handler then picks an UPDATE or an INSERT on TabellaOspiti by checking whether a row with the
' current Indice exists, reads back the new Indice after an insert, and saves the grid. The change
' handlers set the shared flags Modificato and AggiornamentoDettaglioNecessario, which the save
' and new-guest handlers read. The date handlers keep departure at least one day after arrival.
Partial Public Class F_SchedaOspite
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The order matters: required fields, grid commit, demo limit and confirmation come first,
    ''' then grid reconciliation, identification code, the guest row, the grid, and last the related
    ''' tables. Any runtime error jumps to ErroreSalvaOspite.
    ''' </summary>
    Private Sub SalvaOspite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SalvaOspite.Click
        On Error GoTo ErroreSalvaOspite

        Dim Comando As New OleDb.OleDbCommand()
        Dim RdOspite As OleDb.OleDbDataReader
        Dim RdIndice As OleDb.OleDbDataReader
        Dim Indice As Integer
        Dim NuovoInserimento As Boolean
        Dim ModificaNumeroCamera As Boolean


        ModificaNumeroCamera = False

        ' Trim makes a field of only spaces count as empty, so "   " is rejected like "".
        If Trim(Me.Denominazione.Text) = "" Then
            MsgBox("Attenzione, valorizzare correttamente la denominazione!", MsgBoxStyle.Critical)
            Me.Denominazione.Focus()
            Exit Sub
        End If

        If Trim(Me.NumeroAdulti.Text) = "" Then
            MsgBox("Attenzione, valorizzare correttamente il numero di persone!", MsgBoxStyle.Critical)
            Me.NumeroAdulti.Focus()
            Exit Sub
        End If

        If Trim(Me.NumeroCamera.Text) = "" Then
            MsgBox("Attenzione, valorizzare correttamente il numero della camera!", MsgBoxStyle.Critical)
            Me.NumeroCamera.Focus()
            Exit Sub
        End If

        ' Setting CurrentCell ends any edit in progress, so a value still being typed in a grid
        ' cell is committed before the grid is checked and saved.
        If Me.GrigliaDettaglio.RowCount > 0 Then
            Me.GrigliaDettaglio.Focus()
            Me.GrigliaDettaglio.CurrentCell = Me.GrigliaDettaglio.Item(0, Me.GrigliaDettaglio.RowCount - 1)
        End If


        If DichiarazioniGenerali.g_LimitiDemoRaggiunti = True Then
            MsgBox("Limiti della versione dimostrativa raggiunti. Per poter inserire e/o modificare dati è necessario acquistare la licenza d'uso.", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Val of a blank or non-numeric Indice gives 0, which marks a new guest; only existing
        ' guests are asked for confirmation, unless NoMSGConfermaOperazione suppresses it.
        If Not Val(Me.Indice.Text) = 0 Then
            If Not NoMSGConfermaOperazione Then
                If MsgBox("Attenzione salvare le modifiche apportate all'ospite selezionato?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
        End If

        ' Compares the dates loaded from the database (held as text in
        ' DataArrivoDB/DataPartenzaDB) with the pickers. Example: stored 10→14 and pickers 10→16
        ' call AggiungiGiorni, and 10→12 calls RimuoviGiorni. A changed arrival or an unchanged
        ' departure falls to the else branch, which rebuilds the detail only if a tracked field
        ' changed and the user agrees.
        If Val(Me.Indice.Text) > 0 Then
            If DateValue(Me.DataArrivoDB.Text) = Me.DataArrivo.Value.Date And Me.DataPartenza.Value.Date > DateValue(Me.DataPartenzaDB.Text) Then
                AggiungiGiorni()

            ElseIf DateValue(Me.DataArrivoDB.Text) = Me.DataArrivo.Value.Date And Me.DataPartenza.Value.Date < DateValue(Me.DataPartenzaDB.Text) Then
                RimuoviGiorni()

            Else
                If AggiornamentoDettaglioNecessario Then
                    If MsgBox("Attenzione, aggiornare il dettaglio giornaliero del soggiorno?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then
                        InserisciDatiGrigliaDettaglio()
                    End If
                End If
            End If
        End If

        Me.Cursor = Cursors.WaitCursor

        ' An empty grid, as for a new guest, is filled from the form fields before saving.
        If Me.GrigliaDettaglio.RowCount = 0 Then
            InserisciDatiGrigliaDettaglio()
        End If


        ' DefaultButton2 makes "No" the default, so pressing Enter cancels the save when the grid
        ' looks inconsistent.
        If SelezioniErrateInGrigliaDettaglio() = True Then
            If MsgBox("Attenzione, potrebbero esserci delle incongruenze nel dettaglio del soggiorno, procedere ugualmente?", MsgBoxStyle.Exclamation + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.No Then
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End If


        ' A code is generated only when the field is empty, so an existing guest keeps its code.
        If Me.CodiceIdentificativo.Text = "" Then
            Me.CodiceIdentificativo.Text = CalcolaCodiceIdentificativo()

        End If

        ' The field is cleared so that the next save attempt sees it empty and calls
        ' CalcolaCodiceIdentificativo again.
        If GenerazioneCodiceIdentificativoOspiteNonRiuscita = True Then
            Me.CodiceIdentificativo.Text = ""
            MsgBox("Attenzione, si sono verificati dei problemi durante la generazione del codice identificativo dell'ospite. Ritentare in un secondo momento!", MsgBoxStyle.Critical)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        If Me.CodiceIdentificativo.Text = "" Then
            MsgBox("Attenzione, codice identificativo ospite mancante!", MsgBoxStyle.Critical)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If


        ' Only an existing guest whose room text differs from the stored one counts as a room
        ' change; the old value in NumeroCameraSuDB is still needed by
        ' RiallineaNumeroCameraInTabelle after the save.
        If Not Val(Me.Indice.Text) = 0 And Not Me.NumeroCamera.Text = Me.NumeroCameraSuDB.Text Then ModificaNumeroCamera = True


        ' Whether a row exists decides between UPDATE and INSERT. A blank Indice field becomes 0
        ' through Val.
        g_Comando = "Select Indice FROM TabellaOspiti where indice = " & Val(Me.Indice.Text) & " "

        Comando.CommandText = Funzioni.TraduciQueryPerSQL(g_Comando)


        Comando.Connection = ConnessioneDB

        ' This reader stays open until both branches have built the statement. It is closed before
        ' the write runs on the same connection.
        RdOspite = Comando.ExecuteReader()

        If RdOspite.HasRows Then

            g_Comando = "UPDATE TabellaOspiti SET "
            ' DataInserimento is overwritten with Now on every update as well, not only on insert.
            ' Dates are concatenated as quoted text in the current culture's default format.
            g_Comando = g_Comando & "DataInserimento = '" & Now & "', "
            g_Comando = g_Comando & "DataArrivo = '" & DateValue(Me.DataArrivo.Value.Date) & "', "
            g_Comando = g_Comando & "DataPartenza = '" & DateValue(Me.DataPartenza.Value.Date) & "', "
            g_Comando = g_Comando & "CodiceIdentificativo = '" & Funzioni.ConvertiInStringa(Me.CodiceIdentificativo.Text) & "', "
            ' Boolean.GetHashCode returns 1 for True and 0 for False, so checkbox states are
            ' written as 1 or 0.
            g_Comando = g_Comando & "Attivo = " & Me.OspiteAttivo.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "Denominazione = '" & Funzioni.ConvertiInStringa(Funzioni.PulisciStringaDaCaratteriSpeciali(Me.Denominazione.Text)) & "', "
            g_Comando = g_Comando & "NumeroCamera = '" & Funzioni.ConvertiInStringa(Me.NumeroCamera.Text) & "', "
            g_Comando = g_Comando & "NumeroAdulti = " & ConvertiInNumero(Me.NumeroAdulti.Text) & ", "
            g_Comando = g_Comando & "NumeroBambini = " & ConvertiInNumero(Me.NumeroBambini.Text) & ", "
            g_Comando = g_Comando & "NumeroSeggioloni = " & ConvertiInNumero(Me.NumeroSeggioloni.Text) & ", "
            g_Comando = g_Comando & "Trattamento = '" & Funzioni.ConvertiInStringa(Me.Trattamento.Text) & "', "
            g_Comando = g_Comando & "Recapiti = '" & Funzioni.ConvertiInStringa(Me.Recapiti.Text) & "', "
            g_Comando = g_Comando & "Email = '" & Funzioni.ConvertiInStringa(Me.Email.Text) & "', "
            g_Comando = g_Comando & "Annotazioni = '" & Funzioni.ConvertiInStringa(Me.Annotazioni.Text) & "', "
            g_Comando = g_Comando & "AbilitaProrogaComanda = " & Me.AbilitaProrogaComanda.Checked.GetHashCode & ", "
            ' The two extension fields are written only when the extension is enabled; otherwise
            ' both are set to Null so stale values are cleared.
            If Me.AbilitaProrogaComanda.Checked Then
                g_Comando = g_Comando & "DataComandaProroga = '" & DateValue(Me.DataComandaProroga.Text) & "', "
                g_Comando = g_Comando & "ProrogaComandaAl = '" & Me.ProrogaComandaAl.Value & "', "
            Else
                g_Comando = g_Comando & "DataComandaProroga = Null, "
                g_Comando = g_Comando & "ProrogaComandaAl = Null, "
            End If
            ' Lingua is the last SET item, so it has no trailing comma before the WHERE clause.
            g_Comando = g_Comando & "Lingua = '" & Funzioni.ConvertiInStringa(Me.Lingua.Text) & "' "
            g_Comando = g_Comando & "Where Indice = " & Val(Me.Indice.Text) & " "


            NuovoInserimento = False

        Else
            ' The column list must stay in the same order as the values appended below, including
            ' the two extension values that become Null when the checkbox is off.
            g_Comando = "INSERT INTO TabellaOspiti (DataInserimento, DataArrivo, DataPartenza, CodiceIdentificativo, Attivo, Denominazione, NumeroCamera, NumeroAdulti, NumeroBambini, NumeroSeggioloni, Trattamento, Recapiti, Email, Annotazioni, AbilitaProrogaComanda, DataComandaProroga, ProrogaComandaAl, Lingua)"
            g_Comando = g_Comando & "VALUES ("

            g_Comando = g_Comando & "'" & Now & "', "
            g_Comando = g_Comando & "'" & DateValue(Me.DataArrivo.Value.Date) & "', "
            g_Comando = g_Comando & "'" & DateValue(Me.DataPartenza.Value.Date) & "', "
            g_Comando = g_Comando & "'" & Funzioni.ConvertiInStringa(Me.CodiceIdentificativo.Text) & "', "
            g_Comando = g_Comando & "" & Me.OspiteAttivo.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "'" & Funzioni.ConvertiInStringa(Funzioni.PulisciStringaDaCaratteriSpeciali(Me.Denominazione.Text)) & "', "
            g_Comando = g_Comando & "'" & Funzioni.ConvertiInStringa(Me.NumeroCamera.Text) & "', "
            g_Comando = g_Comando & "" & ConvertiInNumero(Me.NumeroAdulti.Text) & ", "
            g_Comando = g_Comando & "" & ConvertiInNumero(Me.NumeroBambini.Text) & ", "
            g_Comando = g_Comando & "" & ConvertiInNumero(Me.NumeroSeggioloni.Text) & ", "
            g_Comando = g_Comando & "'" & Funzioni.ConvertiInStringa(Me.Trattamento.Text) & "', "
            g_Comando = g_Comando & "'" & Funzioni.ConvertiInStringa(Me.Recapiti.Text) & "', "
            g_Comando = g_Comando & "'" & Funzioni.ConvertiInStringa(Me.Email.Text) & "', "
            g_Comando = g_Comando & "'" & Funzioni.ConvertiInStringa(Me.Annotazioni.Text) & "', "
            g_Comando = g_Comando & "" & Me.AbilitaProrogaComanda.Checked.GetHashCode & ", "

            If Me.AbilitaProrogaComanda.Checked Then
                g_Comando = g_Comando & "'" & DateValue(Me.DataComandaProroga.Text) & "', "
                g_Comando = g_Comando & "'" & Me.ProrogaComandaAl.Value & "', "
            Else
                g_Comando = g_Comando & "Null, "
                g_Comando = g_Comando & "Null, "
            End If
            g_Comando = g_Comando & "'" & Funzioni.ConvertiInStringa(Me.Lingua.Text) & "' "

            g_Comando = g_Comando & ")"


            NuovoInserimento = True
        End If

        RdOspite.Close()

        Comando.CommandText = Funzioni.TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Comando.ExecuteNonQuery()

        Comando.Dispose()


        If NuovoInserimento = True Then
            ' The highest positive Indice is taken as the row just inserted. Writing it into the
            ' Indice field makes the next save of this form an UPDATE instead of a second INSERT.
            g_Comando = "Select TOP 1 Indice from TabellaOspiti where indice > 0 order by indice desc"


            Comando.CommandText = Funzioni.TraduciQueryPerSQL(g_Comando)


            Comando.Connection = ConnessioneDB

            RdIndice = Comando.ExecuteReader()


            If RdIndice.HasRows Then
                RdIndice.Read()

                Indice = CInt(RdIndice.Item("Indice"))

                Me.Indice.Text = CStr(RdIndice.Item("Indice"))
            End If

            RdIndice.Close()

        End If

        ' Runs after a new guest's Indice has been filled in on the form.
        SalvaGrigliaDettaglio()


        ' RiallineaNumeroCameraInTabelle matches rows on the old room number, so NumeroCameraSuDB
        ' is overwritten only after it runs; reversing the two lines would match the new number
        ' and change nothing.
        If ModificaNumeroCamera Then
            RiallineaNumeroCameraInTabelle()
            Me.NumeroCameraSuDB.Text = Me.NumeroCamera.Text
            g_AggiornaElencoComandeHome = True
        End If

        ' Only an edited guest can have orders outside a changed date range; a new insert has none
        ' to remove.
        If Not NuovoInserimento Then
            CancellaEventualiDateNonPresenti() 'Se c'è un elenco di Comande in cui sono segnati ospiti il cui Soggiorno è stato interrotto, queste vengono eliminate.
            g_AggiornaElencoComandeHome = True
        End If

        ' The saved dates become the new baseline that the next save compares against when
        ' choosing between adding days, removing days or rebuilding the detail.
        Me.DataArrivoDB.Text = CStr(Me.DataArrivo.Value)
        Me.DataPartenzaDB.Text = CStr(Me.DataPartenza.Value)

        Me.Cursor = Cursors.Default

        ' These flags tell other parts of the program that the guest list needs refreshing and
        ' that this form has no unsaved changes.
        g_AggiornaElencoOspitiHome = True
        RegistrazioneCompletata = True
        Modificato = False

        F_MsgBox.ShowDialog()

        On Error GoTo 0
        Exit Sub

' After the message, End terminates the whole application, not just this handler.
ErroreSalvaOspite:
        MsgBox("Errore generico: " & Err.Description, MsgBoxStyle.Critical)
        End

    End Sub


    ''' <summary>
    ''' Needs at least two grid rows; with zero or one it returns without deleting anything. The
    ''' first and last rows' column 8 give the date range for order lines, while orders are bounded
    ''' by the arrival and departure pickers. Example: arrival 10 and departure 14 delete this
    ''' guest's orders dated 9 or 15. Both DELETE statements run in a single command, separated by
    ''' semicolons.
    ''' </summary>
    Public Sub CancellaEventualiDateNonPresenti()
        Dim Comando As New OleDb.OleDbCommand
        Dim PrimaData As String = ""
        Dim UltimaData As String = ""


        If Me.GrigliaDettaglio.RowCount > 1 Then
            PrimaData = CStr(Me.GrigliaDettaglio.Rows(0).Cells(8).FormattedValue)
            UltimaData = CStr(Me.GrigliaDettaglio.Rows(Me.GrigliaDettaglio.RowCount - 1).Cells(8).FormattedValue)
        Else
            Exit Sub
        End If


        g_Comando = "DELETE FROM TabellaComande WHERE CodiceIdentificativo = '" & Funzioni.ConvertiInStringa(Me.CodiceIdentificativo.Text) & "' and (Data < datevalue('" & Me.DataArrivo.Value.Date & "') or Data > datevalue('" & Me.DataPartenza.Value.Date & "')); " & _
            "DELETE FROM TabellaRigheComande WHERE CodiceIdentificativo = '" & Funzioni.ConvertiInStringa(Me.CodiceIdentificativo.Text) & "' and (DataComanda < datevalue('" & Funzioni.ConvertiInStringa(PrimaData) & "') or DataComanda > datevalue('" & Funzioni.ConvertiInStringa(UltimaData) & "')); "

        Comando.CommandText = Funzioni.TraduciQueryPerSQL(g_Comando)


        Comando.Connection = ConnessioneDB

        Comando.ExecuteNonQuery()
        Comando.Dispose()

    End Sub



    ''' <summary>
    ''' Replaces the old room number (NumeroCameraSuDB) with the current one in the stay detail and
    ''' the orders. Only rows with this guest's identification code are affected, so other guests in
    ''' the old room keep their rows. It must be called before NumeroCameraSuDB is updated.
    ''' </summary>
    Public Sub RiallineaNumeroCameraInTabelle()


        Dim Comando As New OleDb.OleDbCommand

        g_Comando = "UPDATE TabellaDettaglioSoggiorni SET NumeroCamera = '" & Funzioni.ConvertiInStringa(Me.NumeroCamera.Text) & "' "
        g_Comando = g_Comando & "Where NumeroCamera = '" & Funzioni.ConvertiInStringa(Me.NumeroCameraSuDB.Text) & "' and CodiceIdentificativo = '" & Funzioni.ConvertiInStringa(Me.CodiceIdentificativo.Text) & "';"
        g_Comando = g_Comando & "UPDATE TabellaComande SET NumeroCamera = '" & Funzioni.ConvertiInStringa(Me.NumeroCamera.Text) & "' "
        g_Comando = g_Comando & "Where NumeroCamera = '" & Funzioni.ConvertiInStringa(Me.NumeroCameraSuDB.Text) & "' and CodiceIdentificativo = '" & Funzioni.ConvertiInStringa(Me.CodiceIdentificativo.Text) & "';"


        Comando.CommandText = Funzioni.TraduciQueryPerSQL(g_Comando)


        Comando.Connection = ConnessioneDB

        Comando.ExecuteNonQuery()
        Comando.Dispose()

    End Sub

    ''' <summary>
    ''' Commits any pending grid edit first so that Modificato reflects it. If there are unsaved
    ''' changes, VerificaModificato returning False aborts the reset.
    ''' </summary>
    Private Sub NuovoOspite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NuovoOspite.Click

        If Me.GrigliaDettaglio.RowCount > 0 Then
            Me.GrigliaDettaglio.Focus()
            Me.GrigliaDettaglio.CurrentCell = Me.GrigliaDettaglio.Item(0, Me.GrigliaDettaglio.RowCount - 1)
        End If

        If Modificato Then
            If Not VerificaModificato() Then
                Exit Sub
            End If
        End If


        Me.PulisciCampi()
        Me.Denominazione.Focus()

    End Sub

    ''' <summary>
    ''' Deletes the guest row by Indice, its stay detail by both Indice and code, and all its orders
    ''' and order lines by code, in one command. A blank or zero Indice means nothing has been
    ''' saved, so nothing is deleted.
    ''' </summary>
    Private Sub CancellaOspite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CancellaOspite.Click
        Dim Comando As New OleDb.OleDbCommand()
        Dim Comando1 As New OleDb.OleDbCommand()
        Dim Tipo As String = ""


        If Val(Me.Indice.Text) = 0 Then
            MsgBox("Nessun ospite da cancellare!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If MsgBox("Attenzione, cancellare l'ospite: " & Me.Denominazione.Text & " ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
            Exit Sub
        End If
        ' Orders and order lines are matched only on the identification code, so every order for
        ' that code is removed whatever its date.
        g_Comando = "DELETE from TabellaOspiti where Indice = " & Val(Me.Indice.Text) & "; DELETE FROM TabellaDettaglioSoggiorni WHERE IndiceSchedaOspite = " & Val(Me.Indice.Text) & " and CodiceIdentificativo = '" & Funzioni.ConvertiInStringa(Me.CodiceIdentificativo.Text) & "'; DELETE FROM TabellaComande WHERE CodiceIdentificativo = '" & Funzioni.ConvertiInStringa(Me.CodiceIdentificativo.Text) & "'; DELETE FROM TabellaRigheComande WHERE CodiceIdentificativo = '" & Funzioni.ConvertiInStringa(Me.CodiceIdentificativo.Text) & "'; "


        Comando.CommandText = Funzioni.TraduciQueryPerSQL(g_Comando)

        Comando.Connection = ConnessioneDB

        Comando.ExecuteNonQuery()

        Comando.Dispose()

        Me.PulisciCampi()
        Modificato = False
        g_AggiornaElencoOspitiHome = True

        g_AggiornaElencoComandeHome = True

        F_MsgBox.ShowDialog()

    End Sub

    ''' <summary>
    ''' Contact, e-mail and notes fields only mark the form as modified; they do not affect the
    ''' daily detail, so AggiornamentoDettaglioNecessario is left alone.
    ''' </summary>
    Private Sub Recapiti_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Recapiti.TextChanged
        Modificato = True
    End Sub

    Private Sub Email_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Email.TextChanged
        Modificato = True
    End Sub

    Private Sub Annotazioni_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Annotazioni.TextChanged
        Modificato = True
    End Sub


    ''' <summary>
    ''' Board type and guest counts affect the daily detail. They raise
    ''' AggiornamentoDettaglioNecessario, which the save handler reads before offering to rebuild
    ''' the detail, and they enable the AggiornaDettaglio button.
    ''' </summary>
    Private Sub Trattamento_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Trattamento.SelectedIndexChanged
        Modificato = True
        AggiornamentoDettaglioNecessario = True
        AggiornaDettaglio.Enabled = True
    End Sub

    Private Sub NumeroAdulti_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NumeroAdulti.MouseClick

    End Sub

    Private Sub NumeroPersone_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumeroAdulti.SelectedIndexChanged
        Modificato = True
        AggiornamentoDettaglioNecessario = True
        AggiornaDettaglio.Enabled = True
    End Sub

    Private Sub NumeroBambini_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NumeroBambini.SelectedIndexChanged
        Modificato = True
        AggiornamentoDettaglioNecessario = True
        AggiornaDettaglio.Enabled = True
    End Sub

    Private Sub NumeroCamera_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumeroCamera.TextChanged
        Modificato = True
    End Sub

    Private Sub Denominazione_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Denominazione.TextChanged
        Modificato = True
    End Sub


    ''' <summary>
    ''' Each arrow button shifts its date by one day; the ValueChanged handlers below then enforce
    ''' the arrival/departure order.
    ''' </summary>
    Private Sub IndietroArrivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndietroArrivo.Click
        DataArrivo.Value = DataArrivo.Value.AddDays(-1)
    End Sub

    Private Sub AvantiArrivo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AvantiArrivo.Click
        DataArrivo.Value = DataArrivo.Value.AddDays(1)
    End Sub

    Private Sub IndietroPartenza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndietroPartenza.Click
        DataPartenza.Value = DataPartenza.Value.AddDays(-1)
    End Sub

    Private Sub AvantiPartenza_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AvantiPartenza.Click
        DataPartenza.Value = DataPartenza.Value.AddDays(1)
    End Sub


    ''' <summary>
    ''' If departure is not after the new arrival, it is pushed to the next day, e.g. arrival moved
    ''' to 15 with departure 15 gives departure 16; that assignment also raises
    ''' DataPartenza_ValueChanged. The extension fields are reset to today and to one hour from now.
    ''' </summary>
    Private Sub DataArrivo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataArrivo.ValueChanged

        If DataPartenza.Value <= DataArrivo.Value Then
            DataPartenza.Value = DataArrivo.Value.AddDays(1)
        End If

        DataComandaProroga.Text = FormatDateTime(Now.Date, DateFormat.ShortDate)
        ProrogaComandaAl.Value = DateAdd(DateInterval.Minute, 60, Now)

        Modificato = True
        AggiornamentoDettaglioNecessario = True
        AggiornaDettaglio.Enabled = True

    End Sub

    ''' <summary>
    ''' When arrival is editable, moving departure onto or before arrival pulls arrival back one
    ''' day. When arrival is disabled it cannot move, so departure is pushed back instead, e.g.
    ''' arrival 10 and departure set to 9 gives departure 11.
    ''' </summary>
    Private Sub DataPartenza_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataPartenza.ValueChanged
        If DataArrivo.Enabled Then

            If DataArrivo.Value >= DataPartenza.Value Then
                DataArrivo.Value = DataPartenza.Value.AddDays(-1)
            End If

        Else
            If DataArrivo.Value >= DataPartenza.Value Then
                DataPartenza.Value = DataArrivo.Value.AddDays(1)
            End If
        End If

        Modificato = True
        AggiornamentoDettaglioNecessario = True
        AggiornaDettaglio.Enabled = True
    End Sub

    ''' <summary>
    ''' Modificato is set here rather than in CheckedChanged, so setting Checked from code does not
    ''' mark the form modified; only a mouse release does.
    ''' </summary>
    Private Sub OspiteAttivo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles OspiteAttivo.MouseUp
        Modificato = True
    End Sub

    ''' <summary>
    ''' Colour and caption follow the checked state whether it was changed by the user or by code.
    ''' </summary>
    Private Sub OspiteAttivo_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles OspiteAttivo.CheckedChanged
        If OspiteAttivo.Checked Then
            OspiteAttivo.ForeColor = Color.Green
            OspiteAttivo.Text = "Ospite Attivo"
        Else
            OspiteAttivo.ForeColor = Color.Maroon
            OspiteAttivo.Text = "Ospite non Attivo"
        End If
    End Sub

    ''' <summary>
    ''' Keys.Enter equals 13, the carriage-return character code. Enter moves focus to the room
    ''' field, and setting Handled stops the Enter character from being processed by the text box.
    ''' </summary>
    Private Sub Denominazione_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Denominazione.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        If KeyAscii = Keys.Enter Then
            Me.NumeroCamera.Focus()

        End If
        Dim CodiceTasto As Integer = Convert.ToInt32(e.KeyChar)
        e.Handled = CodiceTasto = Keys.Enter
    End Sub

    ''' <summary>
    ''' Same Enter handling as the name field, moving focus on to the board type selector.
    ''' </summary>
    Private Sub NumeroCamera_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles NumeroCamera.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))

        If KeyAscii = Keys.Enter Then
            Me.Trattamento.Focus()
        End If
        Dim CodiceTasto As Integer = Convert.ToInt32(e.KeyChar)
        e.Handled = CodiceTasto = Keys.Enter
    End Sub

End Class
