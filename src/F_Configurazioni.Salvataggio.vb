Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.IO

Partial Public Class F_Configurazioni
    Inherits System.Windows.Forms.Form

#Region "Controllo Campi"

    ''' <summary>
    ''' Saves the form in a fixed order: validation, removal of extra rows, the image, the
    ''' configuration row, the master password in the user database, the kitchen summary code and
    ''' the POS printer. Nothing here catches exceptions, so a failure at any step keeps the earlier
    ''' steps and skips the flags and the confirmation at the end.
    ''' </summary>
    Private Sub SalvaConfigurazione_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SalvaConfigurazione.Click

        ' CMD_SEL first checks whether row 1 exists, and is then reused to run the UPDATE or
        ' INSERT built below.
        Dim CMD_SEL As New OleDbCommand
        Dim CMD_INS_DEL As New OleDbCommand
        Dim REC As OleDbDataReader

        ' When ControllaCampi returns False the handler stops before any file or database change,
        ' and before the cursor is switched.
        If Not ControllaCampi() Then Exit Sub

        Cursor = Cursors.WaitCursor

        ' Removes a leftover temporary bitmap from the shared folder before SalvaImmagine runs.
        If File.Exists(g_CartellaCondivisa & "\immagineTMP.bmp") Then File.Delete(g_CartellaCondivisa & "\immagineTMP.bmp")

        ' Deletes every configuration row except the one with indice 1, so at most one row is
        ' left. If there was no row 1, the table is now empty and the INSERT branch below runs.
        g_Comando = "DELETE from TabellaConfigurazioni where indice <> 1"
        CMD_INS_DEL.CommandText = g_Comando
        CMD_INS_DEL.Connection = ConnessioneDB
        CMD_INS_DEL.ExecuteNonQuery()
        CMD_INS_DEL.Dispose()

        SalvaImmagine()

        ' The reader is used only for HasRows, which picks between updating row 1 and inserting a
        ' new row.
        g_Comando = "Select Indice from TabellaConfigurazioni where indice = 1 "
        CMD_SEL.CommandText = TraduciQueryPerSQL(g_Comando)
        CMD_SEL.Connection = ConnessioneDB
        REC = CMD_SEL.ExecuteReader

        If REC.HasRows Then
            ' The UPDATE has no WHERE clause. After the delete above, the only row it can reach is
            ' the one with indice 1.
            g_Comando = "UPDATE TabellaConfigurazioni SET "
            ' Text fields are trimmed, passed through ConvertiInStringa and wrapped in single
            ' quotes inside the SQL text itself. Only the user-database procedure in this file
            ' binds parameters.
            g_Comando = g_Comando & "RagioneSociale = '" & ConvertiInStringa(Trim(RagioneSociale.Text)) & "', "
            g_Comando = g_Comando & "Indirizzo = '" & ConvertiInStringa(Trim(Indirizzo.Text)) & "', "
            g_Comando = g_Comando & "Cap = '" & ConvertiInStringa(Trim(Cap.Text)) & "', "
            g_Comando = g_Comando & "Comune = '" & ConvertiInStringa(Trim(Comune.Text)) & "', "
            g_Comando = g_Comando & "Provincia = '" & ConvertiInStringa(Trim(Provincia.Text)) & "', "
            g_Comando = g_Comando & "PartitaIva = '" & ConvertiInStringa(Trim(PIva.Text)) & "', "
            g_Comando = g_Comando & "CodiceFiscale = '" & ConvertiInStringa(Trim(CodiceFiscale.Text)) & "',"
            ' Boolean.GetHashCode yields 1 for True and 0 for False, so each check box is written
            ' as an unquoted 1 or 0.
            g_Comando = g_Comando & "AbilitaLimiteOrario = " & AbilitaLimiteOrario.Checked.GetHashCode & ","
            g_Comando = g_Comando & "LimiteOrario = '" & ConvertiInStringa(Trim(LimiteOrario.Text)) & "',"
            g_Comando = g_Comando & "MessaggioStampaCodiciAccessoApp = '" & ConvertiInStringa(Trim(MessaggioStampaCodiciAccessoApp.Text)) & "',"
            g_Comando = g_Comando & "DisabilitaGestioneColazioni = " & DisabilitaGestioneColazioni.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "TestoEmail = '" & ConvertiInStringa(Trim(TestoEmail.Text)) & "', "
            g_Comando = g_Comando & "CodiceRiepilogoCucinaWeb = '" & ConvertiInStringa(Trim(CodiceRiepilogoCucinaWeb.Text)) & "', "
            g_Comando = g_Comando & "AbilitaFasceOrarieColazione = " & AbilitaFasceOrarieColazione.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "AbilitaFasceOrariePranzo = " & AbilitaFasceOrariePranzo.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "AbilitaFasceOrarieCena = " & AbilitaFasceOrarieCena.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "SceltaObbligatoriaFasciaOrariaColazione = " & SceltaObbligatoriaFasciaOrariaColazione.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "SceltaObbligatoriaFasciaOrariaPranzo = " & SceltaObbligatoriaFasciaOrariaPranzo.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "SceltaObbligatoriaFasciaOrariaCena = " & SceltaObbligatoriaFasciaOrariaCena.Checked.GetHashCode & ", "
            ' Val reads the leading number of the text and gives 0 for empty or non-numeric input.
            ' For example, "12abc" becomes 12 and "" becomes 0, so this column always receives a
            ' number.
            g_Comando = g_Comando & "LimiteCamereFasciaOrariaColazione = " & Val(LimiteCamereFasciaOrariaColazione.Text) & ", "
            g_Comando = g_Comando & "LimiteCamereFasciaOrariaPranzo = " & Val(LimiteCamereFasciaOrariaPranzo.Text) & ", "
            g_Comando = g_Comando & "LimiteCamereFasciaOrariaCena = " & Val(LimiteCamereFasciaOrariaCena.Text) & ", "
            g_Comando = g_Comando & "AbilitaCampoGenericoColazione = " & AbilitaCampoGenericoColazione.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "AbilitaCampoGenericoPranzo = " & AbilitaCampoGenericoPranzo.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "AbilitaCampoGenericoCena = " & AbilitaCampoGenericoCena.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "SceltaObbligatoriaCampoGenericoColazione = " & SceltaObbligatoriaCampoGenericoColazione.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "SceltaObbligatoriaCampoGenericoPranzo = " & SceltaObbligatoriaCampoGenericoPranzo.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "SceltaObbligatoriaCampoGenericoCena = " & SceltaObbligatoriaCampoGenericoCena.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "NomeCampoGenericoColazione = '" & ConvertiInStringa(Trim(NomeCampoGenericoColazione.Text)) & "', "
            g_Comando = g_Comando & "NomeCampoGenericoPranzo = '" & ConvertiInStringa(Trim(NomeCampoGenericoPranzo.Text)) & "', "
            g_Comando = g_Comando & "NomeCampoGenericoCena = '" & ConvertiInStringa(Trim(NomeCampoGenericoCena.Text)) & "', "
            g_Comando = g_Comando & "PasswordUtenteMasterApp = '" & ConvertiInStringa(Trim(PasswordUtenteMasterApp.Text)) & "', "
            ' The last assignment has no trailing comma, which keeps the SET list valid.
            g_Comando = g_Comando & "NoLimiteQuantitaColazione = " & NoLimiteQuantitaColazione.Checked.GetHashCode & " "

        Else
            ' The column list and the VALUES list below must keep the same order and count. The
            ' values use the same conversions as the UPDATE branch.
            g_Comando = "INSERT INTO TabellaConfigurazioni " &
                        "(RagioneSociale, Indirizzo, Cap, Comune, Provincia, PartitaIva, CodiceFiscale, AbilitaLimiteOrario, LimiteOrario, MessaggioStampaCodiciAccessoApp, DisabilitaGestioneColazioni, TestoEmail, CodiceRiepilogoCucinaWeb, AbilitaFasceOrarieColazione, AbilitaFasceOrariePranzo, AbilitaFasceOrarieCena, SceltaObbligatoriaFasciaOrariaColazione, SceltaObbligatoriaFasciaOrariaPranzo, SceltaObbligatoriaFasciaOrariaCena, LimiteCamereFasciaOrariaColazione, LimiteCamereFasciaOrariaPranzo, LimiteCamereFasciaOrariaCena, AbilitaCampoGenericoColazione, AbilitaCampoGenericoPranzo, AbilitaCampoGenericoCena, SceltaObbligatoriaCampoGenericoColazione, SceltaObbligatoriaCampoGenericoPranzo, SceltaObbligatoriaCampoGenericoCena, NomeCampoGenericoColazione, NomeCampoGenericoPranzo, NomeCampoGenericoCena, PasswordUtenteMasterApp, NoLimiteQuantitaColazione)"
            g_Comando = g_Comando & "VALUES ("
            g_Comando = g_Comando & "'" & ConvertiInStringa(Trim(RagioneSociale.Text)) & "',"
            g_Comando = g_Comando & "'" & ConvertiInStringa(Trim(Indirizzo.Text)) & "',"
            g_Comando = g_Comando & "'" & ConvertiInStringa(Trim(Cap.Text)) & "',"
            g_Comando = g_Comando & "'" & ConvertiInStringa(Trim(Comune.Text)) & "',"
            g_Comando = g_Comando & "'" & ConvertiInStringa(Trim(Provincia.Text)) & "',"
            g_Comando = g_Comando & "'" & ConvertiInStringa(Trim(PIva.Text)) & "',"
            g_Comando = g_Comando & "'" & ConvertiInStringa(Trim(CodiceFiscale.Text)) & "',"
            g_Comando = g_Comando & "" & AbilitaLimiteOrario.Checked.GetHashCode & ","
            g_Comando = g_Comando & "'" & ConvertiInStringa(Trim(LimiteOrario.Text)) & "',"
            g_Comando = g_Comando & "'" & ConvertiInStringa(Trim(MessaggioStampaCodiciAccessoApp.Text)) & "',"
            g_Comando = g_Comando & "" & DisabilitaGestioneColazioni.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "'" & ConvertiInStringa(Trim(TestoEmail.Text)) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(Trim(CodiceRiepilogoCucinaWeb.Text)) & "', "
            g_Comando = g_Comando & "" & AbilitaFasceOrarieColazione.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "" & AbilitaFasceOrariePranzo.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "" & AbilitaFasceOrarieCena.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "" & SceltaObbligatoriaFasciaOrariaColazione.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "" & SceltaObbligatoriaFasciaOrariaPranzo.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "" & SceltaObbligatoriaFasciaOrariaCena.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "" & Val(LimiteCamereFasciaOrariaColazione.Text) & ", "
            g_Comando = g_Comando & "" & Val(LimiteCamereFasciaOrariaPranzo.Text) & ", "
            g_Comando = g_Comando & "" & Val(LimiteCamereFasciaOrariaCena.Text) & ", "
            g_Comando = g_Comando & "" & AbilitaCampoGenericoColazione.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "" & AbilitaCampoGenericoPranzo.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "" & AbilitaCampoGenericoCena.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "" & SceltaObbligatoriaCampoGenericoColazione.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "" & SceltaObbligatoriaCampoGenericoPranzo.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "" & SceltaObbligatoriaCampoGenericoCena.Checked.GetHashCode & ", "
            g_Comando = g_Comando & "'" & ConvertiInStringa(Trim(NomeCampoGenericoColazione.Text)) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(Trim(NomeCampoGenericoPranzo.Text)) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(Trim(NomeCampoGenericoCena.Text)) & "', "
            g_Comando = g_Comando & "'" & ConvertiInStringa(Trim(PasswordUtenteMasterApp.Text)) & "', "
            g_Comando = g_Comando & "" & NoLimiteQuantitaColazione.Checked.GetHashCode & " "
            g_Comando = g_Comando & ")"
        End If

        ' The reader must be closed before the same connection runs another command through
        ' CMD_SEL.
        REC.Close()

        ' TraduciQueryPerSQL is applied to whichever statement the branch above built, and the
        ' result runs as a non-query.
        CMD_SEL.CommandText = TraduciQueryPerSQL(g_Comando)
        CMD_SEL.Connection = ConnessioneDB
        CMD_SEL.ExecuteNonQuery()
        CMD_SEL.Dispose()

        ' The master password is also written to a separate user database, through a connection
        ' that SalvaPasswordUtenteMasterInDBUtenti opens itself.
        SalvaPasswordUtenteMasterInDBUtenti()
        SalvaCodiceRiepilogoCucinaWeb()

        ' The chosen printer name goes to the INI parameters file, not to the database. It can be
        ' the empty first entry added by CaricaStampanti.
        ScriviSuIni(g_PercorsoFileIniParametri, "Parametri", "StampantePOS", StampantePerComande.Text, False)

        ' These flags are set only when every step above finished without an exception.
        ' g_AggiornaTuttoInHome and g_ConfigurazioniModificate are global, so the change is
        ' visible outside this form.
        RegistrazioneCompletata = True
        Modificato = False
        g_AggiornaTuttoInHome = True
        g_ConfigurazioniModificate = True

        Cursor = Cursors.Default

        F_MsgBox.ShowDialog()

    End Sub

    ''' <summary>
    ''' Clears the preview and puts the fixed text "CancellaImmagine" in PercorsoImmagine where a
    ''' file path would go. It also marks the form as modified.
    ''' </summary>
    Private Sub CancellaImmagine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles CancellaImmagine.Click
        LogoAzienda.Image = Nothing
        PercorsoImmagine.Text = "CancellaImmagine"
        Modificato = True
    End Sub

    ''' <summary>
    ''' Accepts an image only if it passes two checks, resolution first and then file size. A
    ''' rejected file leaves the preview, the path and Modificato unchanged.
    ''' </summary>
    Private Sub SelezionaImmagine_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles SelezionaImmagine.Click
        Dim DimensioneImmagine As Double
        Dim FInfo As System.IO.FileInfo
        Dim bm As System.Drawing.Image

        OpenFileDialog1.Filter = "File immagine|*.bmp;*.jpg;*.png|Tutti i file|*.*"""
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.Title = "Seleziona immagine per intestazione stampe ..."
        OpenFileDialog1.InitialDirectory = System.Environment.GetFolderPath(Environment.SpecialFolder.Desktop)

        If OpenFileDialog1.ShowDialog = DialogResult.OK Then

            ' The image is loaded here only to read its dimensions. The preview is loaded again
            ' from the path through ImageLocation.
            bm = Drawing.Image.FromFile(OpenFileDialog1.FileName)

            ' Either side over its limit rejects the file: 4200 × 2000 fails on width and 3000 ×
            ' 3200 fails on height, while exactly 4000 × 3000 passes.
            If bm.Width > 4000 Or bm.Height > 3000 Then
                MsgBox("Risoluzione immagine troppo grande!", vbCritical)
                Exit Sub
            End If

            FInfo = New System.IO.FileInfo(OpenFileDialog1.FileName)

            ' Converts bytes to mebibytes. A file of 6,291,456 bytes gives 6.0 and is rejected,
            ' while exactly 5,242,880 bytes gives 5.0 and is accepted, because the test is
            ' strictly greater.
            DimensioneImmagine = (FInfo.Length / 1024) / 1024

            If DimensioneImmagine > 5 Then
                MsgBox("File immagine troppo grande!", vbCritical)
                Exit Sub
            End If

            LogoAzienda.ImageLocation = OpenFileDialog1.FileName
            PercorsoImmagine.Text = OpenFileDialog1.FileName
            Modificato = True
        End If
    End Sub

