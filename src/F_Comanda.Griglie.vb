' Keeps the order form's three meal grids (Colazione, Pranzo, Cena) in step with the database:
' DimensionaGriglie rebuilds each grid with the same five columns, CaricaGriglie fills columns 0–2
' from TabellaMenu for the form's date, and SalvaGriglieComanda replaces the order's rows in
' TabellaRigheComande with one row per grid line. The column indices 0, 1, 2 and 4 are shared
' between loading and saving, so changing column order breaks both. CaricaCombo fills the
' time-slot and generic-field dropdowns. The CellEnter handlers set the shared Modificato flag,
' which CaricaGriglie resets after a load, and the selection handlers keep every grid
' unhighlighted.
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class F_Comanda
    Inherits System.Windows.Forms.Form

#Region "Variabili generali"

#End Region

#Region "Controlli"

#End Region

#Region "Sub generali"

    ''' <summary>
    ''' Saves the order by building one SQL batch string in g_Comando. The batch first deletes every
    ''' existing row for this order index and then inserts one row for each line of each grid, so
    ''' the table ends up as an exact copy of what the grids hold. The batch is run once, through
    ''' TraduciQueryPerSQL, on ConnessioneDB. An exception from ExecuteNonQuery propagates to the
    ''' caller.
    ''' </summary>
    Public Sub SalvaGriglieComanda()

        Dim cmd As New OleDbCommand
        Dim Riga As Integer

        ' Val reads only the leading number of the text: "12" gives 12, "7a" gives 7 and an empty
        ' box gives 0. Every INSERT below uses the same Val result, so the deleted rows and the
        ' new rows share one key.
        g_Comando = "DELETE FROM TabellaRigheComande WHERE IndiceComanda = " & Val(Indice.Text) & " ;"

        ' Breakfast lines are written only when breakfast handling is enabled. When it is off, the
        ' DELETE above still removes any earlier 'Colazione' rows for this order.
        If g_GestioneColazioni = True Then

            For Riga = 0 To GrigliaColazione.RowCount - 1

                g_Comando = g_Comando & "INSERT INTO TabellaRigheComande (DataInserimento, IndiceComanda, DataComanda, CodiceIdentificativo, Tipo, Codice, Descrizione, Categoria, Qta) "
                g_Comando = g_Comando & "VALUES ("

                ' Now and the order date are concatenated as text in the current culture's date
                ' format and quoted, so the database must accept that format.
                g_Comando = g_Comando & "'" & Now & "', "
                g_Comando = g_Comando & "" & Val(Indice.Text) & ", "
                ' DataComanda.Value.Date drops the time part, so only the calendar day is stored
                ' in DataComanda.
                g_Comando = g_Comando & "'" & DateValue(DataComanda.Value.Date) & "', "
                g_Comando = g_Comando & "'" & ConvertiInStringa(CodiceIdentificativo.Text) & "', "

                g_Comando = g_Comando & "'Colazione', "
                g_Comando = g_Comando & "'" & ConvertiInStringa(GrigliaColazione.Rows(Riga).Cells(0).FormattedValue) & "', "
                g_Comando = g_Comando & "'" & ConvertiInStringa(GrigliaColazione.Rows(Riga).Cells(1).FormattedValue) & "', "
                g_Comando = g_Comando & "'" & ConvertiInStringa(GrigliaColazione.Rows(Riga).Cells(2).FormattedValue) & "', "
                ' Qta comes from the quantity combo in column 4, not column 3, which holds the
                ' "Apri" button. Str always uses a dot as the decimal separator and adds a leading
                ' space for non-negative values, e.g. 3 becomes " 3". The value is left unquoted,
                ' so it goes in as a number. Every grid line is inserted, whatever its quantity.
                g_Comando = g_Comando & "" & Str(ConvertiInNumero(GrigliaColazione.Rows(Riga).Cells(4).FormattedValue)) & ""

                g_Comando = g_Comando & "); "

            Next

        End If

        ' The lunch and dinner loops repeat the breakfast block with Tipo 'Pranzo' and 'Cena'.
        ' They run unconditionally and append to the same batch string.
        For Riga = 0 To GrigliaPranzo.RowCount - 1

            g_Comando = g_Comando & "INSERT INTO TabellaRigheComande (DataInserimento, IndiceComanda, DataComanda, CodiceIdentificativo, Tipo, Codice, Descrizione, Categoria, Qta) "
            g_Comando = g_Comando & "VALUES ("

            g_Comando = g_Comando & "'" & Now & "', "
            g_Comando = g_Comando & "" & Val(Indice.Text) & ", "
            g_Comando = g_Comando & "'" & DateValue(DataComanda.Value.Date) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(CodiceIdentificativo.Text) & "', "

            g_Comando = g_Comando & "'Pranzo', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(GrigliaPranzo.Rows(Riga).Cells(0).FormattedValue) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(GrigliaPranzo.Rows(Riga).Cells(1).FormattedValue) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(GrigliaPranzo.Rows(Riga).Cells(2).FormattedValue) & "', "
            g_Comando = g_Comando & "" & Str(ConvertiInNumero(GrigliaPranzo.Rows(Riga).Cells(4).FormattedValue)) & ""

            g_Comando = g_Comando & "); "

        Next

        For Riga = 0 To GrigliaCena.RowCount - 1

            g_Comando = g_Comando & "INSERT INTO TabellaRigheComande (DataInserimento, IndiceComanda, DataComanda, CodiceIdentificativo, Tipo, Codice, Descrizione, Categoria, Qta) "
            g_Comando = g_Comando & "VALUES ("

            g_Comando = g_Comando & "'" & Now & "', "
            g_Comando = g_Comando & "" & Val(Indice.Text) & ", "
            g_Comando = g_Comando & "'" & DateValue(DataComanda.Value.Date) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(CodiceIdentificativo.Text) & "', "

            g_Comando = g_Comando & "'Cena', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(GrigliaCena.Rows(Riga).Cells(0).FormattedValue) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(GrigliaCena.Rows(Riga).Cells(1).FormattedValue) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(GrigliaCena.Rows(Riga).Cells(2).FormattedValue) & "', "
            g_Comando = g_Comando & "" & Str(ConvertiInNumero(GrigliaCena.Rows(Riga).Cells(4).FormattedValue)) & ""

            g_Comando = g_Comando & "); "

        Next

        ' Only here does anything reach the database. Everything above only builds the string, so
        ' the DELETE and all the INSERTs are sent as one command.
        cmd.CommandText = TraduciQueryPerSQL(g_Comando)
        cmd.Connection = ConnessioneDB
        cmd.ExecuteNonQuery()
        cmd.Dispose()

    End Sub

    ''' <summary>
    ''' Clears and rebuilds all three grids with the same layout. Column 0 is 50 wide, column 1
    ''' fills the remaining width, column 2 is 100 wide, column 3 is an "Apri" button and column 4
    ''' is an editable combo with a blank and 1 to 9. Columns 0–2 are read-only, so only the button
    ''' and the combo take user input. CaricaGriglie and SalvaGriglieComanda address cells by these
    ''' indices.
    ''' </summary>
    Public Sub DimensionaGriglie()

        Dim Colonna1 As DataGridViewTextBoxColumn
        Dim Colonna2 As DataGridViewTextBoxColumn
        Dim Colonna3 As DataGridViewTextBoxColumn
        Dim Colonna4 As DataGridViewTextBoxColumn
        Dim Colonna5 As DataGridViewTextBoxColumn

        Dim Combolunga As DataGridViewComboBoxColumn
        Dim Bottoncino As DataGridViewButtonColumn
        Dim BottoncinoCena As DataGridViewButtonColumn

        Dim ComboInt As DataGridViewComboBoxColumn

        Dim m As DataGridViewTextBoxColumn
        Dim n As DataGridViewTextBoxColumn
        Dim BottoncinoColazione As DataGridViewButtonColumn
        Dim Combo As DataGridViewComboBoxColumn


        ' Each grid is hidden while it is rebuilt and shown again after its five columns are
        ' inserted. Detaching DataSource allows columns and rows to be set by hand.
        GrigliaColazione.Visible = False
        GrigliaColazione.DataSource = Nothing
        GrigliaColazione.RowCount = 1
        ' ColumnCount = 0 removes all existing columns, so the Insert calls below place the new
        ' columns at indices 0 to 4.
        GrigliaColazione.ColumnCount = 0
        GrigliaColazione.Refresh()

        m = New DataGridViewTextBoxColumn
        With m
            .HeaderText = " "
            .Width = 50
            .ReadOnly = True
        End With
        n = New DataGridViewTextBoxColumn
        With n
            .HeaderText = " "
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .ReadOnly = True
        End With
        Colonna1 = New DataGridViewTextBoxColumn
        With Colonna1
            .HeaderText = " "
            .Width = 100
            .ReadOnly = True
        End With

        ' The button column shows the column's Text, "Apri", on every row because
        ' UseColumnTextForButtonValue is True.
        BottoncinoColazione = New DataGridViewButtonColumn
        With BottoncinoColazione
            .Text = "Apri"
            .DefaultCellStyle.Font = New Font("Verdana", 8, FontStyle.Regular)
            .DefaultCellStyle.ForeColor = Color.FromArgb(64, 64, 64)
            .DataPropertyName = ""
            .UseColumnTextForButtonValue = True
            .HeaderText = ""
            .Name = ""
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Width = 40
        End With

        ' The quantity combo offers a blank item first, so a quantity can be cleared back to
        ' empty. MaxDropDownItems limits the visible list to three entries, and the rest scroll.
        Combo = New DataGridViewComboBoxColumn
        With Combo
            .HeaderText = "Q.tà"
            .DropDownWidth = 50
            .MaxDropDownItems = 3
            .FlatStyle = FlatStyle.Flat
            .Items.Add("")
            .Items.Add("1")
            .Items.Add("2")
            .Items.Add("3")
            .Items.Add("4")
            .Items.Add("5")
            .Items.Add("6")
            .Items.Add("7")
            .Items.Add("8")
            .Items.Add("9")
            .ReadOnly = False
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End With

        Combo.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        Combo.Width = 50

        ' Insertion order sets the indices that the other methods read: 0 code, 1 description, 2
        ' category, 3 button, 4 quantity.
        GrigliaColazione.Columns.Insert(0, m)
        GrigliaColazione.Columns.Insert(1, n)
        GrigliaColazione.Columns.Insert(2, Colonna1)
        GrigliaColazione.Columns.Insert(3, BottoncinoColazione)
        GrigliaColazione.Columns.Insert(4, Combo)

        ' Sorting is disabled so a header click cannot reorder rows away from the menu's Ordine
        ' sequence set by CaricaGriglie.
        GrigliaColazione.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaColazione.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaColazione.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaColazione.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaColazione.Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable

        GrigliaColazione.Visible = True
        GrigliaColazione.ClearSelection()

        GrigliaPranzo.Visible = False
        GrigliaPranzo.DataSource = Nothing
        GrigliaPranzo.RowCount = 1
        GrigliaPranzo.ColumnCount = 0
        GrigliaPranzo.Refresh()

        Colonna2 = New DataGridViewTextBoxColumn
        With Colonna2
            .HeaderText = " "
            .Width = 50
            .ReadOnly = True
        End With
        Colonna3 = New DataGridViewTextBoxColumn
        With Colonna3
            .HeaderText = " "
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .ReadOnly = True
        End With
        Colonna4 = New DataGridViewTextBoxColumn
        With Colonna4
            .HeaderText = " "
            .Width = 100
            .ReadOnly = True
        End With

        Bottoncino = New DataGridViewButtonColumn
        With Bottoncino
            .Text = "Apri"
            .DefaultCellStyle.Font = New Font("Verdana", 8, FontStyle.Regular)
            .DefaultCellStyle.ForeColor = Color.FromArgb(64, 64, 64)
            .DataPropertyName = ""
            .UseColumnTextForButtonValue = True
            .HeaderText = ""
            .Name = ""
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Width = 40
        End With

        ' Same combo as the breakfast one, built as a separate object because a DataGridView
        ' column can belong to only one grid.
        ComboLunga = New DataGridViewComboBoxColumn
        With ComboLunga
            .HeaderText = "Q.tà"
            .DropDownWidth = 50
            .MaxDropDownItems = 3
            .FlatStyle = FlatStyle.Flat
            .Items.Add("")
            .Items.Add("1")
            .Items.Add("2")
            .Items.Add("3")
            .Items.Add("4")
            .Items.Add("5")
            .Items.Add("6")
            .Items.Add("7")
            .Items.Add("8")
            .Items.Add("9")
            .ReadOnly = False
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End With

        ComboLunga.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        ComboLunga.Width = 50

        GrigliaPranzo.Columns.Insert(0, Colonna2)
        GrigliaPranzo.Columns.Insert(1, Colonna3)
        GrigliaPranzo.Columns.Insert(2, Colonna4)
        GrigliaPranzo.Columns.Insert(3, Bottoncino)
        GrigliaPranzo.Columns.Insert(4, ComboLunga)

        GrigliaPranzo.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaPranzo.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaPranzo.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaPranzo.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaPranzo.Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable

        GrigliaPranzo.Visible = True
        GrigliaPranzo.ClearSelection()

        GrigliaCena.Visible = False
        GrigliaCena.DataSource = Nothing
        GrigliaCena.RowCount = 1
        GrigliaCena.ColumnCount = 0
        GrigliaCena.Refresh()

        Colonna5 = New DataGridViewTextBoxColumn
        With Colonna5
            .HeaderText = " "
            .Width = 50
            .ReadOnly = True
        End With
        ' n and m are reused with new column objects because the earlier instances already belong
        ' to GrigliaColazione. In the dinner grid m is the 100-wide column at index 2, not the
        ' 50-wide one it was for breakfast.
        n = New DataGridViewTextBoxColumn
        With n
            .HeaderText = " "
            .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
            .ReadOnly = True
        End With
        m = New DataGridViewTextBoxColumn
        With m
            .HeaderText = " "
            .Width = 100
            .ReadOnly = True
        End With

        BottoncinoCena = New DataGridViewButtonColumn
        With BottoncinoCena
            .Text = "Apri"
            .DefaultCellStyle.Font = New Font("Verdana", 8, FontStyle.Regular)
            .DefaultCellStyle.ForeColor = Color.FromArgb(64, 64, 64)
            .DataPropertyName = ""
            .UseColumnTextForButtonValue = True
            .HeaderText = ""
            .Name = ""
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            .Width = 40
        End With

        ' The dinner combo's header reads "N°" instead of "Q.tà", but it has the same items and
        ' sits at the same index 4 that SalvaGriglieComanda reads as Qta.
        ComboInt = New DataGridViewComboBoxColumn
        With ComboInt
            .HeaderText = "N°"
            .DropDownWidth = 50
            .MaxDropDownItems = 3
            .FlatStyle = FlatStyle.Flat
            .Items.Add("")
            .Items.Add("1")
            .Items.Add("2")
            .Items.Add("3")
            .Items.Add("4")
            .Items.Add("5")
            .Items.Add("6")
            .Items.Add("7")
            .Items.Add("8")
            .Items.Add("9")
            .ReadOnly = False
            .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End With

        ComboInt.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        ComboInt.Width = 50

        GrigliaCena.Columns.Insert(0, Colonna5)
        GrigliaCena.Columns.Insert(1, n)
        GrigliaCena.Columns.Insert(2, m)
        GrigliaCena.Columns.Insert(3, BottoncinoCena)
        GrigliaCena.Columns.Insert(4, ComboInt)

        GrigliaCena.Columns(0).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaCena.Columns(1).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaCena.Columns(2).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaCena.Columns(3).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaCena.Columns(4).SortMode = DataGridViewColumnSortMode.NotSortable
        GrigliaCena.Visible = True
        GrigliaCena.ClearSelection()

    End Sub

    ''' <summary>
    ''' Loads the day's menu into the grids. Only TabellaMenu rows whose Data matches the form's
    ''' date and whose Stato is 'Online' are read, in Ordine order. This method writes nothing into
    ''' the quantity column 4, so every combo starts empty.
    ''' </summary>
    Public Sub CaricaGriglie()

        Dim Cmd As New OleDbCommand
        Dim Rs As OleDbDataReader

        ' The date is inserted as culture-formatted text inside datevalue(...). TraduciQueryPerSQL
        ' receives this text before execution.
        g_Comando = "Select * from TabellaMenu where Data = datevalue('" & DateValue(DataComanda.Value) & "') and Stato = 'Online' ORDER BY Ordine "

        Cmd.CommandText = TraduciQueryPerSQL(g_Comando)
        Cmd.Connection = ConnessioneDB
        Rs = Cmd.ExecuteReader

        ' The grids are rebuilt after the reader opens but before any row is read, so the Rows.Add
        ' calls below always find the five-column layout.
        DimensionaGriglie()

        If Rs.HasRows Then

            While Rs.Read

                ' Each record goes to the grid named by its Tipo. A record whose Tipo is none of
                ' the three meal names is skipped. Code, description and category fill cells 0, 1
                ' and 2, the same cells that SalvaGriglieComanda reads back.
                If Rs.Item("Tipo") = "Colazione" Then
                    GrigliaColazione.Rows.Add()
                    GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(0).Value = Rs.Item("Codice")
                    GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(1).Value = Rs.Item("Descrizione")
                    GrigliaColazione.Rows(GrigliaColazione.RowCount - 1).Cells(2).Value = Rs.Item("Categoria")
                End If

                If Rs.Item("Tipo") = "Pranzo" Then
                    GrigliaPranzo.Rows.Add()
                    GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(0).Value = Rs.Item("Codice")
                    GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(1).Value = Rs.Item("Descrizione")
                    GrigliaPranzo.Rows(GrigliaPranzo.RowCount - 1).Cells(2).Value = Rs.Item("Categoria")
                End If

                If Rs.Item("Tipo") = "Cena" Then
                    GrigliaCena.Rows.Add()
                    GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(0).Value = Rs.Item("Codice")
                    GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(1).Value = Rs.Item("Descrizione")
                    GrigliaCena.Rows(GrigliaCena.RowCount - 1).Cells(2).Value = Rs.Item("Categoria")
                End If

            End While

        End If

        Rs.Close()
        GrigliaColazione.ClearSelection()
        GrigliaPranzo.ClearSelection()
        GrigliaCena.ClearSelection()

        ' The flag is reset last, so a freshly loaded menu counts as unmodified until the user
        ' enters the button or quantity column.
        Modificato = False

    End Sub

    ''' <summary>
    ''' Fills the six dropdowns: time slots and a generic field for each meal. Items are appended
    ''' without clearing, so each call adds another blank entry and another copy of every
    ''' description.
    ''' </summary>
    Public Sub CaricaCombo()

        ' Any runtime error in this method is skipped and execution goes on with the next
        ' statement. A failed query therefore leaves the combos with only their blank first item
        ' instead of raising an error.
        On Error Resume Next

        Dim Cmd As New OleDbCommand
        Dim Rs As OleDbDataReader

        ' A blank first item in each combo allows no selection to be chosen.
        FasciaOrariaColazione.Items.Add("")
        FasciaOrariaPranzo.Items.Add("")
        FasciaOrariaCena.Items.Add("")

        CampoGenericoColazione.Items.Add("")
        CampoGenericoPranzo.Items.Add("")
        CampoGenericoCena.Items.Add("")

        ' A single query fetches the entries for all six combos. Ordering by NumeroRiga sets the
        ' item order within each combo, because rows are routed to their combo as they are read.
        g_Comando = "Select * From TabellaDatiCombo Where RiferimentoCombo = 'FasceOrarieColazione' or RiferimentoCombo = 'FasceOrariePranzo' or RiferimentoCombo = 'FasceOrarieCena' or RiferimentoCombo = 'CampoGenericoColazione' or RiferimentoCombo = 'CampoGenericoPranzo' or RiferimentoCombo = 'CampoGenericoCena' ORDER BY NumeroRiga"

        Cmd.CommandText = TraduciQueryPerSQL(g_Comando)
        Cmd.Connection = ConnessioneDB
        Rs = Cmd.ExecuteReader

        If Rs.HasRows Then

            While Rs.Read

                Select Case Rs.Item("RiferimentoCombo")

                    Case "FasceOrarieColazione"
                        ' Entries with an empty description are skipped in every case, so the only
                        ' blank item in each combo is the one added above.
                        If Rs.Item("Descrizione") <> "" Then
                            FasciaOrariaColazione.Items.Add(Rs.Item("Descrizione"))
                        End If

                    Case "FasceOrariePranzo"
                        If Rs.Item("Descrizione") <> "" Then
                            FasciaOrariaPranzo.Items.Add(Rs.Item("Descrizione"))
                        End If

                    Case "FasceOrarieCena"
                        If Rs.Item("Descrizione") <> "" Then
                            FasciaOrariaCena.Items.Add(Rs.Item("Descrizione"))
                        End If

                    Case "CampoGenericoColazione"
                        If Rs.Item("Descrizione") <> "" Then
                            CampoGenericoColazione.Items.Add(Rs.Item("Descrizione"))
                        End If

                    Case "CampoGenericoPranzo"
                        If Rs.Item("Descrizione") <> "" Then
                            CampoGenericoPranzo.Items.Add(Rs.Item("Descrizione"))
                        End If

                    Case "CampoGenericoCena"
                        If Rs.Item("Descrizione") <> "" Then
                            CampoGenericoCena.Items.Add(Rs.Item("Descrizione"))
                        End If

                End Select

            End While

        End If

        ' On Error GoTo 0 turns normal error raising back on for anything that runs after this
        ' method.
        Rs.Close()
        On Error GoTo 0

    End Sub

