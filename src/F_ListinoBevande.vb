' Manages a drinks price list: rows of TabellaBevande for the chosen Lingua are shown in Griglia
' in Posizione order, and the user can create, edit, delete and reorder them, and also set two
' options stored in row 1 of TabellaConfigurazioni. Clicking a grid row copies its cells into the
' edit fields, SalvaArticolo_Click then updates the row with that Indice or inserts a new one, and
' each change to a drink ends with AggiornaGriglia, which recreates every column through
' DimensionaGriglia before reloading rows. The Modificato flag, raised by the edit fields' change
' handlers, makes leaving an edited record go through VerificaModificato. NonAggiornareStato,
' NoGrigliaClick and NoMSGConfermaOperazione switch off handlers or prompts while code changes
' controls. All SQL is built in the shared g_Comando string, passed through TraduciQueryPerSQL and
' run on ConnessioneDB.
Imports SydeRel.Funzioni
Imports System.Data.OleDb

Public Class F_ListinoBevande

#Region "Dichiarazioni"

    ''' <summary>
    ''' Set just before the category editor dialog opens, so the next Activated event reloads the
    ''' Categoria items and clears the flag.
    ''' </summary>
    Dim AggiornaComboCategorie As Boolean
    Dim AggiornaComboIngredienti As Boolean
    ''' <summary>
    ''' True once the user edits a field; code that fills the fields itself must reset it
    ''' afterwards, because its own assignments raise the same TextChanged handlers.
    ''' </summary>
    Dim Modificato As Boolean
    ''' <summary>
    ''' Set to True only at the very end of a successful save, so VerificaModificato can tell
    ''' whether its save attempt got through validation.
    ''' </summary>
    Dim RegistrazioneCompletata As Boolean
    ''' <summary>
    ''' While True, SalvaArticolo_Click skips its own "save changes?" question, because
    ''' VerificaModificato has already asked it.
    ''' </summary>
    Dim NoMSGConfermaOperazione As Boolean
    Dim FareSelectionChangeLingua As Boolean
    ''' <summary>
    ''' While True, Stato_SelectedValueChanged does not write Stato back to TabellaConfigurazioni;
    ''' it is raised around values set by code.
    ''' </summary>
    Dim NonAggiornareStato As Boolean
    ''' <summary>
    ''' When True, Griglia_Click clears the selection instead of loading the clicked row;
    ''' Griglia_MouseDown clears it on every mouse press.
    ''' </summary>
    Dim NoGrigliaClick As Boolean
