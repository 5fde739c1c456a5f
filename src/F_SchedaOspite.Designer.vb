<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_SchedaOspite
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ProgressBarMenu As System.Windows.Forms.ProgressBar
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents Chiudi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvaOspite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancellaOspite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NuovoOspite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelMenuTitolo As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Denominazione As System.Windows.Forms.TextBox
    Friend WithEvents Indice As System.Windows.Forms.TextBox
    Friend WithEvents LabelCodiceDescrizione As System.Windows.Forms.Label
    Friend WithEvents GroupBoxArrivo As System.Windows.Forms.GroupBox
    Friend WithEvents IndietroArrivo As System.Windows.Forms.Button
    Friend WithEvents AvantiArrivo As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DataArrivo As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBoxPartenza As System.Windows.Forms.GroupBox
    Friend WithEvents IndietroPartenza As System.Windows.Forms.Button
    Friend WithEvents AvantiPartenza As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents DataPartenza As System.Windows.Forms.DateTimePicker
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NumeroCamera As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Trattamento As System.Windows.Forms.ComboBox
    Friend WithEvents Recapiti As System.Windows.Forms.TextBox
    Friend WithEvents OspiteAttivo As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Email As System.Windows.Forms.TextBox
    Friend WithEvents NumeroAdulti As System.Windows.Forms.ComboBox
    Friend WithEvents CodiceIdentificativo As System.Windows.Forms.Label
    Friend WithEvents NumeroBambini As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GrigliaDettaglio As System.Windows.Forms.DataGridView
    Friend WithEvents AggiornaDettaglio As System.Windows.Forms.Button
    Friend WithEvents NumeroCameraSuDB As System.Windows.Forms.TextBox
    Friend WithEvents InfoBambini As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents ProrogaComandaAl As System.Windows.Forms.DateTimePicker
    Friend WithEvents AbilitaProrogaComanda As System.Windows.Forms.CheckBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ApriCalendario As System.Windows.Forms.Button
    Friend WithEvents DataComandaProroga As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents NumeroSeggioloni As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Lingua As System.Windows.Forms.ComboBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Stampa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CodiciAccessoAppToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Viewer1 As DataDynamics.ActiveReports.Viewer.Viewer
    Friend WithEvents Annotazioni As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents ModificaCodiceIdentificativo As System.Windows.Forms.PictureBox
    Friend WithEvents CInviaEmail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PreparaTestoEmail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InviaEmail As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DataArrivoDB As System.Windows.Forms.TextBox
    Friend WithEvents DataPartenzaDB As System.Windows.Forms.TextBox
End Class
