' Handles part of a configuration form for meal services. SalvaCodiceRiepilogoCucinaWeb mirrors
' the code typed in CodiceRiepilogoCucinaWeb into the Tokens table of a remote SQL Server database
' reached through OleDb, and RiepilogoCucinaWeb_Click opens the matching web address. Six button
' handlers open the shared F_DatiCombo dialog, and they pass the list to edit through the global
' g_RiferimentoCombo. AbilitaDisabilitaCampi ties each meal's controls to its checkbox, and the
' KeyPress handlers keep the room-limit boxes numeric.
Imports System.Data.OleDb

Partial Public Class F_Configurazioni
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Applies to Tokens rows that match g_IDStruttura and have RiepilogoWeb = 1. An empty code
    ''' deletes them. Otherwise the matching rows are updated, or one row is inserted when none
    ''' exist. It overwrites the shared g_Comando.
    ''' </summary>
    Public Sub SalvaCodiceRiepilogoCucinaWeb()

        Dim MyCONNWEBSERVICE As New OleDbConnection
        Dim MyCMD As New OleDbCommand
        Dim MySQLWEBSERVICE As OleDbDataReader = Nothing

        ' Credentials come from the appSettings keys UtenteWebService and PasswordWebService. A
        ' missing key concatenates as an empty string.
        MyCONNWEBSERVICE.ConnectionString = "provider=sqloledb;Data Source=203.0.113.10;Initial Catalog=WebServiceSyderel;User Id=" & Configuration.ConfigurationManager.AppSettings("UtenteWebService") & ";Password=" & Configuration.ConfigurationManager.AppSettings("PasswordWebService") & ";"
        ' The connection is opened for both branches and closed in Finally, also after a failing
        ' step. There is no Catch here, so the failure still goes up to the caller.
        Try
            MyCONNWEBSERVICE.Open()

            ' Only an exactly empty box deletes. Spaces are not trimmed, so a blank-looking code
            ' is saved.
            If CodiceRiepilogoCucinaWeb.Text = "" Then

                g_Comando = "DELETE from Tokens " & _
                            "where IDStruttura = ? and RiepilogoWeb = 1 "


                MyCMD.CommandText = TraduciQueryPerSQL(g_Comando)
                ' Appending "" turns a Nothing global into an empty String before it is bound.
                MyCMD.Parameters.AddWithValue("IDStruttura", g_IDStruttura & "")

                MyCMD.Connection = MyCONNWEBSERVICE
                MyCMD.ExecuteNonQuery()

                MyCMD.Dispose()
            Else
                g_Comando = "Select * from Tokens where IDStruttura = ? and RiepilogoWeb = 1 "

                MyCMD.CommandText = TraduciQueryPerSQL(g_Comando)
                MyCMD.Parameters.AddWithValue("IDStruttura", g_IDStruttura & "")
                MyCMD.Connection = MyCONNWEBSERVICE


                ' The reader is used only for HasRows, to choose between UPDATE and INSERT.
                MySQLWEBSERVICE = MyCMD.ExecuteReader()

                ' The same command object is reused for the write. Clearing drops the SELECT's
                ' IDStruttura value, which would otherwise stay first and shift every positional
                ' value below.
                MyCMD.Parameters.Clear()

                If MySQLWEBSERVICE.HasRows = True Then

                    ' Every column is rewritten, IDStruttura included with its unchanged value, so
                    ' the row ends in the same state whether it was updated or inserted.
                    g_Comando = "UPDATE Tokens SET "
                    g_Comando = g_Comando & "IDStruttura = ?, "
                    g_Comando = g_Comando & "CodiceOspite = Null, "
                    g_Comando = g_Comando & "Token = ?, "
                    g_Comando = g_Comando & "NomeDB = ?, "
                    g_Comando = g_Comando & "Attivo = 1, "
                    g_Comando = g_Comando & "role = 'user', "
                    g_Comando = g_Comando & "staylogin = 1, "
                    g_Comando = g_Comando & "RagioneSociale = ?, "
                    g_Comando = g_Comando & "RiepilogoWeb = 1 "

                    g_Comando = g_Comando & "Where IDStruttura = ? and RiepilogoWeb = 1  "

                    ' OleDb binds ? markers by position, not by name. These five values follow the
                    ' five markers in order, and the fifth, labelled IDStrutturaWhere, feeds the
                    ' WHERE clause.
                    MyCMD.Parameters.AddWithValue("IDStruttura", g_IDStruttura & "")
                    ' The stored token is the structure id followed by the typed code, e.g. id
                    ' "12" and code "AB7" give "12AB7".
                    MyCMD.Parameters.AddWithValue("Token", g_IDStruttura & CodiceRiepilogoCucinaWeb.Text)
                    MyCMD.Parameters.AddWithValue("NomeDB", g_NomeDB & "")
                    MyCMD.Parameters.AddWithValue("RagioneSociale", ConvertiInStringa(g_RagioneSocialeInConfigurazioni) & "")
                    MyCMD.Parameters.AddWithValue("IDStrutturaWhere", g_IDStruttura & "")

                Else
                    g_Comando = "INSERT INTO Tokens (IDStruttura, CodiceOspite, Token, NomeDB, Attivo, role, staylogin, RagioneSociale, RiepilogoWeb)" & _
                                "VALUES (" & _
                                "?, " & _
                                "Null, " & _
                                "?, " & _
                                "?, " & _
                                "1, " & _
                                "'user', " & _
                                "1, " & _
                                "?, " & _
                                "1 " & _
                                ")"

                    ' Four values for the four ? markers in the VALUES list. The other columns are
                    ' literals in the SQL.
                    MyCMD.Parameters.AddWithValue("IDStruttura", g_IDStruttura & "")
                    MyCMD.Parameters.AddWithValue("Token", g_IDStruttura & CodiceRiepilogoCucinaWeb.Text)
                    MyCMD.Parameters.AddWithValue("NomeDB", g_NomeDB & "")
                    MyCMD.Parameters.AddWithValue("RagioneSociale", ConvertiInStringa(g_RagioneSocialeInConfigurazioni) & "")

                End If

                ' The reader must be closed before ExecuteNonQuery, because OleDb rejects a new
                ' command on a connection that still has an open reader.
                MySQLWEBSERVICE.Close()
                MyCMD.CommandText = TraduciQueryPerSQL(g_Comando)
                MyCMD.Connection = MyCONNWEBSERVICE

                MyCMD.ExecuteNonQuery()
                MyCMD.Dispose()

            End If

        Finally
            If MySQLWEBSERVICE IsNot Nothing Then MySQLWEBSERVICE.Close()
            MyCMD.Dispose()
            MyCONNWEBSERVICE.Close()
        End Try
    End Sub

    Private Sub RiepilogoCucinaWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RiepilogoCucinaWeb.Click
        ' Any failure while finding or starting the browser is ignored, so the click then does
        ' nothing visible.
        On Error Resume Next

        ' With no code there is no address to open.
        If CodiceRiepilogoCucinaWeb.Text = "" Then Exit Sub

        ' A non-empty path from ChromeInstallato is started with the address as argument.
        ' Otherwise ApriIndirizzo opens it. The address is the label text followed by the code
        ' alone, without the id prefix used in the token.
        If ChromeInstallato() <> "" Then
            Process.Start(ChromeInstallato(), LabelRiepilogoCucinaWeb.Text & CodiceRiepilogoCucinaWeb.Text)
        Else
            ApriIndirizzo(LabelRiepilogoCucinaWeb.Text & CodiceRiepilogoCucinaWeb.Text)
        End If
        On Error GoTo 0
    End Sub

    Private Sub ConfiguraFasceOrarieColazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraFasceOrarieColazione.Click
        On Error Resume Next
        ' Disposing the default instance makes the next reference to F_DatiCombo create a fresh
        ' form. Errors are ignored when there is nothing to dispose.
        F_DatiCombo.Dispose()
        On Error GoTo 0

        F_DatiCombo.LabelTitolo.Text = "Fasce Orarie Colazione"
        ' g_RiferimentoCombo holds the list key only while the modal dialog is open. It is set
        ' before ShowDialog and reset to empty after it returns.
        g_RiferimentoCombo = "FasceOrarieColazione"
        F_DatiCombo.ShowDialog()
        g_RiferimentoCombo = ""

    End Sub

    Private Sub ConfiguraFasceOrariePranzo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraFasceOrariePranzo.Click
        On Error Resume Next
        F_DatiCombo.Dispose()
        On Error GoTo 0

        F_DatiCombo.LabelTitolo.Text = "Fasce Orarie Pranzo"
        g_RiferimentoCombo = "FasceOrariePranzo"
        F_DatiCombo.ShowDialog()
        g_RiferimentoCombo = ""
    End Sub

    Private Sub ConfiguraFasceOrarieCena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraFasceOrarieCena.Click
        On Error Resume Next
        F_DatiCombo.Dispose()
        On Error GoTo 0

        F_DatiCombo.LabelTitolo.Text = "Fasce Orarie Cena"
        g_RiferimentoCombo = "FasceOrarieCena"
        F_DatiCombo.ShowDialog()
        g_RiferimentoCombo = ""

    End Sub


    Private Sub ConfiguraCampoGenericoColazione_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraCampoGenericoColazione.Click
        On Error Resume Next
        F_DatiCombo.Dispose()
        On Error GoTo 0

        ' The user-chosen field name, trimmed, becomes the dialog title. A blank name falls back
        ' to the fixed title.
        If Trim(NomeCampoGenericoColazione.Text) <> "" Then
            F_DatiCombo.LabelTitolo.Text = Trim(NomeCampoGenericoColazione.Text)
        Else
            F_DatiCombo.LabelTitolo.Text = "Campo Generico Colazione"
        End If

        g_RiferimentoCombo = "CampoGenericoColazione"
        F_DatiCombo.ShowDialog()
        g_RiferimentoCombo = ""

    End Sub
    Private Sub ConfiguraCampoGenericoPranzo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraCampoGenericoPranzo.Click
        On Error Resume Next
        F_DatiCombo.Dispose()
        On Error GoTo 0

        If Trim(NomeCampoGenericoPranzo.Text) <> "" Then
            F_DatiCombo.LabelTitolo.Text = Trim(NomeCampoGenericoPranzo.Text)
        Else
            F_DatiCombo.LabelTitolo.Text = "Campo Generico Pranzo"
        End If


        g_RiferimentoCombo = "CampoGenericoPranzo"
        F_DatiCombo.ShowDialog()
        g_RiferimentoCombo = ""
    End Sub

    Private Sub ConfiguraCampoGenericoCena_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ConfiguraCampoGenericoCena.Click
        On Error Resume Next
        F_DatiCombo.Dispose()
        On Error GoTo 0

        If Trim(NomeCampoGenericoCena.Text) <> "" Then
            F_DatiCombo.LabelTitolo.Text = Trim(NomeCampoGenericoCena.Text)
        Else
            F_DatiCombo.LabelTitolo.Text = "Campo Generico Cena"
        End If

        g_RiferimentoCombo = "CampoGenericoCena"
        F_DatiCombo.ShowDialog()
        g_RiferimentoCombo = ""
    End Sub
    ''' <summary>
    ''' Each checkbox's Checked value is copied to the Enabled state of its button, panel and limit
    ''' or name box, so all three meals are refreshed on every call.
    ''' </summary>
    Public Sub AbilitaDisabilitaCampi()

        ConfiguraFasceOrarieColazione.Enabled = AbilitaFasceOrarieColazione.Checked
        PanelFasceColazione.Enabled = AbilitaFasceOrarieColazione.Checked

        LimiteCamereFasciaOrariaColazione.Enabled = AbilitaFasceOrarieColazione.Checked

        ConfiguraFasceOrariePranzo.Enabled = AbilitaFasceOrariePranzo.Checked
        PanelFascePranzo.Enabled = AbilitaFasceOrariePranzo.Checked

        LimiteCamereFasciaOrariaPranzo.Enabled = AbilitaFasceOrariePranzo.Checked

        ConfiguraFasceOrarieCena.Enabled = AbilitaFasceOrarieCena.Checked
        PanelFasceCena.Enabled = AbilitaFasceOrarieCena.Checked

        LimiteCamereFasciaOrariaCena.Enabled = AbilitaFasceOrarieCena.Checked

        ConfiguraCampoGenericoColazione.Enabled = AbilitaCampoGenericoColazione.Checked
        PanelCampoGenericoColazione.Enabled = AbilitaCampoGenericoColazione.Checked
        NomeCampoGenericoColazione.Enabled = AbilitaCampoGenericoColazione.Checked

        ConfiguraCampoGenericoPranzo.Enabled = AbilitaCampoGenericoPranzo.Checked
        PanelCampoGenericoPranzo.Enabled = AbilitaCampoGenericoPranzo.Checked
        NomeCampoGenericoPranzo.Enabled = AbilitaCampoGenericoPranzo.Checked

        ConfiguraCampoGenericoCena.Enabled = AbilitaCampoGenericoCena.Checked
        PanelCampoGenericoCena.Enabled = AbilitaCampoGenericoCena.Checked
        NomeCampoGenericoCena.Enabled = AbilitaCampoGenericoCena.Checked
    End Sub

    ''' <summary>
    ''' Runs on mouse release, after the click has already toggled Checked. A change made from the
    ''' keyboard does not pass through these handlers.
    ''' </summary>
    Private Sub AbilitaFasceOrarieColazione_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AbilitaFasceOrarieColazione.MouseUp

        AbilitaDisabilitaCampi()
    End Sub

    Private Sub AbilitaFasceOrariePranzo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AbilitaFasceOrariePranzo.MouseUp

        AbilitaDisabilitaCampi()
    End Sub
    Private Sub AbilitaFasceOrarieCena_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AbilitaFasceOrarieCena.MouseUp

        AbilitaDisabilitaCampi()
    End Sub


    Private Sub AbilitaCampoGenericoColazione_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AbilitaCampoGenericoColazione.MouseUp

        AbilitaDisabilitaCampi()
    End Sub
    Private Sub AbilitaCampoGenericoPranzo_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AbilitaCampoGenericoPranzo.MouseUp

        AbilitaDisabilitaCampi()
    End Sub
    Private Sub AbilitaCampoGenericoCena_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AbilitaCampoGenericoCena.MouseUp

        AbilitaDisabilitaCampi()
    End Sub

    ''' <summary>
    ''' Lets through backspace (8), Ctrl+X (24) and the digits "0" to "9" (48 to 57). For example
    ''' "7" is 55 and passes, while "a" is 97 and becomes 0.
    ''' </summary>
    Private Sub LimiteCamereFasciaOrariaColazione_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles LimiteCamereFasciaOrariaColazione.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        Select Case KeyAscii
            Case 8
                'ok

            Case 24  ' Ctrl - x
                'ok

            Case 48 To 57
                'ok

            Case Else
                ' Every other key, including Ctrl+C and Ctrl+V, is replaced by character 0 instead
                ' of the typed one.
                KeyAscii = 0
        End Select
        e.KeyChar = Chr(KeyAscii)
    End Sub


    ''' <summary>
    ''' Same digit-only filter as the breakfast limit box.
    ''' </summary>
    Private Sub LimiteCamereFasciaOrariaPranzo_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles LimiteCamereFasciaOrariaPranzo.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        Select Case KeyAscii
            Case 8
                'ok

            Case 24  ' Ctrl - x
                'ok

            Case 48 To 57
                'ok

            Case Else
                KeyAscii = 0
        End Select
        e.KeyChar = Chr(KeyAscii)
    End Sub

    ''' <summary>
    ''' Same digit-only filter as the breakfast limit box.
    ''' </summary>
    Private Sub LimiteCamereFasciaOrariaCena_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles LimiteCamereFasciaOrariaCena.KeyPress
        Dim KeyAscii As Short = CShort(Asc(e.KeyChar))
        Select Case KeyAscii
            Case 8
                'ok

            Case 24  ' Ctrl - x
                'ok

            Case 48 To 57
                'ok

            Case Else
                KeyAscii = 0
        End Select
        e.KeyChar = Chr(KeyAscii)
    End Sub



End Class
