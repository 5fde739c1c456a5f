' Runs the main home window: on load it styles the grids, fills the Categoria and Tipologia
' combos, builds and fills the Comande, Ospiti and Articoli grids, lists the database tables and
' starts the timers. On each later activation it redoes only the parts whose shared g_Aggiorna
' flags are set, then clears those flags. The Articoli grid is built once with a fixed column
' layout. It is refilled from TabellaArticoli through a query assembled from the combo filters and
' the search box. Its button column opens F_SchedaArticolo for the Indice kept in the hidden first
' column. All queries share ConnessioneDB, which the timer reopens once if it finds it closed.
Imports System.IO
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class F_Home
    Inherits System.Windows.Forms.Form

#Region "Dichiarazioni"

#End Region

#Region "Funzioni Form"

    ''' <summary>
    ''' Does nothing while g_NonAggiornareHome is True. Otherwise each block runs when its own flag
    ''' or g_AggiornaTuttoInHome is set, and resets only its own flag. g_AggiornaTuttoInHome is
    ''' cleared at the end, so one activation uses up a full-refresh request. When both the Ospiti
    ''' and Comande blocks run, AggiornaInAttesaDiComanda and AggiornaGrigliaRigheComandeDomani run
    ''' twice.
    ''' </summary>
    Private Sub F_DashBoard_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        If g_NonAggiornareHome = True Then Exit Sub

        IDStruttura.Text = g_IDStruttura
        RagioneSocialeDashboard.Text = g_RagioneSocialeInConfigurazioni
        Cursor = Cursors.WaitCursor

        ' The flag is cleared only after CaricaParametri has reloaded, so a later activation does
        ' not reload again.
        If g_ConfigurazioniModificate = True Then
            CaricaParametri()
            g_ConfigurazioniModificate = False
        End If

        ' The combos are reloaded before AggiornaElencoArticoli because the query reads their
        ' current text, which CaricaComboCategorie and CaricaComboTipologie restore after
        ' rebuilding. DimensionaGrigliaArticoli returns at once when columns already exist, so
        ' calling it here costs nothing after the first build.
        If g_AggiornaElencoArticoliHome = True _
        Or g_AggiornaTuttoInHome = True Then
            CaricaComboCategorie()
            CaricaComboTipologie()
            DimensionaGrigliaArticoli()
            AggiornaElencoArticoli()
            g_AggiornaElencoArticoliHome = False
        End If

        If g_AggiornaElencoOspitiHome = True _
        Or g_AggiornaTuttoInHome = True Then
            DimensionaGrigliaOspiti()
            AggiornaElencoOspiti()
            ValorizzaContatori()
            AggiornaInAttesaDiComanda()
            AggiornaGrigliaRigheComandeDomani()
            g_AggiornaElencoOspitiHome = False
        End If

        If g_AggiornaElencoComandeHome = True _
        Or g_AggiornaTuttoInHome = True Then
            DimensionaGrigliaComande()
            AggiornaElencoComande()
            AggiornaInAttesaDiComanda()
            AggiornaGrigliaRigheComandeDomani()
            g_AggiornaElencoComandeHome = False
        End If

        g_AggiornaTuttoInHome = False
        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Disposing the default instance first makes the next access create a fresh F_Configurazioni,
    ''' so the dialog opens without the state of an earlier showing. On Error Resume Next hides any
    ''' failure while opening it.
    ''' </summary>
    Private Sub ConfigurazioniToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfigurazioniToolStripMenuItem.Click

        On Error Resume Next

        Cursor = Cursors.WaitCursor

        F_Configurazioni.Dispose()
        F_Configurazioni.WindowState = FormWindowState.Normal
        F_Configurazioni.ActiveControl = F_Configurazioni.RagioneSociale
        F_Configurazioni.ShowDialog()

        Cursor = Cursors.Default

        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' The form size is saved before the shared connection is closed.
    ''' </summary>
    Private Sub F_DashBoard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Call SalvaDimensioniDelForm(Name, Width, Height, WindowState)
        If ConnessioneDB.State = ConnectionState.Open Then ConnessioneDB.Close()
    End Sub

    ''' <summary>
    ''' Reads the section named after this form in ResizeForm.ini in the shared folder. "No"
    ''' restores the saved size and centres the form: for a 1920x1040 working area and a 1280x800
    ''' form, Top = 520 - 400 = 120 and Left = 960 - 640 = 320. "Si" maximises the form. A missing
    ''' file or any other value leaves the designer size.
    ''' </summary>
    Private Sub F_DashBoard_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        If System.IO.File.Exists(g_CartellaCondivisa & "\ResizeForm.ini") = True Then

            If LeggiSuIni(g_CartellaCondivisa & "\ResizeForm.ini", Name, "Full", "", False) = "No" Then
                Width = LeggiSuIni(g_CartellaCondivisa & "\ResizeForm.ini", Name, "Width", "", False)
                Height = LeggiSuIni(g_CartellaCondivisa & "\ResizeForm.ini", Name, "Height", "", False)
                Top = (My.Computer.Screen.WorkingArea.Height \ 2) - (Height \ 2)
                Left = (My.Computer.Screen.WorkingArea.Width \ 2) - (Width \ 2)
            ElseIf LeggiSuIni(g_CartellaCondivisa & "\ResizeForm.ini", Name, "Full", "", False) = "Si" Then
                WindowState = FormWindowState.Maximized
            End If

        End If

    End Sub

    ''' <summary>
    ''' The order matters. The combos are filled and given their placeholder text before
    ''' AggiornaElencoArticoli reads them as filters, and the grids are built and filled before the
    ''' timers start, so the first tick finds them ready. When g_GestioneColazioni is False, the
    ''' breakfast menu entries are hidden.
    ''' </summary>
    Private Sub F_DashBoard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "SydeRel -   ver. " & g_Versione
        DataDelGiorno.Text = FormatDateTime(Now.Date, DateFormat.LongDate) & "    " & FormatDateTime(Now, DateFormat.LongTime)
        LabelMenuDomani.Text = "Menù del " & FormatDateTime(DateAdd(DateInterval.Day, 1, Now.Date), DateFormat.ShortDate)

        'Tabelle
        GrigliaTabelle.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        GrigliaTabelle.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        GrigliaTabelle.DefaultCellStyle.ForeColor = Color.Black

        'RiepilogoDelGiorno
        GrigliaRiepilogoDelGiorno.ColumnHeadersDefaultCellStyle.Font = New Font("Verdana", 9, FontStyle.Regular)
        GrigliaRiepilogoDelGiorno.DefaultCellStyle.Font = New Font("Verdana", 9, FontStyle.Regular)
        GrigliaRiepilogoDelGiorno.DefaultCellStyle.ForeColor = Color.Black

        'RiepilogoDomani
        GrigliaRiepilogoDomani.ColumnHeadersDefaultCellStyle.Font = New Font("Verdana", 9, FontStyle.Regular)
        GrigliaRiepilogoDomani.DefaultCellStyle.Font = New Font("Verdana", 9, FontStyle.Regular)
        GrigliaRiepilogoDomani.DefaultCellStyle.ForeColor = Color.Black

        'Articoli
        GrigliaArticoli.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)

        'Ospiti
        GrigliaOspiti.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)

        'Comande
        GrigliaComande.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)

        If g_GestioneColazioni = False Then
            ColazioneToolStripMenuItem.Visible = False
            ColazioneToolStripMenuItem1.Visible = False
            ColazioneDettagliataToolStripMenuItem.Visible = False
            ColazioneToolStripMenuItem2.Visible = False
            ToolStripMenuItem6.Visible = False

        End If

        LabelStatoLicenza.Text = g_StatoAttivazione
        LabelScadenzaLicenza.Text = g_ScadenzaLicenza

        CaricaComboCategorie()
        CaricaComboTipologie()

        ' These placeholders match the first combo item, and AggiornaElencoArticoli treats them as
        ' "no filter".
        Categoria.Text = "Categoria"
        Tipologia.Text = "Tipologia"

        DimensionaGrigliaComande()
        AggiornaElencoComande()

        DimensionaGrigliaOspiti()
        AggiornaElencoOspiti()

        DimensionaGrigliaArticoli()
        AggiornaElencoArticoli()

        ValorizzaContatori()
        AggiornaInAttesaDiComanda()
        AggiornaGrigliaRigheComandeDomani()

        CaricaElencoTabelleDB()

        TimerSvegliaConnessione.Enabled = True
        TimerSvegliaConnessione.Start()
        TimerNews.Enabled = True
        TimerNews.Start()
        TimerData.Start()

    End Sub

    ''' <summary>
    ''' Rebuilds GrigliaTabelle as a single column nearly as wide as the grid. It adds one row for
    ''' each table that the OLE DB provider reports as a user table, except MSysCompactError.
    ''' </summary>
    Public Sub CaricaElencoTabelleDB()

        Dim ComandoDB As New OleDb.OleDbCommand
        Dim TabelleDB As System.Data.DataTable
        Dim Record As Object
        Dim Colonna As DataGridViewTextBoxColumn

        GrigliaTabelle.DataSource = Nothing
        GrigliaTabelle.RowCount = 1

        GrigliaTabelle.ColumnCount = 0
        GrigliaTabelle.Refresh()

        Colonna = New DataGridViewTextBoxColumn
        Colonna.HeaderText = "Tabelle Database"
        Colonna.Width = GrigliaTabelle.Width - 50
        GrigliaTabelle.Columns.Insert(0, Colonna)

        ComandoDB = New OleDb.OleDbCommand
        ComandoDB.Connection = ConnessioneDB

        ' The restriction array is catalog, schema, table name and table type. Nothing leaves the
        ' first three unfiltered, and "TABLE" keeps only ordinary tables, leaving out views and
        ' system tables.
        TabelleDB = ConnessioneDB.GetOleDbSchemaTable(OleDbSchemaGuid.Tables,
        New Object() {Nothing, Nothing, Nothing, "TABLE"})

        For Each Record In TabelleDB.Rows
            If Record!Table_Name <> "MSysCompactError" Then
                ' Rows.Add(1) appends one row, and the value is then written into the last row,
                ' which is that new one.
                GrigliaTabelle.Rows.Add(1)
                GrigliaTabelle.Rows(GrigliaTabelle.RowCount - 1).Cells(0).Value = Record!Table_Name
            End If
        Next

        GrigliaTabelle.ClearSelection()

    End Sub

    ''' <summary>
    ''' Uses the same dispose-then-show pattern as the configuration dialog, so the form opens as a
    ''' fresh instance each time.
    ''' </summary>
    Private Sub SchedaArticolo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles NuovoArticolo.Click
        Cursor = Cursors.WaitCursor
        F_SchedaArticolo.Dispose()
        F_SchedaArticolo.ShowDialog()
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Refreshes the Comande grid and the two views that depend on it, which also keeps the shared
    ''' connection in use. On an error with the connection closed, it jumps once to Riapri, which
    ''' reopens the connection and repeats the refresh. Riprovato stops this from looping: a second
    ''' failure, including one raised by Open itself, reaches the message box and ends the program.
    ''' </summary>
    Private Sub TimerSvegliaConnessione_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles TimerSvegliaConnessione.Tick

        Dim Riprovato As Boolean = False

        On Error GoTo GestioneErrore

Aggiorna:
        DimensionaGrigliaComande()
        AggiornaElencoComande()
        AggiornaInAttesaDiComanda()
        AggiornaGrigliaRigheComandeDomani()

        On Error GoTo 0
        Exit Sub

Riapri:
        Riprovato = True
        ConnessioneDB.Open()
        Refresh()
        GoTo Aggiorna

GestioneErrore:
        ' The retry happens only when the connection is closed and no reopen has been tried in
        ' this tick. Any other error goes straight to the message.
        If ConnessioneDB.State = ConnectionState.Closed And Riprovato = False Then
            Resume Riapri
        End If

        ' End stops the application at once, so FormClosing and its size saving do not run.
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        End

    End Sub

#End Region

#Region "Gestione Articoli"

    ''' <summary>
    ''' Builds the columns only when the grid has none. Positions are fixed: 0 is the hidden Indice,
    ''' 1 Codice, 2 Descrizione (fills the remaining width), 3 Categoria, 4 Tipologia, 5 the Attivo
    ''' checkbox and 6 the "Apri" button. AggiornaElencoArticoli writes cells by these indexes, and
    ''' the click and mouse-move handlers test index 6, so reordering columns means changing them
    ''' too. The grid is hidden while columns are added, and sorting is turned off on all of them.
    ''' </summary>
    Sub DimensionaGrigliaArticoli()

        Dim Colonna01 As DataGridViewTextBoxColumn
        Dim Colonna02 As DataGridViewTextBoxColumn
        Dim Colonna03 As DataGridViewTextBoxColumn
        Dim Colonna04 As DataGridViewTextBoxColumn
        Dim Colonna05 As DataGridViewTextBoxColumn
        Dim Colonna07 As DataGridViewCheckBoxColumn
        Dim Colonna08 As DataGridViewButtonColumn
        Dim n As Integer

        With GrigliaArticoli

            If .ColumnCount > 0 Then Exit Sub

            .Visible = False

            Colonna01 = New DataGridViewTextBoxColumn With {.DataPropertyName = "", .HeaderText = "Indice", .Name = ""}

            Colonna02 = New DataGridViewTextBoxColumn With {.DataPropertyName = "", .HeaderText = "Codice", .Name = ""}
            Colonna02.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
            Colonna02.Width = 60

            Colonna03 = New DataGridViewTextBoxColumn With {.DataPropertyName = "", .HeaderText = "Descrizione", .Name = ""}
            Colonna03.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
            Colonna03.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            Colonna04 = New DataGridViewTextBoxColumn With {.DataPropertyName = "", .HeaderText = "Categoria", .Name = ""}
            Colonna04.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
            Colonna04.Width = 200

            Colonna05 = New DataGridViewTextBoxColumn With {.DataPropertyName = "", .HeaderText = "Tipologia", .Name = ""}
            Colonna05.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
            Colonna05.Width = 200

            Colonna07 = New DataGridViewCheckBoxColumn With {.HeaderText = " "}
            Colonna07.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
            Colonna07.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Colonna07.Width = 25

            ' UseColumnTextForButtonValue shows "Apri" in every button cell, so no value needs to
            ' be written to column 6.
            Colonna08 = New DataGridViewButtonColumn With {.Text = "Apri"}
            Colonna08.DefaultCellStyle.Font = New Font("Arial", 8, FontStyle.Regular)
            Colonna08.DataPropertyName = ""
            Colonna08.UseColumnTextForButtonValue = True
            Colonna08.HeaderText = ""
            Colonna08.Name = ""
            Colonna08.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            Colonna08.Width = 40

            .Columns.Insert(0, Colonna01)
            .Columns.Insert(1, Colonna02)
            .Columns.Insert(2, Colonna03)
            .Columns.Insert(3, Colonna04)
            .Columns.Insert(4, Colonna05)
            .Columns.Insert(5, Colonna07)
            .Columns.Insert(6, Colonna08)

            .Columns(0).Visible = False

            For n = 0 To .ColumnCount - 1
                .Columns(n).SortMode = DataGridViewColumnSortMode.NotSortable
            Next

            .Visible = True
            .ClearSelection()

        End With

    End Sub

    ''' <summary>
    ''' Empties the grid, then builds g_Comando from a base of Indice &gt; 0 plus optional filters.
    ''' Categoria and Tipologia add an equality test unless they are blank, the placeholder or the
    ''' separator line. Non-blank search text adds a substring match on Codice or Descrizione. For
    ''' example, with Categoria "Primi" and search "pa", the query asks for articles in Primi whose
    ''' code or description contains pa, newest Indice first. User text passes through
    ''' ConvertiInStringa before it is concatenated, and the whole string passes through
    ''' TraduciQueryPerSQL.
    ''' </summary>
    Sub AggiornaElencoArticoli()

        Dim Comando As New OleDbCommand
        Dim ComandoDB As New OleDbCommand
        Dim Rst As OleDbDataReader
        Dim n As Integer = 0

        ' Errors while detaching the data source and emptying the rows are ignored.
        On Error Resume Next

        GrigliaArticoli.DataSource = Nothing
        GrigliaArticoli.RowCount = 0

        On Error GoTo 0

        ' Covers a call made before DimensionaGrigliaArticoli has built the columns.
        If GrigliaArticoli.ColumnCount = 0 Then DimensionaGrigliaArticoli()

        g_Comando = "Select * FROM TabellaArticoli WHERE Indice > 0 "

        If Categoria.Text <> "" And Categoria.Text <> "Categoria" And Categoria.Text <> "----------------------------------------------" Then
            g_Comando = g_Comando & " and Categoria = '" & ConvertiInStringa(Categoria.Text) & "'"
        End If

        If Tipologia.Text <> "" And Tipologia.Text <> "Tipologia" And Tipologia.Text <> "----------------------------------------------" Then
            g_Comando = g_Comando & " and Tipologia = '" & ConvertiInStringa(Tipologia.Text) & "'"
        End If

        If Trim(CercaArticolo.Text) <> "" Then
            g_Comando = g_Comando & " and (Codice like '%" & ConvertiInStringa(CercaArticolo.Text) & "%' or Descrizione like '%" & ConvertiInStringa(CercaArticolo.Text) & "%') "
        End If

        g_Comando = g_Comando & "ORDER BY Indice DESC"
        g_Comando = TraduciQueryPerSQL(g_Comando)

        ComandoDB.CommandText = g_Comando
        ComandoDB.Connection = ConnessioneDB
        Rst = ComandoDB.ExecuteReader()

        ' n follows the index of the row just added, which works because the grid was emptied and
        ' rows are appended in order from 0.
        If Rst.HasRows = True Then

            Do While Rst.Read()

                GrigliaArticoli.Rows.Add()
                GrigliaArticoli.Rows(n).Cells(0).Value = Rst("Indice")
                GrigliaArticoli.Rows(n).Cells(1).Value = Rst("Codice")
                GrigliaArticoli.Rows(n).Cells(2).Value = Rst("Descrizione")
                GrigliaArticoli.Rows(n).Cells(3).Value = Rst("Categoria")
                GrigliaArticoli.Rows(n).Cells(4).Value = Rst("Tipologia")
                ' Converti10 turns the stored Attivo value into the value shown by the checkbox
                ' column.
                GrigliaArticoli.Rows(n).Cells(5).Value = Converti10(Rst("Attivo"))

                With GrigliaArticoli

                    ' Odd rows are shaded, so rows 1, 3, 5 and so on get WhiteSmoke, giving
                    ' alternating bands.
                    If n Mod 2 <> 0 Then .Rows(n).DefaultCellStyle.BackColor = Color.WhiteSmoke

                End With

                n = n + 1

            Loop

        End If

        Rst.Close()
        ' Runs after filling because the vertical scrollbar, which PosizionaCombo checks, only
        ' shows or hides once the rows are in.
        PosizionaCombo()
        GrigliaArticoli.ClearSelection()

    End Sub

    ''' <summary>
    ''' Both this handler and the SelectionChanged handler clear any selection at once, so the grid
    ''' acts as a read-only list with no highlighted row.
    ''' </summary>
    Private Sub GrigliaArticoli_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles GrigliaArticoli.MouseUp
        GrigliaArticoli.ClearSelection()
    End Sub

    Private Sub GrigliaArticoli_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaArticoli.SelectionChanged
        GrigliaArticoli.ClearSelection()
    End Sub

    ''' <summary>
    ''' Acts only when the current cell is in column 6, the button. The article is identified by the
    ''' hidden Indice in column 0; when that is 0 or empty, nothing opens. g_IndiceArticolo is set
    ''' before the fresh F_SchedaArticolo is shown modally. Errors are ignored, for example when
    ''' there is no current row.
    ''' </summary>
    Private Sub GrigliaArticoli_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaArticoli.Click

        Dim riga As Point

        On Error Resume Next

        riga = GrigliaArticoli.CurrentCellAddress

        If riga.X = 6 Then

            If Val(GrigliaArticoli.Rows(GrigliaArticoli.CurrentRow.Index).Cells(0).Value) = 0 Then Exit Sub

            g_IndiceArticolo = Val(GrigliaArticoli.Rows(GrigliaArticoli.CurrentRow.Index).Cells(0).FormattedValue)

            Cursor = Cursors.WaitCursor
            F_SchedaArticolo.Dispose()
            F_SchedaArticolo.ShowDialog()
            Cursor = Cursors.Default

        End If

        On Error GoTo 0

    End Sub

    Private Sub GrigliaArticoli_CellMouseLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles GrigliaArticoli.CellMouseLeave
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Shows a hand cursor only over the button column. The CellMouseLeave handler restores the
    ''' default cursor.
    ''' </summary>
    Private Sub GrigliaArticoli_CellMouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles GrigliaArticoli.CellMouseMove

        If e.ColumnIndex = 6 Then
            Cursor = Cursors.Hand
        Else
            Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Keeps the current text, rebuilds the items and then restores the text, so an active filter
    ''' survives a reload. The items are the placeholder "Categoria", then, if any rows exist, a
    ''' separator line and each non-empty Descrizione stored for CategorieArticoli in NumeroRiga
    ''' order.
    ''' </summary>
    Public Sub CaricaComboCategorie()

        Dim Comando As New OleDbCommand
        Dim Rst As OleDbDataReader
        Dim tCategorie As String

        On Error Resume Next

        tCategorie = Categoria.Text
        Categoria.Text = ""
        Categoria.Items.Clear()
        Categoria.Items.Add("Categoria")

        g_Comando = "Select * From TabellaDatiCombo Where RiferimentoCombo = 'CategorieArticoli' ORDER BY NumeroRiga"
        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Rst = Comando.ExecuteReader()

        If Rst.HasRows = True Then

            Categoria.Items.Add("----------------------------------------------")

            ' The Err.Number test in the body ends the loop once a call has failed, keeping the
            ' items already added. The Err.Clear after each item resets the error for the next
            ' read.
            Err.Clear()
            Do While Rst.Read()
                If Err.Number <> 0 Then Exit Do
                If Rst("Descrizione") <> "" Then Categoria.Items.Add(Rst("Descrizione"))
                Err.Clear()
            Loop

        End If

        Rst.Close()

        Categoria.Text = tCategorie

        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Works the same way as CaricaComboCategorie, using the TipologieArticoli rows and the
    ''' "Tipologia" placeholder.
    ''' </summary>
    Public Sub CaricaComboTipologie()

        Dim Comando As New OleDbCommand
        Dim Rst As OleDbDataReader
        Dim tTipologia As String

        On Error Resume Next

        tTipologia = Tipologia.Text
        Tipologia.Text = ""
        Tipologia.Items.Clear()
        Tipologia.Items.Add("Tipologia")

        g_Comando = "Select * From TabellaDatiCombo Where RiferimentoCombo = 'TipologieArticoli' ORDER BY NumeroRiga"
        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Rst = Comando.ExecuteReader()

        If Rst.HasRows = True Then

            Tipologia.Items.Add("----------------------------------------------")

            Err.Clear()
            Do While Rst.Read()
                If Err.Number <> 0 Then Exit Do
                If Rst("Descrizione") <> "" Then Tipologia.Items.Add(Rst("Descrizione"))
                Err.Clear()
            Loop

        End If

        Rst.Close()

        Tipologia.Text = tTipologia

        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' Choosing the separator puts back the placeholder, which the query treats as no filter. Every
    ''' change of selection re-runs the article query.
    ''' </summary>
    Private Sub Categoria_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Categoria.SelectedIndexChanged

        If Categoria.Text = "----------------------------------------------" Then Categoria.Text = "Categoria"
        AggiornaElencoArticoli()

    End Sub

    Private Sub Tipologia_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles Tipologia.SelectedIndexChanged

        If Tipologia.Text = "----------------------------------------------" Then Tipologia.Text = "Tipologia"
        AggiornaElencoArticoli()

    End Sub

    ''' <summary>
    ''' Places the search label and box, the two combos and the export button relative to the form
    ''' width, with 1280 as the reference width for the offsets. When the grid's vertical scrollbar
    ''' is visible, everything moves left by about 16 pixels. For a 1440-wide form without a
    ''' scrollbar, Categoria sits at x = 160 + 577 = 737, Tipologia at 936 and the export button at
    ''' 1137. With the scrollbar, they sit at 719, 920 and 1121.
    ''' </summary>
    Sub PosizionaCombo()

        If GrigliaArticoli.Controls.OfType(Of VScrollBar)().First().Visible = True Then
            LabelCercaArticolo.Width = Me.Width - 1280 + 545
            CercaArticolo.Width = Me.Width - 1280 + 547
            Categoria.Location = New System.Drawing.Point(Me.Width - 1280 + 559, 4)
            Tipologia.Location = New System.Drawing.Point(Me.Width - 1280 + 760, 4)
            EsportaArticoliExcel.Location = New System.Drawing.Point(Me.Width - 1280 + 961, 3)
            EsportaArticoliExcel.Size = New System.Drawing.Size(63, 25)
        Else
            LabelCercaArticolo.Width = Me.Width - 1280 + 560
            CercaArticolo.Width = Me.Width - 1280 + 562
            Categoria.Location = New System.Drawing.Point(Me.Width - 1280 + 577, 4)
            Tipologia.Location = New System.Drawing.Point(Me.Width - 1280 + 776, 4)
            EsportaArticoliExcel.Location = New System.Drawing.Point(Me.Width - 1280 + 977, 3)
            EsportaArticoliExcel.Size = New System.Drawing.Size(64, 25)
        End If

    End Sub

#End Region

End Class
