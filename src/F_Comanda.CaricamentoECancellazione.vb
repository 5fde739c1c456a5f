' Loads, shows, deletes and prints one record of TabellaComande together with its rows in
' TabellaRigheComande, which are spread over the three grids GrigliaColazione, GrigliaPranzo and
' GrigliaCena. Indice.Text is the shared state. Zero means the record is not saved yet, which
' makes the button read "Crea" and disables CancellaComanda and Stampa. The print handlers refuse
' to run until Indice.Text is non-zero and any pending edits are confirmed through
' VerificaModificato. Modificato is set by edits to the annotation boxes and cleared after a load
' or a delete. Print parameters reach the report through global variables, set before the preview
' form or the Comanda report is created.
Imports System.Data.OleDb
Partial Public Class F_Comanda
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Val returns 0 for an empty or non-numeric text, so a blank Indice behaves like an unsaved
    ''' record. Any non-zero value, such as "17", turns the button to "Salva" and enables delete and
    ''' print.
    ''' </summary>
    Private Sub Indice_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Indice.TextChanged
        If Val(Indice.Text) = Val(0) Then
            SalvaComanda.Text = "Crea"
            CancellaComanda.Enabled = False
            Stampa.Enabled = False

        Else
            SalvaComanda.Text = "Salva"
            CancellaComanda.Enabled = True
            Stampa.Enabled = True
        End If

    End Sub
    ''' <summary>
    ''' Fills the header controls from the first matching record and then fills the grids. It
    ''' finishes by clearing Modificato, so the form starts out unmodified after a load.
    ''' </summary>
    Sub CaricaComanda()
        Dim MyConnection As OleDbCommand = New OleDbCommand
        Dim CaricamentoComandaRiuscito As Boolean
        Dim Cursore As OleDbDataReader

        CaricamentoComandaRiuscito = False

        ' A known g_IndiceComanda selects by primary index. When it is 0, the record is found by
        ' the date in DataComanda together with the text in CodiceIdentificativo.
        If Not g_IndiceComanda = 0 Then
            g_Comando = "Select * from TabellaComande where Indice = " & g_IndiceComanda & ""
        Else
            ' Each single quote in the code is doubled so that, for example, O'Neil becomes
            ' O''Neil and stays inside the SQL literal. The date is embedded as the string
            ' conversion of DataComanda.Value.Date.
            g_Comando = "Select * from TabellaComande where Data = datevalue('" & DataComanda.Value.Date & "') and CodiceIdentificativo = '" & Replace(CodiceIdentificativo.Text, "'", "''") & "'"

        End If

        MyConnection.CommandText = TraduciQueryPerSQL(g_Comando)
        MyConnection.Connection = ConnessioneDB
        Cursore = MyConnection.ExecuteReader

        ' Only the first row is read, so if several records share the same date and code, the
        ' others are ignored.
        If Cursore.HasRows Then
            Cursore.Read()

            ' Assigning Indice.Text raises Indice_TextChanged, which switches the form into the
            ' saved state ("Salva", delete and print enabled).
            Indice.Text = Cursore("Indice")
            DataComanda.Value = Cursore("Data")
            Denominazione.Text = Cursore("Denominazione")
            CodiceIdentificativo.Text = Cursore("CodiceIdentificativo")
            NumeroCamera.Text = Cursore("NumeroCamera")
            AnnotazioniColazione.Text = Cursore("AnnotazioniColazione")
            AnnotazioniPranzo.Text = Cursore("AnnotazioniPranzo")
            AnnotazioniCena.Text = Cursore("AnnotazioniCena")
            Informazioni.Text = Cursore("Informazioni")

            ' The FasciaOraria and CampoGenerico columns may be null, and a null value is shown as
            ' an empty text box.
            If Not IsDBNull(Cursore("FasciaOrariaColazione")) Then
                FasciaOrariaColazione.Text = Cursore("FasciaOrariaColazione")
            Else
                FasciaOrariaColazione.Text = ""
            End If

            If Not IsDBNull(Cursore("FasciaOrariaPranzo")) Then
                FasciaOrariaPranzo.Text = Cursore("FasciaOrariaPranzo")
            Else
                FasciaOrariaPranzo.Text = ""
            End If

            If Not IsDBNull(Cursore("FasciaOrariaCena")) Then
                FasciaOrariaCena.Text = Cursore("FasciaOrariaCena")
            Else
                FasciaOrariaCena.Text = ""
            End If

            If Not IsDBNull(Cursore("CampoGenericoColazione")) Then
                CampoGenericoColazione.Text = Cursore("CampoGenericoColazione")
            Else
                CampoGenericoColazione.Text = ""
            End If

            If Not IsDBNull(Cursore("CampoGenericoPranzo")) Then
                CampoGenericoPranzo.Text = Cursore("CampoGenericoPranzo")
            Else
                CampoGenericoPranzo.Text = ""
            End If

            If Not IsDBNull(Cursore("CampoGenericoCena")) Then
                CampoGenericoCena.Text = Cursore("CampoGenericoCena")
            Else
                CampoGenericoCena.Text = ""
            End If

            CaricamentoComandaRiuscito = True
        End If
        ' The reader is closed before CaricaGriglieDaDB runs its own query on the same
        ' ConnessioneDB.
        Cursore.Close()

        ' When a record was found, its rows come from the database. Otherwise the grids are filled
        ' by CaricaGriglie.
        If CaricamentoComandaRiuscito = True Then
            CaricaGriglieDaDB()
        Else
            CaricaGriglie()
        End If


        ' If the loaded record has no rows in any of the relevant grids, the grids are refilled
        ' through CaricaGriglie. GrigliaColazione counts only when g_GestioneColazioni is True.
        If g_GestioneColazioni = True Then
            If GrigliaColazione.RowCount = 0 And GrigliaPranzo.RowCount = 0 And GrigliaCena.RowCount = 0 Then CaricaGriglie()

        Else
            If GrigliaPranzo.RowCount = 0 And GrigliaCena.RowCount = 0 Then CaricaGriglie()
        End If


        ' This comes last because filling the Annotazioni boxes above raises their TextChanged
        ' handlers, which set Modificato to True.
        Modificato = False

    End Sub
    ''' <summary>
    ''' Reads every row whose IndiceComanda equals the current Indice, in ascending Indice order,
    ''' and sends each one to a grid according to its Tipo. A row whose Tipo is not "Colazione",
    ''' "Pranzo" or "Cena" is skipped.
    ''' </summary>
    Sub CaricaGriglieDaDB()
        Dim MyConnection As OleDbCommand = New OleDbCommand
        Dim Cursore As OleDbDataReader

        ' Depends on Indice.Text having just been set by CaricaComanda. If it were empty, Val
        ' would give 0 and the query would look for rows with IndiceComanda 0.
        g_Comando = "Select * From TabellaRigheComande WHERE IndiceComanda = " & Val(Indice.Text) & " Order By Indice "
        MyConnection.CommandText = TraduciQueryPerSQL(g_Comando)
        MyConnection.Connection = ConnessioneDB
        Cursore = MyConnection.ExecuteReader

        ' DimensionaGriglie is called before any row is added.
        DimensionaGriglie()


        If Cursore.HasRows Then

            Do While Cursore.Read
                If Cursore("Tipo") = "Colazione" Then
                    GrigliaColazione.Rows.Add()
                    ' RowCount - 1 addresses the row added on the line above. Column 3 is left
                    ' unset, and column 4 receives the quantity.
                    GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(0).Value = Cursore("Codice")
                    GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(1).Value = Cursore("Descrizione")
                    GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(2).Value = Cursore("Categoria")
                    ' A quantity of 0 is shown as an empty cell, while 3 is shown as "3".
                    ' SelezionatoAlmenoUnArticolo relies on this empty-cell convention to tell
                    ' whether an item is chosen.
                    If Cursore("Qta") = 0 Then
                        GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(4).Value = ""
                    Else
                        GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(4).Value = Cursore("Qta").ToString
                    End If
                End If
                If Cursore("Tipo") = "Pranzo" Then
                    GrigliaPranzo.Rows.Add()
                    GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(0).Value = Cursore("Codice")
                    GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(1).Value = Cursore("Descrizione")
                    GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(2).Value = Cursore("Categoria")
                    If Cursore("Qta") = 0 Then
                        GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(4).Value = ""
                    Else
                        GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(4).Value = Cursore("Qta").ToString
                    End If
                End If
                If Cursore("Tipo") = "Cena" Then
                    GrigliaCena.Rows.Add()
                    GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(0).Value = Cursore("Codice")
                    GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(1).Value = Cursore("Descrizione")
                    GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(2).Value = Cursore("Categoria")
                    If Cursore("Qta") = 0 Then
                        GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(4).Value = ""
                    Else
                        GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(4).Value = Cursore("Qta").ToString
                    End If
                End If

            Loop

        End If
        Cursore.Close()

    End Sub

    ''' <summary>
    ''' Asks for confirmation, with No as the default button, and then removes both the header
    ''' record and its rows using a single command text joined by a semicolon.
    ''' </summary>
    Private Sub CancellaComanda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancellaComanda.Click
        Dim MyConnection As OleDbCommand = New OleDbCommand
        Dim MyConnection2 As OleDbCommand = New OleDbCommand
        Dim ComandoAccessorio As String = ""

        ' Val(Indice.Text) = 0 means nothing has been saved yet, so there is nothing to delete.
        If Val(Indice.Text) = 0 Then
            MsgBox("Nessuna comanda da cancellare!", MsgBoxStyle.Critical)
        Else
            If MsgBox("Attenzione, cancellare la comanda dell'ospite: " & Denominazione.Text & " ?", MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2 + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

            g_Comando = "DELETE from TabellaComande where Indice = " & Val(Indice.Text) & "; DELETE from TabellaRigheComande where IndiceComanda = " & Val(Indice.Text) & " "

            MyConnection.CommandText = TraduciQueryPerSQL(g_Comando)
            MyConnection.Connection = ConnessioneDB
            MyConnection.ExecuteNonQuery()

            MyConnection.Dispose()

            ' Modificato is cleared and g_AggiornaElencoComandeHome is raised before the message
            ' form is shown and this form closes.
            Modificato = False
            g_AggiornaElencoComandeHome = True
            F_MsgBox.ShowDialog()

            Me.Close()

        End If

    End Sub


    ''' <summary>
    ''' Prints the Colazione part. The preconditions are checked in order: the record must be saved,
    ''' GrigliaColazione must have at least one row, and any pending edits must be accepted by
    ''' VerificaModificato. Any error after On Error GoTo errore shows its description and restores
    ''' the cursor.
    ''' </summary>
    Private Sub ColazioneToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColazioneToolStripMenuItem.Click

        If Val(Indice.Text) = 0 Then
            MsgBox("Attenzione, salvare la comanda prima di stampare!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If GrigliaColazione.RowCount = 0 Then
            MsgBox("Attenzione, nessun articolo presente in comanda!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Modificato = True Then
            If Not VerificaModificato() Then Exit Sub
        End If
        On Error GoTo errore
        Cursor = Cursors.WaitCursor
        ' Disposing the default instance makes the next Show create a new preview form, which then
        ' reads the globals set just below.
        F_AnteprimaDiStampa.Dispose()

        ' These globals carry the meal type, code, date and room number to the report. They must
        ' be set before the preview form or the Comanda report is created.
        g_TipoPerStampaComandeTMP = "Colazione"
        g_CodiceIdentificativoPerStampaComandeTMP = CodiceIdentificativo.Text
        ' DateValue keeps only the date part, so a time of day never reaches the report.
        g_DataPerStampaTMP = DateValue(DataComanda.Value.Date)
        g_NumeroCameraPerStampaComandeTMP = NumeroCamera.Text


        ' With no printer configured, the report opens in the preview form. Otherwise the Comanda
        ' report is run and sent straight to g_StampantePredefinitaPerComande as one copy.
        If g_StampantePredefinitaPerComande = "" Then
            g_ReportStampa = "Comanda"
            F_AnteprimaDiStampa.Show()
        Else
            Dim r2 As New Comanda
            r2.Run()
            Viewer1.Document = r2.Document
            Viewer1.Document.Printer.PrinterSettings.Copies = 1 ' qui start copie
            Viewer1.Document.Printer.PrinterSettings.PrinterName = g_StampantePredefinitaPerComande
            Viewer1.Document.Print(False, False)

        End If


        Cursor = Cursors.Default
        ' Returning here keeps the successful path from falling into the errore block.
        Exit Sub
        On Error GoTo 0

errore:
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same steps as the Colazione print handler, but it checks GrigliaPranzo and passes "Pranzo"
    ''' as the type.
    ''' </summary>
    Private Sub PranzoToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PranzoToolStripMenuItem.Click
        If Val(Indice.Text) = 0 Then
            MsgBox("Attenzione, salvare la comanda prima di stampare!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If GrigliaPranzo.RowCount = 0 Then
            MsgBox("Attenzione, nessun articolo presente in comanda!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Modificato = True Then
            If Not VerificaModificato() Then Exit Sub
        End If

        On Error GoTo errore
        Cursor = Cursors.WaitCursor
        F_AnteprimaDiStampa.Dispose()

        g_TipoPerStampaComandeTMP = "Pranzo"
        g_CodiceIdentificativoPerStampaComandeTMP = CodiceIdentificativo.Text
        g_DataPerStampaTMP = DateValue(DataComanda.Value.Date)
        g_NumeroCameraPerStampaComandeTMP = NumeroCamera.Text


        If g_StampantePredefinitaPerComande = "" Then
            g_ReportStampa = "Comanda"
            F_AnteprimaDiStampa.Show()
        Else
            Dim r2 As New Comanda
            r2.Run()
            Viewer1.Document = r2.Document
            Viewer1.Document.Printer.PrinterSettings.Copies = 1 ' qui start copie
            Viewer1.Document.Printer.PrinterSettings.PrinterName = g_StampantePredefinitaPerComande
            Viewer1.Document.Print(False, False)

        End If


        Cursor = Cursors.Default
        Exit Sub
        On Error GoTo 0

errore:
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Same steps as the Colazione print handler, but it checks GrigliaCena and passes "Cena" as
    ''' the type.
    ''' </summary>
    Private Sub CenaToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CenaToolStripMenuItem.Click
        If Val(Indice.Text) = 0 Then
            MsgBox("Attenzione, salvare la comanda prima di stampare!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If GrigliaCena.RowCount = 0 Then
            MsgBox("Attenzione, nessun articolo presente in comanda!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If Modificato = True Then
            If Not VerificaModificato() Then Exit Sub
        End If

        On Error GoTo errore
        Cursor = Cursors.WaitCursor
        F_AnteprimaDiStampa.Dispose()

        g_TipoPerStampaComandeTMP = "Cena"
        g_CodiceIdentificativoPerStampaComandeTMP = CodiceIdentificativo.Text
        g_DataPerStampaTMP = DateValue(DataComanda.Value.Date)
        g_NumeroCameraPerStampaComandeTMP = NumeroCamera.Text


        If g_StampantePredefinitaPerComande = "" Then
            g_ReportStampa = "Comanda"
            F_AnteprimaDiStampa.Show()
        Else
            Dim r2 As New Comanda
            r2.Run()
            Viewer1.Document = r2.Document
            Viewer1.Document.Printer.PrinterSettings.Copies = 1 ' qui start copie
            Viewer1.Document.Printer.PrinterSettings.PrinterName = g_StampantePredefinitaPerComande
            Viewer1.Document.Print(False, False)

        End If

        Cursor = Cursors.Default
        Exit Sub
        On Error GoTo 0

errore:
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Returns True as soon as any grid row has a non-empty quantity cell (column 4), or any
    ''' annotation box has text. Otherwise it returns False. All-empty grids with empty annotations
    ''' therefore give False. GrigliaColazione is checked whatever the value of g_GestioneColazioni.
    ''' </summary>
    Function SelezionatoAlmenoUnArticolo() As Boolean
        Dim I As Integer


        SelezionatoAlmenoUnArticolo = False

        If GrigliaColazione.RowCount > 0 Then
            For I = 0 To GrigliaColazione.RowCount - 1 Step 1
                ' FormattedValue is compared, so a quantity cell loaded as "" counts as not
                ' selected.
                If GrigliaColazione.Rows(I).Cells(4).FormattedValue <> "" Then
                    SelezionatoAlmenoUnArticolo = True
                    Exit Function
                End If
            Next I
        End If

        If GrigliaPranzo.RowCount > 0 Then
            For I = 0 To GrigliaPranzo.RowCount - 1 Step 1
                If GrigliaPranzo.Rows(I).Cells(4).FormattedValue <> "" Then
                    SelezionatoAlmenoUnArticolo = True
                    Exit Function
                End If
            Next I
        End If


        If GrigliaCena.RowCount > 0 Then
            For I = 0 To GrigliaCena.RowCount - 1 Step 1
                If GrigliaCena.Rows(I).Cells(4).FormattedValue <> "" Then
                    SelezionatoAlmenoUnArticolo = True
                    Exit Function
                End If

            Next I
        End If

        If AnnotazioniColazione.Text <> "" Or AnnotazioniPranzo.Text <> "" Or AnnotazioniCena.Text <> "" Then
            SelezionatoAlmenoUnArticolo = True
            Exit Function
        End If


    End Function

    ''' <summary>
    ''' Any edit to an annotation box marks the record as modified. The print handlers then send it
    ''' through VerificaModificato.
    ''' </summary>
    Private Sub AnnotazioniPranzo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnnotazioniPranzo.TextChanged
        Modificato = True
    End Sub

    Private Sub AnnotazioniCena_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnnotazioniCena.TextChanged
        Modificato = True
    End Sub

    Private Sub AnnotazioniColazione_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AnnotazioniColazione.TextChanged
        Modificato = True
    End Sub

    ''' <summary>
    ''' A click in column 3 opens F_SchedaArticolo for the code in column 0 of the current row. The
    ''' code is passed through g_CodiceArticolo, and a row with an empty code opens nothing.
    ''' </summary>
    Private Sub GrigliaColazione_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaColazione.Click
        ' On Error Resume Next lets any error in this handler pass silently, for example when
        ' there is no current row.
        On Error Resume Next

        Select Case GrigliaColazione.CurrentCellAddress.X
            Case 3
                g_CodiceArticolo = GrigliaColazione.Rows(GrigliaColazione.CurrentRow.Index).Cells(0).FormattedValue
                If g_CodiceArticolo <> "" Then

                    Cursor = Cursors.WaitCursor
                    ' Disposing first means ShowDialog opens a new instance of the default form,
                    ' which reads the g_CodiceArticolo just set.
                    F_SchedaArticolo.Dispose()
                    F_SchedaArticolo.ShowDialog()
                    Cursor = Cursors.Default

                End If
                ' ClearSelection removes the highlight left by the click.
                GrigliaColazione.ClearSelection()
        End Select
        On Error GoTo 0
    End Sub

    Private Sub GrigliaColazione_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrigliaColazione.CellMouseLeave
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' A hand cursor marks column 3, the only column the Click handler reacts to.
    ''' </summary>
    Private Sub GrigliaColazione_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrigliaColazione.CellMouseMove
        If e.ColumnIndex = 3 Then
            Cursor = Cursors.Hand
        Else
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Same behaviour as GrigliaColazione_Click, applied to GrigliaPranzo.
    ''' </summary>
    Private Sub GrigliaPranzo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaPranzo.Click
        On Error Resume Next

        Select Case GrigliaPranzo.CurrentCellAddress.X
            Case 3
                g_CodiceArticolo = GrigliaPranzo.Rows(GrigliaPranzo.CurrentRow.Index).Cells(0).FormattedValue
                If g_CodiceArticolo <> "" Then

                    Cursor = Cursors.WaitCursor
                    F_SchedaArticolo.Dispose()
                    F_SchedaArticolo.ShowDialog()
                    Cursor = Cursors.Default

                End If
                GrigliaPranzo.ClearSelection()
        End Select
        On Error GoTo 0
    End Sub

    Private Sub GrigliaPranzo_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrigliaPranzo.CellMouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub GrigliaPranzo_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrigliaPranzo.CellMouseMove
        If e.ColumnIndex = 3 Then
            Cursor = Cursors.Hand
        Else
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Same behaviour as GrigliaColazione_Click, applied to GrigliaCena.
    ''' </summary>
    Private Sub GrigliaCena_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaCena.Click
        On Error Resume Next
        Select Case GrigliaCena.CurrentCellAddress.X
            Case 3
                g_CodiceArticolo = GrigliaCena.Rows(GrigliaCena.CurrentRow.Index).Cells(0).FormattedValue
                If g_CodiceArticolo <> "" Then

                    Cursor = Cursors.WaitCursor
                    F_SchedaArticolo.Dispose()
                    F_SchedaArticolo.ShowDialog()
                    Cursor = Cursors.Default

                End If
                GrigliaCena.ClearSelection()
        End Select
        On Error GoTo 0
    End Sub

    Private Sub GrigliaCena_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrigliaCena.CellMouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub GrigliaCena_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrigliaCena.CellMouseMove
        If e.ColumnIndex = 3 Then
            Cursor = Cursors.Hand
        Else
            Cursor = Cursors.Default
        End If
    End Sub
    ''' <summary>
    ''' Sets the three Abilita check boxes from the TabellaDettaglioSoggiorni row that matches the
    ''' current code and date. Each box is checked only when its NumeroAdulti column is not null and
    ''' Val of it is above 0. For example, NumeroAdultiPranzo = 2 checks AbilitaPranzo, while 0 or
    ''' null unchecks it. When no row matches, the boxes keep whatever state they already had.
    ''' </summary>
    Public Sub CaricaPastiPrenotabili()
        Dim MyConnection As New OleDbCommand
        Dim Cursore As OleDbDataReader

        ' The quote doubling and the date formatting match those used in CaricaComanda, so both
        ' queries select by the same key.
        g_Comando = "Select * From TabellaDettaglioSoggiorni WHERE CodiceIdentificativo = '" & Replace(CodiceIdentificativo.Text, "'", "''") & "' and Data = datevalue('" & DataComanda.Value.Date & "') "
        MyConnection.CommandText = TraduciQueryPerSQL(g_Comando)
        MyConnection.Connection = ConnessioneDB
        Cursore = MyConnection.ExecuteReader

        If Cursore.HasRows Then
            ' Only the first matching row is used.
            Cursore.Read()
            If IsDBNull(Cursore("NumeroAdultiColazione")) = False Then
                If Val(Cursore("NumeroAdultiColazione")) > 0 Then
                    AbilitaColazione.Checked = True
                Else
                    AbilitaColazione.Checked = False
                End If
            Else
                AbilitaColazione.Checked = False
            End If

            If IsDBNull(Cursore("NumeroAdultiPranzo")) = False Then
                If Val(Cursore("NumeroAdultiPranzo")) > 0 Then
                    AbilitaPranzo.Checked = True
                Else
                    AbilitaPranzo.Checked = False
                End If
            Else
                AbilitaPranzo.Checked = False
            End If

            If IsDBNull(Cursore("NumeroAdultiCena")) = False Then
                If Val(Cursore("NumeroAdultiCena")) > 0 Then
                    AbilitaCena.Checked = True
                Else
                    AbilitaCena.Checked = False
                End If
            Else
                AbilitaCena.Checked = False
            End If

        End If
        Cursore.Close()


    End Sub

End Class
