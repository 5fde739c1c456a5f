' Manages the communications kept in TabellaComunicazioni, each stored with a language and a type:
' general ('G') or addressed to one guest ('O'). On load the form fills the guest list with guests
' staying today and fills the grid with communications in the selected language. A grid click
' copies the row's cells into the edit controls, and the save button updates the row whose Indice
' matches or inserts a new one. The shared Modificato flag is set by edit events and cleared after
' loading, saving, clearing or deleting. It makes closing, starting a new record, picking another
' row or sending a push notification ask first through VerificaModificato. Every query is built as
' text in g_Comando and passed through TraduciQueryPerSQL before it runs on ConnessioneDB.
Option Explicit On
Imports System.Data.OleDb

Public Class F_Comunicazioni
    ''' <summary>
    ''' True once the user edits the subject, text, guest or check boxes; cleared whenever the form
    ''' is reloaded, saved, cleared or a record is deleted.
    ''' </summary>
    Dim Modificato As Boolean
    ''' <summary>
    ''' Set True only at the end of a save that passed validation; VerificaModificato resets it
    ''' before calling the save handler and reads it afterwards to learn whether the save went
    ''' through.
    ''' </summary>
    Dim RegistrazioneCompletata As Boolean
    ''' <summary>
    ''' When True, the save handler skips its own confirmation for existing records, because
    ''' VerificaModificato has already asked the user.
    ''' </summary>
    Dim NoMSGConfermaOperazione As Boolean
    Dim FareSelectionChangeLingua As Boolean
    ''' <summary>
    ''' When True, Griglia_Click clears the selection and does not load the row; it is reset on each
    ''' MouseDown, so only the current click is ignored.
    ''' </summary>
    Dim NoGrigliaClick As Boolean
    ''' <summary>
    ''' When True, the save handler leaves fields and grid untouched, so Indice still holds the
    ''' saved record's key for the push notification that follows.
    ''' </summary>
    Dim NonFarepulisciCampi As Boolean


    ''' <summary>
    ''' Returns True when the caller may go on: the user answered No, or answered Yes and the save
    ''' completed. It returns False on Cancel or when the save stopped at a validation message, such
    ''' as an empty subject.
    ''' </summary>
    Public Function VerificaModificato() As Boolean
        Dim Risposta As Boolean = False
        Select Case MsgBox("Salvare le modifiche apportate?", MsgBoxStyle.Question + MsgBoxStyle.YesNoCancel)
            Case MsgBoxResult.Yes
                NoMSGConfermaOperazione = True
                RegistrazioneCompletata = False
                ' Runs the save handler directly with its confirmation suppressed; the flag is
                ' restored right after so normal button saves still confirm.
                SalvaComunicazione_Click("", AcceptButton)
                NoMSGConfermaOperazione = False
                'Se la registrazione è avvenuta con successo, esco
                If RegistrazioneCompletata Then
                    Risposta = True
                Else
                    Risposta = False
                End If
            Case MsgBoxResult.No
                Risposta = True
            ' Cancel leaves Risposta False, so the caller stays on the current record.
            Case MsgBoxResult.Cancel
        End Select
        Return Risposta
    End Function

    ''' <summary>
    ''' Resets the form to a new, active, general communication. Emptying Indice fires
    ''' Indice_TextChanged, which sets the button to "Crea" and disables delete and push. Modificato
    ''' is cleared last because setting the text boxes fires handlers that set it True.
    ''' </summary>
    Public Sub PulisciCampi()
        Attiva.Checked = True
        InEvidenza.Checked = False
        TipoComunicazioneGenerale.Checked = True
        Indice.Text = ""
        Oggetto.Text = ""
        Comunicazione.Text = ""
        Ospite.Text = ""
        Griglia.ClearSelection()
        Oggetto.Focus()
        Modificato = False
    End Sub

    Private Sub F_Comunicazioni_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Me.Text = "SydeRel" & "    -    " & "Comunicazioni"
        Griglia.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)
        Griglia.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        Griglia.DefaultCellStyle.ForeColor = Color.Black
        ' Italian is the language shown first; the grid below is filtered by this value.
        Lingua.Text = "Italiano"
        '--- ritorno l'elenco dei codici ospite presenti nel database e alloggiati alla data di giorno
        CaricaCodiceOspiteNumeroCamera()
        AggiornaGriglia()
        ' Cleared last so the form opens with no pending changes.
        Modificato = False
    End Sub

    ''' <summary>
    ''' Adds an empty first item, then one "Camera: &lt;NumeroCamera&gt;
    ''' (&lt;CodiceIdentificativo&gt;)" item per guest whose stay covers today, newest Indice first.
    ''' The whole formatted string is what the save handler later writes into the Ospite column.
    ''' Runtime errors are skipped under On Error Resume Next.
    ''' </summary>
    Public Sub CaricaCodiceOspiteNumeroCamera()
        On Error Resume Next

        Dim ApriDBC1 As OleDbDataReader
        Dim ComandoOspiti As New OleDbCommand

        Ospite.Items.Add("")
        '---voglio portare in elenco solo gli ospiti alloggiati  a partire dalla data di giorno
        g_Comando = "Select * FROM TabellaOspiti WHERE DataArrivo <= datevalue('" & Now.Date & "') and  DataPartenza >= datevalue('" & Now.Date & "') ORDER BY Indice DESC "
        ComandoOspiti.CommandText = TraduciQueryPerSQL(g_Comando)
        ComandoOspiti.Connection = ConnessioneDB
        ApriDBC1 = ComandoOspiti.ExecuteReader

        If ApriDBC1.HasRows Then
            ' Cleared before the loop so the check inside sees only an error raised by the
            ' previous row's Add, which ends the loop.
            Err.Clear()
            While ApriDBC1.Read()
                If Err.Number <> 0 Then Exit While
                Ospite.Items.Add("Camera: " & ApriDBC1("NumeroCamera") & " (" & ApriDBC1("CodiceIdentificativo") & ")")
                Err.Clear()
            End While
        End If

        ApriDBC1.Close()
        On Error GoTo 0
    End Sub

    Private Sub Chiudi_Click(sender As Object, e As EventArgs) Handles Chiudi.Click
        ' Closes at once when nothing changed; otherwise the form stays open unless
        ' VerificaModificato allows leaving.
        If Modificato Then
            If Not VerificaModificato() Then
                Exit Sub
            End If
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' Validates, then writes the form to TabellaComunicazioni as an UPDATE when a row with the
    ''' shown Indice exists, otherwise as an INSERT. After an insert it reads the new key back into
    ''' Indice. It also ends in a confirmation dialog, a cleared form and a refreshed grid unless
    ''' NonFarepulisciCampi is set.
    ''' </summary>
    Private Sub SalvaComunicazione_Click(sender As Object, e As EventArgs) Handles SalvaComunicazione.Click
        On Error GoTo Errore
        Dim AggiungiRecord As Boolean
        Dim Contatore As Integer
        Dim ComandoRW As New OleDbCommand
        Dim Indice_1 As OleDbDataReader

        If Trim(Oggetto.Text) = "" Then
            MsgBox("Attenzione, inserire l'oggetto della comunicazione.", MsgBoxStyle.Critical)
            Oggetto.Focus()
            Exit Sub
        End If

        ' At least five non-blank characters are required: "Ciao" (4) is rejected, "Ciao!" (5)
        ' passes.
        If Trim(Comunicazione.Text).Length < 5 Then
            MsgBox("Attenzione, inserire il testo della comunicazione.", MsgBoxStyle.Critical)
            Comunicazione.Focus()
            Exit Sub
        End If

        'Controllo esistenza ospite
        If TipoComunicazioneOspite.Checked And Ospite.Text = "" Then
            MsgBox("Attenzione, selezionare l'ospite al quale inviare la comunicazione.", MsgBoxStyle.Critical)
            Ospite.DroppedDown = True
            Exit Sub
        End If

        ' Only existing records (nonzero Indice) ask for confirmation; answering No discards the
        ' edits by clearing the form.
        If Val(Indice.Text) <> 0 Then
            If Not NoMSGConfermaOperazione Then
                If MsgBox("Attenzione salvare le modifiche apportate alla comunicazione selezionata?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                    PulisciCampi()
                    Exit Sub
                End If
            End If
        End If

        ' Keeps the stored data consistent with the type: general communications never carry a
        ' guest, and guest communications are never highlighted.
        If TipoComunicazioneGenerale.Checked Then
            Ospite.Text = ""
        Else
            InEvidenza.Checked = False
        End If

        'Cancello eventuali comunicazioni aventi evidenza. Vado in evidenza solo con 1 comunicazione
        If InEvidenza.Checked And TipoComunicazioneGenerale.Checked Then
            If Val(Indice.Text) > 0 Then
                g_Comando = "UPDATE TabellaComunicazioni SET InEvidenza = 0 Where Indice <> " & Val(Indice.Text) & " and TipoComunicazione = 'G' "
            Else
                g_Comando = "UPDATE TabellaComunicazioni SET InEvidenza = 0 Where Indice > 0 and TipoComunicazione = 'G' "
            End If
            ComandoRW.CommandText = TraduciQueryPerSQL(g_Comando)
            ComandoRW.Connection = ConnessioneDB
            ComandoRW.ExecuteNonQuery()
            ComandoRW.Dispose()
        End If

        ' Val of an empty Indice is 0, so a new record normally finds no row here and takes the
        ' INSERT branch.
        g_Comando = "Select Indice FROM TabellaComunicazioni where Indice = " & Val(Indice.Text) & " "
        ComandoRW.CommandText = TraduciQueryPerSQL(g_Comando)
        ComandoRW.Connection = ConnessioneDB
        Indice_1 = ComandoRW.ExecuteReader()

        If Indice_1.HasRows Then
            g_Comando = "UPDATE TabellaComunicazioni SET "
            ' GetHashCode of a Boolean gives 1 for True and 0 for False, so the flags are written
            ' as 1 or 0.
            g_Comando = g_Comando + "Attiva = " & Attiva.Checked.GetHashCode & ", "
            g_Comando = g_Comando + "InEvidenza = " & InEvidenza.Checked.GetHashCode & ", "

            g_Comando = g_Comando + "Lingua = '" & ConvertiInStringa(Lingua.Text) & "', "
            ' Subject and text go through PulisciStringaDaCaratteriSpeciali, then
            ' ConvertiInStringa, and are trimmed; the same steps are used for the insert.
            g_Comando = g_Comando + "Oggetto = '" + Trim(ConvertiInStringa(PulisciStringaDaCaratteriSpeciali(Oggetto.Text))) + "', "
            g_Comando = g_Comando + "Comunicazione = '" + Trim(ConvertiInStringa(PulisciStringaDaCaratteriSpeciali(Comunicazione.Text))) + "', "

            g_Comando = g_Comando + "Ospite = '" & ConvertiInStringa(Ospite.Text) & "', "
            If TipoComunicazioneGenerale.Checked Then
                g_Comando = g_Comando + "TipoComunicazione = 'G' "
            Else
                g_Comando = g_Comando + "TipoComunicazione = 'O' "
            End If

            g_Comando = g_Comando + "Where indice = " & Val(Indice.Text) & " "

            AggiungiRecord = False
        Else
            ' Only the insert stamps Data with Now; an update keeps the original date, and with it
            ' the record's place in the grid, which is ordered by Data descending.
            g_Comando = "INSERT INTO TabellaComunicazioni (Attiva, InEvidenza, Data, Lingua, Oggetto, Comunicazione, Ospite, TipoComunicazione)"
            g_Comando = g_Comando & "VALUES ("
            g_Comando = g_Comando + "" & Attiva.Checked.GetHashCode & ", "
            g_Comando = g_Comando + "" & InEvidenza.Checked.GetHashCode & ", "
            g_Comando = g_Comando + "'" & Now & "', "

            g_Comando = g_Comando + "'" & ConvertiInStringa(Lingua.Text) & "', "
            g_Comando = g_Comando + "'" & Trim(ConvertiInStringa(PulisciStringaDaCaratteriSpeciali(Oggetto.Text))) & "', "
            g_Comando = g_Comando + "'" & Trim(ConvertiInStringa(PulisciStringaDaCaratteriSpeciali(Comunicazione.Text))) & "', "
            g_Comando = g_Comando + "'" & ConvertiInStringa(Ospite.Text) & "', "

            If TipoComunicazioneGenerale.Checked Then
                g_Comando = g_Comando + "'G' "
            Else
                g_Comando = g_Comando + "'O' "
            End If

            g_Comando = g_Comando & ")"

            AggiungiRecord = True
        End If

        ' The reader is closed before ComandoRW runs the write on the same connection.
        Indice_1.Close()
        ComandoRW.CommandText = TraduciQueryPerSQL(g_Comando)
        ComandoRW.Connection = ConnessioneDB
        ComandoRW.ExecuteNonQuery()
        ComandoRW.Dispose()

        If AggiungiRecord Then
            ' The highest Indice is taken as the new record's key and shown in Indice, so the form
            ' refers to the row just inserted.
            g_Comando = "Select TOP 1 Indice from TabellaComunicazioni where indice > 0 order by indice desc"
            ComandoRW.CommandText = TraduciQueryPerSQL(g_Comando)
            ComandoRW.Connection = ConnessioneDB
            Indice_1 = ComandoRW.ExecuteReader()
            If Indice_1.HasRows Then
                Indice_1.Read()
                Contatore = Indice_1("Indice")
                Indice.Text = Indice_1("Indice")
            End If
            Indice_1.Close()
        End If

        ' Reached only when validation passed and no runtime error occurred; VerificaModificato
        ' reads this flag.
        RegistrazioneCompletata = True
        Modificato = False

        ' Skipped during a push notification so Indice keeps pointing at the saved record.
        If Not NonFarepulisciCampi Then
            PulisciCampi()
            AggiornaGriglia()
        End If

        F_MsgBox.ShowDialog()
        On Error GoTo 0
        Exit Sub

' Any runtime error in the handler lands here: the message is shown, then End stops the whole
' application.
Errore:
        MsgBox("Errore generico: " + Err.Description, MsgBoxStyle.Critical)
        End
    End Sub

    Private Sub Indice_TextChanged(sender As Object, e As EventArgs) Handles Indice.TextChanged
        ' An empty or zero Indice means a new record: the button reads "Crea", and delete and push
        ' are disabled. Push is enabled only if Attiva is checked at the moment Indice changes.
        If Val(Indice.Text) = 0 Then
            SalvaComunicazione.Text = "Crea"
            CancellaComunicazione.Enabled = False
            InviaNotificaPush.Enabled = False
        Else
            SalvaComunicazione.Text = "Modifica"
            CancellaComunicazione.Enabled = True
            If Attiva.Checked Then
                InviaNotificaPush.Enabled = True
            Else
                InviaNotificaPush.Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the grid columns by hand and binds them to the communications in the current
    ''' language, newest Data first. Griglia_Click and Griglia_CellMouseMove read cells by position,
    ''' so the order 0 to 9 set below must stay as it is. Column 8 is an unbound image column
    ''' showing the delete icon taken from PulsantePerImmagine.
    ''' </summary>
    Public Sub AggiornaGriglia()
        Dim Sql As String
        Dim DwDati As OleDbDataAdapter
        Dim MyDataSet As DataSet
        Dim CheckBox As DataGridViewCheckBoxColumn
        Dim CheckBoxOspite As DataGridViewCheckBoxColumn
        Dim Cancella As DataGridViewImageColumn
        Dim Indice As DataGridViewTextBoxColumn
        Dim Oggetto As DataGridViewTextBoxColumn
        Dim Lingua As DataGridViewTextBoxColumn
        Dim Data As DataGridViewTextBoxColumn
        Dim Comunicazione As DataGridViewTextBoxColumn
        Dim Ospite As DataGridViewTextBoxColumn
        Dim ComunicazioneGenerale As DataGridViewTextBoxColumn
        Dim NumeroColonne As Integer

        ' Unbinds and drops all columns first, so repeated calls do not stack duplicate columns;
        ' AutoGenerateColumns False keeps only the ten defined here.
        Griglia.DataSource = Nothing
        Griglia.RowCount = 1
        Griglia.CurrentCell = Nothing
        Griglia.ColumnCount = 0
        Griglia.AutoGenerateColumns = False

        ' The locals Indice, Lingua, Oggetto, Comunicazione and Ospite shadow the form controls
        ' inside this method, so the language combo must be reached as Me.Lingua.
        Sql = "Select * from TabellaComunicazioni where Lingua = '" + Me.Lingua.Text + "' Order By Data DESC "
        Try
            MyDataSet = New DataSet
            DwDati = New OleDbDataAdapter(Sql, ConnessioneDB)
            DwDati.Fill(MyDataSet, "TabellaComunicazioni")

            Indice = New DataGridViewTextBoxColumn
            Indice.DataPropertyName = "Indice"
            Indice.HeaderText = "Indice"
            Indice.Name = "Indice"
            Indice.Width = 110

            Data = New DataGridViewTextBoxColumn
            Data.DataPropertyName = "Data"
            Data.HeaderText = "Data"
            Data.Name = "Data"
            Data.Width = 110

            Lingua = New DataGridViewTextBoxColumn
            Lingua.DataPropertyName = "Lingua"
            Lingua.HeaderText = "Lingua"
            Lingua.Name = "Lingua"

            Oggetto = New DataGridViewTextBoxColumn
            Oggetto.DataPropertyName = "Oggetto"
            Oggetto.HeaderText = "Oggetto"
            Oggetto.Name = "Oggetto"
            Oggetto.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

            Comunicazione = New DataGridViewTextBoxColumn
            Comunicazione.DataPropertyName = "Comunicazione"
            Comunicazione.HeaderText = "Comunicazione"
            Comunicazione.Name = "Comunicazione"

            CheckBox = New DataGridViewCheckBoxColumn
            CheckBox.DataPropertyName = "Attiva"
            CheckBox.HeaderText = " A"
            CheckBox.Name = "Attiva"
            CheckBox.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            CheckBox.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)
            CheckBox.Width = 30

            CheckBoxOspite = New DataGridViewCheckBoxColumn
            CheckBoxOspite.DataPropertyName = "InEvidenza"
            CheckBoxOspite.HeaderText = "Ev."
            CheckBoxOspite.Name = "InEvidenza"
            CheckBoxOspite.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            CheckBoxOspite.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Bold)
            CheckBoxOspite.Width = 30

            Cancella = New DataGridViewImageColumn
            Cancella.Image = Me.PulsantePerImmagine.Image
            Cancella.Width = 25
            Cancella.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

            Ospite = New DataGridViewTextBoxColumn
            Ospite.DataPropertyName = "Ospite"
            Ospite.HeaderText = "Ospite"
            Ospite.Name = "Ospite"

            ComunicazioneGenerale = New DataGridViewTextBoxColumn
            ComunicazioneGenerale.DataPropertyName = "TipoComunicazione"
            ComunicazioneGenerale.HeaderText = " T"
            ComunicazioneGenerale.Name = "TipoComunicazione"
            ComunicazioneGenerale.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
            ComunicazioneGenerale.Width = 30

            ' Positions: 0 Indice, 1 Data, 2 Lingua, 3 Oggetto, 4 Comunicazione, 5 Attiva, 6
            ' InEvidenza, 7 TipoComunicazione, 8 delete icon, 9 Ospite.
            Griglia.Columns.Insert(0, Indice)
            Griglia.Columns.Insert(1, Data)
            Griglia.Columns.Insert(2, Lingua)
            Griglia.Columns.Insert(3, Oggetto)
            Griglia.Columns.Insert(4, Comunicazione)
            Griglia.Columns.Insert(5, CheckBox)
            Griglia.Columns.Insert(6, CheckBoxOspite)
            Griglia.Columns.Insert(7, ComunicazioneGenerale)
            Griglia.Columns.Insert(8, Cancella)
            Griglia.Columns.Insert(9, Ospite)

            Griglia.DataSource = MyDataSet.Tables("TabellaComunicazioni").DefaultView

        Catch ex As Exception
            ' On failure the method exits before hiding columns, and the grid may be left with no
            ' columns; Griglia_Click then returns early because of its column-count check.
            MessageBox.Show(ex.Message)
            Exit Sub
        Finally
        End Try

        'Nascondo le colonne che non voglio far vedere
        Griglia.Columns(0).Visible = False 'Indice
        Griglia.Columns(2).Visible = False 'Lingua
        Griglia.Columns(4).Visible = False 'Comunicazione
        Griglia.Columns(9).Visible = False 'Ospite

        'Disabilito l'ordinamento delle celle
        For NumeroColonne = 0 To Griglia.ColumnCount - 1
            Griglia.Columns(NumeroColonne).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        Griglia.ClearSelection()
        Griglia.Visible = True
    End Sub

    Private Sub Oggetto_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Oggetto.KeyPress
        ' Enter in the subject moves focus to the text box and is swallowed, keeping the subject
        ' on one line; Keys.Enter and Keys.Return share code 13, so the assignment below gives the
        ' same result.
        Select Case CShort(Asc(e.KeyChar))
            Case Keys.Return
                e.Handled = True
                Comunicazione.Focus()
        End Select
        e.Handled = Convert.ToInt32(e.KeyChar) = Keys.Enter
    End Sub

    Private Sub Oggetto_TextChanged(sender As Object, e As EventArgs) Handles Oggetto.TextChanged
        Modificato = True
    End Sub

    Private Sub Comunicazione_TextChanged(sender As Object, e As EventArgs) Handles Comunicazione.TextChanged
        Modificato = True
    End Sub

    ''' <summary>
    ''' MouseUp is used instead of CheckedChanged so that changes made in code, by PulisciCampi or a
    ''' grid click, do not mark the form as modified.
    ''' </summary>
    Private Sub InEvidenza_MouseUp(sender As Object, e As MouseEventArgs) Handles InEvidenza.MouseUp
        Modificato = True
    End Sub

    Private Sub Attiva_MouseUp(sender As Object, e As MouseEventArgs) Handles Attiva.MouseUp
        Modificato = True
    End Sub

    Private Sub Attiva_CheckedChanged(sender As Object, e As EventArgs) Handles Attiva.CheckedChanged
        ' The caption and colour reflect the state: green "Attiva" or maroon "Non Attiva".
        If Attiva.Checked Then
            Attiva.ForeColor = Color.Green
            Attiva.Text = "Attiva"
        Else
            Attiva.ForeColor = Color.Maroon
            Attiva.Text = "Non Attiva"
        End If
    End Sub

    ''' <summary>
    ''' Deletes the row whose key is in Indice after a Yes/No prompt that defaults to No, then
    ''' reloads the grid and clears the form. It is called by the delete button and by a click on
    ''' the grid's icon column.
    ''' </summary>
    Public Sub Cancella()
        Dim ComandoRW As New OleDbCommand
        Dim Cancella As New OleDbCommand
        Dim IndiceModificare As String = ""

        If Val(Indice.Text) = 0 Then
            MsgBox("Nessuna comunicazione selezionata da cancellare!", MsgBoxStyle.Critical)
            Exit Sub
        End If

        If MsgBox("Attenzione, cancellare la comunicazione selezionata?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
            Exit Sub
        End If

        g_Comando = "DELETE from TabellaComunicazioni where Indice = " & Val(Indice.Text)
        ComandoRW.CommandText = TraduciQueryPerSQL(g_Comando)
        ComandoRW.Connection = ConnessioneDB
        ComandoRW.ExecuteNonQuery()
        ComandoRW.Dispose()

        AggiornaGriglia()
        PulisciCampi()

        Modificato = False
        F_MsgBox.ShowDialog()
    End Sub

    Private Sub CancellaComunicazione_Click(sender As Object, e As EventArgs) Handles CancellaComunicazione.Click
        Cancella()
    End Sub

    ''' <summary>
    ''' Pending edits are offered for saving first; if the user cancels or validation fails, the
    ''' current record stays.
    ''' </summary>
    Private Sub NuovaComunicazione_Click(sender As Object, e As EventArgs) Handles NuovaComunicazione.Click
        If Modificato Then
            If Not VerificaModificato() Then
                Exit Sub
            End If
        End If
        PulisciCampi()
        Modificato = False
    End Sub

    ''' <summary>
    ''' Switching language clears the current record and reloads the grid with that language's
    ''' communications.
    ''' </summary>
    Private Sub Lingua_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Lingua.SelectedIndexChanged
        PulisciCampi()
        AggiornaGriglia()
    End Sub

    Private Sub Griglia_CellMouseLeave(sender As Object, e As DataGridViewCellEventArgs) Handles Griglia.CellMouseLeave
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Griglia_CellMouseMove(sender As Object, e As DataGridViewCellMouseEventArgs) Handles Griglia.CellMouseMove
        ' A hand cursor marks column 8, the delete-icon column.
        If e.ColumnIndex = 8 Then
            Me.Cursor = Cursors.Hand
        Else
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub Griglia_KeyPress(sender As Object, e As KeyPressEventArgs) Handles Griglia.KeyPress
        Select Case CShort(Asc(e.KeyChar))
            ' Escape in the grid clears the form and the selection.
            Case Keys.Escape
                PulisciCampi()
        End Select
    End Sub

    Private Sub Griglia_KeyDown(sender As Object, e As KeyEventArgs) Handles Griglia.KeyDown
        ' Enter is suppressed so the grid does not move to the next row.
        If e.KeyCode = Keys.Return Then
            e.SuppressKeyPress = True
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Loads the clicked row into the form. It returns early when nothing is selected or the grid
    ''' has no data columns.
    ''' </summary>
    Private Sub Griglia_Click(sender As Object, e As EventArgs) Handles Griglia.Click
        On Error Resume Next
        Dim Sbarra As Drawing.Point

        If Griglia.SelectedRows.Count = 0 Or Griglia.ColumnCount <= 1 Then Exit Sub

        ' With pending edits the user is asked first; after proceeding, the form is cleared and
        ' this click is ignored, so the row must be clicked again.
        If Modificato = True Then
            If Not VerificaModificato() Then
                Exit Sub
            Else
                PulisciCampi()
                NoGrigliaClick = True
            End If
        End If

        If NoGrigliaClick Then
            Griglia.ClearSelection()
            Exit Sub
        End If

        ' Cell positions follow the column order set in AggiornaGriglia; the check boxes read
        ' Value to get a Boolean, not formatted text.
        Indice.Text = Griglia.Rows.Item(Griglia.CurrentRow.Index).Cells(0).FormattedValue
        Lingua.Text = Griglia.Rows.Item(Griglia.CurrentRow.Index).Cells(2).FormattedValue
        Oggetto.Text = Griglia.Rows.Item(Griglia.CurrentRow.Index).Cells(3).FormattedValue
        Comunicazione.Text = Griglia.Rows.Item(Griglia.CurrentRow.Index).Cells(4).FormattedValue
        Attiva.Checked = Griglia.Rows.Item(Griglia.CurrentRow.Index).Cells(5).Value
        InEvidenza.Checked = Griglia.Rows.Item(Griglia.CurrentRow.Index).Cells(6).Value
        If Griglia.Rows.Item(Griglia.CurrentRow.Index).Cells(7).FormattedValue = "O" Then
            TipoComunicazioneOspite.Checked = True
        Else
            TipoComunicazioneGenerale.Checked = True
        End If
        Ospite.Text = Griglia.Rows.Item(Griglia.CurrentRow.Index).Cells(9).FormattedValue
        If Attiva.Checked Then
            InviaNotificaPush.Enabled = True
        Else
            InviaNotificaPush.Enabled = False
        End If

        ' Setting the controls above fires their change handlers, so Modificato is cleared
        ' afterwards.
        Modificato = False
        NoGrigliaClick = False

        ' CurrentCellAddress.X is the column index. A click on column 8 deletes the row just
        ' loaded into the form, then ignores further clicks until the next MouseDown.
        Sbarra = Griglia.CurrentCellAddress
        If Sbarra.X = 8 Then
            Cancella()
            NoGrigliaClick = True
        End If

        On Error GoTo 0
    End Sub

    Private Sub Griglia_MouseDown(sender As Object, e As MouseEventArgs) Handles Griglia.MouseDown
        NoGrigliaClick = False
    End Sub

    Private Sub Ospite_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Ospite.SelectedIndexChanged
        Modificato = True
    End Sub

    Private Sub InviaNotificaPush_Click(sender As Object, e As EventArgs) Handles InviaNotificaPush.Click
        ' Any pending edits are saved first without clearing the form, so Indice still names the
        ' saved record. The notification is then sent with that Indice, and success is judged only
        ' by the reply containing "Notifica Inviata".
        Dim Risultato_string As String

        NonFarepulisciCampi = True

        '--- verifico se è stato modificato il contenuto + in caso affermativo se voglio salvarlo
        If Modificato = True Then
            If Not VerificaModificato() Then
                NonFarepulisciCampi = False
                Exit Sub
            End If
        End If

        ' Reset here so later ordinary saves clear the form again.
        NonFarepulisciCampi = False

        If MsgBox("Inviare la notifica push sull'app di Syderel?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.Yes Then

            '--- Invio notifica push sul dispositivo collegato all'app
            Risultato_string = InviaNotificaPushComunicazioneApp(Indice.Text)

            '--- Analizzo il risultato + In caso di errori avviso.
            If Risultato_string.Contains("Notifica Inviata") Then
                MsgBox("Invio avvenuto con successo!", MsgBoxStyle.Information)
            Else
                MsgBox("Errore nell'invio della notifica:" & vbLf & vbCr & Risultato_string, MsgBoxStyle.Exclamation)
            End If

        End If
    End Sub

    ''' <summary>
    ''' A guest communication enables the guest list and cannot be highlighted; going back to
    ''' general clears the guest.
    ''' </summary>
    Private Sub TipoComunicazioneOspite_CheckedChanged(sender As Object, e As EventArgs) Handles TipoComunicazioneOspite.CheckedChanged
        Ospite.Enabled = TipoComunicazioneOspite.Checked
        If TipoComunicazioneOspite.Checked Then
            InEvidenza.Enabled = False
            InEvidenza.Checked = False
        Else
            InEvidenza.Enabled = True
            Ospite.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Same body as the guest handler, reading TipoComunicazioneOspite, since toggling either
    ''' button changes both.
    ''' </summary>
    Private Sub TipoComunicazioneGenerale_CheckedChanged(sender As Object, e As EventArgs) Handles TipoComunicazioneGenerale.CheckedChanged
        Ospite.Enabled = TipoComunicazioneOspite.Checked
        If TipoComunicazioneOspite.Checked Then
            InEvidenza.Enabled = False
            InEvidenza.Checked = False
        Else
            InEvidenza.Enabled = True
            Ospite.Text = ""
        End If
    End Sub

End Class
