Imports System
Imports System.Drawing
Imports DataDynamics.ActiveReports
Imports DataDynamics.ActiveReports.Document

''' <summary>
''' Summary description for Comanda.
''' </summary>
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Comanda
    Inherits ActiveReport
#Region "ActiveReports Designer generated code"
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    Public Sub New()
        MyBase.New()
        '
        ' Required for ActiveReports Designer support
        '
        InitializeComponent()
    End Sub
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
        End If
        MyBase.Dispose(disposing)
    End Sub
    ' NOTE: The following procedure is required by the ActiveReports Designer
    ' It can be modified using the ActiveReports Designer.
    ' Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(Comanda))
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.Descrizione = New DataDynamics.ActiveReports.TextBox
        Me.Qta = New DataDynamics.ActiveReports.TextBox
        Me.Categoria = New DataDynamics.ActiveReports.TextBox
        Me.Line7 = New DataDynamics.ActiveReports.Line
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.ReportHeader1 = New DataDynamics.ActiveReports.ReportHeader
        Me.DataComanda = New DataDynamics.ActiveReports.Label
        Me.NumeroCamera = New DataDynamics.ActiveReports.Label
        Me.RagioneSociale = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.LabelPrenotazione = New DataDynamics.ActiveReports.Label
        Me.Trattamento = New DataDynamics.ActiveReports.TextBox
        Me.NumeroAdulti = New DataDynamics.ActiveReports.TextBox
        Me.NumeroBambini = New DataDynamics.ActiveReports.TextBox
        Me.DataArrivo = New DataDynamics.ActiveReports.TextBox
        Me.DataPartenza = New DataDynamics.ActiveReports.TextBox
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter
        Me.Label4 = New DataDynamics.ActiveReports.Label
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Line2 = New DataDynamics.ActiveReports.Line
        Me.Line3 = New DataDynamics.ActiveReports.Line
        Me.Line4 = New DataDynamics.ActiveReports.Line
        Me.Line5 = New DataDynamics.ActiveReports.Line
        Me.Line6 = New DataDynamics.ActiveReports.Line
        Me.Label3 = New DataDynamics.ActiveReports.Label
        Me.Annotazioni = New DataDynamics.ActiveReports.TextBox
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.FasciaOraria = New DataDynamics.ActiveReports.TextBox
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.GroupHeader2 = New DataDynamics.ActiveReports.GroupHeader
        Me.CampoGenerico = New DataDynamics.ActiveReports.TextBox
        Me.GroupFooter2 = New DataDynamics.ActiveReports.GroupFooter
        Me.Label5 = New DataDynamics.ActiveReports.Label
        Me.LabelCampoGenerico = New DataDynamics.ActiveReports.Label
        CType(Me.Descrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Qta, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Categoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataComanda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumeroCamera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.RagioneSociale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelPrenotazione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Trattamento, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumeroAdulti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumeroBambini, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataArrivo, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataPartenza, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Annotazioni, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FasciaOraria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CampoGenerico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelCampoGenerico, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'PageHeader1
        '
        Me.PageHeader1.Height = 0.25!
        Me.PageHeader1.Name = "PageHeader1"
        Me.PageHeader1.Visible = False
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Descrizione, Me.Qta, Me.Categoria, Me.Line7})
        Me.Detail1.Height = 0.2559055!
        Me.Detail1.Name = "Detail1"
        '
        'Descrizione
        '
        Me.Descrizione.DataField = "Descrizione"
        Me.Descrizione.Height = 0.2081693!
        Me.Descrizione.Left = 0.2531496!
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.Style = "font-family: Verdana; font-size: 12pt"
        Me.Descrizione.Text = "Descrizione"
        Me.Descrizione.Top = 0.02047244!
        Me.Descrizione.Width = 2.581496!
        '
        'Qta
        '
        Me.Qta.DataField = "Qta"
        Me.Qta.Height = 0.2081693!
        Me.Qta.Left = 8.940697E-08!
        Me.Qta.Name = "Qta"
        Me.Qta.Style = "font-family: Verdana; font-size: 12pt; font-weight: bold"
        Me.Qta.Text = "Qta"
        Me.Qta.Top = 0.02047244!
        Me.Qta.Width = 0.2531496!
        '
        'Categoria
        '
        Me.Categoria.DataField = "Categoria"
        Me.Categoria.Height = 0.2081693!
        Me.Categoria.Left = 2.385433!
        Me.Categoria.Name = "Categoria"
        Me.Categoria.Style = "font-family: Verdana; font-size: 12pt"
        Me.Categoria.Text = Nothing
        Me.Categoria.Top = 0.02047244!
        Me.Categoria.Visible = False
        Me.Categoria.Width = 0.3000001!
        '
        'Line7
        '
        Me.Line7.Height = 0.0!
        Me.Line7.Left = 0.0!
        Me.Line7.LineColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Line7.LineWeight = 1.0!
        Me.Line7.Name = "Line7"
        Me.Line7.Top = 0.0!
        Me.Line7.Width = 2.834646!
        Me.Line7.X1 = 0.0!
        Me.Line7.X2 = 2.834646!
        Me.Line7.Y1 = 0.0!
        Me.Line7.Y2 = 0.0!
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.34375!
        Me.PageFooter1.Name = "PageFooter1"
        Me.PageFooter1.Visible = False
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.DataComanda, Me.NumeroCamera, Me.RagioneSociale, Me.Label1, Me.Label2, Me.LabelPrenotazione, Me.Trattamento, Me.NumeroAdulti, Me.NumeroBambini, Me.DataArrivo, Me.DataPartenza})
        Me.ReportHeader1.Height = 2.42687!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'DataComanda
        '
        Me.DataComanda.Height = 0.25!
        Me.DataComanda.HyperLink = Nothing
        Me.DataComanda.Left = 0.0!
        Me.DataComanda.Name = "DataComanda"
        Me.DataComanda.Style = "font-family: Verdana; font-size: 12pt; font-weight: normal; text-align: center"
        Me.DataComanda.Text = "..."
        Me.DataComanda.Top = 0.7677166!
        Me.DataComanda.Width = 2.913386!
        '
        'NumeroCamera
        '
        Me.NumeroCamera.Height = 0.2811024!
        Me.NumeroCamera.HyperLink = Nothing
        Me.NumeroCamera.Left = 0.0!
        Me.NumeroCamera.Name = "NumeroCamera"
        Me.NumeroCamera.Style = "font-family: Verdana; font-size: 18pt; font-weight: bold; text-align: center"
        Me.NumeroCamera.Text = "2"
        Me.NumeroCamera.Top = 1.387008!
        Me.NumeroCamera.Width = 2.913386!
        '
        'RagioneSociale
        '
        Me.RagioneSociale.Height = 0.25!
        Me.RagioneSociale.HyperLink = Nothing
        Me.RagioneSociale.Left = 0.0!
        Me.RagioneSociale.Name = "RagioneSociale"
        Me.RagioneSociale.Style = "font-family: Verdana; font-size: 14.25pt; font-weight: bold; text-align: center"
        Me.RagioneSociale.Text = "..."
        Me.RagioneSociale.Top = 0.1125984!
        Me.RagioneSociale.Width = 2.913386!
        '
        'Label1
        '
        Me.Label1.Height = 0.25!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.0!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-family: Verdana; font-size: 12pt; font-weight: bold; text-align: center"
        Me.Label1.Text = "Comanda del"
        Me.Label1.Top = 0.5188977!
        Me.Label1.Width = 2.913386!
        '
        'Label2
        '
        Me.Label2.Height = 0.1980312!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.0!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-family: Verdana; font-size: 12pt; font-weight: normal; text-align: center"
        Me.Label2.Text = "Camera"
        Me.Label2.Top = 1.187402!
        Me.Label2.Width = 2.913386!
        '
        'LabelPrenotazione
        '
        Me.LabelPrenotazione.Height = 0.2082677!
        Me.LabelPrenotazione.HyperLink = Nothing
        Me.LabelPrenotazione.Left = 0.0!
        Me.LabelPrenotazione.Name = "LabelPrenotazione"
        Me.LabelPrenotazione.Style = "font-family: Verdana; font-size: 9.75pt; font-weight: normal; text-align: center"
        Me.LabelPrenotazione.Text = ""
        Me.LabelPrenotazione.Top = 1.780709!
        Me.LabelPrenotazione.Width = 2.913386!
        '
        'Trattamento
        '
        Me.Trattamento.DataField = "Trattamento"
        Me.Trattamento.Height = 0.2082677!
        Me.Trattamento.Left = 0.4897638!
        Me.Trattamento.Name = "Trattamento"
        Me.Trattamento.Style = "font-family: Verdana; font-size: 9pt; font-weight: normal; text-align: right"
        Me.Trattamento.Text = Nothing
        Me.Trattamento.Top = 2.812205!
        Me.Trattamento.Visible = False
        Me.Trattamento.Width = 0.3984252!
        '
        'NumeroAdulti
        '
        Me.NumeroAdulti.Height = 0.2082677!
        Me.NumeroAdulti.Left = 1.125195!
        Me.NumeroAdulti.Name = "NumeroAdulti"
        Me.NumeroAdulti.Style = "font-family: Verdana; font-size: 9pt; font-weight: normal; text-align: right"
        Me.NumeroAdulti.Text = Nothing
        Me.NumeroAdulti.Top = 2.812205!
        Me.NumeroAdulti.Visible = False
        Me.NumeroAdulti.Width = 0.3984252!
        '
        'NumeroBambini
        '
        Me.NumeroBambini.Height = 0.2082677!
        Me.NumeroBambini.Left = 1.739764!
        Me.NumeroBambini.Name = "NumeroBambini"
        Me.NumeroBambini.Style = "font-family: Verdana; font-size: 9pt; font-weight: normal; text-align: right"
        Me.NumeroBambini.Text = Nothing
        Me.NumeroBambini.Top = 2.812205!
        Me.NumeroBambini.Visible = False
        Me.NumeroBambini.Width = 0.3984252!
        '
        'DataArrivo
        '
        Me.DataArrivo.DataField = "TabellaOspiti.DataArrivo"
        Me.DataArrivo.Height = 0.2082677!
        Me.DataArrivo.Left = 0.0!
        Me.DataArrivo.Name = "DataArrivo"
        Me.DataArrivo.OutputFormat = resources.GetString("DataArrivo.OutputFormat")
        Me.DataArrivo.Style = "font-family: Verdana; font-size: 9.75pt; font-weight: normal; text-align: center; " & _
            "ddo-char-set: 1"
        Me.DataArrivo.Text = Nothing
        Me.DataArrivo.Top = 1.989764!
        Me.DataArrivo.Width = 2.913386!
        '
        'DataPartenza
        '
        Me.DataPartenza.DataField = "TabellaOspiti.DataPartenza"
        Me.DataPartenza.Height = 0.2082677!
        Me.DataPartenza.Left = 0.0!
        Me.DataPartenza.Name = "DataPartenza"
        Me.DataPartenza.OutputFormat = resources.GetString("DataPartenza.OutputFormat")
        Me.DataPartenza.Style = "font-family: Verdana; font-size: 9.75pt; font-weight: normal; text-align: center; " & _
            "ddo-char-set: 1"
        Me.DataPartenza.Text = Nothing
        Me.DataPartenza.Top = 2.198032!
        Me.DataPartenza.Width = 2.913386!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label4, Me.Line1, Me.Line2, Me.Line3, Me.Line4, Me.Line5, Me.Line6})
        Me.ReportFooter1.Height = 3.0625!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'Label4
        '
        Me.Label4.Height = 0.2082677!
        Me.Label4.HyperLink = Nothing
        Me.Label4.Left = 0.0!
        Me.Label4.Name = "Label4"
        Me.Label4.Style = "font-family: Verdana; font-size: 12pt; font-weight: bold; text-align: center"
        Me.Label4.Text = "« Bevande / Extra »"
        Me.Label4.Top = 0.276378!
        Me.Label4.Width = 2.913386!
        '
        'Line1
        '
        Me.Line1.Height = 5.960464E-08!
        Me.Line1.Left = 0.0!
        Me.Line1.LineColor = System.Drawing.Color.Gainsboro
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.8059055!
        Me.Line1.Width = 2.834646!
        Me.Line1.X1 = 0.0!
        Me.Line1.X2 = 2.834646!
        Me.Line1.Y1 = 0.8059056!
        Me.Line1.Y2 = 0.8059055!
        '
        'Line2
        '
        Me.Line2.Height = 0.000393033!
        Me.Line2.Left = 0.0!
        Me.Line2.LineColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Line2.LineWeight = 1.0!
        Me.Line2.Name = "Line2"
        Me.Line2.Top = 1.21811!
        Me.Line2.Width = 2.834646!
        Me.Line2.X1 = 0.0!
        Me.Line2.X2 = 2.834646!
        Me.Line2.Y1 = 1.21811!
        Me.Line2.Y2 = 1.218503!
        '
        'Line3
        '
        Me.Line3.Height = 0.000393033!
        Me.Line3.Left = 0.0!
        Me.Line3.LineColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Line3.LineWeight = 1.0!
        Me.Line3.Name = "Line3"
        Me.Line3.Top = 1.66063!
        Me.Line3.Width = 2.834646!
        Me.Line3.X1 = 0.0!
        Me.Line3.X2 = 2.834646!
        Me.Line3.Y1 = 1.66063!
        Me.Line3.Y2 = 1.661023!
        '
        'Line4
        '
        Me.Line4.Height = 0.0003941059!
        Me.Line4.Left = 0.0!
        Me.Line4.LineColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Line4.LineWeight = 1.0!
        Me.Line4.Name = "Line4"
        Me.Line4.Top = 2.079134!
        Me.Line4.Width = 2.834646!
        Me.Line4.X1 = 0.0!
        Me.Line4.X2 = 2.834646!
        Me.Line4.Y1 = 2.079134!
        Me.Line4.Y2 = 2.079528!
        '
        'Line5
        '
        Me.Line5.Height = 0.0003929138!
        Me.Line5.Left = 0.0!
        Me.Line5.LineColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Line5.LineWeight = 1.0!
        Me.Line5.Name = "Line5"
        Me.Line5.Top = 2.529922!
        Me.Line5.Width = 2.834646!
        Me.Line5.X1 = 0.0!
        Me.Line5.X2 = 2.834646!
        Me.Line5.Y1 = 2.529922!
        Me.Line5.Y2 = 2.530315!
        '
        'Line6
        '
        Me.Line6.Height = 0.0003938675!
        Me.Line6.Left = 0.0!
        Me.Line6.LineColor = System.Drawing.Color.FromArgb(CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.Line6.LineWeight = 1.0!
        Me.Line6.Name = "Line6"
        Me.Line6.Top = 2.934252!
        Me.Line6.Width = 2.834646!
        Me.Line6.X1 = 0.0!
        Me.Line6.X2 = 2.834646!
        Me.Line6.Y1 = 2.934252!
        Me.Line6.Y2 = 2.934646!
        '
        'Label3
        '
        Me.Label3.Height = 0.2082677!
        Me.Label3.HyperLink = Nothing
        Me.Label3.Left = 0.0!
        Me.Label3.Name = "Label3"
        Me.Label3.Style = "font-family: Verdana; font-size: 9.75pt; font-weight: bold; text-align: left"
        Me.Label3.Text = "Annotazioni/Preparazioni Bambini"
        Me.Label3.Top = 0.2964567!
        Me.Label3.Width = 2.834646!
        '
        'Annotazioni
        '
        Me.Annotazioni.Height = 0.2081693!
        Me.Annotazioni.Left = 0.0!
        Me.Annotazioni.Name = "Annotazioni"
        Me.Annotazioni.Style = "font-family: Verdana; font-size: 12pt"
        Me.Annotazioni.Text = Nothing
        Me.Annotazioni.Top = 0.5047244!
        Me.Annotazioni.Width = 2.834646!
        '
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.FasciaOraria, Me.Label5})
        Me.GroupHeader1.Height = 0.511811!
        Me.GroupHeader1.Name = "GroupHeader1"
        Me.GroupHeader1.Visible = False
        '
        'FasciaOraria
        '
        Me.FasciaOraria.DataField = "TabellaComande.FasciaOraria"
        Me.FasciaOraria.Height = 0.2082677!
        Me.FasciaOraria.Left = 0.0!
        Me.FasciaOraria.Name = "FasciaOraria"
        Me.FasciaOraria.OutputFormat = resources.GetString("FasciaOraria.OutputFormat")
        Me.FasciaOraria.Style = "font-family: Verdana; font-size: 9.75pt; font-weight: normal; text-align: center; " & _
            "ddo-char-set: 0"
        Me.FasciaOraria.Text = Nothing
        Me.FasciaOraria.Top = 0.2456693!
        Me.FasciaOraria.Width = 2.913386!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label3, Me.Annotazioni})
        Me.GroupFooter1.Height = 0.7708333!
        Me.GroupFooter1.Name = "GroupFooter1"
        '
        'GroupHeader2
        '
        Me.GroupHeader2.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.CampoGenerico, Me.LabelCampoGenerico})
        Me.GroupHeader2.Height = 0.511811!
        Me.GroupHeader2.Name = "GroupHeader2"
        Me.GroupHeader2.Visible = False
        '
        'CampoGenerico
        '
        Me.CampoGenerico.DataField = "TabellaComande.FasciaOraria"
        Me.CampoGenerico.Height = 0.2082677!
        Me.CampoGenerico.Left = 0.0!
        Me.CampoGenerico.Name = "CampoGenerico"
        Me.CampoGenerico.OutputFormat = resources.GetString("CampoGenerico.OutputFormat")
        Me.CampoGenerico.Style = "font-family: Verdana; font-size: 9.75pt; font-weight: normal; text-align: center; " & _
            "ddo-char-set: 0"
        Me.CampoGenerico.Text = Nothing
        Me.CampoGenerico.Top = 0.2456693!
        Me.CampoGenerico.Width = 2.913386!
        '
        'GroupFooter2
        '
        Me.GroupFooter2.Height = 0.25!
        Me.GroupFooter2.Name = "GroupFooter2"
        Me.GroupFooter2.Visible = False
        '
        'Label5
        '
        Me.Label5.Height = 0.2047244!
        Me.Label5.HyperLink = Nothing
        Me.Label5.Left = 0.0!
        Me.Label5.Name = "Label5"
        Me.Label5.Style = "background-color: WhiteSmoke; font-family: Verdana; font-size: 9.75pt; font-weigh" & _
            "t: bold; text-align: center"
        Me.Label5.Text = "Fascia Oraria"
        Me.Label5.Top = 0.04094487!
        Me.Label5.Width = 2.913386!
        '
        'LabelCampoGenerico
        '
        Me.LabelCampoGenerico.Height = 0.2047244!
        Me.LabelCampoGenerico.HyperLink = Nothing
        Me.LabelCampoGenerico.Left = 0.0!
        Me.LabelCampoGenerico.Name = "LabelCampoGenerico"
        Me.LabelCampoGenerico.Style = "background-color: WhiteSmoke; font-family: Verdana; font-size: 9.75pt; font-weig" & _
            "ht: bold; text-align: center"
        Me.LabelCampoGenerico.Text = "CampoGenerico"
        Me.LabelCampoGenerico.Top = 0.04094487!
        Me.LabelCampoGenerico.Width = 2.913386!
        '
        'Comanda
        '
        Me.MasterReport = False
        Me.PageSettings.DefaultPaperSize = False
        Me.PageSettings.Margins.Bottom = 0.0!
        Me.PageSettings.Margins.Left = 0.0!
        Me.PageSettings.Margins.Right = 0.0!
        Me.PageSettings.Margins.Top = 0.0!
        Me.PageSettings.PaperHeight = 11.81!
        Me.PageSettings.PaperKind = System.Drawing.Printing.PaperKind.Custom
        Me.PageSettings.PaperName = "ARCustomForm"
        Me.PageSettings.PaperWidth = 3.15!
        Me.PrintWidth = 2.913386!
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
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weigh" & _
                    "t: normal; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                    "lic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.Descrizione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Qta, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Categoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataComanda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumeroCamera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.RagioneSociale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelPrenotazione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Trattamento, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumeroAdulti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumeroBambini, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataArrivo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataPartenza, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Annotazioni, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FasciaOraria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CampoGenerico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelCampoGenerico, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents ReportHeader1 As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter
    Private WithEvents DataComanda As DataDynamics.ActiveReports.Label
    Private WithEvents NumeroCamera As DataDynamics.ActiveReports.Label
    Private WithEvents RagioneSociale As DataDynamics.ActiveReports.Label
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents Descrizione As DataDynamics.ActiveReports.TextBox
    Private WithEvents Qta As DataDynamics.ActiveReports.TextBox
    Private WithEvents Label3 As DataDynamics.ActiveReports.Label
    Private WithEvents Annotazioni As DataDynamics.ActiveReports.TextBox
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents Label4 As DataDynamics.ActiveReports.Label
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents Line2 As DataDynamics.ActiveReports.Line
    Private WithEvents Line3 As DataDynamics.ActiveReports.Line
    Private WithEvents Line4 As DataDynamics.ActiveReports.Line
    Private WithEvents Line5 As DataDynamics.ActiveReports.Line
    Private WithEvents Line6 As DataDynamics.ActiveReports.Line
    Private WithEvents LabelPrenotazione As DataDynamics.ActiveReports.Label
    Private WithEvents Trattamento As DataDynamics.ActiveReports.TextBox
    Private WithEvents NumeroAdulti As DataDynamics.ActiveReports.TextBox
    Private WithEvents NumeroBambini As DataDynamics.ActiveReports.TextBox
    Private WithEvents Categoria As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line7 As DataDynamics.ActiveReports.Line
    Private WithEvents DataArrivo As DataDynamics.ActiveReports.TextBox
    Private WithEvents DataPartenza As DataDynamics.ActiveReports.TextBox
    Private WithEvents FasciaOraria As DataDynamics.ActiveReports.TextBox
    Private WithEvents GroupHeader2 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents CampoGenerico As DataDynamics.ActiveReports.TextBox
    Private WithEvents GroupFooter2 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents Label5 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelCampoGenerico As DataDynamics.ActiveReports.Label
#End Region

End Class
