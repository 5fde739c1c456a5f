''' <summary>
''' Lists, for the date and type held in global settings, one row per room with its order
''' information and total quantity, read through an OleDb reader. ReportStart builds the grouped
''' query and binds the reader as the data source. In detailed print mode it also attaches the
''' per-room subreport. Detail1_Format then shows or collapses each row, passes the room number and
''' annotation to the subreport, and formats the displayed text. The reader field links start and
''' end, and ReportEnd closes it after all rows have been read.
''' </summary>
Public Class SRDettaglioComande

    Dim sqlString As String
    Dim reader As System.Data.OleDb.OleDbDataReader
    Dim NumeroCameraInserita As String

    Dim SottoReportDettaglioComandeCamera As New SRDettaglioComandeCamera

    Private Sub SottoReportDettaglioComande_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart

        Dim cmd As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand

        ' The type value is appended to three column names, so for type "X" the query reads
        ' AnnotazioniX, FasciaOrariaX and CampoGenericoX and groups by them. Quantities are summed
        ' per room group, and rows are ordered by the numeric room number.
        Me.sqlString = Funzioni.TraduciQueryPerSQL("Select TabellaComande.NumeroCameraNumerico, TabellaComande.NumeroCamera, TabellaComande.Informazioni, TabellaComande.Annotazioni" & g_TipoPerStampaComandeTMP & ",  TabellaComande.FasciaOraria" & g_TipoPerStampaComandeTMP & ", TabellaComande.CampoGenerico" & g_TipoPerStampaComandeTMP & ", SUM(TabellaRigheComande.Qta) as Qta FROM TabellaRigheComande INNER JOIN TabellaComande ON TabellaComande.Indice = TabellaRigheComande.IndiceComanda  WHERE  TabellaRigheComande.DataComanda = datevalue('" & g_DataPerStampaTMP & "') and TabellaRigheComande.Tipo = '" & g_TipoPerStampaComandeTMP & "'  GROUP BY NumeroCamera, NumeroCameraNumerico, Annotazioni" & g_TipoPerStampaComandeTMP & ", Informazioni, FasciaOraria" & g_TipoPerStampaComandeTMP & ", TabellaComande.CampoGenerico" & g_TipoPerStampaComandeTMP & " ORDER BY NumeroCameraNumerico")

        Dim cmdtmp As System.Data.OleDb.OleDbCommand = New System.Data.OleDb.OleDbCommand(sqlString, DichiarazioniGenerali.ConnessioneDB)
        ' The reader stays open while the report consumes it and is closed only in ReportEnd.
        reader = cmdtmp.ExecuteReader

        Me.DataSource = reader

        ' Only detailed mode attaches the subreport; in any other mode the subreport is hidden and
        ' never given a report.
        If (g_TipoStampaCucina = "Dettagliata") Then
            SubReportDettaglioComandeCamera.Report = SottoReportDettaglioComandeCamera
            Line1.Visible = False
        Else
            SubReportDettaglioComandeCamera.Visible = False
        End If

        ' These data fields must match the type-suffixed column names produced by the query, or
        ' the controls stay empty.
        Annotazioni.DataField = "Annotazioni" & g_TipoPerStampaComandeTMP
        FasciaOraria.DataField = "FasciaOraria" & g_TipoPerStampaComandeTMP
        CampoGenerico.DataField = "CampoGenerico" & g_TipoPerStampaComandeTMP

        If (g_TipoStampaCucina = "Semplificata") Then
            LabelTitolo.Text = "Annotazioni / Preparazioni bambini:"
            Annotazioni.Visible = True
        End If

    End Sub

    ''' <summary>
    ''' The reader is Nothing when ReportStart stopped before executing the query.
    ''' </summary>
    Private Sub SottoReportDettaglioComande_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportEnd
        If Not reader Is Nothing Then reader.Close()
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format

        ' The separator is shown again on every row outside the detailed mode, after a collapsed
        ' row has hidden it.
        Line1.Visible = (g_TipoStampaCucina <> "Dettagliata")
        ' An empty annotation with a zero total always collapses the row. An empty annotation with
        ' a nonzero total is shown only in detailed mode and otherwise falls to the final branch.
        ' Any row with an annotation is shown in every mode.
        If (Annotazioni.Text = "") And (ConvertiInNumeroPerDB(TotaleQta.Text) = 0) Then
            Detail1.Height = 0
            NumeroCamera.Visible = False
            InformazioniComanda.Visible = False
            SubReportDettaglioComandeCamera.Visible = False
            Line1.Visible = False
        ElseIf (Annotazioni.Text <> "") And (ConvertiInNumeroPerDB(TotaleQta.Text) > 0) Then
            NumeroCamera.Visible = True
            InformazioniComanda.Visible = True
            SubReportDettaglioComandeCamera.Visible = True
        ElseIf (Annotazioni.Text <> "") Then
            NumeroCamera.Visible = True
            InformazioniComanda.Visible = True
            SubReportDettaglioComandeCamera.Visible = True
        ElseIf (g_TipoStampaCucina = "Dettagliata") Then
            NumeroCamera.Visible = True
            InformazioniComanda.Visible = True
            SubReportDettaglioComandeCamera.Visible = True
        Else
            Detail1.Height = 0
            NumeroCamera.Visible = False
            InformazioniComanda.Visible = False
            SubReportDettaglioComandeCamera.Visible = False
        End If

        SottoReportDettaglioComandeCamera.Parameters.Item(0).Value = NumeroCamera.Text
        SottoReportDettaglioComandeCamera.Parameters.Item(1).Value = Annotazioni.Text

        NumeroCamera.Text = "» Camera: " & NumeroCamera.Text
        InformazioniComanda.Text = InformazioniComanda.Text

        ' With time band "A" and generic field "B" the text becomes "info  (A / B)"; with only "A"
        ' it becomes "info  (A)"; with neither, no brackets are added.
        If (Trim(FasciaOraria.Text) <> "") Or (Trim(CampoGenerico.Text) <> "") Then
            InformazioniComanda.Text = InformazioniComanda.Text & "  ("
        End If

        If (Trim(FasciaOraria.Text) <> "") Then
            InformazioniComanda.Text = InformazioniComanda.Text & FasciaOraria.Text
        End If

        If (Trim(CampoGenerico.Text) <> "") Then
            If (Trim(FasciaOraria.Text) <> "") Then
                InformazioniComanda.Text = InformazioniComanda.Text & " / " & CampoGenerico.Text
            Else
                InformazioniComanda.Text = InformazioniComanda.Text & CampoGenerico.Text
            End If
        End If

        If (Trim(FasciaOraria.Text) <> "") Or (Trim(CampoGenerico.Text) <> "") Then
            InformazioniComanda.Text = InformazioniComanda.Text & ")"
        End If

    End Sub

End Class
