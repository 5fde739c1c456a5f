' Shows two lists on the home form, one of guest records and one of comande, both read through the
' shared ConnessioneDB, and opens modal detail forms from their button columns. Before a form
' opens, the selected record key is stored in a global. Each Aggiorna method calls its Dimensiona
' method first, so the columns exist, then empties the grid and refills it from a query. That
' query is built in the shared g_Comando string and passed through TraduciQueryPerSQL. The form
' also handles search-box hint labels, a one-time version check against a separate remote database
' that can end the program, and a menu item that drops every table listed in GrigliaTabelle.
Imports System.Data.OleDb

Partial Public Class F_Home
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the guest grid's columns only when it has none, so a second call does nothing.
    ''' AggiornaElencoOspiti fills cells 0 to 6 by position, and the click handler treats index 7 as
    ''' the button, so the insert order below must not change.
    ''' </summary>
    Public Sub DimensionaGrigliaOspiti()

        Dim Colonna0 As DataGridViewButtonColumn
        Dim Colonna1 As New DataGridViewTextBoxColumn()
        Dim Colonna2 As New DataGridViewTextBoxColumn()
        Dim Colonna3 As New DataGridViewTextBoxColumn()
        Dim Colonna4 As New DataGridViewTextBoxColumn()
        Dim Colonna5 As New DataGridViewTextBoxColumn()
        Dim Colonna6 As New DataGridViewTextBoxColumn()
        Dim Colonna7 As New DataGridViewCheckBoxColumn()

        Dim IndiceX As Integer
        Dim NumeroColonne As Integer


        If GrigliaOspiti.ColumnCount <= 0 Then

            ' The grid is hidden while columns are inserted and shown again once they are all in
            ' place.
            GrigliaOspiti.Visible = False

            Colonna1.DataPropertyName = ""
            Colonna1.HeaderText = "CodiceIdentificativo"
            Colonna1.Name = ""
            Colonna1.Width = 80

            Colonna2.DataPropertyName = ""
            Colonna2.HeaderText = "Denominazione"
            Colonna2.Name = ""
            Colonna2.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
            Colonna2.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            Colonna3.DataPropertyName = ""
            Colonna3.HeaderText = "Camera"
            Colonna3.Name = ""
            Colonna3.Width = 80

            Colonna4.DataPropertyName = ""
            Colonna4.HeaderText = "Arrivo"
            Colonna4.Name = ""
            Colonna4.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
            Colonna4.Width = 80

            Colonna5.DataPropertyName = ""
            Colonna5.HeaderText = "Partenza"
            Colonna5.Name = ""
            Colonna5.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
            Colonna5.Width = 80

            Colonna6.DataPropertyName = ""
            ' By the fill order, Colonna6 holds Trattamento and Colonna7 holds the Attivo flag,
            ' both with blank headers.
            Colonna6.HeaderText = " "
            Colonna6.Name = ""
            Colonna6.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
            Colonna6.Width = 30

            Colonna7.HeaderText = " "
            Colonna7.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
            Colonna7.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Colonna7.Width = 25

            ' UseColumnTextForButtonValue makes every cell in this column show "Apri", whatever
            ' value the cell holds.
            Colonna0 = New DataGridViewButtonColumn
            Colonna0.Text = "Apri"
            Colonna0.DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Regular)
            Colonna0.DataPropertyName = ""
            Colonna0.UseColumnTextForButtonValue = True
            Colonna0.HeaderText = ""
            Colonna0.Name = ""
            Colonna0.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Colonna0.Width = 40

            GrigliaOspiti.Columns.Insert(0, Colonna1)
            GrigliaOspiti.Columns.Insert(1, Colonna2)
            GrigliaOspiti.Columns.Insert(2, Colonna3)
            GrigliaOspiti.Columns.Insert(3, Colonna4)
            GrigliaOspiti.Columns.Insert(4, Colonna5)
            GrigliaOspiti.Columns.Insert(5, Colonna6)
            GrigliaOspiti.Columns.Insert(6, Colonna7)
            GrigliaOspiti.Columns.Insert(7, Colonna0)

            ' Column 0 receives Indice, the record key; it stays hidden but is still read by
            ' GrigliaOspiti_Click.
            GrigliaOspiti.Columns(0).Visible = False

            ' Turning off sorting keeps rows in the query's ORDER BY order, which also keeps the
            ' alternating background tied to the row position.
            For IndiceX = 0 To GrigliaOspiti.ColumnCount - 1
                GrigliaOspiti.Columns(IndiceX).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            GrigliaOspiti.Visible = True

            GrigliaOspiti.ClearSelection()

        End If

    End Sub
    ''' <summary>
    ''' Empties and reloads the guest grid on every call. CercaOspite_KeyUp calls it on each key
    ''' release, so every keystroke runs a new query.
    ''' </summary>
    Public Sub AggiornaElencoOspiti()

        Dim Comandi As New OleDbCommand
        Dim cmd As New OleDbCommand
        Dim MyReader As OleDbDataReader
        Dim riga As Integer

        ' Errors while detaching the data source or zeroing RowCount are ignored. Error handling
        ' is restored before the query, so database errors reach the caller.
        On Error Resume Next


        GrigliaOspiti.DataSource = Nothing
        GrigliaOspiti.RowCount = 0


        On Error GoTo 0

        ' Rows.Add needs existing columns, so the columns are created here if the grid has none.
        If GrigliaOspiti.ColumnCount = 0 Then
            DimensionaGrigliaOspiti()
        End If

        riga = 0

        ' Unchecked, only guests whose DataPartenza is today or later are listed. Checked, "Indice
        ' > 0" is the base condition, so the optional search clause can always be joined with
        ' "and".
        If TuttiGliOspiti.Checked = False Then
            g_Comando = "Select * FROM TabellaOspiti WHERE DataPartenza >= datevalue('" & Now.Date & "') "
            ' The search text is matched as a substring of either Denominazione or NumeroCamera.
            ' Typing "12" lists rooms 12 and 112 and any name containing "12".
            If Trim(CercaOspite.Text) <> "" Then
                g_Comando = g_Comando & " and (Denominazione like '%" & ConvertiInStringa(CercaOspite.Text) & "%' or NumeroCamera like '%" & ConvertiInStringa(CercaOspite.Text) & "%')"
            End If
            g_Comando = g_Comando & " ORDER BY Indice DESC "
        Else
            g_Comando = "Select * FROM TabellaOspiti WHERE Indice > 0 "
            If Trim(CercaOspite.Text) <> "" Then
                g_Comando = g_Comando & " and (Denominazione like '%" & ConvertiInStringa(CercaOspite.Text) & "%' or NumeroCamera like '%" & ConvertiInStringa(CercaOspite.Text) & "%')"
            End If
            g_Comando = g_Comando & " ORDER BY Indice DESC "
        End If

        g_Comando = TraduciQueryPerSQL(g_Comando)

        Comandi.CommandText = g_Comando

        Comandi.Connection = ConnessioneDB

        MyReader = Comandi.ExecuteReader

        If MyReader.HasRows = True Then

            Do While MyReader.Read()

                ' riga always equals the index of the row just added, because the grid was emptied
                ' above and rows are appended in order.
                GrigliaOspiti.Rows.Add()

                GrigliaOspiti.Rows(riga).Cells(0).Value = MyReader("Indice")
                GrigliaOspiti.Rows(riga).Cells(1).Value = MyReader("Denominazione")
                GrigliaOspiti.Rows(riga).Cells(2).Value = MyReader("NumeroCamera")
                ' IsDate guards FormatDateTime. A null or non-date DataArrivo shows as an empty
                ' cell instead of raising an error.
                GrigliaOspiti.Rows(riga).Cells(3).Value = If(IsDate(MyReader("DataArrivo")), FormatDateTime(MyReader("DataArrivo"), DateFormat.ShortDate), "")
                GrigliaOspiti.Rows(riga).Cells(4).Value = If(IsDate(MyReader("DataPartenza")), FormatDateTime(MyReader("DataPartenza"), DateFormat.ShortDate), "")
                GrigliaOspiti.Rows(riga).Cells(5).Value = MyReader("Trattamento")
                GrigliaOspiti.Rows(riga).Cells(6).Value = MyReader("Attivo")

                ' Odd positions (1, 3, 5…) get WhiteSmoke and even ones keep the default colour,
                ' which gives a striped list.
                If riga Mod 2 <> 0 Then
                    GrigliaOspiti.Rows(riga).DefaultCellStyle.BackColor = Color.WhiteSmoke
                End If

                riga = riga + 1

            Loop

        End If

        ' Closing the reader frees ConnessioneDB for the next command run on it.
        MyReader.Close()

        GrigliaOspiti.ClearSelection()


    End Sub

    ''' <summary>
    ''' Together with the SelectionChanged handler, this keeps the grid from showing any highlighted
    ''' cell or row.
    ''' </summary>
    Private Sub GrigliaOspiti_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrigliaOspiti.MouseUp
        GrigliaOspiti.ClearSelection()
    End Sub
    Private Sub GrigliaOspiti_SelectionChanged(sender As Object, e As System.EventArgs) Handles GrigliaOspiti.SelectionChanged
        GrigliaOspiti.ClearSelection()
    End Sub
    ''' <summary>
    ''' CurrentCellAddress still reports the clicked cell after ClearSelection, so the column can be
    ''' read here. Only clicks in the "Apri" column (index 7) act.
    ''' </summary>
    Private Sub GrigliaOspiti_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaOspiti.Click


        Dim NumeroColonna As Point

        On Error Resume Next    'Disabilita la gestione degli errori 

        NumeroColonna = GrigliaOspiti.CurrentCellAddress

        If NumeroColonna.X = 7 Then
            ' Rows whose hidden key is 0 or not numeric open nothing.
            If Val(GrigliaOspiti.Rows(GrigliaOspiti.CurrentRow.Index).Cells(0).Value) <> 0 Then

                ' g_IndiceOspite carries the selected key to F_SchedaOspite.
                g_IndiceOspite = Val(GrigliaOspiti.Rows(GrigliaOspiti.CurrentRow.Index).Cells(0).FormattedValue)

                Me.Cursor = Cursors.WaitCursor
                ' Disposing the default form instance first makes the next reference create a new
                ' one, so the dialog opens with fresh state each time.
                F_SchedaOspite.Dispose()
                F_SchedaOspite.ShowDialog()
                Me.Cursor = Cursors.Default

            End If
        End If

        On Error GoTo 0          'Riabilita la gestione degli errori

    End Sub
    Private Sub GrigliaOspiti_CellMouseLeave(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrigliaOspiti.CellMouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub GrigliaOspiti_CellMouseMove(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrigliaOspiti.CellMouseMove
        ' A hand cursor appears only over the "Apri" button column.
        If e.ColumnIndex = 7 Then
            Me.Cursor = Cursors.Hand
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Builds the comande grid once, with the same ColumnCount guard. The indices are fixed: 0
    ''' Indice, 1 CodiceIdentificativo, 2 Data, 3 Camera, 4 Denominazione, 5 "Scheda Ospite" button
    ''' and 6 "Comanda" button. AggiornaElencoComande and GrigliaComande_Click both rely on these
    ''' positions.
    ''' </summary>
    Public Sub DimensionaGrigliaComande()

        Dim ColonnaScheda As DataGridViewButtonColumn
        Dim ColonnaComanda As DataGridViewButtonColumn

        Dim Colonna0 As New DataGridViewTextBoxColumn()
        Dim Colonna1 As New DataGridViewTextBoxColumn()
        Dim Colonna2 As New DataGridViewTextBoxColumn()
        Dim Colonna3 As New DataGridViewTextBoxColumn()
        Dim Colonna4 As New DataGridViewTextBoxColumn()

        Dim IndiceX As Integer
        Dim NumeroColonne As Integer


        If GrigliaComande.ColumnCount <= 0 Then

            GrigliaComande.Visible = False

            Colonna0.DataPropertyName = ""
            Colonna0.HeaderText = "Indice"
            Colonna0.Name = ""

            Colonna1.DataPropertyName = ""
            Colonna1.HeaderText = "CodiceIdentificativo"
            Colonna1.Name = ""

            Colonna2.DataPropertyName = ""
            Colonna2.HeaderText = "Data"
            Colonna2.Name = ""
            Colonna2.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
            Colonna2.Width = 80

            Colonna3.DataPropertyName = ""
            Colonna3.HeaderText = "Camera"
            Colonna3.Name = ""
            Colonna3.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
            Colonna3.Width = 80

            Colonna4.DataPropertyName = ""
            Colonna4.HeaderText = "Denominazione"
            Colonna4.Name = ""
            Colonna4.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
            Colonna4.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            ColonnaScheda = New DataGridViewButtonColumn
            ColonnaScheda.Text = "Scheda Ospite"
            ColonnaScheda.DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Regular)
            ColonnaScheda.DataPropertyName = ""
            ColonnaScheda.UseColumnTextForButtonValue = True
            ColonnaScheda.HeaderText = ""
            ColonnaScheda.Name = ""
            ColonnaScheda.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ColonnaScheda.Width = 90

            ColonnaComanda = New DataGridViewButtonColumn
            ColonnaComanda.Text = "Comanda"
            ColonnaComanda.DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Regular)
            ColonnaComanda.DataPropertyName = ""
            ColonnaComanda.UseColumnTextForButtonValue = True
            ColonnaComanda.HeaderText = ""
            ColonnaComanda.Name = ""
            ColonnaComanda.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ColonnaComanda.Width = 60

            GrigliaComande.Columns.Insert(0, Colonna0)
            GrigliaComande.Columns.Insert(1, Colonna1)
            GrigliaComande.Columns.Insert(2, Colonna2)
            GrigliaComande.Columns.Insert(3, Colonna3)
            GrigliaComande.Columns.Insert(4, Colonna4)
            GrigliaComande.Columns.Insert(5, ColonnaScheda)
            GrigliaComande.Columns.Insert(6, ColonnaComanda)

            ' Both hidden columns hold keys used by the click handler: the comanda's Indice and
            ' the guest's CodiceIdentificativo.
            GrigliaComande.Columns(0).Visible = False
            GrigliaComande.Columns(1).Visible = False


            For IndiceX = 0 To GrigliaComande.ColumnCount - 1
                GrigliaComande.Columns(IndiceX).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            GrigliaComande.Visible = True

            GrigliaComande.ClearSelection()

        End If

    End Sub
    ''' <summary>
    ''' Lists comande dated today or later, latest date first and, within a date, the highest Indice
    ''' first. Unlike the guest list, it has no search filter.
    ''' </summary>
    Public Sub AggiornaElencoComande()

        Dim Comandi As New OleDbCommand
        Dim cmd As New OleDbCommand
        Dim MyReader As OleDbDataReader
        Dim riga As Integer

        On Error Resume Next

        riga = 0

        GrigliaComande.DataSource = Nothing
        GrigliaComande.RowCount = 0

        On Error GoTo 0

        If GrigliaComande.ColumnCount = 0 Then
            DimensionaGrigliaComande()
        End If

        riga = 0

        ' Now.Date is joined into the text as a date string and handed to datevalue, the same way
        ' as in the guest query.
        g_Comando = "Select * FROM TabellaComande WHERE Data >= datevalue('" & Now.Date & "') ORDER BY Data DESC, Indice DESC "

        g_Comando = TraduciQueryPerSQL(g_Comando)

        Comandi.CommandText = g_Comando

        Comandi.Connection = ConnessioneDB

        MyReader = Comandi.ExecuteReader

        If MyReader.HasRows = True Then

            Do While MyReader.Read()

                GrigliaComande.Rows.Add()

                GrigliaComande.Rows(riga).Cells(0).Value = MyReader("Indice")
                GrigliaComande.Rows(riga).Cells(1).Value = MyReader("CodiceIdentificativo")
                GrigliaComande.Rows(riga).Cells(2).Value = FormatDateTime(MyReader("Data"), DateFormat.ShortDate)
                GrigliaComande.Rows(riga).Cells(3).Value = MyReader("NumeroCamera")
                GrigliaComande.Rows(riga).Cells(4).Value = MyReader("Denominazione")

                ' The same odd-row striping as the guest grid is applied.
                If riga Mod 2 <> 0 Then
                    GrigliaComande.Rows(riga).DefaultCellStyle.BackColor = Color.WhiteSmoke
                End If

                riga = riga + 1

            Loop

        End If




        MyReader.Close()

        GrigliaComande.ClearSelection()


    End Sub

    Private Sub GrigliaComande_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrigliaComande.MouseUp
        GrigliaComande.ClearSelection()
    End Sub
    Private Sub GrigliaComande_SelectionChanged(sender As Object, e As System.EventArgs) Handles GrigliaComande.SelectionChanged
        GrigliaComande.ClearSelection()
    End Sub
    ''' <summary>
    ''' Column 6 opens F_Comanda for the row's Indice. Column 5 opens F_SchedaOspite and selects the
    ''' guest by CodiceIdentificativo, not by index.
    ''' </summary>
    Private Sub GrigliaComande_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaComande.Click

        Dim NumeroColonna As Point

        On Error Resume Next    'Disabilita la gestione degli errori 


        NumeroColonna = GrigliaComande.CurrentCellAddress

        If NumeroColonna.X = 6 Then
            If Val(GrigliaComande.Rows(GrigliaComande.CurrentRow.Index).Cells(0).Value) <> 0 Then

                g_IndiceComanda = Val(GrigliaComande.Rows(GrigliaComande.CurrentRow.Index).Cells(0).FormattedValue)

                Me.Cursor = Cursors.WaitCursor
                F_Comanda.Dispose()
                F_Comanda.ShowDialog()
                Me.Cursor = Cursors.Default

            End If
        End If

        ' CurrentCellAddress is read again because a dialog may have been shown in between.
        NumeroColonna = GrigliaComande.CurrentCellAddress

        If NumeroColonna.X = 5 Then
            ' Convert.ToString turns Nothing into an empty string, so a row with no guest code
            ' opens nothing.
            If Convert.ToString(GrigliaComande.Rows(GrigliaComande.CurrentRow.Index).Cells(1).Value) <> "" Then

                ' This sets g_CodiceIdentificativoOspite rather than g_IndiceOspite, so this path
                ' gives the guest form a code, not a numeric key.
                g_CodiceIdentificativoOspite = GrigliaComande.Rows(GrigliaComande.CurrentRow.Index).Cells(1).FormattedValue

                Me.Cursor = Cursors.WaitCursor
                F_SchedaOspite.Dispose()
                F_SchedaOspite.ShowDialog()
                Me.Cursor = Cursors.Default

            End If
        End If

        On Error GoTo 0          'Riabilita la gestione degli errori

    End Sub
    Private Sub GrigliaComande_CellMouseLeave(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrigliaComande.CellMouseLeave
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub GrigliaComande_CellMouseMove(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrigliaComande.CellMouseMove
        ' The hand cursor is shown over both button columns, 5 and 6.
        If e.ColumnIndex = 5 Or e.ColumnIndex = 6 Then
            Me.Cursor = Cursors.Hand
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub F_Home_Resize(sender As Object, e As System.EventArgs) Handles Me.Resize

        PosizionaCombo()

    End Sub

    ''' <summary>
    ''' Opens a fresh F_Menu modally, then moves focus to its Annotazioni field. On Error Resume
    ''' Next keeps any error from the dialog or the Focus call from reaching the user.
    ''' </summary>
    Private Sub CMenu_Click(sender As System.Object, e As System.EventArgs) Handles CMenu.Click

        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        F_Menu.Dispose()
        F_Menu.ShowDialog()
        Me.Cursor = Cursors.Default

        F_Menu.Annotazioni.Focus()

        On Error GoTo 0

    End Sub

    Private Sub PictureBox1_Click(sender As System.Object, e As System.EventArgs) Handles LogoHome.Click

    End Sub

    Private Sub TimerNews_Tick(sender As System.Object, e As System.EventArgs) Handles TimerNews.Tick

        ' Stopping the timer on its first tick makes the version check run only once per session.
        TimerNews.Stop()
        TimerNews.Enabled = False

        Try
            LeggiTabellaConfigurazioni()
        Catch ex As Exception
            ' A failed check leaves the program running without the update notice.
        End Try


    End Sub
    ''' <summary>
    ''' Opens its own connection with the sqloledb provider, separate from ConnessioneDB, and takes
    ''' the user and password from AppSettings. It reads row Indice = 1 of TabellaConfigurazioni and
    ''' compares VersioneOnLine and VersioneMinima with g_Versione.
    ''' </summary>
    Public Sub LeggiTabellaConfigurazioni()

        Dim CnStringa As New OleDbConnection
        Dim MyReader As OleDbDataReader = Nothing
        Dim Cmd As New OleDbCommand

        CnStringa.ConnectionString = "provider=sqloledb;" & "Data Source=" & "203.0.113.10" & ";" & "Initial Catalog=" & "DBUtentiSyderel" & ";" & "User Id=" & Configuration.ConfigurationManager.AppSettings("UtenteVersioneOnline") & ";" & "Password=" & Configuration.ConfigurationManager.AppSettings("PasswordVersioneOnline") & ";"

        Try
            CnStringa.Open()

            g_Comando = "Select * From TabellaConfigurazioni Where Indice = 1 "

            Cmd.CommandText = TraduciQueryPerSQL(g_Comando)

            Cmd.Connection = CnStringa

            MyReader = Cmd.ExecuteReader

            If MyReader.HasRows() = True Then

                MyReader.Read()

                ' The comparison is late-bound on Object, so it is numeric or textual depending on
                ' the types of the field and of g_Versione. A newer online version only reveals
                ' the update notice box.
                If MyReader("VersioneOnLine") > g_Versione Then
                    LabelAggiornamento.Text = "On line è disponibile " & vbCrLf & "la versione " & MyReader("VersioneOnLine")
                    GroupBoxAggiornamento.Visible = True
                End If

                ' When the minimum required version is above g_Versione, the program always stops.
                ' Cancel ends it at once; OK first opens the download address and closes the form,
                ' then ends.
                If MyReader("VersioneMinima") > g_Versione Then
                    MsgBox("Aggiornamento obbligatorio! Per poter continuare ad utilizzare il software è necessario aggiornare ""SydeRel""!", vbExclamation)
                    If MsgBox("Attenzione, il software si chiuderà automaticamente e partirà il download della nuova versione!", vbInformation + vbOKCancel) = vbCancel Then
                        End
                    End If
                    ApriIndirizzo("http://www.aggiornamenti-software.example/download")
                    Me.Close()
                    End
                End If

            End If

        Finally
            ' The reader and the connection are closed even when Open or the query throws. The
            ' exception still goes up to TimerNews_Tick, which discards it.
            If MyReader IsNot Nothing Then MyReader.Close()
            CnStringa.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Manual version of the forced-update path, except that here Cancel returns to the program
    ''' instead of ending it.
    ''' </summary>
    Private Sub ScaricaAggiornamento_Click(sender As System.Object, e As System.EventArgs) Handles ScaricaAggiornamento.Click

        If MsgBox("Attenzione, il software si chiuderà automaticamente e partirà il download della nuova versione!", vbInformation + vbOKCancel) = vbCancel Then
            Exit Sub
        End If

        ApriIndirizzo("http://www.aggiornamenti-software.example/download")
        Me.Close()
        End

    End Sub

    ''' <summary>
    ''' Opens a fresh F_SchedaOspite modally without setting any guest key here, then focuses its
    ''' Denominazione field.
    ''' </summary>
    Private Sub InserimentoOspiti_Click(sender As System.Object, e As System.EventArgs) Handles InserimentoOspiti.Click

        On Error Resume Next
        Me.Cursor = Cursors.WaitCursor
        F_SchedaOspite.Dispose()
        F_SchedaOspite.ShowDialog()
        Me.Cursor = Cursors.Default

        F_SchedaOspite.Denominazione.Focus()

        On Error GoTo 0
    End Sub

    Private Sub LabelCercaOspite_Click(sender As System.Object, e As System.EventArgs) Handles LabelCercaOspite.Click
        ' LabelCercaOspite acts as a hint over the search box. Clicking it hides it and moves the
        ' cursor into the box.
        LabelCercaOspite.Visible = False
        CercaOspite.Focus()
    End Sub

    Private Sub CercaOspite_GotFocus(sender As Object, e As System.EventArgs) Handles CercaOspite.GotFocus

        LabelCercaOspite.Visible = False

        ' Selecting the existing text lets the next typed search replace it.
        If CercaOspite.Text <> "" Then
            CercaOspite.SelectAll()
        End If

    End Sub

    Private Sub CercaOspite_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CercaOspite.KeyUp

        ' Any key release, including arrows or Shift, reloads the whole guest list.
        AggiornaElencoOspiti()

    End Sub

    Private Sub CercaOspite_LostFocus(sender As Object, e As System.EventArgs) Handles CercaOspite.LostFocus

        ' The hint returns only if the box is left empty.
        If CercaOspite.Text = "" Then
            LabelCercaOspite.Visible = True
        Else
            LabelCercaOspite.Visible = False
        End If

    End Sub

    Private Sub CercaOspite_TextChanged(sender As Object, e As System.EventArgs) Handles CercaOspite.TextChanged

        ' The hint is shown only when the box is empty and unfocused, so clearing it from code
        ' while another control has focus brings the hint back.
        If CercaOspite.Text = "" And CercaOspite.Focused = False Then
            LabelCercaOspite.Visible = True
        Else
            LabelCercaOspite.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' The article search box follows the same hint-label pattern as the guest search box.
    ''' </summary>
    Private Sub LabelCercaArticolo_Click(sender As System.Object, e As System.EventArgs) Handles LabelCercaArticolo.Click
        LabelCercaArticolo.Visible = False
        CercaArticolo.Focus()
    End Sub

    Private Sub CercaArticolo_GotFocus(sender As Object, e As System.EventArgs) Handles CercaArticolo.GotFocus

        LabelCercaArticolo.Visible = False

        If CercaArticolo.Text <> "" Then
            CercaArticolo.SelectAll()
        End If

    End Sub

    Private Sub CercaArticolo_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles CercaArticolo.KeyUp

        ' Every key release reloads the article list through AggiornaElencoArticoli.
        AggiornaElencoArticoli()

    End Sub

    Private Sub CercaArticolo_LostFocus(sender As Object, e As System.EventArgs) Handles CercaArticolo.LostFocus

        If CercaArticolo.Text = "" Then
            LabelCercaArticolo.Visible = True
        Else
            LabelCercaArticolo.Visible = False
        End If

    End Sub

    Private Sub CercaArticolo_TextChanged(sender As Object, e As System.EventArgs) Handles CercaArticolo.TextChanged

        ' As with the guest box, the hint shows only for an empty, unfocused box.
        If CercaArticolo.Text = "" And CercaArticolo.Focused = False Then
            LabelCercaArticolo.Visible = True
        Else
            LabelCercaArticolo.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Needs two confirmations. First an OK/Cancel box whose default button is Cancel
    ''' (vbDefaultButton2), then an InputBox that must contain "CONFERMO". The input is trimmed and
    ''' compared case-insensitively, so " confermo " passes.
    ''' </summary>
    Private Sub ResetDatabaseToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ResetDatabaseToolStripMenuItem.Click

        Dim cmd As New OleDbCommand
        Dim NumeroTabella As Integer
        Dim Tabella As String
        Dim Risposta As String

        If MsgBox("Attenzione, operazione IRREVERSIBILE!" & vbLf & vbCr & "Procedendo tutti i dati inseriti in ""SydeRel"" verranno cancellati definitivamente.", vbCritical + vbQuestion + vbDefaultButton2 + vbOKCancel) = vbCancel Then
            Exit Sub
        End If

        Risposta = InputBox("Per confermare l'operazione di cancellazione definitiva dei dati digitare ""CONFERMO"" nel campo sottostante:", "Conferma", , , )

        ' Cancelling the InputBox returns an empty string, so it takes the "not confirmed" branch,
        ' not the typing-error branch.
        If UCase(Trim(Risposta)) <> "" Then
            If UCase(Trim(Risposta)) <> "CONFERMO" Then
                MsgBox("Errore di digitazione, operazione annullata!", vbExclamation)
                Exit Sub
            End If
        Else
            MsgBox("Cancellazione dei dati non confermata!", vbExclamation)
            Exit Sub
        End If

        Tabella = ""
        ' Builds one batch from the first column of GrigliaTabelle. Rows "A" and "B" give "DROP
        ' TABLE A; DROP TABLE B; ", which runs in a single ExecuteNonQuery.
        For NumeroTabella = 0 To GrigliaTabelle.RowCount - 1
            Tabella = Tabella & "DROP TABLE " & GrigliaTabelle.Rows(NumeroTabella).Cells(0).FormattedValue & "; "
        Next NumeroTabella

        cmd.CommandText = TraduciQueryPerSQL(Tabella)
        cmd.Connection = ConnessioneDB

        cmd.ExecuteNonQuery()
        cmd.Dispose()

        ' The flag is set before the success message, and End then terminates the whole process.
        g_NonAggiornareHome = True

        MsgBox("Procedura eseguita con successo!", vbInformation)

        End

    End Sub

End Class
