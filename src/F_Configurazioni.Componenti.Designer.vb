Partial Class F_Configurazioni
    Inherits System.Windows.Forms.Form

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form.
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Configurazioni))
        Me.ProgressBarMenu = New System.Windows.Forms.ProgressBar()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.Chiudi = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaConfigurazione = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.RagioneSociale = New System.Windows.Forms.TextBox()
        Me.Indirizzo = New System.Windows.Forms.TextBox()
        Me.Comune = New System.Windows.Forms.TextBox()
        Me.Cap = New System.Windows.Forms.TextBox()
        Me.Provincia = New System.Windows.Forms.TextBox()
        Me.PIva = New System.Windows.Forms.TextBox()
        Me.CodiceFiscale = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.PercorsoImmagine = New System.Windows.Forms.TextBox()
        Me.CancellaImmagine = New System.Windows.Forms.Button()
        Me.SelezionaImmagine = New System.Windows.Forms.Button()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.LogoAzienda = New System.Windows.Forms.PictureBox()
        Me.LabelMenuTitolo = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.DisabilitaGestioneColazioni = New System.Windows.Forms.CheckBox()
        Me.LimiteOrario = New System.Windows.Forms.ComboBox()
        Me.AbilitaLimiteOrario = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.StampantePerComande = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.MessaggioStampaCodiciAccessoApp = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPageParametri = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.LimiteCamereFasciaOrariaCena = New System.Windows.Forms.TextBox()
        Me.ConfiguraFasceOrarieCena = New System.Windows.Forms.Button()
        Me.AbilitaFasceOrarieCena = New System.Windows.Forms.CheckBox()
        Me.LimiteCamereFasciaOrariaPranzo = New System.Windows.Forms.TextBox()
        Me.ConfiguraFasceOrariePranzo = New System.Windows.Forms.Button()
        Me.AbilitaFasceOrariePranzo = New System.Windows.Forms.CheckBox()
        Me.LimiteCamereFasciaOrariaColazione = New System.Windows.Forms.TextBox()
        Me.ConfiguraFasceOrarieColazione = New System.Windows.Forms.Button()
        Me.AbilitaFasceOrarieColazione = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PanelFasceColazione = New System.Windows.Forms.Panel()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.SceltaObbligatoriaFasciaOrariaColazione = New System.Windows.Forms.CheckBox()
        Me.PanelFascePranzo = New System.Windows.Forms.Panel()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.SceltaObbligatoriaFasciaOrariaPranzo = New System.Windows.Forms.CheckBox()
        Me.PanelFasceCena = New System.Windows.Forms.Panel()
        Me.SceltaObbligatoriaFasciaOrariaCena = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.NomeCampoGenericoCena = New System.Windows.Forms.TextBox()
        Me.ConfiguraCampoGenericoCena = New System.Windows.Forms.Button()
        Me.AbilitaCampoGenericoCena = New System.Windows.Forms.CheckBox()
        Me.NomeCampoGenericoPranzo = New System.Windows.Forms.TextBox()
        Me.ConfiguraCampoGenericoPranzo = New System.Windows.Forms.Button()
        Me.AbilitaCampoGenericoPranzo = New System.Windows.Forms.CheckBox()
        Me.NomeCampoGenericoColazione = New System.Windows.Forms.TextBox()
        Me.ConfiguraCampoGenericoColazione = New System.Windows.Forms.Button()
        Me.AbilitaCampoGenericoColazione = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.PanelCampoGenericoColazione = New System.Windows.Forms.Panel()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.SceltaObbligatoriaCampoGenericoColazione = New System.Windows.Forms.CheckBox()
        Me.PanelCampoGenericoPranzo = New System.Windows.Forms.Panel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.SceltaObbligatoriaCampoGenericoPranzo = New System.Windows.Forms.CheckBox()
        Me.PanelCampoGenericoCena = New System.Windows.Forms.Panel()
        Me.SceltaObbligatoriaCampoGenericoCena = New System.Windows.Forms.CheckBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.RiepilogoCucinaWeb = New System.Windows.Forms.Button()
        Me.CodiceRiepilogoCucinaWeb = New System.Windows.Forms.TextBox()
        Me.LabelRiepilogoCucinaWeb = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.ReimpostaTestoPredefinito = New System.Windows.Forms.LinkLabel()
        Me.TestoEmail = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.PasswordUtenteMasterApp = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.NoLimiteQuantitaColazione = New System.Windows.Forms.CheckBox()
        Me.MenuStrip2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        CType(Me.LogoAzienda, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPageParametri.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.PanelFasceColazione.SuspendLayout()
        Me.PanelFascePranzo.SuspendLayout()
        Me.PanelFasceCena.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.PanelCampoGenericoColazione.SuspendLayout()
        Me.PanelCampoGenericoPranzo.SuspendLayout()
        Me.PanelCampoGenericoCena.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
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
        Me.ProgressBarMenu.Size = New System.Drawing.Size(783, 6)
        Me.ProgressBarMenu.TabIndex = 299
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.MenuStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.MenuStrip2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Chiudi, Me.SalvaConfigurazione})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(781, 50)
        Me.MenuStrip2.TabIndex = 298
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
        'SalvaConfigurazione
        '
        Me.SalvaConfigurazione.AutoSize = False
        Me.SalvaConfigurazione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SalvaConfigurazione.ForeColor = System.Drawing.Color.Black
        Me.SalvaConfigurazione.Image = CType(resources.GetObject("SalvaConfigurazione.Image"), System.Drawing.Image)
        Me.SalvaConfigurazione.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SalvaConfigurazione.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SalvaConfigurazione.Name = "SalvaConfigurazione"
        Me.SalvaConfigurazione.Size = New System.Drawing.Size(140, 50)
        Me.SalvaConfigurazione.Text = "Salva Configurazione"
        Me.SalvaConfigurazione.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SalvaConfigurazione.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.RagioneSociale)
        Me.GroupBox1.Controls.Add(Me.Indirizzo)
        Me.GroupBox1.Controls.Add(Me.Comune)
        Me.GroupBox1.Controls.Add(Me.Cap)
        Me.GroupBox1.Controls.Add(Me.Provincia)
        Me.GroupBox1.Controls.Add(Me.PIva)
        Me.GroupBox1.Controls.Add(Me.CodiceFiscale)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 55)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(308, 124)
        Me.GroupBox1.TabIndex = 300
        Me.GroupBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(3, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(302, 15)
        Me.Label5.TabIndex = 274
        Me.Label5.Text = "Dati Fiscali"
        '
        'RagioneSociale
        '
        Me.RagioneSociale.BackColor = System.Drawing.SystemColors.Info
        Me.RagioneSociale.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RagioneSociale.Location = New System.Drawing.Point(6, 27)
        Me.RagioneSociale.MaxLength = 255
        Me.RagioneSociale.Name = "RagioneSociale"
        Me.RagioneSociale.Size = New System.Drawing.Size(297, 21)
        Me.RagioneSociale.TabIndex = 0
        '
        'Indirizzo
        '
        Me.Indirizzo.BackColor = System.Drawing.Color.White
        Me.Indirizzo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Indirizzo.Location = New System.Drawing.Point(6, 50)
        Me.Indirizzo.MaxLength = 255
        Me.Indirizzo.Name = "Indirizzo"
        Me.Indirizzo.Size = New System.Drawing.Size(297, 21)
        Me.Indirizzo.TabIndex = 1
        '
        'Comune
        '
        Me.Comune.BackColor = System.Drawing.Color.White
        Me.Comune.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comune.Location = New System.Drawing.Point(58, 73)
        Me.Comune.MaxLength = 255
        Me.Comune.Name = "Comune"
        Me.Comune.Size = New System.Drawing.Size(210, 21)
        Me.Comune.TabIndex = 3
        '
        'Cap
        '
        Me.Cap.BackColor = System.Drawing.Color.White
        Me.Cap.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cap.Location = New System.Drawing.Point(6, 73)
        Me.Cap.MaxLength = 255
        Me.Cap.Name = "Cap"
        Me.Cap.Size = New System.Drawing.Size(51, 21)
        Me.Cap.TabIndex = 2
        Me.Cap.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Provincia
        '
        Me.Provincia.BackColor = System.Drawing.Color.White
        Me.Provincia.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Provincia.Location = New System.Drawing.Point(270, 73)
        Me.Provincia.MaxLength = 2
        Me.Provincia.Name = "Provincia"
        Me.Provincia.Size = New System.Drawing.Size(33, 21)
        Me.Provincia.TabIndex = 4
        Me.Provincia.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'PIva
        '
        Me.PIva.BackColor = System.Drawing.SystemColors.Info
        Me.PIva.Enabled = False
        Me.PIva.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PIva.Location = New System.Drawing.Point(6, 96)
        Me.PIva.MaxLength = 255
        Me.PIva.Name = "PIva"
        Me.PIva.Size = New System.Drawing.Size(145, 21)
        Me.PIva.TabIndex = 5
        '
        'CodiceFiscale
        '
        Me.CodiceFiscale.BackColor = System.Drawing.Color.White
        Me.CodiceFiscale.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodiceFiscale.Location = New System.Drawing.Point(152, 96)
        Me.CodiceFiscale.MaxLength = 255
        Me.CodiceFiscale.Name = "CodiceFiscale"
        Me.CodiceFiscale.Size = New System.Drawing.Size(151, 21)
        Me.CodiceFiscale.TabIndex = 6
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label97)
        Me.GroupBox7.Controls.Add(Me.PercorsoImmagine)
        Me.GroupBox7.Controls.Add(Me.CancellaImmagine)
        Me.GroupBox7.Controls.Add(Me.SelezionaImmagine)
        Me.GroupBox7.Controls.Add(Me.Label81)
        Me.GroupBox7.Controls.Add(Me.LogoAzienda)
        Me.GroupBox7.ForeColor = System.Drawing.Color.DimGray
        Me.GroupBox7.Location = New System.Drawing.Point(2, -3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(761, 275)
        Me.GroupBox7.TabIndex = 302
        Me.GroupBox7.TabStop = False
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label97.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Gray
        Me.Label97.Location = New System.Drawing.Point(394, 10)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(361, 14)
        Me.Label97.TabIndex = 306
        Me.Label97.Text = "Proporzioni: 5:1 (min. 3840 x 768 pixel) Tipo immagine: *.jpg / *.bmp / *.png"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PercorsoImmagine
        '
        Me.PercorsoImmagine.Location = New System.Drawing.Point(37, 127)
        Me.PercorsoImmagine.Name = "PercorsoImmagine"
        Me.PercorsoImmagine.Size = New System.Drawing.Size(100, 21)
        Me.PercorsoImmagine.TabIndex = 8
        Me.PercorsoImmagine.TabStop = False
        Me.PercorsoImmagine.Visible = False
        '
        'CancellaImmagine
        '
        Me.CancellaImmagine.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CancellaImmagine.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancellaImmagine.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CancellaImmagine.Image = CType(resources.GetObject("CancellaImmagine.Image"), System.Drawing.Image)
        Me.CancellaImmagine.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CancellaImmagine.Location = New System.Drawing.Point(534, 218)
        Me.CancellaImmagine.Name = "CancellaImmagine"
        Me.CancellaImmagine.Size = New System.Drawing.Size(223, 55)
        Me.CancellaImmagine.TabIndex = 1
        Me.CancellaImmagine.TabStop = False
        Me.CancellaImmagine.Text = "Cancella Immagine"
        Me.CancellaImmagine.UseVisualStyleBackColor = True
        '
        'SelezionaImmagine
        '
        Me.SelezionaImmagine.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SelezionaImmagine.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SelezionaImmagine.ForeColor = System.Drawing.SystemColors.ControlText
        Me.SelezionaImmagine.Image = CType(resources.GetObject("SelezionaImmagine.Image"), System.Drawing.Image)
        Me.SelezionaImmagine.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SelezionaImmagine.Location = New System.Drawing.Point(5, 218)
        Me.SelezionaImmagine.Name = "SelezionaImmagine"
        Me.SelezionaImmagine.Size = New System.Drawing.Size(530, 55)
        Me.SelezionaImmagine.TabIndex = 0
        Me.SelezionaImmagine.TabStop = False
        Me.SelezionaImmagine.Text = "Seleziona Immagine"
        Me.SelezionaImmagine.UseVisualStyleBackColor = True
        '
        'Label81
        '
        Me.Label81.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label81.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label81.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Gray
        Me.Label81.Location = New System.Drawing.Point(3, 10)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(754, 16)
        Me.Label81.TabIndex = 149
        Me.Label81.Text = "Intestazione stampe"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LogoAzienda
        '
        Me.LogoAzienda.BackColor = System.Drawing.Color.White
        Me.LogoAzienda.Location = New System.Drawing.Point(6, 29)
        Me.LogoAzienda.Name = "LogoAzienda"
        Me.LogoAzienda.Size = New System.Drawing.Size(750, 150)
        Me.LogoAzienda.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.LogoAzienda.TabIndex = 305
        Me.LogoAzienda.TabStop = False
        '
        'LabelMenuTitolo
        '
        Me.LabelMenuTitolo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelMenuTitolo.AutoSize = True
        Me.LabelMenuTitolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.LabelMenuTitolo.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMenuTitolo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LabelMenuTitolo.Location = New System.Drawing.Point(398, 4)
        Me.LabelMenuTitolo.Name = "LabelMenuTitolo"
        Me.LabelMenuTitolo.Size = New System.Drawing.Size(320, 43)
        Me.LabelMenuTitolo.TabIndex = 303
        Me.LabelMenuTitolo.Text = "» configurazioni ..."
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.NoLimiteQuantitaColazione)
        Me.GroupBox2.Controls.Add(Me.DisabilitaGestioneColazioni)
        Me.GroupBox2.Controls.Add(Me.LimiteOrario)
        Me.GroupBox2.Controls.Add(Me.AbilitaLimiteOrario)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(315, 55)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(462, 75)
        Me.GroupBox2.TabIndex = 304
        Me.GroupBox2.TabStop = False
        '
        'DisabilitaGestioneColazioni
        '
        Me.DisabilitaGestioneColazioni.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.DisabilitaGestioneColazioni.AutoSize = True
        Me.DisabilitaGestioneColazioni.Cursor = System.Windows.Forms.Cursors.Hand
        Me.DisabilitaGestioneColazioni.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DisabilitaGestioneColazioni.Location = New System.Drawing.Point(6, 51)
        Me.DisabilitaGestioneColazioni.Name = "DisabilitaGestioneColazioni"
        Me.DisabilitaGestioneColazioni.Size = New System.Drawing.Size(183, 19)
        Me.DisabilitaGestioneColazioni.TabIndex = 279
        Me.DisabilitaGestioneColazioni.TabStop = False
        Me.DisabilitaGestioneColazioni.Text = "Disabilita gestione colazioni"
        Me.DisabilitaGestioneColazioni.UseVisualStyleBackColor = True
        '
        'LimiteOrario
        '
        Me.LimiteOrario.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LimiteOrario.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.LimiteOrario.Enabled = False
        Me.LimiteOrario.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LimiteOrario.FormattingEnabled = True
        Me.LimiteOrario.Items.AddRange(New Object() {"18:00", "18:30", "19:00", "19:30", "20:00", "20:30", "21:00", "21:30", "22:00", "22:30", "23:00", "23:30"})
        Me.LimiteOrario.Location = New System.Drawing.Point(263, 27)
        Me.LimiteOrario.Name = "LimiteOrario"
        Me.LimiteOrario.Size = New System.Drawing.Size(65, 23)
        Me.LimiteOrario.TabIndex = 278
        Me.LimiteOrario.TabStop = False
        '
        'AbilitaLimiteOrario
        '
        Me.AbilitaLimiteOrario.AutoSize = True
        Me.AbilitaLimiteOrario.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AbilitaLimiteOrario.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AbilitaLimiteOrario.Location = New System.Drawing.Point(6, 30)
        Me.AbilitaLimiteOrario.Name = "AbilitaLimiteOrario"
        Me.AbilitaLimiteOrario.Size = New System.Drawing.Size(127, 19)
        Me.AbilitaLimiteOrario.TabIndex = 277
        Me.AbilitaLimiteOrario.TabStop = False
        Me.AbilitaLimiteOrario.Text = "Abilita limite orario"
        Me.AbilitaLimiteOrario.UseVisualStyleBackColor = True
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
        Me.Label1.Size = New System.Drawing.Size(455, 15)
        Me.Label1.TabIndex = 275
        Me.Label1.Text = "Parametri"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(167, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(292, 15)
        Me.Label2.TabIndex = 276
        Me.Label2.Text = "(inviabili entro le                        del giorno precedente)"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.StampantePerComande)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(335, -3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(428, 275)
        Me.GroupBox3.TabIndex = 305
        Me.GroupBox3.TabStop = False
        '
        'Label7
        '
        Me.Label7.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(9, 208)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(412, 60)
        Me.Label7.TabIndex = 280
        Me.Label7.Text = resources.GetString("Label7.Text")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(1, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(153, 15)
        Me.Label6.TabIndex = 279
        Me.Label6.Text = "Formato di stampa: 80mm"
        '
        'StampantePerComande
        '
        Me.StampantePerComande.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.StampantePerComande.Cursor = System.Windows.Forms.Cursors.Hand
        Me.StampantePerComande.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.StampantePerComande.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StampantePerComande.FormattingEnabled = True
        Me.StampantePerComande.Location = New System.Drawing.Point(4, 27)
        Me.StampantePerComande.Name = "StampantePerComande"
        Me.StampantePerComande.Size = New System.Drawing.Size(420, 23)
        Me.StampantePerComande.TabIndex = 278
        Me.StampantePerComande.TabStop = False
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
        Me.Label3.Size = New System.Drawing.Size(421, 15)
        Me.Label3.TabIndex = 275
        Me.Label3.Text = "Stampante POS"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.MessaggioStampaCodiciAccessoApp)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Location = New System.Drawing.Point(2, -3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(327, 275)
        Me.GroupBox4.TabIndex = 306
        Me.GroupBox4.TabStop = False
        '
        'MessaggioStampaCodiciAccessoApp
        '
        Me.MessaggioStampaCodiciAccessoApp.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.MessaggioStampaCodiciAccessoApp.BackColor = System.Drawing.Color.White
        Me.MessaggioStampaCodiciAccessoApp.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MessaggioStampaCodiciAccessoApp.Location = New System.Drawing.Point(4, 27)
        Me.MessaggioStampaCodiciAccessoApp.MaxLength = 255
        Me.MessaggioStampaCodiciAccessoApp.Multiline = True
        Me.MessaggioStampaCodiciAccessoApp.Name = "MessaggioStampaCodiciAccessoApp"
        Me.MessaggioStampaCodiciAccessoApp.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.MessaggioStampaCodiciAccessoApp.Size = New System.Drawing.Size(319, 243)
        Me.MessaggioStampaCodiciAccessoApp.TabIndex = 275
        Me.MessaggioStampaCodiciAccessoApp.TabStop = False
        Me.MessaggioStampaCodiciAccessoApp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Gray
        Me.Label4.Location = New System.Drawing.Point(3, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(321, 15)
        Me.Label4.TabIndex = 274
        Me.Label4.Text = "Messaggio per stampa ""Codici Accesso App"""
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPageParametri)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(4, 182)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(775, 303)
        Me.TabControl1.TabIndex = 307
        Me.TabControl1.TabStop = False
        '
        'TabPageParametri
        '
        Me.TabPageParametri.Controls.Add(Me.GroupBox6)
        Me.TabPageParametri.Controls.Add(Me.GroupBox8)
        Me.TabPageParametri.Controls.Add(Me.GroupBox5)
        Me.TabPageParametri.Location = New System.Drawing.Point(4, 24)
        Me.TabPageParametri.Name = "TabPageParametri"
        Me.TabPageParametri.Size = New System.Drawing.Size(767, 275)
        Me.TabPageParametri.TabIndex = 3
        Me.TabPageParametri.Text = "  Varie  "
        Me.TabPageParametri.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.LimiteCamereFasciaOrariaCena)
        Me.GroupBox6.Controls.Add(Me.ConfiguraFasceOrarieCena)
        Me.GroupBox6.Controls.Add(Me.AbilitaFasceOrarieCena)
        Me.GroupBox6.Controls.Add(Me.LimiteCamereFasciaOrariaPranzo)
        Me.GroupBox6.Controls.Add(Me.ConfiguraFasceOrariePranzo)
        Me.GroupBox6.Controls.Add(Me.AbilitaFasceOrariePranzo)
        Me.GroupBox6.Controls.Add(Me.LimiteCamereFasciaOrariaColazione)
        Me.GroupBox6.Controls.Add(Me.ConfiguraFasceOrarieColazione)
        Me.GroupBox6.Controls.Add(Me.AbilitaFasceOrarieColazione)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.PanelFasceColazione)
        Me.GroupBox6.Controls.Add(Me.PanelFascePranzo)
        Me.GroupBox6.Controls.Add(Me.PanelFasceCena)
        Me.GroupBox6.Location = New System.Drawing.Point(2, -3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(761, 111)
        Me.GroupBox6.TabIndex = 310
        Me.GroupBox6.TabStop = False
        '
        'LimiteCamereFasciaOrariaCena
        '
        Me.LimiteCamereFasciaOrariaCena.BackColor = System.Drawing.Color.White
        Me.LimiteCamereFasciaOrariaCena.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.LimiteCamereFasciaOrariaCena.Enabled = False
        Me.LimiteCamereFasciaOrariaCena.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LimiteCamereFasciaOrariaCena.Location = New System.Drawing.Point(301, 80)
        Me.LimiteCamereFasciaOrariaCena.MaxLength = 3
        Me.LimiteCamereFasciaOrariaCena.Name = "LimiteCamereFasciaOrariaCena"
        Me.LimiteCamereFasciaOrariaCena.Size = New System.Drawing.Size(50, 21)
        Me.LimiteCamereFasciaOrariaCena.TabIndex = 317
        Me.LimiteCamereFasciaOrariaCena.TabStop = False
        Me.LimiteCamereFasciaOrariaCena.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ConfiguraFasceOrarieCena
        '
        Me.ConfiguraFasceOrarieCena.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ConfiguraFasceOrarieCena.Enabled = False
        Me.ConfiguraFasceOrarieCena.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfiguraFasceOrarieCena.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ConfiguraFasceOrarieCena.Location = New System.Drawing.Point(6, 79)
        Me.ConfiguraFasceOrarieCena.Name = "ConfiguraFasceOrarieCena"
        Me.ConfiguraFasceOrarieCena.Size = New System.Drawing.Size(189, 25)
        Me.ConfiguraFasceOrarieCena.TabIndex = 316
        Me.ConfiguraFasceOrarieCena.TabStop = False
        Me.ConfiguraFasceOrarieCena.Text = "Configura per Cena »"
        Me.ConfiguraFasceOrarieCena.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ConfiguraFasceOrarieCena.UseVisualStyleBackColor = True
        '
        'AbilitaFasceOrarieCena
        '
        Me.AbilitaFasceOrarieCena.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.AbilitaFasceOrarieCena.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AbilitaFasceOrarieCena.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AbilitaFasceOrarieCena.Location = New System.Drawing.Point(358, 82)
        Me.AbilitaFasceOrarieCena.Name = "AbilitaFasceOrarieCena"
        Me.AbilitaFasceOrarieCena.Size = New System.Drawing.Size(63, 18)
        Me.AbilitaFasceOrarieCena.TabIndex = 315
        Me.AbilitaFasceOrarieCena.TabStop = False
        Me.AbilitaFasceOrarieCena.Text = "Abilita"
        Me.AbilitaFasceOrarieCena.UseVisualStyleBackColor = False
        '
        'LimiteCamereFasciaOrariaPranzo
        '
        Me.LimiteCamereFasciaOrariaPranzo.BackColor = System.Drawing.Color.White
        Me.LimiteCamereFasciaOrariaPranzo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.LimiteCamereFasciaOrariaPranzo.Enabled = False
        Me.LimiteCamereFasciaOrariaPranzo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LimiteCamereFasciaOrariaPranzo.Location = New System.Drawing.Point(301, 54)
        Me.LimiteCamereFasciaOrariaPranzo.MaxLength = 3
        Me.LimiteCamereFasciaOrariaPranzo.Name = "LimiteCamereFasciaOrariaPranzo"
        Me.LimiteCamereFasciaOrariaPranzo.Size = New System.Drawing.Size(50, 21)
        Me.LimiteCamereFasciaOrariaPranzo.TabIndex = 313
        Me.LimiteCamereFasciaOrariaPranzo.TabStop = False
        Me.LimiteCamereFasciaOrariaPranzo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ConfiguraFasceOrariePranzo
        '
        Me.ConfiguraFasceOrariePranzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ConfiguraFasceOrariePranzo.Enabled = False
        Me.ConfiguraFasceOrariePranzo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfiguraFasceOrariePranzo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ConfiguraFasceOrariePranzo.Location = New System.Drawing.Point(6, 53)
        Me.ConfiguraFasceOrariePranzo.Name = "ConfiguraFasceOrariePranzo"
        Me.ConfiguraFasceOrariePranzo.Size = New System.Drawing.Size(189, 25)
        Me.ConfiguraFasceOrariePranzo.TabIndex = 312
        Me.ConfiguraFasceOrariePranzo.TabStop = False
        Me.ConfiguraFasceOrariePranzo.Text = "Configura per Pranzo »"
        Me.ConfiguraFasceOrariePranzo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ConfiguraFasceOrariePranzo.UseVisualStyleBackColor = True
        '
        'AbilitaFasceOrariePranzo
        '
        Me.AbilitaFasceOrariePranzo.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.AbilitaFasceOrariePranzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AbilitaFasceOrariePranzo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AbilitaFasceOrariePranzo.Location = New System.Drawing.Point(358, 56)
        Me.AbilitaFasceOrariePranzo.Name = "AbilitaFasceOrariePranzo"
        Me.AbilitaFasceOrariePranzo.Size = New System.Drawing.Size(63, 18)
        Me.AbilitaFasceOrariePranzo.TabIndex = 311
        Me.AbilitaFasceOrariePranzo.TabStop = False
        Me.AbilitaFasceOrariePranzo.Text = "Abilita"
        Me.AbilitaFasceOrariePranzo.UseVisualStyleBackColor = False
        '
        'LimiteCamereFasciaOrariaColazione
        '
        Me.LimiteCamereFasciaOrariaColazione.BackColor = System.Drawing.Color.White
        Me.LimiteCamereFasciaOrariaColazione.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.LimiteCamereFasciaOrariaColazione.Enabled = False
        Me.LimiteCamereFasciaOrariaColazione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LimiteCamereFasciaOrariaColazione.Location = New System.Drawing.Point(301, 29)
        Me.LimiteCamereFasciaOrariaColazione.MaxLength = 3
        Me.LimiteCamereFasciaOrariaColazione.Name = "LimiteCamereFasciaOrariaColazione"
        Me.LimiteCamereFasciaOrariaColazione.Size = New System.Drawing.Size(50, 21)
        Me.LimiteCamereFasciaOrariaColazione.TabIndex = 309
        Me.LimiteCamereFasciaOrariaColazione.TabStop = False
        Me.LimiteCamereFasciaOrariaColazione.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ConfiguraFasceOrarieColazione
        '
        Me.ConfiguraFasceOrarieColazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ConfiguraFasceOrarieColazione.Enabled = False
        Me.ConfiguraFasceOrarieColazione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfiguraFasceOrarieColazione.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ConfiguraFasceOrarieColazione.Location = New System.Drawing.Point(6, 27)
        Me.ConfiguraFasceOrarieColazione.Name = "ConfiguraFasceOrarieColazione"
        Me.ConfiguraFasceOrarieColazione.Size = New System.Drawing.Size(189, 25)
        Me.ConfiguraFasceOrarieColazione.TabIndex = 280
        Me.ConfiguraFasceOrarieColazione.TabStop = False
        Me.ConfiguraFasceOrarieColazione.Text = "Configura per Colazione »"
        Me.ConfiguraFasceOrarieColazione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ConfiguraFasceOrarieColazione.UseVisualStyleBackColor = True
        '
        'AbilitaFasceOrarieColazione
        '
        Me.AbilitaFasceOrarieColazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.AbilitaFasceOrarieColazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AbilitaFasceOrarieColazione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AbilitaFasceOrarieColazione.Location = New System.Drawing.Point(358, 30)
        Me.AbilitaFasceOrarieColazione.Name = "AbilitaFasceOrarieColazione"
        Me.AbilitaFasceOrarieColazione.Size = New System.Drawing.Size(63, 18)
        Me.AbilitaFasceOrarieColazione.TabIndex = 277
        Me.AbilitaFasceOrarieColazione.TabStop = False
        Me.AbilitaFasceOrarieColazione.Text = "Abilita"
        Me.AbilitaFasceOrarieColazione.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(2, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(757, 15)
        Me.Label11.TabIndex = 275
        Me.Label11.Text = "Fasce Orarie"
        '
        'PanelFasceColazione
        '
        Me.PanelFasceColazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelFasceColazione.Controls.Add(Me.Label12)
        Me.PanelFasceColazione.Controls.Add(Me.SceltaObbligatoriaFasciaOrariaColazione)
        Me.PanelFasceColazione.Enabled = False
        Me.PanelFasceColazione.Location = New System.Drawing.Point(111, 30)
        Me.PanelFasceColazione.Name = "PanelFasceColazione"
        Me.PanelFasceColazione.Size = New System.Drawing.Size(646, 18)
        Me.PanelFasceColazione.TabIndex = 320
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(92, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(98, 15)
        Me.Label12.TabIndex = 310
        Me.Label12.Text = "N° Camere max:"
        '
        'SceltaObbligatoriaFasciaOrariaColazione
        '
        Me.SceltaObbligatoriaFasciaOrariaColazione.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SceltaObbligatoriaFasciaOrariaColazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SceltaObbligatoriaFasciaOrariaColazione.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SceltaObbligatoriaFasciaOrariaColazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SceltaObbligatoriaFasciaOrariaColazione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SceltaObbligatoriaFasciaOrariaColazione.Location = New System.Drawing.Point(517, 0)
        Me.SceltaObbligatoriaFasciaOrariaColazione.Name = "SceltaObbligatoriaFasciaOrariaColazione"
        Me.SceltaObbligatoriaFasciaOrariaColazione.Size = New System.Drawing.Size(128, 18)
        Me.SceltaObbligatoriaFasciaOrariaColazione.TabIndex = 319
        Me.SceltaObbligatoriaFasciaOrariaColazione.TabStop = False
        Me.SceltaObbligatoriaFasciaOrariaColazione.Text = "Scelta obbligatoria"
        Me.SceltaObbligatoriaFasciaOrariaColazione.UseVisualStyleBackColor = False
        '
        'PanelFascePranzo
        '
        Me.PanelFascePranzo.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelFascePranzo.Controls.Add(Me.Label13)
        Me.PanelFascePranzo.Controls.Add(Me.SceltaObbligatoriaFasciaOrariaPranzo)
        Me.PanelFascePranzo.Enabled = False
        Me.PanelFascePranzo.Location = New System.Drawing.Point(111, 56)
        Me.PanelFascePranzo.Name = "PanelFascePranzo"
        Me.PanelFascePranzo.Size = New System.Drawing.Size(646, 18)
        Me.PanelFascePranzo.TabIndex = 321
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(92, 1)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(98, 15)
        Me.Label13.TabIndex = 314
        Me.Label13.Text = "N° Camere max:"
        '
        'SceltaObbligatoriaFasciaOrariaPranzo
        '
        Me.SceltaObbligatoriaFasciaOrariaPranzo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SceltaObbligatoriaFasciaOrariaPranzo.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SceltaObbligatoriaFasciaOrariaPranzo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SceltaObbligatoriaFasciaOrariaPranzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SceltaObbligatoriaFasciaOrariaPranzo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SceltaObbligatoriaFasciaOrariaPranzo.Location = New System.Drawing.Point(517, 0)
        Me.SceltaObbligatoriaFasciaOrariaPranzo.Name = "SceltaObbligatoriaFasciaOrariaPranzo"
        Me.SceltaObbligatoriaFasciaOrariaPranzo.Size = New System.Drawing.Size(128, 18)
        Me.SceltaObbligatoriaFasciaOrariaPranzo.TabIndex = 322
        Me.SceltaObbligatoriaFasciaOrariaPranzo.TabStop = False
        Me.SceltaObbligatoriaFasciaOrariaPranzo.Text = "Scelta obbligatoria"
        Me.SceltaObbligatoriaFasciaOrariaPranzo.UseVisualStyleBackColor = False
        '
        'PanelFasceCena
        '
        Me.PanelFasceCena.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelFasceCena.Controls.Add(Me.SceltaObbligatoriaFasciaOrariaCena)
        Me.PanelFasceCena.Controls.Add(Me.Label14)
        Me.PanelFasceCena.Enabled = False
        Me.PanelFasceCena.Location = New System.Drawing.Point(111, 82)
        Me.PanelFasceCena.Name = "PanelFasceCena"
        Me.PanelFasceCena.Size = New System.Drawing.Size(646, 18)
        Me.PanelFasceCena.TabIndex = 323
        '
        'SceltaObbligatoriaFasciaOrariaCena
        '
        Me.SceltaObbligatoriaFasciaOrariaCena.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SceltaObbligatoriaFasciaOrariaCena.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SceltaObbligatoriaFasciaOrariaCena.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SceltaObbligatoriaFasciaOrariaCena.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SceltaObbligatoriaFasciaOrariaCena.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SceltaObbligatoriaFasciaOrariaCena.Location = New System.Drawing.Point(517, 0)
        Me.SceltaObbligatoriaFasciaOrariaCena.Name = "SceltaObbligatoriaFasciaOrariaCena"
        Me.SceltaObbligatoriaFasciaOrariaCena.Size = New System.Drawing.Size(128, 18)
        Me.SceltaObbligatoriaFasciaOrariaCena.TabIndex = 324
        Me.SceltaObbligatoriaFasciaOrariaCena.TabStop = False
        Me.SceltaObbligatoriaFasciaOrariaCena.Text = "Scelta obbligatoria"
        Me.SceltaObbligatoriaFasciaOrariaCena.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(92, 1)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(98, 15)
        Me.Label14.TabIndex = 318
        Me.Label14.Text = "N° Camere max:"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.NomeCampoGenericoCena)
        Me.GroupBox8.Controls.Add(Me.ConfiguraCampoGenericoCena)
        Me.GroupBox8.Controls.Add(Me.AbilitaCampoGenericoCena)
        Me.GroupBox8.Controls.Add(Me.NomeCampoGenericoPranzo)
        Me.GroupBox8.Controls.Add(Me.ConfiguraCampoGenericoPranzo)
        Me.GroupBox8.Controls.Add(Me.AbilitaCampoGenericoPranzo)
        Me.GroupBox8.Controls.Add(Me.NomeCampoGenericoColazione)
        Me.GroupBox8.Controls.Add(Me.ConfiguraCampoGenericoColazione)
        Me.GroupBox8.Controls.Add(Me.AbilitaCampoGenericoColazione)
        Me.GroupBox8.Controls.Add(Me.Label18)
        Me.GroupBox8.Controls.Add(Me.PanelCampoGenericoColazione)
        Me.GroupBox8.Controls.Add(Me.PanelCampoGenericoPranzo)
        Me.GroupBox8.Controls.Add(Me.PanelCampoGenericoCena)
        Me.GroupBox8.Location = New System.Drawing.Point(2, 106)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(761, 111)
        Me.GroupBox8.TabIndex = 311
        Me.GroupBox8.TabStop = False
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Gray
        Me.Label19.Location = New System.Drawing.Point(164, 9)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(307, 15)
        Me.Label19.TabIndex = 327
        Me.Label19.Text = "(es. per far scegliere all'ospite dove degustare il pasto)"
        '
        'NomeCampoGenericoCena
        '
        Me.NomeCampoGenericoCena.BackColor = System.Drawing.Color.White
        Me.NomeCampoGenericoCena.Enabled = False
        Me.NomeCampoGenericoCena.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NomeCampoGenericoCena.Location = New System.Drawing.Point(301, 80)
        Me.NomeCampoGenericoCena.MaxLength = 50
        Me.NomeCampoGenericoCena.Name = "NomeCampoGenericoCena"
        Me.NomeCampoGenericoCena.Size = New System.Drawing.Size(227, 21)
        Me.NomeCampoGenericoCena.TabIndex = 317
        Me.NomeCampoGenericoCena.TabStop = False
        '
        'ConfiguraCampoGenericoCena
        '
        Me.ConfiguraCampoGenericoCena.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ConfiguraCampoGenericoCena.Enabled = False
        Me.ConfiguraCampoGenericoCena.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfiguraCampoGenericoCena.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ConfiguraCampoGenericoCena.Location = New System.Drawing.Point(6, 79)
        Me.ConfiguraCampoGenericoCena.Name = "ConfiguraCampoGenericoCena"
        Me.ConfiguraCampoGenericoCena.Size = New System.Drawing.Size(189, 25)
        Me.ConfiguraCampoGenericoCena.TabIndex = 316
        Me.ConfiguraCampoGenericoCena.TabStop = False
        Me.ConfiguraCampoGenericoCena.Text = "Configura per Cena »"
        Me.ConfiguraCampoGenericoCena.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ConfiguraCampoGenericoCena.UseVisualStyleBackColor = True
        '
        'AbilitaCampoGenericoCena
        '
        Me.AbilitaCampoGenericoCena.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.AbilitaCampoGenericoCena.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AbilitaCampoGenericoCena.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AbilitaCampoGenericoCena.Location = New System.Drawing.Point(534, 82)
        Me.AbilitaCampoGenericoCena.Name = "AbilitaCampoGenericoCena"
        Me.AbilitaCampoGenericoCena.Size = New System.Drawing.Size(63, 18)
        Me.AbilitaCampoGenericoCena.TabIndex = 315
        Me.AbilitaCampoGenericoCena.TabStop = False
        Me.AbilitaCampoGenericoCena.Text = "Abilita"
        Me.AbilitaCampoGenericoCena.UseVisualStyleBackColor = False
        '
        'NomeCampoGenericoPranzo
        '
        Me.NomeCampoGenericoPranzo.BackColor = System.Drawing.Color.White
        Me.NomeCampoGenericoPranzo.Enabled = False
        Me.NomeCampoGenericoPranzo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NomeCampoGenericoPranzo.Location = New System.Drawing.Point(301, 54)
        Me.NomeCampoGenericoPranzo.MaxLength = 50
        Me.NomeCampoGenericoPranzo.Name = "NomeCampoGenericoPranzo"
        Me.NomeCampoGenericoPranzo.Size = New System.Drawing.Size(227, 21)
        Me.NomeCampoGenericoPranzo.TabIndex = 313
        Me.NomeCampoGenericoPranzo.TabStop = False
        '
        'ConfiguraCampoGenericoPranzo
        '
        Me.ConfiguraCampoGenericoPranzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ConfiguraCampoGenericoPranzo.Enabled = False
        Me.ConfiguraCampoGenericoPranzo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfiguraCampoGenericoPranzo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ConfiguraCampoGenericoPranzo.Location = New System.Drawing.Point(6, 53)
        Me.ConfiguraCampoGenericoPranzo.Name = "ConfiguraCampoGenericoPranzo"
        Me.ConfiguraCampoGenericoPranzo.Size = New System.Drawing.Size(189, 25)
        Me.ConfiguraCampoGenericoPranzo.TabIndex = 312
        Me.ConfiguraCampoGenericoPranzo.TabStop = False
        Me.ConfiguraCampoGenericoPranzo.Text = "Configura per Pranzo »"
        Me.ConfiguraCampoGenericoPranzo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ConfiguraCampoGenericoPranzo.UseVisualStyleBackColor = True
        '
        'AbilitaCampoGenericoPranzo
        '
        Me.AbilitaCampoGenericoPranzo.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.AbilitaCampoGenericoPranzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AbilitaCampoGenericoPranzo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AbilitaCampoGenericoPranzo.Location = New System.Drawing.Point(534, 56)
        Me.AbilitaCampoGenericoPranzo.Name = "AbilitaCampoGenericoPranzo"
        Me.AbilitaCampoGenericoPranzo.Size = New System.Drawing.Size(63, 18)
        Me.AbilitaCampoGenericoPranzo.TabIndex = 311
        Me.AbilitaCampoGenericoPranzo.TabStop = False
        Me.AbilitaCampoGenericoPranzo.Text = "Abilita"
        Me.AbilitaCampoGenericoPranzo.UseVisualStyleBackColor = False
        '
        'NomeCampoGenericoColazione
        '
        Me.NomeCampoGenericoColazione.BackColor = System.Drawing.Color.White
        Me.NomeCampoGenericoColazione.Enabled = False
        Me.NomeCampoGenericoColazione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NomeCampoGenericoColazione.Location = New System.Drawing.Point(301, 28)
        Me.NomeCampoGenericoColazione.MaxLength = 50
        Me.NomeCampoGenericoColazione.Name = "NomeCampoGenericoColazione"
        Me.NomeCampoGenericoColazione.Size = New System.Drawing.Size(227, 21)
        Me.NomeCampoGenericoColazione.TabIndex = 309
        Me.NomeCampoGenericoColazione.TabStop = False
        '
        'ConfiguraCampoGenericoColazione
        '
        Me.ConfiguraCampoGenericoColazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ConfiguraCampoGenericoColazione.Enabled = False
        Me.ConfiguraCampoGenericoColazione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfiguraCampoGenericoColazione.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ConfiguraCampoGenericoColazione.Location = New System.Drawing.Point(6, 27)
        Me.ConfiguraCampoGenericoColazione.Name = "ConfiguraCampoGenericoColazione"
        Me.ConfiguraCampoGenericoColazione.Size = New System.Drawing.Size(189, 25)
        Me.ConfiguraCampoGenericoColazione.TabIndex = 280
        Me.ConfiguraCampoGenericoColazione.TabStop = False
        Me.ConfiguraCampoGenericoColazione.Text = "Configura per Colazione »"
        Me.ConfiguraCampoGenericoColazione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ConfiguraCampoGenericoColazione.UseVisualStyleBackColor = True
        '
        'AbilitaCampoGenericoColazione
        '
        Me.AbilitaCampoGenericoColazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.AbilitaCampoGenericoColazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AbilitaCampoGenericoColazione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AbilitaCampoGenericoColazione.Location = New System.Drawing.Point(534, 30)
        Me.AbilitaCampoGenericoColazione.Name = "AbilitaCampoGenericoColazione"
        Me.AbilitaCampoGenericoColazione.Size = New System.Drawing.Size(63, 18)
        Me.AbilitaCampoGenericoColazione.TabIndex = 277
        Me.AbilitaCampoGenericoColazione.TabStop = False
        Me.AbilitaCampoGenericoColazione.Text = "Abilita"
        Me.AbilitaCampoGenericoColazione.UseVisualStyleBackColor = False
        '
        'Label18
        '
        Me.Label18.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label18.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Gray
        Me.Label18.Location = New System.Drawing.Point(2, 9)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(757, 15)
        Me.Label18.TabIndex = 275
        Me.Label18.Text = "Campi generici parametrici"
        '
        'PanelCampoGenericoColazione
        '
        Me.PanelCampoGenericoColazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelCampoGenericoColazione.Controls.Add(Me.Label17)
        Me.PanelCampoGenericoColazione.Controls.Add(Me.SceltaObbligatoriaCampoGenericoColazione)
        Me.PanelCampoGenericoColazione.Enabled = False
        Me.PanelCampoGenericoColazione.Location = New System.Drawing.Point(111, 30)
        Me.PanelCampoGenericoColazione.Name = "PanelCampoGenericoColazione"
        Me.PanelCampoGenericoColazione.Size = New System.Drawing.Size(646, 18)
        Me.PanelCampoGenericoColazione.TabIndex = 324
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(98, 1)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(88, 15)
        Me.Label17.TabIndex = 310
        Me.Label17.Text = "Nome Campo:"
        '
        'SceltaObbligatoriaCampoGenericoColazione
        '
        Me.SceltaObbligatoriaCampoGenericoColazione.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SceltaObbligatoriaCampoGenericoColazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SceltaObbligatoriaCampoGenericoColazione.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SceltaObbligatoriaCampoGenericoColazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SceltaObbligatoriaCampoGenericoColazione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SceltaObbligatoriaCampoGenericoColazione.Location = New System.Drawing.Point(517, 0)
        Me.SceltaObbligatoriaCampoGenericoColazione.Name = "SceltaObbligatoriaCampoGenericoColazione"
        Me.SceltaObbligatoriaCampoGenericoColazione.Size = New System.Drawing.Size(128, 18)
        Me.SceltaObbligatoriaCampoGenericoColazione.TabIndex = 327
        Me.SceltaObbligatoriaCampoGenericoColazione.TabStop = False
        Me.SceltaObbligatoriaCampoGenericoColazione.Text = "Scelta obbligatoria"
        Me.SceltaObbligatoriaCampoGenericoColazione.UseVisualStyleBackColor = False
        '
        'PanelCampoGenericoPranzo
        '
        Me.PanelCampoGenericoPranzo.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelCampoGenericoPranzo.Controls.Add(Me.Label16)
        Me.PanelCampoGenericoPranzo.Controls.Add(Me.SceltaObbligatoriaCampoGenericoPranzo)
        Me.PanelCampoGenericoPranzo.Enabled = False
        Me.PanelCampoGenericoPranzo.Location = New System.Drawing.Point(111, 56)
        Me.PanelCampoGenericoPranzo.Name = "PanelCampoGenericoPranzo"
        Me.PanelCampoGenericoPranzo.Size = New System.Drawing.Size(646, 18)
        Me.PanelCampoGenericoPranzo.TabIndex = 325
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(98, 1)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(88, 15)
        Me.Label16.TabIndex = 314
        Me.Label16.Text = "Nome Campo:"
        '
        'SceltaObbligatoriaCampoGenericoPranzo
        '
        Me.SceltaObbligatoriaCampoGenericoPranzo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SceltaObbligatoriaCampoGenericoPranzo.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SceltaObbligatoriaCampoGenericoPranzo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SceltaObbligatoriaCampoGenericoPranzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SceltaObbligatoriaCampoGenericoPranzo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SceltaObbligatoriaCampoGenericoPranzo.Location = New System.Drawing.Point(517, 0)
        Me.SceltaObbligatoriaCampoGenericoPranzo.Name = "SceltaObbligatoriaCampoGenericoPranzo"
        Me.SceltaObbligatoriaCampoGenericoPranzo.Size = New System.Drawing.Size(128, 18)
        Me.SceltaObbligatoriaCampoGenericoPranzo.TabIndex = 328
        Me.SceltaObbligatoriaCampoGenericoPranzo.TabStop = False
        Me.SceltaObbligatoriaCampoGenericoPranzo.Text = "Scelta obbligatoria"
        Me.SceltaObbligatoriaCampoGenericoPranzo.UseVisualStyleBackColor = False
        '
        'PanelCampoGenericoCena
        '
        Me.PanelCampoGenericoCena.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.PanelCampoGenericoCena.Controls.Add(Me.SceltaObbligatoriaCampoGenericoCena)
        Me.PanelCampoGenericoCena.Controls.Add(Me.Label15)
        Me.PanelCampoGenericoCena.Enabled = False
        Me.PanelCampoGenericoCena.Location = New System.Drawing.Point(111, 82)
        Me.PanelCampoGenericoCena.Name = "PanelCampoGenericoCena"
        Me.PanelCampoGenericoCena.Size = New System.Drawing.Size(646, 18)
        Me.PanelCampoGenericoCena.TabIndex = 326
        '
        'SceltaObbligatoriaCampoGenericoCena
        '
        Me.SceltaObbligatoriaCampoGenericoCena.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SceltaObbligatoriaCampoGenericoCena.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.SceltaObbligatoriaCampoGenericoCena.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.SceltaObbligatoriaCampoGenericoCena.Cursor = System.Windows.Forms.Cursors.Hand
        Me.SceltaObbligatoriaCampoGenericoCena.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SceltaObbligatoriaCampoGenericoCena.Location = New System.Drawing.Point(517, 0)
        Me.SceltaObbligatoriaCampoGenericoCena.Name = "SceltaObbligatoriaCampoGenericoCena"
        Me.SceltaObbligatoriaCampoGenericoCena.Size = New System.Drawing.Size(128, 18)
        Me.SceltaObbligatoriaCampoGenericoCena.TabIndex = 329
        Me.SceltaObbligatoriaCampoGenericoCena.TabStop = False
        Me.SceltaObbligatoriaCampoGenericoCena.Text = "Scelta obbligatoria"
        Me.SceltaObbligatoriaCampoGenericoCena.UseVisualStyleBackColor = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(98, 1)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 15)
        Me.Label15.TabIndex = 318
        Me.Label15.Text = "Nome Campo:"
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.RiepilogoCucinaWeb)
        Me.GroupBox5.Controls.Add(Me.CodiceRiepilogoCucinaWeb)
        Me.GroupBox5.Controls.Add(Me.LabelRiepilogoCucinaWeb)
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Location = New System.Drawing.Point(2, 215)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(761, 57)
        Me.GroupBox5.TabIndex = 309
        Me.GroupBox5.TabStop = False
        '
        'RiepilogoCucinaWeb
        '
        Me.RiepilogoCucinaWeb.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.RiepilogoCucinaWeb.Cursor = System.Windows.Forms.Cursors.Hand
        Me.RiepilogoCucinaWeb.Image = CType(resources.GetObject("RiepilogoCucinaWeb.Image"), System.Drawing.Image)
        Me.RiepilogoCucinaWeb.Location = New System.Drawing.Point(729, 27)
        Me.RiepilogoCucinaWeb.Name = "RiepilogoCucinaWeb"
        Me.RiepilogoCucinaWeb.Size = New System.Drawing.Size(28, 25)
        Me.RiepilogoCucinaWeb.TabIndex = 311
        Me.RiepilogoCucinaWeb.TabStop = False
        Me.RiepilogoCucinaWeb.UseVisualStyleBackColor = True
        '
        'CodiceRiepilogoCucinaWeb
        '
        Me.CodiceRiepilogoCucinaWeb.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CodiceRiepilogoCucinaWeb.BackColor = System.Drawing.Color.White
        Me.CodiceRiepilogoCucinaWeb.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.CodiceRiepilogoCucinaWeb.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodiceRiepilogoCucinaWeb.Location = New System.Drawing.Point(307, 28)
        Me.CodiceRiepilogoCucinaWeb.MaxLength = 50
        Me.CodiceRiepilogoCucinaWeb.Name = "CodiceRiepilogoCucinaWeb"
        Me.CodiceRiepilogoCucinaWeb.Size = New System.Drawing.Size(422, 23)
        Me.CodiceRiepilogoCucinaWeb.TabIndex = 308
        Me.CodiceRiepilogoCucinaWeb.TabStop = False
        '
        'LabelRiepilogoCucinaWeb
        '
        Me.LabelRiepilogoCucinaWeb.AutoSize = True
        Me.LabelRiepilogoCucinaWeb.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRiepilogoCucinaWeb.Location = New System.Drawing.Point(69, 31)
        Me.LabelRiepilogoCucinaWeb.Name = "LabelRiepilogoCucinaWeb"
        Me.LabelRiepilogoCucinaWeb.Size = New System.Drawing.Size(241, 16)
        Me.LabelRiepilogoCucinaWeb.TabIndex = 309
        Me.LabelRiepilogoCucinaWeb.Text = "menu.example/riepilogo/A000/"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Silver
        Me.Label10.Location = New System.Drawing.Point(7, 31)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 16)
        Me.Label10.TabIndex = 310
        Me.Label10.Text = "https://"
        '
        'Label9
        '
        Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label9.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Gray
        Me.Label9.Location = New System.Drawing.Point(2, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(757, 15)
        Me.Label9.TabIndex = 275
        Me.Label9.Text = "Link per la visualizzazione web del ""Dettaglio cucina"""
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox7)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(767, 275)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "  Logo  "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(767, 275)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "  Stampa POS  "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.ReimpostaTestoPredefinito)
        Me.TabPage3.Controls.Add(Me.TestoEmail)
        Me.TabPage3.Controls.Add(Me.Label8)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(767, 275)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "  Testo Email  "
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'ReimpostaTestoPredefinito
        '
        Me.ReimpostaTestoPredefinito.AutoSize = True
        Me.ReimpostaTestoPredefinito.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ReimpostaTestoPredefinito.Location = New System.Drawing.Point(592, 253)
        Me.ReimpostaTestoPredefinito.Name = "ReimpostaTestoPredefinito"
        Me.ReimpostaTestoPredefinito.Size = New System.Drawing.Size(171, 15)
        Me.ReimpostaTestoPredefinito.TabIndex = 3
        Me.ReimpostaTestoPredefinito.TabStop = True
        Me.ReimpostaTestoPredefinito.Text = "Reimposta testo predefinito ..."
        '
        'TestoEmail
        '
        Me.TestoEmail.Location = New System.Drawing.Point(1, 3)
        Me.TestoEmail.Multiline = True
        Me.TestoEmail.Name = "TestoEmail"
        Me.TestoEmail.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TestoEmail.Size = New System.Drawing.Size(764, 247)
        Me.TestoEmail.TabIndex = 2
        Me.TestoEmail.TabStop = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.Location = New System.Drawing.Point(3, 253)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(355, 15)
        Me.Label8.TabIndex = 1
        Me.Label8.Text = "%Denominazione%  -  %CodiceOspite%  -  %RagioneSociale%"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.PasswordUtenteMasterApp)
        Me.GroupBox9.Controls.Add(Me.Label20)
        Me.GroupBox9.Location = New System.Drawing.Point(315, 126)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(462, 53)
        Me.GroupBox9.TabIndex = 308
        Me.GroupBox9.TabStop = False
        '
        'PasswordUtenteMasterApp
        '
        Me.PasswordUtenteMasterApp.BackColor = System.Drawing.Color.White
        Me.PasswordUtenteMasterApp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PasswordUtenteMasterApp.Location = New System.Drawing.Point(4, 27)
        Me.PasswordUtenteMasterApp.MaxLength = 20
        Me.PasswordUtenteMasterApp.Name = "PasswordUtenteMasterApp"
        Me.PasswordUtenteMasterApp.Size = New System.Drawing.Size(454, 21)
        Me.PasswordUtenteMasterApp.TabIndex = 276
        '
        'Label20
        '
        Me.Label20.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label20.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Gray
        Me.Label20.Location = New System.Drawing.Point(3, 9)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(455, 15)
        Me.Label20.TabIndex = 275
        Me.Label20.Text = "Password utente MASTER per app"
        '
        'NoLimiteQuantitaColazione
        '
        Me.NoLimiteQuantitaColazione.AutoSize = True
        Me.NoLimiteQuantitaColazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NoLimiteQuantitaColazione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NoLimiteQuantitaColazione.Location = New System.Drawing.Point(216, 52)
        Me.NoLimiteQuantitaColazione.Name = "NoLimiteQuantitaColazione"
        Me.NoLimiteQuantitaColazione.Size = New System.Drawing.Size(206, 19)
        Me.NoLimiteQuantitaColazione.TabIndex = 280
        Me.NoLimiteQuantitaColazione.TabStop = False
        Me.NoLimiteQuantitaColazione.Text = "Colazione senza limiti di quantità"
        Me.NoLimiteQuantitaColazione.UseVisualStyleBackColor = True
        '
        'F_Configurazioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(781, 489)
        Me.Controls.Add(Me.LabelMenuTitolo)
        Me.Controls.Add(Me.ProgressBarMenu)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.GroupBox9)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_Configurazioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Configurazioni"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.LogoAzienda, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPageParametri.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.PanelFasceColazione.ResumeLayout(False)
        Me.PanelFasceColazione.PerformLayout()
        Me.PanelFascePranzo.ResumeLayout(False)
        Me.PanelFascePranzo.PerformLayout()
        Me.PanelFasceCena.ResumeLayout(False)
        Me.PanelFasceCena.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.PanelCampoGenericoColazione.ResumeLayout(False)
        Me.PanelCampoGenericoColazione.PerformLayout()
        Me.PanelCampoGenericoPranzo.ResumeLayout(False)
        Me.PanelCampoGenericoPranzo.PerformLayout()
        Me.PanelCampoGenericoCena.ResumeLayout(False)
        Me.PanelCampoGenericoCena.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
