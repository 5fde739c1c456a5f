' Menu handlers for the main form that print order slips for one meal straight to the POS printer,
' and that open the print preview form for kitchen summaries, dining-room preparation sheets, the
' drinks price list and the messages form. The handlers pass their choices to the report and to
' the preview form only through module-level globals: meal type, date, identifier, room number,
' simplified or detailed layout, and report name. Each handler therefore sets every global it uses
' before it calls Comanda.Run or F_AnteprimaDiStampa.Show. The file also holds a one-shot timer
' that places a combo box after the articles tab gains focus, and two guest-list handlers that
' resize and then reload the guest grid.
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class F_Home
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prints one breakfast slip for each qualifying row of the order grid. The printer is checked
    ''' before the date is asked for, so an unconfigured printer stops the work without a prompt.
    ''' </summary>
    Private Sub ColazioneToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColazioneToolStripMenuItem.Click
        Dim DataStringa As String
        Dim I As Integer
        Dim R As Comanda

        ' An empty printer name would otherwise send every slip to whatever printer the document
        ' defaults to, so the handler refuses to go on.
        If g_StampantePredefinitaPerComande = "" Then
            MsgBox("Attenzione, selezionare nelle configurazioni la stampante POS per le comande!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        ' InputBox returns an empty string when the user cancels, so a cancel and a blank entry
        ' both end in the Else branch below. The proposed default is today in the short date
        ' format.
        DataStringa = InputBox("Data di riferimento:", "Comande", FormatDateTime(Now.Date, DateFormat.ShortDate))
        If Trim(DataStringa) <> "" Then
            ' The date is accepted only when IsDateBratevia returns True. DataStringa is then
            ' passed on as typed, not reformatted.
            If Not IsDateBratevia(DataStringa) Then
                MsgBox("Errore digitazione data, operazione annullata!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            MsgBox("Operazione non confermata!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' GrigliaStampaComandeTMP is read straight after this call with the same date and meal, so
        ' this call must come before the row-count check and the loop.
        AggiornaGrigliaStampaComande(DataStringa, "Colazione")

        ' A grid with no rows ends the handler before the error trap is armed and before anything
        ' is printed.
        If GrigliaStampaComandeTMP.RowCount = 0 Then
            MsgBox("Non ci sono comande per la colazione del " & DataStringa, MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        'Proseguo con la stampa delle comande
        On Error GoTo ErroreComande
        ' Disposing the default instance of the preview form means any later use of
        ' F_AnteprimaDiStampa builds a fresh instance.
        F_AnteprimaDiStampa.Dispose()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' Rows are walked from index 0 to RowCount - 1. With zero rows the loop would not run, but
        ' the check above has already returned in that case.
        For I = 0 To GrigliaStampaComandeTMP.RowCount - 1

            ' A row is printed when column 5 converts to a number above zero or column 6 is not
            ' blank. VB's Or evaluates both sides. For example, 0 and "" skips the row, 2 and ""
            ' prints it, and 0 and "note" prints it.
            If ConvertiInNumero(GrigliaStampaComandeTMP.Rows(I).Cells(5).FormattedValue) > 0 Or GrigliaStampaComandeTMP.Rows(I).Cells(6).FormattedValue <> "" Then

                ' The row's meal, identifier (column 2), date (column 1) and room (column 4) go
                ' into globals before the report is created, because these globals are the only
                ' channel to Comanda in this code. DateValue raises an error on an unparsable
                ' column 1, and the handler below then catches it.
                g_TipoPerStampaComandeTMP = "Colazione"
                g_CodiceIdentificativoPerStampaComandeTMP = GrigliaStampaComandeTMP.Rows(I).Cells(2).FormattedValue
                g_DataPerStampaTMP = DateValue(GrigliaStampaComandeTMP.Rows(I).Cells(1).FormattedValue)
                g_NumeroCameraPerStampaComandeTMP = GrigliaStampaComandeTMP.Rows(I).Cells(4).FormattedValue

                ' A new report object is built and run for each printed row, so every slip is its
                ' own document.
                R = New Comanda
                R.Run()

                ' The generated document is attached to Viewer1 and its printer settings are set
                ' each time, because each new Document has its own settings: one copy, on the
                ' configured POS printer. Print(False, False) prints without opening a print
                ' dialog.
                Viewer1.Document = R.Document
                Viewer1.Document.Printer.PrinterSettings.Copies = 1
                Viewer1.Document.Printer.PrinterSettings.PrinterName = g_StampantePredefinitaPerComande
                Viewer1.Document.Print(False, False)

            End If

        Next

        ' The cursor is reset on the normal path. The error path resets it separately.
        Me.Cursor = System.Windows.Forms.Cursors.Default

        On Error GoTo 0

        ' Without this Exit Sub, normal execution would fall through into ErroreComande and show
        ' an empty error message.
        Exit Sub

' Any error inside the loop stops all remaining rows. Slips already sent stay printed, the error
' text is shown, and the wait cursor is cleared.
ErroreComande:
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Same flow as the breakfast slips but with "Pranzo" as the meal key, both for the grid
    ''' refresh and for g_TipoPerStampaComandeTMP. A change to one of the three slip handlers
    ''' usually has to be repeated in the other two.
    ''' </summary>
    Private Sub PranzoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PranzoToolStripMenuItem1.Click

        Dim DataStringa As String
        Dim I As Integer
        Dim R As Comanda

        If g_StampantePredefinitaPerComande = "" Then
            MsgBox("Attenzione, selezionare nelle configurazioni la stampante POS per le comande!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        DataStringa = InputBox("Data di riferimento:", "Comande", FormatDateTime(Now.Date, DateFormat.ShortDate))
        If Trim(DataStringa) <> "" Then
            If Not IsDateBratevia(DataStringa) Then
                MsgBox("Errore digitazione data, operazione annullata!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            MsgBox("Operazione non confermata!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The meal key passed here and the one written to g_TipoPerStampaComandeTMP below must
        ' match, or the grid rows and the slip content refer to different meals.
        AggiornaGrigliaStampaComande(DataStringa, "Pranzo")

        If GrigliaStampaComandeTMP.RowCount = 0 Then
            MsgBox("Non ci sono comande per il pranzo del " & DataStringa, MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        'Proseguo con la stampa delle comande
        On Error GoTo ErroreComande
        F_AnteprimaDiStampa.Dispose()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        For I = 0 To GrigliaStampaComandeTMP.RowCount - 1

            If ConvertiInNumero(GrigliaStampaComandeTMP.Rows(I).Cells(5).FormattedValue) > 0 Or GrigliaStampaComandeTMP.Rows(I).Cells(6).FormattedValue <> "" Then

                g_TipoPerStampaComandeTMP = "Pranzo"
                g_CodiceIdentificativoPerStampaComandeTMP = GrigliaStampaComandeTMP.Rows(I).Cells(2).FormattedValue
                g_DataPerStampaTMP = DateValue(GrigliaStampaComandeTMP.Rows(I).Cells(1).FormattedValue)
                g_NumeroCameraPerStampaComandeTMP = GrigliaStampaComandeTMP.Rows(I).Cells(4).FormattedValue

                R = New Comanda
                R.Run()

                Viewer1.Document = R.Document
                Viewer1.Document.Printer.PrinterSettings.Copies = 1
                Viewer1.Document.Printer.PrinterSettings.PrinterName = g_StampantePredefinitaPerComande
                Viewer1.Document.Print(False, False)

            End If

        Next

        Me.Cursor = System.Windows.Forms.Cursors.Default

        On Error GoTo 0

        Exit Sub

' Same error handling as the breakfast handler: printing stops at the failing row and earlier
' slips are not undone.
ErroreComande:
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Dinner version of the slip printing, with "Cena" as the meal key in both places.
    ''' </summary>
    Private Sub CenaToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CenaToolStripMenuItem1.Click
        Dim DataStringa As String
        Dim I As Integer
        Dim R As Comanda

        If g_StampantePredefinitaPerComande = "" Then
            MsgBox("Attenzione, selezionare nelle configurazioni la stampante POS per le comande!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        DataStringa = InputBox("Data di riferimento:", "Comande", FormatDateTime(Now.Date, DateFormat.ShortDate))
        If Trim(DataStringa) <> "" Then
            If Not IsDateBratevia(DataStringa) Then
                MsgBox("Errore digitazione data, operazione annullata!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            MsgBox("Operazione non confermata!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        AggiornaGrigliaStampaComande(DataStringa, "Cena")

        If GrigliaStampaComandeTMP.RowCount = 0 Then
            MsgBox("Non ci sono comande per la cena del " & DataStringa, MsgBoxStyle.Exclamation)
            Exit Sub
        End If


        'Proseguo con la stampa delle comande
        On Error GoTo ErroreComande
        F_AnteprimaDiStampa.Dispose()
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        For I = 0 To GrigliaStampaComandeTMP.RowCount - 1

            If ConvertiInNumero(GrigliaStampaComandeTMP.Rows(I).Cells(5).FormattedValue) > 0 Or GrigliaStampaComandeTMP.Rows(I).Cells(6).FormattedValue <> "" Then

                g_TipoPerStampaComandeTMP = "Cena"
                g_CodiceIdentificativoPerStampaComandeTMP = GrigliaStampaComandeTMP.Rows(I).Cells(2).FormattedValue
                g_DataPerStampaTMP = DateValue(GrigliaStampaComandeTMP.Rows(I).Cells(1).FormattedValue)
                g_NumeroCameraPerStampaComandeTMP = GrigliaStampaComandeTMP.Rows(I).Cells(4).FormattedValue

                R = New Comanda
                R.Run()

                Viewer1.Document = R.Document
                Viewer1.Document.Printer.PrinterSettings.Copies = 1
                Viewer1.Document.Printer.PrinterSettings.PrinterName = g_StampantePredefinitaPerComande
                Viewer1.Document.Print(False, False)

            End If

        Next

        Me.Cursor = System.Windows.Forms.Cursors.Default

        On Error GoTo 0

        Exit Sub

' The error path shows Err.Description and restores the cursor, and the remaining rows are not
' printed.
ErroreComande:
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub


    ''' <summary>
    ''' Opens the simplified kitchen summary for breakfast in the preview form. No POS printer is
    ''' required here, and no error trap is armed, so a runtime error propagates to the caller.
    ''' </summary>
    Private Sub ColazioneToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColazioneToolStripMenuItem1.Click
        Dim DataStringa As String

        DataStringa = InputBox("Data di riferimento:", "Riepilogo Cucina (Colazione)", FormatDateTime(Now.Date, DateFormat.ShortDate))

        If Trim(DataStringa) <> "" Then
            If Not IsDateBratevia(DataStringa) Then
                MsgBox("Errore digitazione data, operazione annullata!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            MsgBox("Operazione non confermata!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        F_AnteprimaDiStampa.Dispose()
        ' g_TipoStampaCucina selects the simplified or detailed kitchen summary and is overwritten
        ' by every kitchen-summary handler.
        g_TipoStampaCucina = "Semplificata"
        ' DateValue can only fail here if IsDateBratevia accepts a string that DateValue cannot
        ' parse.
        g_DataPerStampaTMP = DateValue(DataStringa)
        g_TipoPerStampaComandeTMP = "Colazione"

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' g_ReportStampa names the report for the preview form and is set last, just before Show,
        ' after the date, meal and layout globals.
        g_ReportStampa = "RiepilogoCucina"
        ' Show is modeless and returns at once, so the wait cursor only covers the creation of the
        ' form, not the time the user spends on it.
        F_AnteprimaDiStampa.Show()


        Me.Cursor = System.Windows.Forms.Cursors.Default


    End Sub

    ''' <summary>
    ''' Detailed breakfast kitchen summary: the only difference from the simplified handler is
    ''' g_TipoStampaCucina = "Dettagliata".
    ''' </summary>
    Private Sub ColazioneDettagliataToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColazioneDettagliataToolStripMenuItem.Click
        Dim DataStringa As String

        DataStringa = InputBox("Data di riferimento:", "Riepilogo Cucina (Colazione)", FormatDateTime(Now.Date, DateFormat.ShortDate))

        If Trim(DataStringa) <> "" Then
            If Not IsDateBratevia(DataStringa) Then
                MsgBox("Errore digitazione data, operazione annullata!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            MsgBox("Operazione non confermata!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        F_AnteprimaDiStampa.Dispose()
        g_TipoStampaCucina = "Dettagliata"
        ' DateValue converts the already validated text into the date global read by the preview.
        g_DataPerStampaTMP = DateValue(DataStringa)
        g_TipoPerStampaComandeTMP = "Colazione"

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        g_ReportStampa = "RiepilogoCucina"
        F_AnteprimaDiStampa.Show()


        Me.Cursor = System.Windows.Forms.Cursors.Default


    End Sub

    ''' <summary>
    ''' Simplified kitchen summary for lunch. The date dialog, validation and globals follow the
    ''' same sequence as the breakfast handlers.
    ''' </summary>
    Private Sub PranzoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PranzoToolStripMenuItem.Click
        Dim DataStringa As String

        DataStringa = InputBox("Data di riferimento:", "Riepilogo Cucina (Pranzo)", FormatDateTime(Now.Date, DateFormat.ShortDate))

        If Trim(DataStringa) <> "" Then
            If Not IsDateBratevia(DataStringa) Then
                MsgBox("Errore digitazione data, operazione annullata!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            MsgBox("Operazione non confermata!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        F_AnteprimaDiStampa.Dispose()
        g_TipoStampaCucina = "Semplificata"
        g_DataPerStampaTMP = DateValue(DataStringa)
        g_TipoPerStampaComandeTMP = "Pranzo"

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        g_ReportStampa = "RiepilogoCucina"
        F_AnteprimaDiStampa.Show()


        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Detailed kitchen summary for lunch, with the same sequence and "Dettagliata" as the layout.
    ''' </summary>
    Private Sub PranzoDettagliatoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PranzoDettagliatoToolStripMenuItem.Click
        Dim DataStringa As String

        DataStringa = InputBox("Data di riferimento:", "Riepilogo Cucina (Pranzo)", FormatDateTime(Now.Date, DateFormat.ShortDate))

        If Trim(DataStringa) <> "" Then
            If Not IsDateBratevia(DataStringa) Then
                MsgBox("Errore digitazione data, operazione annullata!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            MsgBox("Operazione non confermata!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        F_AnteprimaDiStampa.Dispose()
        g_TipoStampaCucina = "Dettagliata"
        g_DataPerStampaTMP = DateValue(DataStringa)
        g_TipoPerStampaComandeTMP = "Pranzo"

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        g_ReportStampa = "RiepilogoCucina"
        F_AnteprimaDiStampa.Show()


        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Simplified kitchen summary for dinner.
    ''' </summary>
    Private Sub CenaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CenaToolStripMenuItem.Click
        Dim DataStringa As String

        DataStringa = InputBox("Data di riferimento:", "Riepilogo Cucina (Cena)", FormatDateTime(Now.Date, DateFormat.ShortDate))

        If Trim(DataStringa) <> "" Then
            If Not IsDateBratevia(DataStringa) Then
                MsgBox("Errore digitazione data, operazione annullata!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            MsgBox("Operazione non confermata!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        F_AnteprimaDiStampa.Dispose()
        g_TipoStampaCucina = "Semplificata"
        g_DataPerStampaTMP = DateValue(DataStringa)
        g_TipoPerStampaComandeTMP = "Cena"

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        g_ReportStampa = "RiepilogoCucina"
        F_AnteprimaDiStampa.Show()


        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Detailed kitchen summary for dinner.
    ''' </summary>
    Private Sub CenaDettagliatoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CenaDettagliatoToolStripMenuItem.Click
        Dim DataStringa As String

        DataStringa = InputBox("Data di riferimento:", "Riepilogo Cucina (Cena)", FormatDateTime(Now.Date, DateFormat.ShortDate))

        If Trim(DataStringa) <> "" Then
            If Not IsDateBratevia(DataStringa) Then
                MsgBox("Errore digitazione data, operazione annullata!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            MsgBox("Operazione non confermata!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        F_AnteprimaDiStampa.Dispose()
        g_TipoStampaCucina = "Dettagliata"
        g_DataPerStampaTMP = DateValue(DataStringa)
        g_TipoPerStampaComandeTMP = "Cena"

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        g_ReportStampa = "RiepilogoCucina"
        F_AnteprimaDiStampa.Show()


        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    ''' <summary>
    ''' Dining-room preparation sheet for breakfast. g_TipoStampaCucina is not set here, so it keeps
    ''' whatever value the last kitchen-summary handler left.
    ''' </summary>
    Private Sub ColazioneToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColazioneToolStripMenuItem2.Click
        Dim DataStringa As String

        DataStringa = InputBox("Data di riferimento:", "Preparazione Sala (Colazione)", FormatDateTime(Now.Date, DateFormat.ShortDate))
        If Trim(DataStringa) <> "" Then
            If Not IsDateBratevia(DataStringa) Then
                MsgBox("Errore digitazione data, operazione annullata!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            MsgBox("Operazione non confermata!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        F_AnteprimaDiStampa.Dispose()
        g_DataPerStampaTMP = DateValue(DataStringa)
        g_TipoPerStampaComandeTMP = "Colazione"

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        ' The report name differs from the kitchen summaries. The date and meal globals are set in
        ' the same order before Show.
        g_ReportStampa = "PreparazioneSala"
        F_AnteprimaDiStampa.Show()

        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Lunch version of the dining-room preparation sheet.
    ''' </summary>
    Private Sub PranzoToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PranzoToolStripMenuItem2.Click
        Dim DataStringa As String

        DataStringa = InputBox("Data di riferimento:", "Preparazione Sala (Pranzo)", FormatDateTime(Now.Date, DateFormat.ShortDate))
        If Trim(DataStringa) <> "" Then
            If Not IsDateBratevia(DataStringa) Then
                MsgBox("Errore digitazione data, operazione annullata!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            MsgBox("Operazione non confermata!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        F_AnteprimaDiStampa.Dispose()
        g_DataPerStampaTMP = DateValue(DataStringa)
        g_TipoPerStampaComandeTMP = "Pranzo"

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        g_ReportStampa = "PreparazioneSala"
        F_AnteprimaDiStampa.Show()

        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Dinner version of the dining-room preparation sheet.
    ''' </summary>
    Private Sub CenaToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CenaToolStripMenuItem2.Click
        Dim DataStringa As String

        DataStringa = InputBox("Data di riferimento:", "Preparazione Sala (Cena)", FormatDateTime(Now.Date, DateFormat.ShortDate))
        If Trim(DataStringa) <> "" Then
            If Not IsDateBratevia(DataStringa) Then
                MsgBox("Errore digitazione data, operazione annullata!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Else
            MsgBox("Operazione non confermata!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        F_AnteprimaDiStampa.Dispose()
        g_DataPerStampaTMP = DateValue(DataStringa)
        g_TipoPerStampaComandeTMP = "Cena"

        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        g_ReportStampa = "PreparazioneSala"
        F_AnteprimaDiStampa.Show()

        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub


    ''' <summary>
    ''' Runs PosizionaCombo once per tab entry. Stopping the timer and clearing Enabled inside the
    ''' tick makes each Start a single delayed call rather than a repeating one.
    ''' </summary>
    Private Sub TimerTabArticoli_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTabArticoli.Tick

        PosizionaCombo()
        Me.TimerTabArticoli.Stop()
        Me.TimerTabArticoli.Enabled = False
    End Sub

    ''' <summary>
    ''' Entering the articles tab only starts the timer, so PosizionaCombo runs on the first tick
    ''' after the delay rather than during the Enter event.
    ''' </summary>
    Private Sub TabPageArticoli_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPageArticoli.Enter
        '' Ho dovuto inserire questo ritardo perchè mettento anche lo scroll da tastiera
        '' il posizionamento veniva perso subito, ora con questo ritardo
        '' riesco a riposizionare il debug per la velocità di inserimento degli articoli
        Me.TimerTabArticoli.Start()
    End Sub

    ''' <summary>
    ''' The default instance is disposed first so ShowDialog opens a fresh form. ShowDialog is
    ''' modal, so the cursor reset below runs only after the price list is closed.
    ''' </summary>
    Private Sub ListinoBevande_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListinoBevande.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        F_ListinoBevande.Dispose()
        F_ListinoBevande.ShowDialog()

        Me.Cursor = System.Windows.Forms.Cursors.Default

    End Sub

    ''' <summary>
    ''' Same pattern as the price list: dispose, then open a new modal instance, and restore the
    ''' cursor when it closes.
    ''' </summary>
    Private Sub Comunicazioni_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Comunicazioni.Click
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        F_Comunicazioni.Dispose()
        F_Comunicazioni.ShowDialog()

        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub


    ''' <summary>
    ''' Choosing "present guests only" first resizes the guest grid, then reloads the list, and both
    ''' calls run on mouse release.
    ''' </summary>
    Private Sub SoloOspitiPresenti_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles SoloOspitiPresenti.MouseUp
        DimensionaGrigliaOspiti()
        AggiornaElencoOspiti()
    End Sub

    ''' <summary>
    ''' Choosing "all guests" runs the same resize-then-reload sequence, so both options leave the
    ''' grid in the same state for their own filter.
    ''' </summary>
    Private Sub TuttiGliOspiti_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TuttiGliOspiti.MouseUp
        DimensionaGrigliaOspiti()
        AggiornaElencoOspiti()

    End Sub


End Class
