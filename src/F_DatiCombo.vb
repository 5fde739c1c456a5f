''' <summary>
''' Edits the TabellaDatiCombo rows of the key in g_RiferimentoCombo. The caller sets LabelTitolo
''' and the key before ShowDialog, so both are read in Load. The grid order becomes NumeroRiga.
''' </summary>
Public Class F_DatiCombo

    ''' <summary>
    ''' Set by any grid value change and by an added or removed row, and cleared after load and
    ''' after a successful save. Chiudi asks to save only while it is True.
    ''' </summary>
    Dim Modificato As Boolean
    ''' <summary>
    ''' False from the start of each save until every insert has run. VerificaModificato returns it
    ''' after a Yes answer.
    ''' </summary>
    Dim RegistrazioneCompletata As Boolean

    ''' <summary>
    ''' Returns True when the form may close. Yes saves and returns whether the save finished, No
    ''' discards the edits, and Cancel leaves False so the form stays open.
    ''' </summary>
    Public Function VerificaModificato() As Boolean
        VerificaModificato = False
        Select Case MsgBox("Salvare le modifiche apportate?", MsgBoxStyle.Question + vbYesNoCancel)
            Case MsgBoxResult.Yes
                ' Salva_Click does not use its arguments, so placeholder values are passed.
                Salva_Click("", AcceptButton)
                VerificaModificato = RegistrazioneCompletata
            Case MsgBoxResult.No
                VerificaModificato = True
        End Select
    End Function

    Private Sub F_DatiCombo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "SydeRel    -    " & LabelTitolo.Text
        Griglia.ColumnHeadersDefaultCellStyle.Font = New Drawing.Font("Arial", 9, FontStyle.Bold)
        Griglia.DefaultCellStyle.Font = New Drawing.Font("Arial", 9, FontStyle.Regular)
        Griglia.DefaultCellStyle.ForeColor = Color.Black
        DimensionaGriglia()
        AggiornaGriglia()
        ' Reset last so that filling the grid during load never counts as an edit.
        Modificato = False
    End Sub

    ''' <summary>
    ''' Column 0 is the text; 1 and 2 move the row, 3 removes it. Time slots and generic fields end
    ''' up in VARCHAR(50) columns of TabellaComande, so they are limited to 50 characters.
    ''' </summary>
    Public Sub DimensionaGriglia()
        Dim Colonna1 As New DataGridViewTextBoxColumn
        Griglia.Rows.Clear()
        Griglia.Columns.Clear()
        Colonna1.HeaderText = "Descrizione"
        Colonna1.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        ' Like matches by prefix, so keys such as "FasceOrariePranzo" or "CampoGenericoCena" get
        ' 50 characters and any other key gets 100.
        If g_RiferimentoCombo Like "FasceOrarie*" Or g_RiferimentoCombo Like "CampoGenerico*" Then Colonna1.MaxInputLength = 50 Else Colonna1.MaxInputLength = 100
        Griglia.Columns.Add(Colonna1)
        For Each T As String In New String() {"↑", "↓", "X"}
            Dim Colonna As New DataGridViewButtonColumn
            Colonna.Text = T
            Colonna.UseColumnTextForButtonValue = True
            Colonna.Width = 25
            Griglia.Columns.Add(Colonna)
        Next
        ' No column sorts on a header click, so the order on screen is the order Salva_Click
        ' numbers.
        For I = 0 To Griglia.ColumnCount - 1
            Griglia.Columns(I).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

    Public Sub AggiornaGriglia()
        Dim Comando As New OleDb.OleDbCommand
        Dim Lettore As OleDb.OleDbDataReader

        Griglia.Rows.Clear()
        g_Comando = "Select * From TabellaDatiCombo Where RiferimentoCombo = ? ORDER BY NumeroRiga"
        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Comando.Parameters.AddWithValue("@RiferimentoCombo", g_RiferimentoCombo)
        Lettore = Comando.ExecuteReader()
        Do While Lettore.Read()
            ' Convert.ToString turns a DBNull description into an empty string, so that row shows
            ' blank and is dropped at the next save.
            Griglia.Rows.Add(Convert.ToString(Lettore.Item("Descrizione")))
        Loop
        Lettore.Close()
        Comando.Dispose()
        Griglia.ClearSelection()
    End Sub

    ''' <summary>
    ''' Replaces every row of the key with the grid's non-blank rows, numbered from 1.
    ''' </summary>
    Private Sub Salva_Click(sender As Object, e As EventArgs) Handles Salva.Click
        On Error GoTo MIOERRORE
        Dim NumeroRiga As Integer = 0

        RegistrazioneCompletata = False
        ' Commits a cell still being edited so its text is included in the rows read below.
        Griglia.EndEdit()
        EseguiComando("DELETE FROM TabellaDatiCombo WHERE RiferimentoCombo = ?", g_RiferimentoCombo)
        For Each Riga As DataGridViewRow In Griglia.Rows
            ' Blank rows are skipped without leaving gaps: rows "A", "", "B" are stored as
            ' NumeroRiga 1 "A" and 2 "B".
            If Trim(Convert.ToString(Riga.Cells(0).Value)) <> "" Then
                NumeroRiga += 1
                EseguiComando("INSERT INTO TabellaDatiCombo (NumeroRiga, RiferimentoCombo, Descrizione) VALUES (?, ?, ?)", NumeroRiga, g_RiferimentoCombo, Trim(Riga.Cells(0).Value))
            End If
        Next

        AggiornaGriglia()
        RegistrazioneCompletata = True
        Modificato = False
        F_MsgBox.ShowDialog()

        On Error GoTo 0
        Exit Sub

' Any error during the save shows its description, and then End stops the whole application.
MIOERRORE:
        MsgBox("Errore generico: " & Err.Description, MsgBoxStyle.Critical)
        End
    End Sub

    Private Sub Chiudi_Click(sender As Object, e As EventArgs) Handles Chiudi.Click
        ' Committing a pending edit raises CellValueChanged, so an unfinished edit also counts as
        ' a change.
        Griglia.EndEdit()
        If Modificato Then If VerificaModificato() = False Then Exit Sub
        Me.Close()
    End Sub

    Private Sub Aggiungi_Click(sender As Object, e As EventArgs) Handles Aggiungi.Click
        Griglia.Rows.Add("")
        Griglia.Focus()
        Griglia.CurrentCell = Griglia.Rows(Griglia.RowCount - 1).Cells(0)
        Modificato = True
    End Sub

    ''' <summary>
    ''' Clicks on column 0, on ↑ in the first row or on ↓ in the last row leave Altra unchanged or
    ''' out of range, and do nothing. With rows A, B, C, clicking ↓ on row 0 gives B, A, C, and the
    ''' current cell follows A to row 1.
    ''' </summary>
    Private Sub Griglia_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles Griglia.CellClick
        Dim Altra As Integer = e.RowIndex
        If e.RowIndex < 0 Then Exit Sub
        Select Case e.ColumnIndex
            Case 1 : Altra = e.RowIndex - 1
            Case 2 : Altra = e.RowIndex + 1
            ' Removing a row changes no cell value, so Modificato is set here. Swaps set it
            ' through CellValueChanged.
            Case 3 : Griglia.Rows.RemoveAt(e.RowIndex) : Modificato = True : Exit Sub
        End Select
        If Altra = e.RowIndex Or Altra < 0 Or Altra >= Griglia.RowCount Then Exit Sub
        Dim Testo As Object = Griglia.Rows(e.RowIndex).Cells(0).Value
        Griglia.Rows(e.RowIndex).Cells(0).Value = Griglia.Rows(Altra).Cells(0).Value
        Griglia.Rows(Altra).Cells(0).Value = Testo
        Griglia.CurrentCell = Griglia.Rows(Altra).Cells(0)
    End Sub

    Private Sub Griglia_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles Griglia.CellValueChanged
        Modificato = True
    End Sub

    Private Sub Griglia_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Griglia.CellMouseMove
        ' Shows the hand cursor over the three button columns.
        If e.ColumnIndex > 0 Then Me.Cursor = Cursors.Hand Else Me.Cursor = Cursors.Default
    End Sub

    Private Sub Griglia_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles Griglia.CellMouseLeave
        Me.Cursor = Cursors.Default
    End Sub

End Class
