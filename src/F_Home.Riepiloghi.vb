' Counts today's and tomorrow's meals from stay-detail records and shows them in two read-only
' summary grids, next to a clock label that a timer updates. ValorizzaContatori drives the flow.
' AggiornaGrigliaOspiti loads the matching rows from the database into GrigliaOspitiTMP, and a
' loop sums their meal columns by position. The two AggiornaGrigliaRiepilogo methods then rebuild
' their grids with a bold caption row, and a totals row is added under it. The counting loop and
' the column layout in AggiornaGrigliaOspiti share fixed indices, so inserting or reordering a
' column there shifts every cell the counters read.
Partial Public Class F_Home
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows the current date in long format followed by the time in long format, so the label is
    ''' only as fresh as the interval at which TimerData fires.
    ''' </summary>
    Private Sub TimerData_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerData.Tick
        DataDelGiorno.Text = FormatDateTime(Now.Date, vbLongDate) & "    " & FormatDateTime(Now, vbLongTime)
    End Sub

    Private Sub AggiornaComande_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AggiornaComande.Click
        ' Each refresh runs in sequence under the wait cursor, and the default cursor comes back
        ' only after the last one returns.
        Me.Cursor = Cursors.WaitCursor
        DimensionaGrigliaComande()
        AggiornaElencoComande()
        ValorizzaContatori()
        AggiornaInAttesaDiComanda()
        AggiornaGrigliaRigheComandeDomani()

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Rebuilds both summary grids from fresh guest data. It first reloads GrigliaOspitiTMP, then
    ''' splits its rows into today and every other date, sums the six meal counts for each group and
    ''' appends one formatted totals row under each grid's caption row.
    ''' </summary>
    Sub ValorizzaContatori()
        AggiornaGrigliaOspiti()
        Dim IndiceAdulti As Integer
        Dim IndiceBambini As Integer
        Dim IndiceAdultiPranzo As Integer
        Dim IndiceBambiniPranzo As Integer
        Dim IndiceAdultiCena As Integer
        Dim IndiceBambiniCena As Integer
        Dim IndiceAdultiDomaniColazione As Integer
        Dim IndiceBambiniDomaniColazione As Integer
        Dim IndiceAdultiDomaniPranzo As Integer
        Dim IndiceBambiniDomaniPranzo As Integer
        Dim IndiceAdultiDomaniCena As Integer
        Dim IndiceBambiniDomaniCena As Integer

        Dim TotColazioni As String = ""
        Dim TotPranzi As String = ""
        Dim TotCene As String = ""

        Dim TotColazioniDomani As String = ""
        Dim TotPranziDomani As String = ""
        Dim TotCeneDomani As String = ""

        ' Counters start from zero on every call, so totals never carry over from a previous
        ' refresh.
        IndiceAdulti = 0
        IndiceBambini = 0
        IndiceAdultiPranzo = 0
        IndiceBambiniPranzo = 0
        IndiceAdultiCena = 0
        IndiceBambiniCena = 0
        IndiceAdultiDomaniColazione = 0
        IndiceBambiniDomaniColazione = 0
        IndiceAdultiDomaniPranzo = 0
        IndiceBambiniDomaniPranzo = 0
        IndiceAdultiDomaniCena = 0
        IndiceBambiniDomaniCena = 0
        ' Cell positions follow the insertion order in AggiornaGrigliaOspiti: 4 is Data, 9 to 11
        ' are adult breakfast, lunch and dinner, and 12 to 14 are the same for children.
        For i As Integer = 0 To GrigliaOspitiTMP.RowCount - 1
            ' The Data cell's displayed text must parse as a date for DateValue. Any row not dated
            ' today falls into tomorrow's counters, which matches the data because the query
            ' selects only today and tomorrow.
            If DateValue(GrigliaOspitiTMP.Rows(i).Cells(4).FormattedValue) = Now.Date Then
                ' Val turns the displayed text into a number, so an empty cell adds 0. For
                ' example, two of today's rows with adult breakfast 2 and 3 give IndiceAdulti = 5.
                IndiceAdulti = IndiceAdulti + Val(GrigliaOspitiTMP.Rows(i).Cells(9).FormattedValue)
                IndiceAdultiPranzo = IndiceAdultiPranzo + Val(GrigliaOspitiTMP.Rows(i).Cells(10).FormattedValue)
                IndiceAdultiCena = IndiceAdultiCena + Val(GrigliaOspitiTMP.Rows(i).Cells(11).FormattedValue)
                IndiceBambini = IndiceBambini + Val(GrigliaOspitiTMP.Rows(i).Cells(12).FormattedValue)
                IndiceBambiniPranzo = IndiceBambiniPranzo + Val(GrigliaOspitiTMP.Rows(i).Cells(13).FormattedValue)
                IndiceBambiniCena = IndiceBambiniCena + Val(GrigliaOspitiTMP.Rows(i).Cells(14).FormattedValue)
            Else
                IndiceAdultiDomaniColazione = IndiceAdultiDomaniColazione + Val(GrigliaOspitiTMP.Rows(i).Cells(9).FormattedValue)
                IndiceAdultiDomaniPranzo = IndiceAdultiDomaniPranzo + Val(GrigliaOspitiTMP.Rows(i).Cells(10).FormattedValue)
                IndiceAdultiDomaniCena = IndiceAdultiDomaniCena + Val(GrigliaOspitiTMP.Rows(i).Cells(11).FormattedValue)
                IndiceBambiniDomaniColazione = IndiceBambiniDomaniColazione + Val(GrigliaOspitiTMP.Rows(i).Cells(12).FormattedValue)
                IndiceBambiniDomaniPranzo = IndiceBambiniDomaniPranzo + Val(GrigliaOspitiTMP.Rows(i).Cells(13).FormattedValue)
                IndiceBambiniDomaniCena = IndiceBambiniDomaniCena + Val(GrigliaOspitiTMP.Rows(i).Cells(14).FormattedValue)
            End If

        Next

        ' Children appear only when their count is above zero: 5 adults and 1 child give "5 Adulti
        ' + 1 Bambini", while 5 adults and none give just "5 Adulti". The adult part is always
        ' present, even as "0 Adulti".
        TotColazioni = CStr(IndiceAdulti) & " Adulti"
        If IndiceBambini > 0 Then
            TotColazioni = TotColazioni & " + " & CStr(IndiceBambini) & " Bambini"
        End If
        TotPranzi = CStr(IndiceAdultiPranzo) & " Adulti"
        If IndiceBambiniPranzo > 0 Then
            TotPranzi = TotPranzi & " + " & CStr(IndiceBambiniPranzo) & " Bambini"
        End If
        TotCene = CStr(IndiceAdultiCena) & " Adulti"
        If IndiceBambiniCena > 0 Then
            TotCene = TotCene & " + " & CStr(IndiceBambiniCena) & " Bambini"
        End If

        TotColazioniDomani = CStr(IndiceAdultiDomaniColazione) & " Adulti"
        If IndiceBambiniDomaniColazione > 0 Then
            TotColazioniDomani = TotColazioniDomani & " + " & CStr(IndiceBambiniDomaniColazione) & " Bambini"
        End If
        TotPranziDomani = CStr(IndiceAdultiDomaniPranzo) & " Adulti"
        If IndiceBambiniDomaniPranzo > 0 Then
            TotPranziDomani = TotPranziDomani & " + " & CStr(IndiceBambiniDomaniPranzo) & " Bambini"
        End If
        TotCeneDomani = CStr(IndiceAdultiDomaniCena) & " Adulti"
        If IndiceBambiniDomaniCena > 0 Then
            TotCeneDomani = TotCeneDomani & " + " & CStr(IndiceBambiniDomaniCena) & " Bambini"
        End If

        ' Both summary grids must be rebuilt before the totals are written, because the rebuild
        ' drops all columns and rows. Rebuilding afterwards would erase the totals.
        AggiornaGrigliaRiepilogoDelGiorno()
        AggiornaGrigliaRiepilogoDomani()

        ' The totals are written into the last row after the caption row, with cells 0 to 2
        ' matching the breakfast, lunch and dinner columns the rebuild created.
        GrigliaRiepilogoDelGiorno.Rows.Add()
        GrigliaRiepilogoDelGiorno.Rows(GrigliaRiepilogoDelGiorno.RowCount - 1).Cells(0).Value = TotColazioni
        GrigliaRiepilogoDelGiorno.Rows(GrigliaRiepilogoDelGiorno.RowCount - 1).Cells(1).Value = TotPranzi
        GrigliaRiepilogoDelGiorno.Rows(GrigliaRiepilogoDelGiorno.RowCount - 1).Cells(2).Value = TotCene

        ' Tomorrow's grid gets the same layout. Its breakfast cell is filled even when
        ' g_GestioneColazioni hides that column.
        GrigliaRiepilogoDomani.Rows.Add()
        GrigliaRiepilogoDomani.Rows(GrigliaRiepilogoDomani.RowCount - 1).Cells(0).Value = TotColazioniDomani
        GrigliaRiepilogoDomani.Rows(GrigliaRiepilogoDomani.RowCount - 1).Cells(1).Value = TotPranziDomani
        GrigliaRiepilogoDomani.Rows(GrigliaRiepilogoDomani.RowCount - 1).Cells(2).Value = TotCeneDomani

    End Sub


    ''' <summary>
    ''' Clearing on mouse release, and again on every selection change, keeps any cell from staying
    ''' highlighted, so the grid works purely as a display.
    ''' </summary>
    Private Sub GrigliaRiepilogoDelGiorno_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrigliaRiepilogoDelGiorno.MouseUp
        GrigliaRiepilogoDelGiorno.ClearSelection()
    End Sub

    Private Sub GrigliaRiepilogoDelGiorno_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaRiepilogoDelGiorno.SelectionChanged
        GrigliaRiepilogoDelGiorno.ClearSelection()
    End Sub

    ''' <summary>
    ''' Resets the grid to three unbound, non-sortable columns followed by one bold caption row,
    ''' leaving it ready for the totals row that ValorizzaContatori appends.
    ''' </summary>
    Sub AggiornaGrigliaRiepilogoDelGiorno()

        ' Detaching the data source and dropping the columns lets each refresh build the columns
        ' from scratch instead of adding to the ones already there.
        GrigliaRiepilogoDelGiorno.DataSource = Nothing
        GrigliaRiepilogoDelGiorno.RowCount = 1
        GrigliaRiepilogoDelGiorno.ColumnCount = 0

        GrigliaRiepilogoDelGiorno.AutoGenerateColumns = False

        ' The grid stays hidden while its columns are rebuilt and is shown again once they are in
        ' place.
        GrigliaRiepilogoDelGiorno.Visible = False

        Dim ColonnaColazione As New DataGridViewTextBoxColumn
        ' An empty DataPropertyName leaves the column unbound; its cells are filled directly by
        ' this method and by ValorizzaContatori.
        ColonnaColazione.DataPropertyName = ""
        ColonnaColazione.HeaderText = "Colazione"
        ColonnaColazione.Name = ""
        ColonnaColazione.Width = 200

        Dim ColonnaPranzo As New DataGridViewTextBoxColumn
        ColonnaPranzo.DataPropertyName = ""
        ColonnaPranzo.HeaderText = "Pranzo"
        ColonnaPranzo.Name = ""
        ColonnaPranzo.Width = 200

        Dim ColonnaCena As New DataGridViewTextBoxColumn
        ColonnaCena.DataPropertyName = ""
        ColonnaCena.HeaderText = "Cena"
        ColonnaCena.Name = ""
        ColonnaCena.Width = 200

        GrigliaRiepilogoDelGiorno.Columns.Insert(0, ColonnaColazione)
        GrigliaRiepilogoDelGiorno.Columns.Insert(1, ColonnaPranzo)
        GrigliaRiepilogoDelGiorno.Columns.Insert(2, ColonnaCena)

        ' Sorting is turned off so a header click cannot reorder the caption and totals rows.
        For i As Integer = 0 To GrigliaRiepilogoDelGiorno.ColumnCount - 1
            GrigliaRiepilogoDelGiorno.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        ' With g_GestioneColazioni off, the breakfast column is hidden but still exists, so cell
        ' indices 0 to 2 stay valid for the writes in ValorizzaContatori.
        GrigliaRiepilogoDelGiorno.Columns(0).Visible = g_GestioneColazioni

        GrigliaRiepilogoDelGiorno.Visible = True



        ' The caption row repeats the meal names in bold Verdana 9 as the first data row, and the
        ' totals row is written after it.
        GrigliaRiepilogoDelGiorno.Rows.Add()
        GrigliaRiepilogoDelGiorno.Rows(GrigliaRiepilogoDelGiorno.RowCount - 1).Cells(0).Value = "Colazione"
        GrigliaRiepilogoDelGiorno.Rows(GrigliaRiepilogoDelGiorno.RowCount - 1).Cells(1).Value = "Pranzo"
        GrigliaRiepilogoDelGiorno.Rows(GrigliaRiepilogoDelGiorno.RowCount - 1).Cells(2).Value = "Cena"
        GrigliaRiepilogoDelGiorno(0, GrigliaRiepilogoDelGiorno.RowCount - 1).Style.Font = New Font("Verdana", 9, FontStyle.Bold)
        GrigliaRiepilogoDelGiorno(1, GrigliaRiepilogoDelGiorno.RowCount - 1).Style.Font = New Font("Verdana", 9, FontStyle.Bold)
        GrigliaRiepilogoDelGiorno(2, GrigliaRiepilogoDelGiorno.RowCount - 1).Style.Font = New Font("Verdana", 9, FontStyle.Bold)

        GrigliaRiepilogoDelGiorno.ClearSelection()

    End Sub

    ''' <summary>
    ''' Applies the same reset as AggiornaGrigliaRiepilogoDelGiorno to tomorrow's grid. A layout
    ''' change in one usually needs the same change here, since ValorizzaContatori writes both grids
    ''' at the same cell indices.
    ''' </summary>
    Sub AggiornaGrigliaRiepilogoDomani()

        GrigliaRiepilogoDomani.DataSource = Nothing
        GrigliaRiepilogoDomani.RowCount = 1
        GrigliaRiepilogoDomani.ColumnCount = 0

        GrigliaRiepilogoDomani.AutoGenerateColumns = False

        GrigliaRiepilogoDomani.Visible = False

        Dim ColonnaColazione As New DataGridViewTextBoxColumn
        ColonnaColazione.DataPropertyName = ""
        ColonnaColazione.HeaderText = "Colazione"
        ColonnaColazione.Name = ""
        ColonnaColazione.Width = 200

        Dim ColonnaPranzo As New DataGridViewTextBoxColumn
        ColonnaPranzo.DataPropertyName = ""
        ColonnaPranzo.HeaderText = "Pranzo"
        ColonnaPranzo.Name = ""
        ColonnaPranzo.Width = 200

        Dim ColonnaCena As New DataGridViewTextBoxColumn
        ColonnaCena.DataPropertyName = ""
        ColonnaCena.HeaderText = "Cena"
        ColonnaCena.Name = ""
        ColonnaCena.Width = 200

        GrigliaRiepilogoDomani.Columns.Insert(0, ColonnaColazione)
        GrigliaRiepilogoDomani.Columns.Insert(1, ColonnaPranzo)
        GrigliaRiepilogoDomani.Columns.Insert(2, ColonnaCena)

        For i As Integer = 0 To GrigliaRiepilogoDomani.ColumnCount - 1
            GrigliaRiepilogoDomani.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        GrigliaRiepilogoDomani.Columns(0).Visible = g_GestioneColazioni

        GrigliaRiepilogoDomani.Visible = True


        GrigliaRiepilogoDomani.Rows.Add()
        GrigliaRiepilogoDomani.Rows(GrigliaRiepilogoDomani.RowCount - 1).Cells(0).Value = "Colazione"
        GrigliaRiepilogoDomani.Rows(GrigliaRiepilogoDomani.RowCount - 1).Cells(1).Value = "Pranzo"
        GrigliaRiepilogoDomani.Rows(GrigliaRiepilogoDomani.RowCount - 1).Cells(2).Value = "Cena"
        GrigliaRiepilogoDomani(0, GrigliaRiepilogoDomani.RowCount - 1).Style.Font = New Font("Verdana", 9, FontStyle.Bold)
        GrigliaRiepilogoDomani(1, GrigliaRiepilogoDomani.RowCount - 1).Style.Font = New Font("Verdana", 9, FontStyle.Bold)
        GrigliaRiepilogoDomani(2, GrigliaRiepilogoDomani.RowCount - 1).Style.Font = New Font("Verdana", 9, FontStyle.Bold)

        GrigliaRiepilogoDomani.ClearSelection()


    End Sub
    ''' <summary>
    ''' Loads today's and tomorrow's stay-detail rows into GrigliaOspitiTMP, the source for the meal
    ''' counts. Its columns bind by name to the query result, but they are inserted at fixed
    ''' positions that ValorizzaContatori reads by index.
    ''' </summary>
    Sub AggiornaGrigliaOspiti()


        GrigliaOspitiTMP.DataSource = Nothing
        GrigliaOspitiTMP.RowCount = 1
        GrigliaOspitiTMP.ColumnCount = 0

        GrigliaOspitiTMP.AutoGenerateColumns = False

        Dim Condizione As String

        ' Selects rows dated today or tomorrow with treatment FB, HB or BB and at least one
        ' non-empty meal count, ordered by date. The dates are concatenated into the text as
        ' strings, so their format follows the current culture's date-to-string conversion.
        Condizione = "Select * from TabellaDettaglioSoggiorni where (Data = datevalue('" & Now.Date & "') or Data = datevalue('" & DateAdd(DateInterval.Day, 1, Now.Date) & "')) and (Trattamento = 'FB' or Trattamento = 'HB' or Trattamento = 'BB') and (NumeroAdultiColazione <> '' or NumeroBambiniColazione <> '' or NumeroAdultiPranzo <> '' or NumeroBambiniPranzo <> '' or NumeroAdultiCena <> '' or NumeroBambiniCena <> '') ORDER BY Data"

        Condizione = TraduciQueryPerSQL(Condizione)

        Try
            Dim TabellaTMP As New DataSet

            Dim MyDB_OleDbDataAdapter As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(Condizione, ConnessioneDB)
            ' The fill creates a table named TabellaDettaglioSoggiorni inside the DataSet, and the
            ' binding below looks the table up by that name.
            MyDB_OleDbDataAdapter.Fill(TabellaTMP, "TabellaDettaglioSoggiorni")


            ' Each column's DataPropertyName must match a field returned by the query. With
            ' AutoGenerateColumns off, only these fifteen columns appear, even though the query
            ' selects every field.
            Dim ColonnaIndice As New DataGridViewTextBoxColumn
            ColonnaIndice.DataPropertyName = "Indice"
            ColonnaIndice.HeaderText = "Indice"
            ColonnaIndice.Name = "Indice"
            ColonnaIndice.Width = 50

            Dim ColonnaIndiceSchedaOspite As New DataGridViewTextBoxColumn
            ColonnaIndiceSchedaOspite.DataPropertyName = "IndiceSchedaOspite"
            ColonnaIndiceSchedaOspite.HeaderText = "IndiceSchedaOspite"
            ColonnaIndiceSchedaOspite.Name = "IndiceSchedaOspite"
            ColonnaIndiceSchedaOspite.Width = 50

            Dim ColonnaDataArrivo As New DataGridViewTextBoxColumn
            ColonnaDataArrivo.DataPropertyName = "DataArrivo"
            ColonnaDataArrivo.HeaderText = "DataArrivo"
            ColonnaDataArrivo.Name = "DataArrivo"
            ColonnaDataArrivo.Width = 50

            Dim ColonnaDataPartenza As New DataGridViewTextBoxColumn
            ColonnaDataPartenza.DataPropertyName = "DataPartenza"
            ColonnaDataPartenza.HeaderText = "DataPartenza"
            ColonnaDataPartenza.Name = "DataPartenza"
            ColonnaDataPartenza.Width = 50

            Dim ColonnaData As New DataGridViewTextBoxColumn
            ColonnaData.DataPropertyName = "Data"
            ColonnaData.HeaderText = "Data"
            ColonnaData.Name = "Data"
            ColonnaData.Width = 50

            Dim ColonnaCodiceIdentificativo As New DataGridViewTextBoxColumn
            ColonnaCodiceIdentificativo.DataPropertyName = "CodiceIdentificativo"
            ColonnaCodiceIdentificativo.HeaderText = "CodiceIdentificativo"
            ColonnaCodiceIdentificativo.Name = "CodiceIdentificativo"
            ColonnaCodiceIdentificativo.Width = 50

            Dim ColonnaDenominazione As New DataGridViewTextBoxColumn
            ColonnaDenominazione.DataPropertyName = "Denominazione"
            ColonnaDenominazione.HeaderText = "Denominazione"
            ColonnaDenominazione.Name = "Denominazione"
            ColonnaDenominazione.Width = 100

            Dim ColonnaNumeroCamera As New DataGridViewTextBoxColumn
            ColonnaNumeroCamera.DataPropertyName = "NumeroCamera"
            ColonnaNumeroCamera.HeaderText = "NumeroCamera"
            ColonnaNumeroCamera.Name = "NumeroCamera"
            ColonnaNumeroCamera.Width = 50

            Dim ColonnaTrattamento As New DataGridViewTextBoxColumn
            ColonnaTrattamento.DataPropertyName = "Trattamento"
            ColonnaTrattamento.HeaderText = "Trattamento"
            ColonnaTrattamento.Name = "Trattamento"
            ColonnaTrattamento.Width = 50

            Dim ColonnaNumeroAdultiColazione As New DataGridViewTextBoxColumn
            ColonnaNumeroAdultiColazione.DataPropertyName = "NumeroAdultiColazione"
            ColonnaNumeroAdultiColazione.HeaderText = "AdCol"
            ColonnaNumeroAdultiColazione.Name = "NumeroAdultiColazione"
            ColonnaNumeroAdultiColazione.Width = 50

            Dim ColonnaNumeroAdultiPranzo As New DataGridViewTextBoxColumn
            ColonnaNumeroAdultiPranzo.DataPropertyName = "NumeroAdultiPranzo"
            ColonnaNumeroAdultiPranzo.HeaderText = "AdPra"
            ColonnaNumeroAdultiPranzo.Name = "NumeroAdultiPranzo"
            ColonnaNumeroAdultiPranzo.Width = 50

            Dim ColonnaNumeroAdultiCena As New DataGridViewTextBoxColumn
            ColonnaNumeroAdultiCena.DataPropertyName = "NumeroAdultiCena"
            ColonnaNumeroAdultiCena.HeaderText = "AdCen"
            ColonnaNumeroAdultiCena.Name = "NumeroAdultiCena"
            ColonnaNumeroAdultiCena.Width = 50

            Dim ColonnaNumeroBambiniColazione As New DataGridViewTextBoxColumn
            ColonnaNumeroBambiniColazione.DataPropertyName = "NumeroBambiniColazione"
            ColonnaNumeroBambiniColazione.HeaderText = "BamCol"
            ColonnaNumeroBambiniColazione.Name = "NumeroBambiniColazione"
            ColonnaNumeroBambiniColazione.Width = 50

            Dim ColonnaNumeroBambiniPranzo As New DataGridViewTextBoxColumn
            ColonnaNumeroBambiniPranzo.DataPropertyName = "NumeroBambiniPranzo"
            ColonnaNumeroBambiniPranzo.HeaderText = "BamPra"
            ColonnaNumeroBambiniPranzo.Name = "NumeroBambiniPranzo"
            ColonnaNumeroBambiniPranzo.Width = 50

            Dim ColonnaNumeroBambiniCena As New DataGridViewTextBoxColumn
            ColonnaNumeroBambiniCena.DataPropertyName = "NumeroBambiniCena"
            ColonnaNumeroBambiniCena.HeaderText = "BamCen"
            ColonnaNumeroBambiniCena.Name = "NumeroBambiniCena"
            ColonnaNumeroBambiniCena.Width = 50

            ' Changing the order here changes what ValorizzaContatori adds up, because it reads
            ' cells 4 and 9 to 14 by position without checking names.
            GrigliaOspitiTMP.Columns.Insert(0, ColonnaIndice)
            GrigliaOspitiTMP.Columns.Insert(1, ColonnaIndiceSchedaOspite)
            GrigliaOspitiTMP.Columns.Insert(2, ColonnaDataArrivo)
            GrigliaOspitiTMP.Columns.Insert(3, ColonnaDataPartenza)
            GrigliaOspitiTMP.Columns.Insert(4, ColonnaData)
            GrigliaOspitiTMP.Columns.Insert(5, ColonnaCodiceIdentificativo)
            GrigliaOspitiTMP.Columns.Insert(6, ColonnaDenominazione)
            GrigliaOspitiTMP.Columns.Insert(7, ColonnaNumeroCamera)
            GrigliaOspitiTMP.Columns.Insert(8, ColonnaTrattamento)
            GrigliaOspitiTMP.Columns.Insert(9, ColonnaNumeroAdultiColazione)
            GrigliaOspitiTMP.Columns.Insert(10, ColonnaNumeroAdultiPranzo)
            GrigliaOspitiTMP.Columns.Insert(11, ColonnaNumeroAdultiCena)
            GrigliaOspitiTMP.Columns.Insert(12, ColonnaNumeroBambiniColazione)
            GrigliaOspitiTMP.Columns.Insert(13, ColonnaNumeroBambiniPranzo)
            GrigliaOspitiTMP.Columns.Insert(14, ColonnaNumeroBambiniCena)

            ' Binding to the table's DefaultView fills the grid with the rows in the query's date
            ' order.
            GrigliaOspitiTMP.DataSource = TabellaTMP.Tables("TabellaDettaglioSoggiorni").DefaultView

        Catch ex As Exception
            ' On any failure the message is shown and the method carries on. If the query or fill
            ' failed, no columns were added and no data source was set before the counting loop
            ' runs.
            MessageBox.Show(ex.Message)
        End Try

        ' The selection is cleared so the loaded grid shows no highlighted row.
        GrigliaOspitiTMP.ClearSelection()

    End Sub


End Class
