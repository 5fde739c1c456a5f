Public Class Pranzo

    Dim CategoriaInserita As String
    ''' <summary>The meal listed: Cena inherits this report for the dinner dishes.</summary>
    Protected Tipo As String = "Pranzo"

    Private Sub Pranzo_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        CategoriaInserita = Nothing
        Dim Comando As New System.Data.OleDb.OleDbCommand(TraduciQueryPerSQL("Select * From TabellaMenu WHERE Data = ? and Tipo = ? ORDER BY Ordine"), ConnessioneDB)
        Comando.Parameters.AddWithValue("Data", g_DataPerStampaTMP.Date)
        Comando.Parameters.AddWithValue("Tipo", Tipo)
        Me.DataSource = Comando.ExecuteReader()
    End Sub

    Private Sub Pranzo_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        Me.DataSource.Close()
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        ' As in MenuCompleto: heading and line only on the first dish of each category.
        Line1.Visible = (Categoria.Text <> CategoriaInserita)
        Categoria.Visible = Line1.Visible
        CategoriaInserita = Categoria.Text
    End Sub

End Class
