' Exports the rows of the article grid to a new Excel workbook through late-bound automation,
' after the user picks a save path. A styled header row with four labels is written first. Then
' each grid row goes to the sheet row two below its index, with grid cells 1 to 4 placed in
' columns A to D as text. The progress bar is sized to the row count and advanced once per row.
' Any error jumps to a single handler that restores the cursor, reports the error and quits Excel
' if it was started.
Imports System.IO

Partial Public Class F_Home
    Inherits System.Windows.Forms.Form

    Private Sub EsportaArticoliExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EsportaArticoliExcel.Click
        On Error GoTo Err_Conversiune
        ' An empty grid stops here, before any dialog is shown or Excel is started.
        If (GrigliaArticoli.RowCount = 0) Then
            MsgBox("Attenzione, nessun record da esportare!", MsgBoxStyle.Critical)
            Exit Sub
        End If
        'mostro il dialogo di salvataggio
        SaveFileDialog1.Filter = "File EXCEL|*.xlsx"
        SaveFileDialog1.FileName = "Syderel-Articoli"
        SaveFileDialog1.Title = "Seleziona percorso salvataggio file xlsx"
        SaveFileDialog1.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
        Dim k, strFile As String, indice As Integer
        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            strFile = SaveFileDialog1.FileName
        Else
            Exit Sub
        End If
        'controllo che non esista per cancellarlo altrimenti non viene sovrascritto
        ProgressBarMenu.Maximum = GrigliaArticoli.RowCount
        ProgressBarMenu.Value = 0
        If File.Exists(strFile) Then File.Delete(strFile)
        'mostro clessidra al posto del mourse
        Cursor = Cursors.WaitCursor
        'definisco l'applicazione
        Dim oExcel, oBooks, oSheets, oSheet, oRange
        ' The Excel objects are untyped, so their members are resolved only at run time, and any
        ' failure in these calls lands in the error handler.
        oExcel = CreateObject("Excel.Application")
        'definisco il foglio
        oBooks = oExcel.Workbooks.Add
        oSheets = oBooks
        oSheet = oSheets.Worksheets(1)
        oRange = oSheet.Range("A1")
        oRange.Value = "Codice"
        oRange = oSheet.Range("B1")
        oRange.Value = "Descrizione"
        oRange = oSheet.Range("C1")
        oRange.Value = "Categoria"
        oRange = oSheet.Range("D1")
        oRange.Value = "Tipologia"
        'definisce larghezza colonne
        oRange = oSheet.Range("A1")
        oRange.ColumnWidth = 10
        oRange = oSheet.Range("B1")
        oRange.ColumnWidth = 50
        oRange = oSheet.Range("C1")
        oRange.ColumnWidth = 30
        oRange = oSheet.Range("D1")
        oRange.ColumnWidth = 30
        'definisce stile testata
        oSheet.Range("A1:B1:C1:D1").Font.Bold = True
        oSheet.Range("A1:B1:C1:D1").Interior.Color = ColorTranslator.ToOle(Color.Green)
        oSheet.Range("A1:B1:C1:D1").Font.Color = ColorTranslator.ToOle(Color.White)
        ' Grid row 0 goes to sheet row 2 because row 1 holds the header: for example, indice 3
        ' builds "A5:B5:C5:D5". Grid cell 0 is never exported.
        For indice = 0 To GrigliaArticoli.RowCount - 1
            'definisco le colonne
            '####################
            'colonna 1 codice
            k = "A" & (indice + 2) & ":B" & (indice + 2) & ":C" & (indice + 2) & ":D" & (indice + 2)
            ' The text format is applied before the values are written, so Excel keeps the values
            ' as text instead of converting them to numbers.
            oSheet.Range(k).NumberFormat = "@"
            k = "A" & (indice + 2)
            oSheet.Range(k).Value = GrigliaArticoli.Rows(indice).Cells(1).FormattedValue
            k = "B" & (indice + 2)
            oSheet.Range(k).Value = GrigliaArticoli.Rows(indice).Cells(2).FormattedValue
            k = "C" & (indice + 2)
            oSheet.Range(k).Value = GrigliaArticoli.Rows(indice).Cells(3).FormattedValue
            k = "D" & (indice + 2)
            oSheet.Range(k).Value = GrigliaArticoli.Rows(indice).Cells(4).FormattedValue
            ' After the last row, Value equals Maximum, which was set to RowCount.
            ProgressBarMenu.Value += 1
        Next
        'salvo il file in formato excel
        oBooks.SaveAs(strFile)
        oExcel.Quit()
        Cursor = Cursors.Default
        MsgBox("Esportazione completata!", MsgBoxStyle.Information)
        TimerProgressBarEsportazione.Start()
        Me.BringToFront()
        On Error GoTo 0
        Exit Sub

' Error 57 gets its own "file in use" message, and every other error shows its description.
Err_Conversiune:
        Cursor = Cursors.Default
        If Err.Number = 57 Then
            MsgBox("File in uso!", MsgBoxStyle.Critical)
        Else
            MsgBox("Esportazione completata con errori:" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation)
        End If
        ' If the failure happened before CreateObject succeeded, oExcel is still Nothing and there
        ' is no instance to close.
        If oExcel IsNot Nothing Then oExcel.Quit()
    End Sub

End Class
