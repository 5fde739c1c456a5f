Imports System.Windows.Forms

''' <summary>
''' Shows the report named in g_ReportStampa. Activated copies can also export it to PDF.
''' </summary>
Public Class F_AnteprimaDiStampa


    Private Sub F_AnteprimaDiStampa_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Any failing step in the toolbar setup is skipped and the rest still runs, including a toolbar
        ' index that is not present.
        On Error Resume Next

        Viewer1.Top = 0
        Viewer1.Left = 0
        Viewer1.Height = Me.ClientSize.Height
        Viewer1.Width = Me.ClientSize.Width
        Viewer1.Dock = DockStyle.Fill

        If (g_Attivato) Then
            ' INSERISCI nuovo bottone per salvare in pdf
            Dim OpenButton As New DataDynamics.ActiveReports.Toolbar.Button 'Create new Toolbar button
            OpenButton.ButtonStyle = DataDynamics.ActiveReports.Toolbar.ButtonStyle.DropDown 'Set the Button's Style
            OpenButton.Caption = "Esporta in PDF" 'Set the caption
            ' Viewer1_ToolClick checks for this same Id to start the PDF export, so both places
            ' must change together.
            OpenButton.Id = 42 'Set the Id
            Viewer1.Toolbar.Tools.Add(OpenButton) 'Add this button to the toolbar collection
        Else

            ELIMINA_BARRA_STRUMENTI:
            ' ELIMINO BUTTONI INUTILI
            ' APRI DOCUMENTO SALVATO:= 0
            ' SALVA DOCUMENTO(.rdf) := 1
            ' STAMPA:= 2
            ' IMPOSTAZIONI STAMPANTE := 4
            ' PRIMA PAGINA := 6
            ' PAGINA INDIETRO := 7
            ' PAGINA AVANTI := 8
            ' ULTIMA PAGINA := 9
            ' RICERCA := 14
            ' PRIMA OCCORRENZA := 17
            ' OCCORRENZA SUCCESSIVA := 18
            ' ZOOM := 21
            ' ZOOM IN := 22
            ' SELEZIONE ZOOM := 24
            ' ZOOM OUT := 23
            Viewer1.Toolbar.Tools(0).Visible = False
            ' These indices are positions in the toolbar's own tool list. Adding or removing a
            ' tool before them shifts every position.
            Viewer1.Toolbar.Tools(1).Visible = False
            Viewer1.Toolbar.Tools(2).Visible = False
            Viewer1.Toolbar.Tools(3).Visible = False
            Viewer1.Toolbar.Tools(4).Visible = False
            Viewer1.Toolbar.Tools(5).Visible = False
            Viewer1.Toolbar.Tools(6).Visible = False
            Viewer1.Toolbar.Tools(7).Visible = False
            Viewer1.Toolbar.Tools(8).Visible = False
            Viewer1.Toolbar.Tools(9).Visible = False
            Viewer1.Toolbar.Tools(10).Visible = False
            Viewer1.Toolbar.Tools(11).Visible = False
            Viewer1.Toolbar.Tools(12).Visible = False
            Viewer1.Toolbar.Tools(13).Visible = False
            Viewer1.Toolbar.Tools(14).Visible = False
            Viewer1.Toolbar.Tools(20).Visible = False
            Viewer1.Toolbar.Tools(21).Visible = False
            Viewer1.Toolbar.Tools(23).Visible = False

        End If

        ' This runs for both branches, so in copies that are not activated it renames a tool that
        ' is already hidden.
        Viewer1.Toolbar.Tools(2).Caption = "Stampa"


        ' APRO REPORT CHE DEVE ESSERE SALVATO IN G_REPORTSTAMPA
        ' SOPRA SLECTALDO 
        On Error GoTo ErrReport
        Select Case g_ReportStampa

            Case "RiepilogoCucina"
                ' Run builds the pages before the document is given to the viewer. Assigning the
                ' document before Run would show no pages.
                Dim rp1 As New RiepilogoCucina()
                rp1.Run()
                Viewer1.Document = rp1.Document

            Case "MenuCompleto"
                Dim rp As New MenuCompleto
                rp.Run()
                Viewer1.Document = rp.Document

            Case "Comanda"
                Dim rp As New Comanda
                rp.Run()
                Viewer1.Document = rp.Document

            Case "PreparazioneSala"
                Dim rp As New PreparazioneSala
                rp.Run()
                Viewer1.Document = rp.Document

            Case "CodiciAccessoApp"
                Dim rp As New CodiciAccessoApp
                rp.Run()
                Viewer1.Document = rp.Document

            Case Else
                ' The form is closed from inside its own Load.
                MsgBox("Attenzione, report impostato per il documento non presente!", vbCritical)
                Me.Close()

        End Select


        On Error GoTo 0
        Exit Sub
ErrReport:
        MsgBox(Err.Description, vbCritical)
        Me.Close()
    End Sub
    Private Sub Viewer1_ToolClick(sender As Object, e As DataDynamics.ActiveReports.Toolbar.ToolClickEventArgs) Handles Viewer1.ToolClick
        ' Errors show their message, then the handler leaves the procedure.
        On Error GoTo Err
        If (e.Tool.Id = 42) Then
            Dim S As New SaveFileDialog
            ' Asks before creating a file that does not exist yet.
            S.CreatePrompt = True
            If (g_ReportStampa = "RiepilogoCucina") Then
                ' Day and month are not padded, so day 5 of month 3 gives "RiepilogoCucina-5-3-"
                ' followed by the year.
                S.FileName = "RiepilogoCucina-" & Now.Date.Day & "-" & Now.Date.Month & "-" & Now.Date.Year
            Else
                S.FileName = "Pdf Export"
            End If
            S.InitialDirectory = Environment.GetFolderPath(Environment.SpecialFolder.Desktop)
            S.Filter = "PDF (*.pdf)|*.pdf"
            If S.ShowDialog = Windows.Forms.DialogResult.OK Then
                PdfExport1.Export(Viewer1.Document, S.FileName)
                MsgBox("Esportazione Effettuata!", vbInformation)
            End If
        End If
        On Error GoTo 0
deb:
        Exit Sub
Err:
        MsgBox(Err.Description)
        Resume deb
    End Sub
End Class