#Region "Modificato"
    Private Sub IDStruttura_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Modificato = True
    End Sub

    Private Sub RagioneSociale_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RagioneSociale.TextChanged
        Modificato = True
    End Sub

    Private Sub Indirizzo_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Indirizzo.TextChanged
        Modificato = True
    End Sub

    Private Sub Cap_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Cap.TextChanged
        Modificato = True
    End Sub

    Private Sub Comune_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Comune.TextChanged
        Modificato = True
    End Sub

    Private Sub Provincia_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Provincia.TextChanged
        Modificato = True
    End Sub

    Private Sub PIva_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles PIva.TextChanged
        Modificato = True
    End Sub

    Private Sub CodiceFiscale_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CodiceFiscale.TextChanged
        Modificato = True
    End Sub

    ''' <summary>
    ''' Only enables the time-limit combo. Modificato is set by the MouseUp handler instead, so
    ''' setting Checked from code does not mark the form as modified.
    ''' </summary>
    Private Sub AbilitaLimiteOrario_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AbilitaLimiteOrario.CheckedChanged
        LimiteOrario.Enabled = AbilitaLimiteOrario.Checked
    End Sub

    Private Sub LimiteOrario_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles LimiteOrario.SelectedIndexChanged
        Modificato = True
    End Sub

    ''' <summary>
    ''' Raised by a mouse click on the box. It is not raised when Checked changes in code or from
    ''' the keyboard.
    ''' </summary>
    Private Sub AbilitaLimiteOrario_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AbilitaLimiteOrario.MouseUp
        Modificato = True
    End Sub

    ''' <summary>
    ''' Fills the printer combo with an empty first item, so the saved name can be blank, followed
    ''' by each installed printer in the order the system reports. Items are not cleared first, so a
    ''' second call would add the list again.
    ''' </summary>
    Public Sub CaricaStampanti()
        Dim pts As New PageSettings()
        Dim StampantiInstallate As PrinterSettings.StringCollection
        Dim i As Integer

        StampantiInstallate = PrinterSettings.InstalledPrinters

        StampantePerComande.Items.Add("")

        For i = 0 To StampantiInstallate.Count - 1
            StampantePerComande.Items.Add(StampantiInstallate(i))
        Next
    End Sub

    Private Sub DisabilitaGestioneColazioni_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles DisabilitaGestioneColazioni.MouseUp
        Modificato = True
    End Sub

    Private Sub TestoEmail_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TestoEmail.TextChanged
        Modificato = True
    End Sub

    ''' <summary>
    ''' The %Denominazione%, %CodiceOspite% and %RagioneSociale% tokens stay literal, but
    ''' g_IDStruttura is concatenated now, so the template holds the current ID as fixed text.
    ''' Assigning Text raises TextChanged, which marks the form as modified.
    ''' </summary>
    Private Sub ReimpostaTestoPredefinito_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles ReimpostaTestoPredefinito.LinkClicked
        TestoEmail.Text = "Gentile %Denominazione%," & vbCrLf & "la ringraziamo per aver prenotato presso la nostra struttura." & vbCrLf & vbCrLf & "La informiamo che da questo momento può scaricare l'applicazione ""SydeRel"" con la quale farà la sua scelta giornaliera del menù per tutta la durata del suo soggiorno." & vbCrLf & vbCrLf & "Credenziali di accesso ""SydeRel"":" & vbCrLf & vbCrLf & "Codice Hotel: " & g_IDStruttura & vbCrLf & "Codice Ospite: %CodiceOspite%" & vbCrLf & vbCrLf & """SydeRel"" è disponibile su Apple Store e Play Store" & vbCrLf & vbCrLf & "Saluti" & vbCrLf & "%RagioneSociale%"
    End Sub
#End Region

#End Region

#Region "Tasti"

    ''' <summary>
    ''' Lets through backspace (8), Ctrl+X (24), digits and unaccented ASCII letters. Any other key
    ''' becomes Chr(0), which discards it, so typing "-" (45) or "è" leaves the text unchanged.
    ''' </summary>
    Private Sub CodiceRiepilogoCucinaWeb_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles CodiceRiepilogoCucinaWeb.KeyPress
        Select Case Asc(e.KeyChar)
            Case 8, 24
            Case 48 To 57, 65 To 90, 97 To 122
            Case Else
                e.KeyChar = Chr(0)
        End Select
    End Sub

    Private Sub CodiceRiepilogoCucinaWeb_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CodiceRiepilogoCucinaWeb.TextChanged
        Modificato = True
    End Sub

#End Region

    ''' <summary>
    ''' Writes the master app password to TabellaUtenti in a separate user database, for the row
    ''' that matches this structure, database name and user. The local ConnessioneDB hides the
    ''' shared connection of the same name, so this procedure opens and closes its own. If no row
    ''' matches, the update changes nothing and raises no error.
    ''' </summary>
    Public Sub SalvaPasswordUtenteMasterInDBUtenti()
        Dim CMD_INS As New OleDbCommand
        Dim ConnessioneDB As New OleDb.OleDbConnection

        ' The login name and password come from the application settings keys
        ' UtenteDBUtentiConfigurazioni and PasswordDBUtentiConfigurazioni. A missing key yields
        ' Nothing, which leaves the value after the equals sign empty.
        ConnessioneDB.ConnectionString = _
                           "provider=sqloledb;" & _
                           "Data Source=203.0.113.10;" & _
                           "Initial Catalog=DBUtentiSyderel;" & _
                           "User Id=" & Configuration.ConfigurationManager.AppSettings("UtenteDBUtentiConfigurazioni") & ";" & _
                           "Password=" & Configuration.ConfigurationManager.AppSettings("PasswordDBUtentiConfigurazioni") & ";"

        ConnessioneDB.Open()

        g_Comando = "UPDATE TabellaUtenti SET "
        ' The password goes into the SQL text as a quoted literal, while the three WHERE values
        ' are bound as parameters.
        g_Comando = g_Comando & "PasswordUtenteMasterApp = '" & ConvertiInStringa(Trim(PasswordUtenteMasterApp.Text)) & "' "
        g_Comando = g_Comando & "Where IDStruttura = ? and NomeDatabase = ? and UserName = ? "

        CMD_INS.CommandText = TraduciQueryPerSQL(g_Comando)
        CMD_INS.Connection = ConnessioneDB
        ' OleDb binds ? markers by position, not by name, so these three must be added in the same
        ' order as the markers. Appending "" turns a Nothing value into an empty string.
        CMD_INS.Parameters.AddWithValue("@IDStruttura", g_IDStruttura & "")
        CMD_INS.Parameters.AddWithValue("@NomeDatabase", g_NomeDB & "")
        CMD_INS.Parameters.AddWithValue("@UserName", g_Utente & "")
        CMD_INS.ExecuteNonQuery()
        CMD_INS.Dispose()

        ConnessioneDB.Close()
    End Sub

End Class
