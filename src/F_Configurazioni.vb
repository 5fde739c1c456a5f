' Configuration form for a facility's data: Load fills printers and saved settings, shows a web
' link built from g_IDStruttura and clears the Modificato flag. The Chiudi button closes directly
' when Modificato is False. Otherwise VerificaModificato asks whether to save, runs
' SalvaConfigurazione_Click and reads the RegistrazioneCompletata flag it leaves behind.
' ControllaCampi holds the field rules and stops at the first broken one. Every close ends in
' FormClosing, which runs CaricaParametri.
Partial Public Class F_Configurazioni
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns True when the form may close: either the save completed or the user declined to
    ''' save. It returns False on Cancel or on a failed save, and the caller then keeps the form
    ''' open.
    ''' </summary>
    Function VerificaModificato() As Boolean

        VerificaModificato = False
        ' The button flags add up as OkCancel (1) plus AbortRetryIgnore (2), which gives 3, the
        ' value of YesNoCancel. So the box shows Yes, No and Cancel, matching the three cases
        ' below.
        Select Case MsgBox("Salvare le modifiche apportate?", MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.Question)

            Case MsgBoxResult.Yes
                ' The flag is cleared before the save call, so only a True written during that
                ' call counts as success. A value left over from an earlier save cannot be
                ' mistaken for this one.
                RegistrazioneCompletata = False
                Call SalvaConfigurazione_Click("", AcceptButton)

                If RegistrazioneCompletata Then
                    VerificaModificato = True
                Else
                    VerificaModificato = False
                    Exit Function
                End If

            Case MsgBoxResult.No
                VerificaModificato = True
            Case MsgBoxResult.Cancel
                Exit Function
        End Select


    End Function

    ''' <summary>
    ''' Checks run in a fixed order and stop at the first failure. Each failure shows its message
    ''' and puts focus on the offending control. The result starts as True and only an explicit
    ''' failure sets it to False.
    ''' </summary>
    Function ControllaCampi() As Boolean

        ' Under Resume Next, a runtime error in a check skips that statement. The result then
        ' stays True for that check.
        On Error Resume Next

        'VERIFICHE CONGRUITA'
        ControllaCampi = True

        If Trim(RagioneSociale.Text) = "" Then
            MsgBox("Attenzione, la ragione sociale è obbligatoria.", MsgBoxStyle.Critical)
            ControllaCampi = False
            RagioneSociale.Focus()
            Exit Function
        End If

        If Trim(Indirizzo.Text) = "" Then
            MsgBox("Attenzione, l'indirizzo è obbligatorio.", MsgBoxStyle.Critical)
            ControllaCampi = False
            Indirizzo.Focus()
            Exit Function
        End If

        If Trim(Cap.Text) = "" Then
            MsgBox("Attenzione, il cap è obbligatorio.", MsgBoxStyle.Critical)
            ControllaCampi = False
            Cap.Focus()
            Exit Function
        End If

        If Trim(Comune.Text) = "" Then
            MsgBox("Attenzione, il comune è obbligatorio.", MsgBoxStyle.Critical)
            ControllaCampi = False
            Comune.Focus()
            Exit Function
        End If

        ' Or does not short-circuit, so ControllaCorrettezzaProvincia runs even when the text is
        ' empty or its length is wrong. Only exactly two characters that also pass that check are
        ' accepted, e.g. "RM".
        If Trim(Provincia.Text) = "" Or Provincia.TextLength <> 2 Or ControllaCorrettezzaProvincia(Provincia.Text) = False Then
            MsgBox("Attenzione, inserire correttamente la provincia (es. RM).", MsgBoxStyle.Critical)
            ControllaCampi = False
            Provincia.Focus()
            Exit Function
        End If

        If Trim(PIva.Text) = "" Then
            MsgBox("Attenzione, la partita iva è obbligatoria.", MsgBoxStyle.Critical)
            ControllaCampi = False
            PIva.Focus()
            Exit Function
        End If

        If CodiceRiepilogoCucinaWeb.Text <> "" Then
            ' An empty code is allowed, but 1 to 3 characters are rejected. This text is not
            ' trimmed, so spaces count toward the four, unlike the password check below.
            If CodiceRiepilogoCucinaWeb.Text.Length <= 3 Then
                MsgBox("Attenzione, il codice per il riepilogo cucina web non può esser inferiore a 4 caratteri!", MsgBoxStyle.Critical)
                ControllaCampi = False
                CodiceRiepilogoCucinaWeb.Focus()
                Exit Function
            End If
        End If


        If Trim(PasswordUtenteMasterApp.Text) <> "" Then
            If Trim(PasswordUtenteMasterApp.Text).Length <= 3 Then
                MsgBox("Attenzione, la password utente Master per l'app non può esser inferiore a 4 caratteri!", MsgBoxStyle.Critical)
                ControllaCampi = False
                PasswordUtenteMasterApp.Focus()
                Exit Function
            End If
        End If

        If AbilitaFasceOrarieColazione.Checked = True Then

            ' Val returns 0 for empty or non-numeric text. For example "abc" fails, while "5
            ' camere" reads as 5 and passes.
            If Val(LimiteCamereFasciaOrariaColazione.Text) = 0 Then
                MsgBox("Attenzione, inserire il limite di camere!", MsgBoxStyle.Critical)
                ControllaCampi = False
                LimiteCamereFasciaOrariaColazione.Focus()
                Exit Function
            End If

        End If

        If AbilitaFasceOrariePranzo.Checked = True Then

            If Val(LimiteCamereFasciaOrariaPranzo.Text) = 0 Then
                MsgBox("Attenzione, inserire il limite di camere!", MsgBoxStyle.Critical)
                ControllaCampi = False
                LimiteCamereFasciaOrariaPranzo.Focus()
                Exit Function
            End If

        End If

        If AbilitaFasceOrarieCena.Checked = True Then

            If Val(LimiteCamereFasciaOrariaCena.Text) = 0 Then
                MsgBox("Attenzione, inserire il limite di camere!", MsgBoxStyle.Critical)
                ControllaCampi = False
                LimiteCamereFasciaOrariaCena.Focus()
                Exit Function
            End If

        End If

        ' The name is required only while its checkbox is ticked. Whitespace alone counts as empty
        ' because of Trim.
        If AbilitaCampoGenericoColazione.Checked = True Then

            If Trim(NomeCampoGenericoColazione.Text) = "" Then
                MsgBox("Attenzione, inserire il nome del campo generico!", MsgBoxStyle.Critical)
                ControllaCampi = False
                NomeCampoGenericoColazione.Focus()
                Exit Function
            End If

        End If

        If AbilitaCampoGenericoPranzo.Checked = True Then

            If Trim(NomeCampoGenericoPranzo.Text) = "" Then
                MsgBox("Attenzione, inserire il nome del campo generico!", MsgBoxStyle.Critical)
                ControllaCampi = False
                NomeCampoGenericoPranzo.Focus()
                Exit Function
            End If

        End If

        If AbilitaCampoGenericoCena.Checked = True Then

            If Trim(NomeCampoGenericoCena.Text) = "" Then
                MsgBox("Attenzione, inserire il nome del campo generico!", MsgBoxStyle.Critical)
                ControllaCampi = False
                NomeCampoGenericoCena.Focus()
                Exit Function
            End If

        End If

        ' Restores normal error handling before returning.
        On Error GoTo 0

    End Function

    Private Sub F_Configurazioni_FormClosing(ByVal sender As Object,
                                             ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        ' This runs on every close, whether or not the changes were saved.
        Call CaricaParametri()

    End Sub

    Private Sub F_Configurazioni_Load(ByVal sender As Object,
                                      ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = "SydeRel" + Space(4) + "-" + Space(4) + "Configurazioni"
        Call CaricaStampanti()
        Call CaricaConfigurazioni()
        Me.LabelRiepilogoCucinaWeb.Text = "menu.hotelapp.example/riepilogo/" + g_IDStruttura + "/"
        ' Cleared after loading, so the form starts unmodified even if filling the controls set
        ' the flag.
        Modificato = False

    End Sub

    Private Sub Chiudi_Click(ByVal sender As System.Object,
                             ByVal e As System.EventArgs) Handles Chiudi.Click

        If Modificato Then
            ' Closing is aborted when VerificaModificato reports a cancel or a failed save.
            ' Me.Close then raises FormClosing.
            If VerificaModificato() = False Then
                Exit Sub
            End If
        End If
        Me.Close()

    End Sub

End Class
