<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PreparazioneSala
    Inherits DataDynamics.ActiveReports.ActiveReport

  'Report overrides dispose to clean up the component list.
  Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
    If disposing Then
    End If
    MyBase.Dispose(disposing)
  End Sub

  'NOTE: The following procedure is required by the ActiveReports Designer
  'It can be modified using the ActiveReports Designer.
  'Do not modify it using the code editor.
  <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PreparazioneSala))
    Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
    Me.LogoFull = New DataDynamics.ActiveReports.Picture
    Me.Detail1 = New DataDynamics.ActiveReports.Detail
    Me.Evidenziatore = New DataDynamics.ActiveReports.Shape
    Me.NumeroCamera = New DataDynamics.ActiveReports.TextBox
    Me.InformazioniComanda = New DataDynamics.ActiveReports.TextBox
    Me.Trattamento = New DataDynamics.ActiveReports.TextBox
    Me.NumeroAdulti = New DataDynamics.ActiveReports.TextBox
    Me.NumeroBambini = New DataDynamics.ActiveReports.TextBox
    Me.FasciaOraria = New DataDynamics.ActiveReports.TextBox
    Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
    Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
    Me.Label2 = New DataDynamics.ActiveReports.Label
    Me.LabelGiorno = New DataDynamics.ActiveReports.Label
    Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
    Me.CampoGenerico = New DataDynamics.ActiveReports.TextBox
    CType(Me.LogoFull, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NumeroCamera, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.InformazioniComanda, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Trattamento, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NumeroAdulti, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.NumeroBambini, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.FasciaOraria, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.LabelGiorno, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.CampoGenerico, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
    '
    'PageHeader1
    '
    Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LogoFull})
    Me.PageHeader1.Height = 1.479134!
    Me.PageHeader1.Name = "PageHeader1"
    '
    'LogoFull
    '
    Me.LogoFull.Height = 1.456693!
    Me.LogoFull.HyperLink = Nothing
    Me.LogoFull.ImageData = CType(resources.GetObject("LogoFull.ImageData"), System.IO.Stream)
    Me.LogoFull.Left = 0.09370079!
    Me.LogoFull.Name = "LogoFull"
    Me.LogoFull.SizeMode = DataDynamics.ActiveReports.SizeModes.Stretch
    Me.LogoFull.Top = 0.01102362!
    Me.LogoFull.Visible = False
    Me.LogoFull.Width = 7.283465!
    '
    'Detail1
    '
    Me.Detail1.ColumnSpacing = 0!
    Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Evidenziatore, Me.NumeroCamera, Me.InformazioniComanda, Me.Trattamento, Me.NumeroAdulti, Me.NumeroBambini, Me.FasciaOraria, Me.CampoGenerico})
    Me.Detail1.Height = 0.2283465!
    Me.Detail1.Name = "Detail1"
    '
    'Evidenziatore
    '
    Me.Evidenziatore.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
    Me.Evidenziatore.Height = 0.2165354!
    Me.Evidenziatore.Left = 0.0937008!
    Me.Evidenziatore.LineColor = System.Drawing.Color.Transparent
    Me.Evidenziatore.Name = "Evidenziatore"
    Me.Evidenziatore.RoundingRadius = 9.999999!
    Me.Evidenziatore.Top = 0.01535433!
    Me.Evidenziatore.Width = 7.281102!
    '
    'NumeroCamera
    '
    Me.NumeroCamera.DataField = "NumeroCamera"
    Me.NumeroCamera.Height = 0.2082677!
    Me.NumeroCamera.Left = 0.0937008!
    Me.NumeroCamera.Name = "NumeroCamera"
    Me.NumeroCamera.Style = "font-family: Verdana; font-size: 9.75pt; font-weight: bold"
    Me.NumeroCamera.Text = Nothing
    Me.NumeroCamera.Top = 0.02125984!
    Me.NumeroCamera.Width = 2.093307!
    '
    'InformazioniComanda
    '
    Me.InformazioniComanda.Height = 0.2082677!
    Me.InformazioniComanda.Left = 2.187008!
    Me.InformazioniComanda.Name = "InformazioniComanda"
    Me.InformazioniComanda.Style = "font-family: Verdana; font-size: 9pt; font-weight: normal; text-align: right"
    Me.InformazioniComanda.Text = Nothing
    Me.InformazioniComanda.Top = 0.03149607!
    Me.InformazioniComanda.Width = 5.190157!
    '
    'Trattamento
    '
    Me.Trattamento.DataField = "Trattamento"
    Me.Trattamento.Height = 0.2082677!
    Me.Trattamento.Left = 4.853938!
    Me.Trattamento.Name = "Trattamento"
    Me.Trattamento.Style = "font-family: Verdana; font-size: 9pt; font-weight: normal; text-align: right"
    Me.Trattamento.Text = Nothing
    Me.Trattamento.Top = 0.3122048!
    Me.Trattamento.Visible = False
    Me.Trattamento.Width = 0.3984252!
    '
    'NumeroAdulti
    '
    Me.NumeroAdulti.Height = 0.2082677!
    Me.NumeroAdulti.Left = 5.48937!
    Me.NumeroAdulti.Name = "NumeroAdulti"
    Me.NumeroAdulti.Style = "font-family: Verdana; font-size: 9pt; font-weight: normal; text-align: right"
    Me.NumeroAdulti.Text = Nothing
    Me.NumeroAdulti.Top = 0.3122048!
    Me.NumeroAdulti.Visible = False
    Me.NumeroAdulti.Width = 0.3984252!
    '
    'NumeroBambini
    '
    Me.NumeroBambini.Height = 0.2082677!
    Me.NumeroBambini.Left = 6.103938!
    Me.NumeroBambini.Name = "NumeroBambini"
    Me.NumeroBambini.Style = "font-family: Verdana; font-size: 9pt; font-weight: normal; text-align: right"
    Me.NumeroBambini.Text = Nothing
    Me.NumeroBambini.Top = 0.3122048!
    Me.NumeroBambini.Visible = False
    Me.NumeroBambini.Width = 0.3984252!
    '
    'FasciaOraria
    '
    Me.FasciaOraria.DataField = "FasciaOraria"
    Me.FasciaOraria.Height = 0.2082677!
    Me.FasciaOraria.Left = 4.301969!
    Me.FasciaOraria.Name = "FasciaOraria"
    Me.FasciaOraria.Style = "font-family: Verdana; font-size: 9pt; font-weight: normal; text-align: right"
    Me.FasciaOraria.Text = Nothing
    Me.FasciaOraria.Top = 0.3122047!
    Me.FasciaOraria.Visible = False
    Me.FasciaOraria.Width = 0.3984252!
    '
    'PageFooter1
    '
    Me.PageFooter1.Height = 0.25!
    Me.PageFooter1.Name = "PageFooter1"
    '
    'GroupHeader1
    '
    Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label2, Me.LabelGiorno})
    Me.GroupHeader1.Height = 0.8229167!
    Me.GroupHeader1.Name = "GroupHeader1"
    '
    'Label2
    '
    Me.Label2.Height = 0.3229987!
    Me.Label2.HyperLink = Nothing
    Me.Label2.Left = 0.09370079!
    Me.Label2.Name = "Label2"
    Me.Label2.Style = "font-family: Verdana; font-size: 18pt; font-style: normal; text-align: center"
    Me.Label2.Text = "Preparazione Sala"
    Me.Label2.Top = 0.09212598!
    Me.Label2.Width = 7.283465!
    '
    'LabelGiorno
    '
    Me.LabelGiorno.Height = 0.2291339!
    Me.LabelGiorno.HyperLink = Nothing
    Me.LabelGiorno.Left = 0.09370079!
    Me.LabelGiorno.Name = "LabelGiorno"
    Me.LabelGiorno.Style = "font-family: Verdana; font-size: 12pt; font-style: normal; text-align: center"
    Me.LabelGiorno.Text = "....."
    Me.LabelGiorno.Top = 0.4149607!
    Me.LabelGiorno.Width = 7.283465!
    '
    'GroupFooter1
    '
    Me.GroupFooter1.Height = 0.25!
    Me.GroupFooter1.Name = "GroupFooter1"
    Me.GroupFooter1.Visible = False
    '
    'CampoGenerico
    '
    Me.CampoGenerico.DataField = "CampoGenerico"
    Me.CampoGenerico.Height = 0.2082677!
    Me.CampoGenerico.Left = 3.729134!
    Me.CampoGenerico.Name = "CampoGenerico"
    Me.CampoGenerico.Style = "font-family: Verdana; font-size: 9pt; font-weight: normal; text-align: right"
    Me.CampoGenerico.Text = Nothing
    Me.CampoGenerico.Top = 0.3122047!
    Me.CampoGenerico.Visible = False
    Me.CampoGenerico.Width = 0.3984252!
    '
    'PreparazioneSala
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
    Me.Sections.Add(Me.PageHeader1)
    Me.Sections.Add(Me.GroupHeader1)
    Me.Sections.Add(Me.Detail1)
    Me.Sections.Add(Me.GroupFooter1)
    Me.Sections.Add(Me.PageFooter1)
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: norma" & _
                "l; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: ita" & _
                "lic", "Heading2", "Normal"))
    Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
    CType(Me.LogoFull, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NumeroCamera, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.InformazioniComanda, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Trattamento, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NumeroAdulti, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.NumeroBambini, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.FasciaOraria, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.LabelGiorno, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.CampoGenerico, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

  End Sub
  Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
  Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
  Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
  Private WithEvents LogoFull As DataDynamics.ActiveReports.Picture
  Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
  Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
  Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelGiorno As DataDynamics.ActiveReports.Label
    Private WithEvents NumeroCamera As DataDynamics.ActiveReports.TextBox
    Private WithEvents InformazioniComanda As DataDynamics.ActiveReports.TextBox
    Private WithEvents Evidenziatore As DataDynamics.ActiveReports.Shape
    Private WithEvents Trattamento As DataDynamics.ActiveReports.TextBox
    Private WithEvents NumeroAdulti As DataDynamics.ActiveReports.TextBox
    Private WithEvents NumeroBambini As DataDynamics.ActiveReports.TextBox
    Private WithEvents FasciaOraria As DataDynamics.ActiveReports.TextBox
    Private WithEvents CampoGenerico As DataDynamics.ActiveReports.TextBox
End Class
