<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Pranzo
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ReportHeader1 = New DataDynamics.ActiveReports.ReportHeader
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.Categoria = New DataDynamics.ActiveReports.TextBox
        Me.Descrizione = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Categoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Descrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label1})
        Me.ReportHeader1.Height = 0.4429134!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'Label1
        '
        Me.Label1.Height = 0.3228348!
        Me.Label1.Left = 0.0937008!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-family: Verdana; font-size: 15.75pt; font-style: normal; font-weight: bold; text-align: center"
        Me.Label1.Text = "Pranzo"
        Me.Label1.Top = 0.1!
        Me.Label1.Width = 7.283465!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Descrizione, Me.Categoria, Me.Line1})
        Me.Detail1.Height = 0.2755905!
        Me.Detail1.Name = "Detail1"
        '
        'Categoria
        '
        Me.Categoria.DataField = "Categoria"
        Me.Categoria.Height = 0.1874017!
        Me.Categoria.Left = 0.0937008!
        Me.Categoria.Name = "Categoria"
        Me.Categoria.Style = "font-family: Verdana; font-size: 8.25pt; text-align: left"
        Me.Categoria.Top = 0.0!
        Me.Categoria.Width = 1.470866!
        '
        'Descrizione
        '
        Me.Descrizione.DataField = "Descrizione"
        Me.Descrizione.Height = 0.2362205!
        Me.Descrizione.Left = 0.0937008!
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.Style = "font-family: Verdana; font-size: 11.25pt; text-align: center"
        Me.Descrizione.Top = 0.01023622!
        Me.Descrizione.Width = 7.283465!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0937008!
        Me.Line1.LineColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.0!
        Me.Line1.Width = 7.283466!
        Me.Line1.X1 = 0.0937008!
        Me.Line1.X2 = 7.377167!
        Me.Line1.Y1 = 0.0!
        Me.Line1.Y2 = 0.0!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Height = 0.1!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'Pranzo
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.3937008!
        Me.PageSettings.Margins.Left = 0.3937008!
        Me.PageSettings.Margins.Right = 0.3937008!
        Me.PageSettings.Margins.Top = 0.3937008!
        Me.PageSettings.PaperHeight = 11.69291!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.A4
        Me.PageSettings.PaperWidth = 8.267716!
        Me.PrintWidth = 7.468896!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Categoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Descrizione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
    Private WithEvents ReportHeader1 As DataDynamics.ActiveReports.ReportHeader
    Protected WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents Categoria As DataDynamics.ActiveReports.TextBox
    Private WithEvents Descrizione As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter
End Class
