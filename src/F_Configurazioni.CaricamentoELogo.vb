' Loads the single settings row from TabellaConfigurazioni into the form's controls, and keeps the
' company logo as a byte blob in TabellaLogoAzienda. CaricaConfigurazioni fills the text boxes and
' check boxes, gets the POS printer name from the ini file, shows the stored logo through
' CaricaImmagine and then calls AbilitaDisabilitaCampi. PercorsoImmagine.Text tells SalvaImmagine
' what to do: the marker "CancellaImmagine" (or an empty picture box) deletes the logo, an empty
' string leaves it unchanged, and any other text is the path of a new image file. SalvaImmagine
' reads that file into a buffer, clears the old rows through CancellaImmagineDB and inserts one
' new row, and CaricaImmagine shows the first row it reads. CaricaConfigurazioni and
' CancellaImmagineDB run on the shared ConnessioneDB and overwrite the shared g_Comando string,
' while the two logo methods each open and dispose their own connection built from
' g_StringaConnessioneDatabase.
Imports System.IO ' da mettere per gestire i salvataggi su file
Imports System
Imports System.Data.OleDb
Imports System.Drawing.Bitmap
Imports System.Windows.Forms
Imports System.Drawing.Graphics
Imports System.Drawing.Drawing2D

Partial Public Class F_Configurazioni
    Inherits System.Windows.Forms.Form

    Public Sub CaricaConfigurazioni()
        Dim Comando As New OleDbCommand
        Dim Reader As OleDbDataReader

        ' Only the row with indice = 1 is read, and g_Comando is shared, so whatever it held
        ' before is replaced here.
        g_Comando = "Select * from TabellaConfigurazioni where indice = 1 "
        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        ' ConnessioneDB must already be open, because this method never opens it.
        Reader = Comando.ExecuteReader

        ' If the row is missing, every control keeps its current value, but the printer name, logo
        ' and field enabling below still run.
        If Reader.HasRows Then
            Reader.Read()
            ' The columns from RagioneSociale to LimiteOrario are read without a NULL check,
            ' unlike the columns further down.
            RagioneSociale.Text = Reader("RagioneSociale")
            Indirizzo.Text = Reader("Indirizzo")
            Cap.Text = Reader("Cap")
            Comune.Text = Reader("Comune")
            Provincia.Text = Reader("Provincia")
            PIva.Text = Reader("PartitaIva")
            CodiceFiscale.Text = Reader("CodiceFiscale")
            AbilitaLimiteOrario.Checked = Converti10(Reader("AbilitaLimiteOrario"))
            LimiteOrario.Text = Reader("LimiteOrario")

            ' Each optional column below follows the same rule: a NULL gives empty text for a text
            ' box and False for a check box.
            If Not IsDBNull(Reader("MessaggioStampaCodiciAccessoApp")) Then
                MessaggioStampaCodiciAccessoApp.Text = Reader("MessaggioStampaCodiciAccessoApp")
            Else
                MessaggioStampaCodiciAccessoApp.Text = ""
            End If

            If Not IsDBNull(Reader("DisabilitaGestioneColazioni")) Then
                DisabilitaGestioneColazioni.Checked = Converti10(Reader("DisabilitaGestioneColazioni"))
            Else
                DisabilitaGestioneColazioni.Checked = False
            End If

            If Not IsDBNull(Reader("TestoEmail")) Then
                TestoEmail.Text = Reader("TestoEmail")
            Else
                TestoEmail.Text = ""
            End If

            If Not IsDBNull(Reader("CodiceRiepilogoCucinaWeb")) Then
                CodiceRiepilogoCucinaWeb.Text = Reader("CodiceRiepilogoCucinaWeb")
            Else
                CodiceRiepilogoCucinaWeb.Text = ""
            End If

            If Not IsDBNull(Reader("AbilitaFasceOrarieColazione")) Then
                AbilitaFasceOrarieColazione.Checked = Converti10(Reader("AbilitaFasceOrarieColazione"))
            Else
                AbilitaFasceOrarieColazione.Checked = False
            End If

            If Not IsDBNull(Reader("AbilitaFasceOrariePranzo")) Then
                AbilitaFasceOrariePranzo.Checked = Converti10(Reader("AbilitaFasceOrariePranzo"))
            Else
                AbilitaFasceOrariePranzo.Checked = False
            End If

            If Not IsDBNull(Reader("AbilitaFasceOrarieCena")) Then
                AbilitaFasceOrarieCena.Checked = Converti10(Reader("AbilitaFasceOrarieCena"))
            Else
                AbilitaFasceOrarieCena.Checked = False
            End If

            If Not IsDBNull(Reader("SceltaObbligatoriaFasciaOrariaColazione")) Then
                SceltaObbligatoriaFasciaOrariaColazione.Checked = Converti10(Reader("SceltaObbligatoriaFasciaOrariaColazione"))
            Else
                SceltaObbligatoriaFasciaOrariaColazione.Checked = False
            End If

            If Not IsDBNull(Reader("SceltaObbligatoriaFasciaOrariaPranzo")) Then
                SceltaObbligatoriaFasciaOrariaPranzo.Checked = Converti10(Reader("SceltaObbligatoriaFasciaOrariaPranzo"))
            Else
                SceltaObbligatoriaFasciaOrariaPranzo.Checked = False
            End If

            If Not IsDBNull(Reader("SceltaObbligatoriaFasciaOrariaCena")) Then
                SceltaObbligatoriaFasciaOrariaCena.Checked = Converti10(Reader("SceltaObbligatoriaFasciaOrariaCena"))
            Else
                SceltaObbligatoriaFasciaOrariaCena.Checked = False
            End If


            If Not IsDBNull(Reader("LimiteCamereFasciaOrariaColazione")) Then
                LimiteCamereFasciaOrariaColazione.Text = Reader("LimiteCamereFasciaOrariaColazione")
            Else
                LimiteCamereFasciaOrariaColazione.Text = ""
            End If

            If Not IsDBNull(Reader("LimiteCamereFasciaOrariaPranzo")) Then
                LimiteCamereFasciaOrariaPranzo.Text = Reader("LimiteCamereFasciaOrariaPranzo")
            Else
                LimiteCamereFasciaOrariaPranzo.Text = ""
            End If

            If Not IsDBNull(Reader("LimiteCamereFasciaOrariaCena")) Then
                LimiteCamereFasciaOrariaCena.Text = Reader("LimiteCamereFasciaOrariaCena")
            Else
                LimiteCamereFasciaOrariaCena.Text = ""
            End If
            ' Val turns an empty or non-numeric text into 0, so a stored 0, a NULL and text such
            ' as "abc" all end as an empty box, while "12" stays "12".
            If Val(LimiteCamereFasciaOrariaColazione.Text) = 0 Then
                LimiteCamereFasciaOrariaColazione.Text = ""
            End If

            If Val(LimiteCamereFasciaOrariaPranzo.Text) = 0 Then
                LimiteCamereFasciaOrariaPranzo.Text = ""
            End If

            If Val(LimiteCamereFasciaOrariaCena.Text) = 0 Then
                LimiteCamereFasciaOrariaCena.Text = ""
            End If


            If Not IsDBNull(Reader("AbilitaCampoGenericoColazione")) Then
                AbilitaCampoGenericoColazione.Checked = Converti10(Reader("AbilitaCampoGenericoColazione"))
            Else
                AbilitaCampoGenericoColazione.Checked = False
            End If

            If Not IsDBNull(Reader("AbilitaCampoGenericoPranzo")) Then
                AbilitaCampoGenericoPranzo.Checked = Converti10(Reader("AbilitaCampoGenericoPranzo"))
            Else
                AbilitaCampoGenericoPranzo.Checked = False
            End If

            If Not IsDBNull(Reader("AbilitaCampoGenericoCena")) Then
                AbilitaCampoGenericoCena.Checked = Converti10(Reader("AbilitaCampoGenericoCena"))
            Else
                AbilitaCampoGenericoCena.Checked = False
            End If


            If Not IsDBNull(Reader("AbilitaCampoGenericoColazione")) Then
                AbilitaCampoGenericoColazione.Checked = Converti10(Reader("AbilitaCampoGenericoColazione"))
            Else
                AbilitaCampoGenericoColazione.Checked = False
            End If

            If Not IsDBNull(Reader("AbilitaCampoGenericoPranzo")) Then
                AbilitaCampoGenericoPranzo.Checked = Converti10(Reader("AbilitaCampoGenericoPranzo"))
            Else
                AbilitaCampoGenericoPranzo.Checked = False
            End If

            If Not IsDBNull(Reader("AbilitaCampoGenericoCena")) Then
                AbilitaCampoGenericoCena.Checked = Converti10(Reader("AbilitaCampoGenericoCena"))
            Else
                AbilitaCampoGenericoCena.Checked = False
            End If

            If Not IsDBNull(Reader("SceltaObbligatoriaCampoGenericoColazione")) Then
                SceltaObbligatoriaCampoGenericoColazione.Checked = Converti10(Reader("SceltaObbligatoriaCampoGenericoColazione"))
            Else
                SceltaObbligatoriaCampoGenericoColazione.Checked = False
            End If

            If Not IsDBNull(Reader("SceltaObbligatoriaCampoGenericoPranzo")) Then
                SceltaObbligatoriaCampoGenericoPranzo.Checked = Converti10(Reader("SceltaObbligatoriaCampoGenericoPranzo"))
            Else
                SceltaObbligatoriaCampoGenericoPranzo.Checked = False
            End If

            If Not IsDBNull(Reader("SceltaObbligatoriaCampoGenericoCena")) Then
                SceltaObbligatoriaCampoGenericoCena.Checked = Converti10(Reader("SceltaObbligatoriaCampoGenericoCena"))
            Else
                SceltaObbligatoriaCampoGenericoCena.Checked = False
            End If

            If Not IsDBNull(Reader("NomeCampoGenericoColazione")) Then
                NomeCampoGenericoColazione.Text = Reader("NomeCampoGenericoColazione")
            Else
                NomeCampoGenericoColazione.Text = ""
            End If

            If Not IsDBNull(Reader("NomeCampoGenericoPranzo")) Then
                NomeCampoGenericoPranzo.Text = Reader("NomeCampoGenericoPranzo")
            Else
                NomeCampoGenericoPranzo.Text = ""
            End If

            If Not IsDBNull(Reader("NomeCampoGenericoCena")) Then
                NomeCampoGenericoCena.Text = Reader("NomeCampoGenericoCena")
            Else
                NomeCampoGenericoCena.Text = ""
            End If


            If Not IsDBNull(Reader("PasswordUtenteMasterApp")) Then
                PasswordUtenteMasterApp.Text = Reader("PasswordUtenteMasterApp")
            Else
                PasswordUtenteMasterApp.Text = ""
            End If
            If Not IsDBNull(Reader("NoLimiteQuantitaColazione")) Then
                NoLimiteQuantitaColazione.Checked = Converti10(Reader("NoLimiteQuantitaColazione"))
            Else
                NoLimiteQuantitaColazione.Checked = False
            End If

        End If
        ' The reader is closed whether or not a row was found, before the logo is loaded.
        Reader.Close()

        ' The printer name comes from the Parametri section of the ini file, not from the
        ' database, and falls back to an empty string.
        StampantePerComande.Text = LeggiSuIni(g_PercorsoFileIniParametri, "Parametri", "StampantePOS", "", False)

        CaricaImmagine()
        ' Runs last, after every check box above has its loaded value.
        AbilitaDisabilitaCampi()
    End Sub


    Public Sub SalvaImmagine()
        ' With the "CancellaImmagine" marker or no picture shown, all logo rows are deleted and
        ' the path is cleared, so the branch below does nothing. For example, if the marker is
        ' set, the rows are deleted, the text becomes "" and the method ends.
        If PercorsoImmagine.Text = "CancellaImmagine" Or LogoAzienda.Image Is Nothing Then
            'è stata richiesta la cancellazione del logo dal database
            CancellaImmagineDB()
            PercorsoImmagine.Text = ""
        End If

        ' An empty path means the logo was not touched, so nothing is written.
        If PercorsoImmagine.Text = "" Then
            'non e' stato modificato il logo
        Else
            'qui ha messo una immagine e va copiata nel database + cancellato il file di appoggio c:\temp\logoazienda.bmp

            If File.Exists(g_CartellaCondivisaFileTemporanei + "\LogoAzienda.bmp") Then
                ' This removes LogoAzienda.bmp from g_CartellaCondivisaFileTemporanei, while the
                ' working copy below goes to g_CartellaCondivisa.
                File.Delete(g_CartellaCondivisaFileTemporanei + "\LogoAzienda.bmp")
            End If

            'o era un nuovo logo o era stato modificato il logo esistente
            'copio l'immagine nei file temporanei, poi quello lo metto nel database
            'copio l'immagine in un file appoggio
            File.Copy(PercorsoImmagine.Text, g_CartellaCondivisa + "\immagineTMP.bmp", True)

            'leggo il file in un buffer
            Dim flussoFile As FileStream
            flussoFile = New FileStream(g_CartellaCondivisa + "\immagineTMP.bmp", FileMode.OpenOrCreate, FileAccess.Read)
            Dim immaginiBuffer() As Byte

            ' The buffer's upper bound is the length minus one, so a 1,024-byte file fills indices
            ' 0 to 1023, and CInt limits the size to the Int32 range.
            ReDim immaginiBuffer(CInt(flussoFile.Length) - 1)

            flussoFile.Read(immaginiBuffer, 0, Convert.ToInt32(flussoFile.Length()))

            flussoFile.Close()

            ' The old rows are removed only now that the new image has been read, and before the
            ' insert, so the table holds a single logo, since CaricaImmagine shows only the first
            ' row it reads.
            CancellaImmagineDB()

            'ora scrivo il file nel database
            Dim sql As String
            Dim mioAdattatoreDati As OleDb.OleDbDataAdapter
            Dim costruttoreOleDb As OleDb.OleDbCommandBuilder
            Dim recordAppena As DataRow
            Dim iDataSet As DataSet

            sql = "SELECT * FROM TabellaLogoAzienda"
            ' This is a separate connection from ConnessioneDB, and the Finally block always
            ' closes and disposes it.
            Dim miaConnessioneDatabase As New System.Data.OleDb.OleDbConnection(g_StringaConnessioneDatabase)

            Try
                If miaConnessioneDatabase.State <> ConnectionState.Open Then
                    miaConnessioneDatabase.Open()
                End If

                mioAdattatoreDati = New OleDb.OleDbDataAdapter(sql, miaConnessioneDatabase)

                costruttoreOleDb = New OleDb.OleDbCommandBuilder(mioAdattatoreDati)

                iDataSet = New DataSet()

                ' AddWithKey brings the table's key and column schema into the DataSet, which the
                ' OleDbCommandBuilder uses to build the commands that Update runs.
                mioAdattatoreDati.MissingSchemaAction = MissingSchemaAction.AddWithKey

                ' Fill loads any remaining rows as Unchanged, so Update sends only the single
                ' added row as an INSERT.
                mioAdattatoreDati.Fill(iDataSet, "TabellaLogoAzienda")

                'aggiungo la foto al database
                recordAppena = iDataSet.Tables("TabellaLogoAzienda").NewRow()

                ' Only the LogoAzienda column is set; the other columns keep the DataTable's
                ' defaults.
                recordAppena("LogoAzienda") = immaginiBuffer

                iDataSet.Tables("TabellaLogoAzienda").Rows.Add(recordAppena)
                mioAdattatoreDati.Update(iDataSet, "TabellaLogoAzienda")
                ' The path is cleared only after a successful insert. If the insert fails, the
                ' message box shows the error, the path keeps its value, and the delete done
                ' earlier is not undone.
                PercorsoImmagine.Text = ""
            Catch ex As Exception
                MessageBox.Show("Errore: " & ex.Message)
            Finally
                If miaConnessioneDatabase IsNot Nothing Then
                    If miaConnessioneDatabase.State = ConnectionState.Open Then
                        miaConnessioneDatabase.Close()
                    End If
                    miaConnessioneDatabase.Dispose()
                End If
            End Try

            ' This sits outside the Try, so the working copy is removed whether the insert
            ' succeeded or failed.
            If File.Exists(g_CartellaCondivisa + "\immagineTMP.bmp") Then
                File.Delete(g_CartellaCondivisa + "\immagineTMP.bmp")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the logo from the first row of TabellaLogoAzienda in LogoAzienda, scaled to the box.
    ''' Any failure, such as no row, a NULL column or bytes that are not an image, is swallowed and
    ''' the picture box keeps its previous image.
    ''' </summary>
    Public Sub CaricaImmagine()

        Dim Sql As String
        Sql = "SELECT * FROM TabellaLogoAzienda"
        Dim MiaConnessioneDatabase As New System.Data.OleDb.OleDbConnection(g_StringaConnessioneDatabase)
        Dim MieImmagini() As Byte

        Try

            If MiaConnessioneDatabase.State <> ConnectionState.Open Then
                MiaConnessioneDatabase.Open()
            End If

            Dim MioComando As New OleDbCommand(Sql, MiaConnessioneDatabase)
            Dim MioReader As OleDbDataReader
            Dim DimensioneCampo As Integer

            ' leggo l'immagine nel database, controllando
            ' anche quanto e' lunga l'immagine letta, nel buffer e passata come
            ' parametro nella read 
            DimensioneCampo = 300000
            Dim Blob(DimensioneCampo - 1) As Byte

            ' read immagine dal database
            MioReader = MioComando.ExecuteReader(CommandBehavior.SequentialAccess)

            ' eseguo lo scorrimento del recordset, anche se ne vorrei leggere solo uno.
            MioReader.Read()

            ' leggo l'immagine dal database
            MieImmagini = MioReader("LogoAzienda")

            If MieImmagini.Length > 0 Then
                ' l'immagine esiste, la vedo
                Dim MioFlussoMemoria As New IO.MemoryStream(MieImmagini, True)
                'qui ha messo una immagine e va visualizzata
                MioFlussoMemoria.Write(MieImmagini, 0, MieImmagini.Length)

                ' A Bitmap built from a stream needs that stream for its whole life.
                Dim MiaImmagineBM As New Bitmap(MioFlussoMemoria)

                ' Copying into a new Bitmap makes the shown image independent of the stream, so
                ' both the first bitmap and the stream can be released right after.
                LogoAzienda.Image = New Bitmap(MiaImmagineBM)
                ' StretchImage fills the box exactly, without keeping the image's proportions.
                LogoAzienda.SizeMode = PictureBoxSizeMode.StretchImage

                MiaImmagineBM.Dispose()
                MioFlussoMemoria.Close()
            Else
                ' non c'e' immagine. Non e' possibile
            End If
        Catch Ex As Exception
            ' nessuna immagine
        Finally
            If MiaConnessioneDatabase IsNot Nothing Then
                If MiaConnessioneDatabase.State = ConnectionState.Open Then
                    MiaConnessioneDatabase.Close()
                End If
                MiaConnessioneDatabase.Dispose()
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Removes every logo row, both when the user asks to delete the logo and before SalvaImmagine
    ''' inserts a new one.
    ''' </summary>
    Public Sub CancellaImmagineDB()
        Dim Comando As New OleDbCommand


        ' indice > 0 matches every row whose indice is positive, and it overwrites the shared
        ' g_Comando. It runs on the shared ConnessioneDB, which must already be open.
        g_Comando = "DELETE from TabellaLogoAzienda where indice > 0"
        Comando.CommandText = TraduciQueryPerSQL(g_Comando)
        Comando.Connection = ConnessioneDB
        Comando.ExecuteNonQuery()
        Comando.Dispose()
    End Sub

End Class
