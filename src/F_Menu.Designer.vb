<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Menu
    Inherits System.Windows.Forms.Form

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    'NOTA: la procedura che segue è richiesta da Progettazione Windows Form
    'Può essere modificata in Progettazione Windows Form.  
    'Non modificarla mediante l'editor del codice.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Menu))
        Me.ProgressBarMenu = New System.Windows.Forms.ProgressBar()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.Chiudi = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancellaMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.Stampa = New System.Windows.Forms.ToolStripMenuItem()
        Me.ColazioneToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PranzoCenaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Indice = New System.Windows.Forms.TextBox()
        Me.Indietro = New System.Windows.Forms.Button()
        Me.Avanti = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataMenu = New System.Windows.Forms.DateTimePicker()
        Me.GroupBoxPranzo = New System.Windows.Forms.GroupBox()
        Me.AggiungiAPranzo = New System.Windows.Forms.Button()
        Me.PulsantePerImmagine = New System.Windows.Forms.Button()
        Me.GrigliaPranzo = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBoxCena = New System.Windows.Forms.GroupBox()
        Me.AggiungiACena = New System.Windows.Forms.Button()
        Me.GrigliaCena = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBoxAnnotazioni = New System.Windows.Forms.GroupBox()
        Me.Annotazioni = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LabelMenuTitolo = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Stato = New System.Windows.Forms.ComboBox()
        Me.LabelStato = New System.Windows.Forms.Label()
        Me.GroupBoxColazione = New System.Windows.Forms.GroupBox()
        Me.InserisciArticoliDelColazione = New System.Windows.Forms.LinkLabel()
        Me.AggiungiAColazione = New System.Windows.Forms.Button()
        Me.GrigliaColazione = New System.Windows.Forms.DataGridView()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.AnnotazioniPranzo = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.AnnotazioniCena = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.InserisciArticoliDelPranzo = New System.Windows.Forms.LinkLabel()
        Me.InserisciArticoliDelCena = New System.Windows.Forms.LinkLabel()
        Me.MenuStrip2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBoxPranzo.SuspendLayout()
        CType(Me.GrigliaPranzo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxCena.SuspendLayout()
        CType(Me.GrigliaCena, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBoxAnnotazioni.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBoxColazione.SuspendLayout()
        CType(Me.GrigliaColazione, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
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
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Chiudi, Me.SalvaMenu, Me.CancellaMenu, Me.Stampa})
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
        'SalvaMenu
        '
        Me.SalvaMenu.AutoSize = False
        Me.SalvaMenu.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SalvaMenu.ForeColor = System.Drawing.Color.Black
        Me.SalvaMenu.Image = CType(resources.GetObject("SalvaMenu.Image"), System.Drawing.Image)
        Me.SalvaMenu.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SalvaMenu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SalvaMenu.Name = "SalvaMenu"
        Me.SalvaMenu.Size = New System.Drawing.Size(80, 50)
        Me.SalvaMenu.Text = "Salva"
        Me.SalvaMenu.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SalvaMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CancellaMenu
        '
        Me.CancellaMenu.AutoSize = False
        Me.CancellaMenu.Enabled = False
        Me.CancellaMenu.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancellaMenu.ForeColor = System.Drawing.Color.Black
        Me.CancellaMenu.Image = CType(resources.GetObject("CancellaMenu.Image"), System.Drawing.Image)
        Me.CancellaMenu.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CancellaMenu.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CancellaMenu.Name = "CancellaMenu"
        Me.CancellaMenu.Size = New System.Drawing.Size(80, 50)
        Me.CancellaMenu.Text = "Cancella"
        Me.CancellaMenu.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CancellaMenu.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Stampa
        '
        Me.Stampa.AutoSize = False
        Me.Stampa.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ColazioneToolStripMenuItem, Me.PranzoCenaToolStripMenuItem})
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
        'ColazioneToolStripMenuItem
        '
        Me.ColazioneToolStripMenuItem.Name = "ColazioneToolStripMenuItem"
        Me.ColazioneToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.ColazioneToolStripMenuItem.Text = "Colazione"
        '
        'PranzoCenaToolStripMenuItem
        '
        Me.PranzoCenaToolStripMenuItem.Name = "PranzoCenaToolStripMenuItem"
        Me.PranzoCenaToolStripMenuItem.Size = New System.Drawing.Size(151, 22)
        Me.PranzoCenaToolStripMenuItem.Text = "Pranzo / Cena"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Indice)
        Me.GroupBox1.Controls.Add(Me.Indietro)
        Me.GroupBox1.Controls.Add(Me.Avanti)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.DataMenu)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(303, 56)
        Me.GroupBox1.TabIndex = 309
        Me.GroupBox1.TabStop = False
        '
        'Indice
        '
        Me.Indice.BackColor = System.Drawing.Color.Red
        Me.Indice.Location = New System.Drawing.Point(162, 30)
        Me.Indice.Name = "Indice"
        Me.Indice.Size = New System.Drawing.Size(30, 20)
        Me.Indice.TabIndex = 383
        Me.Indice.Visible = False
        '
        'Indietro
        '
        Me.Indietro.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Indietro.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Indietro.Location = New System.Drawing.Point(2, 26)
        Me.Indietro.Name = "Indietro"
        Me.Indietro.Size = New System.Drawing.Size(30, 27)
        Me.Indietro.TabIndex = 311
        Me.Indietro.TabStop = False
        Me.Indietro.Text = "«"
        Me.Indietro.UseVisualStyleBackColor = True
        '
        'Avanti
        '
        Me.Avanti.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Avanti.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Avanti.Location = New System.Drawing.Point(271, 26)
        Me.Avanti.Name = "Avanti"
        Me.Avanti.Size = New System.Drawing.Size(30, 27)
        Me.Avanti.TabIndex = 310
        Me.Avanti.TabStop = False
        Me.Avanti.Text = "»"
        Me.Avanti.UseVisualStyleBackColor = True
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
        Me.Label1.Size = New System.Drawing.Size(297, 16)
        Me.Label1.TabIndex = 275
        Me.Label1.Text = "Menù del giorno ..."
        '
        'DataMenu
        '
        Me.DataMenu.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataMenu.Location = New System.Drawing.Point(32, 27)
        Me.DataMenu.Name = "DataMenu"
        Me.DataMenu.Size = New System.Drawing.Size(239, 25)
        Me.DataMenu.TabIndex = 1
        Me.DataMenu.TabStop = False
        '
        'GroupBoxPranzo
        '
        Me.GroupBoxPranzo.Controls.Add(Me.InserisciArticoliDelPranzo)
        Me.GroupBoxPranzo.Controls.Add(Me.AggiungiAPranzo)
        Me.GroupBoxPranzo.Controls.Add(Me.PulsantePerImmagine)
        Me.GroupBoxPranzo.Controls.Add(Me.GrigliaPranzo)
        Me.GroupBoxPranzo.Controls.Add(Me.Label2)
        Me.GroupBoxPranzo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxPranzo.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.GroupBoxPranzo.Location = New System.Drawing.Point(405, 263)
        Me.GroupBoxPranzo.Name = "GroupBoxPranzo"
        Me.GroupBoxPranzo.Size = New System.Drawing.Size(500, 210)
        Me.GroupBoxPranzo.TabIndex = 378
        Me.GroupBoxPranzo.TabStop = False
        '
        'AggiungiAPranzo
        '
        Me.AggiungiAPranzo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AggiungiAPranzo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AggiungiAPranzo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AggiungiAPranzo.ForeColor = System.Drawing.Color.Black
        Me.AggiungiAPranzo.Image = CType(resources.GetObject("AggiungiAPranzo.Image"), System.Drawing.Image)
        Me.AggiungiAPranzo.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AggiungiAPranzo.Location = New System.Drawing.Point(3, 28)
        Me.AggiungiAPranzo.Name = "AggiungiAPranzo"
        Me.AggiungiAPranzo.Size = New System.Drawing.Size(494, 34)
        Me.AggiungiAPranzo.TabIndex = 312
        Me.AggiungiAPranzo.TabStop = False
        Me.AggiungiAPranzo.Text = "Aggiungi articolo"
        Me.AggiungiAPranzo.UseVisualStyleBackColor = True
        '
        'PulsantePerImmagine
        '
        Me.PulsantePerImmagine.Image = CType(resources.GetObject("PulsantePerImmagine.Image"), System.Drawing.Image)
        Me.PulsantePerImmagine.Location = New System.Drawing.Point(208, 69)
        Me.PulsantePerImmagine.Name = "PulsantePerImmagine"
        Me.PulsantePerImmagine.Size = New System.Drawing.Size(33, 27)
        Me.PulsantePerImmagine.TabIndex = 286
        Me.PulsantePerImmagine.UseVisualStyleBackColor = True
        Me.PulsantePerImmagine.Visible = False
        '
        'GrigliaPranzo
        '
        Me.GrigliaPranzo.AllowUserToAddRows = False
        Me.GrigliaPranzo.AllowUserToDeleteRows = False
        Me.GrigliaPranzo.AllowUserToResizeColumns = False
        Me.GrigliaPranzo.AllowUserToResizeRows = False
        Me.GrigliaPranzo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrigliaPranzo.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.GrigliaPranzo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GrigliaPranzo.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrigliaPranzo.ColumnHeadersVisible = False
        Me.GrigliaPranzo.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrigliaPranzo.GridColor = System.Drawing.Color.Gainsboro
        Me.GrigliaPranzo.Location = New System.Drawing.Point(4, 63)
        Me.GrigliaPranzo.Name = "GrigliaPranzo"
        Me.GrigliaPranzo.RowHeadersVisible = False
        Me.GrigliaPranzo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrigliaPranzo.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrigliaPranzo.Size = New System.Drawing.Size(492, 142)
        Me.GrigliaPranzo.TabIndex = 278
        Me.GrigliaPranzo.TabStop = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(3, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(494, 16)
        Me.Label2.TabIndex = 263
        Me.Label2.Text = "Pranzo"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBoxCena
        '
        Me.GroupBoxCena.Controls.Add(Me.InserisciArticoliDelCena)
        Me.GroupBoxCena.Controls.Add(Me.AggiungiACena)
        Me.GroupBoxCena.Controls.Add(Me.GrigliaCena)
        Me.GroupBoxCena.Controls.Add(Me.Label3)
        Me.GroupBoxCena.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxCena.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.GroupBoxCena.Location = New System.Drawing.Point(405, 470)
        Me.GroupBoxCena.Name = "GroupBoxCena"
        Me.GroupBoxCena.Size = New System.Drawing.Size(500, 210)
        Me.GroupBoxCena.TabIndex = 379
        Me.GroupBoxCena.TabStop = False
        '
        'AggiungiACena
        '
        Me.AggiungiACena.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AggiungiACena.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AggiungiACena.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AggiungiACena.ForeColor = System.Drawing.Color.Black
        Me.AggiungiACena.Image = CType(resources.GetObject("AggiungiACena.Image"), System.Drawing.Image)
        Me.AggiungiACena.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AggiungiACena.Location = New System.Drawing.Point(3, 28)
        Me.AggiungiACena.Name = "AggiungiACena"
        Me.AggiungiACena.Size = New System.Drawing.Size(494, 34)
        Me.AggiungiACena.TabIndex = 312
        Me.AggiungiACena.TabStop = False
        Me.AggiungiACena.Text = "Aggiungi articolo"
        Me.AggiungiACena.UseVisualStyleBackColor = True
        '
        'GrigliaCena
        '
        Me.GrigliaCena.AllowUserToAddRows = False
        Me.GrigliaCena.AllowUserToDeleteRows = False
        Me.GrigliaCena.AllowUserToResizeColumns = False
        Me.GrigliaCena.AllowUserToResizeRows = False
        Me.GrigliaCena.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrigliaCena.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.GrigliaCena.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GrigliaCena.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrigliaCena.ColumnHeadersVisible = False
        Me.GrigliaCena.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrigliaCena.GridColor = System.Drawing.Color.Gainsboro
        Me.GrigliaCena.Location = New System.Drawing.Point(4, 63)
        Me.GrigliaCena.Name = "GrigliaCena"
        Me.GrigliaCena.RowHeadersVisible = False
        Me.GrigliaCena.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrigliaCena.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrigliaCena.Size = New System.Drawing.Size(492, 142)
        Me.GrigliaCena.TabIndex = 278
        Me.GrigliaCena.TabStop = False
        '
        'Label3
        '
        Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label3.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(3, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(494, 16)
        Me.Label3.TabIndex = 263
        Me.Label3.Text = "Cena"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBoxAnnotazioni
        '
        Me.GroupBoxAnnotazioni.Controls.Add(Me.Annotazioni)
        Me.GroupBoxAnnotazioni.Controls.Add(Me.Label5)
        Me.GroupBoxAnnotazioni.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxAnnotazioni.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.GroupBoxAnnotazioni.Location = New System.Drawing.Point(4, 109)
        Me.GroupBoxAnnotazioni.Name = "GroupBoxAnnotazioni"
        Me.GroupBoxAnnotazioni.Size = New System.Drawing.Size(395, 156)
        Me.GroupBoxAnnotazioni.TabIndex = 382
        Me.GroupBoxAnnotazioni.TabStop = False
        '
        'Annotazioni
        '
        Me.Annotazioni.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Annotazioni.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Annotazioni.Location = New System.Drawing.Point(3, 28)
        Me.Annotazioni.MaxLength = 255
        Me.Annotazioni.Multiline = True
        Me.Annotazioni.Name = "Annotazioni"
        Me.Annotazioni.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Annotazioni.Size = New System.Drawing.Size(389, 124)
        Me.Annotazioni.TabIndex = 264
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(3, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(389, 16)
        Me.Label5.TabIndex = 263
        Me.Label5.Text = "Annotazioni interne"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelMenuTitolo
        '
        Me.LabelMenuTitolo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelMenuTitolo.AutoSize = True
        Me.LabelMenuTitolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.LabelMenuTitolo.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMenuTitolo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LabelMenuTitolo.Location = New System.Drawing.Point(663, 3)
        Me.LabelMenuTitolo.Name = "LabelMenuTitolo"
        Me.LabelMenuTitolo.Size = New System.Drawing.Size(183, 43)
        Me.LabelMenuTitolo.TabIndex = 383
        Me.LabelMenuTitolo.Text = "» menù ..."
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Stato)
        Me.GroupBox2.Controls.Add(Me.LabelStato)
        Me.GroupBox2.Location = New System.Drawing.Point(310, 56)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(89, 56)
        Me.GroupBox2.TabIndex = 384
        Me.GroupBox2.TabStop = False
        '
        'Stato
        '
        Me.Stato.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Stato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Stato.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stato.FormattingEnabled = True
        Me.Stato.Items.AddRange(New Object() {"Offline", "Online"})
        Me.Stato.Location = New System.Drawing.Point(3, 27)
        Me.Stato.Name = "Stato"
        Me.Stato.Size = New System.Drawing.Size(83, 25)
        Me.Stato.TabIndex = 276
        Me.Stato.TabStop = False
        '
        'LabelStato
        '
        Me.LabelStato.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelStato.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LabelStato.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStato.ForeColor = System.Drawing.Color.Gray
        Me.LabelStato.Location = New System.Drawing.Point(3, 9)
        Me.LabelStato.Name = "LabelStato"
        Me.LabelStato.Size = New System.Drawing.Size(83, 16)
        Me.LabelStato.TabIndex = 275
        Me.LabelStato.Text = "Stato"
        '
        'GroupBoxColazione
        '
        Me.GroupBoxColazione.Controls.Add(Me.InserisciArticoliDelColazione)
        Me.GroupBoxColazione.Controls.Add(Me.AggiungiAColazione)
        Me.GroupBoxColazione.Controls.Add(Me.GrigliaColazione)
        Me.GroupBoxColazione.Controls.Add(Me.Label4)
        Me.GroupBoxColazione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxColazione.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.GroupBoxColazione.Location = New System.Drawing.Point(405, 55)
        Me.GroupBoxColazione.Name = "GroupBoxColazione"
        Me.GroupBoxColazione.Size = New System.Drawing.Size(500, 210)
        Me.GroupBoxColazione.TabIndex = 385
        Me.GroupBoxColazione.TabStop = False
        '
        'InserisciArticoliDelColazione
        '
        Me.InserisciArticoliDelColazione.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InserisciArticoliDelColazione.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.InserisciArticoliDelColazione.DisabledLinkColor = System.Drawing.Color.White
        Me.InserisciArticoliDelColazione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InserisciArticoliDelColazione.ForeColor = System.Drawing.Color.White
        Me.InserisciArticoliDelColazione.LinkColor = System.Drawing.Color.White
        Me.InserisciArticoliDelColazione.Location = New System.Drawing.Point(308, 10)
        Me.InserisciArticoliDelColazione.Name = "InserisciArticoliDelColazione"
        Me.InserisciArticoliDelColazione.Size = New System.Drawing.Size(189, 16)
        Me.InserisciArticoliDelColazione.TabIndex = 313
        Me.InserisciArticoliDelColazione.TabStop = True
        Me.InserisciArticoliDelColazione.Text = "Inserisci articoli del ..."
        Me.InserisciArticoliDelColazione.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.InserisciArticoliDelColazione.VisitedLinkColor = System.Drawing.SystemColors.MenuHighlight
        '
        'AggiungiAColazione
        '
        Me.AggiungiAColazione.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AggiungiAColazione.Cursor = System.Windows.Forms.Cursors.Hand
        Me.AggiungiAColazione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AggiungiAColazione.ForeColor = System.Drawing.Color.Black
        Me.AggiungiAColazione.Image = CType(resources.GetObject("AggiungiAColazione.Image"), System.Drawing.Image)
        Me.AggiungiAColazione.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.AggiungiAColazione.Location = New System.Drawing.Point(3, 28)
        Me.AggiungiAColazione.Name = "AggiungiAColazione"
        Me.AggiungiAColazione.Size = New System.Drawing.Size(494, 34)
        Me.AggiungiAColazione.TabIndex = 312
        Me.AggiungiAColazione.TabStop = False
        Me.AggiungiAColazione.Text = "Aggiungi articolo"
        Me.AggiungiAColazione.UseVisualStyleBackColor = True
        '
        'GrigliaColazione
        '
        Me.GrigliaColazione.AllowUserToAddRows = False
        Me.GrigliaColazione.AllowUserToDeleteRows = False
        Me.GrigliaColazione.AllowUserToResizeColumns = False
        Me.GrigliaColazione.AllowUserToResizeRows = False
        Me.GrigliaColazione.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GrigliaColazione.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.GrigliaColazione.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.GrigliaColazione.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrigliaColazione.ColumnHeadersVisible = False
        Me.GrigliaColazione.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.GrigliaColazione.GridColor = System.Drawing.Color.Gainsboro
        Me.GrigliaColazione.Location = New System.Drawing.Point(4, 63)
        Me.GrigliaColazione.Name = "GrigliaColazione"
        Me.GrigliaColazione.RowHeadersVisible = False
        Me.GrigliaColazione.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.GrigliaColazione.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.GrigliaColazione.Size = New System.Drawing.Size(492, 142)
        Me.GrigliaColazione.TabIndex = 278
        Me.GrigliaColazione.TabStop = False
        '
        'Label4
        '
        Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label4.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(3, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(494, 16)
        Me.Label4.TabIndex = 263
        Me.Label4.Text = "Colazione"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.AnnotazioniPranzo)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.GroupBox3.Location = New System.Drawing.Point(4, 264)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(395, 209)
        Me.GroupBox3.TabIndex = 386
        Me.GroupBox3.TabStop = False
        '
        'AnnotazioniPranzo
        '
        Me.AnnotazioniPranzo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnnotazioniPranzo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnnotazioniPranzo.Location = New System.Drawing.Point(3, 28)
        Me.AnnotazioniPranzo.MaxLength = 255
        Me.AnnotazioniPranzo.Multiline = True
        Me.AnnotazioniPranzo.Name = "AnnotazioniPranzo"
        Me.AnnotazioniPranzo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.AnnotazioniPranzo.Size = New System.Drawing.Size(389, 177)
        Me.AnnotazioniPranzo.TabIndex = 264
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
        Me.Label6.Size = New System.Drawing.Size(389, 16)
        Me.Label6.TabIndex = 263
        Me.Label6.Text = "Annotazioni Pranzo »"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.AnnotazioniCena)
        Me.GroupBox4.Controls.Add(Me.Label7)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.GroupBox4.Location = New System.Drawing.Point(4, 470)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(395, 209)
        Me.GroupBox4.TabIndex = 387
        Me.GroupBox4.TabStop = False
        '
        'AnnotazioniCena
        '
        Me.AnnotazioniCena.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.AnnotazioniCena.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AnnotazioniCena.Location = New System.Drawing.Point(3, 28)
        Me.AnnotazioniCena.MaxLength = 255
        Me.AnnotazioniCena.Multiline = True
        Me.AnnotazioniCena.Name = "AnnotazioniCena"
        Me.AnnotazioniCena.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.AnnotazioniCena.Size = New System.Drawing.Size(389, 177)
        Me.AnnotazioniCena.TabIndex = 264
        '
        'Label7
        '
        Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label7.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(3, 10)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(389, 16)
        Me.Label7.TabIndex = 263
        Me.Label7.Text = "Annotazioni Cena »"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'InserisciArticoliDelPranzo
        '
        Me.InserisciArticoliDelPranzo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InserisciArticoliDelPranzo.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.InserisciArticoliDelPranzo.DisabledLinkColor = System.Drawing.Color.White
        Me.InserisciArticoliDelPranzo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InserisciArticoliDelPranzo.ForeColor = System.Drawing.Color.White
        Me.InserisciArticoliDelPranzo.LinkColor = System.Drawing.Color.White
        Me.InserisciArticoliDelPranzo.Location = New System.Drawing.Point(308, 10)
        Me.InserisciArticoliDelPranzo.Name = "InserisciArticoliDelPranzo"
        Me.InserisciArticoliDelPranzo.Size = New System.Drawing.Size(189, 16)
        Me.InserisciArticoliDelPranzo.TabIndex = 314
        Me.InserisciArticoliDelPranzo.TabStop = True
        Me.InserisciArticoliDelPranzo.Text = "Inserisci articoli del ..."
        Me.InserisciArticoliDelPranzo.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.InserisciArticoliDelPranzo.VisitedLinkColor = System.Drawing.SystemColors.MenuHighlight
        '
        'InserisciArticoliDelCena
        '
        Me.InserisciArticoliDelCena.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InserisciArticoliDelCena.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(111, Byte), Integer), CType(CType(184, Byte), Integer))
        Me.InserisciArticoliDelCena.DisabledLinkColor = System.Drawing.Color.White
        Me.InserisciArticoliDelCena.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InserisciArticoliDelCena.ForeColor = System.Drawing.Color.White
        Me.InserisciArticoliDelCena.LinkColor = System.Drawing.Color.White
        Me.InserisciArticoliDelCena.Location = New System.Drawing.Point(308, 10)
        Me.InserisciArticoliDelCena.Name = "InserisciArticoliDelCena"
        Me.InserisciArticoliDelCena.Size = New System.Drawing.Size(189, 16)
        Me.InserisciArticoliDelCena.TabIndex = 314
        Me.InserisciArticoliDelCena.TabStop = True
        Me.InserisciArticoliDelCena.Text = "Inserisci articoli del ..."
        Me.InserisciArticoliDelCena.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.InserisciArticoliDelCena.VisitedLinkColor = System.Drawing.SystemColors.MenuHighlight
        '
        'F_Menu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(910, 686)
        Me.Controls.Add(Me.LabelMenuTitolo)
        Me.Controls.Add(Me.ProgressBarMenu)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.GroupBoxColazione)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBoxPranzo)
        Me.Controls.Add(Me.GroupBoxCena)
        Me.Controls.Add(Me.GroupBoxAnnotazioni)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(926, 725)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(926, 725)
        Me.Name = "F_Menu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Menù"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBoxPranzo.ResumeLayout(False)
        CType(Me.GrigliaPranzo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxCena.ResumeLayout(False)
        CType(Me.GrigliaCena, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxAnnotazioni.ResumeLayout(False)
        Me.GroupBoxAnnotazioni.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBoxColazione.ResumeLayout(False)
        CType(Me.GrigliaColazione, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgressBarMenu As System.Windows.Forms.ProgressBar
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents Chiudi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancellaMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents DataMenu As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Indietro As System.Windows.Forms.Button
    Friend WithEvents Avanti As System.Windows.Forms.Button
    Friend WithEvents GroupBoxPranzo As System.Windows.Forms.GroupBox
    Friend WithEvents AggiungiAPranzo As System.Windows.Forms.Button
    Friend WithEvents PulsantePerImmagine As System.Windows.Forms.Button
    Friend WithEvents GrigliaPranzo As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents SalvaMenu As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBoxCena As System.Windows.Forms.GroupBox
    Friend WithEvents AggiungiACena As System.Windows.Forms.Button
    Friend WithEvents GrigliaCena As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxAnnotazioni As System.Windows.Forms.GroupBox
    Friend WithEvents Annotazioni As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Indice As System.Windows.Forms.TextBox
    Friend WithEvents Stampa As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelMenuTitolo As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelStato As System.Windows.Forms.Label
    Friend WithEvents Stato As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBoxColazione As System.Windows.Forms.GroupBox
    Friend WithEvents AggiungiAColazione As System.Windows.Forms.Button
    Friend WithEvents GrigliaColazione As System.Windows.Forms.DataGridView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents InserisciArticoliDelColazione As System.Windows.Forms.LinkLabel
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents AnnotazioniPranzo As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents AnnotazioniCena As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ColazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PranzoCenaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents InserisciArticoliDelPranzo As System.Windows.Forms.LinkLabel
    Friend WithEvents InserisciArticoliDelCena As System.Windows.Forms.LinkLabel
End Class
