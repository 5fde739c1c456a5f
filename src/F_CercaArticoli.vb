''' <summary>
''' Lets the user search the active articles and pick one, returning its code, description, category
''' and type in the shared variables CodiceArticoloRicerca, DescrizioneArticoloRicerca,
''' CategoriaArticoloRicerca and TipologiaArticoloRicerca. On load it opens the local connection
''' ConnessioneDBLTemp. It then fills the category combo from ConnessioneDB, copies every active
''' article from ConnessioneDB into the local TabellaRicercaArticoli, and shows the grid. Every key
''' release in the search box, and every category change, reruns the filtered query against that
''' local copy and rebuilds the grid's columns. Selecting a row copies its five cells into the
''' Indice, Codice, Descrizione, Categoria and Tipologia boxes; double click, Enter, or Enter in the
''' search box with exactly one match then hands those values back and closes. Closing empties the
''' local copy, closes the local connection and saves the category filter to the ini file.
''' </summary>
Public Class F_CercaArticoli

    ''' <summary>
    ''' When True, Griglia_Click clears the selection instead of copying the row; a mouse press on
    ''' the grid and each completed Griglia_Click reset it to False.
    ''' </summary>
    Dim NoGrigliaClick As Boolean

    Private Sub F_CercaArticoli_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' Each of the three closing steps still runs if an earlier one fails.
        On Error Resume Next

        ' Must run before the connection is closed, because CancellaAnagrafiche deletes through
        ' ConnessioneDBLTemp.
        CancellaAnagrafiche()

        ConnessioneDBLTemp.Close()

        ' The saved category is read back on the next Load and becomes the initial filter.
        ScriviSuIni(g_PercorsoFileIniParametri, "Variabili", "CercaArticoli_CategoriaRic", CategoriaRic.Text, False)

        On Error GoTo 0

    End Sub

    Private Sub F_CercaArticoli_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "SydeRel    -    Cerca Articoli"

        Griglia.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        Griglia.DefaultCellStyle.ForeColor = Color.Black


        StringaConnessioneDBL = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & g_PercorsoDBLTemp & ";Jet OLEDB:Database Password=DB_PASSWORD_PLACEHOLDER"

        ConnessioneDBLTemp.ConnectionString = StringaConnessioneDBL

        ' The connection must be open before the copy and the grid refresh below, which both use
        ' it.
        ConnessioneDBLTemp.Open()

        CaricaComboCategorie()
        ' Set after the combo is filled; an empty saved value means no category filter in the
        ' first AggiornaGriglia.
        CategoriaRic.Text = LeggiSuIni(g_PercorsoFileIniParametri, "Variabili", "CercaArticoli_CategoriaRic", "", False)

        ' The local table must be filled before AggiornaGriglia, which reads only the local copy.
        CaricaArticoliInDBLocaleDaCloud()

        AggiornaGriglia()

    End Sub

    Sub CancellaAnagrafiche()

        Dim Comando As New OleDb.OleDbCommand
        g_Comando = "DELETE from TabellaRicercaArticoli where indice > 0 "

        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDBLTemp
        Comando.ExecuteNonQuery()
        Comando.Dispose()

    End Sub

    Sub CaricaArticoliInDBLocaleDaCloud()

        Dim Comando As New OleDb.OleDbCommand
        Dim Cursore As OleDb.OleDbDataReader

        Dim QueryString As String

        ' Only rows with Attivo = 1 are read from the main database.
        QueryString = "Select Indice, Codice, Descrizione, Categoria, Tipologia from TabellaArticoli"
        QueryString = QueryString & " Where Attivo = 1"

        Comando.CommandText = TraduciQueryPerSQL(QueryString)
        Comando.Connection = ConnessioneDB

        ' The reader stays open on ConnessioneDB while each row is inserted through the separate
        ' ConnessioneDBLTemp.
        Cursore = Comando.ExecuteReader()

        If Cursore.HasRows Then

            Do While Cursore.Read()

                g_Comando = "INSERT INTO TabellaRicercaArticoli (Indice, Codice, Descrizione, Categoria, Tipologia)"

                ' The placeholders are positional in OleDb, so the AddWithValue calls below must
                ' follow the column order Indice, Codice, Descrizione, Categoria, Tipologia; the
                ' parameter names are not used for binding.
                g_Comando = g_Comando & "VALUES (?, ?, ?, ?, ?)"

                Dim ComandoInserimento As New OleDb.OleDbCommand
                ComandoInserimento.CommandText = TraduciQueryPerSQL(g_Comando)
                ComandoInserimento.Connection = ConnessioneDBLTemp

                ComandoInserimento.Parameters.AddWithValue("@Indice", Cursore("Indice"))

                ' Convert.ToString turns a DBNull field into an empty string, so missing values
                ' are stored as "".
                ComandoInserimento.Parameters.AddWithValue("@Codice", Convert.ToString(Cursore("Codice")))
                ComandoInserimento.Parameters.AddWithValue("@Descrizione", Convert.ToString(Cursore("Descrizione")))

                ComandoInserimento.Parameters.AddWithValue("@Categoria", Convert.ToString(Cursore("Categoria")))
                ComandoInserimento.Parameters.AddWithValue("@Tipologia", Convert.ToString(Cursore("Tipologia")))

                ComandoInserimento.ExecuteNonQuery()
                ComandoInserimento.Dispose()

            Loop

        End If

        Cursore.Close()

    End Sub

    Sub AggiornaGriglia()

        'Carico tutte le anagrafiche presenti in archivio

        ' Svuoto prima la griglia e le colonne e tutti gli altri oggetti
        Griglia.DataSource = Nothing
        Griglia.RowCount = 1
        Griglia.CurrentCell = Nothing
        Griglia.ColumnCount = 0
        ' With automatic generation off, the grid shows only the five columns built below.
        Griglia.AutoGenerateColumns = False

        Dim Q As String

        Q = "Select * from TabellaRicercaArticoli where Indice > 0 "

        If Trim(CampoRicerca.Text) <> "" Then
            ' The pattern wraps the search text in %, so typing vit matches any code or
            ' description containing vit; the emptiness check trims, but the pattern uses the text
            ' as typed.
            Q = Q & " and (Codice like ? or Descrizione like ?) "
        End If

        If Trim(CategoriaRic.Text) <> "" Then
            Q = Q & " and Categoria = ?"
        End If


        Q = Q & " Order By Descrizione "

        Try

            Dim DataSet As New DataSet
            Dim Cmd As New OleDb.OleDbDataAdapter(Q, ConnessioneDBLTemp)
            If Trim(CampoRicerca.Text) <> "" Then
                ' Parameters are added in the same order as the ? marks: the two LIKE patterns,
                ' then the category.
                Cmd.SelectCommand.Parameters.AddWithValue("@Codice", "%" & CampoRicerca.Text & "%")
                Cmd.SelectCommand.Parameters.AddWithValue("@Descrizione", "%" & CampoRicerca.Text & "%")
            End If
            If Trim(CategoriaRic.Text) <> "" Then
                Cmd.SelectCommand.Parameters.AddWithValue("@Categoria", CategoriaRic.Text)
            End If
            Cmd.Fill(DataSet, "TabellaRicercaArticoli")

            Dim Com As DataGridViewTextBoxColumn
            Dim Cod As DataGridViewTextBoxColumn

            Dim Des As DataGridViewTextBoxColumn
            Dim Tip As DataGridViewTextBoxColumn
            Dim Cat As DataGridViewTextBoxColumn

            Cod = New DataGridViewTextBoxColumn
            ' The column order is Indice 0, Codice 1, Descrizione 2, Categoria 3, Tipologia 4;
            ' Griglia_Click and CampoRicerca_KeyDown read cells by these indexes.
            Cod.DataPropertyName = "Indice"
            Cod.HeaderText = "Indice"
            Cod.Name = "Indice"
            Cod.Width = 110

            Com = New DataGridViewTextBoxColumn
            Com.DataPropertyName = "Codice"
            Com.HeaderText = "Codice"
            Com.Name = "Codice"
            Com.Width = 50

            Des = New DataGridViewTextBoxColumn
            Des.DataPropertyName = "Descrizione"
            Des.HeaderText = "Descrizione"
            Des.Name = "Descrizione"
            Des.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            Cat = New DataGridViewTextBoxColumn
            Cat.DataPropertyName = "Categoria"
            Cat.HeaderText = "Categoria"
            Cat.Name = "Categoria"
            Cat.Width = 80

            Tip = New DataGridViewTextBoxColumn
            Tip.DataPropertyName = "Tipologia"
            Tip.HeaderText = "Tipologia"
            Tip.Name = "Tipologia"
            Tip.Width = 80

            Griglia.Columns.Insert(0, Cod)
            Griglia.Columns.Insert(1, Com)
            Griglia.Columns.Insert(2, Des)
            Griglia.Columns.Insert(3, Cat)
            Griglia.Columns.Insert(4, Tip)

            'Riempio di fatto la griglia con i dati che leggo dalla tabella di appoggio
            Griglia.DataSource = DataSet.Tables("TabellaRicercaArticoli").DefaultView

        Catch ex As Exception
            ' On a failed query the message is shown and the method stops, so column hiding and
            ' the count label are not updated.
            MessageBox.Show(ex.Message)
            Exit Sub
        Finally
        End Try

        ' Indice and Tipologia are hidden but are still read by index when a row is picked.
        Griglia.Columns(0).Visible = False
        Griglia.Columns(4).Visible = False

        ' Header clicks cannot re-sort, so the row order stays as given by Order By Descrizione.
        Griglia.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        Griglia.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        Griglia.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        Griglia.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable


        ' If a row was selected, clearing it raises SelectionChanged, which empties the detail
        ' boxes through PulisciCampi.
        Griglia.ClearSelection()
        Griglia.Visible = True

        LabelVisualizzati.Text = "Visualizzati: " & Griglia.RowCount

    End Sub


    Sub PulisciCampi()

        ' Errors are ignored so clearing can run even while the grid is being rebuilt.
        On Error Resume Next

        Indice.Text = ""
        Codice.Text = ""
        Descrizione.Text = ""
        Categoria.Text = ""
        Tipologia.Text = ""
        Griglia.ClearSelection()

        On Error GoTo 0

    End Sub

    Private Sub Griglia_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Griglia.DoubleClick

        ' Val of an empty box is 0, so a double click with no row selected returns nothing and
        ' leaves the form open.
        If Val(Indice.Text) <> 0 And Trim(Codice.Text) <> "" Then

            ' These shared variables are the form's result for whoever opened it.
            CodiceArticoloRicerca = Trim(Codice.Text)
            DescrizioneArticoloRicerca = Trim(Descrizione.Text)
            CategoriaArticoloRicerca = Trim(Categoria.Text)
            TipologiaArticoloRicerca = Trim(Tipologia.Text)
            Me.Close()

        End If

    End Sub

    Private Sub Griglia_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Griglia.KeyPress

        Dim tasto As Short

        tasto = Asc(e.KeyChar)

        ' The Escape character code equals Keys.Escape (27), so Escape empties the detail boxes
        ' and returns focus to the search box.
        If tasto = Keys.Escape Then 'ESCAPE
            PulisciCampi()
            CampoRicerca.Focus()
        End If

        ' And binds tighter than Or, giving three ASCII ranges: digits 48-57, A-Z 65-90 and a-z
        ' 97-122; typing one of these in the grid appends it to the search box.
        If tasto >= 48 And tasto <= 57 Or tasto >= 65 And tasto <= 90 Or tasto >= 97 And tasto <= 122 Then
            CampoRicerca.Text = CampoRicerca.Text & Chr(tasto)
            CampoRicerca.Focus()
            CampoRicerca.SelectionStart = CampoRicerca.Text.Length '!!! sposta il cursore sempre a destra della parola
        End If

        ' Code 8 is backspace, which drops the last character of the search text.
        If tasto = 8 And CampoRicerca.Text.Length > 0 Then 'CANCELLAZIONE
            CampoRicerca.Text = Mid(CampoRicerca.Text, 1, CampoRicerca.Text.Length - 1)
            CampoRicerca.Focus()
            CampoRicerca.SelectionStart = CampoRicerca.Text.Length '!!! sposta il cursore sempre a destra della parola
        End If

    End Sub

    Private Sub Griglia_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Griglia.MouseDown

        NoGrigliaClick = False

    End Sub

    Private Sub Griglia_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Griglia.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Suppressing the key stops the grid from moving to the next row; the values returned
            ' are whatever the detail boxes hold, empty if no row is selected.
            e.SuppressKeyPress = True
            CodiceArticoloRicerca = Trim(Codice.Text)
            DescrizioneArticoloRicerca = Trim(Descrizione.Text)
            CategoriaArticoloRicerca = Trim(Categoria.Text)
            TipologiaArticoloRicerca = Trim(Tipologia.Text)
            Me.Close()
        End If

    End Sub

    Private Sub Griglia_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Griglia.SelectionChanged

        If Griglia.SelectedRows.Count > 0 Then
            ' Keyboard navigation fills the detail boxes the same way a mouse click does.
            Griglia_Click("", AcceptButton)
        Else
            PulisciCampi()
        End If

    End Sub

    Private Sub Griglia_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Griglia.Click

        On Error Resume Next

        ' A ColumnCount of 1 or less means the grid is between rebuilds in AggiornaGriglia, so
        ' there are no cells to read.
        If Griglia.SelectedRows.Count = 0 Or Griglia.ColumnCount <= 1 Then
            Exit Sub
        End If

        If NoGrigliaClick = True Then
            Griglia.ClearSelection()
            Exit Sub
        End If

        ' Cells are read from the current row by column index, using their displayed text.
        Indice.Text = Griglia.Rows(Griglia.CurrentRow.Index).Cells(0).FormattedValue
        Codice.Text = Griglia.Rows(Griglia.CurrentRow.Index).Cells(1).FormattedValue
        Descrizione.Text = Griglia.Rows(Griglia.CurrentRow.Index).Cells(2).FormattedValue
        Categoria.Text = Griglia.Rows(Griglia.CurrentRow.Index).Cells(3).FormattedValue
        Tipologia.Text = Griglia.Rows(Griglia.CurrentRow.Index).Cells(4).FormattedValue
        NoGrigliaClick = False

        On Error GoTo 0

    End Sub

    Private Sub CampoRicerca_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CampoRicerca.KeyDown

        'Freccia SU= 38, GIU=40, 13=Invio 
        If e.KeyCode = Keys.Down Then
            ' The Down arrow moves focus from the search box into the result list.
            Griglia.Focus()
        End If

        If e.KeyCode = Keys.Escape Then

            ' Escape on an empty search closes the form without a result; otherwise it first
            ' clears the search and reloads the full list.
            If CampoRicerca.Text = "" Then

                PulisciCampi()

                Me.Close()

            Else

                CampoRicerca.Text = ""
                PulisciCampi()
                AggiornaGriglia()

            End If

        End If

        If e.KeyCode = Keys.Enter Then

            ' Enter picks directly only when the search leaves exactly one row, for example a code
            ' typed in full.
            If Griglia.RowCount = 1 Then

                Indice.Text = Griglia.Rows(0).Cells(0).FormattedValue
                Codice.Text = Griglia.Rows(0).Cells(1).FormattedValue
                Descrizione.Text = Griglia.Rows(0).Cells(2).FormattedValue
                Categoria.Text = Griglia.Rows(0).Cells(3).FormattedValue
                Tipologia.Text = Griglia.Rows(0).Cells(4).FormattedValue

                CodiceArticoloRicerca = Trim(Codice.Text)
                DescrizioneArticoloRicerca = Trim(Descrizione.Text)
                CategoriaArticoloRicerca = Trim(Categoria.Text)
                TipologiaArticoloRicerca = Trim(Tipologia.Text)

                Me.Close()

            End If

        End If

    End Sub

    Private Sub CampoRicerca_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CampoRicerca.KeyUp

        ' Runs on every key release, arrows included, so the local query reruns after each
        ' keystroke.
        AggiornaGriglia()

    End Sub
    Sub CaricaComboCategorie()

        'Provo a bloccare errore se incuranti inseriscono una categoria di articolo senza mettere il tick su Attivo
        On Error Resume Next

        Dim Comando As New OleDb.OleDbCommand
        Dim Cursore As OleDb.OleDbDataReader

        Dim CategoriaAppoggio As String

        ' Clearing the items and text would lose the current choice, so it is saved here and
        ' restored at the end.
        CategoriaAppoggio = CategoriaRic.Text
        CategoriaRic.Text = ""
        CategoriaRic.Items.Clear()
        ' The empty first item lets the user choose no category, which AggiornaGriglia treats as
        ' no filter.
        CategoriaRic.Items.Add("")

        ' The combo order follows NumeroRiga of the rows tagged CategorieArticoli.
        g_Comando = "Select * From TabellaDatiCombo Where RiferimentoCombo = 'CategorieArticoli' ORDER BY NumeroRiga"

        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB

        Cursore = Comando.ExecuteReader()

        If Cursore.HasRows Then

            Err.Clear()
            Do While Cursore.Read()
                ' Err is cleared after each row, so this check stops the loop only when Read
                ' itself raised an error.
                If Err.Number <> 0 Then Exit Do

                ' Categories with an empty description are not added.
                If Cursore("Descrizione") <> "" Then

                    CategoriaRic.Items.Add(Cursore("Descrizione"))

                End If

                Err.Clear()
            Loop

        End If

        Cursore.Close()

        CategoriaRic.Text = CategoriaAppoggio

        On Error GoTo 0

    End Sub

    Private Sub CategoriaRic_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CategoriaRic.SelectedIndexChanged

        AggiornaGriglia()
        ' Focus returns to the search box so the user can keep typing under the new filter.
        CampoRicerca.Focus()

    End Sub

End Class