#End Region

    ''' <summary>
    ''' Returns True when the caller may discard the current record: on No, or on Yes when the save
    ''' completed. It returns False on Cancel or when the save stops at validation. The style adds
    ''' OKCancel (1) and AbortRetryIgnore (2), giving 3, the YesNoCancel buttons, plus the question
    ''' icon.
    ''' </summary>
    Public Function VerificaModificato() As Boolean
        VerificaModificato = False
        Select Case MsgBox("Salvare le modifiche apportate?", vbOKCancel + vbQuestion + vbAbortRetryIgnore)
            Case vbYes
                RegistrazioneCompletata = False
                NoMSGConfermaOperazione = True
                ' The save runs with the confirmation suppressed and the flag reset first, so
                ' RegistrazioneCompletata reflects only this attempt.
                SalvaArticolo_Click("", AcceptButton)
                NoMSGConfermaOperazione = False
                If RegistrazioneCompletata Then VerificaModificato = True Else VerificaModificato = False
            Case vbNo
                VerificaModificato = True
            Case vbCancel
        End Select
    End Function

    ''' <summary>
    ''' ShowDialog in ConfiguraCategoria_Click is modal, so this runs when the form regains focus
    ''' after the category editor closes, and it picks up the edited list.
    ''' </summary>
    Private Sub F_ListinoBevande_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        If AggiornaComboCategorie Then
            CaricaComboCategorie()
            AggiornaComboCategorie = False
        End If
    End Sub

    ''' <summary>
    ''' Clearing Indice fires Indice_TextChanged, which switches the save button to "Crea" and
    ''' disables delete. The text assignments raise the change handlers, so Modificato is reset
    ''' last.
    ''' </summary>
    Public Sub PulisciCampi()

        Attivo.Checked = True
        Indice.Text = ""
        NomeBevanda.Text = ""
        Categoria.Text = ""
        Annotazioni.Text = ""
        Prezzo.Text = ""
        Griglia.ClearSelection()
        NomeBevanda.Focus()
        Modificato = False

    End Sub

    ''' <summary>
    ''' The order matters: categories are loaded before the state and the grid, and Modificato is
    ''' reset at the end because filling the controls has already set it.
    ''' </summary>
    Private Sub F_ListinoBevande_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Text = "SydeRel    -    Listino Bevande"

        '---------------------------------------------------------------------------------     SET GRIGLIA

        Griglia.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("Arial", 9, FontStyle.Bold)
        Griglia.DefaultCellStyle.Font = New Drawing.Font("Arial", 9, FontStyle.Regular)
        Griglia.DefaultCellStyle.ForeColor = Color.Black

        '---------------------------------------------------------------------------------     CARICO COMBO

        CaricaComboCategorie()

        '---------------------------------------------------------------------------------     AZZERO COMBO

        Lingua.Text = "Italiano"
        ' Guarded so that this default value is not saved into TabellaConfigurazioni by
        ' Stato_SelectedValueChanged; CaricaStatoEVarie then replaces it with the stored value.
        NonAggiornareStato = True
        Stato.Text = "Offline"
        NonAggiornareStato = False

        '---------------------------------------------------------------------------------     STATO E VARIE

        CaricaStatoEVarie()

        '-----------------------------------------------------------------------------------------------

        AggiornaGriglia()
        Modificato = False
    End Sub

    Private Sub ConfiguraCategoria_Click(sender As Object, e As EventArgs) Handles ConfiguraCategoria.Click
        ' Disposing the default instance makes the next reference to F_DatiCombo create a fresh
        ' form; On Error Resume Next ignores a failure here.
        On Error Resume Next : F_DatiCombo.Dispose() : On Error GoTo 0
        F_DatiCombo.LabelTitolo.Text = "Categorie"
        ' This value matches the RiferimentoCombo filter used by CaricaComboCategorie, so the
        ' dialog edits the same list this form reads. It is cleared again after the dialog closes.
        g_RiferimentoCombo = "CategorieBevande"
        AggiornaComboCategorie = True
        F_DatiCombo.ShowDialog()
        g_RiferimentoCombo = ""
    End Sub

    Private Sub Chiudi_Click(sender As Object, e As EventArgs) Handles Chiudi.Click
        If Modificato Then If VerificaModificato() = False Then Exit Sub
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds the Categoria items from TabellaDatiCombo in NumeroRiga order, with an empty first
    ''' entry, and skips blank descriptions. The typed text is saved in UC and put back afterwards.
    ''' Putting it back raises Categoria_TextChanged, which sets Modificato.
    ''' </summary>
    Public Sub CaricaComboCategorie()
        On Error Resume Next

        Dim Comando As New OleDbCommand
        Dim Lettore As OleDbDataReader
        Dim UC As String = Categoria.Text

        Categoria.Text = ""
        Categoria.Items.Clear()
        Categoria.Items.Add("")

        g_Comando = "Select * From TabellaDatiCombo Where RiferimentoCombo = 'CategorieBevande' ORDER BY NumeroRiga"

        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Lettore = Comando.ExecuteReader()
        If Lettore.HasRows Then
            Err.Clear()
            Do While Lettore.Read()
                ' Under On Error Resume Next, a failed Read stops the loop instead of repeating;
                ' Err is cleared after each row, so only the current row's error counts.
                If Err.Number <> 0 Then Exit Do
                If Lettore.Item("Descrizione") <> "" Then Categoria.Items.Add(Lettore.Item("Descrizione"))
                Err.Clear()
            Loop
        End If
        Lettore.Close()

        Categoria.Text = UC

        On Error GoTo 0
    End Sub

    ''' <summary>
    ''' Validates the name and the category, asks for confirmation when editing unless the caller
    ''' suppressed it, then runs UPDATE or INSERT depending on whether a row with Val(Indice)
    ''' exists. A blank Indice gives 0. On success it clears the form, reloads the grid and shows
    ''' F_MsgBox. Any runtime error jumps to MIOERRORE.
    ''' </summary>
    Private Sub SalvaArticolo_Click(sender As Object, e As EventArgs) Handles SalvaArticolo.Click
        On Error GoTo MIOERRORE

        Dim Comando As New OleDbCommand
        Dim Lettore As OleDbDataReader
        Dim Variabile As Integer
        Dim Inserisci As Boolean

        '----------------------------------------------------------------------------------------------- CONTROLLO DIGITAZIONI

        If Trim(NomeBevanda.Text) = "" Then MsgBox("Attenzione, inserire la descrizione della bevanda.", vbCritical + vbOKOnly) : NomeBevanda.Focus() : Exit Sub
        If Trim(Categoria.Text) = "" Then MsgBox("Attenzione, inserire la categoria della bevanda.", vbCritical + vbOKOnly) : Categoria.DroppedDown = True : Exit Sub

        '-------------------------------------------------------------------------------------------------   VERIFICO SE MODIFICA O INSERIMNENTO

        If Val(Indice.Text) Then
            ' Answering No abandons the edit and clears the fields instead of returning to them.
            If NoMSGConfermaOperazione = False Then If MsgBox("Attenzione salvare le modifiche apportate alla bevanda selezionata?", vbYesNo + vbQuestion) = vbNo Then PulisciCampi() : Exit Sub
        End If
        g_Comando = "Select Indice FROM TabellaBevande where Indice = " & Val(Indice.Text) & " "
        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Lettore = Comando.ExecuteReader()
        If Lettore.HasRows Then                'MODIFICA RECORD ESISTENTE
            g_Comando = "UPDATE TabellaBevande SET "
            ' Boolean.GetHashCode gives 1 for True and 0 for False, so Attivo is stored as 1 or 0.
            g_Comando &= "Attivo = " & CStr(Attivo.Checked.GetHashCode()) & ", "
            g_Comando &= "Lingua = '" & ConvertiInStringa(Lingua.Text) & "', "
            g_Comando &= "NomeBevanda = '" & Trim(ConvertiInStringa(PulisciStringaDaCaratteriSpeciali(NomeBevanda.Text))) & "', "
            g_Comando &= "Categoria = '" & Trim(ConvertiInStringa(Categoria.Text)) & "', "
            g_Comando &= "Prezzo = " & Str(ConvertiInNumero(Prezzo.Text)) & ", "
            g_Comando &= "Annotazioni = '" & Trim(ConvertiInStringa(PulisciStringaDaCaratteriSpeciali(Annotazioni.Text))) & "' "
            g_Comando &= "Where indice = " & Val(Indice.Text) & " "
            Inserisci = False
        Else                                   'INSERIMENTO NUOVO RECORD
            g_Comando = "INSERT INTO TabellaBevande (Attivo, Lingua, NomeBevanda, Categoria, Prezzo, Annotazioni, Posizione)"
            g_Comando &= "VALUES ("
            g_Comando &= "" & CStr(Attivo.Checked.GetHashCode()) & ", "
            g_Comando &= "'" & ConvertiInStringa(Lingua.Text) & "', "
            g_Comando &= "'" & Trim(ConvertiInStringa(PulisciStringaDaCaratteriSpeciali(NomeBevanda.Text))) & "', "
            g_Comando &= "'" & Trim(ConvertiInStringa(Categoria.Text)) & "', "
            g_Comando &= "" & Str(ConvertiInNumero(Prezzo.Text)) & ", "
            g_Comando &= "'" & Trim(ConvertiInStringa(PulisciStringaDaCaratteriSpeciali(Annotazioni.Text))) & "', "
            ' The new drink takes Posizione equal to the current row count of the grid, which
            ' holds only rows of the current language, so with rows at 0 to 4 it gets 5 and sorts
            ' last.
            g_Comando &= "" & CStr(Griglia.RowCount) & " "
            g_Comando &= ")"
            Inserisci = True
        End If
        Lettore.Close()
        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Comando.ExecuteNonQuery()
        Comando.Dispose()

        If Inserisci Then
            ' Reads the highest Indice as the key of the record just inserted and shows it in
            ' Indice.
            g_Comando = "Select TOP 1 Indice from TabellaBevande where indice > 0 order by indice desc"
            Comando.CommandText = TraduciQueryPerSQL(g_Comando)
            Comando.Connection = ConnessioneDB
            Lettore = Comando.ExecuteReader()
            If Lettore.HasRows Then
                Lettore.Read()
                Variabile = Lettore.Item("Indice")
                Indice.Text = Lettore.Item("Indice")
            End If
            Lettore.Close()
        End If

        ' Reached only when every statement succeeded; VerificaModificato relies on this flag.
        RegistrazioneCompletata = True
        Modificato = False
        PulisciCampi()
        AggiornaGriglia()
        F_MsgBox.ShowDialog()

        On Error GoTo 0
        Exit Sub

