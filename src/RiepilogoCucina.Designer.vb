''' <summary>
''' Summary description for RiepilogoCucina.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class RiepilogoCucina
    Inherits DataDynamics.ActiveReports.ActiveReport
	Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
	Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
	Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter

    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub

#Region "ActiveReport Designer generated code"
	''' <summary> 
	''' Required method for ActiveReport support - do not modify 
	''' the contents of this method with the code editor.
	''' </summary>
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RiepilogoCucina))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.LabelTitolo = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.Descrizione = New DataDynamics.ActiveReports.TextBox
        Me.Categoria = New DataDynamics.ActiveReports.TextBox
        Me.Qta = New DataDynamics.ActiveReports.TextBox
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Tipologia = New DataDynamics.ActiveReports.TextBox
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.ReportHeader1 = New DataDynamics.ActiveReports.ReportHeader
        Me.LogoFull = New DataDynamics.ActiveReports.Picture
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter
        Me.SubReportDettaglioComande = New DataDynamics.ActiveReports.SubReport
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.GroupHeader2 = New DataDynamics.ActiveReports.GroupHeader
        Me.GroupFooter2 = New DataDynamics.ActiveReports.GroupFooter
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.AnnotazioniPerCucina = New DataDynamics.ActiveReports.TextBox
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelTitolo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Descrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Categoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Qta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Tipologia, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoFull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AnnotazioniPerCucina, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label3, Me.Label4, Me.Label5, Me.LabelTitolo, Me.Label1})
        Me.PageHeader1.Height = 0.9408792!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'Label3
        '
        Me.Label3.Height = 0.1770833!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.5102363!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-family: Verdana; font-size: 9.75pt; font-weight: bold"
        Me.Label3.Text = "Descrizione"
        Me.Label3.Top = 0.7267717!
        Me.Label3.Width = 3.999213!
        '
        'Label4
        '
        Me.Label4.Height = 0.1770833!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 4.509449!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-family: Verdana; font-size: 9.75pt; font-weight: bold"
        Me.Label4.Text = "Categoria"
        Me.Label4.Top = 0.7267717!
        Me.Label4.Width = 1.406693!
        '
        'Label5
        '
        Me.Label5.Height = 0.1770833!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.09370089!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "font-family: Verdana; font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label5.Text = "Q.tà"
        Me.Label5.Top = 0.7267717!
        Me.Label5.Width = 0.4165354!
        '
        'LabelTitolo
        '
        Me.LabelTitolo.Height = 0.25!
        Me.LabelTitolo.HyperLink = Nothing
        Me.LabelTitolo.Left = 0.0937008!
        Me.LabelTitolo.Name = "LabelTitolo"
        Me.LabelTitolo.Style = "font-family: Verdana; font-size: 14.25pt; font-weight: bold"
        Me.LabelTitolo.Text = "Comande del:"
        Me.LabelTitolo.Top = 0.2661417!
        Me.LabelTitolo.Width = 7.229135!
        '
        'Label1
        '
        Me.Label1.Height = 0.1770833!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 5.916142!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-family: Verdana; font-size: 9.75pt; font-weight: bold"
        Me.Label1.Text = "Tipologia"
        Me.Label1.Top = 0.7267717!
        Me.Label1.Width = 1.406693!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Descrizione, Me.Categoria, Me.Qta, Me.Line1, Me.Tipologia})
        Me.Detail1.Height = 0.2362205!
        Me.Detail1.Name = "Detail1"
        '
        'Descrizione
        '
        Me.Descrizione.DataField = "Descrizione"
        Me.Descrizione.Height = 0.1770833!
        Me.Descrizione.Left = 0.5102363!
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.Style = "font-family: Verdana; font-size: 9.75pt; ddo-char-set: 0"
        Me.Descrizione.Text = Nothing
        Me.Descrizione.Top = 0.03070866!
        Me.Descrizione.Width = 3.999213!
        '
        'Categoria
        '
        Me.Categoria.DataField = "Categoria"
        Me.Categoria.Height = 0.1770833!
        Me.Categoria.Left = 4.509449!
        Me.Categoria.Name = "Categoria"
        Me.Categoria.Style = "font-family: Verdana; font-size: 9.75pt; ddo-char-set: 0"
        Me.Categoria.Text = Nothing
        Me.Categoria.Top = 0.03070866!
        Me.Categoria.Width = 1.406693!
        '
        'Qta
        '
        Me.Qta.DataField = "Qta"
        Me.Qta.Height = 0.1770833!
        Me.Qta.Left = 0.09370074!
        Me.Qta.Name = "Qta"
        Me.Qta.Style = "font-family: Verdana; font-size: 9.75pt; font-weight: bold; text-align: left; dd" & _
            "o-char-set: 0"
        Me.Qta.Text = Nothing
        Me.Qta.Top = 0.03070866!
        Me.Qta.Width = 0.4165354!
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0937008!
        Me.Line1.LineColor = System.Drawing.Color.LightGray
        Me.Line1.LineStyle = DataDynamics.ActiveReports.LineStyle.Dash
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.0!
        Me.Line1.Width = 7.229216!
        Me.Line1.X1 = 0.0937008!
        Me.Line1.X2 = 7.322917!
        Me.Line1.Y1 = 0.0!
        Me.Line1.Y2 = 0.0!
        '
        'Tipologia
        '
        Me.Tipologia.DataField = "Tipologia"
        Me.Tipologia.Height = 0.1770833!
        Me.Tipologia.Left = 5.916142!
        Me.Tipologia.Name = "Tipologia"
        Me.Tipologia.Style = "font-family: Verdana; font-size: 9.75pt; ddo-char-set: 0"
        Me.Tipologia.Text = Nothing
        Me.Tipologia.Top = 0.03070866!
        Me.Tipologia.Width = 1.406693!
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.6979166!
        Me.PageFooter1.Name = "PageFooter1"
        Me.PageFooter1.Visible = False
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LogoFull})
        Me.ReportHeader1.Height = 1.479167!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'LogoFull
        '
        Me.LogoFull.Height = 1.456693!
        Me.LogoFull.HyperLink = Nothing
        Me.LogoFull.ImageData = CType(resources.GetObject("LogoFull.ImageData"), System.IO.Stream)
        Me.LogoFull.Left = 0.0937008!
        Me.LogoFull.Name = "LogoFull"
        Me.LogoFull.SizeMode = DataDynamics.ActiveReports.SizeModes.Stretch
        Me.LogoFull.Top = 0.01102362!
        Me.LogoFull.Visible = False
        Me.LogoFull.Width = 7.283465!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Height = 0.25!
        Me.ReportFooter1.Name = "ReportFooter1"
        Me.ReportFooter1.Visible = False
        '
        'SubReportDettaglioComande
        '
        Me.SubReportDettaglioComande.CloseBorder = False
        Me.SubReportDettaglioComande.Height = 0.15625!
        Me.SubReportDettaglioComande.Left = 0.01141732!
        Me.SubReportDettaglioComande.Name = "SubReportDettaglioComande"
        Me.SubReportDettaglioComande.Report = Nothing
        Me.SubReportDettaglioComande.ReportName = "SubReportDettaglioComande"
        Me.SubReportDettaglioComande.Top = 0.0!
        Me.SubReportDettaglioComande.Width = 7.468896!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Height = 0.25!
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.Visible = False
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.SubReportDettaglioComande})
        Me.GroupFooter1.Height = 0.15625!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Height = 0.25!
        Me.GroupHeader2.Name = "GroupHeader2"
        Me.GroupHeader2.Visible = False
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label2, Me.AnnotazioniPerCucina})
        Me.GroupFooter2.Height = 0.53125!
        Me.GroupFooter2.Name = "GroupFooter2"
        '
        'Label2
        '
        Me.Label2.Height = 0.1770833!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.0937008!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-family: Verdana; font-size: 9.75pt; font-weight: bold"
        Me.Label2.Text = "Annotazioni per cucina:"
        Me.Label2.Top = 0.1740158!
        Me.Label2.Width = 3.999213!
        '
        'AnnotazioniPerCucina
        '
        Me.AnnotazioniPerCucina.Height = 0.1770833!
        Me.AnnotazioniPerCucina.Left = 0.0937008!
        Me.AnnotazioniPerCucina.Name = "AnnotazioniPerCucina"
        Me.AnnotazioniPerCucina.Style = "font-family: Verdana; font-size: 9.75pt; ddo-char-set: 0"
        Me.AnnotazioniPerCucina.Text = Nothing
        Me.AnnotazioniPerCucina.Top = 0.3511811!
        Me.AnnotazioniPerCucina.Width = 7.229134!
        '
        'RiepilogoCucina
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
        Me.Sections.Add(Me.GroupHeader1)
        Me.Sections.Add(Me.GroupHeader2)
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.GroupFooter2)
        Me.Sections.Add(Me.GroupFooter1)
        Me.Sections.Add(Me.PageFooter1)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: no" & _
                    "rmal; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: itali" & _
                    "c", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelTitolo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Descrizione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Categoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Qta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Tipologia, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoFull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AnnotazioniPerCucina, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub

#End Region
    Private WithEvents ReportHeader1 As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter
    Private WithEvents LogoFull As DataDynamics.ActiveReports.Picture
    Private WithEvents Descrizione As DataDynamics.ActiveReports.TextBox
    Private WithEvents Categoria As DataDynamics.ActiveReports.TextBox
    Private WithEvents Qta As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelTitolo As DataDynamics.ActiveReports.Label
    Private WithEvents SubReportDettaglioComande As DataDynamics.ActiveReports.SubReport
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Tipologia As DataDynamics.ActiveReports.TextBox
    Private WithEvents GroupHeader2 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents GroupFooter2 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents AnnotazioniPerCucina As DataDynamics.ActiveReports.TextBox
End Class
