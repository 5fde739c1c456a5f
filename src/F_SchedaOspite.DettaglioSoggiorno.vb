Partial Public Class F_SchedaOspite
    Inherits System.Windows.Forms.Form

    ' Meal-count columns of TabellaDettaglioSoggiorni, in the order of grid cells 2 to 7.
    Dim ColonnePasti() As String = {"NumeroAdultiColazione", "NumeroBambiniColazione", "NumeroAdultiPranzo", "NumeroBambiniPranzo", "NumeroAdultiCena", "NumeroBambiniCena"}

    Public Sub CaricaOspite()
        Dim Comando As New OleDb.OleDbCommand
        Dim Rd As OleDb.OleDbDataReader

        ' By Indice when it is known, otherwise by the guest code passed from the orders list.
        Comando.Connection = ConnessioneDB
        If Val(Indice.Text) > 0 Then
            Comando.CommandText = TraduciQueryPerSQL("Select * from TabellaOspiti where Indice = ?")
            Comando.Parameters.AddWithValue("?", CInt(Val(Indice.Text)))
        Else
            Comando.CommandText = TraduciQueryPerSQL("Select * from TabellaOspiti where CodiceIdentificativo = ?")
            Comando.Parameters.AddWithValue("?", g_CodiceIdentificativoOspite)
        End If
        Rd = Comando.ExecuteReader()
        If Not Rd.Read() Then
            Rd.Close()
            Exit Sub
        End If

        ' Indice first: its TextChanged locks the arrival date, so departure cannot move arrival.
        Indice.Text = Rd("Indice") & ""
        For Each Campo As Control In New Control() {Denominazione, CodiceIdentificativo, NumeroCamera, NumeroCameraSuDB, Trattamento, Recapiti, Email, Annotazioni, Lingua}
            Campo.Text = Rd(If(Campo Is NumeroCameraSuDB, "NumeroCamera", Campo.Name)) & ""
        Next
        ' The count lists have no "0": a zero count shows empty.
        For Each Campo As ComboBox In New ComboBox() {NumeroAdulti, NumeroBambini, NumeroSeggioloni}
            Campo.Text = If(Val(Rd(Campo.Name) & "") > 0, CStr(Val(Rd(Campo.Name) & "")), "")
        Next
        OspiteAttivo.Checked = Converti10(Rd("Attivo"))

        ' Arrival before departure; the extension fields after both, because DataArrivo_ValueChanged
        ' resets them.
        DataArrivo.Value = Rd("DataArrivo")
        DataPartenza.Value = Rd("DataPartenza")
        DataArrivoDB.Text = CStr(Rd("DataArrivo"))
        DataPartenzaDB.Text = CStr(Rd("DataPartenza"))
        AbilitaProrogaComanda.Checked = Converti10(Rd("AbilitaProrogaComanda"))
        If Not IsDBNull(Rd("DataComandaProroga")) Then DataComandaProroga.Text = FormatDateTime(Rd("DataComandaProroga"), DateFormat.ShortDate)
        If Not IsDBNull(Rd("ProrogaComandaAl")) Then ProrogaComandaAl.Value = Rd("ProrogaComandaAl")
        Rd.Close()

        Comando = New OleDb.OleDbCommand(TraduciQueryPerSQL("Select * from TabellaDettaglioSoggiorni where IndiceSchedaOspite = ? ORDER BY Data"), ConnessioneDB)
        Comando.Parameters.AddWithValue("?", CInt(Val(Indice.Text)))
        Rd = Comando.ExecuteReader()
        Do While Rd.Read()
            Dim Riga As DataGridViewRow = NuovaRigaDettaglio(Rd("Data"), Rd("Trattamento") & "")
            For i As Integer = 0 To 5
                Riga.Cells(i + 2).Value = Rd(ColonnePasti(i)) & ""
            Next
            Riga.Cells(9).Value = Rd("Indice") & ""
        Loop
        Rd.Close()
    End Sub

    ''' <summary>
    ''' Six characters without look-alikes (0/O, 1/I), since guests type the code in the app. A
    ''' database error or ten codes already in use set the failure flag and return "".
    ''' </summary>
    Public Function CalcolaCodiceIdentificativo() As String
        Const Caratteri As String = "ABCDEFGHJKLMNPQRSTUVWXYZ23456789"
        Dim Casuali(5) As Byte
        Dim Codice As String

        GenerazioneCodiceIdentificativoOspiteNonRiuscita = True
        Try
            For Tentativo As Integer = 1 To 10
                System.Security.Cryptography.RandomNumberGenerator.Create().GetBytes(Casuali)
                Codice = ""
                For Each Valore As Byte In Casuali
                    Codice = Codice & Caratteri(Valore Mod Caratteri.Length)
                Next
                Dim Comando As New OleDb.OleDbCommand(TraduciQueryPerSQL("Select Indice from TabellaOspiti where CodiceIdentificativo = ?"), ConnessioneDB)
                Comando.Parameters.AddWithValue("?", Codice)
                Dim Rd As OleDb.OleDbDataReader = Comando.ExecuteReader()
                Dim Esistente As Boolean = Rd.HasRows
                Rd.Close()
                If Not Esistente Then
                    GenerazioneCodiceIdentificativoOspiteNonRiuscita = False
                    Return Codice
                End If
            Next
        Catch ex As Exception
        End Try
        Return ""
    End Function

    ''' <summary>
    ''' Columns: 0 day, 1 board, 2-7 adults/children at breakfast, lunch, dinner, 8 date (hidden,
    ''' read by the order button and the save), 9 detail Indice (hidden), 10 "Comanda" button.
    ''' </summary>
    Public Sub DimensionaGrigliaDettaglio()
        Dim Intestazioni() As String = {"Colazione (A)", "Colazione (B)", "Pranzo (A)", "Pranzo (B)", "Cena (A)", "Cena (B)"}

        GrigliaDettaglio.DataSource = Nothing
        GrigliaDettaglio.RowCount = 1
        ' Mono's grid fails removing its last column while a cell is current.
        GrigliaDettaglio.CurrentCell = Nothing
        GrigliaDettaglio.ColumnCount = 0

        Dim Giorno As New DataGridViewTextBoxColumn
        Giorno.HeaderText = "Giorno"
        Giorno.ReadOnly = True
        Giorno.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        GrigliaDettaglio.Columns.Insert(0, Giorno)

        Dim TrattamentoGiorno As New DataGridViewComboBoxColumn
        TrattamentoGiorno.HeaderText = "Trattamento"
        TrattamentoGiorno.Items.AddRange(New Object() {"BB", "FB", "HB"})
        TrattamentoGiorno.FlatStyle = FlatStyle.Flat
        TrattamentoGiorno.Width = 90
        GrigliaDettaglio.Columns.Insert(1, TrattamentoGiorno)

        ' Same choices as NumeroAdulti and NumeroBambini, plus "" for a meal not taken.
        For i As Integer = 0 To 5
            Dim Pasto As New DataGridViewComboBoxColumn
            Pasto.HeaderText = Intestazioni(i)
            If i Mod 2 = 0 Then
                Pasto.Items.AddRange(New Object() {"", "1", "2", "3", "4", "5", "6"})
            Else
                Pasto.Items.AddRange(New Object() {"", "1", "2", "3", "4"})
            End If
            Pasto.FlatStyle = FlatStyle.Flat
            Pasto.Width = 85
            Pasto.Visible = g_GestioneColazioni Or i > 1
            GrigliaDettaglio.Columns.Insert(i + 2, Pasto)
        Next

        Dim Data As New DataGridViewTextBoxColumn
        Data.Visible = False
        GrigliaDettaglio.Columns.Insert(8, Data)
        Dim IndiceDettaglio As New DataGridViewTextBoxColumn
        IndiceDettaglio.Visible = False
        GrigliaDettaglio.Columns.Insert(9, IndiceDettaglio)

        Dim Comanda As New DataGridViewButtonColumn
        Comanda.HeaderText = ""
        Comanda.Text = "Comanda"
        Comanda.UseColumnTextForButtonValue = True
        Comanda.Width = 80
        GrigliaDettaglio.Columns.Insert(10, Comanda)

        For i As Integer = 0 To GrigliaDettaglio.ColumnCount - 1
            GrigliaDettaglio.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        GrigliaDettaglio.ClearSelection()
    End Sub

    Private Function NuovaRigaDettaglio(ByVal Giorno As Date, ByVal TrattamentoGiorno As String) As DataGridViewRow
        NuovaRigaDettaglio = GrigliaDettaglio.Rows(GrigliaDettaglio.Rows.Add(FormatDateTime(Giorno, DateFormat.LongDate), TrattamentoGiorno))
        NuovaRigaDettaglio.Cells(8).Value = FormatDateTime(Giorno, DateFormat.ShortDate)
    End Function

    ''' <summary>
    ''' Fills a day's counts from the card for the meals of its board (BB breakfast, HB breakfast and
    ''' dinner, FB all three). Posizione -1 = arrival day (no breakfast), 1 = departure day (breakfast
    ''' only), 0 = any other day.
    ''' </summary>
    Private Sub ValorizzaPasti(ByVal Riga As DataGridViewRow, ByVal Posizione As Integer)
        Dim TrattamentoGiorno As String = Riga.Cells(1).Value & ""
        Dim Pasti() As Boolean = {Posizione <> -1, TrattamentoGiorno = "FB" And Posizione <> 1, TrattamentoGiorno <> "BB" And Posizione <> 1}
        For i As Integer = 0 To 2
            Riga.Cells(i * 2 + 2).Value = If(Pasti(i), NumeroAdulti.Text, "")
            Riga.Cells(i * 2 + 3).Value = If(Pasti(i), NumeroBambini.Text, "")
        Next
    End Sub

    ' One row per day from Dal to the departure date, with the card's board and counts.
    Private Sub AggiungiRigheDettaglio(ByVal Dal As Date)
        Dim Giorno As Date = Dal
        Do While Giorno <= DataPartenza.Value.Date
            ValorizzaPasti(NuovaRigaDettaglio(Giorno, Trattamento.Text), If(Giorno = DataArrivo.Value.Date, -1, If(Giorno = DataPartenza.Value.Date, 1, 0)))
            Giorno = Giorno.AddDays(1)
        Loop
    End Sub

    Public Sub InserisciDatiGrigliaDettaglio()
        DimensionaGrigliaDettaglio()
        AggiungiRigheDettaglio(DataArrivo.Value.Date)
        AggiornamentoDettaglioNecessario = False
        AggiornaDettaglio.Enabled = False
    End Sub

    ''' <summary>
    ''' True when a day has more adults or children than the card, or meals its board does not
    ''' include (BB lunch or dinner, HB both lunch and dinner). Only a warning before saving.
    ''' </summary>
    Public Function SelezioniErrateInGrigliaDettaglio() As Boolean
        For Each Riga As DataGridViewRow In GrigliaDettaglio.Rows
            For i As Integer = 2 To 6 Step 2
                If Val(Riga.Cells(i).FormattedValue) > Val(NumeroAdulti.Text) Or Val(Riga.Cells(i + 1).FormattedValue) > Val(NumeroBambini.Text) Then Return True
            Next
            Dim Pranzo As Boolean = Riga.Cells(4).FormattedValue & Riga.Cells(5).FormattedValue <> ""
            Dim Cena As Boolean = Riga.Cells(6).FormattedValue & Riga.Cells(7).FormattedValue <> ""
            Select Case Riga.Cells(1).FormattedValue
                Case "BB"
                    If Pranzo Or Cena Then Return True
                Case "HB"
                    If Pranzo And Cena Then Return True
            End Select
        Next
        Return False
    End Function

    ''' <summary>
    ''' Replaces this card's day rows with the grid: the old rows are deleted, then one row per day
    ''' is inserted with the card's dates, code, name and room.
    ''' </summary>
    Public Sub SalvaGrigliaDettaglio()
        Dim Comando As New OleDb.OleDbCommand(TraduciQueryPerSQL("DELETE FROM TabellaDettaglioSoggiorni WHERE IndiceSchedaOspite = ?"), ConnessioneDB)
        Comando.Parameters.AddWithValue("?", CInt(Val(Indice.Text)))
        Comando.ExecuteNonQuery()

        For Each Riga As DataGridViewRow In GrigliaDettaglio.Rows
            Comando = New OleDb.OleDbCommand(TraduciQueryPerSQL("INSERT INTO TabellaDettaglioSoggiorni (DataInserimento, IndiceSchedaOspite, DataArrivo, DataPartenza, Data, CodiceIdentificativo, Denominazione, NumeroCamera, Trattamento, " & Join(ColonnePasti, ", ") & ") VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?, ?)"), ConnessioneDB)
            For Each Valore As Object In New Object() {Now, CInt(Val(Indice.Text)), DataArrivo.Value.Date, DataPartenza.Value.Date, DateValue(Riga.Cells(8).FormattedValue), CodiceIdentificativo.Text, PulisciStringaDaCaratteriSpeciali(Denominazione.Text), NumeroCamera.Text}
                Comando.Parameters.AddWithValue("?", Valore)
            Next
            ' Cells 1 to 7: board and the six counts, as text ("" = meal not taken).
            For i As Integer = 1 To 7
                Comando.Parameters.AddWithValue("?", CStr(Riga.Cells(i).FormattedValue))
            Next
            Comando.ExecuteNonQuery()
        Next
        Comando.Dispose()
    End Sub

    ''' <summary>
    ''' Later departure: the old departure day becomes a full day and the new days are appended,
    ''' keeping the rows already edited.
    ''' </summary>
    Public Sub AggiungiGiorni()
        If GrigliaDettaglio.RowCount = 0 Then Exit Sub
        Dim UltimaRiga As DataGridViewRow = GrigliaDettaglio.Rows(GrigliaDettaglio.RowCount - 1)
        ValorizzaPasti(UltimaRiga, 0)
        AggiungiRigheDettaglio(DateValue(UltimaRiga.Cells(8).FormattedValue).AddDays(1))
    End Sub

    ''' <summary>
    ''' Earlier departure: the days after it are removed and the new last day gets the departure
    ''' day's meals.
    ''' </summary>
    Public Sub RimuoviGiorni()
        For i As Integer = GrigliaDettaglio.RowCount - 1 To 0 Step -1
            If DateValue(GrigliaDettaglio.Rows(i).Cells(8).FormattedValue) > DataPartenza.Value.Date Then GrigliaDettaglio.Rows.RemoveAt(i)
        Next
        If GrigliaDettaglio.RowCount > 0 Then ValorizzaPasti(GrigliaDettaglio.Rows(GrigliaDettaglio.RowCount - 1), 1)
    End Sub

    Private Sub AggiornaDettaglio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AggiornaDettaglio.Click
        InserisciDatiGrigliaDettaglio()
        Modificato = True
    End Sub

    ''' <summary>
    ''' Enter moves on, as in Denominazione_KeyPress: board, adults, children (high chairs when
    ''' shown), contacts, e-mail, notes.
    ''' </summary>
    Private Sub CampiOspite_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Trattamento.KeyPress, NumeroAdulti.KeyPress, NumeroBambini.KeyPress, NumeroSeggioloni.KeyPress, Recapiti.KeyPress, Email.KeyPress
        If Convert.ToInt32(e.KeyChar) <> Keys.Enter Then Exit Sub
        e.Handled = True
        If sender Is Trattamento Then
            NumeroAdulti.Focus()
        ElseIf sender Is NumeroAdulti Then
            NumeroBambini.Focus()
        ElseIf sender Is NumeroBambini And NumeroSeggioloni.Visible Then
            NumeroSeggioloni.Focus()
        ElseIf sender Is Recapiti Then
            Email.Focus()
        ElseIf sender Is Email Then
            Annotazioni.Focus()
        Else
            Recapiti.Focus()
        End If
    End Sub

    Private Sub GrigliaDettaglio_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrigliaDettaglio.CellEnter
        On Error Resume Next
        ' Only the editable cells 1 to 7 count; the day, date and button columns do not.
        If e.ColumnIndex >= 1 And e.ColumnIndex <= 7 Then
            ValoreCellaRighe = GrigliaDettaglio.Rows(GrigliaDettaglio.CurrentRow.Index).Cells(e.ColumnIndex).FormattedValue
            Modificato = True
        End If
        On Error GoTo 0
    End Sub

    Private Sub GrigliaDettaglio_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrigliaDettaglio.CellMouseLeave
        Cursor = Cursors.Default
    End Sub

    Private Sub GrigliaDettaglio_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrigliaDettaglio.CellMouseMove
        ' Column 10 is the "Comanda" button that GrigliaDettaglio_Click acts on.
        If e.ColumnIndex = 10 Then
            Cursor = Cursors.Hand
        Else
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub GrigliaDettaglio_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrigliaDettaglio.MouseUp
        GrigliaDettaglio.ClearSelection()
    End Sub

    Private Sub GrigliaDettaglio_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaDettaglio.SelectionChanged
        GrigliaDettaglio.ClearSelection()
    End Sub

End Class
