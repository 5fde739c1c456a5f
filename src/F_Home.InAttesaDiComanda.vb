Partial Public Class F_Home
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the hidden GrigliaInAttesaDiComanda with the guests, today and tomorrow, who still have
    ''' a meal to order. Per meal: NP not in the stay (no adults that day), PI ordered (a quantity or
    ''' a note, as in the dining-room list), PN still to order. Then the two counters and today's menu.
    ''' </summary>
    Public Sub AggiornaInAttesaDiComanda()
        Dim Pasti() As String = {"Colazione", "Pranzo", "Cena"}
        Dim InAttesa() As Integer = {0, 0}
        Dim Camere() As String = {"", ""}

        DimensionaGrigliaInAttesaDiComanda()

        Try
            Dim Ordinati As New List(Of String)
            Dim Comando As New OleDb.OleDbCommand(TraduciQueryPerSQL("Select TabellaComande.CodiceIdentificativo, TabellaComande.Data, TabellaComande.AnnotazioniColazione, TabellaComande.AnnotazioniPranzo, TabellaComande.AnnotazioniCena, TabellaRigheComande.Tipo, TabellaRigheComande.Qta FROM TabellaComande LEFT JOIN TabellaRigheComande ON TabellaRigheComande.IndiceComanda = TabellaComande.Indice WHERE TabellaComande.Data >= ? and TabellaComande.Data < ?"), ConnessioneDB)
            Comando.Parameters.AddWithValue("?", Now.Date)
            Comando.Parameters.AddWithValue("?", Now.Date.AddDays(2))
            Dim Rd As OleDb.OleDbDataReader = Comando.ExecuteReader()
            Do While Rd.Read()
                For Each Pasto As String In Pasti
                    If (Rd("Tipo") & "" = Pasto And ConvertiInNumero(Rd("Qta")) > 0) Or Rd("Annotazioni" & Pasto) & "" <> "" Then
                        Ordinati.Add(Rd("CodiceIdentificativo") & "|" & CDate(Rd("Data")).Date & "|" & Pasto)
                    End If
                Next
            Loop
            Rd.Close()

            Comando = New OleDb.OleDbCommand(TraduciQueryPerSQL("Select * from TabellaDettaglioSoggiorni WHERE Data >= ? and Data < ? ORDER BY Data, NumeroCamera"), ConnessioneDB)
            Comando.Parameters.AddWithValue("?", Now.Date)
            Comando.Parameters.AddWithValue("?", Now.Date.AddDays(2))
            Rd = Comando.ExecuteReader()
            Do While Rd.Read()
                Dim Giorno As Date = CDate(Rd("Data")).Date
                Dim Stato(2) As String
                For i As Integer = 0 To 2
                    If Val(Rd("NumeroAdulti" & Pasti(i)) & "") = 0 Or (i = 0 And Not g_GestioneColazioni) Then
                        Stato(i) = "NP"
                    ElseIf Ordinati.Contains(Rd("CodiceIdentificativo") & "|" & Giorno & "|" & Pasti(i)) Then
                        Stato(i) = "PI"
                    Else
                        Stato(i) = "PN"
                    End If
                Next
                If Array.IndexOf(Stato, "PN") >= 0 Then
                    GrigliaInAttesaDiComanda.Rows.Add(Rd("Denominazione") & "", Rd("NumeroCamera") & "", FormatDateTime(Giorno, DateFormat.ShortDate), Stato(0), Stato(1), Stato(2), Rd("CodiceIdentificativo") & "", Rd("Trattamento") & "", FormatDateTime(Rd("DataArrivo"), DateFormat.ShortDate))
                    ' 0 = today, 1 = tomorrow.
                    Dim G As Integer = If(Giorno = Now.Date, 0, 1)
                    InAttesa(G) = InAttesa(G) + 1
                    Camere(G) = Camere(G) & If(Camere(G) = "", "", ", ") & Rd("NumeroCamera")
                End If
            Loop
            Rd.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try

        ElencoCamereInAttesaDiComandaOggi = Camere(0)
        ElencoCamereInAttesaDiComandaDomani = Camere(1)
        ' The colours are set here too: TextChanged does not fire when the count is unchanged.
        LabelInAttesaDiComandaOggi.Text = "In attesa di comanda: " & InAttesa(0)
        LabelInAttesaDiComandaOggi.ForeColor = If(InAttesa(0) > 0, Color.Red, Color.Green)
        LabelInAttesaDiComandaDomani.Text = "In attesa di comanda: " & InAttesa(1)
        LabelInAttesaDiComandaDomani.ForeColor = If(InAttesa(1) > 0, Color.Red, Color.Green)
        GrigliaInAttesaDiComanda.ClearSelection()

        AggiornaGrigliaRigheComandeOggi()
    End Sub

    ''' <summary>
    ''' One row per order of the day, read by index by the ticket printing: 0 Indice, 1 Data,
    ''' 2 CodiceIdentificativo, 3 Denominazione, 4 NumeroCamera, 5 total quantity of the meal Tipo
    ''' ("" when none), 6 the meal's notes.
    ''' </summary>
    Public Sub AggiornaGrigliaStampaComande(ByVal DataStringa As String, ByVal Tipo As String)
        GrigliaStampaComandeTMP.DataSource = Nothing
        GrigliaStampaComandeTMP.RowCount = 1
        GrigliaStampaComandeTMP.ColumnCount = 0
        GrigliaStampaComandeTMP.ColumnCount = 7

        ' Tipo is one of the three meal names set in code, so it can name the notes column.
        Dim Campi As String = "TabellaComande.Indice, TabellaComande.Data, TabellaComande.CodiceIdentificativo, TabellaComande.Denominazione, TabellaComande.NumeroCamera, TabellaComande.Annotazioni" & Tipo & ", TabellaComande.NumeroCameraNumerico"
        Try
            Dim Comando As New OleDb.OleDbCommand(TraduciQueryPerSQL("Select " & Campi & ", SUM(TabellaRigheComande.Qta) as Qta FROM TabellaComande LEFT JOIN TabellaRigheComande ON TabellaRigheComande.IndiceComanda = TabellaComande.Indice and TabellaRigheComande.Tipo = ? WHERE TabellaComande.Data = ? GROUP BY " & Campi & " ORDER BY TabellaComande.NumeroCameraNumerico"), ConnessioneDB)
            Comando.Parameters.AddWithValue("?", Tipo)
            Comando.Parameters.AddWithValue("?", DateValue(DataStringa))
            Dim Rd As OleDb.OleDbDataReader = Comando.ExecuteReader()
            Do While Rd.Read()
                GrigliaStampaComandeTMP.Rows.Add(Rd("Indice") & "", FormatDateTime(Rd("Data"), DateFormat.ShortDate), Rd("CodiceIdentificativo") & "", Rd("Denominazione") & "", Rd("NumeroCamera") & "", Rd("Qta") & "", Rd("Annotazioni" & Tipo) & "")
            Loop
            Rd.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
    End Sub

End Class
