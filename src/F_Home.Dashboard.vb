' Builds and refreshes the home form's dashboard. It sets up an empty nine-column grid for guests
' waiting for an order, and two grids that list today's and tomorrow's menu with the total
' quantity ordered for each dish. Both menu refreshes follow the same steps: reset the grid, build
' an aggregate query joining TabellaMenu to TabellaRigheComande, pass it through
' TraduciQueryPerSQL and fill a DataSet over the shared ConnessioneDB. They then add fixed
' columns, bind, style the rows and copy the first row's Stato into a status label. Label
' TextChanged handlers recolour counts and statuses whenever other code sets their text, while
' other handlers open the waiting-order dialog, export the tables to XML, or close the connection
' and end the program.
Imports System.Data.OleDb

Partial Public Class F_Home
    Inherits System.Windows.Forms.Form

    Public Sub DimensionaGrigliaInAttesaDiComanda()

        ' Unbinding comes first because a DataGridView refuses ColumnCount changes while a
        ' DataSource is set. Setting ColumnCount to 0 then drops the columns left by an earlier
        ' call, so repeated calls do not pile up extra columns.
        GrigliaInAttesaDiComanda.DataSource = Nothing
        GrigliaInAttesaDiComanda.RowCount = 1
        GrigliaInAttesaDiComanda.ColumnCount = 0

        'definizione delle colonne
        Dim Denominazione As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        ' These columns have no data property and no name, so they can be reached only by index.
        ' The Insert calls below fix those indexes, from 0 for Denominazione to 8 for DataArrivo.
        Denominazione.DataPropertyName = ""
        Denominazione.HeaderText = "Denominazione"
        Denominazione.Name = ""
        Denominazione.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        ' Fill makes this column take whatever width the fixed-width columns leave free.
        Denominazione.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Dim Camera As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        Camera.DataPropertyName = ""
        Camera.HeaderText = "Camera"
        Camera.Name = ""
        Camera.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        Camera.Width = 50

        Dim Data As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        Data.DataPropertyName = ""
        Data.HeaderText = "Data"
        Data.Name = ""
        Data.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        Data.Width = 60

        Dim Colazione As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        Colazione.DataPropertyName = ""
        Colazione.HeaderText = "Colazione"
        Colazione.Name = ""
        Colazione.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        Colazione.Width = 60

        Dim Pranzo As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        Pranzo.DataPropertyName = ""
        Pranzo.HeaderText = "Pranzo"
        Pranzo.Name = ""
        Pranzo.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        Pranzo.Width = 60

        Dim Cena As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        Cena.DataPropertyName = ""
        Cena.HeaderText = "Cena"
        Cena.Name = ""
        Cena.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        Cena.Width = 60

        Dim CodiceOspite As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        CodiceOspite.DataPropertyName = ""
        CodiceOspite.HeaderText = "CodiceOspite"
        CodiceOspite.Name = ""
        CodiceOspite.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        CodiceOspite.Width = 50

        Dim Trattamento As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        Trattamento.DataPropertyName = ""
        Trattamento.HeaderText = "Trattamento"
        Trattamento.Name = ""
        Trattamento.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        Trattamento.Width = 50

        Dim DataArrivo As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
        DataArrivo.DataPropertyName = ""
        DataArrivo.HeaderText = "DataArrivo"
        DataArrivo.Name = ""
        DataArrivo.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        DataArrivo.Width = 50

        GrigliaInAttesaDiComanda.Columns.Insert(0, Denominazione)
        GrigliaInAttesaDiComanda.Columns.Insert(1, Camera)
        GrigliaInAttesaDiComanda.Columns.Insert(2, Data)
        GrigliaInAttesaDiComanda.Columns.Insert(3, Colazione)
        GrigliaInAttesaDiComanda.Columns.Insert(4, Pranzo)
        GrigliaInAttesaDiComanda.Columns.Insert(5, Cena)
        GrigliaInAttesaDiComanda.Columns.Insert(6, CodiceOspite)
        GrigliaInAttesaDiComanda.Columns.Insert(7, Trattamento)
        GrigliaInAttesaDiComanda.Columns.Insert(8, DataArrivo)

        Dim i As Integer
        ' Header clicks cannot re-sort any column, so rows keep the order in which they were
        ' added.
        For i = 0 To GrigliaInAttesaDiComanda.ColumnCount - 1
            GrigliaInAttesaDiComanda.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable


        Next

    End Sub
    ''' <summary>
    ''' Rebuilds today's menu grid from scratch. The grid stays hidden while it is reset, bound and
    ''' styled, and is shown again at the end.
    ''' </summary>
    Public Sub AggiornaGrigliaRigheComandeOggi()
        GrigliaMenuDelGiorno.Visible = False

        ' CurrentCell is cleared before the columns are removed. With AutoGenerateColumns off,
        ' binding creates no column per query field, so fields such as Ordine stay out of the grid
        ' and only the seven columns defined below appear.
        GrigliaMenuDelGiorno.DataSource = Nothing
        GrigliaMenuDelGiorno.RowCount = 1
        GrigliaMenuDelGiorno.CurrentCell = Nothing
        GrigliaMenuDelGiorno.ColumnCount = 0
        GrigliaMenuDelGiorno.AutoGenerateColumns = False

        Dim i As Integer
        ' Produces one row per dish and meal type. The LEFT JOIN keeps dishes that have no order
        ' lines, and their SUM(Qta) is then Null. Matching on code, date and type stops lines for
        ' the same dish on another day or meal from being counted. For example, two lines with Qta
        ' 2 and 3 for the same dish, day and type give Qta 5. The date goes in as the text form of
        ' Now.Date, parsed back by datevalue.
        Dim Sql As String = "Select FIRST(Data) as Data, FIRST(TabellaMenu.Codice) as Codice, FIRST(TabellaMenu.Descrizione) as Descrizione, FIRST(Ordine) as Ordine, FIRST(TabellaMenu.Tipo) as Tipo, FIRST(TabellaMenu.Categoria) as Categoria, FIRST(TabellaMenu.Stato) as Stato, SUM(TabellaRigheComande.Qta) as Qta FROM TabellaMenu " & _
            " LEFT JOIN TabellaRigheComande ON TabellaRigheComande.Codice = TabellaMenu.Codice and TabellaRigheComande.DataComanda = TabellaMenu.Data and TabellaRigheComande.Tipo = TabellaMenu.Tipo " & _
            " WHERE  Data = datevalue('" & Now.Date & "') "

        ' When g_GestioneColazioni is False, breakfast dishes are left out of the grid entirely.
        If Not g_GestioneColazioni Then Sql = Sql & " and TabellaMenu.Tipo <> 'Colazione' "

        ' Grouping on Tipo and Codice lets the FIRST aggregates pick the other fields for each
        ' group, and the rows come back sorted by the Ordine alias.
        Sql = Sql & " GROUP BY TabellaMenu.Tipo, TabellaMenu.Codice ORDER BY Ordine "

        Sql = TraduciQueryPerSQL(Sql)

        Try

            Dim ds As DataSet = New DataSet
            ' The adapter opens ConnessioneDB for the Fill if it is closed and leaves it in the
            ' state it found it.
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(Sql, ConnessioneDB)
            da.Fill(ds, "TabellaMenu")

            'definizione delle colonne

            Dim Data As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
            Data.DataPropertyName = "Data"
            Data.HeaderText = "Data"
            Data.Name = "Data"
            Data.Width = 50

            Dim Tipo As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
            Tipo.DataPropertyName = "Tipo"
            Tipo.HeaderText = "Tipo"
            Tipo.Name = "Tipo"
            Tipo.Width = 80

            Dim Codice As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
            Codice.DataPropertyName = "Codice"
            Codice.HeaderText = "Codice"
            Codice.Name = "Codice"
            Codice.Width = 60

            Dim Descrizione As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
            Descrizione.DataPropertyName = "Descrizione"
            Descrizione.HeaderText = "Descrizione"
            Descrizione.Name = "Descrizione"
            Descrizione.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            Dim Categoria As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
            Categoria.DataPropertyName = "Categoria"
            Categoria.HeaderText = "Categoria"
            Categoria.Name = "Categoria"
            Categoria.Width = 100

            Dim Qta As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
            Qta.DataPropertyName = "Qta"
            Qta.HeaderText = "Qta"
            Qta.Name = "Qta"
            Qta.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Qta.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)
            Qta.Width = 50

            Dim Stato As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
            Stato.DataPropertyName = "Stato"
            Stato.HeaderText = "StatoMenu"
            Stato.Name = "Stato"
            Stato.Width = 100

            ' Later code reads Qta and Stato by position, 5 and 6. Moving these inserts would
            ' therefore break the quantity colouring and the status label.
            GrigliaMenuDelGiorno.Columns.Insert(0, Data)
            GrigliaMenuDelGiorno.Columns.Insert(1, Tipo)
            GrigliaMenuDelGiorno.Columns.Insert(2, Codice)
            GrigliaMenuDelGiorno.Columns.Insert(3, Descrizione)
            GrigliaMenuDelGiorno.Columns.Insert(4, Categoria)
            GrigliaMenuDelGiorno.Columns.Insert(5, Qta)
            GrigliaMenuDelGiorno.Columns.Insert(6, Stato)


            ' Data and Stato are hidden but still bound, so Stato can still supply the text for
            ' LabelStatoMenuOggi.
            GrigliaMenuDelGiorno.Columns(0).Visible = False
            GrigliaMenuDelGiorno.Columns(6).Visible = False

            GrigliaMenuDelGiorno.DataSource = ds.Tables("TabellaMenu").DefaultView

        Catch ex As Exception
            ' The error is only shown, and execution carries on past the Try, so the styling
            ' loops, the label update and the Visible = True below still run.
            MessageBox.Show(ex.Message)
        Finally

        End Try

        For i = 0 To GrigliaMenuDelGiorno.ColumnCount - 1
            GrigliaMenuDelGiorno.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        'evidenzio eventuali righe senza qta risposta
        For i = 0 To GrigliaMenuDelGiorno.RowCount - 1
            ' Rows with odd indexes (1, 3, 5…) get a light background so neighbouring dishes are
            ' easy to tell apart.
            If i Mod 2 <> 0 Then
                Me.GrigliaMenuDelGiorno.Rows(i).DefaultCellStyle.BackColor = Color.WhiteSmoke
            End If
            ' A quantity that ConvertiInNumeroPerDB turns into 0 is shown in light grey, so dishes
            ' that have orders stand out in black.
            If ConvertiInNumeroPerDB(Me.GrigliaMenuDelGiorno.Rows(i).Cells(5).FormattedValue) = 0 Then
                Me.GrigliaMenuDelGiorno.Item(5, i).Style.ForeColor = Color.LightGray
            Else
                Me.GrigliaMenuDelGiorno.Item(5, i).Style.ForeColor = Color.Black
            End If
        Next

        ' The status is taken only from the first row. An empty value, for example from a Null
        ' Stato, is shown as Offline, which LabelStatoMenuOggi_TextChanged then colours red.
        If GrigliaMenuDelGiorno.RowCount > 0 Then

            LabelStatoMenuOggi.Text = GrigliaMenuDelGiorno.Rows(0).Cells(6).FormattedValue
            If LabelStatoMenuOggi.Text = "" Then LabelStatoMenuOggi.Text = "Offline"

        End If

        ' The grid is shown only now that binding and per-cell styles are done.
        GrigliaMenuDelGiorno.Visible = True

        'tolgo ogni colore di selezione della riga perchè mi valorizza la gestione del doppioClicck
        GrigliaMenuDelGiorno.ClearSelection()

    End Sub

    ''' <summary>
    ''' Works the same way as AggiornaGrigliaRigheComandeOggi, but for tomorrow, writing to
    ''' GrigliaMenuDomani and LabelStatoMenuDomani. The two methods must be changed together to stay
    ''' alike.
    ''' </summary>
    Public Sub AggiornaGrigliaRigheComandeDomani()
        GrigliaMenuDomani.Visible = False

        GrigliaMenuDomani.DataSource = Nothing
        GrigliaMenuDomani.RowCount = 1
        GrigliaMenuDomani.CurrentCell = Nothing
        GrigliaMenuDomani.ColumnCount = 0
        GrigliaMenuDomani.AutoGenerateColumns = False

        Dim i As Integer

        ' DateAdd moves one calendar day past today and handles month and year ends; run on 31
        ' December, it queries 1 January.
        Dim Sql As String = "Select FIRST(Data) as Data, FIRST(TabellaMenu.Codice) as Codice, FIRST(TabellaMenu.Descrizione) as Descrizione, FIRST(Ordine) as Ordine, FIRST(TabellaMenu.Tipo) as Tipo, FIRST(TabellaMenu.Categoria) as Categoria, FIRST(TabellaMenu.Stato) as Stato, SUM(TabellaRigheComande.Qta) as Qta FROM TabellaMenu " & _
            " LEFT JOIN TabellaRigheComande ON TabellaRigheComande.Codice = TabellaMenu.Codice and TabellaRigheComande.DataComanda = TabellaMenu.Data and TabellaRigheComande.Tipo = TabellaMenu.Tipo " & _
            " WHERE  Data = datevalue('" & DateAdd(DateInterval.Day, 1, Now.Date) & "') "

        ' Breakfast is left out here too unless g_GestioneColazioni is True.
        If Not g_GestioneColazioni Then Sql = Sql & " and TabellaMenu.Tipo <> 'Colazione' "

        Sql = Sql & " GROUP BY TabellaMenu.Tipo, TabellaMenu.Codice ORDER BY Ordine "

        Sql = TraduciQueryPerSQL(Sql)

        Try

            Dim ds As DataSet = New DataSet
            Dim da As OleDbDataAdapter = New OleDbDataAdapter(Sql, ConnessioneDB)
            da.Fill(ds, "TabellaMenu")

            'definizione delle colonne

            Dim Data As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
            Data.DataPropertyName = "Data"
            Data.HeaderText = "Data"
            Data.Name = "Data"
            Data.Width = 50

            Dim Tipo As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
            Tipo.DataPropertyName = "Tipo"
            Tipo.HeaderText = "Tipo"
            Tipo.Name = "Tipo"
            Tipo.Width = 80

            Dim Codice As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
            Codice.DataPropertyName = "Codice"
            Codice.HeaderText = "Codice"
            Codice.Name = "Codice"
            Codice.Width = 60

            Dim Descrizione As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
            Descrizione.DataPropertyName = "Descrizione"
            Descrizione.HeaderText = "Descrizione"
            Descrizione.Name = "Descrizione"
            Descrizione.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            Dim Categoria As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
            Categoria.DataPropertyName = "Categoria"
            Categoria.HeaderText = "Categoria"
            Categoria.Name = "Categoria"
            Categoria.Width = 100

            Dim Qta As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
            Qta.DataPropertyName = "Qta"
            Qta.HeaderText = "Qta"
            Qta.Name = "Qta"
            Qta.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
            Qta.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)
            Qta.Width = 50

            Dim Stato As DataGridViewTextBoxColumn = New DataGridViewTextBoxColumn()
            Stato.DataPropertyName = "Stato"
            Stato.HeaderText = "StatoMenu"
            Stato.Name = "Stato"
            Stato.Width = 100

            GrigliaMenuDomani.Columns.Insert(0, Data)
            GrigliaMenuDomani.Columns.Insert(1, Tipo)
            GrigliaMenuDomani.Columns.Insert(2, Codice)
            GrigliaMenuDomani.Columns.Insert(3, Descrizione)
            GrigliaMenuDomani.Columns.Insert(4, Categoria)
            GrigliaMenuDomani.Columns.Insert(5, Qta)
            GrigliaMenuDomani.Columns.Insert(6, Stato)

            ' Stato is hidden but stays bound because the status label below reads it by index 6.
            GrigliaMenuDomani.Columns(0).Visible = False
            GrigliaMenuDomani.Columns(6).Visible = False

            GrigliaMenuDomani.DataSource = ds.Tables("TabellaMenu").DefaultView

        Catch ex As Exception
            MessageBox.Show(ex.Message)
        Finally

        End Try

        ' Sorting is turned off so the alternate shading, applied by row position, matches the
        ' ORDER BY sequence.
        For i = 0 To GrigliaMenuDomani.ColumnCount - 1
            GrigliaMenuDomani.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        'evidenzio eventuali righe senza qta risposta
        For i = 0 To GrigliaMenuDomani.RowCount - 1
            If i Mod 2 <> 0 Then
                Me.GrigliaMenuDomani.Rows(i).DefaultCellStyle.BackColor = Color.WhiteSmoke
            End If
            ' Column 5 is Qta; dishes with no quantity are greyed just as in today's grid.
            If ConvertiInNumeroPerDB(Me.GrigliaMenuDomani.Rows(i).Cells(5).FormattedValue) = 0 Then
                Me.GrigliaMenuDomani.Item(5, i).Style.ForeColor = Color.LightGray
            Else
                Me.GrigliaMenuDomani.Item(5, i).Style.ForeColor = Color.Black
            End If

        Next
        ' Only the first row's Stato sets the label, and an empty value becomes Offline.
        If GrigliaMenuDomani.RowCount > 0 Then

            LabelStatoMenuDomani.Text = GrigliaMenuDomani.Rows(0).Cells(6).FormattedValue
            If LabelStatoMenuDomani.Text = "" Then LabelStatoMenuDomani.Text = "Offline"

        End If

        GrigliaMenuDomani.Visible = True

        'tolgo ogni colore di selezione della riga perchè mi valorizza la gestione del doppioClicck
        GrigliaMenuDomani.ClearSelection()

    End Sub

    ''' <summary>
    ''' Sets the colour of the waiting count each time its text changes: red while the count is
    ''' above zero, otherwise green.
    ''' </summary>
    Private Sub LabelInAttesaDiComanda_TextChanged(sender As Object, e As EventArgs) Handles LabelInAttesaDiComandaOggi.TextChanged

        If ConvertiInNumero(LabelInAttesaDiComandaOggi.Text) > 0 Then

            LabelInAttesaDiComandaOggi.ForeColor = Color.Red

        Else
            LabelInAttesaDiComandaOggi.ForeColor = Color.Green

        End If
    End Sub

    Private Sub InformazioniInAttesaDiComanda_Click(sender As Object, e As EventArgs) Handles InformazioniInAttesaDiComandaOggi.Click

        ' With nothing waiting, only a message is shown and the dialog does not open.
        If ConvertiInNumero(LabelInAttesaDiComandaOggi.Text) = 0 Then
            MsgBox("Tutte le comande sono state create!", MsgBoxStyle.Information)
        Else
            ' GiornoDiAttesaTMP is set before the dialog opens, so the dialog can tell which day
            ' to list. Disposing the default form instance makes the next reference create a new
            ' one, so ShowDialog opens a fresh form.
            GiornoDiAttesaTMP = "Oggi"
            F_InAttesaDiComanda.Dispose()
            F_InAttesaDiComanda.ShowDialog()
        End If

    End Sub
    Private Sub InformazioniInAttesaDiComandaDomani_Click(sender As Object, e As EventArgs) Handles InformazioniInAttesaDiComandaDomani.Click

        ' Same check as for today, but it reads tomorrow's waiting count.
        If ConvertiInNumero(LabelInAttesaDiComandaDomani.Text) = 0 Then
            MsgBox("Tutte le comande sono state create!", MsgBoxStyle.Information)
        Else
            ' Marks the dialog for tomorrow's list before the fresh default instance is opened.
            GiornoDiAttesaTMP = "Domani"
            F_InAttesaDiComanda.Dispose()
            F_InAttesaDiComanda.ShowDialog()
        End If

    End Sub

    Private Sub Fine_Click(sender As Object, e As EventArgs) Handles Fine.Click

        ' The form size is saved and the connection closed first, because End stops the whole
        ' program at once without running the usual form closing events.
        SalvaDimensioniDelForm(Me.Name, Me.Width, Me.Height, Me.WindowState)

        If ConnessioneDB.State = ConnectionState.Open Then ConnessioneDB.Close()

        End

    End Sub

    ''' <summary>
    ''' Matching is exact and case-sensitive. Any text other than Online or Offline, such as a
    ''' different casing, shows in grey.
    ''' </summary>
    Private Sub LabelStatoMenuOggi_TextChanged(sender As Object, e As EventArgs) Handles LabelStatoMenuOggi.TextChanged
        Select Case LabelStatoMenuOggi.Text
            Case "Online"
                LabelStatoMenuOggi.ForeColor = Color.Green
            Case "Offline"
                LabelStatoMenuOggi.ForeColor = Color.Red
            Case Else
                LabelStatoMenuOggi.ForeColor = Color.Gray
        End Select

    End Sub

    ''' <summary>
    ''' Same colouring rule as the today label, applied to tomorrow's menu status.
    ''' </summary>
    Private Sub LabelStatoMenuDomani_TextChanged(sender As Object, e As EventArgs) Handles LabelStatoMenuDomani.TextChanged
        Select Case LabelStatoMenuDomani.Text
            Case "Online"
                LabelStatoMenuDomani.ForeColor = Color.Green
            Case "Offline"
                LabelStatoMenuDomani.ForeColor = Color.Red
            Case Else
                LabelStatoMenuDomani.ForeColor = Color.Gray
        End Select
    End Sub


    Private Sub EsportaDatiInXMLToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EsportaDatiInXMLToolStripMenuItem.Click

        ' The default button is No, so pressing Enter cancels. Choosing No does nothing at all.
        If MsgBox("Attenzione, questa procedura potrebbe richiedere alcuni minuti, procedere?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
        Else

            Dim da As OleDbDataAdapter
            Dim ds As DataSet = New DataSet
            Dim sqlTmp As String
            Dim DatabaseSydeRel As String = ""

            Dim SaveFileDialog1 As New SaveFileDialog

            SaveFileDialog1.CreatePrompt = True
            SaveFileDialog1.FileName = "Database SydeRel"

            ' WriteXml uses DataSetName as the root element, so the exported file is rooted on the
            ' current user's name.
            ds.DataSetName = g_Utente


            SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            SaveFileDialog1.Filter = "XML (*.xml)|*.xml"

            ' Cancelling the save dialog stops the export before any table is read.
            If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                DatabaseSydeRel = SaveFileDialog1.FileName
            Else
                MsgBox("Esportazione Annullata!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            ' The "TABLE" restriction lists only user tables, so views and system tables are not
            ' exported.
            Dim Database As System.Data.DataTable = ConnessioneDB.GetOleDbSchemaTable(OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})

            ' The maximum counts every listed table, including the three that are skipped. The
            ' value is increased for each row, so the bar still reaches the end.
            ProgressBarMenu.Maximum = Database.Rows.Count

            ProgressBarMenu.Value = 0


            For Each r As Object In Database.Rows

                ' Configurazioni, LogoAzienda and DatiCombo are never exported.
                If r("Table_Name") <> "Configurazioni" And r("Table_Name") <> "LogoAzienda" And r("Table_Name") <> "DatiCombo" Then

                    sqlTmp = "Select * From " & r("Table_Name")
                    da = New OleDbDataAdapter(sqlTmp, ConnessioneDB)
                    ' Each table is added to the same DataSet under its own name, so ds collects
                    ' every exported table as the loop goes on.
                    da.Fill(ds, r("Table_Name"))

                    ' The whole file is rewritten after each table with all tables loaded so far.
                    ' For example, after the third exported table it holds three tables, and once
                    ' the loop ends it holds all of them.
                    ds.WriteXml(DatabaseSydeRel)

                End If

                ' The bar advances once for each listed table, whether exported or skipped.
                ProgressBarMenu.Value = ProgressBarMenu.Value + 1

            Next

            ' The full bar stays visible until the timer's first tick resets it.
            TimerProgressBarEsportazione.Start()

            Me.Cursor = Cursors.Default

            MsgBox("Esportazione Effettuata!", MsgBoxStyle.Information)

        End If

    End Sub

    ''' <summary>
    ''' Runs once for each export: it empties the bar and then stops its own timer.
    ''' </summary>
    Private Sub TimerProgressBarEsportazione_Tick(sender As Object, e As EventArgs) Handles TimerProgressBarEsportazione.Tick

        ProgressBarMenu.Value = 0
        TimerProgressBarEsportazione.Stop()
        TimerProgressBarEsportazione.Enabled = False

    End Sub
    ''' <summary>
    ''' Applies the same red and green rule as the today count, but to tomorrow's waiting count.
    ''' </summary>
    Private Sub LabelInAttesaDiComandaDomani_TextChanged(sender As Object, e As EventArgs) Handles LabelInAttesaDiComandaDomani.TextChanged
        If ConvertiInNumero(LabelInAttesaDiComandaDomani.Text) > 0 Then
            LabelInAttesaDiComandaDomani.ForeColor = Color.Red
        Else
            LabelInAttesaDiComandaDomani.ForeColor = Color.Green
        End If
    End Sub

    ''' <summary>
    ''' Attiva is shown in green, Demo in orange (RGB 255, 128, 0), and any other licence text in
    ''' dim grey.
    ''' </summary>
    Private Sub LabelStatoLicenza_TextChanged(sender As Object, e As EventArgs) Handles LabelStatoLicenza.TextChanged

        Select Case LabelStatoLicenza.Text
            Case "Attiva"
                LabelStatoLicenza.ForeColor = Color.Green
            Case "Demo"
                LabelStatoLicenza.ForeColor = Color.FromArgb(255, 128, 0)
            Case Else
                LabelStatoLicenza.ForeColor = Color.DimGray
        End Select

    End Sub

    Private Sub Informazioni_Click(sender As Object, e As EventArgs) Handles Informazioni.Click

        ' Any error while starting the browser is ignored, so a failed launch does nothing and
        ' shows no message.
        On Error Resume Next

        ' A non-empty result from ChromeInstallato is used as the program path. Otherwise the
        ' address is handed to ApriIndirizzo.
        If ChromeInstallato() <> "" Then
            Process.Start(ChromeInstallato(), "https://www.menuhotel.example/")
        Else
            ApriIndirizzo("https://www.menuhotel.example/")
        End If

        ' Error handling returns to normal, so later failures in this method would raise as usual.
        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' A mouse click never leaves a row highlighted in today's grid.
    ''' </summary>
    Private Sub GrigliaMenuDelGiorno_MouseUp(sender As Object, e As MouseEventArgs) Handles GrigliaMenuDelGiorno.MouseUp

        'tolgo ogni colore di selezione della riga perchè mi valorizza la gestione del doppioClicck
        GrigliaMenuDelGiorno.ClearSelection()

    End Sub
    ''' <summary>
    ''' Together with the MouseUp handler, this keeps today's grid free of selected rows whether the
    ''' selection comes from the mouse or the keyboard.
    ''' </summary>
    Private Sub GrigliaMenuDelGiorno_SelectionChanged(sender As Object, e As EventArgs) Handles GrigliaMenuDelGiorno.SelectionChanged

        'tolgo ogni colore di selezione della riga perchè mi valorizza la gestione del doppioClicck
        GrigliaMenuDelGiorno.ClearSelection()

    End Sub

    ''' <summary>
    ''' Same mouse-release clearing as today's grid, applied to tomorrow's grid.
    ''' </summary>
    Private Sub GrigliaMenuDomani_MouseUp(sender As Object, e As MouseEventArgs) Handles GrigliaMenuDomani.MouseUp

        'tolgo ogni colore di selezione della riga perchè mi valorizza la gestione del doppioClicck
        GrigliaMenuDomani.ClearSelection()

    End Sub
    ''' <summary>
    ''' Selection changes in tomorrow's grid are undone at once, just as in today's grid.
    ''' </summary>
    Private Sub GrigliaMenuDomani_SelectionChanged(sender As Object, e As EventArgs) Handles GrigliaMenuDomani.SelectionChanged

        'tolgo ogni colore di selezione della riga perchè mi valorizza la gestione del doppioClicck
        GrigliaMenuDomani.ClearSelection()

    End Sub

End Class
