Imports System.Data.OleDb

Partial Public Class F_Comanda
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Asks whether to save and returns True when the form may close: on Yes only if the save
    ''' completed, on No at once. Cancel leaves the initial False. A save that stops early (no menu,
    ''' demo limits, nothing selected) also leaves False, because RegistrazioneCompletata is set
    ''' True only at the very end of a successful SalvaComanda_Click.
    ''' </summary>
    Public Function VerificaModificato() As Boolean

        VerificaModificato = False

        Select Case MsgBox("Salvare le modifiche apportate?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question)

            Case MsgBoxResult.Yes

                ' NoMSGConfermaOperazione makes the save handler skip its own confirmation for
                ' existing orders, since the user has just answered this question.
                ' RegistrazioneCompletata is cleared first so that a True left by an earlier save
                ' cannot report success.
                NoMSGConfermaOperazione = True
                RegistrazioneCompletata = False
                SalvaComanda_Click("", AcceptButton)
                ' Cleared again so that a later click on the save button asks for confirmation as
                ' usual.
                NoMSGConfermaOperazione = False

                If RegistrazioneCompletata = True Then
                    VerificaModificato = True
                Else
                    VerificaModificato = False
                End If

            Case MsgBoxResult.No
                VerificaModificato = True

            Case MsgBoxResult.Cancel

        End Select

    End Function

    ''' <summary>
    ''' Closes the form, but when Modificato is True it does so only if VerificaModificato returns
    ''' True, that is after a completed save or a No answer.
    ''' </summary>
    Private Sub Chiudi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Chiudi.Click

        ' Focus is moved to each visible notes box in turn, so it leaves whatever control was
        ' being edited before Modificato is read. Resume Next lets a Focus call that fails be
        ' ignored.
        On Error Resume Next
        If AnnotazioniColazione.Visible = True Then AnnotazioniColazione.Focus()
        If AnnotazioniPranzo.Visible = True Then AnnotazioniPranzo.Focus()
        If AnnotazioniCena.Visible = True Then AnnotazioniCena.Focus()
        On Error GoTo 0

        If Modificato = True Then
            If VerificaModificato() = False Then Exit Sub
        End If

        Me.Close()

    End Sub

    ''' <summary>
    ''' Prepares the form in a fixed order: fonts, dropdown lists, panel layout for the enabled
    ''' meals and optional fields, then the stored order and bookable meals, then panel enabling and
    ''' labels. Modificato is reset last, so nothing done while loading counts as a user change.
    ''' </summary>
    Private Sub F_Comanda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "SydeRel" & "    -    " & "Comanda"

        GrigliaColazione.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        GrigliaColazione.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        GrigliaColazione.DefaultCellStyle.ForeColor = Color.Black

        GrigliaPranzo.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        GrigliaPranzo.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        GrigliaPranzo.DefaultCellStyle.ForeColor = Color.Black

        GrigliaCena.ColumnHeadersDefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        GrigliaCena.DefaultCellStyle.Font = New Font("Arial", 9, FontStyle.Regular)
        GrigliaCena.DefaultCellStyle.ForeColor = Color.Black

        ' CaricaCombo appends to the lists without clearing them, so it runs once per Load. It
        ' runs before CaricaComanda, so the lists are already filled when the stored order is
        ' loaded.
        CaricaCombo()

        ' Without breakfast management the breakfast panel is hidden and lunch takes its place.
        ' Lunch and dinner each get a height of 290, with dinner placed at (4, 393), and the
        ' breakfast menu entry is hidden too.
        If g_GestioneColazioni = False Then
            GroupBoxColazioni.Visible = False
            GroupBoxPranzo.Location = GroupBoxColazioni.Location
            GroupBoxPranzo.Height = 290
            GroupBoxCena.Location = New Point(4, 393)
            GroupBoxCena.Height = 290
            ColazioneToolStripMenuItem.Visible = False
        End If

        ' With g_IndiceComanda at 0 the date, name, room and guest code come from the g_…Comanda
        ' globals. Otherwise these fields are not set here.
        If g_IndiceComanda = 0 Then 'setto le caratteristiche della comanda
            DataComanda.Value = g_DataComanda
            Denominazione.Text = g_DenominazioneComanda
            NumeroCamera.Text = g_NumeroCameraComanda
            CodiceIdentificativo.Text = g_IdentificativoOspiteComanda
        End If

        ' Each meal's time-slot and free-field boxes are shown only when enabled in the settings.
        ' The layout below stacks the visible ones at the bottom of the meal panel at x 671 and
        ' gives the notes box the remaining height.
        GroupBoxFasciaOrariaColazione.Visible = g_AbilitaFasciaOrariaColazione
        GroupBoxFasciaOrariaPranzo.Visible = g_AbilitaFasciaOrariaPranzo
        GroupBoxFasciaOrariaCena.Visible = g_AbilitaFasciaOrariaCena

        GroupBoxCampoGenericoColazioni.Visible = g_AbilitaCampoGenericoColazione
        GroupBoxCampoGenericoPranzo.Visible = g_AbilitaCampoGenericoPranzo
        GroupBoxCampoGenericoCena.Visible = g_AbilitaCampoGenericoCena

        ' Example with a panel 290 high and both boxes 50 high: the time slot's top is 290 - 50 -
        ' 50 + 1 = 191, the free field's top is 290 - 50 - 4 = 236, and the notes box gets 290 -
        ' 50 - 50 - 15 = 175. With one box the notes get the panel height minus that box minus 20,
        ' and with none, the height minus 25.
        If g_AbilitaFasciaOrariaColazione = True And g_AbilitaCampoGenericoColazione = True Then
            GroupBoxFasciaOrariaColazione.Location = New Point(671, GroupBoxColazioni.Height - GroupBoxFasciaOrariaColazione.Height - GroupBoxCampoGenericoColazioni.Height + 1)
            GroupBoxCampoGenericoColazioni.Location = New Point(671, GroupBoxColazioni.Height - GroupBoxCampoGenericoColazioni.Height - 4)
            GroupBoxAnnotazioniColazioni.Height = GroupBoxColazioni.Height - GroupBoxFasciaOrariaColazione.Height - GroupBoxCampoGenericoColazioni.Height - 15
        ElseIf g_AbilitaFasciaOrariaColazione = True Then
            GroupBoxFasciaOrariaColazione.Location = New Point(671, GroupBoxColazioni.Height - GroupBoxFasciaOrariaColazione.Height - 4)
            GroupBoxAnnotazioniColazioni.Height = GroupBoxColazioni.Height - GroupBoxFasciaOrariaColazione.Height - 20
        ElseIf g_AbilitaCampoGenericoColazione = True Then
            GroupBoxCampoGenericoColazioni.Location = New Point(671, GroupBoxColazioni.Height - GroupBoxCampoGenericoColazioni.Height - 4)
            GroupBoxAnnotazioniColazioni.Height = GroupBoxColazioni.Height - GroupBoxCampoGenericoColazioni.Height - 20
        Else
            GroupBoxAnnotazioniColazioni.Height = GroupBoxColazioni.Height - 25
        End If

        ' Same four cases as breakfast, on the lunch panel.
        If g_AbilitaFasciaOrariaPranzo = True And g_AbilitaCampoGenericoPranzo = True Then
            GroupBoxFasciaOrariaPranzo.Location = New Point(671, GroupBoxPranzo.Height - GroupBoxFasciaOrariaPranzo.Height - GroupBoxCampoGenericoPranzo.Height + 1)
            GroupBoxCampoGenericoPranzo.Location = New Point(671, GroupBoxPranzo.Height - GroupBoxCampoGenericoPranzo.Height - 4)
            GroupBoxAnnotazioniPranzo.Height = GroupBoxPranzo.Height - GroupBoxFasciaOrariaPranzo.Height - GroupBoxCampoGenericoPranzo.Height - 15
        ElseIf g_AbilitaFasciaOrariaPranzo = True Then
            GroupBoxFasciaOrariaPranzo.Location = New Point(671, GroupBoxPranzo.Height - GroupBoxFasciaOrariaPranzo.Height - 4)
            GroupBoxAnnotazioniPranzo.Height = GroupBoxPranzo.Height - GroupBoxFasciaOrariaPranzo.Height - 20
        ElseIf g_AbilitaCampoGenericoPranzo = True Then
            GroupBoxCampoGenericoPranzo.Location = New Point(671, GroupBoxPranzo.Height - GroupBoxCampoGenericoPranzo.Height - 4)
            GroupBoxAnnotazioniPranzo.Height = GroupBoxPranzo.Height - GroupBoxCampoGenericoPranzo.Height - 20
        Else
            GroupBoxAnnotazioniPranzo.Height = GroupBoxPranzo.Height - 25
        End If

        ' Same four cases again, on the dinner panel.
        If g_AbilitaFasciaOrariaCena = True And g_AbilitaCampoGenericoCena = True Then
            GroupBoxFasciaOrariaCena.Location = New Point(671, GroupBoxCena.Height - GroupBoxFasciaOrariaCena.Height - GroupBoxCampoGenericoCena.Height + 1)
            GroupBoxCampoGenericoCena.Location = New Point(671, GroupBoxCena.Height - GroupBoxCampoGenericoCena.Height - 4)
            GroupBoxAnnotazioniCena.Height = GroupBoxCena.Height - GroupBoxFasciaOrariaCena.Height - GroupBoxCampoGenericoCena.Height - 15
        ElseIf g_AbilitaFasciaOrariaCena = True Then
            GroupBoxFasciaOrariaCena.Location = New Point(671, GroupBoxCena.Height - GroupBoxFasciaOrariaCena.Height - 4)
            GroupBoxAnnotazioniCena.Height = GroupBoxCena.Height - GroupBoxFasciaOrariaCena.Height - 20
        ElseIf g_AbilitaCampoGenericoCena = True Then
            GroupBoxCampoGenericoCena.Location = New Point(671, GroupBoxCena.Height - GroupBoxCampoGenericoCena.Height - 4)
            GroupBoxAnnotazioniCena.Height = GroupBoxCena.Height - GroupBoxCampoGenericoCena.Height - 20
        Else
            GroupBoxAnnotazioniCena.Height = GroupBoxCena.Height - 25
        End If

        CaricaComanda() 'carico la comanda corrente se selezionata 

        CaricaPastiPrenotabili()

        ' Read after CaricaComanda and CaricaPastiPrenotabili, so the panels follow the
        ' AbilitaColazione, AbilitaPranzo and AbilitaCena check boxes as those calls leave them. A
        ' disabled panel also has its two header labels turned light gray.
        GroupBoxColazioni.Enabled = AbilitaColazione.Checked
        GroupBoxPranzo.Enabled = AbilitaPranzo.Checked
        GroupBoxCena.Enabled = AbilitaCena.Checked

        If GroupBoxColazioni.Enabled = False Then
            Label11.BackColor = Color.LightGray
            Label12.BackColor = Color.LightGray
        End If

        If GroupBoxPranzo.Enabled = False Then
            Label3.BackColor = Color.LightGray
            Label2.BackColor = Color.LightGray
        End If

        If GroupBoxCena.Enabled = False Then
            Label4.BackColor = Color.LightGray
            Label5.BackColor = Color.LightGray
        End If

        ' The booking information replaces the text only when the global is not empty, so an empty
        ' global keeps whatever is already there.
        If g_InformazioniPrenotazioneComanda <> "" Then Informazioni.Text = g_InformazioniPrenotazioneComanda

        ' The index goes back to 0 once loading is done. A later Load therefore takes the branch
        ' that copies the g_…Comanda values, unless g_IndiceComanda is set again before it.
        If g_IndiceComanda <> 0 Then g_IndiceComanda = 0

        ' LCase makes the match case-insensitive, so "Bambini" or "BAMBINI" anywhere in the
        ' information text switches all three notes labels to the children's wording.
        If LCase(Informazioni.Text).Contains("bambini") Then
            Label2.Text = "Annotazioni / Preparazioni bambini"
            Label5.Text = "Annotazioni / Preparazioni bambini"
            Label11.Text = "Annotazioni / Preparazioni bambini"
        Else
            Label2.Text = "Annotazioni"
            Label5.Text = "Annotazioni"
            Label11.Text = "Annotazioni"
        End If

        ' An empty configured name keeps the label's existing text. The same holds for lunch and
        ' dinner below.
        If g_NomeCampoGenericoColazione <> "" Then
            LabelCampoGenericoColazione.Text = g_NomeCampoGenericoColazione
        End If

        If g_NomeCampoGenericoPranzo <> "" Then
            LabelCampoGenericoPranzo.Text = g_NomeCampoGenericoPranzo
        End If

        If g_NomeCampoGenericoCena <> "" Then
            LabelCampoGenericoCena.Text = g_NomeCampoGenericoCena
        End If

        Modificato = False

    End Sub

    ''' <summary>
    ''' Saves the header in TabellaComande, with an UPDATE when a row with the index in Indice
    ''' exists and an INSERT otherwise. For a new order it reads the index back into Indice, then
    ''' rewrites the rows through SalvaGriglieComanda. Each check that fails shows a message and
    ''' exits before any write.
    ''' </summary>
    Private Sub SalvaComanda_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SalvaComanda.Click

        ' Any error that is not trapped jumps to LaGestioneErrori, which reports it and ends the
        ' program.
        On Error GoTo LaGestioneErrori

        Dim MioComandoOleDb As New OleDbCommand
        Dim LetturaDatiDB As OleDbDataReader
        Dim LetturaDatiDB1 As OleDbDataReader
        Dim NuovoRecord As Boolean
        Dim IndiceComandaCorrente As Long

        ' Resume Next covers only the focus moves, and the normal handler is restored right after
        ' them.
        On Error Resume Next
        If AnnotazioniColazione.Visible = True Then AnnotazioniColazione.Focus()
        If AnnotazioniPranzo.Visible = True Then AnnotazioniPranzo.Focus()
        If AnnotazioniCena.Visible = True Then AnnotazioniCena.Focus()
        On Error GoTo LaGestioneErrori

        ' Only row counts are checked: one menu row in any of the three grids is enough to
        ' continue.
        If GrigliaColazione.RowCount = 0 And GrigliaPranzo.RowCount = 0 And GrigliaCena.RowCount = 0 Then 'verifica esistenza menu

            MsgBox("Attenzione, non è stato creato un menù per il giorno " & FormatDateTime(DataComanda.Value.Date, DateFormat.ShortDate) & ", impossibile creare la comanda!", MsgBoxStyle.Critical)
            Exit Sub

        End If

        If g_LimitiDemoRaggiunti = True Then 'limitazioni demo

            MsgBox("Limiti della versione dimostrativa raggiunti. Per poter inserire e/o modificare dati è necessario acquistare la licenza d'uso.", MsgBoxStyle.Exclamation)
            Exit Sub

        End If

        If SelezionatoAlmenoUnArticolo() = False Then 'nessun articolo selezionato

            MsgBox("Attenzione, nessuna selezione effettuata!", MsgBoxStyle.Critical)
            Exit Sub

        End If

        ' Confirmation is asked only for an order that already has an index, and only when
        ' NoMSGConfermaOperazione is False. A No answer exits with nothing written.
        If Val(Indice.Text) <> 0 Then 'confermo modifiche post salvataggio pre chiusura
            If NoMSGConfermaOperazione = False Then
                If MsgBox("Attenzione salvare le modifiche apportate alla comanda?", MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then
                    Exit Sub
                End If
            End If
        End If

        ' Val turns the index text into a number, so "" gives 0 and "15" gives 15. This reader
        ' only tells whether that row exists, which chooses UPDATE or INSERT below.
        g_Comando = "Select Indice FROM TabellaComande where indice = " & Val(Indice.Text) & " "
        MioComandoOleDb.CommandText = TraduciQueryPerSQL(g_Comando)
        MioComandoOleDb.Connection = ConnessioneDB
        LetturaDatiDB = MioComandoOleDb.ExecuteReader 'Esegue l'SQL

        If LetturaDatiDB.HasRows = True Then ' verifica effettuata tramite controllo ancienità modificato dhiudi e salva

            g_Comando = "UPDATE TabellaComande SET "
            g_Comando = g_Comando & "DataInserimento = '" & Now & "', " 'faccio il refresh della data di inserimento x forzare il comando di aggiornadisponibilità in SalvaGrigliaComande
            g_Comando = g_Comando & "Data = '" & DateValue(DataComanda.Value.Date) & "', "
            g_Comando = g_Comando & "CodiceIdentificativo = '" & ConvertiInStringa(CodiceIdentificativo.Text) & "', "
            ' Only the name goes through PulisciStringaDaCaratteriSpeciali before
            ' ConvertiInStringa. The other text fields get ConvertiInStringa alone.
            g_Comando = g_Comando & "Denominazione = '" & ConvertiInStringa(PulisciStringaDaCaratteriSpeciali(Denominazione.Text)) & "', "
            g_Comando = g_Comando & "NumeroCamera = '" & ConvertiInStringa(NumeroCamera.Text) & "', "
            g_Comando = g_Comando & "AnnotazioniColazione = '" & ConvertiInStringa(AnnotazioniColazione.Text) & "', "
            g_Comando = g_Comando & "AnnotazioniPranzo = '" & ConvertiInStringa(AnnotazioniPranzo.Text) & "', "
            g_Comando = g_Comando & "AnnotazioniCena = '" & ConvertiInStringa(AnnotazioniCena.Text) & "', "
            g_Comando = g_Comando & "Informazioni = '" & ConvertiInStringa(Informazioni.Text) & "', "
            ' Int keeps the integer part of the converted room number, for example 12.7 becomes
            ' 12. NumeroCameraNumerico is therefore written unquoted as a whole number.
            g_Comando = g_Comando & "NumeroCameraNumerico = " & Int(ConvertiInNumero(ConvertiInStringa(NumeroCamera.Text))) & ", "
            g_Comando = g_Comando & "FasciaOrariaColazione = '" & ConvertiInStringa(FasciaOrariaColazione.Text) & "', "
            g_Comando = g_Comando & "FasciaOrariaPranzo = '" & ConvertiInStringa(FasciaOrariaPranzo.Text) & "', "
            g_Comando = g_Comando & "FasciaOrariaCena = '" & ConvertiInStringa(FasciaOrariaCena.Text) & "', "
            g_Comando = g_Comando & "CampoGenericoColazione = '" & ConvertiInStringa(CampoGenericoColazione.Text) & "', "
            g_Comando = g_Comando & "CampoGenericoPranzo = '" & ConvertiInStringa(CampoGenericoPranzo.Text) & "', "
            g_Comando = g_Comando & "CampoGenericoCena = '" & ConvertiInStringa(CampoGenericoCena.Text) & "' "
            g_Comando = g_Comando & "Where Indice = " & Val(Indice.Text) & " "

            NuovoRecord = False

        Else

            ' The INSERT writes the same sixteen fields with the same conversions as the UPDATE.
            ' It leaves out Indice, which is read back afterwards.
            g_Comando = "INSERT INTO TabellaComande (DataInserimento, Data, CodiceIdentificativo, Denominazione, NumeroCamera, AnnotazioniColazione, AnnotazioniPranzo, AnnotazioniCena, Informazioni, NumeroCameraNumerico, FasciaOrariaColazione, FasciaOrariaPranzo, FasciaOrariaCena, CampoGenericoColazione, CampoGenericoPranzo, CampoGenericoCena) "
            g_Comando = g_Comando & "VALUES ("
            g_Comando = g_Comando & "'" & Now & "', "
            g_Comando = g_Comando & "'" & DateValue(DataComanda.Value.Date) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(CodiceIdentificativo.Text) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(PulisciStringaDaCaratteriSpeciali(Denominazione.Text)) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(NumeroCamera.Text) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(AnnotazioniColazione.Text) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(AnnotazioniPranzo.Text) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(AnnotazioniCena.Text) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(Informazioni.Text) & "', "
            g_Comando = g_Comando & "" & Int(ConvertiInNumero(ConvertiInStringa(NumeroCamera.Text))) & ", "
            g_Comando = g_Comando & "'" & ConvertiInStringa(FasciaOrariaColazione.Text) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(FasciaOrariaPranzo.Text) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(FasciaOrariaCena.Text) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(CampoGenericoColazione.Text) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(CampoGenericoPranzo.Text) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(CampoGenericoCena.Text) & "' "
            g_Comando = g_Comando & ")"

            NuovoRecord = True
        End If

        ' The existence reader is closed before the same connection runs the write.
        LetturaDatiDB.Close()
        MioComandoOleDb.CommandText = TraduciQueryPerSQL(g_Comando)
        MioComandoOleDb.Connection = ConnessioneDB
        MioComandoOleDb.ExecuteNonQuery() 'Esegue l'SQL
        MioComandoOleDb.Dispose()

        If NuovoRecord = True Then

            ' A new order's index is taken as the largest positive Indice in the table and written
            ' to Indice. SalvaGriglieComanda and any later save from this form then work on that
            ' row, and a later save finds it and updates it.
            g_Comando = "Select TOP 1 Indice from TabellaComande where indice > 0 order by indice desc"
            MioComandoOleDb.CommandText = TraduciQueryPerSQL(g_Comando)
            MioComandoOleDb.Connection = ConnessioneDB
            LetturaDatiDB1 = MioComandoOleDb.ExecuteReader 'Esegue l'SQL

            If LetturaDatiDB1.HasRows = True Then

                LetturaDatiDB1.Read()
                IndiceComandaCorrente = LetturaDatiDB1("Indice")
                Indice.Text = LetturaDatiDB1("Indice")

            End If

            LetturaDatiDB1.Close()

        End If

        ' This must follow the index read-back, because SalvaGriglieComanda deletes and inserts
        ' the rows by Val(Indice.Text).
        SalvaGriglieComanda()

        Me.Cursor = Cursors.Default

        ' Success flags: g_AggiornaElencoComandeHome is set for other code to see,
        ' RegistrazioneCompletata tells VerificaModificato that the save worked, and Modificato is
        ' cleared so that closing no longer asks.
        g_AggiornaElencoComandeHome = True
        RegistrazioneCompletata = True
        Modificato = False

        ' F_MsgBox is shown modally after the flags are set, and the method resumes only when it
        ' closes.
        F_MsgBox.ShowDialog()

        On Error GoTo 0
        Exit Sub

' Reached only through On Error GoTo. The error description is shown and End stops the whole
' application at once, with no return to the caller. Whatever was already written to the database
' is left as it is.
LaGestioneErrori:

        MsgBox("Errore generico: " & Err.Description, MsgBoxStyle.Critical)
        End
    End Sub

End Class
