Partial Class F_SchedaOspite
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_SchedaOspite))
        Me.ProgressBarMenu = New System.Windows.Forms.ProgressBar()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.Chiudi = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaOspite = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancellaOspite = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuovoOspite = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stampa = New System.Windows.Forms.ToolStripMenuItem()
        Me.CodiciAccessoAppToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CInviaEmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.PreparaTestoEmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.InviaEmail = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelMenuTitolo = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Denominazione = New System.Windows.Forms.TextBox()
        Me.Indice = New System.Windows.Forms.TextBox()
        Me.LabelCodiceDescrizione = New System.Windows.Forms.Label()
        Me.GroupBoxArrivo = New System.Windows.Forms.GroupBox()
        Me.IndietroArrivo = New System.Windows.Forms.Button()
        Me.AvantiArrivo = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataArrivo = New System.Windows.Forms.DateTimePicker()
        Me.GroupBoxPartenza = New System.Windows.Forms.GroupBox()
        Me.IndietroPartenza = New System.Windows.Forms.Button()
        Me.AvantiPartenza = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.DataPartenza = New System.Windows.Forms.DateTimePicker()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.NumeroSeggioloni = New System.Windows.Forms.ComboBox()
        Me.InfoBambini = New System.Windows.Forms.PictureBox()
        Me.NumeroBambini = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.NumeroAdulti = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Email = New System.Windows.Forms.TextBox()
        Me.Recapiti = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Trattamento = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.NumeroCamera = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.ModificaCodiceIdentificativo = New System.Windows.Forms.PictureBox()
        Me.CodiceIdentificativo = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.OspiteAttivo = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.NumeroCameraSuDB = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.DataArrivoDB = New System.Windows.Forms.TextBox()
        Me.DataPartenzaDB = New System.Windows.Forms.TextBox()
        Me.Viewer1 = New DataDynamics.ActiveReports.Viewer.Viewer()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.AggiornaDettaglio = New System.Windows.Forms.Button()
        Me.GrigliaDettaglio = New System.Windows.Forms.DataGridView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.ApriCalendario = New System.Windows.Forms.Button()
        Me.DataComandaProroga = New System.Windows.Forms.TextBox()
        Me.ProrogaComandaAl = New System.Windows.Forms.DateTimePicker()
        Me.AbilitaProrogaComanda = New System.Windows.Forms.CheckBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Lingua = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Annotazioni = New System.Windows.Forms.TextBox()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.MenuStrip2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxArrivo.SuspendLayout()
        Me.GroupBoxPartenza.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.InfoBambini, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        CType(Me.ModificaCodiceIdentificativo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.GrigliaDettaglio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProgressBarMenu
        '
        Me.ProgressBarMenu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarMenu.BackColor = System.Drawing.SystemColors.Control
        Me.ProgressBarMenu.Location = New System.Drawing.Point(-1, 51)
        Me.ProgressBarMenu.Name = "ProgressBarMenu"
        Me.ProgressBarMenu.Size = New System.Drawing.Size(912, 6)
        Me.ProgressBarMenu.TabIndex = 307
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.MenuStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.MenuStrip2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Chiudi, Me.SalvaOspite, Me.CancellaOspite, Me.NuovoOspite, Me.Stampa, Me.CInviaEmail})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(910, 50)
        Me.MenuStrip2.TabIndex = 306
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'Chiudi
        '
        Me.Chiudi.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Chiudi.AutoSize = False
        Me.Chiudi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Chiudi.ForeColor = System.Drawing.Color.Black
        Me.Chiudi.Image = CType(resources.GetObject("Chiudi.Image"), System.Drawing.Image)
        Me.Chiudi.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Chiudi.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Chiudi.Name = "Chiudi"
        Me.Chiudi.Size = New System.Drawing.Size(60, 50)
        Me.Chiudi.Text = "Esci"
        Me.Chiudi.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Chiudi.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'SalvaOspite
        '
        Me.SalvaOspite.AutoSize = False
        Me.SalvaOspite.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SalvaOspite.ForeColor = System.Drawing.Color.Black
        Me.SalvaOspite.Image = CType(resources.GetObject("SalvaOspite.Image"), System.Drawing.Image)
        Me.SalvaOspite.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SalvaOspite.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SalvaOspite.Name = "SalvaOspite"
        Me.SalvaOspite.Size = New System.Drawing.Size(80, 50)
        Me.SalvaOspite.Text = "Crea"
        Me.SalvaOspite.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SalvaOspite.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CancellaOspite
        '
        Me.CancellaOspite.AutoSize = False
        Me.CancellaOspite.Enabled = False
        Me.CancellaOspite.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancellaOspite.ForeColor = System.Drawing.Color.Black
        Me.CancellaOspite.Image = CType(resources.GetObject("CancellaOspite.Image"), System.Drawing.Image)
        Me.CancellaOspite.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CancellaOspite.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CancellaOspite.Name = "CancellaOspite"
        Me.CancellaOspite.Size = New System.Drawing.Size(80, 50)
        Me.CancellaOspite.Text = "Cancella"
        Me.CancellaOspite.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CancellaOspite.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'NuovoOspite
        '
        Me.NuovoOspite.AutoSize = False
        Me.NuovoOspite.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NuovoOspite.ForeColor = System.Drawing.Color.Black
        Me.NuovoOspite.Image = CType(resources.GetObject("NuovoOspite.Image"), System.Drawing.Image)
        Me.NuovoOspite.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.NuovoOspite.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NuovoOspite.Name = "NuovoOspite"
        Me.NuovoOspite.Size = New System.Drawing.Size(80, 50)
        Me.NuovoOspite.Text = "Nuovo"
        Me.NuovoOspite.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.NuovoOspite.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Stampa
        '
        Me.Stampa.AutoSize = False
        Me.Stampa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CodiciAccessoAppToolStripMenuItem})
        Me.Stampa.Enabled = False
        Me.Stampa.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stampa.ForeColor = System.Drawing.Color.Black
        Me.Stampa.Image = CType(resources.GetObject("Stampa.Image"), System.Drawing.Image)
        Me.Stampa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Stampa.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Stampa.Name = "Stampa"
        Me.Stampa.Size = New System.Drawing.Size(80, 50)
        Me.Stampa.Text = "Stampa"
        Me.Stampa.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Stampa.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CodiciAccessoAppToolStripMenuItem
        '
        Me.CodiciAccessoAppToolStripMenuItem.Name = "CodiciAccessoAppToolStripMenuItem"
        Me.CodiciAccessoAppToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.CodiciAccessoAppToolStripMenuItem.Text = "Codici Accesso App"
        '
        'CInviaEmail
        '
        Me.CInviaEmail.AutoSize = False
        Me.CInviaEmail.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PreparaTestoEmail, Me.InviaEmail})
        Me.CInviaEmail.Enabled = False
        Me.CInviaEmail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CInviaEmail.ForeColor = System.Drawing.Color.Black
        Me.CInviaEmail.Image = CType(resources.GetObject("CInviaEmail.Image"), System.Drawing.Image)
        Me.CInviaEmail.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CInviaEmail.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CInviaEmail.Name = "CInviaEmail"
        Me.CInviaEmail.Size = New System.Drawing.Size(80, 50)
        Me.CInviaEmail.Text = "Email"
        Me.CInviaEmail.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CInviaEmail.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'PreparaTestoEmail
        '
        Me.PreparaTestoEmail.Name = "PreparaTestoEmail"
        Me.PreparaTestoEmail.Size = New System.Drawing.Size(238, 22)
        Me.PreparaTestoEmail.Text = "Copia testo Email in memoria"
        '
        'InviaEmail
        '
        Me.InviaEmail.Name = "InviaEmail"
        Me.InviaEmail.Size = New System.Drawing.Size(238, 22)
        Me.InviaEmail.Text = "Invia Email"
        '
        'LabelMenuTitolo
        '
        Me.LabelMenuTitolo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelMenuTitolo.AutoSize = True
        Me.LabelMenuTitolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.LabelMenuTitolo.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMenuTitolo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LabelMenuTitolo.Location = New System.Drawing.Point(525, 2)
        Me.LabelMenuTitolo.Name = "LabelMenuTitolo"
        Me.LabelMenuTitolo.Size = New System.Drawing.Size(322, 43)
        Me.LabelMenuTitolo.TabIndex = 384
        Me.LabelMenuTitolo.Text = "» scheda ospite ..."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Denominazione)
        Me.GroupBox1.Controls.Add(Me.Indice)
        Me.GroupBox1.Controls.Add(Me.LabelCodiceDescrizione)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 114)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(461, 55)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        '
        'Denominazione
        '
        Me.Denominazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Denominazione.BackColor = System.Drawing.SystemColors.Info
        Me.Denominazione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Denominazione.Location = New System.Drawing.Point(4, 29)
        Me.Denominazione.MaxLength = 255
        Me.Denominazione.Name = "Denominazione"
        Me.Denominazione.Size = New System.Drawing.Size(453, 21)
        Me.Denominazione.TabIndex = 0
        '
        'Indice
        '
        Me.Indice.BackColor = System.Drawing.Color.Red
        Me.Indice.Location = New System.Drawing.Point(186, 10)
        Me.Indice.Name = "Indice"
        Me.Indice.Size = New System.Drawing.Size(30, 21)
        Me.Indice.TabIndex = 4
        Me.Indice.Visible = False
        '
        'LabelCodiceDescrizione
        '
        Me.LabelCodiceDescrizione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCodiceDescrizione.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LabelCodiceDescrizione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCodiceDescrizione.ForeColor = System.Drawing.Color.DimGray
        Me.LabelCodiceDescrizione.Location = New System.Drawing.Point(3, 10)
        Me.LabelCodiceDescrizione.Name = "LabelCodiceDescrizione"
        Me.LabelCodiceDescrizione.Size = New System.Drawing.Size(454, 17)
        Me.LabelCodiceDescrizione.TabIndex = 269
        Me.LabelCodiceDescrizione.Text = "Denominazione"
        Me.LabelCodiceDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBoxArrivo
        '
        Me.GroupBoxArrivo.Controls.Add(Me.IndietroArrivo)
        Me.GroupBoxArrivo.Controls.Add(Me.AvantiArrivo)
        Me.GroupBoxArrivo.Controls.Add(Me.Label1)
        Me.GroupBoxArrivo.Controls.Add(Me.DataArrivo)
        Me.GroupBoxArrivo.Location = New System.Drawing.Point(5, 56)
        Me.GroupBoxArrivo.Name = "GroupBoxArrivo"
        Me.GroupBoxArrivo.Size = New System.Drawing.Size(343, 60)
        Me.GroupBoxArrivo.TabIndex = 386
        Me.GroupBoxArrivo.TabStop = False
        '
        'IndietroArrivo
        '
        Me.IndietroArrivo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IndietroArrivo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IndietroArrivo.Location = New System.Drawing.Point(2, 29)
        Me.IndietroArrivo.Name = "IndietroArrivo"
        Me.IndietroArrivo.Size = New System.Drawing.Size(37, 28)
        Me.IndietroArrivo.TabIndex = 311
        Me.IndietroArrivo.TabStop = False
        Me.IndietroArrivo.Text = "«"
        Me.IndietroArrivo.UseVisualStyleBackColor = True
        '
        'AvantiArrivo
        '
        Me.AvantiArrivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AvantiArrivo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AvantiArrivo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AvantiArrivo.Location = New System.Drawing.Point(304, 29)
        Me.AvantiArrivo.Name = "AvantiArrivo"
        Me.AvantiArrivo.Size = New System.Drawing.Size(37, 28)
        Me.AvantiArrivo.TabIndex = 310
        Me.AvantiArrivo.TabStop = False
        Me.AvantiArrivo.Text = "»"
        Me.AvantiArrivo.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(3, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(337, 19)
        Me.Label1.TabIndex = 275
        Me.Label1.Text = "Arrivo ..."
        '
        'DataArrivo
        '
        Me.DataArrivo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataArrivo.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataArrivo.Location = New System.Drawing.Point(39, 30)
        Me.DataArrivo.Name = "DataArrivo"
        Me.DataArrivo.Size = New System.Drawing.Size(265, 26)
        Me.DataArrivo.TabIndex = 1
        Me.DataArrivo.TabStop = False
        '
        'GroupBoxPartenza
        '
        Me.GroupBoxPartenza.Controls.Add(Me.IndietroPartenza)
        Me.GroupBoxPartenza.Controls.Add(Me.AvantiPartenza)
        Me.GroupBoxPartenza.Controls.Add(Me.Label2)
        Me.GroupBoxPartenza.Controls.Add(Me.DataPartenza)
        Me.GroupBoxPartenza.Location = New System.Drawing.Point(354, 56)
        Me.GroupBoxPartenza.Name = "GroupBoxPartenza"
        Me.GroupBoxPartenza.Size = New System.Drawing.Size(343, 60)
        Me.GroupBoxPartenza.TabIndex = 387
        Me.GroupBoxPartenza.TabStop = False
        '
        'IndietroPartenza
        '
        Me.IndietroPartenza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.IndietroPartenza.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IndietroPartenza.Location = New System.Drawing.Point(2, 29)
        Me.IndietroPartenza.Name = "IndietroPartenza"
        Me.IndietroPartenza.Size = New System.Drawing.Size(37, 28)
        Me.IndietroPartenza.TabIndex = 311
        Me.IndietroPartenza.TabStop = False
        Me.IndietroPartenza.Text = "«"
        Me.IndietroPartenza.UseVisualStyleBackColor = True
        '
        'AvantiPartenza
        '
        Me.AvantiPartenza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AvantiPartenza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AvantiPartenza.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AvantiPartenza.Location = New System.Drawing.Point(304, 29)
        Me.AvantiPartenza.Name = "AvantiPartenza"
        Me.AvantiPartenza.Size = New System.Drawing.Size(37, 28)
        Me.AvantiPartenza.TabIndex = 310
        Me.AvantiPartenza.TabStop = False
        Me.AvantiPartenza.Text = "»"
        Me.AvantiPartenza.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(3, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(337, 19)
        Me.Label2.TabIndex = 275
        Me.Label2.Text = "Partenza ..."
        '
        'DataPartenza
        '
        Me.DataPartenza.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataPartenza.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataPartenza.Location = New System.Drawing.Point(39, 30)
        Me.DataPartenza.Name = "DataPartenza"
        Me.DataPartenza.Size = New System.Drawing.Size(265, 26)
        Me.DataPartenza.TabIndex = 1
        Me.DataPartenza.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label16)
        Me.GroupBox2.Controls.Add(Me.NumeroSeggioloni)
        Me.GroupBox2.Controls.Add(Me.InfoBambini)
        Me.GroupBox2.Controls.Add(Me.NumeroBambini)
        Me.GroupBox2.Controls.Add(Me.Label13)
        Me.GroupBox2.Controls.Add(Me.NumeroAdulti)
        Me.GroupBox2.Controls.Add(Me.Label11)
        Me.GroupBox2.Controls.Add(Me.Label10)
        Me.GroupBox2.Controls.Add(Me.Email)
        Me.GroupBox2.Controls.Add(Me.Recapiti)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Trattamento)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.Location = New System.Drawing.Point(5, 166)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(461, 106)
        Me.GroupBox2.TabIndex = 388
        Me.GroupBox2.TabStop = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(305, 79)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(86, 15)
        Me.Label16.TabIndex = 290
        Me.Label16.Text = "N° Seggioloni:"
        Me.Label16.Visible = False
        '
        'NumeroSeggioloni
        '
        Me.NumeroSeggioloni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NumeroSeggioloni.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NumeroSeggioloni.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumeroSeggioloni.FormattingEnabled = True
        Me.NumeroSeggioloni.Items.AddRange(New Object() {"", "1", "2", "3", "4"})
        Me.NumeroSeggioloni.Location = New System.Drawing.Point(394, 76)
        Me.NumeroSeggioloni.Name = "NumeroSeggioloni"
        Me.NumeroSeggioloni.Size = New System.Drawing.Size(63, 23)
        Me.NumeroSeggioloni.TabIndex = 3
        Me.NumeroSeggioloni.Visible = False
        '
        'InfoBambini
        '
        Me.InfoBambini.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InfoBambini.Image = CType(resources.GetObject("InfoBambini.Image"), System.Drawing.Image)
        Me.InfoBambini.Location = New System.Drawing.Point(138, 79)
        Me.InfoBambini.Name = "InfoBambini"
        Me.InfoBambini.Size = New System.Drawing.Size(18, 18)
        Me.InfoBambini.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.InfoBambini.TabIndex = 288
        Me.InfoBambini.TabStop = False
        '
        'NumeroBambini
        '
        Me.NumeroBambini.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NumeroBambini.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NumeroBambini.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumeroBambini.FormattingEnabled = True
        Me.NumeroBambini.Items.AddRange(New Object() {"", "1", "2", "3", "4"})
        Me.NumeroBambini.Location = New System.Drawing.Point(88, 77)
        Me.NumeroBambini.Name = "NumeroBambini"
        Me.NumeroBambini.Size = New System.Drawing.Size(47, 23)
        Me.NumeroBambini.TabIndex = 2
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 81)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(73, 15)
        Me.Label13.TabIndex = 287
        Me.Label13.Text = "N° Bambini:"
        '
        'NumeroAdulti
        '
        Me.NumeroAdulti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NumeroAdulti.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.NumeroAdulti.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumeroAdulti.FormattingEnabled = True
        Me.NumeroAdulti.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6"})
        Me.NumeroAdulti.Location = New System.Drawing.Point(88, 53)
        Me.NumeroAdulti.Name = "NumeroAdulti"
        Me.NumeroAdulti.Size = New System.Drawing.Size(68, 23)
        Me.NumeroAdulti.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(194, 55)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(42, 15)
        Me.Label11.TabIndex = 284
        Me.Label11.Text = "Email:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(181, 33)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(55, 15)
        Me.Label10.TabIndex = 283
        Me.Label10.Text = "Recapiti:"
        '
        'Email
        '
        Me.Email.Location = New System.Drawing.Point(237, 53)
        Me.Email.Name = "Email"
        Me.Email.Size = New System.Drawing.Size(220, 21)
        Me.Email.TabIndex = 4
        '
        'Recapiti
        '
        Me.Recapiti.Location = New System.Drawing.Point(237, 30)
        Me.Recapiti.Name = "Recapiti"
        Me.Recapiti.Size = New System.Drawing.Size(220, 21)
        Me.Recapiti.TabIndex = 3
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(9, 33)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 15)
        Me.Label7.TabIndex = 279
        Me.Label7.Text = "Trattamento:"
        '
        'Trattamento
        '
        Me.Trattamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Trattamento.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Trattamento.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Trattamento.FormattingEnabled = True
        Me.Trattamento.Items.AddRange(New Object() {"BB", "FB", "HB"})
        Me.Trattamento.Location = New System.Drawing.Point(88, 29)
        Me.Trattamento.Name = "Trattamento"
        Me.Trattamento.Size = New System.Drawing.Size(68, 23)
        Me.Trattamento.TabIndex = 0
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(29, 57)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(56, 15)
        Me.Label5.TabIndex = 273
        Me.Label5.Text = "N° Adulti:"
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.Location = New System.Drawing.Point(3, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(454, 17)
        Me.Label3.TabIndex = 269
        Me.Label3.Text = "Dati Aggiuntivi"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NumeroCamera
        '
        Me.NumeroCamera.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumeroCamera.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumeroCamera.Location = New System.Drawing.Point(4, 29)
        Me.NumeroCamera.MaxLength = 10
        Me.NumeroCamera.Name = "NumeroCamera"
        Me.NumeroCamera.Size = New System.Drawing.Size(115, 21)
        Me.NumeroCamera.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ModificaCodiceIdentificativo)
        Me.GroupBox3.Controls.Add(Me.CodiceIdentificativo)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(703, 114)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(203, 55)
        Me.GroupBox3.TabIndex = 389
        Me.GroupBox3.TabStop = False
        '
        'ModificaCodiceIdentificativo
        '
        Me.ModificaCodiceIdentificativo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ModificaCodiceIdentificativo.Image = CType(resources.GetObject("ModificaCodiceIdentificativo.Image"), System.Drawing.Image)
        Me.ModificaCodiceIdentificativo.Location = New System.Drawing.Point(178, 30)
        Me.ModificaCodiceIdentificativo.Name = "ModificaCodiceIdentificativo"
        Me.ModificaCodiceIdentificativo.Size = New System.Drawing.Size(20, 20)
        Me.ModificaCodiceIdentificativo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.ModificaCodiceIdentificativo.TabIndex = 271
        Me.ModificaCodiceIdentificativo.TabStop = False
        '
        'CodiceIdentificativo
        '
        Me.CodiceIdentificativo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CodiceIdentificativo.Font = New System.Drawing.Font("MS Reference Sans Serif", 12.0!, System.Drawing.FontStyle.Bold)
        Me.CodiceIdentificativo.ForeColor = System.Drawing.Color.Black
        Me.CodiceIdentificativo.Location = New System.Drawing.Point(2, 30)
        Me.CodiceIdentificativo.Name = "CodiceIdentificativo"
        Me.CodiceIdentificativo.Size = New System.Drawing.Size(170, 20)
        Me.CodiceIdentificativo.TabIndex = 270
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(3, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(196, 17)
        Me.Label6.TabIndex = 269
        Me.Label6.Text = "Codice Ospite"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'OspiteAttivo
        '
        Me.OspiteAttivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.OspiteAttivo.AutoSize = True
        Me.OspiteAttivo.BackColor = System.Drawing.SystemColors.Control
        Me.OspiteAttivo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OspiteAttivo.Checked = True
        Me.OspiteAttivo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OspiteAttivo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.OspiteAttivo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OspiteAttivo.ForeColor = System.Drawing.Color.Green
        Me.OspiteAttivo.Location = New System.Drawing.Point(97, 34)
        Me.OspiteAttivo.Name = "OspiteAttivo"
        Me.OspiteAttivo.Size = New System.Drawing.Size(100, 19)
        Me.OspiteAttivo.TabIndex = 390
        Me.OspiteAttivo.TabStop = False
        Me.OspiteAttivo.Text = "Ospite Attivo"
        Me.OspiteAttivo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.OspiteAttivo.UseCompatibleTextRendering = True
        Me.OspiteAttivo.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.OspiteAttivo)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(703, 55)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(203, 61)
        Me.GroupBox4.TabIndex = 392
        Me.GroupBox4.TabStop = False
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(3, 10)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(196, 17)
        Me.Label9.TabIndex = 269
        Me.Label9.Text = "Stato"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.NumeroCameraSuDB)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.NumeroCamera)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(471, 114)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(122, 55)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        '
        'NumeroCameraSuDB
        '
        Me.NumeroCameraSuDB.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumeroCameraSuDB.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumeroCameraSuDB.Location = New System.Drawing.Point(65, 8)
        Me.NumeroCameraSuDB.MaxLength = 10
        Me.NumeroCameraSuDB.Name = "NumeroCameraSuDB"
        Me.NumeroCameraSuDB.Size = New System.Drawing.Size(54, 21)
        Me.NumeroCameraSuDB.TabIndex = 270
        Me.NumeroCameraSuDB.Visible = False
        '
        'Label14
        '
        Me.Label14.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DimGray
        Me.Label14.Location = New System.Drawing.Point(3, 10)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(115, 17)
        Me.Label14.TabIndex = 269
        Me.Label14.Text = "Camera"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.DataArrivoDB)
        Me.GroupBox6.Controls.Add(Me.DataPartenzaDB)
        Me.GroupBox6.Controls.Add(Me.Viewer1)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.AggiornaDettaglio)
        Me.GroupBox6.Controls.Add(Me.GrigliaDettaglio)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.GroupBox6.Location = New System.Drawing.Point(4, 270)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(902, 374)
        Me.GroupBox6.TabIndex = 393
        Me.GroupBox6.TabStop = False
        '
        'DataArrivoDB
        '
        Me.DataArrivoDB.Location = New System.Drawing.Point(395, 120)
        Me.DataArrivoDB.Name = "DataArrivoDB"
        Me.DataArrivoDB.Size = New System.Drawing.Size(220, 21)
        Me.DataArrivoDB.TabIndex = 317
        Me.DataArrivoDB.Visible = False
        '
        'DataPartenzaDB
        '
        Me.DataPartenzaDB.Location = New System.Drawing.Point(395, 147)
        Me.DataPartenzaDB.Name = "DataPartenzaDB"
        Me.DataPartenzaDB.Size = New System.Drawing.Size(220, 21)
        Me.DataPartenzaDB.TabIndex = 316
        Me.DataPartenzaDB.Visible = False
        '
        'Viewer1
        '
        Me.Viewer1.BackColor = System.Drawing.SystemColors.Control
        Me.Viewer1.Document = New DataDynamics.ActiveReports.Document.Document("ARNet Document")
        Me.Viewer1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Viewer1.Location = New System.Drawing.Point(13, 39)
        Me.Viewer1.Name = "Viewer1"
        Me.Viewer1.ReportViewer.DisplayUnits = DataDynamics.ActiveReports.Viewer.DisplayUnits.Metric
        Me.Viewer1.ReportViewer.MultiplePageCols = 3
        Me.Viewer1.ReportViewer.MultiplePageRows = 2
        Me.Viewer1.ReportViewer.ViewType = DataDynamics.ActiveReports.Viewer.ViewType.Normal
        Me.Viewer1.Size = New System.Drawing.Size(331, 231)
        Me.Viewer1.TabIndex = 315
        Me.Viewer1.TableOfContents.Text = "Table Of Contents"
        Me.Viewer1.TableOfContents.Width = 200
        Me.Viewer1.TabTitleLength = 35
        Me.Viewer1.Toolbar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Viewer1.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.DimGray
        Me.Label15.Location = New System.Drawing.Point(758, 10)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(140, 15)
        Me.Label15.TabIndex = 314
        Me.Label15.Text = "(A): Adulti  /  (B): Bambini"
        '
        'AggiornaDettaglio
        '
        Me.AggiornaDettaglio.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AggiornaDettaglio.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AggiornaDettaglio.Enabled = False
        Me.AggiornaDettaglio.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AggiornaDettaglio.ForeColor = System.Drawing.Color.Black
        Me.AggiornaDettaglio.Image = CType(resources.GetObject("AggiornaDettaglio.Image"), System.Drawing.Image)
        Me.AggiornaDettaglio.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AggiornaDettaglio.Location = New System.Drawing.Point(3, 276)
        Me.AggiornaDettaglio.Name = "AggiornaDettaglio"
        Me.AggiornaDettaglio.Size = New System.Drawing.Size(896, 40)
        Me.AggiornaDettaglio.TabIndex = 313
        Me.AggiornaDettaglio.TabStop = False
        Me.AggiornaDettaglio.Text = "Aggiorna dettaglio ..."
        Me.AggiornaDettaglio.UseVisualStyleBackColor = True
        Me.AggiornaDettaglio.Visible = False
        '
        'GrigliaDettaglio
        '
        Me.GrigliaDettaglio.AllowUserToAddRows = False
        Me.GrigliaDettaglio.AllowUserToDeleteRows = False
        Me.GrigliaDettaglio.AllowUserToResizeColumns = False
        Me.GrigliaDettaglio.AllowUserToResizeRows = False
        Me.GrigliaDettaglio.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrigliaDettaglio.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.GrigliaDettaglio.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GrigliaDettaglio.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrigliaDettaglio.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.GrigliaDettaglio.GridColor = System.Drawing.Color.Gainsboro
        Me.GrigliaDettaglio.Location = New System.Drawing.Point(4, 29)
        Me.GrigliaDettaglio.Name = "GrigliaDettaglio"
        Me.GrigliaDettaglio.RowHeadersVisible = False
        Me.GrigliaDettaglio.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrigliaDettaglio.Size = New System.Drawing.Size(894, 340)
        Me.GrigliaDettaglio.TabIndex = 279
        Me.GrigliaDettaglio.TabStop = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(3, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(896, 16)
        Me.Label4.TabIndex = 263
        Me.Label4.Text = "Dettaglio soggiorno"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.ApriCalendario)
        Me.GroupBox7.Controls.Add(Me.DataComandaProroga)
        Me.GroupBox7.Controls.Add(Me.ProrogaComandaAl)
        Me.GroupBox7.Controls.Add(Me.AbilitaProrogaComanda)
        Me.GroupBox7.Controls.Add(Me.Label8)
        Me.GroupBox7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox7.Location = New System.Drawing.Point(4, 641)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(902, 42)
        Me.GroupBox7.TabIndex = 398
        Me.GroupBox7.TabStop = False
        '
        'ApriCalendario
        '
        Me.ApriCalendario.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ApriCalendario.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ApriCalendario.Enabled = False
        Me.ApriCalendario.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ApriCalendario.Image = CType(resources.GetObject("ApriCalendario.Image"), System.Drawing.Image)
        Me.ApriCalendario.Location = New System.Drawing.Point(305, 13)
        Me.ApriCalendario.Name = "ApriCalendario"
        Me.ApriCalendario.Size = New System.Drawing.Size(25, 21)
        Me.ApriCalendario.TabIndex = 311
        Me.ApriCalendario.TabStop = False
        Me.ApriCalendario.UseVisualStyleBackColor = True
        '
        'DataComandaProroga
        '
        Me.DataComandaProroga.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataComandaProroga.Enabled = False
        Me.DataComandaProroga.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataComandaProroga.Location = New System.Drawing.Point(236, 13)
        Me.DataComandaProroga.MaxLength = 10
        Me.DataComandaProroga.Name = "DataComandaProroga"
        Me.DataComandaProroga.ReadOnly = True
        Me.DataComandaProroga.Size = New System.Drawing.Size(69, 21)
        Me.DataComandaProroga.TabIndex = 286
        Me.DataComandaProroga.Text = "02/06/2020"
        '
        'ProrogaComandaAl
        '
        Me.ProrogaComandaAl.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProrogaComandaAl.CustomFormat = "HH:mm 'd'el dd/MM/yyyy"
        Me.ProrogaComandaAl.Enabled = False
        Me.ProrogaComandaAl.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProrogaComandaAl.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ProrogaComandaAl.Location = New System.Drawing.Point(388, 13)
        Me.ProrogaComandaAl.Name = "ProrogaComandaAl"
        Me.ProrogaComandaAl.Size = New System.Drawing.Size(155, 21)
        Me.ProrogaComandaAl.TabIndex = 285
        Me.ProrogaComandaAl.TabStop = False
        '
        'AbilitaProrogaComanda
        '
        Me.AbilitaProrogaComanda.AutoSize = True
        Me.AbilitaProrogaComanda.BackColor = System.Drawing.Color.Silver
        Me.AbilitaProrogaComanda.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AbilitaProrogaComanda.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AbilitaProrogaComanda.Location = New System.Drawing.Point(7, 15)
        Me.AbilitaProrogaComanda.Name = "AbilitaProrogaComanda"
        Me.AbilitaProrogaComanda.Size = New System.Drawing.Size(383, 19)
        Me.AbilitaProrogaComanda.TabIndex = 284
        Me.AbilitaProrogaComanda.TabStop = False
        Me.AbilitaProrogaComanda.Text = "Possibilità di inviare la comanda del:                                   fino al" & _
            "le:"
        Me.AbilitaProrogaComanda.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.Silver
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(3, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(895, 27)
        Me.Label8.TabIndex = 269
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Lingua)
        Me.GroupBox8.Controls.Add(Me.Label17)
        Me.GroupBox8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox8.Location = New System.Drawing.Point(598, 114)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(99, 55)
        Me.GroupBox8.TabIndex = 399
        Me.GroupBox8.TabStop = False
        '
        'Lingua
        '
        Me.Lingua.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lingua.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lingua.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Lingua.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lingua.FormattingEnabled = True
        Me.Lingua.Items.AddRange(New Object() {"Italiano", "Inglese", "Tedesco", "Francese"})
        Me.Lingua.Location = New System.Drawing.Point(3, 28)
        Me.Lingua.Name = "Lingua"
        Me.Lingua.Size = New System.Drawing.Size(93, 23)
        Me.Lingua.TabIndex = 270
        Me.Lingua.TabStop = False
        '
        'Label17
        '
        Me.Label17.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Gray
        Me.Label17.Location = New System.Drawing.Point(3, 10)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(93, 17)
        Me.Label17.TabIndex = 269
        Me.Label17.Text = "Lingua"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Annotazioni
        '
        Me.Annotazioni.Location = New System.Drawing.Point(4, 30)
        Me.Annotazioni.Multiline = True
        Me.Annotazioni.Name = "Annotazioni"
        Me.Annotazioni.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Annotazioni.Size = New System.Drawing.Size(427, 71)
        Me.Annotazioni.TabIndex = 5
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label23)
        Me.GroupBox9.Controls.Add(Me.Annotazioni)
        Me.GroupBox9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox9.Location = New System.Drawing.Point(471, 166)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(435, 106)
        Me.GroupBox9.TabIndex = 400
        Me.GroupBox9.TabStop = False
        '
        'Label23
        '
        Me.Label23.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label23.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Gray
        Me.Label23.Location = New System.Drawing.Point(3, 10)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(428, 17)
        Me.Label23.TabIndex = 269
        Me.Label23.Text = "Annotazioni"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'F_SchedaOspite
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(910, 686)
        Me.Controls.Add(Me.LabelMenuTitolo)
        Me.Controls.Add(Me.ProgressBarMenu)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.GroupBoxArrivo)
        Me.Controls.Add(Me.GroupBoxPartenza)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox7)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(926, 725)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(926, 725)
        Me.Name = "F_SchedaOspite"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "F_SchedaOspite"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBoxArrivo.ResumeLayout(False)
        Me.GroupBoxPartenza.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.InfoBambini, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.ModificaCodiceIdentificativo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.GrigliaDettaglio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
