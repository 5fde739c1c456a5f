' Code for opening, clearing and closing the guest record form. On load it styles the detail grid
' and fills defaults: arrival today, departure the next day, one adult, FB and Italiano. If the
' global index or identifying code is set, it loads that guest and clears the global, so a later
' opening does not reload it. Closing asks whether to save only when Modificato is set. The save
' runs through SalvaOspite_Click, which reports back in RegistrazioneCompletata. The Indice text
' switches the form between create and edit mode.
Partial Public Class F_SchedaOspite
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when closing may go on: after a save that completed or when the user answers
    ''' No; Cancel, or a save that leaves RegistrazioneCompletata False, returns False.
    ''' </summary>
    Public Function VerificaModificato() As Boolean
        VerificaModificato = False

        Select Case MsgBox("Salvare le modifiche apportate?", MsgBoxStyle.Question + vbYesNoCancel)
            Case MsgBoxResult.Yes
                ' The flag is reset so only the save call below can set it, and
                ' NoMSGConfermaOperazione is raised just for that call.
                RegistrazioneCompletata = False
                NoMSGConfermaOperazione = True
                SalvaOspite_Click("", AcceptButton)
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

    Private Sub Chiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chiudi.Click
        If GrigliaDettaglio.RowCount > 0 Then
            GrigliaDettaglio.Focus()
            ' Makes column 0 of the last grid row the current cell before the modified check.
            GrigliaDettaglio.CurrentCell = GrigliaDettaglio.Item(0, GrigliaDettaglio.RowCount - 1)
        End If

        If Modificato = True Then
            ' False means Cancel or a failed save, so the form stays open.
            If VerificaModificato() = False Then
                Exit Sub
            End If
        End If

        Me.Close()
    End Sub

    Private Sub F_SchedaOspite_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = "SydeRel    -    Scheda Ospite"

        '-------- SEZIONE PER IL FUNZIONAMENTO DEI VARI Tooltip  -------------------
        Dim TooltipSfondoForm As New ToolTip
        TooltipSfondoForm.SetToolTip((ModificaCodiceIdentificativo), "Modifica codice ospite")

        GrigliaDettaglio.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Arial", 9, FontStyle.Regular)
        GrigliaDettaglio.DefaultCellStyle.Font = New System.Drawing.Font("Arial", 9, FontStyle.Regular)
        GrigliaDettaglio.DefaultCellStyle.ForeColor = Color.Black

        DataArrivo.Value = Now.Date
        'Default della data di partenza viene messo il giorno successivo a quello di arrivo
        DataPartenza.Value = DataArrivo.Value.AddDays(1)
        NumeroAdulti.Text = "1"

        Trattamento.Text = "FB"
        Lingua.Text = "Italiano"

        DimensionaGrigliaDettaglio()

        ' Indice is filled before CaricaOspite, then the global goes back to 0.
        If g_IndiceOspite > 0 Then
            Indice.Text = g_IndiceOspite
            CaricaOspite()
            g_IndiceOspite = 0
        End If

        If g_CodiceIdentificativoOspite <> "" Then
            CaricaOspite()
            g_CodiceIdentificativoOspite = ""
        End If

        ' Flags are cleared last, after defaults and any loaded guest have filled the fields, so
        ' the form opens unmodified.
        Modificato = False
        AggiornamentoDettaglioNecessario = False
        AggiornaDettaglio.Enabled = False
    End Sub

    Public Sub PulisciCampi()
        Indice.Text = ""
        Denominazione.Text = ""
        NumeroAdulti.Text = "1"
        NumeroBambini.Text = ""
        NumeroSeggioloni.Text = ""
        NumeroCamera.Text = ""
        NumeroCameraSuDB.Text = ""
        Trattamento.Text = "FB"
        Recapiti.Text = ""
        Email.Text = ""
        Annotazioni.Text = ""
        CodiceIdentificativo.Text = ""
        Lingua.Text = "Italiano"

        DataArrivoDB.Text = ""
        DataPartenzaDB.Text = ""
        DataArrivo.Value = Now.Date
        'Default della data di partenza viene messo il giorno successivo a quello di arrivo
        DataPartenza.Value = DataArrivo.Value.AddDays(1)

        ' The extension of the order is switched off, its date set to today in short format, and
        ' its time to one hour from now, e.g. 14:20 becomes 15:20.
        AbilitaProrogaComanda.Checked = False
        DataComandaProroga.Text = FormatDateTime(Now.Date, DateFormat.ShortDate)
        ProrogaComandaAl.Value = DateAdd(DateInterval.Minute, 60, Now)
        DimensionaGrigliaDettaglio()

        Modificato = False
        AggiornamentoDettaglioNecessario = False
        AggiornaDettaglio.Enabled = False
    End Sub

    Private Sub Indice_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Indice.TextChanged
        ' Val gives 0 for blank or non-numeric text, so an empty index means a new guest: the
        ' button reads Crea and delete, print and email are disabled. An index such as "12" shows
        ' Salva and locks the arrival date.
        If Val(Indice.Text) = 0 Then
            SalvaOspite.Text = "Crea"
            CancellaOspite.Enabled = False
            AggiornaDettaglio.Enabled = False
            Stampa.Enabled = False
            CInviaEmail.Enabled = False

            DataArrivo.Enabled = True
            AvantiArrivo.Enabled = True
            IndietroArrivo.Enabled = True
        Else
            SalvaOspite.Text = "Salva"
            CancellaOspite.Enabled = True
            Stampa.Enabled = True
            CInviaEmail.Enabled = True

            DataArrivo.Enabled = False
            AvantiArrivo.Enabled = False
            IndietroArrivo.Enabled = False
        End If
    End Sub
End Class
