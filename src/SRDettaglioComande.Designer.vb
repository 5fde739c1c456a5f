<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SRDettaglioComande
    Inherits DataDynamics.ActiveReports.ActiveReport

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    'NOTE: The following procedure is required by the ActiveReports Designer
    'It can be modified using the ActiveReports Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(SRDettaglioComande))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.LabelTitolo = New DataDynamics.ActiveReports.Label
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.NumeroCamera = New DataDynamics.ActiveReports.TextBox
        Me.SubReportDettaglioComandeCamera = New DataDynamics.ActiveReports.SubReport
        Me.Annotazioni = New DataDynamics.ActiveReports.TextBox
        Me.InformazioniComanda = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.TotaleQta = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.ReportHeader1 = New DataDynamics.ActiveReports.ReportHeader
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter
        Me.FasciaOraria = New DataDynamics.ActiveReports.TextBox
        Me.CampoGenerico = New DataDynamics.ActiveReports.TextBox
        CType(Me.LabelTitolo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumeroCamera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Annotazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InformazioniComanda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TotaleQta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FasciaOraria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CampoGenerico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Height = 0.125!
        Me.PageHeader1.Name = "PageHeader1"
        Me.PageHeader1.Visible = False
        '
        'LabelTitolo
        '
        Me.LabelTitolo.Height = 0.2393701!
        Me.LabelTitolo.HyperLink = Nothing
        Me.LabelTitolo.Left = 0.0944882!
        Me.LabelTitolo.Name = "LabelTitolo"
        Me.LabelTitolo.Style = "font-family: Verdana; font-size: 12pt; font-weight: normal"
        Me.LabelTitolo.Text = "Dettaglio per camera:"
        Me.LabelTitolo.Top = 0.3059055!
        Me.LabelTitolo.Width = 7.229132!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.NumeroCamera, Me.SubReportDettaglioComandeCamera, Me.Annotazioni, Me.InformazioniComanda, Me.Line1, Me.TotaleQta, Me.FasciaOraria, Me.CampoGenerico})
        Me.Detail1.Height = 0.5511811!
        Me.Detail1.Name = "Detail1"
        '
        'NumeroCamera
        '
        Me.NumeroCamera.DataField = "NumeroCamera"
        Me.NumeroCamera.Height = 0.2082677!
        Me.NumeroCamera.Left = 0.0944882!
        Me.NumeroCamera.Name = "NumeroCamera"
        Me.NumeroCamera.Style = "font-family: Verdana; font-size: 12pt; font-weight: bold"
        Me.NumeroCamera.Text = Nothing
        Me.NumeroCamera.Top = 0.09251969!
        Me.NumeroCamera.Width = 2.176772!
        '
        'SubReportDettaglioComandeCamera
        '
        Me.SubReportDettaglioComandeCamera.CloseBorder = False
        Me.SubReportDettaglioComandeCamera.Height = 0.15625!
        Me.SubReportDettaglioComandeCamera.Left = 0.0!
        Me.SubReportDettaglioComandeCamera.Name = "SubReportDettaglioComandeCamera"
        Me.SubReportDettaglioComandeCamera.Report = Nothing
        Me.SubReportDettaglioComandeCamera.ReportName = "SubReportDettaglioComandeCamera"
        Me.SubReportDettaglioComandeCamera.Top = 0.3311024!
        Me.SubReportDettaglioComandeCamera.Width = 7.468896!
        '
        'Annotazioni
        '
        Me.Annotazioni.Height = 0.2082677!
        Me.Annotazioni.Left = 0.0944882!
        Me.Annotazioni.Name = "Annotazioni"
        Me.Annotazioni.Style = "font-family: Verdana; font-size: 9.75pt; font-weight: normal; text-align: left"
        Me.Annotazioni.Text = Nothing
        Me.Annotazioni.Top = 0.3314961!
        Me.Annotazioni.Visible = False
        Me.Annotazioni.Width = 7.229135!
        '
        'InformazioniComanda
        '
        Me.InformazioniComanda.DataField = "Informazioni"
        Me.InformazioniComanda.Height = 0.2082677!
        Me.InformazioniComanda.Left = 2.27126!
        Me.InformazioniComanda.Name = "InformazioniComanda"
        Me.InformazioniComanda.Style = "font-family: Verdana; font-size: 9pt; font-weight: normal; text-align: right"
        Me.InformazioniComanda.Text = Nothing
        Me.InformazioniComanda.Top = 0.09251969!
        Me.InformazioniComanda.Width = 5.052364!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.1125984!
        Me.Line1.LineColor = System.Drawing.Color.FromArgb(CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer), CType(CType(211, Byte), Integer))
        Me.Line1.LineStyle = DataDynamics.ActiveReports.LineStyle.Dash
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.3070866!
        Me.Line1.Width = 7.229215!
        Me.Line1.X1 = 0.1125984!
        Me.Line1.X2 = 7.341813!
        Me.Line1.Y1 = 0.3070866!
        Me.Line1.Y2 = 0.3070866!
        '
        'TotaleQta
        '
        Me.TotaleQta.DataField = "Qta"
        Me.TotaleQta.Height = 0.2082677!
        Me.TotaleQta.Left = 6.792914!
        Me.TotaleQta.Name = "TotaleQta"
        Me.TotaleQta.Style = "font-family: Verdana; font-size: 9pt; font-weight: normal"
        Me.TotaleQta.Text = Nothing
        Me.TotaleQta.Top = 0.0!
        Me.TotaleQta.Visible = False
        Me.TotaleQta.Width = 0.5307088!
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        Me.PageFooter1.Visible = False
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LabelTitolo})
        Me.ReportHeader1.Height = 0.5257224!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Height = 0.25!
        Me.ReportFooter1.Name = "ReportFooter1"
        Me.ReportFooter1.Visible = False
        '
        'FasciaOraria
        '
        Me.FasciaOraria.DataField = "FasciaOraria"
        Me.FasciaOraria.Height = 0.2082677!
        Me.FasciaOraria.Left = 4.4063!
        Me.FasciaOraria.Name = "FasciaOraria"
        Me.FasciaOraria.Style = "font-family: Verdana; font-size: 9pt; font-weight: normal"
        Me.FasciaOraria.Text = Nothing
        Me.FasciaOraria.Top = 1.062598!
        Me.FasciaOraria.Visible = False
        Me.FasciaOraria.Width = 0.5307087!
        '
        'CampoGenerico
        '
        Me.CampoGenerico.DataField = "CampoGenerico"
        Me.CampoGenerico.Height = 0.2082677!
        Me.CampoGenerico.Left = 5.124804!
        Me.CampoGenerico.Name = "CampoGenerico"
        Me.CampoGenerico.Style = "font-family: Verdana; font-size: 9pt; font-weight: normal"
        Me.CampoGenerico.Text = Nothing
        Me.CampoGenerico.Top = 1.062598!
        Me.CampoGenerico.Visible = False
        Me.CampoGenerico.Width = 0.5307087!
        '
        'SRDettaglioComande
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
        Me.PrintWidth = 7.480315!
        Me.ScriptLanguage = "VB.NET"
        Me.Sections.Add(Me.ReportHeader1)
        Me.Sections.Add(Me.PageHeader1)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.PageFooter1)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                    "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.LabelTitolo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumeroCamera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Annotazioni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InformazioniComanda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TotaleQta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FasciaOraria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CampoGenerico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents LabelTitolo As DataDynamics.ActiveReports.Label
    Private WithEvents ReportHeader1 As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter
    Private WithEvents NumeroCamera As DataDynamics.ActiveReports.TextBox
    Private WithEvents SubReportDettaglioComandeCamera As DataDynamics.ActiveReports.SubReport
    Private WithEvents Annotazioni As DataDynamics.ActiveReports.TextBox
    Private WithEvents InformazioniComanda As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents TotaleQta As DataDynamics.ActiveReports.TextBox
    Private WithEvents FasciaOraria As DataDynamics.ActiveReports.TextBox
    Private WithEvents CampoGenerico As DataDynamics.ActiveReports.TextBox
End Class
