''' <summary>
''' Lists one room's order rows for a print. ReportStart reads the quantity, description and
''' category of the rows for the print date and type held in globals and for the room in parameter
''' 0. It skips rows whose quantity is not positive and orders them by the menu's Ordine. It shows
''' parameter 1 as a note, and hides the note's footer when the note is empty.
''' </summary>
Public Class SRDettaglioComandeCamera

    Private Sub SRDettaglioComandeCamera_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportStart
        ' Runs once per room row of SRDettaglioComande, which sets room number and notes first.
        Dim Comando As New System.Data.OleDb.OleDbCommand(TraduciQueryPerSQL("Select TabellaRigheComande.Qta, TabellaRigheComande.Descrizione, TabellaRigheComande.Categoria FROM TabellaRigheComande INNER JOIN TabellaComande ON TabellaComande.Indice = TabellaRigheComande.IndiceComanda INNER JOIN TabellaMenu ON TabellaMenu.Codice = TabellaRigheComande.Codice and TabellaMenu.Data = TabellaRigheComande.DataComanda and TabellaMenu.Tipo = TabellaRigheComande.Tipo WHERE TabellaRigheComande.DataComanda = ? and TabellaRigheComande.Tipo = ? and TabellaComande.NumeroCamera = ? and TabellaRigheComande.Qta > 0 ORDER BY TabellaMenu.Ordine"), ConnessioneDB)
        Comando.Parameters.AddWithValue("DataComanda", g_DataPerStampaTMP.Date)
        Comando.Parameters.AddWithValue("Tipo", g_TipoPerStampaComandeTMP)
        Comando.Parameters.AddWithValue("NumeroCamera", CStr(Me.Parameters.Item(0).Value))
        Me.DataSource = Comando.ExecuteReader()

        Annotazioni.Text = CStr(Me.Parameters.Item(1).Value)
        ReportFooter1.Visible = (Annotazioni.Text <> "")
    End Sub

    Private Sub SRDettaglioComandeCamera_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.ReportEnd
        ' Closes the reader that ReportStart made the data source, so that each run's reader is
        ' released before the next run opens another.
        Me.DataSource.Close()
    End Sub

End Class