' Shows the error text, then the End statement stops the whole application.
MIOERRORE:
        MsgBox("Errore generico: " & Err.Description, MsgBoxStyle.Critical)
        End

    End Sub

    ''' <summary>
    ''' Always rebuilds the columns first, so rows are added to a grid with the layout
    ''' DimensionaGriglia sets. The cell indexes 0 to 7 here must match its insert order and the
    ''' indexes read back by Griglia_Click and ComandoPosizioni.
    ''' </summary>
    Public Sub AggiornaGriglia()
        Dim Comando As New OleDbCommand
        Dim Lettore As OleDbDataReader

        DimensionaGriglia()
        g_Comando = "Select * From TabellaBevande Where Lingua = '" & Lingua.Text & "' ORDER BY Posizione"
        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Lettore = Comando.ExecuteReader()
        If Lettore.HasRows Then
            Do While Lettore.Read()
                Griglia.Rows.Add()
                Griglia.Rows(Griglia.RowCount - 1).Cells(0).Value = Lettore.Item("Indice")
                Griglia.Rows(Griglia.RowCount - 1).Cells(1).Value = Lettore.Item("Lingua")
                Griglia.Rows(Griglia.RowCount - 1).Cells(2).Value = Lettore.Item("NomeBevanda")
                Griglia.Rows(Griglia.RowCount - 1).Cells(3).Value = Lettore.Item("Categoria")
                Griglia.Rows(Griglia.RowCount - 1).Cells(4).Value = Lettore.Item("Prezzo")
                Griglia.Rows(Griglia.RowCount - 1).Cells(5).Value = Lettore.Item("Annotazioni")
                Griglia.Rows(Griglia.RowCount - 1).Cells(6).Value = Lettore.Item("Attivo")
                Griglia.Rows(Griglia.RowCount - 1).Cells(7).Value = Lettore.Item("Posizione")
            Loop
        End If
        Lettore.Close()
        Griglia.ClearSelection()
    End Sub

    ''' <summary>
    ''' Recreates every column on each reload. Grid indexes differ from the Colonna numbers: the
    ''' Attivo checkbox (Colonna2) is index 6, and the up, down and image columns are 8, 9 and 10,
    ''' which the mouse handlers test.
    ''' </summary>
    Public Sub DimensionaGriglia()
        Dim Colonna1 As New DataGridViewTextBoxColumn
        Dim Colonna2 As New DataGridViewCheckBoxColumn
        Dim Colonna3 As New DataGridViewTextBoxColumn
        Dim Colonna4 As New DataGridViewTextBoxColumn
        Dim Colonna5 As New DataGridViewTextBoxColumn
        Dim Colonna6 As New DataGridViewTextBoxColumn
        Dim Colonna7 As New DataGridViewTextBoxColumn
        Dim Colonna8 As New DataGridViewTextBoxColumn
        Dim Colonna9 As New DataGridViewButtonColumn
        Dim Colonna10 As New DataGridViewButtonColumn
        Dim Colonna11 As New DataGridViewImageColumn

        Griglia.Visible = False
        Griglia.DataSource = Nothing
        ' Setting ColumnCount to 0 after this removes the old rows together with the columns.
        Griglia.RowCount = 1
        Griglia.CurrentCell = Nothing
        Griglia.ColumnCount = 0
        Griglia.Refresh()

        Colonna1.HeaderText = "Indice"
        Colonna1.Width = 100

        Colonna2.HeaderText = " A"
        Colonna2.Width = 30

        Colonna3.HeaderText = "Lingua"
        Colonna3.Width = 60

        Colonna4.HeaderText = "Nome Bevanda"
        Colonna4.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        Colonna5.HeaderText = "Categoria"
        Colonna5.DefaultCellStyle.Font = New Drawing.Font("Arial", 9, FontStyle.Bold)
        Colonna5.Width = 100

        Colonna6.HeaderText = "Prezzo"
        Colonna6.Width = 50
        Colonna6.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        Colonna6.DefaultCellStyle.Format = "###,###,##0.00"
        Colonna6.DefaultCellStyle.BackColor = Color.WhiteSmoke

        Colonna7.HeaderText = "Annotazioni"
        Colonna7.Width = 100

        Colonna8.HeaderText = "P."
        Colonna8.Width = 30

        Colonna9.Text = "↑"
        Colonna9.DefaultCellStyle.Font = New Drawing.Font("Verdana", 8, FontStyle.Regular)
        Colonna9.DefaultCellStyle.ForeColor = Color.FromArgb(64, 64, 64)
        Colonna9.DataPropertyName = ""
        Colonna9.UseColumnTextForButtonValue = True
        Colonna9.HeaderText = ""
        Colonna9.Name = ""
        Colonna9.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Colonna9.Width = 20

        Colonna10.Text = "↓"
        Colonna10.DefaultCellStyle.Font = New Drawing.Font("Verdana", 8, FontStyle.Regular)
        Colonna10.DefaultCellStyle.ForeColor = Color.FromArgb(64, 64, 64)
        Colonna10.DataPropertyName = ""
        Colonna10.UseColumnTextForButtonValue = True
        Colonna10.HeaderText = ""
        Colonna10.Name = ""
        Colonna10.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        Colonna10.Width = 20


        Colonna11.Image = PulsantePerImmagine.Image
        Colonna11.Width = 25
        Colonna11.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        Griglia.Columns.Insert(0, Colonna1)   'Indice
        Griglia.Columns.Insert(1, Colonna3)   'Lingua
        Griglia.Columns.Insert(2, Colonna4)   'Descrizione
        Griglia.Columns.Insert(3, Colonna5)   'Categoria
        Griglia.Columns.Insert(4, Colonna6)   'Prezzo
        Griglia.Columns.Insert(5, Colonna7)   'Annotazioni
        Griglia.Columns.Insert(6, Colonna2)   'Attivo
        Griglia.Columns.Insert(7, Colonna8)   'Posizione
        Griglia.Columns.Insert(8, Colonna9)
        Griglia.Columns.Insert(9, Colonna10)
        Griglia.Columns.Insert(10, Colonna11)

        ' Indice, Lingua, Annotazioni and Posizione stay in the grid for Griglia_Click and
        ' ComandoPosizioni but are hidden.
        Griglia.Columns(0).Visible = False
        Griglia.Columns(1).Visible = False
        Griglia.Columns(5).Visible = False
        Griglia.Columns(7).Visible = False

        ' Sorting is disabled so that grid order always equals Posizione order, which
        ' ComandoPosizioni uses to renumber rows.
        For I = 0 To Griglia.ColumnCount - 1
            Griglia.Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable
        Next

        Griglia.Visible = True
        Griglia.ClearSelection()

    End Sub

    Private Sub Griglia_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles Griglia.CellMouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Griglia_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Griglia.CellMouseMove
        ' Shows the hand cursor over the up, down and image columns, the ones that act on click.
        If e.ColumnIndex = 8 Or e.ColumnIndex = 9 Or e.ColumnIndex = 10 Then Me.Cursor = Cursors.Hand Else Me.Cursor = Cursors.Default
    End Sub

    Private Sub Griglia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Griglia.KeyPress
        Dim asckk As Short
        asckk = Asc(e.KeyChar)
        ' Escape on the grid abandons the loaded record without asking about unsaved edits.
        If asckk = Keys.Escape Then PulisciCampi()
    End Sub

    ''' <summary>
    ''' Every key is marked handled, and Enter also has its KeyPress suppressed.
    ''' </summary>
    Private Sub Griglia_KeyDown(sender As Object, e As KeyEventArgs) Handles Griglia.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
        End If
        e.Handled = True
    End Sub

    ''' <summary>
    ''' Copies the current row into the edit fields. With unsaved edits it asks first; after the
    ''' answer it clears the form and sets NoGrigliaClick, so the clicked row is not loaded and a
    ''' further click is needed. A click on column 10 loads the row and then offers to delete it.
    ''' </summary>
    Private Sub Griglia_Click(sender As Object, e As EventArgs) Handles Griglia.Click
        On Error Resume Next
        ' Exits when nothing is selected or the columns are not built yet, for example in the
        ' middle of DimensionaGriglia.
        If Griglia.SelectedRows.Count = 0 Or Griglia.ColumnCount <= 1 Then Exit Sub

        If Modificato Then
            If VerificaModificato() = False Then Exit Sub
            PulisciCampi()
            NoGrigliaClick = True
        End If
        If NoGrigliaClick Then Griglia.ClearSelection() : Exit Sub

        Indice.Text = Griglia.Rows(Griglia.CurrentRow.Index).Cells(0).FormattedValue
        Lingua.Text = Griglia.Rows(Griglia.CurrentRow.Index).Cells(1).FormattedValue
        NomeBevanda.Text = Griglia.Rows(Griglia.CurrentRow.Index).Cells(2).FormattedValue
        Categoria.Text = Griglia.Rows(Griglia.CurrentRow.Index).Cells(3).FormattedValue
        ' The price goes through ConvertiInNumero and FormatNumber so that it is shown with two
        ' decimals, the same as Prezzo_LostFocus shows it.
        Prezzo.Text = FormatNumber(ConvertiInNumero(Griglia.Rows(Griglia.CurrentRow.Index).Cells(4).FormattedValue), 2)
        Annotazioni.Text = Griglia.Rows(Griglia.CurrentRow.Index).Cells(5).FormattedValue
        Attivo.Checked = Griglia.Rows(Griglia.CurrentRow.Index).Cells(6).Value
        ' Filling the fields raised the change handlers, so the loaded record starts out
        ' unchanged.
        Modificato = False
        NoGrigliaClick = False

        Dim A As Point = Griglia.CurrentCellAddress
        If A.X = 10 Then Cancella() : NoGrigliaClick = True

        On Error GoTo 0

    End Sub

    ''' <summary>
    ''' MouseDown comes before Click in WinForms, so a block set by an earlier click or deletion
    ''' only lasts until the next press.
    ''' </summary>
    Private Sub Griglia_MouseDown(sender As Object, e As MouseEventArgs) Handles Griglia.MouseDown
        NoGrigliaClick = False
    End Sub

    ''' <summary>
    ''' Moves the current row up (column 8) or down (column 9). It needs a loaded Indice, which
    ''' Griglia_Click has set by the time MouseUp arrives. The first row cannot go up and the last
    ''' row cannot go down.
    ''' </summary>
    Private Sub Griglia_MouseUp(sender As Object, e As MouseEventArgs) Handles Griglia.MouseUp
        Dim Comando As New OleDbCommand

        On Error Resume Next
        On Error GoTo 0

        If Val(Indice.Text) = 0 Then Exit Sub
        Dim A As Point = Griglia.CurrentCellAddress

        If A.X = 8 Then
            If Griglia.CurrentRow.Index > 0 Then
                ' Moving up numbers the rows again in grid order, with this row and the row above
                ' swapped, so gaps or equal positions left by deletes and inserts still move it.
                g_Comando = ComandoPosizioni(Griglia.CurrentRow.Index, Griglia.CurrentRow.Index - 1)
                Comando.CommandText = TraduciQueryPerSQL(g_Comando)
                Comando.Connection = ConnessioneDB
                Comando.ExecuteNonQuery()
                Comando.Dispose()
                AggiornaGriglia()
                PulisciCampi()
                Griglia.ClearSelection()
            End If
        End If

        ' Read again because the up branch may already have rebuilt the grid and cleared its
        ' current cell.
        A = Griglia.CurrentCellAddress
        If A.X = 9 Then
            If Griglia.CurrentRow.Index < Griglia.RowCount - 1 Then
                g_Comando = ComandoPosizioni(Griglia.CurrentRow.Index, Griglia.CurrentRow.Index + 1)
                Comando.CommandText = TraduciQueryPerSQL(g_Comando)
                Comando.Connection = ConnessioneDB
                Comando.ExecuteNonQuery()
                Comando.Dispose()
                AggiornaGriglia()
                PulisciCampi()
                Griglia.ClearSelection()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds one UPDATE per grid row, separated by semicolons, setting Posizione to the row index
    ''' but swapping Riga and Altra. Example: rows with Indice 12, 7 and 30, Riga 2 and Altra 1 give
    ''' 12→0, 7→2, 30→1, so the new order is 12, 30, 7.
    ''' </summary>
    Private Function ComandoPosizioni(Riga As Integer, Altra As Integer) As String
        Dim Testo As String = ""
        Dim P As Integer
        For I As Integer = 0 To Griglia.RowCount - 1
            P = I
            If I = Riga Then P = Altra
            If I = Altra Then P = Riga
            Testo &= "UPDATE TabellaBevande SET Posizione = " & P & " Where indice = " & Val(Griglia.Rows(I).Cells(0).FormattedValue) & ";"
        Next
        Return Testo
    End Function

    ''' <summary>
    ''' Needs a loaded Indice and a Yes answer; the question defaults to No. Other rows keep their
    ''' Posizione values, so a gap is left where the row was.
    ''' </summary>
    Public Sub Cancella()
        Dim Comando As New OleDbCommand
        Dim Comando7 As New OleDbCommand
        Dim Lettore As OleDbDataReader
        ' This local shadows the NomeBevanda text box, so the message reads the control through
        ' Me.
        Dim NomeBevanda As String = ""

        If Val(Indice.Text) = 0 Then MsgBox("Nessuna bevanda selezionata da cancellare!", vbCritical + vbOKOnly) : Exit Sub
        ' The second button, No, is the default, so pressing Enter does not delete.
        If MsgBox("Attenzione, cancellare la bevanda: " + Me.NomeBevanda.Text + " ?", vbQuestion + vbYesNo + vbDefaultButton2) = vbNo Then Exit Sub

        '-----------------------------------------------------------------------------------------------------------  CANCELLAZIONE RECORD

        g_Comando = "DELETE from TabellaBevande where Indice = " & Val(Indice.Text)

        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Comando.ExecuteNonQuery()
        Comando.Dispose()

        AggiornaGriglia()
        PulisciCampi()
        Modificato = False
        F_MsgBox.ShowDialog()

    End Sub

    Private Sub CancellaArticolo_Click(sender As Object, e As EventArgs) Handles CancellaArticolo.Click
        Cancella()
    End Sub

    ''' <summary>
    ''' Asks about unsaved edits before clearing the form for a new drink.
    ''' </summary>
    Private Sub NuovoArticolo_Click(sender As Object, e As EventArgs) Handles NuovoArticolo.Click
        If Modificato Then If VerificaModificato() = False Then Exit Sub
        PulisciCampi()
        Modificato = False
    End Sub

    ''' <summary>
    ''' Only a mouse click counts as an edit; CheckedChanged also fires when code sets Checked, so
    ''' it cannot be used to mark the record changed.
    ''' </summary>
    Private Sub Attivo_MouseUp(sender As Object, e As MouseEventArgs) Handles Attivo.MouseUp
        Modificato = True
    End Sub

    Private Sub Attivo_CheckedChanged(sender As Object, e As EventArgs) Handles Attivo.CheckedChanged
        ' Updates the caption and colour only; it does not change Modificato.
        If Attivo.Checked Then Attivo.ForeColor = Color.Green : Attivo.Text = "Attivo" Else Attivo.ForeColor = Color.Maroon : Attivo.Text = "Non Attivo"
    End Sub

    Private Sub Codice_TextChanged(sender As Object, e As EventArgs)
        Modificato = True
    End Sub

    Private Sub Descrizione_TextChanged(sender As Object, e As EventArgs) Handles NomeBevanda.TextChanged
        Modificato = True
    End Sub

    Private Sub Categoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Categoria.SelectedIndexChanged
        Modificato = True
    End Sub

    Private Sub Tipologia_SelectedIndexChanged(sender As Object, e As EventArgs)
        Modificato = True
    End Sub

    Private Sub Categoria_TextChanged(sender As Object, e As EventArgs) Handles Categoria.TextChanged
        Modificato = True
    End Sub

    ''' <summary>
    ''' Enter moves focus to Categoria. The last line sets Handled to True only for Enter (character
    ''' 13, the same value as Keys.Enter), so that key is not passed on to the text box.
    ''' </summary>
    Private Sub Descrizione_KeyPress(sender As Object, e As KeyPressEventArgs) Handles NomeBevanda.KeyPress
        Dim asckk As Short
        asckk = Asc(e.KeyChar)
        If asckk = Keys.Enter Then
            e.Handled = True
            Categoria.Focus()
        End If
        e.Handled = Convert.ToInt32(e.KeyChar) = Keys.Enter
    End Sub

    Private Sub Categoria_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Categoria.KeyPress
        Dim asckk As Short
        asckk = Asc(e.KeyChar)
        ' Enter moves on to Prezzo, following the same chain as the other fields.
        If asckk = Keys.Enter Then Prezzo.Focus()
        e.Handled = Convert.ToInt32(e.KeyChar) = Keys.Enter
    End Sub

    Private Sub Prezzo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Prezzo.KeyPress
        Dim asckk As Short
        asckk = Asc(e.KeyChar)
        ' Characters 46 and 44 are the period and the comma; both are turned into a comma, so
        ' either key types the decimal separator.
        If asckk = 46 Or asckk = 44 Then
            e.KeyChar = ","c
        End If
        If asckk = Keys.Enter Then Annotazioni.Focus()
        e.Handled = Convert.ToInt32(e.KeyChar) = Keys.Enter
    End Sub


    ''' <summary>
    ''' A non-zero Indice means an existing row is loaded: the button reads "Modifica" and delete is
    ''' enabled. Otherwise it reads "Crea" and delete is disabled.
    ''' </summary>
    Private Sub Indice_TextChanged(sender As Object, e As EventArgs) Handles Indice.TextChanged
        If Val(Indice.Text) Then
            SalvaArticolo.Text = "Modifica"
            CancellaArticolo.Enabled = True
        Else
            SalvaArticolo.Text = "Crea"
            CancellaArticolo.Enabled = False
        End If
    End Sub

    Private Sub Annotazioni_TextChanged(sender As Object, e As EventArgs) Handles Annotazioni.TextChanged
        Modificato = True
    End Sub

    ''' <summary>
    ''' Writes the Stato text into row 1 of TabellaConfigurazioni; an empty Stato writes nothing.
    ''' </summary>
    Public Sub SalvaStato()
        Dim Comando As New OleDbCommand
        Dim Variabile As Integer
        If Stato.Text = "" Then Exit Sub
        g_Comando = "UPDATE TabellaConfigurazioni SET StatoListinoBevande = '" & ConvertiInStringa(Stato.Text) & "' Where indice = 1 "
        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Comando.ExecuteNonQuery()
        Comando.Dispose()
    End Sub

    ''' <summary>
    ''' Reads row 1 of TabellaConfigurazioni into Stato and NonVisualizzarePrezzi. Null columns fall
    ''' back to an empty state and an unchecked box. The guard flag stops the Stato change from
    ''' being saved straight back.
    ''' </summary>
    Public Sub CaricaStatoEVarie()
        Dim Comando As New OleDbCommand
        Dim Lettore As OleDbDataReader
        NonAggiornareStato = True
        g_Comando = "Select * from TabellaConfigurazioni where indice = 1 "
        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Lettore = Comando.ExecuteReader()
        If Lettore.HasRows Then
            Lettore.Read()
            If Not IsDBNull(Lettore.Item("StatoListinoBevande")) Then Stato.Text = Lettore.Item("StatoListinoBevande") Else Stato.Text = ""
            ' The stored value is converted with CInt and passed through Converti10 before it
            ' becomes the Checked state.
            If Not IsDBNull(Lettore.Item("NonVisualizzarePrezziBevande")) Then NonVisualizzarePrezzi.Checked = Converti10(CInt(Lettore.Item("NonVisualizzarePrezziBevande"))) Else NonVisualizzarePrezzi.Checked = False
        End If
        Lettore.Close()
        NonAggiornareStato = False
    End Sub

    ''' <summary>
    ''' Online is green, Offline is red, and any other value, including an empty one, is gray.
    ''' </summary>
    Private Sub Stato_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Stato.SelectedIndexChanged
        Select Case Stato.Text
            Case "Online"
                LabelStato.ForeColor = Color.Green
            Case "Offline"
                LabelStato.ForeColor = Color.Red
            Case Else
                LabelStato.ForeColor = Color.Gray
        End Select
    End Sub

    Private Sub Stato_SelectedValueChanged(sender As Object, e As EventArgs) Handles Stato.SelectedValueChanged
        If NonAggiornareStato Then Exit Sub
        SalvaStato()
    End Sub

    Private Sub Prezzo_LostFocus(sender As Object, e As EventArgs) Handles Prezzo.LostFocus
        ' A price that converts to zero is blanked; any other is shown again with two decimals by
        ' FormatNumber.
        If ConvertiInNumero(Prezzo.Text) = 0 Then Prezzo.Text = "" Else Prezzo.Text = FormatNumber(ConvertiInNumero(Prezzo.Text), 2)
    End Sub

    ''' <summary>
    ''' Changing the language reloads the grid with that language's drinks and clears the form
    ''' without asking about unsaved edits.
    ''' </summary>
    Private Sub Lingua_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lingua.SelectedIndexChanged
        PulisciCampi()
        AggiornaGriglia()
    End Sub

    ''' <summary>
    ''' Stores the box's current state straight away as 1 or 0 via GetHashCode, the same encoding
    ''' used for Attivo.
    ''' </summary>
    Private Sub NonVisualizzarePrezzi_MouseUp(sender As Object, e As MouseEventArgs) Handles NonVisualizzarePrezzi.MouseUp
        Dim Comando As New OleDbCommand
        g_Comando = "UPDATE TabellaConfigurazioni SET NonVisualizzarePrezziBevande = " & CStr(NonVisualizzarePrezzi.Checked.GetHashCode()) & " Where indice = 1 "
        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Comando.ExecuteNonQuery()
        Comando.Dispose()
    End Sub

End Class
