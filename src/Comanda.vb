' Builds an ActiveReports meal order ticket for one room, guest, date and meal type, all read from
' global variables. At report start it runs one joined query over order lines, orders, menu,
' guests and stay details, and binds the open reader as the data source. The meal type is appended
' to several field names to pick that meal's columns. Format handlers hide empty sections,
' collapse zero-quantity lines and mark category changes. The reader is closed at report end.
Imports System
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document
Imports System.Data.OleDb

Public Class Comanda
    Dim sqlString As String
    Dim reader As OleDbDataReader
    ''' <summary>
    ''' Category of the last detail row actually printed, so that Line7 appears only where the
    ''' category changes between printed rows.
    ''' </summary>
    Dim CategoriaInserita As String
    ''' <summary>
    ''' Design-time detail height, kept so a row collapsed to zero height can be given its height
    ''' back.
    ''' </summary>
    Dim AltezzaDettaglio As Single

    Private Sub Comanda_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Dim cmd As New OleDbCommand ' create the command object

        ' Must be read before any Detail1_Format call can set the height to 0.
        AltezzaDettaglio = Me.Detail1.Height

        RagioneSociale.Text = g_RagioneSocialeInConfigurazioni
        NumeroCamera.Text = g_NumeroCameraPerStampaComandeTMP
        DataComanda.Text = g_DataPerStampaTMP

        Label1.Text = g_TipoPerStampaComandeTMP

        ' Single quotes are doubled in every value spliced into the SQL. ORDER BY Ordine fixes the
        ' row order, and the category-change check in Detail1_Format relies on that order.
        sqlString = TraduciQueryPerSQL("Select *, TabellaComande.AnnotazioniColazione as AnnotazioniColazione, TabellaComande.AnnotazioniPranzo as AnnotazioniPranzo, TabellaComande.AnnotazioniCena as AnnotazioniCena FROM TabellaRigheComande INNER JOIN TabellaComande ON TabellaComande.Indice = TabellaRigheComande.IndiceComanda INNER JOIN TabellaMenu ON TabellaMenu.Codice = TabellaRigheComande.Codice and TabellaMenu.Data = TabellaRigheComande.DataComanda and TabellaMenu.Tipo = TabellaRigheComande.Tipo INNER JOIN TabellaOspiti ON TabellaOspiti.CodiceIdentificativo = TabellaComande.CodiceIdentificativo INNER JOIN TabellaDettaglioSoggiorni ON TabellaDettaglioSoggiorni.CodiceIdentificativo = TabellaComande.CodiceIdentificativo and TabellaDettaglioSoggiorni.NumeroCamera = TabellaComande.NumeroCamera and TabellaDettaglioSoggiorni.Data = TabellaComande.Data  WHERE  TabellaRigheComande.DataComanda = datevalue('" & Replace(CStr(g_DataPerStampaTMP), "'", "''") & "') and TabellaRigheComande.Tipo = '" & Replace(g_TipoPerStampaComandeTMP, "'", "''") & "'  and TabellaComande.NumeroCamera = '" & Replace(g_NumeroCameraPerStampaComandeTMP, "'", "''") & "' and TabellaComande.CodiceIdentificativo = '" & Replace(g_CodiceIdentificativoPerStampaComandeTMP, "'", "''") & "' ORDER BY Ordine")
        Dim myCommand As New OleDbCommand(sqlString, ConnessioneDB)

        ' Runs on the shared ConnessioneDB connection. The reader stays open while the report
        ' reads it and is closed in ReportEnd.
        reader = myCommand.ExecuteReader
        Me.DataSource = reader

        ' For example, type "Pranzo" binds "AnnotazioniPranzo", which the query aliases explicitly
        ' from TabellaComande.
        Annotazioni.DataField = "Annotazioni" & g_TipoPerStampaComandeTMP
        NumeroAdulti.DataField = "NumeroAdulti" & g_TipoPerStampaComandeTMP
        NumeroBambini.DataField = "NumeroBambini" & g_TipoPerStampaComandeTMP
        FasciaOraria.DataField = "FasciaOraria" & g_TipoPerStampaComandeTMP
        CampoGenerico.DataField = "CampoGenerico" & g_TipoPerStampaComandeTMP


        ' Any other meal type leaves the label with its design-time text.
        Select Case g_TipoPerStampaComandeTMP

            Case "Colazione"

                LabelCampoGenerico.Text = g_NomeCampoGenericoColazione

            Case "Pranzo"

                LabelCampoGenerico.Text = g_NomeCampoGenericoPranzo

            Case "Cena"

                LabelCampoGenerico.Text = g_NomeCampoGenericoCena


        End Select

        DataArrivo.DataField = "DataArrivo"
        DataPartenza.DataField = "DataPartenza"

    End Sub


    Private Sub Comanda_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        ' The null check covers a ReportStart that failed before the reader was assigned.
        If Not reader Is Nothing Then reader.Close()
    End Sub

    Private Sub GroupFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter1.Format
        ' The annotation footer is suppressed when there is no annotation text.
        If Annotazioni.Text = "" Then
            GroupFooter1.Visible = False
        End If
    End Sub

    Private Sub ReportHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles ReportHeader1.Format
        ' With Trattamento "HB", 2 adults and 1 child this gives "HB / 2 Adulti + 1 bambini". With
        ' 0 children it stops at "HB / 2 Adulti".
        LabelPrenotazione.Text = Trattamento.Text & " / " & NumeroAdulti.Text & " Adulti"

        If ConvertiInNumero(NumeroBambini.Text) > 0 Then
            LabelPrenotazione.Text = LabelPrenotazione.Text & " + " & NumeroBambini.Text & " bambini"
        End If
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        ' A row whose quantity is not above zero is collapsed and leaves CategoriaInserita
        ' unchanged. The next printed row is therefore compared with the last category that was
        ' printed.
        If ConvertiInNumero(Qta.Text) > 0 Then
            Me.Detail1.Height = AltezzaDettaglio
            If CategoriaInserita <> Categoria.Text Then
                Me.Line7.Visible = True
                CategoriaInserita = Categoria.Text
            Else
                Me.Line7.Visible = False
            End If
        Else
            Me.Line7.Visible = False
            Me.Detail1.Height = 0
        End If

    End Sub


    Private Sub GroupHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader1.Format
        ' The time-band header is shown only when this meal's time band has text.
        If FasciaOraria.Text <> "" Then
            Me.GroupHeader1.Visible = True
        Else
            Me.GroupHeader1.Visible = False
        End If
    End Sub

    Private Sub GroupHeader2_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupHeader2.Format
        ' The generic-field header is shown only when this meal's generic field has text.
        If CampoGenerico.Text <> "" Then
            Me.GroupHeader2.Visible = True
        Else
            Me.GroupHeader2.Visible = False
        End If
    End Sub


End Class