#End Region

#Region "Pulsanti"

#End Region

#Region "Eventi griglie"

    ''' <summary>
    ''' Entering any cell other than columns 0–2 (the button or the quantity combo) records that
    ''' cell's displayed value and marks the order modified. CellEnter fires before any edit, so
    ''' ValoreCellaRigheColazione holds the value the cell had before the user changes it. Just
    ''' entering the cell sets Modificato, even if nothing is then changed.
    ''' </summary>
    Private Sub GrigliaColazione_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrigliaColazione.CellEnter

        On Error Resume Next

        ' The three conditions exclude the read-only code, description and category columns.
        If e.ColumnIndex <> 0 And e.ColumnIndex <> 1 And e.ColumnIndex <> 2 Then

            ' Errors here, such as CurrentRow being Nothing, are swallowed by On Error Resume
            ' Next. In that case the stored value is left unchanged and the flag is still set.
            ValoreCellaRigheColazione = GrigliaColazione.Rows(GrigliaColazione.CurrentRow.Index).Cells(e.ColumnIndex).FormattedValue
            Modificato = True

        End If

        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' Clearing the selection after each click and after each selection change keeps the grid from
    ''' ever showing highlighted rows. ClearSelection does not move the current cell, so CellEnter
    ''' still fires.
    ''' </summary>
    Private Sub GrigliaColazione_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrigliaColazione.MouseUp
        GrigliaColazione.ClearSelection()
    End Sub

    ''' <summary>
    ''' Any selection, whether from keyboard, mouse or code, is cleared as soon as it is made.
    ''' </summary>
    Private Sub GrigliaColazione_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaColazione.SelectionChanged
        GrigliaColazione.ClearSelection()
    End Sub

    ''' <summary>
    ''' Same as the breakfast handler, storing into ValoreCellaRighePranzo. Columns 3 and 4 set
    ''' Modificato.
    ''' </summary>
    Private Sub GrigliaPranzo_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrigliaPranzo.CellEnter

        On Error Resume Next

        If e.ColumnIndex <> 0 And e.ColumnIndex <> 1 And e.ColumnIndex <> 2 Then

            ValoreCellaRighePranzo = GrigliaPranzo.Rows(GrigliaPranzo.CurrentRow.Index).Cells(e.ColumnIndex).FormattedValue
            Modificato = True

        End If

        On Error GoTo 0

    End Sub

    Private Sub GrigliaPranzo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrigliaPranzo.MouseUp
        GrigliaPranzo.ClearSelection()
    End Sub

    Private Sub GrigliaPranzo_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaPranzo.SelectionChanged
        GrigliaPranzo.ClearSelection()
    End Sub

    ''' <summary>
    ''' Same as the breakfast handler, storing into ValoreCellaRigheCena for the button and N°
    ''' columns.
    ''' </summary>
    Private Sub GrigliaCena_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrigliaCena.CellEnter

        On Error Resume Next

        If e.ColumnIndex <> 0 And e.ColumnIndex <> 1 And e.ColumnIndex <> 2 Then

            ValoreCellaRigheCena = GrigliaCena.Rows(GrigliaCena.CurrentRow.Index).Cells(e.ColumnIndex).FormattedValue
            Modificato = True

        End If

        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' The lunch and dinner MouseUp and SelectionChanged handlers clear selection the same way as
    ''' the breakfast ones.
    ''' </summary>
    Private Sub GrigliaCena_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrigliaCena.MouseUp
        GrigliaCena.ClearSelection()
    End Sub

    Private Sub GrigliaCena_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaCena.SelectionChanged
        GrigliaCena.ClearSelection()
    End Sub

#End Region

End Class
