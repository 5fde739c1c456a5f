Imports System.Data.OleDb
''' <summary>
''' Prints one day's menu as an A4 report. ReportStart loads an optional logo, queries the breakfast
''' dishes for the globally chosen date and binds the open reader as the data source. It then either
''' prints those rows itself or attaches the lunch and dinner subreports, depending on the global
''' print type. Detail1_Format runs per row and uses the category from the previous row, kept in a
''' field, to decide where headings go. ReportEnd frees the logo image and closes the reader that
''' ReportStart left open.
''' </summary>
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Public Class MenuCompleto
    Inherits DataDynamics.ActiveReports.ActiveReport

    Dim sqlString As String
    ''' <summary>
    ''' Kept as a field because the report reads rows from it after ReportStart returns; ReportEnd
    ''' closes it.
    ''' </summary>
    Dim reader As OleDbDataReader

    ''' <summary>
    ''' Created with the report but attached to the subreport controls only when the print type is
    ''' not breakfast.
    ''' </summary>
    Dim SottoReportPranzo As New Pranzo
    Dim SottoReportCena As New Cena

    ''' <summary>
    ''' Holds the category of the previously formatted row between Detail1_Format calls; it starts
    ''' as Nothing.
    ''' </summary>
    Dim CategoriaInserita As String

    Private Sub MenuCompleto_ReportEnd(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportEnd
        ' The image is disposed before it is detached so its memory is released, not just
        ' unreferenced.
        If Not LogoFull.Image Is Nothing Then LogoFull.Image.Dispose()
        LogoFull.Image = Nothing
        LogoFull.Dispose()
        If Not reader Is Nothing Then reader.Close()
    End Sub

    Private Sub MenuCompleto_ReportStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ReportStart

        Dim Comando As New OleDbCommand

        ' A missing or unreadable logo file leaves the picture empty instead of stopping the
        ' report.
        On Error Resume Next

        LogoFull.Image = Nothing


        If Not g_LogoIntestazione Is Nothing Then
            ' Reading all bytes first means the image wraps an in-memory copy rather than keeping
            ' the file open.
            LogoFull.Image = Image.FromStream(New IO.MemoryStream(IO.File.ReadAllBytes(g_CartellaCondivisaFileTemporanei & "\LogoAzienda.bmp")))
            LogoFull.Visible = True
        Else
            ' With no logo, the whole page header is hidden so its space is not left blank.
            PageHeader1.Visible = False
        End If
        On Error GoTo 0

        ' Single quotes in the date text are doubled so they cannot end the SQL literal.
        sqlString = TraduciQueryPerSQL("Select * From TabellaMenu WHERE  Data = datevalue('" & Replace(CStr(g_DataPerStampaTMP), "'", "''") & "') and Tipo = 'Colazione' ORDER BY Ordine")

        Comando = New OleDbCommand(sqlString, ConnessioneDB)
        reader = Comando.ExecuteReader()
        ' Binding the reader makes each breakfast row drive one Detail1 pass, filling Descrizione
        ' and Categoria by DataField.
        Me.DataSource = reader

        ' DateValue parses the global date text, and LongDate formats it in the current culture's
        ' long form.
        LabelGiorno.Text = FormatDateTime(DateValue(g_DataPerStampaTMP), DateFormat.LongDate)

        ' The match is exact, so any other value takes the lunch-and-dinner branch.
        If g_TipoStampaMenu = "Colazione" Then
            SubReportPranzo.Visible = False
            SubReportCena.Visible = False
            ' Detail1 is hidden by default in the designer, so breakfast rows print only here.
            Detail1.Visible = True
            Label1.Visible = True
        Else
            ' Detail1 stays hidden on this path, so the breakfast rows are read but not printed;
            ' only the subreports appear.
            SubReportPranzo.Report = SottoReportPranzo
            SubReportCena.Report = SottoReportCena
            Label1.Visible = False
        End If

    End Sub

    Private Sub Detail1_Format(ByVal sender As Object, ByVal e As System.EventArgs) Handles Detail1.Format

        ' Heading and separator line show only when the category differs from the previous row, so
        ' dishes ordered by Ordine must keep each category together. An empty category matches the
        ' initial unset value and shows no heading.
        If Categoria.Text <> CategoriaInserita Then
            Line1.Visible = True
            Categoria.Visible = True
        Else
            Line1.Visible = False
            Categoria.Visible = False
        End If
        ' Must run after the comparison so the next row is compared with this one.
        CategoriaInserita = Categoria.Text

    End Sub

    'ActiveReport overrides dispose to clean up the component list. 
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MenuCompleto))
        Me.Detail1 = New DataDynamics.ActiveReports.Detail
        Me.Descrizione = New DataDynamics.ActiveReports.TextBox
        Me.Categoria = New DataDynamics.ActiveReports.TextBox
        Me.SubReportPranzo = New DataDynamics.ActiveReports.SubReport
        Me.LogoFull = New DataDynamics.ActiveReports.Picture
        Me.GroupHeader1 = New DataDynamics.ActiveReports.GroupHeader
        Me.Label2 = New DataDynamics.ActiveReports.Label
        Me.LabelGiorno = New DataDynamics.ActiveReports.Label
        Me.SubReportCena = New DataDynamics.ActiveReports.SubReport
        Me.GroupFooter1 = New DataDynamics.ActiveReports.GroupFooter
        Me.PageHeader1 = New DataDynamics.ActiveReports.PageHeader
        Me.PageFooter1 = New DataDynamics.ActiveReports.PageFooter
        Me.Line1 = New DataDynamics.ActiveReports.Line
        Me.Label1 = New DataDynamics.ActiveReports.Label
        CType(Me.Descrizione, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Categoria, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LogoFull, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.LabelGiorno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        '
        'Detail1
        '
        Me.Detail1.ColumnSpacing = 0.0!
        Me.Detail1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Descrizione, Me.Categoria, Me.Line1})
        Me.Detail1.Height = 0.2755905!
        Me.Detail1.Name = "Detail1"
        Me.Detail1.Visible = False
        '
        'Descrizione
        '
        Me.Descrizione.DataField = "Descrizione"
        Me.Descrizione.Height = 0.2362205!
        Me.Descrizione.Left = 0.0937008!
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.Style = "font-family: Verdana; font-size: 11.25pt; text-align: center"
        Me.Descrizione.Text = "Descrizione"
        Me.Descrizione.Top = 0.01023622!
        Me.Descrizione.Width = 7.283465!
        '
        'Categoria
        '
        Me.Categoria.DataField = "Categoria"
        Me.Categoria.Height = 0.1874017!
        Me.Categoria.Left = 0.0937008!
        Me.Categoria.Name = "Categoria"
        Me.Categoria.Style = "font-family: Verdana; font-size: 8.25pt; text-align: left"
        Me.Categoria.Text = "Categoria"
        Me.Categoria.Top = 0.0!
        Me.Categoria.Width = 1.470866!
        '
        'SubReportPranzo
        '
        Me.SubReportPranzo.CloseBorder = False
        Me.SubReportPranzo.Height = 0.15625!
        Me.SubReportPranzo.Left = 0.01141732!
        Me.SubReportPranzo.Name = "SubReportPranzo"
        Me.SubReportPranzo.Report = Nothing
        Me.SubReportPranzo.ReportName = "SubReportPranzo"
        Me.SubReportPranzo.Top = 0.8125985!
        Me.SubReportPranzo.Width = 7.468896!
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
        'GroupHeader1
        '
        Me.GroupHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.Label2, Me.LabelGiorno, Me.SubReportPranzo, Me.SubReportCena, Me.Label1})
        Me.GroupHeader1.Height = 1.322917!
        Me.GroupHeader1.Name = "GroupHeader1"
        '
        'Label2
        '
        Me.Label2.Height = 0.3229987!
        Me.Label2.HyperLink = Nothing
        Me.Label2.Left = 0.0937008!
        Me.Label2.Name = "Label2"
        Me.Label2.Style = "font-family: Verdana; font-size: 18pt; font-style: normal; text-align: center"
        Me.Label2.Text = "Menù del giorno"
        Me.Label2.Top = 0.09212599!
        Me.Label2.Width = 7.283465!
        '
        'LabelGiorno
        '
        Me.LabelGiorno.Height = 0.2291339!
        Me.LabelGiorno.HyperLink = Nothing
        Me.LabelGiorno.Left = 0.0937008!
        Me.LabelGiorno.Name = "LabelGiorno"
        Me.LabelGiorno.Style = "font-family: Verdana; font-size: 12pt; font-style: normal; text-align: center"
        Me.LabelGiorno.Text = "Menù del giorno"
        Me.LabelGiorno.Top = 0.4149607!
        Me.LabelGiorno.Width = 7.283465!
        '
        'SubReportCena
        '
        Me.SubReportCena.CloseBorder = False
        Me.SubReportCena.Height = 0.15625!
        Me.SubReportCena.Left = 0.01141732!
        Me.SubReportCena.Name = "SubReportCena"
        Me.SubReportCena.Report = Nothing
        Me.SubReportCena.ReportName = "SubReportCena"
        Me.SubReportCena.Top = 1.132677!
        Me.SubReportCena.Width = 7.468896!
        '
        'GroupFooter1
        '
        Me.GroupFooter1.Height = 0.2083333!
        Me.GroupFooter1.Name = "GroupFooter1"
        Me.GroupFooter1.Visible = False
        '
        'PageHeader1
        '
        Me.PageHeader1.Controls.AddRange(New DataDynamics.ActiveReports.ARControl() {Me.LogoFull})
        Me.PageHeader1.Height = 1.479134!
        Me.PageHeader1.Name = "PageHeader1"
        '
        'PageFooter1
        '
        Me.PageFooter1.Height = 0.25!
        Me.PageFooter1.Name = "PageFooter1"
        Me.PageFooter1.Visible = False
        '
        'Line1
        '
        Me.Line1.Height = 0.0!
        Me.Line1.Left = 0.0937008!
        Me.Line1.LineColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Line1.LineWeight = 1.0!
        Me.Line1.Name = "Line1"
        Me.Line1.Top = 0.0!
        Me.Line1.Width = 7.283466!
        Me.Line1.X1 = 0.0937008!
        Me.Line1.X2 = 7.377167!
        Me.Line1.Y1 = 0.0!
        Me.Line1.Y2 = 0.0!
        '
        'Label1
        '
        Me.Label1.Height = 0.3228348!
        Me.Label1.HyperLink = Nothing
        Me.Label1.Left = 0.0937008!
        Me.Label1.Name = "Label1"
        Me.Label1.Style = "font-family: Verdana; font-size: 15.75pt; font-style: normal; font-weight: bold; " & _
            "text-align: center"
        Me.Label1.Text = "Colazione"
        Me.Label1.Top = 0.8125985!
        Me.Label1.Width = 7.283465!
        '
        'MenuCompleto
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
        CType(Me.Descrizione, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Categoria, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LogoFull, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.LabelGiorno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Label1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()

    End Sub
    Private WithEvents LogoFull As DataDynamics.ActiveReports.Picture
    Private WithEvents GroupHeader1 As DataDynamics.ActiveReports.GroupHeader
    Private WithEvents Label2 As DataDynamics.ActiveReports.Label
    Private WithEvents LabelGiorno As DataDynamics.ActiveReports.Label
    Private WithEvents GroupFooter1 As DataDynamics.ActiveReports.GroupFooter
    Private WithEvents PageHeader1 As DataDynamics.ActiveReports.PageHeader
    Private WithEvents PageFooter1 As DataDynamics.ActiveReports.PageFooter
    Private WithEvents SubReportPranzo As DataDynamics.ActiveReports.SubReport
    Private WithEvents SubReportCena As DataDynamics.ActiveReports.SubReport
    Private WithEvents Descrizione As DataDynamics.ActiveReports.TextBox
    Private WithEvents Categoria As DataDynamics.ActiveReports.TextBox
    Private WithEvents Line1 As DataDynamics.ActiveReports.Line
    Private WithEvents Label1 As DataDynamics.ActiveReports.Label
    ''' <summary>
    ''' Sections and controls are declared WithEvents so the Handles clauses above, such as
    ''' Detail1.Format, can bind to them.
    ''' </summary>
    Private WithEvents Detail1 As DataDynamics.ActiveReports.Detail
End Class
