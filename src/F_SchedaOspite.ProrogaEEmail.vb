' Event handlers of the guest form that open the order dialog for a detail-grid row, enable the
' ProrogaComanda controls, print the access-code report, replace the guest identifier, and prepare
' or send the email text. Data reaches the other forms through global g_ variables, which each
' handler fills before it opens F_Comanda, F_Calendario, F_AnteprimaDiStampa or F_TestoEmail.
' Several input handlers set Modificato. The order dialog is refused while Modificato is True. The
' print and email actions first call VerificaModificato and stop when it returns False.
Imports System.Data.OleDb
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

Partial Public Class F_SchedaOspite
    Inherits System.Windows.Forms.Form

    Private Sub GrigliaDettaglio_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrigliaDettaglio.Click
        ' Errors are ignored for the rest of the handler, so a bad date in column 8 does not stop
        ' the dialog from opening.
        On Error Resume Next
        ' Verifica iniziale
        If GrigliaDettaglio.RowCount = 0 Then
            Exit Sub
        End If
        ' Verifica posizione mouse su comanda
        Dim CellaCorrente As Point
        CellaCorrente = GrigliaDettaglio.CurrentCellAddress
        ' Only a click in column 10 opens orders. Clicks in other columns do nothing.
        If CellaCorrente.X = 10 Then
            ' Verifica presenza modifiche non salvate sulla scheda ...
            If Modificato = True Then
                MsgBox("Salvare la scheda prima di creare o consultare comande!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' Preparo e lancio la maschera delle comande
            Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
            ' The order date comes from column 8 of the clicked row, and DateValue converts its
            ' displayed text.
            g_DataComanda = DateValue(GrigliaDettaglio.Rows(GrigliaDettaglio.CurrentRow.Index).Cells(8).FormattedValue)
            g_NumeroCameraComanda = Trim(NumeroCamera.Text)
            g_DenominazioneComanda = Trim(Denominazione.Text)
            g_IdentificativoOspiteComanda = Trim(CodiceIdentificativo.Text)
            ' Column 1 plus the head counts gives text such as "X / 2 Adulti + 1 Bambini". The
            ' children part is added only when NumeroBambini is not empty.
            g_InformazioniPrenotazioneComanda = Trim(GrigliaDettaglio.Rows(GrigliaDettaglio.CurrentRow.Index).Cells(1).FormattedValue) & " / " & NumeroAdulti.Text & " Adulti"
            If NumeroBambini.Text <> "" Then
                g_InformazioniPrenotazioneComanda = g_InformazioniPrenotazioneComanda & " + " & NumeroBambini.Text & " Bambini"
            End If
            ' Disposing the default instance first means ShowDialog builds a fresh F_Comanda,
            ' which then reads the g_ values set above.
            F_Comanda.Dispose()
            F_Comanda.ShowDialog()
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End If
        On Error GoTo 0
    End Sub

    Private Sub InfoBambini_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoBambini.Click
        MsgBox("Indicare il numero di bambini (es. 0-2 anni) che non fanno comanda." & Chr(10) & Chr(13) & Chr(10) & Chr(13) & "L'ospite avrà la possibilità di specificare eventuali preparazioni e/o orario di pasto per i bambini direttamente in fase di invio comanda utilizzando lo spazio dedicato.", MsgBoxStyle.Information)
    End Sub

    Private Sub AbilitaProrogaComanda_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AbilitaProrogaComanda.CheckedChanged
        ' The checkbox drives all three proroga controls together, so they are enabled or disabled
        ' as a group.
        ProrogaComandaAl.Enabled = AbilitaProrogaComanda.Checked
        ApriCalendario.Enabled = AbilitaProrogaComanda.Checked
        DataComandaProroga.Enabled = AbilitaProrogaComanda.Checked
    End Sub

    Private Sub AbilitaProrogaComanda_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AbilitaProrogaComanda.MouseUp
        ' MouseUp marks the card as changed only for user clicks. CheckedChanged also fires when
        ' the value is set in code.
        Modificato = True
    End Sub

    Private Sub ProrogaComandaData_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ProrogaComandaAl.ValueChanged
        Modificato = True
    End Sub

    Private Sub ProrogaComandaOra_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Modificato = True
    End Sub

    Private Sub ApriCalendario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApriCalendario.Click
        On Error Resume Next
        ' The current text goes to the calendar through g_DataSelezionata. An empty value after
        ' the dialog leaves the field unchanged.
        g_DataSelezionata = DataComandaProroga.Text
        F_Calendario.ShowDialog()
        If g_DataSelezionata <> "" Then
            DataComandaProroga.Text = g_DataSelezionata
        End If
        On Error GoTo 0
    End Sub

    Private Sub Lingua_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Lingua.SelectedIndexChanged
        Modificato = True
    End Sub

    Private Sub CodiciAccessoAppToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CodiciAccessoAppToolStripMenuItem.Click
        If Modificato = True Then
            ' VerificaModificato decides whether unsaved changes allow the print to go ahead.
            ' False cancels it.
            If VerificaModificato() = False Then Exit Sub
        End If

        On Error GoTo ErroreModifica
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor

        F_AnteprimaDiStampa.Dispose()
        ' With no printer set for orders, the report name is passed through g_ReportStampa and the
        ' preview form shows it. Otherwise the report is run here and sent straight to that
        ' printer.
        If g_StampantePredefinitaPerComande = "" Then
            g_ReportStampa = "CodiciAccessoApp"
            F_AnteprimaDiStampa.Show()
        Else
            Dim rpt As New CodiciAccessoApp
            rpt.Run()
            Viewer1.Document = rpt.Document
            Viewer1.Document.Printer.PrinterSettings.Copies = 1
            Viewer1.Document.Printer.PrinterSettings.PrinterName = g_StampantePredefinitaPerComande
            ' One copy is printed with no print dialog and no progress dialog.
            Viewer1.Document.Print(False, False)
        End If

        Me.Cursor = System.Windows.Forms.Cursors.Default
        On Error GoTo 0
        Exit Sub
' Any error in the print path shows its description and restores the cursor that was set to wait.
ErroreModifica:
        MsgBox(Err.Description, MsgBoxStyle.Critical)
        Me.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

    Private Sub ModificaCodiceIdentificativo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModificaCodiceIdentificativo.Click
        Dim Comando As New System.Data.OleDb.OleDbCommand
        ' Verifica presenza codice identificativo: se non presente esco
        If CodiceIdentificativo.Text = "" Then
            Exit Sub
        Else
            If MsgBox("Attenzione, modificare il codice ospite per " & Denominazione.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo + MsgBoxStyle.DefaultButton2) = MsgBoxResult.No Then
                Exit Sub
            Else
                Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
                ' Calcolo ID ospite
                Dim CodiceVecchio As String
                ' The old code is kept so it can be restored if generation fails and so the
                ' updates below can find rows by it.
                CodiceVecchio = CodiceIdentificativo.Text
                CodiceIdentificativo.Text = CalcolaCodiceIdentificativo()
                ' The flag read after CalcolaCodiceIdentificativo decides between restoring the
                ' old code and writing the new one.
                If GenerazioneCodiceIdentificativoOspiteNonRiuscita = True Then
                    CodiceIdentificativo.Text = CodiceVecchio
                    MsgBox("Attenzione, si sono verificati dei problemi durante la generazione del codice identificativo dell'ospite. Ritentare in un secondo momento!", MsgBoxStyle.Critical)
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                Else
                    ' One command text holds four UPDATE statements. They move the guest, stay
                    ' details, orders and order rows from the old code to the new one, and
                    ' TraduciQueryPerSQL adapts the text before it runs.
                    g_Comando = "UPDATE TabellaOspiti SET CodiceIdentificativo = '" & ConvertiInStringa(CodiceIdentificativo.Text) & "' Where CodiceIdentificativo = '" & ConvertiInStringa(CodiceVecchio) & "';UPDATE TabellaDettaglioSoggiorni SET CodiceIdentificativo = '" & ConvertiInStringa(CodiceIdentificativo.Text) & "' Where CodiceIdentificativo = '" & ConvertiInStringa(CodiceVecchio) & "';UPDATE TabellaComande SET CodiceIdentificativo = '" & ConvertiInStringa(CodiceIdentificativo.Text) & "' Where CodiceIdentificativo = '" & ConvertiInStringa(CodiceVecchio) & "';UPDATE TabellaRigheComande SET CodiceIdentificativo = '" & ConvertiInStringa(CodiceIdentificativo.Text) & "' Where CodiceIdentificativo = '" & ConvertiInStringa(CodiceVecchio) & "';"
                    Comando.CommandText = TraduciQueryPerSQL(g_Comando)
                    Comando.Connection = ConnessioneDB
                    Comando.ExecuteNonQuery()

                    Comando.Dispose()
                    Me.Cursor = System.Windows.Forms.Cursors.Default
                    ' The home screen is flagged to reload everything, because rows it shows now
                    ' carry the new code.
                    g_AggiornaTuttoInHome = True
                    MsgBox("Il codice dell'ospite è stato modificato!", MsgBoxStyle.Information)
                End If
            End If
        End If
    End Sub

    Private Sub PreparaTestoEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PreparaTestoEmail.Click
        If Modificato = True Then
            If VerificaModificato() = False Then Exit Sub
        End If
        Dim TestoEmailTMP As String
        TestoEmailTMP = g_TestoEmail
        ' The template placeholders %Denominazione%, %CodiceOspite% and %RagioneSociale% are
        ' filled with the guest name, the guest code and the configured company name.
        TestoEmailTMP = TestoEmailTMP.Replace("%Denominazione%", Denominazione.Text)
        TestoEmailTMP = TestoEmailTMP.Replace("%CodiceOspite%", CodiceIdentificativo.Text)
        TestoEmailTMP = TestoEmailTMP.Replace("%RagioneSociale%", g_RagioneSocialeInConfigurazioni)
        ' The clipboard gets the filled text unchanged. Only the copy shown in the dialog goes
        ' through SistemaStringaPerEmail.
        Clipboard.Clear()
        Clipboard.SetText(TestoEmailTMP)
        MsgBox("Testo copiato in memoria...", MsgBoxStyle.Information)
        F_TestoEmail.TestoEmail.Text = SistemaStringaPerEmail(TestoEmailTMP)
        F_TestoEmail.ShowDialog()
    End Sub


    Private Sub InviaEmail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InviaEmail.Click
        If Modificato = True Then
            If VerificaModificato() = False Then Exit Sub
        End If
        Dim TestoEmailTMP As String
        TestoEmailTMP = g_TestoEmail
        TestoEmailTMP = TestoEmailTMP.Replace("%Denominazione%", Denominazione.Text)
        TestoEmailTMP = TestoEmailTMP.Replace("%CodiceOspite%", CodiceIdentificativo.Text)
        TestoEmailTMP = TestoEmailTMP.Replace("%RagioneSociale%", g_RagioneSocialeInConfigurazioni)
        ' The mailto link carries the guest address, a fixed subject, and a body with accented
        ' letters replaced and line breaks removed by the helpers.
        ApriIndirizzo("mailto:" & Email.Text & "?subject=Credenziali software SydeRel&body=" & EliminaInvio(SostituisciLettereAccentate(TestoEmailTMP)))
    End Sub

    ''' <summary>
    ''' Splits on CR and adds CRLF after every piece, including the last one. For example, "A" CR
    ''' "B" becomes "A" CRLF "B" CRLF, so a multiline text box shows the line breaks.
    ''' </summary>
    Function SistemaStringaPerEmail(ByVal StringaTMP As String) As String
        Dim CaratteriRimanenti As Integer
        Dim StringaCorretta As String
        Dim Stringhe() As String
        StringaCorretta = ""
        Stringhe = Split(StringaTMP, Chr(13))
        ' UBound is never below 0 here, because Split of an empty string returns one empty piece.
        ' Empty input therefore gives a single CRLF.
        For CaratteriRimanenti = 0 To UBound(Stringhe)
            StringaCorretta = StringaCorretta & Stringhe(CaratteriRimanenti) & Chr(13) & Chr(10)
        Next
        SistemaStringaPerEmail = StringaCorretta
    End Function

End Class
