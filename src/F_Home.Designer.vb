Partial Class F_Home
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  Non modificarla
    'nell'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Home))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.ProgressBarMenu = New System.Windows.Forms.ProgressBar()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.Fine = New System.Windows.Forms.ToolStripMenuItem()
        Me.Home = New System.Windows.Forms.ToolStripMenuItem()
        Me.AggiornaComande = New System.Windows.Forms.ToolStripMenuItem()
        Me.StampaComandeDelGiorno = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PranzoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CenaToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.Opzioni = New System.Windows.Forms.ToolStripMenuItem()
        Me.ConfigurazioniToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ManutenzioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetDatabaseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EsportaDatiInXMLToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Informazioni = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColazioneToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColazioneDettagliataToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.PranzoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PranzoDettagliatoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.CenaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CenaDettagliatoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColazioneToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PranzoToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CenaToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelMenuTitolo = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.IDStruttura = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Comunicazioni = New System.Windows.Forms.Button()
        Me.ListinoBevande = New System.Windows.Forms.Button()
        Me.LogoHome = New System.Windows.Forms.PictureBox()
        Me.CMenu = New System.Windows.Forms.Button()
        Me.InserimentoOspiti = New System.Windows.Forms.Button()
        Me.NuovoArticolo = New System.Windows.Forms.Button()
        Me.GroupBoxAggiornamento = New System.Windows.Forms.GroupBox()
        Me.LabelAggiornamento = New System.Windows.Forms.Label()
        Me.ScaricaAggiornamento = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GrigliaTabelle = New System.Windows.Forms.DataGridView()
        Me.GrigliaComandeTMP = New System.Windows.Forms.DataGridView()
        Me.GrigliaOspitiTMP = New System.Windows.Forms.DataGridView()
        Me.PanelInfo = New System.Windows.Forms.TabControl()
        Me.TabPageDashboard = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.GrigliaInAttesaDiComanda = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.LabelStatoMenuDomani = New System.Windows.Forms.Label()
        Me.GrigliaMenuDomani = New System.Windows.Forms.DataGridView()
        Me.LabelMenuDomani = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.GrigliaRiepilogoDomani = New System.Windows.Forms.DataGridView()
        Me.InformazioniInAttesaDiComandaDomani = New System.Windows.Forms.PictureBox()
        Me.LabelInAttesaDiComandaDomani = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.DataDelGiorno = New System.Windows.Forms.Label()
        Me.RagioneSocialeDashboard = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.GrigliaStampaComandeTMP = New System.Windows.Forms.DataGridView()
        Me.Viewer1 = New DataDynamics.ActiveReports.Viewer.Viewer()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.LabelStatoMenuOggi = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GrigliaMenuDelGiorno = New System.Windows.Forms.DataGridView()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.GrigliaRiepilogoDelGiorno = New System.Windows.Forms.DataGridView()
        Me.InformazioniInAttesaDiComandaOggi = New System.Windows.Forms.PictureBox()
        Me.LabelInAttesaDiComandaOggi = New System.Windows.Forms.Label()
        Me.TabPageElencoComande = New System.Windows.Forms.TabPage()
        Me.GrigliaComande = New System.Windows.Forms.DataGridView()
        Me.TabPageElencoOspiti = New System.Windows.Forms.TabPage()
        Me.SoloOspitiPresenti = New System.Windows.Forms.RadioButton()
        Me.TuttiGliOspiti = New System.Windows.Forms.RadioButton()
        Me.LabelCercaOspite = New System.Windows.Forms.Label()
        Me.CercaOspite = New System.Windows.Forms.TextBox()
        Me.GrigliaOspiti = New System.Windows.Forms.DataGridView()
        Me.TabPageArticoli = New System.Windows.Forms.TabPage()
        Me.LabelCercaArticolo = New System.Windows.Forms.Label()
        Me.CercaArticolo = New System.Windows.Forms.TextBox()
        Me.Tipologia = New System.Windows.Forms.ComboBox()
        Me.Categoria = New System.Windows.Forms.ComboBox()
        Me.GrigliaArticoli = New System.Windows.Forms.DataGridView()
        Me.TimerSvegliaConnessione = New System.Windows.Forms.Timer(Me.components)
        Me.TimerNews = New System.Windows.Forms.Timer(Me.components)
        Me.TimerData = New System.Windows.Forms.Timer(Me.components)
        Me.TimerProgressBarEsportazione = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelScadenzaLicenza = New System.Windows.Forms.Label()
        Me.LabelStatoLicenza = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TimerTabArticoli = New System.Windows.Forms.Timer(Me.components)
        Me.EsportaArticoliExcel = New System.Windows.Forms.Button()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.MenuStrip2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.LogoHome, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxAggiornamento.SuspendLayout()
        CType(Me.GrigliaTabelle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrigliaComandeTMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrigliaOspitiTMP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelInfo.SuspendLayout()
        Me.TabPageDashboard.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.GrigliaInAttesaDiComanda, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrigliaMenuDomani, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.GrigliaRiepilogoDomani, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InformazioniInAttesaDiComandaDomani, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.GrigliaStampaComandeTMP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrigliaMenuDelGiorno, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.GrigliaRiepilogoDelGiorno, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.InformazioniInAttesaDiComandaOggi, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageElencoComande.SuspendLayout()
        CType(Me.GrigliaComande, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageElencoOspiti.SuspendLayout()
        CType(Me.GrigliaOspiti, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPageArticoli.SuspendLayout()
        CType(Me.GrigliaArticoli, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'ProgressBarMenu
        '
        Me.ProgressBarMenu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarMenu.BackColor = System.Drawing.SystemColors.Control
        Me.ProgressBarMenu.Location = New System.Drawing.Point(-1, 66)
        Me.ProgressBarMenu.Name = "ProgressBarMenu"
        Me.ProgressBarMenu.Size = New System.Drawing.Size(1268, 6)
        Me.ProgressBarMenu.TabIndex = 297
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.MenuStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.MenuStrip2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Fine, Me.Home, Me.AggiornaComande, Me.StampaComandeDelGiorno, Me.Opzioni, Me.Informazioni, Me.ToolStripMenuItem5, Me.ToolStripMenuItem4})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(1266, 66)
        Me.MenuStrip2.TabIndex = 296
        Me.MenuStrip2.Text = "MenuStrip2"
        '
        'Fine
        '
        Me.Fine.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Fine.AutoSize = False
        Me.Fine.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fine.ForeColor = System.Drawing.Color.Black
        Me.Fine.Image = CType(resources.GetObject("Fine.Image"), System.Drawing.Image)
        Me.Fine.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Fine.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Fine.Name = "Fine"
        Me.Fine.Size = New System.Drawing.Size(80, 62)
        Me.Fine.Text = "Termina"
        Me.Fine.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Fine.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Home
        '
        Me.Home.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Home.ForeColor = System.Drawing.Color.Black
        Me.Home.Image = CType(resources.GetObject("Home.Image"), System.Drawing.Image)
        Me.Home.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Home.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Home.Name = "Home"
        Me.Home.Size = New System.Drawing.Size(55, 62)
        Me.Home.Text = "Home"
        Me.Home.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Home.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'AggiornaComande
        '
        Me.AggiornaComande.AutoSize = False
        Me.AggiornaComande.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AggiornaComande.ForeColor = System.Drawing.Color.Black
        Me.AggiornaComande.Image = CType(resources.GetObject("AggiornaComande.Image"), System.Drawing.Image)
        Me.AggiornaComande.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.AggiornaComande.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AggiornaComande.Name = "AggiornaComande"
        Me.AggiornaComande.Size = New System.Drawing.Size(80, 62)
        Me.AggiornaComande.Text = "Aggiorna"
        Me.AggiornaComande.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.AggiornaComande.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'StampaComandeDelGiorno
        '
        Me.StampaComandeDelGiorno.AutoSize = False
        Me.StampaComandeDelGiorno.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ColazioneToolStripMenuItem, Me.PranzoToolStripMenuItem1, Me.CenaToolStripMenuItem1})
        Me.StampaComandeDelGiorno.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StampaComandeDelGiorno.ForeColor = System.Drawing.Color.Black
        Me.StampaComandeDelGiorno.Image = CType(resources.GetObject("StampaComandeDelGiorno.Image"), System.Drawing.Image)
        Me.StampaComandeDelGiorno.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.StampaComandeDelGiorno.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.StampaComandeDelGiorno.Name = "StampaComandeDelGiorno"
        Me.StampaComandeDelGiorno.Size = New System.Drawing.Size(94, 62)
        Me.StampaComandeDelGiorno.Text = "Comande"
        Me.StampaComandeDelGiorno.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.StampaComandeDelGiorno.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ColazioneToolStripMenuItem
        '
        Me.ColazioneToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColazioneToolStripMenuItem.Name = "ColazioneToolStripMenuItem"
        Me.ColazioneToolStripMenuItem.Size = New System.Drawing.Size(129, 22)
        Me.ColazioneToolStripMenuItem.Text = "Colazione"
        '
        'PranzoToolStripMenuItem1
        '
        Me.PranzoToolStripMenuItem1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PranzoToolStripMenuItem1.Name = "PranzoToolStripMenuItem1"
        Me.PranzoToolStripMenuItem1.Size = New System.Drawing.Size(129, 22)
        Me.PranzoToolStripMenuItem1.Text = "Pranzo"
        '
        'CenaToolStripMenuItem1
        '
        Me.CenaToolStripMenuItem1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CenaToolStripMenuItem1.Name = "CenaToolStripMenuItem1"
        Me.CenaToolStripMenuItem1.Size = New System.Drawing.Size(129, 22)
        Me.CenaToolStripMenuItem1.Text = "Cena"
        '
        'Opzioni
        '
        Me.Opzioni.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Opzioni.AutoSize = False
        Me.Opzioni.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ConfigurazioniToolStripMenuItem, Me.ManutenzioneToolStripMenuItem})
        Me.Opzioni.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Opzioni.ForeColor = System.Drawing.Color.Black
        Me.Opzioni.Image = CType(resources.GetObject("Opzioni.Image"), System.Drawing.Image)
        Me.Opzioni.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Opzioni.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Opzioni.Name = "Opzioni"
        Me.Opzioni.Size = New System.Drawing.Size(80, 62)
        Me.Opzioni.Text = "Opzioni"
        Me.Opzioni.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Opzioni.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ConfigurazioniToolStripMenuItem
        '
        Me.ConfigurazioniToolStripMenuItem.Name = "ConfigurazioniToolStripMenuItem"
        Me.ConfigurazioniToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ConfigurazioniToolStripMenuItem.Text = "Configurazioni"
        '
        'ManutenzioneToolStripMenuItem
        '
        Me.ManutenzioneToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetDatabaseToolStripMenuItem, Me.EsportaDatiInXMLToolStripMenuItem})
        Me.ManutenzioneToolStripMenuItem.Name = "ManutenzioneToolStripMenuItem"
        Me.ManutenzioneToolStripMenuItem.Size = New System.Drawing.Size(153, 22)
        Me.ManutenzioneToolStripMenuItem.Text = "Manutenzione"
        '
        'ResetDatabaseToolStripMenuItem
        '
        Me.ResetDatabaseToolStripMenuItem.Name = "ResetDatabaseToolStripMenuItem"
        Me.ResetDatabaseToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ResetDatabaseToolStripMenuItem.Text = "Reset Database"
        '
        'EsportaDatiInXMLToolStripMenuItem
        '
        Me.EsportaDatiInXMLToolStripMenuItem.Name = "EsportaDatiInXMLToolStripMenuItem"
        Me.EsportaDatiInXMLToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.EsportaDatiInXMLToolStripMenuItem.Text = "Esporta Dati in XML"
        '
        'Informazioni
        '
        Me.Informazioni.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Informazioni.AutoSize = False
        Me.Informazioni.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Informazioni.ForeColor = System.Drawing.Color.Black
        Me.Informazioni.Image = CType(resources.GetObject("Informazioni.Image"), System.Drawing.Image)
        Me.Informazioni.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Informazioni.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.Informazioni.Name = "Informazioni"
        Me.Informazioni.Size = New System.Drawing.Size(80, 62)
        Me.Informazioni.Text = "Aiuto"
        Me.Informazioni.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Informazioni.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.AutoSize = False
        Me.ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ColazioneToolStripMenuItem1, Me.ColazioneDettagliataToolStripMenuItem, Me.ToolStripMenuItem6, Me.PranzoToolStripMenuItem, Me.PranzoDettagliatoToolStripMenuItem, Me.ToolStripMenuItem7, Me.CenaToolStripMenuItem, Me.CenaDettagliatoToolStripMenuItem})
        Me.ToolStripMenuItem5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem5.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem5.Image = CType(resources.GetObject("ToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem5.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripMenuItem5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(80, 62)
        Me.ToolStripMenuItem5.Text = "Cucina"
        Me.ToolStripMenuItem5.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripMenuItem5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ColazioneToolStripMenuItem1
        '
        Me.ColazioneToolStripMenuItem1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColazioneToolStripMenuItem1.Name = "ColazioneToolStripMenuItem1"
        Me.ColazioneToolStripMenuItem1.Size = New System.Drawing.Size(191, 22)
        Me.ColazioneToolStripMenuItem1.Text = "Colazione"
        '
        'ColazioneDettagliataToolStripMenuItem
        '
        Me.ColazioneDettagliataToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColazioneDettagliataToolStripMenuItem.Name = "ColazioneDettagliataToolStripMenuItem"
        Me.ColazioneDettagliataToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.ColazioneDettagliataToolStripMenuItem.Text = "Colazione Dettagliata"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(188, 6)
        '
        'PranzoToolStripMenuItem
        '
        Me.PranzoToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PranzoToolStripMenuItem.Name = "PranzoToolStripMenuItem"
        Me.PranzoToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.PranzoToolStripMenuItem.Text = "Pranzo"
        '
        'PranzoDettagliatoToolStripMenuItem
        '
        Me.PranzoDettagliatoToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PranzoDettagliatoToolStripMenuItem.Name = "PranzoDettagliatoToolStripMenuItem"
        Me.PranzoDettagliatoToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.PranzoDettagliatoToolStripMenuItem.Text = "Pranzo Dettagliata"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(188, 6)
        '
        'CenaToolStripMenuItem
        '
        Me.CenaToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CenaToolStripMenuItem.Name = "CenaToolStripMenuItem"
        Me.CenaToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.CenaToolStripMenuItem.Text = "Cena"
        '
        'CenaDettagliatoToolStripMenuItem
        '
        Me.CenaDettagliatoToolStripMenuItem.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CenaDettagliatoToolStripMenuItem.Name = "CenaDettagliatoToolStripMenuItem"
        Me.CenaDettagliatoToolStripMenuItem.Size = New System.Drawing.Size(191, 22)
        Me.CenaDettagliatoToolStripMenuItem.Text = "Cena Dettagliata"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.AutoSize = False
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ColazioneToolStripMenuItem2, Me.PranzoToolStripMenuItem2, Me.CenaToolStripMenuItem2})
        Me.ToolStripMenuItem4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripMenuItem4.ForeColor = System.Drawing.Color.Black
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ToolStripMenuItem4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(80, 62)
        Me.ToolStripMenuItem4.Text = "Sala"
        Me.ToolStripMenuItem4.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolStripMenuItem4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ColazioneToolStripMenuItem2
        '
        Me.ColazioneToolStripMenuItem2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ColazioneToolStripMenuItem2.Name = "ColazioneToolStripMenuItem2"
        Me.ColazioneToolStripMenuItem2.Size = New System.Drawing.Size(129, 22)
        Me.ColazioneToolStripMenuItem2.Text = "Colazione"
        '
        'PranzoToolStripMenuItem2
        '
        Me.PranzoToolStripMenuItem2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PranzoToolStripMenuItem2.Name = "PranzoToolStripMenuItem2"
        Me.PranzoToolStripMenuItem2.Size = New System.Drawing.Size(129, 22)
        Me.PranzoToolStripMenuItem2.Text = "Pranzo"
        '
        'CenaToolStripMenuItem2
        '
        Me.CenaToolStripMenuItem2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CenaToolStripMenuItem2.Name = "CenaToolStripMenuItem2"
        Me.CenaToolStripMenuItem2.Size = New System.Drawing.Size(129, 22)
        Me.CenaToolStripMenuItem2.Text = "Cena"
        '
        'LabelMenuTitolo
        '
        Me.LabelMenuTitolo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelMenuTitolo.AutoSize = True
        Me.LabelMenuTitolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.LabelMenuTitolo.Font = New System.Drawing.Font("Arial", 32.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMenuTitolo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer), CType(CType(225, Byte), Integer))
        Me.LabelMenuTitolo.Location = New System.Drawing.Point(795, 8)
        Me.LabelMenuTitolo.Name = "LabelMenuTitolo"
        Me.LabelMenuTitolo.Size = New System.Drawing.Size(226, 50)
        Me.LabelMenuTitolo.TabIndex = 304
        Me.LabelMenuTitolo.Text = "» syderel ..."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.IDStruttura)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 71)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(192, 51)
        Me.GroupBox1.TabIndex = 305
        Me.GroupBox1.TabStop = False
        '
        'IDStruttura
        '
        Me.IDStruttura.AutoSize = True
        Me.IDStruttura.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IDStruttura.ForeColor = System.Drawing.Color.DimGray
        Me.IDStruttura.Location = New System.Drawing.Point(3, 28)
        Me.IDStruttura.Name = "IDStruttura"
        Me.IDStruttura.Size = New System.Drawing.Size(21, 19)
        Me.IDStruttura.TabIndex = 276
        Me.IDStruttura.Text = "..."
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(3, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(186, 15)
        Me.Label1.TabIndex = 275
        Me.Label1.Text = "Codice Hotel"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Panel1)
        Me.GroupBox2.Controls.Add(Me.Comunicazioni)
        Me.GroupBox2.Controls.Add(Me.ListinoBevande)
        Me.GroupBox2.Controls.Add(Me.LogoHome)
        Me.GroupBox2.Controls.Add(Me.CMenu)
        Me.GroupBox2.Controls.Add(Me.InserimentoOspiti)
        Me.GroupBox2.Controls.Add(Me.NuovoArticolo)
        Me.GroupBox2.Controls.Add(Me.GroupBoxAggiornamento)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 192)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(192, 487)
        Me.GroupBox2.TabIndex = 306
        Me.GroupBox2.TabStop = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Silver
        Me.Panel1.Location = New System.Drawing.Point(5, 218)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(182, 6)
        Me.Panel1.TabIndex = 8
        '
        'Comunicazioni
        '
        Me.Comunicazioni.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Comunicazioni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Comunicazioni.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comunicazioni.Image = CType(resources.GetObject("Comunicazioni.Image"), System.Drawing.Image)
        Me.Comunicazioni.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Comunicazioni.Location = New System.Drawing.Point(4, 224)
        Me.Comunicazioni.Name = "Comunicazioni"
        Me.Comunicazioni.Size = New System.Drawing.Size(184, 52)
        Me.Comunicazioni.TabIndex = 7
        Me.Comunicazioni.TabStop = False
        Me.Comunicazioni.Text = "         Comunicazioni"
        Me.Comunicazioni.UseVisualStyleBackColor = True
        '
        'ListinoBevande
        '
        Me.ListinoBevande.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ListinoBevande.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ListinoBevande.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListinoBevande.Image = CType(resources.GetObject("ListinoBevande.Image"), System.Drawing.Image)
        Me.ListinoBevande.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ListinoBevande.Location = New System.Drawing.Point(4, 166)
        Me.ListinoBevande.Name = "ListinoBevande"
        Me.ListinoBevande.Size = New System.Drawing.Size(184, 52)
        Me.ListinoBevande.TabIndex = 6
        Me.ListinoBevande.TabStop = False
        Me.ListinoBevande.Text = "           Listino Bevande"
        Me.ListinoBevande.UseVisualStyleBackColor = True
        '
        'LogoHome
        '
        Me.LogoHome.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.LogoHome.Cursor = System.Windows.Forms.Cursors.Default
        Me.LogoHome.Image = CType(resources.GetObject("LogoHome.Image"), System.Drawing.Image)
        Me.LogoHome.Location = New System.Drawing.Point(41, 382)
        Me.LogoHome.Name = "LogoHome"
        Me.LogoHome.Size = New System.Drawing.Size(100, 93)
        Me.LogoHome.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.LogoHome.TabIndex = 4
        Me.LogoHome.TabStop = False
        '
        'CMenu
        '
        Me.CMenu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CMenu.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CMenu.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMenu.Image = CType(resources.GetObject("CMenu.Image"), System.Drawing.Image)
        Me.CMenu.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CMenu.Location = New System.Drawing.Point(4, 62)
        Me.CMenu.Name = "CMenu"
        Me.CMenu.Size = New System.Drawing.Size(184, 52)
        Me.CMenu.TabIndex = 3
        Me.CMenu.TabStop = False
        Me.CMenu.Text = "Menù"
        Me.CMenu.UseVisualStyleBackColor = True
        '
        'InserimentoOspiti
        '
        Me.InserimentoOspiti.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InserimentoOspiti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InserimentoOspiti.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InserimentoOspiti.Image = CType(resources.GetObject("InserimentoOspiti.Image"), System.Drawing.Image)
        Me.InserimentoOspiti.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.InserimentoOspiti.Location = New System.Drawing.Point(4, 10)
        Me.InserimentoOspiti.Name = "InserimentoOspiti"
        Me.InserimentoOspiti.Size = New System.Drawing.Size(184, 52)
        Me.InserimentoOspiti.TabIndex = 1
        Me.InserimentoOspiti.TabStop = False
        Me.InserimentoOspiti.Text = "    Check-in"
        Me.InserimentoOspiti.UseVisualStyleBackColor = True
        '
        'NuovoArticolo
        '
        Me.NuovoArticolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NuovoArticolo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NuovoArticolo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NuovoArticolo.Image = CType(resources.GetObject("NuovoArticolo.Image"), System.Drawing.Image)
        Me.NuovoArticolo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.NuovoArticolo.Location = New System.Drawing.Point(4, 114)
        Me.NuovoArticolo.Name = "NuovoArticolo"
        Me.NuovoArticolo.Size = New System.Drawing.Size(184, 52)
        Me.NuovoArticolo.TabIndex = 0
        Me.NuovoArticolo.TabStop = False
        Me.NuovoArticolo.Text = "   Articoli"
        Me.NuovoArticolo.UseVisualStyleBackColor = True
        '
        'GroupBoxAggiornamento
        '
        Me.GroupBoxAggiornamento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxAggiornamento.Controls.Add(Me.LabelAggiornamento)
        Me.GroupBoxAggiornamento.Controls.Add(Me.ScaricaAggiornamento)
        Me.GroupBoxAggiornamento.Controls.Add(Me.Label11)
        Me.GroupBoxAggiornamento.Location = New System.Drawing.Point(5, 271)
        Me.GroupBoxAggiornamento.Name = "GroupBoxAggiornamento"
        Me.GroupBoxAggiornamento.Size = New System.Drawing.Size(182, 108)
        Me.GroupBoxAggiornamento.TabIndex = 5
        Me.GroupBoxAggiornamento.TabStop = False
        Me.GroupBoxAggiornamento.Visible = False
        '
        'LabelAggiornamento
        '
        Me.LabelAggiornamento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelAggiornamento.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAggiornamento.Location = New System.Drawing.Point(2, 72)
        Me.LabelAggiornamento.Name = "LabelAggiornamento"
        Me.LabelAggiornamento.Size = New System.Drawing.Size(178, 30)
        Me.LabelAggiornamento.TabIndex = 278
        Me.LabelAggiornamento.Text = "On line è disponibile " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "la versione XXX"
        Me.LabelAggiornamento.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'ScaricaAggiornamento
        '
        Me.ScaricaAggiornamento.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ScaricaAggiornamento.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ScaricaAggiornamento.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScaricaAggiornamento.Location = New System.Drawing.Point(2, 24)
        Me.ScaricaAggiornamento.Name = "ScaricaAggiornamento"
        Me.ScaricaAggiornamento.Size = New System.Drawing.Size(178, 47)
        Me.ScaricaAggiornamento.TabIndex = 277
        Me.ScaricaAggiornamento.TabStop = False
        Me.ScaricaAggiornamento.Text = "Aggiorna SydeRel!"
        Me.ScaricaAggiornamento.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(2, 8)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(178, 15)
        Me.Label11.TabIndex = 276
        Me.Label11.Text = "Aggiornamento"
        '
        'GrigliaTabelle
        '
        Me.GrigliaTabelle.AllowUserToAddRows = False
        Me.GrigliaTabelle.AllowUserToDeleteRows = False
        Me.GrigliaTabelle.AllowUserToResizeColumns = False
        Me.GrigliaTabelle.AllowUserToResizeRows = False
        Me.GrigliaTabelle.BackgroundColor = System.Drawing.Color.LightGray
        Me.GrigliaTabelle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GrigliaTabelle.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrigliaTabelle.ColumnHeadersVisible = False
        Me.GrigliaTabelle.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrigliaTabelle.Location = New System.Drawing.Point(644, 32)
        Me.GrigliaTabelle.MultiSelect = False
        Me.GrigliaTabelle.Name = "GrigliaTabelle"
        Me.GrigliaTabelle.RowHeadersVisible = False
        Me.GrigliaTabelle.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrigliaTabelle.Size = New System.Drawing.Size(145, 135)
        Me.GrigliaTabelle.TabIndex = 9
        Me.GrigliaTabelle.TabStop = False
        Me.GrigliaTabelle.Visible = False
        '
        'GrigliaComandeTMP
        '
        Me.GrigliaComandeTMP.AllowUserToAddRows = False
        Me.GrigliaComandeTMP.AllowUserToDeleteRows = False
        Me.GrigliaComandeTMP.AllowUserToResizeColumns = False
        Me.GrigliaComandeTMP.AllowUserToResizeRows = False
        Me.GrigliaComandeTMP.BackgroundColor = System.Drawing.Color.LightGray
        Me.GrigliaComandeTMP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GrigliaComandeTMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrigliaComandeTMP.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrigliaComandeTMP.Location = New System.Drawing.Point(17, 34)
        Me.GrigliaComandeTMP.MultiSelect = False
        Me.GrigliaComandeTMP.Name = "GrigliaComandeTMP"
        Me.GrigliaComandeTMP.RowHeadersVisible = False
        Me.GrigliaComandeTMP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrigliaComandeTMP.Size = New System.Drawing.Size(187, 154)
        Me.GrigliaComandeTMP.TabIndex = 12
        Me.GrigliaComandeTMP.TabStop = False
        Me.GrigliaComandeTMP.Visible = False
        '
        'GrigliaOspitiTMP
        '
        Me.GrigliaOspitiTMP.AllowUserToAddRows = False
        Me.GrigliaOspitiTMP.AllowUserToDeleteRows = False
        Me.GrigliaOspitiTMP.AllowUserToResizeColumns = False
        Me.GrigliaOspitiTMP.AllowUserToResizeRows = False
        Me.GrigliaOspitiTMP.BackgroundColor = System.Drawing.Color.LightGray
        Me.GrigliaOspitiTMP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GrigliaOspitiTMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrigliaOspitiTMP.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrigliaOspitiTMP.Location = New System.Drawing.Point(412, 34)
        Me.GrigliaOspitiTMP.MultiSelect = False
        Me.GrigliaOspitiTMP.Name = "GrigliaOspitiTMP"
        Me.GrigliaOspitiTMP.RowHeadersVisible = False
        Me.GrigliaOspitiTMP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrigliaOspitiTMP.Size = New System.Drawing.Size(191, 154)
        Me.GrigliaOspitiTMP.TabIndex = 11
        Me.GrigliaOspitiTMP.TabStop = False
        Me.GrigliaOspitiTMP.Visible = False
        '
        'PanelInfo
        '
        Me.PanelInfo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PanelInfo.Controls.Add(Me.TabPageDashboard)
        Me.PanelInfo.Controls.Add(Me.TabPageElencoComande)
        Me.PanelInfo.Controls.Add(Me.TabPageElencoOspiti)
        Me.PanelInfo.Controls.Add(Me.TabPageArticoli)
        Me.PanelInfo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PanelInfo.Location = New System.Drawing.Point(204, 77)
        Me.PanelInfo.Name = "PanelInfo"
        Me.PanelInfo.SelectedIndex = 0
        Me.PanelInfo.Size = New System.Drawing.Size(1057, 602)
        Me.PanelInfo.TabIndex = 307
        Me.PanelInfo.TabStop = False
        '
        'TabPageDashboard
        '
        Me.TabPageDashboard.Controls.Add(Me.GroupBox6)
        Me.TabPageDashboard.Controls.Add(Me.GroupBox3)
        Me.TabPageDashboard.Controls.Add(Me.GroupBox4)
        Me.TabPageDashboard.Location = New System.Drawing.Point(4, 24)
        Me.TabPageDashboard.Name = "TabPageDashboard"
        Me.TabPageDashboard.Size = New System.Drawing.Size(1049, 574)
        Me.TabPageDashboard.TabIndex = 7
        Me.TabPageDashboard.Text = "   Dashboard   "
        Me.TabPageDashboard.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.GrigliaInAttesaDiComanda)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.LabelStatoMenuDomani)
        Me.GroupBox6.Controls.Add(Me.GrigliaMenuDomani)
        Me.GroupBox6.Controls.Add(Me.LabelMenuDomani)
        Me.GroupBox6.Controls.Add(Me.GroupBox7)
        Me.GroupBox6.Location = New System.Drawing.Point(4, 320)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(1041, 252)
        Me.GroupBox6.TabIndex = 22
        Me.GroupBox6.TabStop = False
        '
        'GrigliaInAttesaDiComanda
        '
        Me.GrigliaInAttesaDiComanda.AllowUserToAddRows = False
        Me.GrigliaInAttesaDiComanda.AllowUserToDeleteRows = False
        Me.GrigliaInAttesaDiComanda.AllowUserToResizeColumns = False
        Me.GrigliaInAttesaDiComanda.AllowUserToResizeRows = False
        Me.GrigliaInAttesaDiComanda.BackgroundColor = System.Drawing.Color.LightGray
        Me.GrigliaInAttesaDiComanda.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GrigliaInAttesaDiComanda.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrigliaInAttesaDiComanda.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrigliaInAttesaDiComanda.Location = New System.Drawing.Point(29, 52)
        Me.GrigliaInAttesaDiComanda.MultiSelect = False
        Me.GrigliaInAttesaDiComanda.Name = "GrigliaInAttesaDiComanda"
        Me.GrigliaInAttesaDiComanda.RowHeadersVisible = False
        Me.GrigliaInAttesaDiComanda.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrigliaInAttesaDiComanda.Size = New System.Drawing.Size(657, 131)
        Me.GrigliaInAttesaDiComanda.TabIndex = 286
        Me.GrigliaInAttesaDiComanda.TabStop = False
        Me.GrigliaInAttesaDiComanda.Visible = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(862, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(115, 18)
        Me.Label3.TabIndex = 267
        Me.Label3.Text = "Stato menù:"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelStatoMenuDomani
        '
        Me.LabelStatoMenuDomani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelStatoMenuDomani.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LabelStatoMenuDomani.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStatoMenuDomani.ForeColor = System.Drawing.Color.DimGray
        Me.LabelStatoMenuDomani.Location = New System.Drawing.Point(974, 10)
        Me.LabelStatoMenuDomani.Name = "LabelStatoMenuDomani"
        Me.LabelStatoMenuDomani.Size = New System.Drawing.Size(62, 18)
        Me.LabelStatoMenuDomani.TabIndex = 266
        Me.LabelStatoMenuDomani.Text = "..."
        Me.LabelStatoMenuDomani.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GrigliaMenuDomani
        '
        Me.GrigliaMenuDomani.AllowUserToAddRows = False
        Me.GrigliaMenuDomani.AllowUserToDeleteRows = False
        Me.GrigliaMenuDomani.AllowUserToResizeColumns = False
        Me.GrigliaMenuDomani.AllowUserToResizeRows = False
        Me.GrigliaMenuDomani.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrigliaMenuDomani.BackgroundColor = System.Drawing.Color.White
        Me.GrigliaMenuDomani.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrigliaMenuDomani.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.GrigliaMenuDomani.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrigliaMenuDomani.DefaultCellStyle = DataGridViewCellStyle2
        Me.GrigliaMenuDomani.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrigliaMenuDomani.GridColor = System.Drawing.Color.White
        Me.GrigliaMenuDomani.Location = New System.Drawing.Point(4, 32)
        Me.GrigliaMenuDomani.MultiSelect = False
        Me.GrigliaMenuDomani.Name = "GrigliaMenuDomani"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrigliaMenuDomani.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.GrigliaMenuDomani.RowHeadersVisible = False
        Me.GrigliaMenuDomani.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GrigliaMenuDomani.Size = New System.Drawing.Size(1033, 160)
        Me.GrigliaMenuDomani.TabIndex = 194
        Me.GrigliaMenuDomani.TabStop = False
        '
        'LabelMenuDomani
        '
        Me.LabelMenuDomani.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelMenuDomani.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LabelMenuDomani.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMenuDomani.ForeColor = System.Drawing.Color.DimGray
        Me.LabelMenuDomani.Location = New System.Drawing.Point(2, 9)
        Me.LabelMenuDomani.Name = "LabelMenuDomani"
        Me.LabelMenuDomani.Size = New System.Drawing.Size(1037, 21)
        Me.LabelMenuDomani.TabIndex = 264
        Me.LabelMenuDomani.Text = "Menù di domani"
        Me.LabelMenuDomani.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox7
        '
        Me.GroupBox7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox7.Controls.Add(Me.GrigliaRiepilogoDomani)
        Me.GroupBox7.Controls.Add(Me.InformazioniInAttesaDiComandaDomani)
        Me.GroupBox7.Controls.Add(Me.LabelInAttesaDiComandaDomani)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 189)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(1029, 57)
        Me.GroupBox7.TabIndex = 21
        Me.GroupBox7.TabStop = False
        '
        'GrigliaRiepilogoDomani
        '
        Me.GrigliaRiepilogoDomani.AllowUserToAddRows = False
        Me.GrigliaRiepilogoDomani.AllowUserToDeleteRows = False
        Me.GrigliaRiepilogoDomani.AllowUserToResizeColumns = False
        Me.GrigliaRiepilogoDomani.AllowUserToResizeRows = False
        Me.GrigliaRiepilogoDomani.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrigliaRiepilogoDomani.BackgroundColor = System.Drawing.Color.White
        Me.GrigliaRiepilogoDomani.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrigliaRiepilogoDomani.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrigliaRiepilogoDomani.ColumnHeadersVisible = False
        Me.GrigliaRiepilogoDomani.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrigliaRiepilogoDomani.GridColor = System.Drawing.Color.White
        Me.GrigliaRiepilogoDomani.Location = New System.Drawing.Point(3, 9)
        Me.GrigliaRiepilogoDomani.MultiSelect = False
        Me.GrigliaRiepilogoDomani.Name = "GrigliaRiepilogoDomani"
        Me.GrigliaRiepilogoDomani.RowHeadersVisible = False
        Me.GrigliaRiepilogoDomani.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GrigliaRiepilogoDomani.Size = New System.Drawing.Size(669, 45)
        Me.GrigliaRiepilogoDomani.TabIndex = 269
        Me.GrigliaRiepilogoDomani.TabStop = False
        '
        'InformazioniInAttesaDiComandaDomani
        '
        Me.InformazioniInAttesaDiComandaDomani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InformazioniInAttesaDiComandaDomani.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InformazioniInAttesaDiComandaDomani.Image = CType(resources.GetObject("InformazioniInAttesaDiComandaDomani.Image"), System.Drawing.Image)
        Me.InformazioniInAttesaDiComandaDomani.Location = New System.Drawing.Point(1000, 14)
        Me.InformazioniInAttesaDiComandaDomani.Name = "InformazioniInAttesaDiComandaDomani"
        Me.InformazioniInAttesaDiComandaDomani.Size = New System.Drawing.Size(18, 18)
        Me.InformazioniInAttesaDiComandaDomani.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.InformazioniInAttesaDiComandaDomani.TabIndex = 24
        Me.InformazioniInAttesaDiComandaDomani.TabStop = False
        '
        'LabelInAttesaDiComandaDomani
        '
        Me.LabelInAttesaDiComandaDomani.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelInAttesaDiComandaDomani.BackColor = System.Drawing.Color.White
        Me.LabelInAttesaDiComandaDomani.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInAttesaDiComandaDomani.ForeColor = System.Drawing.Color.Red
        Me.LabelInAttesaDiComandaDomani.Location = New System.Drawing.Point(681, 14)
        Me.LabelInAttesaDiComandaDomani.Name = "LabelInAttesaDiComandaDomani"
        Me.LabelInAttesaDiComandaDomani.Size = New System.Drawing.Size(317, 22)
        Me.LabelInAttesaDiComandaDomani.TabIndex = 23
        Me.LabelInAttesaDiComandaDomani.Text = "In attesa di comanda: 0"
        Me.LabelInAttesaDiComandaDomani.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.DataDelGiorno)
        Me.GroupBox3.Controls.Add(Me.RagioneSocialeDashboard)
        Me.GroupBox3.Location = New System.Drawing.Point(3, -2)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(1041, 70)
        Me.GroupBox3.TabIndex = 19
        Me.GroupBox3.TabStop = False
        '
        'DataDelGiorno
        '
        Me.DataDelGiorno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.DataDelGiorno.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataDelGiorno.ForeColor = System.Drawing.Color.DimGray
        Me.DataDelGiorno.Location = New System.Drawing.Point(4, 43)
        Me.DataDelGiorno.Name = "DataDelGiorno"
        Me.DataDelGiorno.Size = New System.Drawing.Size(1031, 23)
        Me.DataDelGiorno.TabIndex = 12
        Me.DataDelGiorno.Text = "Data"
        Me.DataDelGiorno.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'RagioneSocialeDashboard
        '
        Me.RagioneSocialeDashboard.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RagioneSocialeDashboard.Font = New System.Drawing.Font("Verdana", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RagioneSocialeDashboard.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(112, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.RagioneSocialeDashboard.Location = New System.Drawing.Point(6, 12)
        Me.RagioneSocialeDashboard.Name = "RagioneSocialeDashboard"
        Me.RagioneSocialeDashboard.Size = New System.Drawing.Size(1031, 28)
        Me.RagioneSocialeDashboard.TabIndex = 11
        Me.RagioneSocialeDashboard.Text = "Ragione sociale ..."
        Me.RagioneSocialeDashboard.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'GroupBox4
        '
        Me.GroupBox4.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox4.Controls.Add(Me.GrigliaComandeTMP)
        Me.GroupBox4.Controls.Add(Me.GrigliaOspitiTMP)
        Me.GroupBox4.Controls.Add(Me.GrigliaStampaComandeTMP)
        Me.GroupBox4.Controls.Add(Me.Viewer1)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.LabelStatoMenuOggi)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.GrigliaTabelle)
        Me.GroupBox4.Controls.Add(Me.GrigliaMenuDelGiorno)
        Me.GroupBox4.Controls.Add(Me.GroupBox5)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 67)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(1041, 252)
        Me.GroupBox4.TabIndex = 20
        Me.GroupBox4.TabStop = False
        '
        'GrigliaStampaComandeTMP
        '
        Me.GrigliaStampaComandeTMP.AllowUserToAddRows = False
        Me.GrigliaStampaComandeTMP.AllowUserToDeleteRows = False
        Me.GrigliaStampaComandeTMP.AllowUserToResizeColumns = False
        Me.GrigliaStampaComandeTMP.AllowUserToResizeRows = False
        Me.GrigliaStampaComandeTMP.BackgroundColor = System.Drawing.Color.LightGray
        Me.GrigliaStampaComandeTMP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GrigliaStampaComandeTMP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrigliaStampaComandeTMP.ColumnHeadersVisible = False
        Me.GrigliaStampaComandeTMP.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrigliaStampaComandeTMP.Location = New System.Drawing.Point(210, 34)
        Me.GrigliaStampaComandeTMP.MultiSelect = False
        Me.GrigliaStampaComandeTMP.Name = "GrigliaStampaComandeTMP"
        Me.GrigliaStampaComandeTMP.RowHeadersVisible = False
        Me.GrigliaStampaComandeTMP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrigliaStampaComandeTMP.Size = New System.Drawing.Size(196, 154)
        Me.GrigliaStampaComandeTMP.TabIndex = 285
        Me.GrigliaStampaComandeTMP.TabStop = False
        Me.GrigliaStampaComandeTMP.Visible = False
        '
        'Viewer1
        '
        Me.Viewer1.BackColor = System.Drawing.SystemColors.Control
        Me.Viewer1.Document = New DataDynamics.ActiveReports.Document.Document("ARNet Document")
        Me.Viewer1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Viewer1.Location = New System.Drawing.Point(819, 38)
        Me.Viewer1.Name = "Viewer1"
        Me.Viewer1.ReportViewer.DisplayUnits = DataDynamics.ActiveReports.Viewer.DisplayUnits.Metric
        Me.Viewer1.ReportViewer.MultiplePageCols = 3
        Me.Viewer1.ReportViewer.MultiplePageRows = 2
        Me.Viewer1.ReportViewer.ViewType = DataDynamics.ActiveReports.Viewer.ViewType.Normal
        Me.Viewer1.Size = New System.Drawing.Size(206, 157)
        Me.Viewer1.TabIndex = 284
        Me.Viewer1.TableOfContents.Text = "Table Of Contents"
        Me.Viewer1.TableOfContents.Width = 200
        Me.Viewer1.TabTitleLength = 35
        Me.Viewer1.Toolbar.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Viewer1.Visible = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(876, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(101, 18)
        Me.Label4.TabIndex = 268
        Me.Label4.Text = "Stato menù:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'LabelStatoMenuOggi
        '
        Me.LabelStatoMenuOggi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelStatoMenuOggi.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LabelStatoMenuOggi.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStatoMenuOggi.ForeColor = System.Drawing.Color.DimGray
        Me.LabelStatoMenuOggi.Location = New System.Drawing.Point(974, 10)
        Me.LabelStatoMenuOggi.Name = "LabelStatoMenuOggi"
        Me.LabelStatoMenuOggi.Size = New System.Drawing.Size(62, 18)
        Me.LabelStatoMenuOggi.TabIndex = 265
        Me.LabelStatoMenuOggi.Text = "..."
        Me.LabelStatoMenuOggi.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.DimGray
        Me.Label2.Location = New System.Drawing.Point(2, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(1037, 21)
        Me.Label2.TabIndex = 264
        Me.Label2.Text = "Menù del giorno"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GrigliaMenuDelGiorno
        '
        Me.GrigliaMenuDelGiorno.AllowUserToAddRows = False
        Me.GrigliaMenuDelGiorno.AllowUserToDeleteRows = False
        Me.GrigliaMenuDelGiorno.AllowUserToResizeColumns = False
        Me.GrigliaMenuDelGiorno.AllowUserToResizeRows = False
        Me.GrigliaMenuDelGiorno.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrigliaMenuDelGiorno.BackgroundColor = System.Drawing.Color.White
        Me.GrigliaMenuDelGiorno.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrigliaMenuDelGiorno.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.GrigliaMenuDelGiorno.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrigliaMenuDelGiorno.DefaultCellStyle = DataGridViewCellStyle5
        Me.GrigliaMenuDelGiorno.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrigliaMenuDelGiorno.GridColor = System.Drawing.Color.White
        Me.GrigliaMenuDelGiorno.Location = New System.Drawing.Point(4, 32)
        Me.GrigliaMenuDelGiorno.MultiSelect = False
        Me.GrigliaMenuDelGiorno.Name = "GrigliaMenuDelGiorno"
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrigliaMenuDelGiorno.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.GrigliaMenuDelGiorno.RowHeadersVisible = False
        Me.GrigliaMenuDelGiorno.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GrigliaMenuDelGiorno.Size = New System.Drawing.Size(1033, 160)
        Me.GrigliaMenuDelGiorno.TabIndex = 194
        Me.GrigliaMenuDelGiorno.TabStop = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox5.Controls.Add(Me.GrigliaRiepilogoDelGiorno)
        Me.GroupBox5.Controls.Add(Me.InformazioniInAttesaDiComandaOggi)
        Me.GroupBox5.Controls.Add(Me.LabelInAttesaDiComandaOggi)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 189)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(1029, 57)
        Me.GroupBox5.TabIndex = 21
        Me.GroupBox5.TabStop = False
        '
        'GrigliaRiepilogoDelGiorno
        '
        Me.GrigliaRiepilogoDelGiorno.AllowUserToAddRows = False
        Me.GrigliaRiepilogoDelGiorno.AllowUserToDeleteRows = False
        Me.GrigliaRiepilogoDelGiorno.AllowUserToResizeColumns = False
        Me.GrigliaRiepilogoDelGiorno.AllowUserToResizeRows = False
        Me.GrigliaRiepilogoDelGiorno.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrigliaRiepilogoDelGiorno.BackgroundColor = System.Drawing.Color.White
        Me.GrigliaRiepilogoDelGiorno.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GrigliaRiepilogoDelGiorno.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrigliaRiepilogoDelGiorno.ColumnHeadersVisible = False
        Me.GrigliaRiepilogoDelGiorno.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrigliaRiepilogoDelGiorno.GridColor = System.Drawing.Color.White
        Me.GrigliaRiepilogoDelGiorno.Location = New System.Drawing.Point(3, 9)
        Me.GrigliaRiepilogoDelGiorno.MultiSelect = False
        Me.GrigliaRiepilogoDelGiorno.Name = "GrigliaRiepilogoDelGiorno"
        Me.GrigliaRiepilogoDelGiorno.RowHeadersVisible = False
        Me.GrigliaRiepilogoDelGiorno.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GrigliaRiepilogoDelGiorno.Size = New System.Drawing.Size(670, 45)
        Me.GrigliaRiepilogoDelGiorno.TabIndex = 268
        Me.GrigliaRiepilogoDelGiorno.TabStop = False
        '
        'InformazioniInAttesaDiComandaOggi
        '
        Me.InformazioniInAttesaDiComandaOggi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InformazioniInAttesaDiComandaOggi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InformazioniInAttesaDiComandaOggi.Image = CType(resources.GetObject("InformazioniInAttesaDiComandaOggi.Image"), System.Drawing.Image)
        Me.InformazioniInAttesaDiComandaOggi.Location = New System.Drawing.Point(1001, 14)
        Me.InformazioniInAttesaDiComandaOggi.Name = "InformazioniInAttesaDiComandaOggi"
        Me.InformazioniInAttesaDiComandaOggi.Size = New System.Drawing.Size(18, 18)
        Me.InformazioniInAttesaDiComandaOggi.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.InformazioniInAttesaDiComandaOggi.TabIndex = 22
        Me.InformazioniInAttesaDiComandaOggi.TabStop = False
        '
        'LabelInAttesaDiComandaOggi
        '
        Me.LabelInAttesaDiComandaOggi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelInAttesaDiComandaOggi.BackColor = System.Drawing.Color.White
        Me.LabelInAttesaDiComandaOggi.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInAttesaDiComandaOggi.ForeColor = System.Drawing.Color.Red
        Me.LabelInAttesaDiComandaOggi.Location = New System.Drawing.Point(679, 14)
        Me.LabelInAttesaDiComandaOggi.Name = "LabelInAttesaDiComandaOggi"
        Me.LabelInAttesaDiComandaOggi.Size = New System.Drawing.Size(320, 22)
        Me.LabelInAttesaDiComandaOggi.TabIndex = 18
        Me.LabelInAttesaDiComandaOggi.Text = "In attesa di comanda: 0"
        Me.LabelInAttesaDiComandaOggi.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'TabPageElencoComande
        '
        Me.TabPageElencoComande.Controls.Add(Me.GrigliaComande)
        Me.TabPageElencoComande.Location = New System.Drawing.Point(4, 24)
        Me.TabPageElencoComande.Name = "TabPageElencoComande"
        Me.TabPageElencoComande.Size = New System.Drawing.Size(1049, 574)
        Me.TabPageElencoComande.TabIndex = 9
        Me.TabPageElencoComande.Text = "   Elenco Comande   "
        Me.TabPageElencoComande.UseVisualStyleBackColor = True
        '
        'GrigliaComande
        '
        Me.GrigliaComande.AllowUserToAddRows = False
        Me.GrigliaComande.AllowUserToDeleteRows = False
        Me.GrigliaComande.AllowUserToResizeColumns = False
        Me.GrigliaComande.AllowUserToResizeRows = False
        Me.GrigliaComande.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrigliaComande.BackgroundColor = System.Drawing.Color.White
        Me.GrigliaComande.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrigliaComande.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.GrigliaComande.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrigliaComande.DefaultCellStyle = DataGridViewCellStyle8
        Me.GrigliaComande.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrigliaComande.GridColor = System.Drawing.Color.White
        Me.GrigliaComande.Location = New System.Drawing.Point(1, 4)
        Me.GrigliaComande.MultiSelect = False
        Me.GrigliaComande.Name = "GrigliaComande"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle9.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle9.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrigliaComande.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.GrigliaComande.RowHeadersVisible = False
        Me.GrigliaComande.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GrigliaComande.Size = New System.Drawing.Size(1043, 583)
        Me.GrigliaComande.TabIndex = 193
        Me.GrigliaComande.TabStop = False
        '
        'TabPageElencoOspiti
        '
        Me.TabPageElencoOspiti.Controls.Add(Me.SoloOspitiPresenti)
        Me.TabPageElencoOspiti.Controls.Add(Me.TuttiGliOspiti)
        Me.TabPageElencoOspiti.Controls.Add(Me.LabelCercaOspite)
        Me.TabPageElencoOspiti.Controls.Add(Me.CercaOspite)
        Me.TabPageElencoOspiti.Controls.Add(Me.GrigliaOspiti)
        Me.TabPageElencoOspiti.Location = New System.Drawing.Point(4, 24)
        Me.TabPageElencoOspiti.Name = "TabPageElencoOspiti"
        Me.TabPageElencoOspiti.Size = New System.Drawing.Size(1049, 574)
        Me.TabPageElencoOspiti.TabIndex = 8
        Me.TabPageElencoOspiti.Text = "   Ospiti Presenti   "
        Me.TabPageElencoOspiti.UseVisualStyleBackColor = True
        '
        'SoloOspitiPresenti
        '
        Me.SoloOspitiPresenti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SoloOspitiPresenti.AutoSize = True
        Me.SoloOspitiPresenti.Checked = True
        Me.SoloOspitiPresenti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SoloOspitiPresenti.Location = New System.Drawing.Point(466, 6)
        Me.SoloOspitiPresenti.Name = "SoloOspitiPresenti"
        Me.SoloOspitiPresenti.Size = New System.Drawing.Size(154, 19)
        Me.SoloOspitiPresenti.TabIndex = 279
        Me.SoloOspitiPresenti.TabStop = True
        Me.SoloOspitiPresenti.Text = "Solo presenti o in arrivo"
        Me.SoloOspitiPresenti.UseVisualStyleBackColor = True
        '
        'TuttiGliOspiti
        '
        Me.TuttiGliOspiti.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TuttiGliOspiti.AutoSize = True
        Me.TuttiGliOspiti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TuttiGliOspiti.Location = New System.Drawing.Point(630, 6)
        Me.TuttiGliOspiti.Name = "TuttiGliOspiti"
        Me.TuttiGliOspiti.Size = New System.Drawing.Size(48, 19)
        Me.TuttiGliOspiti.TabIndex = 278
        Me.TuttiGliOspiti.Text = "Tutti"
        Me.TuttiGliOspiti.UseVisualStyleBackColor = True
        '
        'LabelCercaOspite
        '
        Me.LabelCercaOspite.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelCercaOspite.BackColor = System.Drawing.Color.White
        Me.LabelCercaOspite.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LabelCercaOspite.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCercaOspite.ForeColor = System.Drawing.Color.Silver
        Me.LabelCercaOspite.Location = New System.Drawing.Point(3, 6)
        Me.LabelCercaOspite.Name = "LabelCercaOspite"
        Me.LabelCercaOspite.Size = New System.Drawing.Size(456, 18)
        Me.LabelCercaOspite.TabIndex = 276
        Me.LabelCercaOspite.Text = "Cerca ospite ..."
        Me.LabelCercaOspite.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CercaOspite
        '
        Me.CercaOspite.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CercaOspite.BackColor = System.Drawing.Color.White
        Me.CercaOspite.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CercaOspite.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CercaOspite.Location = New System.Drawing.Point(4, 9)
        Me.CercaOspite.Name = "CercaOspite"
        Me.CercaOspite.Size = New System.Drawing.Size(455, 14)
        Me.CercaOspite.TabIndex = 193
        '
        'GrigliaOspiti
        '
        Me.GrigliaOspiti.AllowUserToAddRows = False
        Me.GrigliaOspiti.AllowUserToDeleteRows = False
        Me.GrigliaOspiti.AllowUserToResizeColumns = False
        Me.GrigliaOspiti.AllowUserToResizeRows = False
        Me.GrigliaOspiti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrigliaOspiti.BackgroundColor = System.Drawing.Color.White
        Me.GrigliaOspiti.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle10.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrigliaOspiti.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.GrigliaOspiti.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrigliaOspiti.DefaultCellStyle = DataGridViewCellStyle11
        Me.GrigliaOspiti.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrigliaOspiti.GridColor = System.Drawing.Color.White
        Me.GrigliaOspiti.Location = New System.Drawing.Point(1, 4)
        Me.GrigliaOspiti.MultiSelect = False
        Me.GrigliaOspiti.Name = "GrigliaOspiti"
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrigliaOspiti.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.GrigliaOspiti.RowHeadersVisible = False
        Me.GrigliaOspiti.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GrigliaOspiti.Size = New System.Drawing.Size(1043, 583)
        Me.GrigliaOspiti.TabIndex = 192
        Me.GrigliaOspiti.TabStop = False
        '
        'TabPageArticoli
        '
        Me.TabPageArticoli.Controls.Add(Me.EsportaArticoliExcel)
        Me.TabPageArticoli.Controls.Add(Me.LabelCercaArticolo)
        Me.TabPageArticoli.Controls.Add(Me.CercaArticolo)
        Me.TabPageArticoli.Controls.Add(Me.Tipologia)
        Me.TabPageArticoli.Controls.Add(Me.Categoria)
        Me.TabPageArticoli.Controls.Add(Me.GrigliaArticoli)
        Me.TabPageArticoli.Location = New System.Drawing.Point(4, 24)
        Me.TabPageArticoli.Name = "TabPageArticoli"
        Me.TabPageArticoli.Size = New System.Drawing.Size(1049, 574)
        Me.TabPageArticoli.TabIndex = 2
        Me.TabPageArticoli.Text = "   Elenco Articoli   "
        Me.TabPageArticoli.UseVisualStyleBackColor = True
        '
        'LabelCercaArticolo
        '
        Me.LabelCercaArticolo.BackColor = System.Drawing.Color.White
        Me.LabelCercaArticolo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.LabelCercaArticolo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCercaArticolo.ForeColor = System.Drawing.Color.Silver
        Me.LabelCercaArticolo.Location = New System.Drawing.Point(3, 6)
        Me.LabelCercaArticolo.Name = "LabelCercaArticolo"
        Me.LabelCercaArticolo.Size = New System.Drawing.Size(560, 18)
        Me.LabelCercaArticolo.TabIndex = 281
        Me.LabelCercaArticolo.Text = "Cerca articolo ..."
        Me.LabelCercaArticolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CercaArticolo
        '
        Me.CercaArticolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CercaArticolo.BackColor = System.Drawing.Color.White
        Me.CercaArticolo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.CercaArticolo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CercaArticolo.Location = New System.Drawing.Point(4, 9)
        Me.CercaArticolo.Name = "CercaArticolo"
        Me.CercaArticolo.Size = New System.Drawing.Size(562, 14)
        Me.CercaArticolo.TabIndex = 280
        '
        'Tipologia
        '
        Me.Tipologia.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Tipologia.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Tipologia.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tipologia.FormattingEnabled = True
        Me.Tipologia.Items.AddRange(New Object() {"", "Cereali e derivati", "Crostacei", "Uova", "Pesce", "Arachidi", "Soia", "Latte", "Frutta a guscio", "Sedano", "Senape", "Sesamo", "Anidride solforosa e solfiti", "Lupini", "Molluschi"})
        Me.Tipologia.Location = New System.Drawing.Point(770, 4)
        Me.Tipologia.Name = "Tipologia"
        Me.Tipologia.Size = New System.Drawing.Size(201, 23)
        Me.Tipologia.TabIndex = 279
        Me.Tipologia.TabStop = False
        '
        'Categoria
        '
        Me.Categoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Categoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Categoria.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Categoria.FormattingEnabled = True
        Me.Categoria.Items.AddRange(New Object() {"", "Cereali e derivati", "Crostacei", "Uova", "Pesce", "Arachidi", "Soia", "Latte", "Frutta a guscio", "Sedano", "Senape", "Sesamo", "Anidride solforosa e solfiti", "Lupini", "Molluschi"})
        Me.Categoria.Location = New System.Drawing.Point(569, 4)
        Me.Categoria.Name = "Categoria"
        Me.Categoria.Size = New System.Drawing.Size(201, 23)
        Me.Categoria.TabIndex = 278
        Me.Categoria.TabStop = False
        '
        'GrigliaArticoli
        '
        Me.GrigliaArticoli.AllowUserToAddRows = False
        Me.GrigliaArticoli.AllowUserToDeleteRows = False
        Me.GrigliaArticoli.AllowUserToResizeColumns = False
        Me.GrigliaArticoli.AllowUserToResizeRows = False
        Me.GrigliaArticoli.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrigliaArticoli.BackgroundColor = System.Drawing.Color.White
        Me.GrigliaArticoli.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrigliaArticoli.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.GrigliaArticoli.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.GrigliaArticoli.DefaultCellStyle = DataGridViewCellStyle14
        Me.GrigliaArticoli.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrigliaArticoli.GridColor = System.Drawing.Color.White
        Me.GrigliaArticoli.Location = New System.Drawing.Point(1, 4)
        Me.GrigliaArticoli.MultiSelect = False
        Me.GrigliaArticoli.Name = "GrigliaArticoli"
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.GrigliaArticoli.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.GrigliaArticoli.RowHeadersVisible = False
        Me.GrigliaArticoli.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.GrigliaArticoli.Size = New System.Drawing.Size(1043, 583)
        Me.GrigliaArticoli.TabIndex = 191
        Me.GrigliaArticoli.TabStop = False
        '
        'TimerSvegliaConnessione
        '
        Me.TimerSvegliaConnessione.Interval = 30000
        '
        'TimerNews
        '
        Me.TimerNews.Interval = 5000
        '
        'TimerData
        '
        Me.TimerData.Enabled = True
        Me.TimerData.Interval = 1000
        '
        'TimerProgressBarEsportazione
        '
        Me.TimerProgressBarEsportazione.Interval = 1000
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label9)
        Me.GroupBox8.Controls.Add(Me.Label5)
        Me.GroupBox8.Controls.Add(Me.LabelScadenzaLicenza)
        Me.GroupBox8.Controls.Add(Me.LabelStatoLicenza)
        Me.GroupBox8.Controls.Add(Me.Label8)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 121)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(192, 72)
        Me.GroupBox8.TabIndex = 308
        Me.GroupBox8.TabStop = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(2, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(66, 15)
        Me.Label9.TabIndex = 279
        Me.Label9.Text = "Scadenza:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(2, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 15)
        Me.Label5.TabIndex = 278
        Me.Label5.Text = "Stato:"
        '
        'LabelScadenzaLicenza
        '
        Me.LabelScadenzaLicenza.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelScadenzaLicenza.ForeColor = System.Drawing.Color.DimGray
        Me.LabelScadenzaLicenza.Location = New System.Drawing.Point(67, 47)
        Me.LabelScadenzaLicenza.Name = "LabelScadenzaLicenza"
        Me.LabelScadenzaLicenza.Size = New System.Drawing.Size(118, 16)
        Me.LabelScadenzaLicenza.TabIndex = 277
        Me.LabelScadenzaLicenza.Text = "..."
        '
        'LabelStatoLicenza
        '
        Me.LabelStatoLicenza.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStatoLicenza.ForeColor = System.Drawing.Color.DimGray
        Me.LabelStatoLicenza.Location = New System.Drawing.Point(42, 28)
        Me.LabelStatoLicenza.Name = "LabelStatoLicenza"
        Me.LabelStatoLicenza.Size = New System.Drawing.Size(147, 19)
        Me.LabelStatoLicenza.TabIndex = 276
        Me.LabelStatoLicenza.Text = "..."
        '
        'Label8
        '
        Me.Label8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label8.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(3, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(186, 15)
        Me.Label8.TabIndex = 275
        Me.Label8.Text = "Licenza"
        '
        'TimerTabArticoli
        '
        Me.TimerTabArticoli.Interval = 1
        '
        'EsportaArticoliExcel
        '
        Me.EsportaArticoliExcel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EsportaArticoliExcel.Cursor = System.Windows.Forms.Cursors.Hand
        Me.EsportaArticoliExcel.Image = CType(resources.GetObject("EsportaArticoliExcel.Image"), System.Drawing.Image)
        Me.EsportaArticoliExcel.Location = New System.Drawing.Point(971, 3)
        Me.EsportaArticoliExcel.Name = "EsportaArticoliExcel"
        Me.EsportaArticoliExcel.Size = New System.Drawing.Size(63, 25)
        Me.EsportaArticoliExcel.TabIndex = 283
        Me.EsportaArticoliExcel.TabStop = False
        Me.EsportaArticoliExcel.UseVisualStyleBackColor = True
        '
        'F_Home
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1266, 686)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.PanelInfo)
        Me.Controls.Add(Me.LabelMenuTitolo)
        Me.Controls.Add(Me.ProgressBarMenu)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(1280, 725)
        Me.Name = "F_Home"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Syderel"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.LogoHome, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxAggiornamento.ResumeLayout(False)
        CType(Me.GrigliaTabelle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrigliaComandeTMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrigliaOspitiTMP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelInfo.ResumeLayout(False)
        Me.TabPageDashboard.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        CType(Me.GrigliaInAttesaDiComanda, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrigliaMenuDomani, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.GrigliaRiepilogoDomani, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InformazioniInAttesaDiComandaDomani, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        CType(Me.GrigliaStampaComandeTMP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrigliaMenuDelGiorno, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.GrigliaRiepilogoDelGiorno, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.InformazioniInAttesaDiComandaOggi, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageElencoComande.ResumeLayout(False)
        CType(Me.GrigliaComande, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageElencoOspiti.ResumeLayout(False)
        Me.TabPageElencoOspiti.PerformLayout()
        CType(Me.GrigliaOspiti, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageArticoli.ResumeLayout(False)
        Me.TabPageArticoli.PerformLayout()
        CType(Me.GrigliaArticoli, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
