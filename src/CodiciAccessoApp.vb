''' <summary>
''' Prints a guest's app access codes. At report start it fills the header fields from the open
''' guest card and the global settings, then binds the report to a reader on the configured print
''' message, and that reader is closed when the report ends.
''' </summary>
Public Class CodiciAccessoApp

    Private Sub CodiciAccessoApp_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart
        ' The guest is the one on the open card (F_SchedaOspite prints it after saving).
        RagioneSociale.Text = g_RagioneSocialeInConfigurazioni
        Denominazione.Text = F_SchedaOspite.Denominazione.Text
        NumeroCamera.Text = "Camera " & F_SchedaOspite.NumeroCamera.Text
        CodiceHotel.Text = "Codice Hotel: " & g_IDStruttura
        CodiceOspite.Text = "Codice Ospite: " & F_SchedaOspite.CodiceIdentificativo.Text
        Me.DataSource = New System.Data.OleDb.OleDbCommand(TraduciQueryPerSQL("Select MessaggioStampaCodiciAccessoApp From TabellaConfigurazioni where indice = 1"), ConnessioneDB).ExecuteReader()
    End Sub

    Private Sub CodiciAccessoApp_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        Me.DataSource.Close()
    End Sub

End Class
