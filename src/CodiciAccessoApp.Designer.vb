<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class CodiciAccessoApp
    Inherits DataDynamics.ActiveReports.ActiveReport

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ReportHeader1 = New DataDynamics.ActiveReports.ReportHeader
        Me.RagioneSociale = New DataDynamics.ActiveReports.Label
        Me.Label1 = New DataDynamics.ActiveReports.Label
        Me.Denominazione = New DataDynamics.ActiveReports.Label
        Me.NumeroCamera = New DataDynamics.ActiveReports.Label
        Me.CodiceHotel = New DataDynamics.ActiveReports.Label
        Me.CodiceOspite = New DataDynamics.ActiveReports.Label
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.Messaggio = New DataDynamics.ActiveReports.TextBox
        Me.ReportFooter1 = New DataDynamics.ActiveReports.ReportFooter
        Me.Disponibilita = New DataDynamics.ActiveReports.TextBox
        CType(Me.RagioneSociale, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Denominazione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumeroCamera, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodiceHotel, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.CodiceOspite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Messaggio, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Disponibilita, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'ReportHeader1
        '
        Me.ReportHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.RagioneSociale, Me.Label1, Me.Denominazione, Me.NumeroCamera, Me.CodiceHotel, Me.CodiceOspite})
        Me.ReportHeader1.Height = 2.2!
        Me.ReportHeader1.Name = "ReportHeader1"
        '
        'RagioneSociale
        '
        Me.RagioneSociale.Height = 0.25!
        Me.RagioneSociale.Left = 0.0!
        Me.RagioneSociale.Name = "RagioneSociale"
        Me.RagioneSociale.Style = "font-family: Verdana; font-size: 14.25pt; font-weight: bold; text-align: center"
        Me.RagioneSociale.Text = "..."
        Me.RagioneSociale.Top = 0.1125984!
        Me.RagioneSociale.Width = 2.913386!
        '
        'Label1
        '
        Me.Label1.Height = 0.2!
        Me.Label1.Left = 0.0!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-family: Verdana; font-size: 9.75pt; font-weight: bold; text-align: center"
        Me.Label1.Text = "Credenziali di accesso ""SydeRel"""
        Me.Label1.Top = 0.5188977!
        Me.Label1.Width = 2.913386!
        '
        'Denominazione
        '
        Me.Denominazione.Height = 0.2!
        Me.Denominazione.Left = 0.0!
        Me.Denominazione.Name = "Denominazione"
        Me.Denominazione.Style = "font-family: Verdana; font-size: 12pt; text-align: center"
        Me.Denominazione.Top = 0.85!
        Me.Denominazione.Width = 2.913386!
        '
        'NumeroCamera
        '
        Me.NumeroCamera.Height = 0.2!
        Me.NumeroCamera.Left = 0.0!
        Me.NumeroCamera.Name = "NumeroCamera"
        Me.NumeroCamera.Style = "font-family: Verdana; font-size: 12pt; text-align: center"
        Me.NumeroCamera.Top = 1.1!
        Me.NumeroCamera.Width = 2.913386!
        '
        'CodiceHotel
        '
        Me.CodiceHotel.Height = 0.25!
        Me.CodiceHotel.Left = 0.0!
        Me.CodiceHotel.Name = "CodiceHotel"
        Me.CodiceHotel.Style = "font-family: Verdana; font-size: 12pt; font-weight: bold; text-align: center"
        Me.CodiceHotel.Top = 1.5!
        Me.CodiceHotel.Width = 2.913386!
        '
        'CodiceOspite
        '
        Me.CodiceOspite.Height = 0.25!
        Me.CodiceOspite.Left = 0.0!
        Me.CodiceOspite.Name = "CodiceOspite"
        Me.CodiceOspite.Style = "font-family: Verdana; font-size: 12pt; font-weight: bold; text-align: center"
        Me.CodiceOspite.Top = 1.8!
        Me.CodiceOspite.Width = 2.913386!
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Messaggio})
        Me.Detail1.Height = 0.3!
        Me.Detail1.Name = "Detail1"
        '
        'Messaggio
        '
        Me.Messaggio.DataField = "MessaggioStampaCodiciAccessoApp"
        Me.Messaggio.Height = 0.2081693!
        Me.Messaggio.Left = 0.03937008!
        Me.Messaggio.Name = "Messaggio"
        Me.Messaggio.Style = "font-family: Verdana; font-size: 9.75pt; text-align: center"
        Me.Messaggio.Top = 0.05!
        Me.Messaggio.Width = 2.834646!
        '
        'ReportFooter1
        '
        Me.ReportFooter1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Disponibilita})
        Me.ReportFooter1.Height = 0.6!
        Me.ReportFooter1.Name = "ReportFooter1"
        '
        'Disponibilita
        '
        Me.Disponibilita.Height = 0.4!
        Me.Disponibilita.Left = 0.03937008!
        Me.Disponibilita.Name = "Disponibilita"
        Me.Disponibilita.Style = "font-family: Verdana; font-size: 9pt; font-style: italic; text-align: center"
        Me.Disponibilita.Text = """SydeRel"" è disponibile su Apple Store e Play Store"
        Me.Disponibilita.Top = 0.1!
        Me.Disponibilita.Width = 2.834646!
        '
        'CodiciAccessoApp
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
        Me.Sections.Add(Me.Detail1)
        Me.Sections.Add(Me.ReportFooter1)
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Arial; font-style: normal; text-decoration: none; font-weight: normal; font-size: 10pt; color: Black; ddo-char-set: 204", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 16pt; font-weight: bold", "Heading1", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-family: Times New Roman; font-size: 14pt; font-weight: bold; font-style: italic", "Heading2", "Normal"))
        Me.StyleSheet.Add(New DDCssLib.StyleSheetRule("font-size: 13pt; font-weight: bold", "Heading3", "Normal"))
        CType(Me.RagioneSociale, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Denominazione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumeroCamera, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodiceHotel, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.CodiceOspite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Messaggio, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Disponibilita, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
    End Sub
    Private WithEvents ReportHeader1 As DataDynamics.ActiveReports.ReportHeader
    Private WithEvents RagioneSociale As DataDynamics.ActiveReports.Label
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    Private WithEvents Denominazione As DataDynamics.ActiveReports.Label
    Private WithEvents NumeroCamera As DataDynamics.ActiveReports.Label
    Private WithEvents CodiceHotel As DataDynamics.ActiveReports.Label
    Private WithEvents CodiceOspite As DataDynamics.ActiveReports.Label
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
    Private WithEvents Messaggio As DataDynamics.ActiveReports.TextBox
    Private WithEvents ReportFooter1 As DataDynamics.ActiveReports.ReportFooter
    Private WithEvents Disponibilita As DataDynamics.ActiveReports.TextBox
End Class
