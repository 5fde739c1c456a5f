''' <summary>
''' Summary description for RiepilogoCucina.
''' </summary>
Partial Public Class RiepilogoCucina
    Private sqlString As String
    Dim reader As OleDb.OleDbDataReader
    Dim comandoDB As OleDb.OleDbCommand
    Dim SottoReportDettaglioComande As New SRDettaglioComande
    ''' <summary>
    ''' Releases what ReportStart opened: the reader is closed before its command is disposed, then
    ''' the logo image and its control are freed.
    ''' </summary>
    Private Sub RiepilogoCucina_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportEnd
        If reader IsNot Nothing Then reader.Close()
        If comandoDB IsNot Nothing Then comandoDB.Dispose()
        If Me.LogoFull.Image IsNot Nothing Then Me.LogoFull.Image.Dispose()
        Me.LogoFull.Image = Nothing
        Me.LogoFull.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the query from the global date and meal type, runs it and binds the open reader as
    ''' the report's data source.
    ''' </summary>
    Private Sub RiepilogoCucina_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        Dim Comando As New OleDb.OleDbCommand
' Any error while loading the logo is ignored, so a missing or unreadable file leaves the image
' empty and the report still runs.
On Error Resume Next
        Me.LogoFull.Image = Nothing
        If g_LogoIntestazione IsNot Nothing Then
            ' The file is read fully into memory first, so no file handle stays open while the
            ' image is in use.
            Me.LogoFull.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(g_CartellaCondivisaFileTemporanei & "\LogoAzienda.bmp")))
            Me.LogoFull.Visible = True
        Else
            Me.ReportHeader1.Visible = False
        End If
   On Error GoTo 0
        ' One row per menu item. The grouping is by Tipo and Codice, so FIRST picks that item's
        ' fields and SUM adds the quantities of all its order rows. The LEFT JOIN keeps items
        ' nobody ordered, with an empty Qta.
        sqlString = "Select FIRST(Data) as Data, FIRST(TabellaMenu.Codice) as Codice, FIRST(TabellaMenu.Descrizione) as Descrizione, FIRST(Ordine) as Ordine, FIRST(TabellaMenu.Tipo) as Tipo, FIRST(TabellaMenu.Categoria) as Categoria, FIRST(Tipologia) as Tipologia, SUM(TabellaRigheComande.Qta) as Qta,  FIRST(TabellaMenu.AnnotazioniPranzo) as AnnotazioniPranzo, FIRST(TabellaMenu.AnnotazioniCena) as AnnotazioniCena FROM TabellaMenu " & _
                    " LEFT JOIN TabellaRigheComande ON TabellaRigheComande.Codice = TabellaMenu.Codice and TabellaRigheComande.DataComanda = TabellaMenu.Data and TabellaRigheComande.Tipo = TabellaMenu.Tipo " & _
                    " WHERE  Data = datevalue('" & g_DataPerStampaTMP & "') and TabellaMenu.Tipo = '" & g_TipoPerStampaComandeTMP & "' "

        ' The filter on a joined column drops the rows with no orders, so a "Colazione" report
        ' lists only ordered items.
        If g_TipoPerStampaComandeTMP = "Colazione" Then
            sqlString = sqlString + " and TabellaRigheComande.Qta > 0"
        End If

        sqlString = sqlString + " GROUP BY TabellaMenu.Tipo, TabellaMenu.Codice ORDER BY Ordine "

        sqlString = Funzioni.TraduciQueryPerSQL(sqlString)

        comandoDB = New OleDb.OleDbCommand(sqlString, DichiarazioniGenerali.ConnessioneDB)
        reader = comandoDB.ExecuteReader()

        ' The reader must stay open for the whole run and is closed in ReportEnd.
        Me.DataSource = reader
        Me.LabelTitolo.Text = "Comande del " & g_DataPerStampaTMP & " (" & g_TipoPerStampaComandeTMP & ")"
        ' Picks the notes column by meal type, e.g. "Cena" gives "AnnotazioniCena", matching the
        ' query's aliases.
        Me.AnnotazioniPerCucina.DataField = "Annotazioni" & g_TipoPerStampaComandeTMP

        Me.SubReportDettaglioComande.Report = SottoReportDettaglioComande
    End Sub


    Private Sub PageHeader1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageHeader1.Format

    End Sub

    Private Sub PageFooter1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles PageFooter1.Format

    End Sub

    ''' <summary>
    ''' Holds the category of the previous detail row, so a separator line is drawn only where the
    ''' category changes.
    ''' </summary>
    Dim CategoriaInserita As String
    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        ' Val of an empty Qta (an item with no orders) is 0, so such rows are greyed and not bold.
        If Val(Qta.Text) = 0 Then
            Qta.ForeColor = Drawing.Color.Gray
            Descrizione.ForeColor = Drawing.Color.Gray
            Categoria.ForeColor = Drawing.Color.Gray
            Tipologia.ForeColor = Drawing.Color.Gray
            Qta.Font = New System.Drawing.Font(Qta.Font.Name, Qta.Font.Size, FontStyle.Regular)
        Else
            Qta.ForeColor = Drawing.Color.Black
            Descrizione.ForeColor = Drawing.Color.Black
            Categoria.ForeColor = Drawing.Color.Black
            Tipologia.ForeColor = Drawing.Color.Black
            Qta.Font = New System.Drawing.Font(Qta.Font.Name, Qta.Font.Size, FontStyle.Bold)
        End If

        ' On the first row this field is Nothing, which VB compares as "", so a non-empty first
        ' category gets a line.
        If CategoriaInserita <> Categoria.Text Then
            Line1.Visible = True
            CategoriaInserita = Categoria.Text
        Else
            Line1.Visible = False
        End If
    End Sub

    Private Sub GroupFooter2_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles GroupFooter2.Format
        ' Hides the footer when the meal's notes are empty.
        If AnnotazioniPerCucina.Text = "" Then
            GroupFooter2.Visible = False
        Else
            GroupFooter2.Visible = True
        End If
    End Sub

End Class
