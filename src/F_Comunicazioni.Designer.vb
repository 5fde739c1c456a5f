<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Comunicazioni
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Comunicazioni))
        Me.ProgressBarMenu = New System.Windows.Forms.ProgressBar()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.Chiudi = New System.Windows.Forms.ToolStripMenuItem()
        Me.SalvaComunicazione = New System.Windows.Forms.ToolStripMenuItem()
        Me.CancellaComunicazione = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuovaComunicazione = New System.Windows.Forms.ToolStripMenuItem()
        Me.InviaNotificaPush = New System.Windows.Forms.ToolStripMenuItem()
        Me.Ospite = New System.Windows.Forms.ComboBox()
        Me.InEvidenza = New System.Windows.Forms.CheckBox()
        Me.Lingua = New System.Windows.Forms.ComboBox()
        Me.Attiva = New System.Windows.Forms.CheckBox()
        Me.Indice = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Oggetto = New System.Windows.Forms.TextBox()
        Me.GroupBoxIngredienti = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PulsantePerImmagine = New System.Windows.Forms.Button()
        Me.Griglia = New System.Windows.Forms.DataGridView()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Comunicazione = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.TipoComunicazioneOspite = New System.Windows.Forms.RadioButton()
        Me.TipoComunicazioneGenerale = New System.Windows.Forms.RadioButton()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.MenuStrip2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBoxIngredienti.SuspendLayout()
        CType(Me.Griglia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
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
        Me.ProgressBarMenu.TabIndex = 309
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.MenuStrip2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.MenuStrip2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Chiudi, Me.SalvaComunicazione, Me.CancellaComunicazione, Me.NuovaComunicazione, Me.InviaNotificaPush})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(910, 50)
        Me.MenuStrip2.TabIndex = 308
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
        'SalvaComunicazione
        '
        Me.SalvaComunicazione.AutoSize = False
        Me.SalvaComunicazione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SalvaComunicazione.ForeColor = System.Drawing.Color.Black
        Me.SalvaComunicazione.Image = CType(resources.GetObject("SalvaComunicazione.Image"), System.Drawing.Image)
        Me.SalvaComunicazione.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.SalvaComunicazione.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SalvaComunicazione.Name = "SalvaComunicazione"
        Me.SalvaComunicazione.Size = New System.Drawing.Size(80, 50)
        Me.SalvaComunicazione.Text = "Crea"
        Me.SalvaComunicazione.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.SalvaComunicazione.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'CancellaComunicazione
        '
        Me.CancellaComunicazione.AutoSize = False
        Me.CancellaComunicazione.Enabled = False
        Me.CancellaComunicazione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CancellaComunicazione.ForeColor = System.Drawing.Color.Black
        Me.CancellaComunicazione.Image = CType(resources.GetObject("CancellaComunicazione.Image"), System.Drawing.Image)
        Me.CancellaComunicazione.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CancellaComunicazione.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.CancellaComunicazione.Name = "CancellaComunicazione"
        Me.CancellaComunicazione.Size = New System.Drawing.Size(80, 50)
        Me.CancellaComunicazione.Text = "Cancella"
        Me.CancellaComunicazione.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.CancellaComunicazione.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'NuovaComunicazione
        '
        Me.NuovaComunicazione.AutoSize = False
        Me.NuovaComunicazione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NuovaComunicazione.ForeColor = System.Drawing.Color.Black
        Me.NuovaComunicazione.Image = CType(resources.GetObject("NuovaComunicazione.Image"), System.Drawing.Image)
        Me.NuovaComunicazione.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.NuovaComunicazione.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.NuovaComunicazione.Name = "NuovaComunicazione"
        Me.NuovaComunicazione.Size = New System.Drawing.Size(80, 50)
        Me.NuovaComunicazione.Text = "Nuova"
        Me.NuovaComunicazione.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.NuovaComunicazione.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'InviaNotificaPush
        '
        Me.InviaNotificaPush.AutoSize = False
        Me.InviaNotificaPush.Enabled = False
        Me.InviaNotificaPush.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InviaNotificaPush.ForeColor = System.Drawing.Color.Black
        Me.InviaNotificaPush.Image = CType(resources.GetObject("InviaNotificaPush.Image"), System.Drawing.Image)
        Me.InviaNotificaPush.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.InviaNotificaPush.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.InviaNotificaPush.Name = "InviaNotificaPush"
        Me.InviaNotificaPush.Size = New System.Drawing.Size(100, 50)
        Me.InviaNotificaPush.Text = "Invia Notifica"
        Me.InviaNotificaPush.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.InviaNotificaPush.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'Ospite
        '
        Me.Ospite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Ospite.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Ospite.Enabled = False
        Me.Ospite.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ospite.FormattingEnabled = True
        Me.Ospite.ItemHeight = 15
        Me.Ospite.Location = New System.Drawing.Point(212, 29)
        Me.Ospite.Name = "Ospite"
        Me.Ospite.Size = New System.Drawing.Size(233, 23)
        Me.Ospite.TabIndex = 280
        Me.Ospite.TabStop = False
        '
        'InEvidenza
        '
        Me.InEvidenza.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.InEvidenza.AutoSize = True
        Me.InEvidenza.BackColor = System.Drawing.SystemColors.Control
        Me.InEvidenza.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.InEvidenza.Cursor = System.Windows.Forms.Cursors.Hand
        Me.InEvidenza.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.InEvidenza.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.InEvidenza.Location = New System.Drawing.Point(19, 32)
        Me.InEvidenza.Name = "InEvidenza"
        Me.InEvidenza.Size = New System.Drawing.Size(92, 19)
        Me.InEvidenza.TabIndex = 279
        Me.InEvidenza.TabStop = False
        Me.InEvidenza.Text = "In Evidenza"
        Me.InEvidenza.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.InEvidenza.UseCompatibleTextRendering = True
        Me.InEvidenza.UseVisualStyleBackColor = False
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
        Me.Lingua.Size = New System.Drawing.Size(198, 23)
        Me.Lingua.TabIndex = 278
        Me.Lingua.TabStop = False
        '
        'Attiva
        '
        Me.Attiva.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Attiva.AutoSize = True
        Me.Attiva.BackColor = System.Drawing.SystemColors.Control
        Me.Attiva.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Attiva.Checked = True
        Me.Attiva.CheckState = System.Windows.Forms.CheckState.Checked
        Me.Attiva.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Attiva.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Attiva.ForeColor = System.Drawing.Color.Green
        Me.Attiva.Location = New System.Drawing.Point(171, 32)
        Me.Attiva.Name = "Attiva"
        Me.Attiva.Size = New System.Drawing.Size(58, 19)
        Me.Attiva.TabIndex = 270
        Me.Attiva.TabStop = False
        Me.Attiva.Text = "Attiva"
        Me.Attiva.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Attiva.UseCompatibleTextRendering = True
        Me.Attiva.UseVisualStyleBackColor = False
        '
        'Indice
        '
        Me.Indice.BackColor = System.Drawing.Color.Red
        Me.Indice.Location = New System.Drawing.Point(72, 43)
        Me.Indice.Name = "Indice"
        Me.Indice.Size = New System.Drawing.Size(30, 21)
        Me.Indice.TabIndex = 4
        Me.Indice.Visible = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Oggetto)
        Me.GroupBox3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.Location = New System.Drawing.Point(5, 168)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(449, 57)
        Me.GroupBox3.TabIndex = 393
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
        Me.Label5.Text = "Oggetto"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Oggetto
        '
        Me.Oggetto.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Oggetto.BackColor = System.Drawing.SystemColors.Info
        Me.Oggetto.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Oggetto.Location = New System.Drawing.Point(4, 29)
        Me.Oggetto.MaxLength = 255
        Me.Oggetto.Multiline = True
        Me.Oggetto.Name = "Oggetto"
        Me.Oggetto.Size = New System.Drawing.Size(441, 23)
        Me.Oggetto.TabIndex = 271
        '
        'GroupBoxIngredienti
        '
        Me.GroupBoxIngredienti.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxIngredienti.Controls.Add(Me.Label1)
        Me.GroupBoxIngredienti.Controls.Add(Me.PulsantePerImmagine)
        Me.GroupBoxIngredienti.Controls.Add(Me.Griglia)
        Me.GroupBoxIngredienti.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxIngredienti.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.GroupBoxIngredienti.Location = New System.Drawing.Point(460, 56)
        Me.GroupBoxIngredienti.Name = "GroupBoxIngredienti"
        Me.GroupBoxIngredienti.Size = New System.Drawing.Size(444, 626)
        Me.GroupBoxIngredienti.TabIndex = 395
        Me.GroupBoxIngredienti.TabStop = False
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
        Me.Label1.Size = New System.Drawing.Size(438, 17)
        Me.Label1.TabIndex = 287
        Me.Label1.Text = "Storico"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Griglia.Location = New System.Drawing.Point(4, 30)
        Me.Griglia.MultiSelect = False
        Me.Griglia.Name = "Griglia"
        Me.Griglia.RowHeadersVisible = False
        Me.Griglia.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Griglia.Size = New System.Drawing.Size(436, 591)
        Me.Griglia.TabIndex = 278
        Me.Griglia.TabStop = False
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Indice)
        Me.GroupBox2.Controls.Add(Me.Comunicazione)
        Me.GroupBox2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.SystemColors.MenuHighlight
        Me.GroupBox2.Location = New System.Drawing.Point(5, 222)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(449, 460)
        Me.GroupBox2.TabIndex = 394
        Me.GroupBox2.TabStop = False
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
        Me.Label4.Text = "Comunicazione"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Comunicazione
        '
        Me.Comunicazione.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Comunicazione.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Comunicazione.Location = New System.Drawing.Point(6, 28)
        Me.Comunicazione.Multiline = True
        Me.Comunicazione.Name = "Comunicazione"
        Me.Comunicazione.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Comunicazione.Size = New System.Drawing.Size(440, 427)
        Me.Comunicazione.TabIndex = 264
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Lingua)
        Me.GroupBox4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox4.Location = New System.Drawing.Point(5, 112)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(206, 57)
        Me.GroupBox4.TabIndex = 396
        Me.GroupBox4.TabStop = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(3, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(199, 17)
        Me.Label2.TabIndex = 269
        Me.Label2.Text = "Lingua"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.InEvidenza)
        Me.GroupBox6.Controls.Add(Me.Attiva)
        Me.GroupBox6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox6.Location = New System.Drawing.Point(217, 112)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(237, 57)
        Me.GroupBox6.TabIndex = 398
        Me.GroupBox6.TabStop = False
        '
        'Label6
        '
        Me.Label6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label6.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.Location = New System.Drawing.Point(3, 10)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(230, 17)
        Me.Label6.TabIndex = 269
        Me.Label6.Text = "Stato"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Ospite)
        Me.GroupBox5.Controls.Add(Me.TipoComunicazioneOspite)
        Me.GroupBox5.Controls.Add(Me.TipoComunicazioneGenerale)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox5.Location = New System.Drawing.Point(5, 56)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(449, 57)
        Me.GroupBox5.TabIndex = 399
        Me.GroupBox5.TabStop = False
        '
        'TipoComunicazioneOspite
        '
        Me.TipoComunicazioneOspite.AutoSize = True
        Me.TipoComunicazioneOspite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TipoComunicazioneOspite.Location = New System.Drawing.Point(87, 31)
        Me.TipoComunicazioneOspite.Name = "TipoComunicazioneOspite"
        Me.TipoComunicazioneOspite.Size = New System.Drawing.Size(128, 19)
        Me.TipoComunicazioneOspite.TabIndex = 271
        Me.TipoComunicazioneOspite.Text = "Per singolo ospite:"
        Me.TipoComunicazioneOspite.UseVisualStyleBackColor = True
        '
        'TipoComunicazioneGenerale
        '
        Me.TipoComunicazioneGenerale.AutoSize = True
        Me.TipoComunicazioneGenerale.Checked = True
        Me.TipoComunicazioneGenerale.Cursor = System.Windows.Forms.Cursors.Hand
        Me.TipoComunicazioneGenerale.Location = New System.Drawing.Point(6, 31)
        Me.TipoComunicazioneGenerale.Name = "TipoComunicazioneGenerale"
        Me.TipoComunicazioneGenerale.Size = New System.Drawing.Size(76, 19)
        Me.TipoComunicazioneGenerale.TabIndex = 270
        Me.TipoComunicazioneGenerale.TabStop = True
        Me.TipoComunicazioneGenerale.Text = "Generale"
        Me.TipoComunicazioneGenerale.UseVisualStyleBackColor = True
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
        Me.Label3.Size = New System.Drawing.Size(442, 17)
        Me.Label3.TabIndex = 269
        Me.Label3.Text = "Tipo Comunicazione"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'F_Comunicazioni
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(910, 686)
        Me.Controls.Add(Me.GroupBox5)
        Me.Controls.Add(Me.GroupBoxIngredienti)
        Me.Controls.Add(Me.ProgressBarMenu)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(926, 725)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(926, 725)
        Me.Name = "F_Comunicazioni"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Comunicazioni"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBoxIngredienti.ResumeLayout(False)
        CType(Me.Griglia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ProgressBarMenu As System.Windows.Forms.ProgressBar
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents Chiudi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvaComunicazione As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancellaComunicazione As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NuovaComunicazione As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Lingua As System.Windows.Forms.ComboBox
    Friend WithEvents Attiva As System.Windows.Forms.CheckBox
    Friend WithEvents Indice As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Oggetto As System.Windows.Forms.TextBox
    Friend WithEvents GroupBoxIngredienti As System.Windows.Forms.GroupBox
    Friend WithEvents PulsantePerImmagine As System.Windows.Forms.Button
    Friend WithEvents Griglia As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Comunicazione As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents InEvidenza As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Ospite As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents InviaNotificaPush As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents TipoComunicazioneOspite As System.Windows.Forms.RadioButton
    Friend WithEvents TipoComunicazioneGenerale As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
End Class
