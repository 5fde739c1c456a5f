''' <summary>
''' Article card. Opened blank, by g_IndiceArticolo (F_Home) or by g_CodiceArticolo (F_Menu,
''' F_Comanda); both globals are cleared once read. Descrizione, Annotazioni and the ingredient and
''' allergen grids show the language chosen in Lingua; the four languages are kept in the arrays
''' below and all are written on save.
''' </summary>
Public Class F_SchedaArticolo

    ''' <summary>
    ''' Set True by typing in any field, by grid edits and by clicking Attivo; code that only fills
    ''' the fields saves and restores it, or resets it to False afterwards.
    ''' </summary>
    Dim Modificato As Boolean
    ''' <summary>
    ''' Set False at the start of each save and True only after the article and its rows are
    ''' written, so VerificaModificato can tell whether a save it started succeeded or stopped at a
    ''' validation message.
    ''' </summary>
    Dim RegistrazioneCompletata As Boolean
    ''' <summary>
    ''' True only while VerificaModificato runs the save, so the user, who has just said Yes, is not
    ''' asked to confirm a second time.
    ''' </summary>
    Dim NoMSGConfermaOperazione As Boolean
    ''' <summary>
    ''' Set during MostraLingua so that its own assignment to Lingua.SelectedIndex does not re-enter
    ''' Lingua_SelectedIndexChanged.
    ''' </summary>
    Dim FareSelectionChangeLingua As Boolean
    ''' <summary>
    ''' The language whose buffers the fields show; MemorizzaLingua writes back to this index, not
    ''' to Lingua.SelectedIndex, which has already moved when the user picks a new language.
    ''' </summary>
    Dim LinguaCorrente As Integer
    ' Column suffixes of TabellaArticoli, in the order of the Lingua items.
    Dim Suffissi() As String = {"", "Inglese", "Tedesco", "Francese"}
    ''' <summary>
    ''' The four buffers below are indexed 0 to 3 in the order of the Lingua items and of Suffissi.
    ''' </summary>
    Dim DescrizioniLingua(3) As String
    Dim AnnotazioniLingua(3) As String
    Dim IngredientiLingua(3) As List(Of String)
    Dim AllergeniLingua(3) As List(Of String)

    ''' <summary>
    ''' Returns True when the caller may go on and discard the form's contents: the user chose No,
    ''' or chose Yes and the save completed. It returns False on Cancel or when the save stopped at
    ''' a missing code or description.
    ''' </summary>
    Public Function VerificaModificato() As Boolean
        VerificaModificato = False
        Select Case MsgBox("Salvare le modifiche apportate?", MsgBoxStyle.Question + vbYesNoCancel)
            Case MsgBoxResult.Yes
                NoMSGConfermaOperazione = True
                ' The handler ignores its arguments; it is called directly so the same validation
                ' and writing run as for a click on SalvaArticolo.
                SalvaArticolo_Click("", AcceptButton)
                NoMSGConfermaOperazione = False
                VerificaModificato = RegistrazioneCompletata
            Case MsgBoxResult.No
                VerificaModificato = True
        End Select
    End Function

    Private Sub F_SchedaArticolo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "SydeRel    -    Scheda Articolo"

        For Each G As DataGridView In New DataGridView() {GrigliaIngredienti, GrigliaAllergeni}
            G.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("Arial", 9, FontStyle.Bold)
            G.DefaultCellStyle.Font = New Drawing.Font("Arial", 9, FontStyle.Regular)
            G.DefaultCellStyle.ForeColor = Color.Black
            DimensionaGriglia(G)
        Next

        ' The lists are filled before any article is loaded, so the category and type texts read
        ' from the record can match an item.
        CaricaComboCategorie()
        CaricaComboTipologie()
        ' PulisciCampi gives every language fresh empty row lists, which CaricaRighe then only
        ' appends to; loading an article without clearing first would add its rows to the ones
        ' already there.
        PulisciCampi()

        ' If both globals are set, both loads run and the code lookup, done second, decides what
        ' is shown.
        If g_IndiceArticolo > 0 Then
            CaricaArticolo("Indice", g_IndiceArticolo)
            g_IndiceArticolo = 0
        End If
        If g_CodiceArticolo <> "" Then
            CaricaArticolo("Codice", g_CodiceArticolo)
            g_CodiceArticolo = ""
        End If

        ' Filling the fields fires the text-changed handlers, so the flag is reset once loading is
        ' done.
        Modificato = False
    End Sub

    ''' <summary>
    ''' Column 0 is the text; 1 and 2 move the row, 3 removes it.
    ''' </summary>
    Public Sub DimensionaGriglia(ByVal G As DataGridView)
        Dim Colonna1 As New DataGridViewTextBoxColumn
        ' Clearing first lets the method run again on a grid without doubling its columns.
        G.Columns.Clear()
        Colonna1.HeaderText = "Descrizione"
        Colonna1.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        Colonna1.MaxInputLength = 255
        G.Columns.Add(Colonna1)
        For Each T As String In New String() {"↑", "↓", "X"}
            Dim Colonna As New DataGridViewButtonColumn
            Colonna.Text = T
            Colonna.UseColumnTextForButtonValue = True
            Colonna.Width = 25
            G.Columns.Add(Colonna)
        Next
        For I = 0 To G.ColumnCount - 1
            ' Sorting is turned off because the row order is what SalvaRighe stores as NumeroRiga;
            ' it is changed only with the arrow buttons.
            G.Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    Public Sub PulisciCampi()
        For I = 0 To 3
            DescrizioniLingua(I) = ""
            AnnotazioniLingua(I) = ""
            IngredientiLingua(I) = New List(Of String)
            AllergeniLingua(I) = New List(Of String)
        Next
        Attivo.Checked = True
        Indice.Text = ""
        Codice.Text = ""
        Categoria.Text = ""
        Tipologia.Text = ""
        OrdinamentoNumerico.Text = ""
        ' Showing language 0 also moves Lingua back to the first item and empties the grids from
        ' the new lists.
        MostraLingua(0)
        Codice.Focus()
        ' Last, because the assignments above fire handlers that set Modificato.
        Modificato = False
    End Sub

    ' Shows the buffers of language N in the fields and grids.
    Public Sub MostraLingua(ByVal N As Integer)
        FareSelectionChangeLingua = True
        ' LinguaCorrente is set before SelectedIndex, so it already names the language being shown
        ' when the assignments below fire their handlers.
        LinguaCorrente = N
        Lingua.SelectedIndex = N
        Descrizione.Text = DescrizioniLingua(N)
        Annotazioni.Text = AnnotazioniLingua(N)
        ' Setting Descrizione and Annotazioni fires Campi_TextChanged and sets Modificato; every
        ' caller resets or restores the flag after this call.
        RiempiGriglia(GrigliaIngredienti, IngredientiLingua(N))
        RiempiGriglia(GrigliaAllergeni, AllergeniLingua(N))
        FareSelectionChangeLingua = False
    End Sub

    ' Copies the fields and grids back into the buffers of the language shown.
    Public Sub MemorizzaLingua()
        DescrizioniLingua(LinguaCorrente) = Descrizione.Text
        AnnotazioniLingua(LinguaCorrente) = Annotazioni.Text
        IngredientiLingua(LinguaCorrente) = LeggiGriglia(GrigliaIngredienti)
        AllergeniLingua(LinguaCorrente) = LeggiGriglia(GrigliaAllergeni)
    End Sub

    Private Sub RiempiGriglia(ByVal G As DataGridView, ByVal Righe As List(Of String))
        G.Rows.Clear()
        For Each Riga In Righe
            G.Rows.Add(Riga)
        Next
        ' Clearing the selection leaves no row highlighted after the grid is refilled.
        G.ClearSelection()
    End Sub

    Private Function LeggiGriglia(ByVal G As DataGridView) As List(Of String)
        LeggiGriglia = New List(Of String)
        ' EndEdit commits a cell that is still being typed in, so its text is included in the
        ' read.
        G.EndEdit()
        For Each Riga As DataGridViewRow In G.Rows
            ' Blank rows, such as one added with Aggiungi and left empty, are dropped, and kept
            ' texts are trimmed.
            If Trim(Convert.ToString(Riga.Cells(0).Value)) <> "" Then LeggiGriglia.Add(Trim(Riga.Cells(0).Value))
        Next
    End Function

    Private Sub Lingua_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lingua.SelectedIndexChanged
        If FareSelectionChangeLingua Then Exit Sub
        ' Switching language is not a change.
        Dim ModificatoPrima As Boolean = Modificato
        ' The buffers still belong to the language shown before the change, because LinguaCorrente
        ' has not been updated yet; only then are the new language's buffers shown.
        MemorizzaLingua()
        MostraLingua(Lingua.SelectedIndex)
        Modificato = ModificatoPrima
    End Sub

    ' Campo is the column to match: "Indice" or "Codice".
    Public Sub CaricaArticolo(ByVal Campo As String, ByVal Valore As Object)
        Dim Comando As New OleDb.OleDbCommand
        Dim Lettore As OleDb.OleDbDataReader

        ' Campo is joined into the SQL text while Valore goes through the positional parameter, so
        ' only a column name belongs in Campo.
        g_Comando = "Select * from TabellaArticoli where " & Campo & " = ?"
        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Comando.Parameters.AddWithValue("@" & Campo, Valore)
        Lettore = Comando.ExecuteReader()
        If Lettore.Read() Then
            Indice.Text = Lettore.Item("Indice")
            Attivo.Checked = Converti10(Lettore.Item("Attivo"))
            Codice.Text = Convert.ToString(Lettore.Item("Codice"))
            Categoria.Text = Convert.ToString(Lettore.Item("Categoria"))
            Tipologia.Text = Convert.ToString(Lettore.Item("Tipologia"))
            OrdinamentoNumerico.Text = Convert.ToString(Lettore.Item("OrdinamentoNumerico"))
            ' Each language has its own pair of columns, the base name followed by its suffix; for
            ' example, I = 1 reads DescrizioneInglese and AnnotazioneInglese.
            For I = 0 To 3
                DescrizioniLingua(I) = Convert.ToString(Lettore.Item("Descrizione" & Suffissi(I)))
                AnnotazioniLingua(I) = Convert.ToString(Lettore.Item("Annotazioni" & Suffissi(I)))
            Next
        End If
        Lettore.Close()
        Comando.Dispose()

        ' Rows are fetched by Codice, which the record above has just put into the field.
        CaricaRighe("TabellaIngredienti", IngredientiLingua)
        CaricaRighe("TabellaAllergeni", AllergeniLingua)
        MostraLingua(0)
    End Sub

    Private Sub CaricaRighe(ByVal Tabella As String, ByVal Righe() As List(Of String))
        Dim Comando As New OleDb.OleDbCommand
        Dim Lettore As OleDb.OleDbDataReader
        Dim N As Integer

        ' Indice is still blank when no record matched, so no rows are loaded for a code or index
        ' that was not found.
        If Val(Indice.Text) = 0 Then Exit Sub
        g_Comando = "Select * From " & Tabella & " Where CodiceArticoloAssociato = ? ORDER BY NumeroRiga"
        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Comando.Parameters.AddWithValue("@CodiceArticoloAssociato", Codice.Text)
        Lettore = Comando.ExecuteReader()
        Do While Lettore.Read()
            ' The stored Lingua text is mapped back to a buffer index through the combo's items.
            ' Rows whose language is not among the items are skipped. Because of the ORDER BY,
            ' each language's rows arrive in their saved order.
            N = Lingua.Items.IndexOf(Convert.ToString(Lettore.Item("Lingua")))
            If N >= 0 Then Righe(N).Add(Convert.ToString(Lettore.Item("Descrizione")))
        Loop
        Lettore.Close()
        Comando.Dispose()
    End Sub

    Public Sub CaricaComboCategorie()
        CaricaCombo(Categoria, "CategorieArticoli")
    End Sub

    Public Sub CaricaComboTipologie()
        CaricaCombo(Tipologia, "TipologieArticoli")
    End Sub

    ''' <summary>
    ''' Reloads a list from TabellaDatiCombo and restores the text chosen before. The leading blank
    ''' item lets the article have none.
    ''' </summary>
    Private Sub CaricaCombo(ByVal Combo As ComboBox, ByVal Riferimento As String)
        On Error Resume Next

        Dim Comando As New OleDb.OleDbCommand
        Dim Lettore As OleDb.OleDbDataReader
        ' The current text is kept because clearing the items resets the combo; it is put back
        ' after the reload.
        Dim UC As String = Combo.Text

        Combo.Items.Clear()
        Combo.Items.Add("")
        g_Comando = "Select * From TabellaDatiCombo Where RiferimentoCombo = ? ORDER BY NumeroRiga"
        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Comando.Parameters.AddWithValue("@RiferimentoCombo", Riferimento)
        Lettore = Comando.ExecuteReader()
        Err.Clear()
        Do While Lettore.Read()
            ' With Resume Next in force, an error raised by Read leaves Err set, and the loop
            ' stops instead of spinning.
            If Err.Number <> 0 Then Exit Do
            If Convert.ToString(Lettore.Item("Descrizione")) <> "" Then Combo.Items.Add(Lettore.Item("Descrizione"))
            Err.Clear()
        Loop
        Lettore.Close()
        Combo.Text = UC

        On Error GoTo 0
    End Sub

    Private Sub Configura_Click(sender As Object, e As EventArgs) Handles ConfiguraCategoria.Click, ConfiguraTipologia.Click
        ' The default instance is disposed so that the dialog opens as a fresh form; any error
        ' from this step is ignored.
        On Error Resume Next : F_DatiCombo.Dispose() : On Error GoTo 0
        If sender Is ConfiguraCategoria Then
            F_DatiCombo.LabelTitolo.Text = "Categorie"
            g_RiferimentoCombo = "CategorieArticoli"
        Else
            F_DatiCombo.LabelTitolo.Text = "Tipologie"
            g_RiferimentoCombo = "TipologieArticoli"
        End If
        F_DatiCombo.ShowDialog()
        ' g_RiferimentoCombo holds the list name only while the dialog is open.
        g_RiferimentoCombo = ""
        ' Reloading the lists is not a change of the article.
        Dim ModificatoPrima As Boolean = Modificato
        CaricaComboCategorie()
        CaricaComboTipologie()
        Modificato = ModificatoPrima
    End Sub

    Private Sub SalvaArticolo_Click(sender As Object, e As EventArgs) Handles SalvaArticolo.Click
        On Error GoTo MIOERRORE

        Dim Comando As New OleDb.OleDbCommand
        Dim Lettore As OleDb.OleDbDataReader
        Dim Esiste As Boolean

        RegistrazioneCompletata = False
        ' The fields and grids of the language on screen are copied to the buffers first, so the
        ' checks and the writes below see what the user last typed.
        MemorizzaLingua()

        '----------------------------------------------------------------------------------------------- CONTROLLO DIGITAZIONI

        If Trim(Codice.Text) = "" Then MsgBox("Attenzione, inserire il codice dell'articolo.", vbCritical + vbOKOnly) : Codice.Focus() : Exit Sub
        ' Only the first language's description is required. Switching Lingua to 0 stores the
        ' current language and shows language 0, so the focus lands on the empty field.
        If Trim(DescrizioniLingua(0)) = "" Then MsgBox("Attenzione, inserire la descrizione dell'articolo.", vbCritical + vbOKOnly) : Lingua.SelectedIndex = 0 : Descrizione.Focus() : Exit Sub

        ' Val gives 0 for a new article, which is False here, so confirmation is asked only when
        ' an existing record is overwritten.
        If Val(Indice.Text) Then
            If NoMSGConfermaOperazione = False Then If MsgBox("Attenzione salvare le modifiche apportate all'articolo selezionato?", vbYesNo + vbQuestion) = vbNo Then Exit Sub
        End If


        '-------------------------------------------------------------------------------------------------   VERIFICO SE MODIFICA O INSERIMENTO

        Esiste = Trova("Select Indice FROM TabellaArticoli where Indice = ?", CInt(Val(Indice.Text)))

        ' Values are kept in the same order as the columns they fill; OleDb binds parameters by
        ' position, not by name.
        Dim Colonne As New List(Of String) From {"Attivo", "Codice", "Categoria", "Tipologia", "OrdinamentoNumerico"}
        ' Boolean.GetHashCode gives 1 for True and 0 for False, so Attivo is stored as 1 or 0.
        Dim Valori As New List(Of Object) From {CShort(Attivo.Checked.GetHashCode()), Trim(Codice.Text), Trim(Categoria.Text), Trim(Tipologia.Text), CInt(Val(OrdinamentoNumerico.Text))}
        For I = 0 To 3
            Colonne.Add("Descrizione" & Suffissi(I)) : Valori.Add(Trim(PulisciStringaDaCaratteriSpeciali(DescrizioniLingua(I))))
            Colonne.Add("Annotazioni" & Suffissi(I)) : Valori.Add(Trim(PulisciStringaDaCaratteriSpeciali(AnnotazioniLingua(I))))
        Next

        If Esiste Then                         'MODIFICA RECORD ESISTENTE
            ' With 5 fixed columns and 8 language columns, this gives 13 "col = ?" pairs plus the
            ' Where placeholder. The Indice added next is the 14th value, matching that last
            ' placeholder.
            g_Comando = "UPDATE TabellaArticoli SET " & String.Join(" = ?, ", Colonne) & " = ? Where Indice = ?"
            Valori.Add(CInt(Val(Indice.Text)))
        Else                                   'INSERIMENTO NUOVO RECORD
            g_Comando = "INSERT INTO TabellaArticoli (" & String.Join(", ", Colonne) & ") VALUES (" & String.Join(", ", Enumerable.Repeat("?", Colonne.Count)) & ")"
        End If
        EseguiComando(g_Comando, Valori.ToArray())

        If Not Esiste Then
            ' The new record's Indice is taken as the highest one in the table. Writing it into
            ' the field fires Indice_TextChanged, which turns the button into Salva and locks
            ' Codice.
            g_Comando = "Select TOP 1 Indice from TabellaArticoli where indice > 0 order by indice desc"
            Comando.CommandText = TraduciQueryPerSQL(g_Comando)
            Comando.Connection = ConnessioneDB
            Lettore = Comando.ExecuteReader()
            If Lettore.Read() Then Indice.Text = Lettore.Item("Indice")
            Lettore.Close()
            Comando.Dispose()
        End If

        ' Rows are written after the article, keyed by the code, which is now fixed.
        SalvaRighe("TabellaIngredienti", IngredientiLingua)
        SalvaRighe("TabellaAllergeni", AllergeniLingua)

        g_AggiornaElencoArticoliHome = True
        RegistrazioneCompletata = True
        Modificato = False
        F_MsgBox.ShowDialog()

        On Error GoTo 0
        Exit Sub

' Any error after the On Error line shows its text, and End then terminates the whole application
' rather than returning to the form.
MIOERRORE:
        MsgBox("Errore generico: " & Err.Description, MsgBoxStyle.Critical)
        End

    End Sub

    ''' <summary>
    ''' Replaces the article's rows of every language; NumeroRiga is the grid position from 1.
    ''' </summary>
    Private Sub SalvaRighe(ByVal Tabella As String, ByVal Righe() As List(Of String))
        ' The old rows of every language are deleted first, so rows removed in the grids disappear
        ' from the table.
        EseguiComando("DELETE FROM " & Tabella & " WHERE CodiceArticoloAssociato = ?", Trim(Codice.Text))
        For I = 0 To 3
            For N = 0 To Righe(I).Count - 1
                ' Numbering restarts for each language. For example, two Italian ingredients and
                ' one English one give NumeroRiga 1 and 2 for the first language and 1 for the
                ' second. The language is stored as the Lingua item text that CaricaRighe maps
                ' back.
                EseguiComando("INSERT INTO " & Tabella & " (NumeroRiga, CodiceArticoloAssociato, Descrizione, Lingua) VALUES (?, ?, ?, ?)", CShort(N + 1), Trim(Codice.Text), Righe(I)(N), Lingua.Items(I).ToString())
            Next
        Next
    End Sub

    Private Function Trova(ByVal Sql As String, ByVal ParamArray Valori() As Object) As Boolean
        Dim Comando As New OleDb.OleDbCommand
        Dim Lettore As OleDb.OleDbDataReader
        Comando.CommandText = TraduciQueryPerSQL(Sql)
        Comando.Connection = ConnessioneDB
        For Each Valore As Object In Valori
            Comando.Parameters.AddWithValue("?", Valore)
        Next
        Lettore = Comando.ExecuteReader()
        ' Only existence matters, so no row is read.
        Trova = Lettore.HasRows
        Lettore.Close()
        Comando.Dispose()
    End Function

    Private Sub CancellaArticolo_Click(sender As Object, e As EventArgs) Handles CancellaArticolo.Click
        If Val(Indice.Text) = 0 Then MsgBox("Nessun articolo da cancellare!", vbCritical + vbOKOnly) : Exit Sub
        ' No is the default button, so Enter does not delete.
        If MsgBox("Attenzione, cancellare l'articolo: " & Descrizione.Text & " ?", vbQuestion + vbYesNo + vbDefaultButton2) = vbNo Then Exit Sub

        ' Ingredient and allergen rows are deleted by the article code, the same key SalvaRighe
        ' and CaricaRighe use.
        EseguiComando("DELETE from TabellaArticoli where Indice = ?", CInt(Val(Indice.Text)))
        EseguiComando("DELETE FROM TabellaIngredienti WHERE CodiceArticoloAssociato = ?", Codice.Text)
        EseguiComando("DELETE FROM TabellaAllergeni WHERE CodiceArticoloAssociato = ?", Codice.Text)

        ' Clearing empties Indice, so Indice_TextChanged turns the button back into Crea.
        PulisciCampi()
        Modificato = False
        g_AggiornaElencoArticoliHome = True
        F_MsgBox.ShowDialog()
    End Sub

    Private Sub NuovoArticolo_Click(sender As Object, e As EventArgs) Handles NuovoArticolo.Click
        ' A cell still being edited is committed first, so its CellValueChanged can set Modificato
        ' before the check below.
        GrigliaIngredienti.EndEdit() : GrigliaAllergeni.EndEdit()
        ' If the user cancels, or the save fails validation, the current article stays on screen.
        If Modificato Then If VerificaModificato() = False Then Exit Sub
        PulisciCampi()
    End Sub

    Private Sub Chiudi_Click(sender As Object, e As EventArgs) Handles Chiudi.Click
        GrigliaIngredienti.EndEdit() : GrigliaAllergeni.EndEdit()
        If Modificato Then If VerificaModificato() = False Then Exit Sub
        Me.Close()
    End Sub

    ''' <summary>
    ''' A saved article keeps its code, which its rows and the menus refer to.
    ''' </summary>
    Private Sub Indice_TextChanged(sender As Object, e As EventArgs) Handles Indice.TextChanged
        ' Val(Indice.Text) is nonzero, and so True, only for an article already in the table.
        If Val(Indice.Text) Then
            SalvaArticolo.Text = "Salva"
            CancellaArticolo.Enabled = True
            Codice.ReadOnly = True
        Else
            SalvaArticolo.Text = "Crea"
            CancellaArticolo.Enabled = False
            Codice.ReadOnly = False
        End If
    End Sub

    Private Sub Attivo_MouseUp(sender As Object, e As MouseEventArgs) Handles Attivo.MouseUp
        ' The flag is set on the mouse click rather than in CheckedChanged, so setting Checked in
        ' code (PulisciCampi, CaricaArticolo) does not count as a change.
        Modificato = True
    End Sub

    Private Sub Attivo_CheckedChanged(sender As Object, e As EventArgs) Handles Attivo.CheckedChanged
        If Attivo.Checked Then Attivo.ForeColor = Color.Green : Attivo.Text = "Attivo" Else Attivo.ForeColor = Color.Maroon : Attivo.Text = "Non Attivo"
    End Sub

    Private Sub Campi_TextChanged(sender As Object, e As EventArgs) Handles Codice.TextChanged, Descrizione.TextChanged, Annotazioni.TextChanged, OrdinamentoNumerico.TextChanged, Categoria.SelectedIndexChanged, Tipologia.SelectedIndexChanged
        Modificato = True
    End Sub

    Private Sub OrdinamentoNumerico_KeyPress(sender As Object, e As KeyPressEventArgs) Handles OrdinamentoNumerico.KeyPress
        ' Only digits and Backspace get through, so a typed minus sign or decimal point is
        ' rejected, and Val and CInt read the field as a whole number.
        If Not Char.IsDigit(e.KeyChar) And Asc(e.KeyChar) <> Keys.Back Then e.Handled = True
    End Sub

    Private Sub Aggiungi_Click(sender As Object, e As EventArgs) Handles AggiungiIngrediente.Click, AggiungiAllergene.Click
        Dim G As DataGridView = IIf(sender Is AggiungiIngrediente, GrigliaIngredienti, GrigliaAllergeni)
        ' The new empty row becomes the current cell, so typing starts in it. If it is left blank,
        ' LeggiGriglia drops it.
        G.Rows.Add("")
        G.Focus()
        G.CurrentCell = G.Rows(G.RowCount - 1).Cells(0)
        Modificato = True
    End Sub

    ''' <summary>
    ''' Columns 1 and 2 swap the text with the row above or below; column 3 removes the row.
    ''' </summary>
    Private Sub Griglie_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles GrigliaIngredienti.CellClick, GrigliaAllergeni.CellClick
        Dim G As DataGridView = sender
        ' Altra starts equal to the clicked row, so a click on the text column falls through to
        ' the Exit below and does nothing.
        Dim Altra As Integer = e.RowIndex
        If e.RowIndex < 0 Then Exit Sub
        Select Case e.ColumnIndex
            Case 1 : Altra = e.RowIndex - 1
            Case 2 : Altra = e.RowIndex + 1
            ' RemoveAt does not raise CellValueChanged, so the change is marked here.
            Case 3 : G.Rows.RemoveAt(e.RowIndex) : Modificato = True : Exit Sub
        End Select
        ' This stops moves past either end of the grid. For example, ↑ on row 0 gives Altra = -1,
        ' and ↓ on the last of 3 rows gives 3, which equals RowCount.
        If Altra = e.RowIndex Or Altra < 0 Or Altra >= G.RowCount Then Exit Sub
        Dim Testo As Object = G.Rows(e.RowIndex).Cells(0).Value
        ' Only the texts are swapped. The value changes raise CellValueChanged, which marks the
        ' article as changed.
        G.Rows(e.RowIndex).Cells(0).Value = G.Rows(Altra).Cells(0).Value
        G.Rows(Altra).Cells(0).Value = Testo
        ' The current cell follows the moved text, so it stays on the entry the user is moving.
        G.CurrentCell = G.Rows(Altra).Cells(0)
    End Sub

    Private Sub Griglie_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles GrigliaIngredienti.CellValueChanged, GrigliaAllergeni.CellValueChanged
        Modificato = True
    End Sub

    Private Sub Griglie_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles GrigliaIngredienti.CellMouseMove, GrigliaAllergeni.CellMouseMove
        ' Columns above 0 are the buttons; the text column and the row header keep the normal
        ' cursor.
        If e.ColumnIndex > 0 Then Me.Cursor = Cursors.Hand Else Me.Cursor = Cursors.Default
    End Sub

    Private Sub Griglie_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles GrigliaIngredienti.CellMouseLeave, GrigliaAllergeni.CellMouseLeave
        Me.Cursor = Cursors.Default
    End Sub

End Class
