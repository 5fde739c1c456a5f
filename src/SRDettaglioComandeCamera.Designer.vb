<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SRDettaglioComandeCamera
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ReportHeader1 = New DataDynamics.ActiveReports.ReportHeader
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.Qta = New DataDynamics.ActiveReports.TextBox
        Me.Descrizione = New DataDynamics.ActiveReports.TextBox
        Me.Categoria = New DataDynamics.ActiveReports.TextBox
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter
        Me.LabelAnnotazioni = New DataDynamics.ActiveReports.Label
        Me.Annotazioni = New DataDynamics.ActiveReports.TextBox
        CType(Me.Qta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Descrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Categoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelAnnotazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Annotazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Height = 0.0!
        Me.ReportHeader1.Name = "ReportHeader1"
        Me.ReportHeader1.Visible = False
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Qta, Me.Descrizione, Me.Categoria})
        Me.Detail1.Height = 0.2!
        Me.Detail1.Name = "Detail1"
        '
        'Qta
        '
        Me.Qta.DataField = "Qta"
        Me.Qta.Height = 0.1770833!
        Me.Qta.Left = 0.2!
        Me.Qta.Name = "Qta"
        Me.Qta.Style = "font-family: Verdana; font-size: 9pt; font-weight: bold; text-align: right"
        Me.Qta.Top = 0.0!
        Me.Qta.Width = 0.4!
        '
        'Descrizione
        '
        Me.Descrizione.DataField = "Descrizione"
        Me.Descrizione.Height = 0.1770833!
        Me.Descrizione.Left = 0.7!
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.Style = "font-family: Verdana; font-size: 9pt"
        Me.Descrizione.Top = 0.0!
        Me.Descrizione.Width = 3.8!
        '
        'Categoria
        '
        Me.Categoria.DataField = "Categoria"
        Me.Categoria.Height = 0.1770833!
        Me.Categoria.Left = 4.509449!
        Me.Categoria.Name = "Categoria"
        Me.Categoria.Style = "font-family: Verdana; font-size: 9pt"
        Me.Categoria.Top = 0.0!
        Me.Categoria.Width = 2.8!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LabelAnnotazioni, Me.Annotazioni})
        Me.ReportFooter1.Height = 0.45!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'LabelAnnotazioni
        '
        Me.LabelAnnotazioni.Height = 0.1770833!
        Me.LabelAnnotazioni.Left = 0.2!
        Me.LabelAnnotazioni.Name = "LabelAnnotazioni"
        Me.LabelAnnotazioni.Style = "font-family: Verdana; font-size: 8.25pt; font-style: italic"
        Me.LabelAnnotazioni.Text = "Annotazioni / Preparazioni bambini:"
        Me.LabelAnnotazioni.Top = 0.03!
        Me.LabelAnnotazioni.Width = 7.1!
        '
        'Annotazioni
        '
        Me.Annotazioni.Height = 0.2082677!
        Me.Annotazioni.Left = 0.2!
        Me.Annotazioni.Name = "Annotazioni"
        Me.Annotazioni.Style = "font-family: Verdana; font-size: 9.75pt; text-align: left"
        Me.Annotazioni.Top = 0.22!
        Me.Annotazioni.Width = 7.1!
        '
        'SRDettaglioComandeCamera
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
        Me.Parameters.Add(New DataDynamics.ActiveReports.Parameter)
        Me.Parameters.Add(New DataDynamics.ActiveReports.Parameter)
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Qta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Descrizione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Categoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelAnnotazioni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Annotazioni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
    Private WithEvents ReportHeader1 As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents Qta As DataDynamics.ActiveReports.TextBox
    Private WithEvents Descrizione As DataDynamics.ActiveReports.TextBox
    Private WithEvents Categoria As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter
    Private WithEvents LabelAnnotazioni As DataDynamics.ActiveReports.Label
    Private WithEvents Annotazioni As DataDynamics.ActiveReports.TextBox
End Class
