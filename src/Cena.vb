Public Class Cena

    Dim CategoriaInserita As String

    Private Sub Cena_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        CategoriaInserita = Nothing
        Dim Comando As New System.Data.OleDb.OleDbCommand(TraduciQueryPerSQL("Select * From TabellaMenu WHERE Data = ? and Tipo = 'Cena' ORDER BY Ordine"), ConnessioneDB)
        Comando.Parameters.AddWithValue("Data", g_DataPerStampaTMP.Date)
        Me.DataSource = Comando.ExecuteReader()
    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format
        ' As in MenuCompleto: heading and line only on the first dish of each category.
        Line1.Visible = (Categoria.Text <> CategoriaInserita)
        Categoria.Visible = Line1.Visible
        CategoriaInserita = Categoria.Text
    End Sub

End Class
