' Report that lists, for one date and one meal type, each room's order with its board type,
' headcounts, time slot and generic field. At report start the logo is loaded when a header logo
' is set, then a grouped query runs and its open OleDbDataReader becomes the data source. The
' global g_TipoPerStampaComandeTMP supplies the column suffix for both the query and the bound
' headcount fields. Each detail band composes a summary line and alternates a highlight, and
' report end releases the reader, command and logo.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb


Public Class PreparazioneSala

  Private sqlString As String
    Private reader As OleDbDataReader
    Private comandoLettura As OleDbCommand
    ''' <summary>
    ''' Counts formatted detail rows; its parity drives the highlight. Nothing here resets it, so
    ''' another run of the same instance continues the count.
    ''' </summary>
    Private NumeroRiga As Integer


  '--------------------------------------------------------------------------
  'Quando cade l'evento
  '--------------------------------------------------------------------------
  Private Sub PreparazioneSala_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd


    'Pulisco le variabili che ho utilizzato per riempire il report
    If Not reader Is Nothing Then reader.Close()
    ' Both were created in ReportStart; the Nothing checks cover a start that failed before they
    ' were assigned, and the reader is closed before its command is disposed.
    If Not comandoLettura Is Nothing Then comandoLettura.Dispose()
    ' The image is disposed and cleared before the control itself is disposed.
    If Not Me.LogoFull.Image Is Nothing Then Me.LogoFull.Image.Dispose()
    Me.LogoFull.Image = Nothing
    Me.LogoFull.Dispose()


  End Sub

  '--------------------------------------------------------------------------
  'Quando cade l'evento
  '--------------------------------------------------------------------------
  Private Sub PreparazioneSala_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        'Seleziono l'immagine da usare come logo e la carico nel report

        '*********************************************
        On Error Resume Next
        ' Errors up to On Error GoTo 0 are ignored, so a missing or unreadable LogoAzienda.bmp
        ' leaves the image empty instead of stopping the report.
        LogoFull.Image = Nothing
        If Not g_LogoIntestazione Is Nothing Then
            ' Only whether g_LogoIntestazione is set is checked; the picture itself comes from the
            ' file, read fully into memory so no file handle stays open.
            LogoFull.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(g_CartellaCondivisaFileTemporanei & "\LogoAzienda.bmp")))
            LogoFull.Visible = True
        Else
            ' Without a logo the whole page header is hidden, not just the picture.
            Me.PageHeader1.Visible = False
        End If
        On Error GoTo 0
        '*********************************************
        '*********************************************

        'Dato che andro' a fare delle selezioni particolari, istanzio la stringa di sql in un oggetto DataReader
        sqlString = ("Select  FIRST(TabellaComande.NumeroCamera) as NumeroCamera, FIRST(TabellaComande.Informazioni) as Informazioni, FIRST(TabellaComande.NumeroCameraNumerico) as NumeroCameraNumerico, FIRST(TabellaDettaglioSoggiorni.Trattamento) as Trattamento, FIRST(TabellaDettaglioSoggiorni.NumeroAdultiColazione) as NumeroAdultiColazione, FIRST(TabellaDettaglioSoggiorni.NumeroBambiniColazione) as NumeroBambiniColazione, FIRST(TabellaDettaglioSoggiorni.NumeroAdultiPranzo) as NumeroAdultiPranzo, FIRST(TabellaDettaglioSoggiorni.NumeroBambiniPranzo) as NumeroBambiniPranzo, FIRST(TabellaDettaglioSoggiorni.NumeroAdultiCena) as NumeroAdultiCena, FIRST(TabellaDettaglioSoggiorni.NumeroBambiniCena) as NumeroBambiniCena, FIRST(TabellaComande.FasciaOraria" & g_TipoPerStampaComandeTMP & ") as FasciaOraria, FIRST(TabellaComande.CampoGenerico" & g_TipoPerStampaComandeTMP & ") as CampoGenerico FROM TabellaRigheComande INNER JOIN TabellaComande ON TabellaComande.Indice = TabellaRigheComande.IndiceComanda and TabellaComande.Data = TabellaRigheComande.DataComanda INNER JOIN TabellaDettaglioSoggiorni ON TabellaDettaglioSoggiorni.CodiceIdentificativo = TabellaComande.CodiceIdentificativo and TabellaDettaglioSoggiorni.NumeroCamera = TabellaComande.NumeroCamera and TabellaDettaglioSoggiorni.Data = TabellaComande.Data WHERE TabellaRigheComande.DataComanda = datevalue('" & g_DataPerStampaTMP & "') and TabellaRigheComande.Tipo = '" & g_TipoPerStampaComandeTMP & "' and (TabellaRigheComande.Qta > 0 or TabellaComande.Annotazioni" & g_TipoPerStampaComandeTMP & " <> '') GROUP BY TabellaComande.NumeroCamera Order BY FasciaOraria, NumeroCameraNumerico")
        ' GROUP BY NumeroCamera with FIRST gives one row per room. Rows come only from order lines
        ' of the chosen date and type with positive quantity or a non-empty annotation for that
        ' type; for example, type Cena reads FasciaOrariaCena and CampoGenericoCena.
        sqlString = TraduciQueryPerSQL(sqlString)
        comandoLettura = New OleDbCommand(sqlString, ConnessioneDB)
        reader = comandoLettura.ExecuteReader
        ' The reader stays open as the data source until ReportEnd closes it.
        Me.DataSource = reader
        Me.LabelGiorno.Text = g_TipoPerStampaComandeTMP & " del " & g_DataPerStampaTMP
        'Aggiorno il tipo che c'e' in stampa nella descrizione della intestazione
        Me.NumeroAdulti.DataField = "NumeroAdulti" & g_TipoPerStampaComandeTMP
        Me.NumeroBambini.DataField = "NumeroBambini" & g_TipoPerStampaComandeTMP

  End Sub

  '--------------------------------------------------------------------------
  'Quando cade l'evento
  '--------------------------------------------------------------------------
    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As EventArgs) Handles Detail1.Format
        NumeroRiga = NumeroRiga + 1

        Me.NumeroCamera.Text = "Camera: " & Me.NumeroCamera.Text


        ' Yields text such as "HB / 2 Adulti + 1 bambini  (20:00 / note)"; children are added only
        ' when their count converts to more than zero, and the parentheses only when slot or
        ' generic field is non-blank.
        Me.InformazioniComanda.Text = Me.Trattamento.Text & " / " & Me.NumeroAdulti.Text & " Adulti"


        If ConvertiInNumero(Me.NumeroBambini.Text) > 0 Then Me.InformazioniComanda.Text = Me.InformazioniComanda.Text & " + " & Me.NumeroBambini.Text & " bambini"


        If Trim(Me.FasciaOraria.Text) <> "" Or Trim(Me.CampoGenerico.Text) <> "" Then Me.InformazioniComanda.Text = Me.InformazioniComanda.Text & "  ("

        If Trim(Me.FasciaOraria.Text) <> "" Then Me.InformazioniComanda.Text = Me.InformazioniComanda.Text & Me.FasciaOraria.Text

        ' The " / " separator is used only when a time slot precedes the generic field.
        If Trim(Me.CampoGenerico.Text) <> "" Then
            If Trim(Me.FasciaOraria.Text) <> "" Then
                Me.InformazioniComanda.Text = Me.InformazioniComanda.Text & " / " & Me.CampoGenerico.Text
            Else
                Me.InformazioniComanda.Text = Me.InformazioniComanda.Text & Me.CampoGenerico.Text
            End If
        End If


        If Trim(Me.FasciaOraria.Text) <> "" Or Trim(Me.CampoGenerico.Text) <> "" Then Me.InformazioniComanda.Text = Me.InformazioniComanda.Text & ")"

        ' The counter is incremented before this test, so the 2nd, 4th and later even rows are
        ' highlighted.
        If (NumeroRiga Mod 2) = 0 Then
            Me.Evidenziatore.Visible = True
        Else
            Me.Evidenziatore.Visible = False
        End If

    End Sub
End Class
