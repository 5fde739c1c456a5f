''' <summary>
''' Builds a filtered copy of the Home grid's waiting rows for either today or tomorrow, lets the
''' user tick rows, and sends a push notification to each ticked row. F_Home.GiornoDiAttesaTMP is
''' the shared switch: "Oggi" selects today, any other value selects tomorrow, and the same value
''' suffixes the INI key for the notification text. Load reads the saved text, copies the Home
''' columns and matching rows, colours them and appends a checkbox column at index 9. Click handlers
''' toggle that column, InviaNotifiche_Click sends to the ticked rows, and FormClosing writes the
''' text back under the same key.
''' </summary>
Public Class F_InAttesaDiComanda

    ''' <summary>
    ''' Target date chosen in Load, today or tomorrow. Each copied row's cell 8 is compared with it
    ''' to decide whether column 0 is greyed.
    ''' </summary>
    Dim DataTMP As Date
    Private Sub F_InAttesaDiComanda_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' The key carries the day suffix, so texts for today and tomorrow are stored separately
        ' and Load reads back the one for the same day. The text is trimmed before saving.
        ScriviSuIni(g_PercorsoFileIniParametri, "Parametri", "TestoNotificaPush_" & F_Home.GiornoDiAttesaTMP, Trim(TestoNotificaPush.Text), False)
    End Sub

    ''' <summary>
    ''' Order matters here. Columns must exist before rows are cloned into the grid, and the
    ''' checkbox column is inserted only after every row is in, so it lands after the nine copied
    ''' cells.
    ''' </summary>
    Private Sub F_InAttesaDiComanda_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        'Formattazione della griglia
        GrigliaInAttesaDiComanda.ColumnHeadersDefaultCellStyle.Font = New Font("Verdana", 9, FontStyle.Bold)
        GrigliaInAttesaDiComanda.DefaultCellStyle.Font = New Font("Verdana", 9, FontStyle.Regular)
        GrigliaInAttesaDiComanda.DefaultCellStyle.ForeColor = Color.Black

        'Visualizzo l'ultimo testo utilizzato (per evitare ripetizioni di messaggi)
        TestoNotificaPush.Text = LeggiSuIni(g_PercorsoFileIniParametri, "Parametri", "TestoNotificaPush_" & F_Home.GiornoDiAttesaTMP, "", False)

        'Se il messaggio è vuoto, ne faccio generare uno di default
        If TestoNotificaPush.Text = "" Then
            ' Only the exact string "Oggi" picks today's message. Every other value gets one of
            ' the tomorrow messages.
            If F_Home.GiornoDiAttesaTMP = "Oggi" Then
                TestoNotificaPush.Text = "Ti ricordiamo che puoi ancora effettuare la scelta relativa ai pasti di oggi"
            Else
                ' The cut-off time appears only in the tomorrow message and only when
                ' g_OrarioLimite is non-empty.
                If DichiarazioniGenerali.g_OrarioLimite <> "" Then
                    TestoNotificaPush.Text = "Ti ricordiamo che entro le " & DichiarazioniGenerali.g_OrarioLimite & " puoi effettuare la scelta relativa ai pasti di domani"
                Else
                    TestoNotificaPush.Text = "Ti ricordiamo che puoi ancora effettuare la scelta relativa ai pasti di domani"
                End If
            End If
        End If


        'Valorizzo la data di testata delle varie griglie
        If F_Home.GiornoDiAttesaTMP = "Oggi" Then
            ' The header label and DataTMP come from the same branch, so the date shown always
            ' equals the date used later for greying column 0.
            Label1.Text = FormatDateTime(Now.Date, DateFormat.LongDate)
            DataTMP = Now.Date
        Else
            Label1.Text = FormatDateTime(Now.Date.AddDays(1), DateFormat.LongDate)
            DataTMP = Now.Date.AddDays(1)
        End If


        'Dichiaro delle variabili
        Dim Colonna As Integer
        Dim Riga As Integer
        Dim RigaAggiunta As Boolean = False

        'Aggiungo alla griglia le colonne presenti nella Home
        For Colonna = 0 To F_Home.GrigliaInAttesaDiComanda.ColumnCount - 1
            ' Each column is cloned rather than reused, because a column object can belong to only
            ' one DataGridView at a time.
            GrigliaInAttesaDiComanda.Columns.Add(DirectCast(F_Home.GrigliaInAttesaDiComanda.Columns(Colonna).Clone(), DataGridViewColumn))
        Next Colonna

        'Ciclo tutte le righe della Home
        For Riga = 0 To F_Home.GrigliaInAttesaDiComanda.RowCount - 1
            ' Reset for every source row so the colouring block runs only for a row that was
            ' actually added on this pass.
            RigaAggiunta = False
            ' The displayed text of cell 2 is parsed with DateValue and compared as a date only.
            ' Rows for any other day are skipped entirely.
            If F_Home.GiornoDiAttesaTMP = "Oggi" Then
                'Se la data di Arrivo corrisponde con la data odierna
                If DateValue(F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(2).FormattedValue) = Now.Date Then
                    'Aggiungo la riga alla griglia di stampa
                    GrigliaInAttesaDiComanda.Rows.Add(F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Clone)
                    'Assegno i valori di riferimento alla stampa:
                    GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.RowCount - 1).Cells(0).Value = F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(0).FormattedValue
                    ' Cells 0 to 8 receive the source's FormattedValue, so the copy holds text as
                    ' displayed in Home rather than the underlying typed values. Only these nine
                    ' cells are filled.
                    GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.RowCount - 1).Cells(1).Value = F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(1).FormattedValue
                    GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.RowCount - 1).Cells(2).Value = F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(2).FormattedValue
                    GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.RowCount - 1).Cells(3).Value = F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(3).FormattedValue
                    GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.RowCount - 1).Cells(4).Value = F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(4).FormattedValue
                    GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.RowCount - 1).Cells(5).Value = F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(5).FormattedValue
                    GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.RowCount - 1).Cells(6).Value = F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(6).FormattedValue
                    GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.RowCount - 1).Cells(7).Value = F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(7).FormattedValue
                    GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.RowCount - 1).Cells(8).Value = F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(8).FormattedValue
                    ' Marks the row as copied so the colouring block below styles the row just
                    ' appended, which is always the last one.
                    RigaAggiunta = True
                End If
            Else
                'Se la data di Arrivo corrisponde con la data di Domani
                If DateValue(F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(2).FormattedValue) = Now.Date.AddDays(1) Then
                    'Aggiungo la riga alla griglia di stampa
                    GrigliaInAttesaDiComanda.Rows.Add(F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Clone)
                    'Assegno i valori di riferimento alla stampa
                    GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.RowCount - 1).Cells(0).Value = F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(0).FormattedValue
                    ' Same copy as the today branch, with tomorrow's date as the filter.
                    GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.RowCount - 1).Cells(1).Value = F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(1).FormattedValue
                    GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.RowCount - 1).Cells(2).Value = F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(2).FormattedValue
                    GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.RowCount - 1).Cells(3).Value = F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(3).FormattedValue
                    GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.RowCount - 1).Cells(4).Value = F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(4).FormattedValue
                    GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.RowCount - 1).Cells(5).Value = F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(5).FormattedValue
                    GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.RowCount - 1).Cells(6).Value = F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(6).FormattedValue
                    GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.RowCount - 1).Cells(7).Value = F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(7).FormattedValue
                    GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.RowCount - 1).Cells(8).Value = F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(8).FormattedValue
                    RigaAggiunta = True
                End If
            End If

            ' Styles use RowCount - 1 because the matching row was just appended at the end.
            If RigaAggiunta Then
                ' The codes in columns 3, 4 and 5 map to colours: PI green, NP light grey, PN red,
                ' anything else black. The code is read from the Home row, which holds the same
                ' text as the copy.
                Select Case F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(3).FormattedValue
                    Case "PI"
                        GrigliaInAttesaDiComanda(3, GrigliaInAttesaDiComanda.RowCount - 1).Style.ForeColor = Color.Green
                    Case "NP"
                        GrigliaInAttesaDiComanda(3, GrigliaInAttesaDiComanda.RowCount - 1).Style.ForeColor = Color.LightGray
                    Case "PN"
                        GrigliaInAttesaDiComanda(3, GrigliaInAttesaDiComanda.RowCount - 1).Style.ForeColor = Color.Red
                    Case Else
                        GrigliaInAttesaDiComanda(3, GrigliaInAttesaDiComanda.RowCount - 1).Style.ForeColor = Color.Black
                End Select
                Select Case F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(4).FormattedValue
                    Case "PI"
                        GrigliaInAttesaDiComanda(4, GrigliaInAttesaDiComanda.RowCount - 1).Style.ForeColor = Color.Green
                    Case "NP"
                        GrigliaInAttesaDiComanda(4, GrigliaInAttesaDiComanda.RowCount - 1).Style.ForeColor = Color.LightGray
                    Case "PN"
                        GrigliaInAttesaDiComanda(4, GrigliaInAttesaDiComanda.RowCount - 1).Style.ForeColor = Color.Red
                    Case Else
                        GrigliaInAttesaDiComanda(4, GrigliaInAttesaDiComanda.RowCount - 1).Style.ForeColor = Color.Black
                End Select
                Select Case F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(5).FormattedValue
                    Case "PI"
                        GrigliaInAttesaDiComanda(5, GrigliaInAttesaDiComanda.RowCount - 1).Style.ForeColor = Color.Green
                    Case "NP"
                        GrigliaInAttesaDiComanda(5, GrigliaInAttesaDiComanda.RowCount - 1).Style.ForeColor = Color.LightGray
                    Case "PN"
                        GrigliaInAttesaDiComanda(5, GrigliaInAttesaDiComanda.RowCount - 1).Style.ForeColor = Color.Red
                    Case Else
                        GrigliaInAttesaDiComanda(5, GrigliaInAttesaDiComanda.RowCount - 1).Style.ForeColor = Color.Black
                End Select
                ' Column 0 is always bold Arial. Its colour depends on cell 8.
                GrigliaInAttesaDiComanda(0, GrigliaInAttesaDiComanda.RowCount - 1).Style.Font = New Font("Arial", 9, FontStyle.Bold)
                ' Example: in the tomorrow view DataTMP is tomorrow, so a row whose cell 8 shows
                ' tomorrow's date is drawn light grey and any other date black. Cell 8 must parse
                ' as a date.
                If DateValue(F_Home.GrigliaInAttesaDiComanda.Rows(Riga).Cells(8).FormattedValue) = DataTMP Then
                    GrigliaInAttesaDiComanda(0, GrigliaInAttesaDiComanda.RowCount - 1).Style.ForeColor = Color.LightGray
                Else
                    GrigliaInAttesaDiComanda(0, GrigliaInAttesaDiComanda.RowCount - 1).Style.ForeColor = Color.Black
                End If
            End If

        Next Riga

        'Inserisco la colonna di selezione al posto 9
        Dim userColumn As New DataGridViewCheckBoxColumn()
        userColumn.HeaderText = " "
        userColumn.Width = 25
        userColumn.ReadOnly = False
        ' Index 9 needs at least nine columns already copied from Home. The default ticks, the
        ' hand cursor, the click toggle and the send loop all address cell 9, so they all depend
        ' on this position.
        GrigliaInAttesaDiComanda.Columns.Insert(9, userColumn)

        GrigliaInAttesaDiComanda.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        GrigliaInAttesaDiComanda.Columns(1).Width = 80
        ' Columns 2, 6 and 8 are hidden but still read. Column 2 supplies the date sent with the
        ' notification, column 6 the first argument to InviaNotificaPushApp, and column 8 the
        ' greying test above.
        GrigliaInAttesaDiComanda.Columns(2).Visible = False
        GrigliaInAttesaDiComanda.Columns(6).Visible = False
        GrigliaInAttesaDiComanda.Columns(8).Visible = False
        GrigliaInAttesaDiComanda.Columns(3).HeaderText = "Col."
        GrigliaInAttesaDiComanda.Columns(4).HeaderText = "Pranzo"
        GrigliaInAttesaDiComanda.Columns(5).HeaderText = "Cena"
        GrigliaInAttesaDiComanda.Columns(7).Width = 30
        GrigliaInAttesaDiComanda.Columns(7).HeaderText = ""

        ' Column 3, headed "Col.", is shown only when g_GestioneColazioni is true. Its colouring
        ' is applied either way.
        GrigliaInAttesaDiComanda.Columns(3).Visible = g_GestioneColazioni

        'Seleziono per default la colonna di selezione
        For Riga = 0 To GrigliaInAttesaDiComanda.RowCount - 1
            ' Every row starts ticked. The integer 1 is the ticked value that both the toggle and
            ' the send loop compare against.
            GrigliaInAttesaDiComanda.Rows.Item(Riga).Cells(9).Value = 1
        Next

        'Applico un formato grassetto alla Colonna
        GrigliaInAttesaDiComanda.Columns(3).DefaultCellStyle.Font = New Font(GrigliaInAttesaDiComanda.Columns(3).DefaultCellStyle.Font.Name, GrigliaInAttesaDiComanda.Columns(3).DefaultCellStyle.Font.Size, FontStyle.Bold)
        GrigliaInAttesaDiComanda.Columns(4).DefaultCellStyle.Font = New Font(GrigliaInAttesaDiComanda.Columns(4).DefaultCellStyle.Font.Name, GrigliaInAttesaDiComanda.Columns(4).DefaultCellStyle.Font.Size, FontStyle.Bold)
        GrigliaInAttesaDiComanda.Columns(5).DefaultCellStyle.Font = New Font(GrigliaInAttesaDiComanda.Columns(5).DefaultCellStyle.Font.Name, GrigliaInAttesaDiComanda.Columns(5).DefaultCellStyle.Font.Size, FontStyle.Bold)

        'Cancello la prima selezione delle righe
        GrigliaInAttesaDiComanda.ClearSelection()

    End Sub

    Private Sub GrigliaInAttesaDiComanda_MouseUp(sender As Object, e As System.Windows.Forms.MouseEventArgs) Handles GrigliaInAttesaDiComanda.MouseUp
        ' Together with the SelectionChanged handler, this keeps rows from ever showing as
        ' selected. Choosing recipients happens only through column 9.
        GrigliaInAttesaDiComanda.ClearSelection()
    End Sub

    Private Sub GrigliaInAttesaDiComanda_SelectionChanged(sender As Object, e As System.EventArgs) Handles GrigliaInAttesaDiComanda.SelectionChanged
        ' Fires on every selection change, including changes caused by clicks and arrow keys, and
        ' removes the selection straight away.
        GrigliaInAttesaDiComanda.ClearSelection()
    End Sub

    Private Sub GrigliaInAttesaDiComanda_CellMouseLeave(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrigliaInAttesaDiComanda.CellMouseLeave
        ' Restores the normal cursor whenever the pointer leaves a cell, so the hand cursor never
        ' sticks after leaving column 9.
        Cursor = Cursors.Default
    End Sub

    Private Sub GrigliaInAttesaDiComanda_CellMouseMove(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrigliaInAttesaDiComanda.CellMouseMove
        ' The hand cursor appears only over the checkbox column, which is the one column that
        ' reacts to clicks.
        If e.ColumnIndex = 9 Then
            Cursor = Cursors.Hand
        Else
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub GrigliaInAttesaDiComanda_Click(sender As Object, e As System.EventArgs) Handles GrigliaInAttesaDiComanda.Click
        ' Any runtime error in this handler, such as having no current row, is skipped and
        ' execution moves on to the next statement.
        On Error Resume Next

        ' Leaves early when the grid has at most one column, so no checkbox column exists to
        ' toggle.
        If GrigliaInAttesaDiComanda.ColumnCount <= 1 Then Exit Sub

        ' CurrentCellAddress gives the column in X and the row in Y. Only a click that leaves
        ' column 9 current toggles anything.
        Dim punto As Point = GrigliaInAttesaDiComanda.CurrentCellAddress

        If punto.X = 9 Then
            ' Toggles between 1 and 0. Any value other than 1 becomes 1.
            If GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.CurrentRow.Index).Cells(9).Value = 1 Then
                GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.CurrentRow.Index).Cells(9).Value = 0
            Else
                GrigliaInAttesaDiComanda.Rows.Item(GrigliaInAttesaDiComanda.CurrentRow.Index).Cells(9).Value = 1
            End If

        End If

        ' Turns off the Resume Next handling set at the top.
        On Error GoTo 0
    End Sub


    Private Sub InviaNotifiche_Click(sender As System.Object, e As System.EventArgs) Handles InviaNotifiche.Click

        Dim AvvenutaElaborazione As String = ""
        Dim Indice As Integer

        ' The trimmed text must be at least 10 characters long. For example, "Ciao" (4) is
        ' rejected. The empty check is also covered by the length test.
        If Trim(TestoNotificaPush.Text) = "" Or Trim(TestoNotificaPush.Text).Length < 10 Then
            MsgBox("Inserire correttamente il testo della notifica!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' DefaultButton2 makes No the default answer, so pressing Enter cancels the send.
        If MsgBox("Inviare una notifica agli ospiti selezionati?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then Exit Sub

        'Disabilito il Pulsante di Invio Notifiche
        InviaNotifiche.Enabled = False

        ' Walks every row, but only rows whose cell 9 equals 1 are sent. This handler leaves the
        ' send button disabled afterwards.
        For Indice = 0 To GrigliaInAttesaDiComanda.RowCount - 1
            If GrigliaInAttesaDiComanda.Rows.Item(Indice).Cells(9).Value = 1 Then
                ' For each ticked row, the recipient comes from cell 6 and the date from cell 2,
                ' converted with TrasformaDataPerJson. The message text is cleaned with
                ' PulisciStringaDaCaratteriSpeciali. The raw reply is then turned into a summary
                ' line using cells 1 and 0, and each line is prefixed with a new line.
                AvvenutaElaborazione = AvvenutaElaborazione + vbNewLine + PulisciRisultatoInvioNotifiche(InviaNotificaPushApp(GrigliaInAttesaDiComanda.Rows.Item(Indice).Cells(6).FormattedValue, TrasformaDataPerJson(GrigliaInAttesaDiComanda.Rows.Item(Indice).Cells(2).FormattedValue), PulisciStringaDaCaratteriSpeciali(Trim(TestoNotificaPush.Text))), GrigliaInAttesaDiComanda.Rows.Item(Indice).Cells(1).FormattedValue, GrigliaInAttesaDiComanda.Rows.Item(Indice).Cells(0).FormattedValue)
            End If
            ' Waits 100 ms after every row, ticked or not, on the UI thread. Fifty rows add about
            ' five seconds during which the form does not respond.
            System.Threading.Thread.Sleep(100)
        Next

        ' Lists one outcome line per ticked row under the confirmation message.
        MsgBox("Operazione eseguita!" & vbNewLine & AvvenutaElaborazione, MsgBoxStyle.Information)

    End Sub

    ''' <summary>
    ''' Classifies a send reply by lower-casing it and looking for "status": false with exactly one
    ''' space after the colon. For example, {"Status": False} becomes "101 - Name (« Errore »)". Any
    ''' other reply, including an empty string or different spacing, is reported as sent.
    ''' </summary>
    Public Function PulisciRisultatoInvioNotifiche(ByVal StringaTMP As String, ByVal NumeroCameraTMP As String, ByVal DenominazioneTMP As String) As String
        Dim RitornoTMP As String = ""
        If LCase(StringaTMP).Contains("""status"": false") Then
            RitornoTMP = NumeroCameraTMP & " - " & DenominazioneTMP & " (« Errore »)"
        Else
            RitornoTMP = NumeroCameraTMP & " - " & DenominazioneTMP & " (« Inviata »)"
        End If
        Return RitornoTMP
    End Function
End Class
