<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_ListinoBevande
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_ListinoBevande))
        Me.ProgressBarMenu = New System.Windows.Forms.ProgressBar()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.Chiudi = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaArticolo = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancellaArticolo = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuovoArticolo = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelMenuTitolo = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Lingua = New System.Windows.Forms.ComboBox()
        Me.Attivo = New System.Windows.Forms.CheckBox()
        Me.Indice = New System.Windows.Forms.TextBox()
        Me.LabelCodiceDescrizione = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.NomeBevanda = New System.Windows.Forms.TextBox()
        Me.GroupBoxCategoria = New System.Windows.Forms.GroupBox()
        Me.ConfiguraCategoria = New System.Windows.Forms.Button()
        Me.Categoria = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Annotazioni = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.GroupBoxIngredienti = New System.Windows.Forms.GroupBox()
        Me.PulsantePerImmagine = New System.Windows.Forms.Button()
        Me.LabelStato = New System.Windows.Forms.Label()
        Me.Stato = New System.Windows.Forms.ComboBox()
        Me.Griglia = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Prezzo = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.NonVisualizzarePrezzi = New System.Windows.Forms.CheckBox()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.MenuStrip2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBoxCategoria.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBoxIngredienti.SuspendLayout()
        CType(Me.Griglia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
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
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Chiudi, Me.SalvaArticolo, Me.CancellaArticolo, Me.NuovoArticolo})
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
        'SalvaArticolo
        '
        Me.SalvaArticolo.AutoSize = False
        Me.SalvaArticolo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SalvaArticolo.ForeColor = System.Drawing.Color.Black
        Me.SalvaArticolo.Image = CType(resources.GetObject("SalvaArticolo.Image"), System.Drawing.Image)
        Me.SalvaArticolo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SalvaArticolo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SalvaArticolo.Name = "SalvaArticolo"
        Me.SalvaArticolo.Size = New System.Drawing.Size(80, 50)
        Me.SalvaArticolo.Text = "Crea"
        Me.SalvaArticolo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SalvaArticolo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CancellaArticolo
        '
        Me.CancellaArticolo.AutoSize = False
        Me.CancellaArticolo.Enabled = False
        Me.CancellaArticolo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancellaArticolo.ForeColor = System.Drawing.Color.Black
        Me.CancellaArticolo.Image = CType(resources.GetObject("CancellaArticolo.Image"), System.Drawing.Image)
        Me.CancellaArticolo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CancellaArticolo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CancellaArticolo.Name = "CancellaArticolo"
        Me.CancellaArticolo.Size = New System.Drawing.Size(80, 50)
        Me.CancellaArticolo.Text = "Cancella"
        Me.CancellaArticolo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CancellaArticolo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'NuovoArticolo
        '
        Me.NuovoArticolo.AutoSize = False
        Me.NuovoArticolo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NuovoArticolo.ForeColor = System.Drawing.Color.Black
        Me.NuovoArticolo.Image = CType(resources.GetObject("NuovoArticolo.Image"), System.Drawing.Image)
        Me.NuovoArticolo.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.NuovoArticolo.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NuovoArticolo.Name = "NuovoArticolo"
        Me.NuovoArticolo.Size = New System.Drawing.Size(80, 50)
        Me.NuovoArticolo.Text = "Nuovo"
        Me.NuovoArticolo.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.NuovoArticolo.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'LabelMenuTitolo
        '
        Me.LabelMenuTitolo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelMenuTitolo.AutoSize = True
        Me.LabelMenuTitolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.LabelMenuTitolo.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMenuTitolo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LabelMenuTitolo.Location = New System.Drawing.Point(506, 3)
        Me.LabelMenuTitolo.Name = "LabelMenuTitolo"
        Me.LabelMenuTitolo.Size = New System.Drawing.Size(340, 43)
        Me.LabelMenuTitolo.TabIndex = 385
        Me.LabelMenuTitolo.Text = "» listino bevande ..."
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Lingua)
        Me.GroupBox1.Controls.Add(Me.Attivo)
        Me.GroupBox1.Controls.Add(Me.Indice)
        Me.GroupBox1.Controls.Add(Me.LabelCodiceDescrizione)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(449, 57)
        Me.GroupBox1.TabIndex = 386
        Me.GroupBox1.TabStop = False
        '
        'Lingua
        '
        Me.Lingua.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Lingua.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Lingua.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Lingua.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Lingua.FormattingEnabled = True
        Me.Lingua.ItemHeight = 15
        Me.Lingua.Items.AddRange(New Object() {"Italiano", "Inglese", "Tedesco", "Francese"})
        Me.Lingua.Location = New System.Drawing.Point(4, 29)
        Me.Lingua.Name = "Lingua"
        Me.Lingua.Size = New System.Drawing.Size(91, 23)
        Me.Lingua.TabIndex = 278
        Me.Lingua.TabStop = False
        '
        'Attivo
        '
        Me.Attivo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Attivo.AutoSize = True
        Me.Attivo.BackColor = System.Drawing.SystemColors.Control
        Me.Attivo.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Attivo.Checked = True
        Me.Attivo.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Attivo.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Attivo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Attivo.ForeColor = System.Drawing.Color.Green
        Me.Attivo.Location = New System.Drawing.Point(383, 32)
        Me.Attivo.Name = "Attivo"
        Me.Attivo.Size = New System.Drawing.Size(59, 19)
        Me.Attivo.TabIndex = 270
        Me.Attivo.TabStop = False
        Me.Attivo.Text = "Attivo"
        Me.Attivo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Attivo.UseCompatibleTextRendering = True
        Me.Attivo.UseVisualStyleBackColor = False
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
        Me.LabelCodiceDescrizione.ForeColor = System.Drawing.Color.Gray
        Me.LabelCodiceDescrizione.Location = New System.Drawing.Point(3, 10)
        Me.LabelCodiceDescrizione.Name = "LabelCodiceDescrizione"
        Me.LabelCodiceDescrizione.Size = New System.Drawing.Size(442, 17)
        Me.LabelCodiceDescrizione.TabIndex = 269
        Me.LabelCodiceDescrizione.Text = "Lingua"
        Me.LabelCodiceDescrizione.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.NomeBevanda)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(5, 110)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(449, 57)
        Me.GroupBox3.TabIndex = 387
        Me.GroupBox3.TabStop = False
        '
        'Label5
        '
        Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label5.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.Location = New System.Drawing.Point(3, 10)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(442, 17)
        Me.Label5.TabIndex = 269
        Me.Label5.Text = "Nome Bevanda"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NomeBevanda
        '
        Me.NomeBevanda.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NomeBevanda.BackColor = System.Drawing.SystemColors.Info
        Me.NomeBevanda.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NomeBevanda.Location = New System.Drawing.Point(4, 29)
        Me.NomeBevanda.MaxLength = 255
        Me.NomeBevanda.Multiline = True
        Me.NomeBevanda.Name = "NomeBevanda"
        Me.NomeBevanda.Size = New System.Drawing.Size(441, 23)
        Me.NomeBevanda.TabIndex = 271
        '
        'GroupBoxCategoria
        '
        Me.GroupBoxCategoria.Controls.Add(Me.ConfiguraCategoria)
        Me.GroupBoxCategoria.Controls.Add(Me.Categoria)
        Me.GroupBoxCategoria.Controls.Add(Me.Label11)
        Me.GroupBoxCategoria.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxCategoria.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.GroupBoxCategoria.Location = New System.Drawing.Point(5, 164)
        Me.GroupBoxCategoria.Name = "GroupBoxCategoria"
        Me.GroupBoxCategoria.Size = New System.Drawing.Size(353, 56)
        Me.GroupBoxCategoria.TabIndex = 388
        Me.GroupBoxCategoria.TabStop = False
        '
        'ConfiguraCategoria
        '
        Me.ConfiguraCategoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ConfiguraCategoria.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfiguraCategoria.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ConfiguraCategoria.Image = CType(resources.GetObject("ConfiguraCategoria.Image"), System.Drawing.Image)
        Me.ConfiguraCategoria.Location = New System.Drawing.Point(3, 27)
        Me.ConfiguraCategoria.Name = "ConfiguraCategoria"
        Me.ConfiguraCategoria.Size = New System.Drawing.Size(23, 25)
        Me.ConfiguraCategoria.TabIndex = 283
        Me.ConfiguraCategoria.TabStop = False
        Me.ConfiguraCategoria.UseVisualStyleBackColor = True
        '
        'Categoria
        '
        Me.Categoria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Categoria.BackColor = System.Drawing.SystemColors.Info
        Me.Categoria.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Categoria.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Categoria.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Categoria.FormattingEnabled = True
        Me.Categoria.Location = New System.Drawing.Point(27, 28)
        Me.Categoria.MaxLength = 255
        Me.Categoria.Name = "Categoria"
        Me.Categoria.Size = New System.Drawing.Size(323, 23)
        Me.Categoria.TabIndex = 277
        '
        'Label11
        '
        Me.Label11.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label11.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(3, 10)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(347, 16)
        Me.Label11.TabIndex = 263
        Me.Label11.Text = "Categoria"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Annotazioni)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.GroupBox2.Location = New System.Drawing.Point(5, 218)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(449, 464)
        Me.GroupBox2.TabIndex = 390
        Me.GroupBox2.TabStop = False
        '
        'Annotazioni
        '
        Me.Annotazioni.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Annotazioni.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Annotazioni.Location = New System.Drawing.Point(6, 28)
        Me.Annotazioni.Multiline = True
        Me.Annotazioni.Name = "Annotazioni"
        Me.Annotazioni.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Annotazioni.Size = New System.Drawing.Size(440, 431)
        Me.Annotazioni.TabIndex = 264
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
        Me.Label4.Size = New System.Drawing.Size(443, 16)
        Me.Label4.TabIndex = 263
        Me.Label4.Text = "Annotazioni / Descrizione Bevanda"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBoxIngredienti
        '
        Me.GroupBoxIngredienti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxIngredienti.Controls.Add(Me.PulsantePerImmagine)
        Me.GroupBoxIngredienti.Controls.Add(Me.LabelStato)
        Me.GroupBoxIngredienti.Controls.Add(Me.Stato)
        Me.GroupBoxIngredienti.Controls.Add(Me.Griglia)
        Me.GroupBoxIngredienti.Controls.Add(Me.Label3)
        Me.GroupBoxIngredienti.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxIngredienti.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.GroupBoxIngredienti.Location = New System.Drawing.Point(460, 56)
        Me.GroupBoxIngredienti.Name = "GroupBoxIngredienti"
        Me.GroupBoxIngredienti.Size = New System.Drawing.Size(444, 598)
        Me.GroupBoxIngredienti.TabIndex = 391
        Me.GroupBoxIngredienti.TabStop = False
        '
        'PulsantePerImmagine
        '
        Me.PulsantePerImmagine.Image = CType(resources.GetObject("PulsantePerImmagine.Image"), System.Drawing.Image)
        Me.PulsantePerImmagine.Location = New System.Drawing.Point(206, 300)
        Me.PulsantePerImmagine.Name = "PulsantePerImmagine"
        Me.PulsantePerImmagine.Size = New System.Drawing.Size(33, 27)
        Me.PulsantePerImmagine.TabIndex = 286
        Me.PulsantePerImmagine.UseVisualStyleBackColor = True
        Me.PulsantePerImmagine.Visible = False
        '
        'LabelStato
        '
        Me.LabelStato.AutoSize = True
        Me.LabelStato.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LabelStato.ForeColor = System.Drawing.Color.Gray
        Me.LabelStato.Location = New System.Drawing.Point(314, 14)
        Me.LabelStato.Name = "LabelStato"
        Me.LabelStato.Size = New System.Drawing.Size(40, 15)
        Me.LabelStato.TabIndex = 279
        Me.LabelStato.Text = "Stato:"
        '
        'Stato
        '
        Me.Stato.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Stato.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Stato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Stato.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Stato.FormattingEnabled = True
        Me.Stato.Items.AddRange(New Object() {"Offline", "Online"})
        Me.Stato.Location = New System.Drawing.Point(357, 10)
        Me.Stato.Name = "Stato"
        Me.Stato.Size = New System.Drawing.Size(83, 24)
        Me.Stato.TabIndex = 276
        Me.Stato.TabStop = False
        '
        'Griglia
        '
        Me.Griglia.AllowUserToAddRows = False
        Me.Griglia.AllowUserToDeleteRows = False
        Me.Griglia.AllowUserToResizeColumns = False
        Me.Griglia.AllowUserToResizeRows = False
        Me.Griglia.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Griglia.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.Griglia.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Griglia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Griglia.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Griglia.GridColor = System.Drawing.Color.Gainsboro
        Me.Griglia.Location = New System.Drawing.Point(4, 37)
        Me.Griglia.MultiSelect = False
        Me.Griglia.Name = "Griglia"
        Me.Griglia.RowHeadersVisible = False
        Me.Griglia.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Griglia.Size = New System.Drawing.Size(436, 556)
        Me.Griglia.TabIndex = 278
        Me.Griglia.TabStop = False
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
        Me.Label3.Size = New System.Drawing.Size(352, 24)
        Me.Label3.TabIndex = 263
        Me.Label3.Text = "Listino Prezzi"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Prezzo)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.GroupBox4.Location = New System.Drawing.Point(360, 164)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(94, 56)
        Me.GroupBox4.TabIndex = 392
        Me.GroupBox4.TabStop = False
        '
        'Prezzo
        '
        Me.Prezzo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Prezzo.BackColor = System.Drawing.Color.White
        Me.Prezzo.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Prezzo.Location = New System.Drawing.Point(4, 29)
        Me.Prezzo.MaxLength = 20
        Me.Prezzo.Name = "Prezzo"
        Me.Prezzo.Size = New System.Drawing.Size(86, 21)
        Me.Prezzo.TabIndex = 264
        Me.Prezzo.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.Location = New System.Drawing.Point(3, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 16)
        Me.Label1.TabIndex = 263
        Me.Label1.Text = "Prezzo"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'NonVisualizzarePrezzi
        '
        Me.NonVisualizzarePrezzi.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NonVisualizzarePrezzi.AutoSize = True
        Me.NonVisualizzarePrezzi.BackColor = System.Drawing.SystemColors.Control
        Me.NonVisualizzarePrezzi.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.NonVisualizzarePrezzi.Cursor = System.Windows.Forms.Cursors.Hand
        Me.NonVisualizzarePrezzi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NonVisualizzarePrezzi.ForeColor = System.Drawing.Color.DimGray
        Me.NonVisualizzarePrezzi.Location = New System.Drawing.Point(230, 9)
        Me.NonVisualizzarePrezzi.Name = "NonVisualizzarePrezzi"
        Me.NonVisualizzarePrezzi.Size = New System.Drawing.Size(208, 19)
        Me.NonVisualizzarePrezzi.TabIndex = 393
        Me.NonVisualizzarePrezzi.TabStop = False
        Me.NonVisualizzarePrezzi.Text = "Non visualizzare i prezzi in App"
        Me.NonVisualizzarePrezzi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.NonVisualizzarePrezzi.UseCompatibleTextRendering = True
        Me.NonVisualizzarePrezzi.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.NonVisualizzarePrezzi)
        Me.GroupBox5.Location = New System.Drawing.Point(460, 651)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(444, 31)
        Me.GroupBox5.TabIndex = 394
        Me.GroupBox5.TabStop = False
        '
        'F_ListinoBevande
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(910, 686)
        Me.Controls.Add(Me.LabelMenuTitolo)
        Me.Controls.Add(Me.ProgressBarMenu)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBoxCategoria)
        Me.Controls.Add(Me.GroupBoxIngredienti)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox5)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(926, 725)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(926, 725)
        Me.Name = "F_ListinoBevande"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Listino Bevande"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBoxCategoria.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBoxIngredienti.ResumeLayout(False)
        Me.GroupBoxIngredienti.PerformLayout()
        CType(Me.Griglia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgressBarMenu As System.Windows.Forms.ProgressBar
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents Chiudi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvaArticolo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancellaArticolo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NuovoArticolo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelMenuTitolo As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Attivo As System.Windows.Forms.CheckBox
    Friend WithEvents Indice As System.Windows.Forms.TextBox
    Friend WithEvents LabelCodiceDescrizione As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Lingua As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents NomeBevanda As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxCategoria As System.Windows.Forms.GroupBox
    Friend WithEvents ConfiguraCategoria As System.Windows.Forms.Button
    Friend WithEvents Categoria As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Annotazioni As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents GroupBoxIngredienti As System.Windows.Forms.GroupBox
    Friend WithEvents Griglia As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Stato As System.Windows.Forms.ComboBox
    Friend WithEvents LabelStato As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Prezzo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents PulsantePerImmagine As System.Windows.Forms.Button
    Friend WithEvents NonVisualizzarePrezzi As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
End Class
