Partial Class F_Comanda

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim Grigio As Color = Color.FromArgb(230, 230, 230)
        Dim Bianco As Color = Color.FromArgb(252, 252, 252)
        Dim Normale As New Font("Arial", 9.0!, FontStyle.Regular)
        Dim Grassetto As New Font("Arial", 9.0!, FontStyle.Bold)
        Dim Tutti As AnchorStyles = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Dim Didascalia As Action(Of Label, String, Rectangle) = Sub(l, t, r)
            l.Bounds = r
            l.Text = t
            l.BackColor = Grigio
            l.Font = Grassetto
            l.ForeColor = Color.DimGray
            l.TextAlign = ContentAlignment.MiddleLeft
        End Sub
        Dim Riquadro As Action(Of GroupBox, Rectangle, Control()) = Sub(g, r, c)
            g.Bounds = r
            g.Font = Normale
            g.TabStop = False
            g.Controls.AddRange(c)
        End Sub
        Dim Voce As Action(Of ToolStripMenuItem, String, Integer) = Sub(v, t, w)
            v.AutoSize = False
            v.Size = New Size(w, 50)
            v.Text = t
            v.Font = Normale
            v.ForeColor = Color.Black
            v.TextAlign = ContentAlignment.BottomCenter
        End Sub

        Me.LabelMenuTitolo = New Label() With {.Name = "LabelMenuTitolo"}
        Me.ProgressBarMenu = New ProgressBar() With {.Name = "ProgressBarMenu"}
        Me.MenuStrip2 = New MenuStrip() With {.Name = "MenuStrip2"}
        Me.Chiudi = New ToolStripMenuItem() With {.Name = "Chiudi"}
        Me.SalvaComanda = New ToolStripMenuItem() With {.Name = "SalvaComanda"}
        Me.CancellaComanda = New ToolStripMenuItem() With {.Name = "CancellaComanda"}
        Me.Stampa = New ToolStripMenuItem() With {.Name = "Stampa"}
        Me.ColazioneToolStripMenuItem = New ToolStripMenuItem("Colazione") With {.Name = "ColazioneToolStripMenuItem"}
        Me.PranzoToolStripMenuItem = New ToolStripMenuItem("Pranzo") With {.Name = "PranzoToolStripMenuItem"}
        Me.CenaToolStripMenuItem = New ToolStripMenuItem("Cena") With {.Name = "CenaToolStripMenuItem"}
        Me.GroupBoxArrivo = New GroupBox() With {.Name = "GroupBoxArrivo"}
        Me.Label1 = New Label() With {.Name = "Label1"}
        Me.DataComanda = New DateTimePicker() With {.Name = "DataComanda"}
        Me.GroupBox1 = New GroupBox() With {.Name = "GroupBox1"}
        Me.LabelCodiceDescrizione = New Label() With {.Name = "LabelCodiceDescrizione"}
        Me.Denominazione = New TextBox() With {.Name = "Denominazione"}
        Me.Indice = New TextBox() With {.Name = "Indice"}
        Me.GroupBox5 = New GroupBox() With {.Name = "GroupBox5"}
        Me.Label14 = New Label() With {.Name = "Label14"}
        Me.NumeroCamera = New TextBox() With {.Name = "NumeroCamera"}
        Me.GroupBox3 = New GroupBox() With {.Name = "GroupBox3"}
        Me.Label6 = New Label() With {.Name = "Label6"}
        Me.CodiceIdentificativo = New Label() With {.Name = "CodiceIdentificativo"}
        Me.GroupBox2 = New GroupBox() With {.Name = "GroupBox2"}
        Me.Label9 = New Label() With {.Name = "Label9"}
        Me.Informazioni = New Label() With {.Name = "Informazioni"}
        Me.Viewer1 = New DataDynamics.ActiveReports.Viewer.Viewer() With {.Name = "Viewer1"}
        Me.GroupBoxColazioni = New GroupBox() With {.Name = "GroupBoxColazioni"}
        Me.Label12 = New Label() With {.Name = "Label12"}
        Me.AbilitaColazione = New CheckBox() With {.Name = "AbilitaColazione"}
        Me.GrigliaColazione = New DataGridView() With {.Name = "GrigliaColazione"}
        Me.GroupBoxAnnotazioniColazioni = New GroupBox() With {.Name = "GroupBoxAnnotazioniColazioni"}
        Me.Label11 = New Label() With {.Name = "Label11"}
        Me.AnnotazioniColazione = New TextBox() With {.Name = "AnnotazioniColazione"}
        Me.GroupBoxFasciaOrariaColazione = New GroupBox() With {.Name = "GroupBoxFasciaOrariaColazione"}
        Me.LabelFasciaOrariaColazione = New Label() With {.Name = "LabelFasciaOrariaColazione"}
        Me.FasciaOrariaColazione = New ComboBox() With {.Name = "FasciaOrariaColazione"}
        Me.GroupBoxCampoGenericoColazioni = New GroupBox() With {.Name = "GroupBoxCampoGenericoColazioni"}
        Me.LabelCampoGenericoColazione = New Label() With {.Name = "LabelCampoGenericoColazione"}
        Me.CampoGenericoColazione = New ComboBox() With {.Name = "CampoGenericoColazione"}
        Me.GroupBoxPranzo = New GroupBox() With {.Name = "GroupBoxPranzo"}
        Me.Label3 = New Label() With {.Name = "Label3"}
        Me.AbilitaPranzo = New CheckBox() With {.Name = "AbilitaPranzo"}
        Me.GrigliaPranzo = New DataGridView() With {.Name = "GrigliaPranzo"}
        Me.GroupBoxAnnotazioniPranzo = New GroupBox() With {.Name = "GroupBoxAnnotazioniPranzo"}
        Me.Label2 = New Label() With {.Name = "Label2"}
        Me.AnnotazioniPranzo = New TextBox() With {.Name = "AnnotazioniPranzo"}
        Me.GroupBoxFasciaOrariaPranzo = New GroupBox() With {.Name = "GroupBoxFasciaOrariaPranzo"}
        Me.LabelFasciaOrariaPranzo = New Label() With {.Name = "LabelFasciaOrariaPranzo"}
        Me.FasciaOrariaPranzo = New ComboBox() With {.Name = "FasciaOrariaPranzo"}
        Me.GroupBoxCampoGenericoPranzo = New GroupBox() With {.Name = "GroupBoxCampoGenericoPranzo"}
        Me.LabelCampoGenericoPranzo = New Label() With {.Name = "LabelCampoGenericoPranzo"}
        Me.CampoGenericoPranzo = New ComboBox() With {.Name = "CampoGenericoPranzo"}
        Me.GroupBoxCena = New GroupBox() With {.Name = "GroupBoxCena"}
        Me.Label4 = New Label() With {.Name = "Label4"}
        Me.AbilitaCena = New CheckBox() With {.Name = "AbilitaCena"}
        Me.GrigliaCena = New DataGridView() With {.Name = "GrigliaCena"}
        Me.GroupBoxAnnotazioniCena = New GroupBox() With {.Name = "GroupBoxAnnotazioniCena"}
        Me.Label5 = New Label() With {.Name = "Label5"}
        Me.AnnotazioniCena = New TextBox() With {.Name = "AnnotazioniCena"}
        Me.GroupBoxFasciaOrariaCena = New GroupBox() With {.Name = "GroupBoxFasciaOrariaCena"}
        Me.LabelFasciaOrariaCena = New Label() With {.Name = "LabelFasciaOrariaCena"}
        Me.FasciaOrariaCena = New ComboBox() With {.Name = "FasciaOrariaCena"}
        Me.GroupBoxCampoGenericoCena = New GroupBox() With {.Name = "GroupBoxCampoGenericoCena"}
        Me.LabelCampoGenericoCena = New Label() With {.Name = "LabelCampoGenericoCena"}
        Me.CampoGenericoCena = New ComboBox() With {.Name = "CampoGenericoCena"}
        Me.SuspendLayout()
        '
        'Menu: stato iniziale "nuova comanda" (Indice vuoto)
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.BackColor = Bianco
        Me.MenuStrip2.Font = Normale
        Me.MenuStrip2.Items.AddRange(New ToolStripItem() {Me.Chiudi, Me.SalvaComanda, Me.CancellaComanda, Me.Stampa})
        Me.MenuStrip2.Bounds = New Rectangle(0, 0, 910, 50)
        Voce(Me.Chiudi, "Esci", 60)
        Me.Chiudi.Alignment = ToolStripItemAlignment.Right
        Voce(Me.SalvaComanda, "Crea", 80)
        Voce(Me.CancellaComanda, "Cancella", 80)
        Me.CancellaComanda.Enabled = False
        Voce(Me.Stampa, "Stampa", 80)
        Me.Stampa.Enabled = False
        Me.Stampa.DropDownItems.AddRange(New ToolStripItem() {Me.ColazioneToolStripMenuItem, Me.PranzoToolStripMenuItem, Me.CenaToolStripMenuItem})
        Me.LabelMenuTitolo.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.LabelMenuTitolo.AutoSize = True
        Me.LabelMenuTitolo.BackColor = Bianco
        Me.LabelMenuTitolo.Font = New Font("Arial", 27.75!, FontStyle.Italic)
        Me.LabelMenuTitolo.ForeColor = Color.FromArgb(240, 240, 240)
        Me.LabelMenuTitolo.Location = New Point(600, 3)
        Me.LabelMenuTitolo.Text = "» comanda ..."
        Me.ProgressBarMenu.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.ProgressBarMenu.Bounds = New Rectangle(-1, 51, 912, 6)
        '
        'Intestazione: data, ospite, camera, codice, prenotazione
        '
        Riquadro(Me.GroupBoxArrivo, New Rectangle(5, 53, 215, 48), New Control() {Me.Label1, Me.DataComanda})
        Didascalia(Me.Label1, "Data comanda", New Rectangle(3, 9, 209, 16))
        Me.DataComanda.Bounds = New Rectangle(4, 25, 207, 21)
        Me.DataComanda.Font = Grassetto
        Me.DataComanda.Enabled = False
        Riquadro(Me.GroupBox1, New Rectangle(225, 53, 220, 48), New Control() {Me.Indice, Me.LabelCodiceDescrizione, Me.Denominazione})
        Didascalia(Me.LabelCodiceDescrizione, "Denominazione", New Rectangle(3, 9, 214, 16))
        Me.Denominazione.Bounds = New Rectangle(4, 25, 212, 21)
        Me.Denominazione.Font = Grassetto
        Me.Denominazione.MaxLength = 255
        Me.Denominazione.ReadOnly = True
        Me.Denominazione.TabStop = False
        Me.Indice.Bounds = New Rectangle(186, 9, 30, 21)
        Me.Indice.Visible = False
        Riquadro(Me.GroupBox5, New Rectangle(450, 53, 80, 48), New Control() {Me.Label14, Me.NumeroCamera})
        Didascalia(Me.Label14, "Camera", New Rectangle(3, 9, 74, 16))
        Me.NumeroCamera.Bounds = New Rectangle(4, 25, 72, 21)
        Me.NumeroCamera.Font = Grassetto
        Me.NumeroCamera.ReadOnly = True
        Me.NumeroCamera.TabStop = False
        Riquadro(Me.GroupBox3, New Rectangle(535, 53, 130, 48), New Control() {Me.Label6, Me.CodiceIdentificativo})
        Didascalia(Me.Label6, "Codice Ospite", New Rectangle(3, 9, 124, 16))
        Me.CodiceIdentificativo.Bounds = New Rectangle(3, 27, 124, 18)
        Me.CodiceIdentificativo.Font = Grassetto
        Riquadro(Me.GroupBox2, New Rectangle(670, 53, 236, 48), New Control() {Me.Label9, Me.Informazioni})
        Didascalia(Me.Label9, "Prenotazione", New Rectangle(3, 9, 230, 16))
        Me.Informazioni.Bounds = New Rectangle(3, 27, 230, 18)
        Me.Informazioni.Font = Grassetto
        Me.Informazioni.AutoEllipsis = True
        Me.Viewer1.Document = New DataDynamics.ActiveReports.Document.Document("ARNet Document")
        Me.Viewer1.Bounds = New Rectangle(0, 0, 10, 10)
        Me.Viewer1.Visible = False
        '
        'Pasti: riquadro, didascalia, griglia (colonne create da DimensionaGriglie), annotazioni, fascia oraria, campo generico
        '
        Dim Pasto() As GroupBox = {Me.GroupBoxColazioni, Me.GroupBoxPranzo, Me.GroupBoxCena}
        Dim Titolo() As Label = {Me.Label12, Me.Label3, Me.Label4}
        Dim Abilita() As CheckBox = {Me.AbilitaColazione, Me.AbilitaPranzo, Me.AbilitaCena}
        Dim Griglia() As DataGridView = {Me.GrigliaColazione, Me.GrigliaPranzo, Me.GrigliaCena}
        Dim BoxNote() As GroupBox = {Me.GroupBoxAnnotazioniColazioni, Me.GroupBoxAnnotazioniPranzo, Me.GroupBoxAnnotazioniCena}
        Dim LabelNote() As Label = {Me.Label11, Me.Label2, Me.Label5}
        Dim Note() As TextBox = {Me.AnnotazioniColazione, Me.AnnotazioniPranzo, Me.AnnotazioniCena}
        Dim BoxFascia() As GroupBox = {Me.GroupBoxFasciaOrariaColazione, Me.GroupBoxFasciaOrariaPranzo, Me.GroupBoxFasciaOrariaCena}
        Dim LabelFascia() As Label = {Me.LabelFasciaOrariaColazione, Me.LabelFasciaOrariaPranzo, Me.LabelFasciaOrariaCena}
        Dim Fascia() As ComboBox = {Me.FasciaOrariaColazione, Me.FasciaOrariaPranzo, Me.FasciaOrariaCena}
        Dim BoxCampo() As GroupBox = {Me.GroupBoxCampoGenericoColazioni, Me.GroupBoxCampoGenericoPranzo, Me.GroupBoxCampoGenericoCena}
        Dim LabelCampo() As Label = {Me.LabelCampoGenericoColazione, Me.LabelCampoGenericoPranzo, Me.LabelCampoGenericoCena}
        Dim Campo() As ComboBox = {Me.CampoGenericoColazione, Me.CampoGenericoPranzo, Me.CampoGenericoCena}
        Dim NomePasto() As String = {"Colazione", "Pranzo", "Cena"}
        For i As Integer = 0 To 2
            Riquadro(Pasto(i), New Rectangle(4, 101 + 194 * i, 902, 194), New Control() {Titolo(i), Abilita(i), Griglia(i), BoxNote(i), BoxFascia(i), BoxCampo(i)})
            Didascalia(Titolo(i), NomePasto(i), New Rectangle(3, 10, 510, 17))
            Abilita(i).Bounds = New Rectangle(518, 9, 150, 19)
            Abilita(i).Text = "Pasto prenotabile"
            Abilita(i).AutoCheck = False
            Abilita(i).Font = Grassetto
            Abilita(i).ForeColor = Color.DimGray
            With Griglia(i)
                .Bounds = New Rectangle(4, 29, 664, 161)
                .Anchor = Tutti
                .AllowUserToAddRows = False
                .AllowUserToDeleteRows = False
                .AllowUserToResizeColumns = False
                .AllowUserToResizeRows = False
                .BackgroundColor = Color.WhiteSmoke
                .BorderStyle = BorderStyle.Fixed3D
                .ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
                .EditMode = DataGridViewEditMode.EditOnEnter
                .GridColor = Color.Gainsboro
                .RowHeadersVisible = False
                .TabStop = False
            End With
            Riquadro(BoxNote(i), New Rectangle(671, 16, 227, 169), New Control() {LabelNote(i), Note(i)})
            Didascalia(LabelNote(i), "Annotazioni", New Rectangle(3, 10, 221, 17))
            LabelNote(i).Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
            Note(i).Bounds = New Rectangle(4, 29, 219, 136)
            Note(i).Anchor = Tutti
            Note(i).Multiline = True
            Note(i).ScrollBars = ScrollBars.Vertical
            Note(i).MaxLength = 255
            Note(i).BackColor = SystemColors.Info
            Riquadro(BoxFascia(i), New Rectangle(671, 115, 227, 40), New Control() {LabelFascia(i), Fascia(i)})
            Didascalia(LabelFascia(i), "Fascia oraria", New Rectangle(3, 13, 100, 22))
            Riquadro(BoxCampo(i), New Rectangle(671, 150, 227, 40), New Control() {LabelCampo(i), Campo(i)})
            Didascalia(LabelCampo(i), "Campo generico", New Rectangle(3, 13, 100, 22))
            For Each c As ComboBox In New ComboBox() {Fascia(i), Campo(i)}
                c.Bounds = New Rectangle(105, 12, 118, 23)
                c.DropDownStyle = ComboBoxStyle.DropDownList
                c.DropDownWidth = 300
                c.Font = Grassetto
                c.Cursor = Cursors.Hand
            Next
        Next
        '
        'F_Comanda
        '
        Me.ClientSize = New Size(910, 686)
        Me.Controls.AddRange(New Control() {Me.LabelMenuTitolo, Me.ProgressBarMenu, Me.MenuStrip2, Me.GroupBoxArrivo, Me.GroupBox1, Me.GroupBox5, Me.GroupBox3, Me.GroupBox2, Me.GroupBoxColazioni, Me.GroupBoxPranzo, Me.GroupBoxCena, Me.Viewer1})
        Me.MainMenuStrip = Me.MenuStrip2
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MaximumSize = New Size(926, 725)
        Me.MinimumSize = New Size(926, 725)
        Me.Name = "F_Comanda"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "F_Comanda"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
