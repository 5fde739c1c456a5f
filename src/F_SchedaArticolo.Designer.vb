<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_SchedaArticolo
    Inherits System.Windows.Forms.Form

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ProgressBarMenu = New ProgressBar()
        Me.MenuStrip2 = New MenuStrip()
        Me.Chiudi = New ToolStripMenuItem()
        Me.SalvaArticolo = New ToolStripMenuItem()
        Me.CancellaArticolo = New ToolStripMenuItem()
        Me.NuovoArticolo = New ToolStripMenuItem()
        Me.LabelMenuTitolo = New Label()
        Me.GroupBox1 = New GroupBox()
        Me.LabelCodiceDescrizione = New Label()
        Me.Codice = New TextBox()
        Me.Lingua = New ComboBox()
        Me.Attivo = New CheckBox()
        Me.Indice = New TextBox()
        Me.GroupBox3 = New GroupBox()
        Me.Label5 = New Label()
        Me.Descrizione = New TextBox()
        Me.GroupBoxCategoria = New GroupBox()
        Me.ConfiguraCategoria = New Button()
        Me.Categoria = New ComboBox()
        Me.Label11 = New Label()
        Me.GroupBoxTipologia = New GroupBox()
        Me.ConfiguraTipologia = New Button()
        Me.Tipologia = New ComboBox()
        Me.Label12 = New Label()
        Me.GroupBox4 = New GroupBox()
        Me.Label1 = New Label()
        Me.OrdinamentoNumerico = New TextBox()
        Me.GroupBox2 = New GroupBox()
        Me.Label4 = New Label()
        Me.Annotazioni = New TextBox()
        Me.GroupBoxIngredienti = New GroupBox()
        Me.Label3 = New Label()
        Me.AggiungiIngrediente = New Button()
        Me.GrigliaIngredienti = New DataGridView()
        Me.GroupBoxAllergeni = New GroupBox()
        Me.Label2 = New Label()
        Me.AggiungiAllergene = New Button()
        Me.GrigliaAllergeni = New DataGridView()
        Me.MenuStrip2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBoxCategoria.SuspendLayout()
        Me.GroupBoxTipologia.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBoxIngredienti.SuspendLayout()
        Me.GroupBoxAllergeni.SuspendLayout()
        CType(Me.GrigliaIngredienti, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.GrigliaAllergeni, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        Me.ProgressBarMenu.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.ProgressBarMenu.Location = New Point(-1, 51)
        Me.ProgressBarMenu.Size = New Size(912, 6)
        Me.ProgressBarMenu.Name = "ProgressBarMenu"
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.BackColor = Color.FromArgb(252, 252, 252)
        Me.MenuStrip2.Font = New Font("Arial", 9.0!, FontStyle.Regular)
        Me.MenuStrip2.Items.AddRange(New ToolStripItem() {Me.Chiudi, Me.SalvaArticolo, Me.CancellaArticolo, Me.NuovoArticolo})
        Me.MenuStrip2.Location = New Point(0, 0)
        Me.MenuStrip2.Size = New Size(910, 50)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.Chiudi.Alignment = ToolStripItemAlignment.Right
        Me.Chiudi.AutoSize = False
        Me.Chiudi.ForeColor = Color.Black
        Me.Chiudi.Size = New Size(60, 50)
        Me.Chiudi.Text = "Esci"
        Me.Chiudi.TextAlign = ContentAlignment.BottomCenter
        Me.Chiudi.Name = "Chiudi"
        Me.SalvaArticolo.AutoSize = False
        Me.SalvaArticolo.ForeColor = Color.Black
        Me.SalvaArticolo.Size = New Size(80, 50)
        Me.SalvaArticolo.Text = "Crea"
        Me.SalvaArticolo.TextAlign = ContentAlignment.BottomCenter
        Me.SalvaArticolo.Name = "SalvaArticolo"
        Me.CancellaArticolo.Enabled = False
        Me.CancellaArticolo.AutoSize = False
        Me.CancellaArticolo.ForeColor = Color.Black
        Me.CancellaArticolo.Size = New Size(80, 50)
        Me.CancellaArticolo.Text = "Cancella"
        Me.CancellaArticolo.TextAlign = ContentAlignment.BottomCenter
        Me.CancellaArticolo.Name = "CancellaArticolo"
        Me.NuovoArticolo.AutoSize = False
        Me.NuovoArticolo.ForeColor = Color.Black
        Me.NuovoArticolo.Size = New Size(80, 50)
        Me.NuovoArticolo.Text = "Nuovo"
        Me.NuovoArticolo.TextAlign = ContentAlignment.BottomCenter
        Me.NuovoArticolo.Name = "NuovoArticolo"
        Me.LabelMenuTitolo.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.LabelMenuTitolo.AutoSize = True
        Me.LabelMenuTitolo.BackColor = Color.FromArgb(252, 252, 252)
        Me.LabelMenuTitolo.Font = New Font("Arial", 27.75!, FontStyle.Italic)
        Me.LabelMenuTitolo.ForeColor = Color.FromArgb(240, 240, 240)
        Me.LabelMenuTitolo.Location = New Point(506, 3)
        Me.LabelMenuTitolo.Text = "» scheda articolo ..."
        Me.LabelMenuTitolo.Name = "LabelMenuTitolo"
        Me.GroupBox1.Font = New Font("Arial", 9.0!, FontStyle.Bold)
        Me.GroupBox1.Location = New Point(5, 56)
        Me.GroupBox1.Size = New Size(449, 57)
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Controls.Add(Me.Codice)
        Me.GroupBox1.Controls.Add(Me.Lingua)
        Me.GroupBox1.Controls.Add(Me.Attivo)
        Me.GroupBox1.Controls.Add(Me.Indice)
        Me.GroupBox1.Controls.Add(Me.LabelCodiceDescrizione)
        Me.LabelCodiceDescrizione.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.LabelCodiceDescrizione.BackColor = Color.FromArgb(230, 230, 230)
        Me.LabelCodiceDescrizione.ForeColor = Color.Gray
        Me.LabelCodiceDescrizione.Location = New Point(3, 10)
        Me.LabelCodiceDescrizione.Size = New Size(442, 17)
        Me.LabelCodiceDescrizione.Text = "Codice / Lingua"
        Me.LabelCodiceDescrizione.TextAlign = ContentAlignment.MiddleLeft
        Me.LabelCodiceDescrizione.Name = "LabelCodiceDescrizione"
        Me.Codice.BackColor = SystemColors.Info
        Me.Codice.Font = New Font("Arial", 9.0!, FontStyle.Regular)
        Me.Codice.Location = New Point(4, 29)
        Me.Codice.MaxLength = 50
        Me.Codice.Size = New Size(250, 21)
        Me.Codice.TabIndex = 0
        Me.Codice.Name = "Codice"
        Me.Lingua.Cursor = Cursors.Hand
        Me.Lingua.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Lingua.Location = New Point(260, 28)
        Me.Lingua.Size = New Size(100, 23)
        Me.Lingua.TabStop = False
        Me.Lingua.Name = "Lingua"
        Me.Lingua.Items.AddRange(New Object() {"Italiano", "Inglese", "Tedesco", "Francese"})
        Me.Attivo.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.Attivo.AutoSize = True
        Me.Attivo.CheckAlign = ContentAlignment.MiddleRight
        Me.Attivo.Checked = True
        Me.Attivo.CheckState = CheckState.Checked
        Me.Attivo.Cursor = Cursors.Hand
        Me.Attivo.ForeColor = Color.Green
        Me.Attivo.Location = New Point(366, 31)
        Me.Attivo.Size = New Size(76, 19)
        Me.Attivo.TabStop = False
        Me.Attivo.Text = "Attivo"
        Me.Attivo.TextAlign = ContentAlignment.MiddleRight
        Me.Attivo.Name = "Attivo"
        Me.Indice.Location = New Point(186, 10)
        Me.Indice.Size = New Size(30, 21)
        Me.Indice.Visible = False
        Me.Indice.Name = "Indice"
        Me.GroupBox3.Font = New Font("Arial", 9.0!, FontStyle.Bold)
        Me.GroupBox3.Location = New Point(5, 110)
        Me.GroupBox3.Size = New Size(449, 57)
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Controls.Add(Me.Descrizione)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.Label5.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.Label5.BackColor = Color.FromArgb(230, 230, 230)
        Me.Label5.ForeColor = Color.Gray
        Me.Label5.Location = New Point(3, 10)
        Me.Label5.Size = New Size(442, 17)
        Me.Label5.Text = "Descrizione"
        Me.Label5.TextAlign = ContentAlignment.MiddleLeft
        Me.Label5.Name = "Label5"
        Me.Descrizione.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.Descrizione.BackColor = SystemColors.Info
        Me.Descrizione.Font = New Font("Arial", 9.0!, FontStyle.Regular)
        Me.Descrizione.Location = New Point(4, 29)
        Me.Descrizione.MaxLength = 255
        Me.Descrizione.Size = New Size(441, 21)
        Me.Descrizione.TabIndex = 1
        Me.Descrizione.Name = "Descrizione"
        Me.GroupBoxCategoria.Font = New Font("Arial", 9.0!, FontStyle.Bold)
        Me.GroupBoxCategoria.Location = New Point(5, 164)
        Me.GroupBoxCategoria.Size = New Size(180, 56)
        Me.GroupBoxCategoria.TabStop = False
        Me.GroupBoxCategoria.Name = "GroupBoxCategoria"
        Me.GroupBoxCategoria.Controls.Add(Me.ConfiguraCategoria)
        Me.GroupBoxCategoria.Controls.Add(Me.Categoria)
        Me.GroupBoxCategoria.Controls.Add(Me.Label11)
        Me.ConfiguraCategoria.Cursor = Cursors.Hand
        Me.ConfiguraCategoria.Location = New Point(3, 27)
        Me.ConfiguraCategoria.Size = New Size(23, 25)
        Me.ConfiguraCategoria.TabStop = False
        Me.ConfiguraCategoria.Text = "..."
        Me.ConfiguraCategoria.UseVisualStyleBackColor = True
        Me.ConfiguraCategoria.Name = "ConfiguraCategoria"
        Me.Categoria.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.Categoria.BackColor = SystemColors.Info
        Me.Categoria.Cursor = Cursors.Hand
        Me.Categoria.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Categoria.Location = New Point(27, 28)
        Me.Categoria.Size = New Size(150, 23)
        Me.Categoria.TabIndex = 2
        Me.Categoria.Name = "Categoria"
        Me.Label11.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.Label11.BackColor = Color.FromArgb(230, 230, 230)
        Me.Label11.ForeColor = Color.Gray
        Me.Label11.Location = New Point(3, 10)
        Me.Label11.Size = New Size(174, 16)
        Me.Label11.Text = "Categoria"
        Me.Label11.TextAlign = ContentAlignment.MiddleLeft
        Me.Label11.Name = "Label11"
        Me.GroupBoxTipologia.Font = New Font("Arial", 9.0!, FontStyle.Bold)
        Me.GroupBoxTipologia.Location = New Point(188, 164)
        Me.GroupBoxTipologia.Size = New Size(180, 56)
        Me.GroupBoxTipologia.TabStop = False
        Me.GroupBoxTipologia.Name = "GroupBoxTipologia"
        Me.GroupBoxTipologia.Controls.Add(Me.ConfiguraTipologia)
        Me.GroupBoxTipologia.Controls.Add(Me.Tipologia)
        Me.GroupBoxTipologia.Controls.Add(Me.Label12)
        Me.ConfiguraTipologia.Cursor = Cursors.Hand
        Me.ConfiguraTipologia.Location = New Point(3, 27)
        Me.ConfiguraTipologia.Size = New Size(23, 25)
        Me.ConfiguraTipologia.TabStop = False
        Me.ConfiguraTipologia.Text = "..."
        Me.ConfiguraTipologia.UseVisualStyleBackColor = True
        Me.ConfiguraTipologia.Name = "ConfiguraTipologia"
        Me.Tipologia.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.Tipologia.BackColor = SystemColors.Info
        Me.Tipologia.Cursor = Cursors.Hand
        Me.Tipologia.DropDownStyle = ComboBoxStyle.DropDownList
        Me.Tipologia.Location = New Point(27, 28)
        Me.Tipologia.Size = New Size(150, 23)
        Me.Tipologia.TabIndex = 3
        Me.Tipologia.Name = "Tipologia"
        Me.Label12.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.Label12.BackColor = Color.FromArgb(230, 230, 230)
        Me.Label12.ForeColor = Color.Gray
        Me.Label12.Location = New Point(3, 10)
        Me.Label12.Size = New Size(174, 16)
        Me.Label12.Text = "Tipologia"
        Me.Label12.TextAlign = ContentAlignment.MiddleLeft
        Me.Label12.Name = "Label12"
        Me.GroupBox4.Font = New Font("Arial", 9.0!, FontStyle.Bold)
        Me.GroupBox4.Location = New Point(371, 164)
        Me.GroupBox4.Size = New Size(83, 56)
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Controls.Add(Me.OrdinamentoNumerico)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.Label1.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.Label1.BackColor = Color.FromArgb(230, 230, 230)
        Me.Label1.ForeColor = Color.Gray
        Me.Label1.Location = New Point(3, 10)
        Me.Label1.Size = New Size(77, 16)
        Me.Label1.Text = "Ordine"
        Me.Label1.TextAlign = ContentAlignment.MiddleLeft
        Me.Label1.Name = "Label1"
        Me.OrdinamentoNumerico.Font = New Font("Arial", 9.0!, FontStyle.Regular)
        Me.OrdinamentoNumerico.Location = New Point(4, 29)
        Me.OrdinamentoNumerico.MaxLength = 9
        Me.OrdinamentoNumerico.Size = New Size(75, 21)
        Me.OrdinamentoNumerico.TabIndex = 4
        Me.OrdinamentoNumerico.TextAlign = HorizontalAlignment.Right
        Me.OrdinamentoNumerico.Name = "OrdinamentoNumerico"
        Me.GroupBox2.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.GroupBox2.Font = New Font("Arial", 9.0!, FontStyle.Bold)
        Me.GroupBox2.Location = New Point(5, 218)
        Me.GroupBox2.Size = New Size(449, 464)
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Controls.Add(Me.Annotazioni)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.Label4.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.Label4.BackColor = Color.FromArgb(230, 230, 230)
        Me.Label4.ForeColor = Color.Gray
        Me.Label4.Location = New Point(3, 10)
        Me.Label4.Size = New Size(443, 16)
        Me.Label4.Text = "Annotazioni"
        Me.Label4.TextAlign = ContentAlignment.MiddleLeft
        Me.Label4.Name = "Label4"
        Me.Annotazioni.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.Annotazioni.Font = New Font("Arial", 9.0!, FontStyle.Regular)
        Me.Annotazioni.Location = New Point(6, 28)
        Me.Annotazioni.Multiline = True
        Me.Annotazioni.ScrollBars = ScrollBars.Vertical
        Me.Annotazioni.Size = New Size(440, 431)
        Me.Annotazioni.TabIndex = 5
        Me.Annotazioni.Name = "Annotazioni"
        Me.GroupBoxIngredienti.Font = New Font("Arial", 9.0!, FontStyle.Bold)
        Me.GroupBoxIngredienti.Location = New Point(460, 56)
        Me.GroupBoxIngredienti.Size = New Size(444, 312)
        Me.GroupBoxIngredienti.TabStop = False
        Me.GroupBoxIngredienti.Name = "GroupBoxIngredienti"
        Me.GroupBoxIngredienti.Controls.Add(Me.AggiungiIngrediente)
        Me.GroupBoxIngredienti.Controls.Add(Me.GrigliaIngredienti)
        Me.GroupBoxIngredienti.Controls.Add(Me.Label3)
        Me.Label3.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.Label3.BackColor = Color.FromArgb(230, 230, 230)
        Me.Label3.ForeColor = Color.Gray
        Me.Label3.Location = New Point(3, 10)
        Me.Label3.Size = New Size(410, 24)
        Me.Label3.Text = "Ingredienti"
        Me.Label3.TextAlign = ContentAlignment.MiddleLeft
        Me.Label3.Name = "Label3"
        Me.AggiungiIngrediente.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.AggiungiIngrediente.Cursor = Cursors.Hand
        Me.AggiungiIngrediente.Location = New Point(415, 9)
        Me.AggiungiIngrediente.Size = New Size(25, 25)
        Me.AggiungiIngrediente.TabStop = False
        Me.AggiungiIngrediente.Text = "+"
        Me.AggiungiIngrediente.UseVisualStyleBackColor = True
        Me.AggiungiIngrediente.Name = "AggiungiIngrediente"
        Me.GrigliaIngredienti.AllowUserToAddRows = False
        Me.GrigliaIngredienti.AllowUserToDeleteRows = False
        Me.GrigliaIngredienti.AllowUserToResizeColumns = False
        Me.GrigliaIngredienti.AllowUserToResizeRows = False
        Me.GrigliaIngredienti.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.GrigliaIngredienti.BackgroundColor = Color.WhiteSmoke
        Me.GrigliaIngredienti.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrigliaIngredienti.GridColor = Color.Gainsboro
        Me.GrigliaIngredienti.Location = New Point(4, 37)
        Me.GrigliaIngredienti.MultiSelect = False
        Me.GrigliaIngredienti.RowHeadersVisible = False
        Me.GrigliaIngredienti.Size = New Size(436, 270)
        Me.GrigliaIngredienti.TabStop = False
        Me.GrigliaIngredienti.Name = "GrigliaIngredienti"
        Me.GroupBoxAllergeni.Font = New Font("Arial", 9.0!, FontStyle.Bold)
        Me.GroupBoxAllergeni.Location = New Point(460, 370)
        Me.GroupBoxAllergeni.Size = New Size(444, 312)
        Me.GroupBoxAllergeni.TabStop = False
        Me.GroupBoxAllergeni.Name = "GroupBoxAllergeni"
        Me.GroupBoxAllergeni.Controls.Add(Me.AggiungiAllergene)
        Me.GroupBoxAllergeni.Controls.Add(Me.GrigliaAllergeni)
        Me.GroupBoxAllergeni.Controls.Add(Me.Label2)
        Me.Label2.Anchor = AnchorStyles.Top Or AnchorStyles.Left Or AnchorStyles.Right
        Me.Label2.BackColor = Color.FromArgb(230, 230, 230)
        Me.Label2.ForeColor = Color.Gray
        Me.Label2.Location = New Point(3, 10)
        Me.Label2.Size = New Size(410, 24)
        Me.Label2.Text = "Allergeni"
        Me.Label2.TextAlign = ContentAlignment.MiddleLeft
        Me.Label2.Name = "Label2"
        Me.AggiungiAllergene.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        Me.AggiungiAllergene.Cursor = Cursors.Hand
        Me.AggiungiAllergene.Location = New Point(415, 9)
        Me.AggiungiAllergene.Size = New Size(25, 25)
        Me.AggiungiAllergene.TabStop = False
        Me.AggiungiAllergene.Text = "+"
        Me.AggiungiAllergene.UseVisualStyleBackColor = True
        Me.AggiungiAllergene.Name = "AggiungiAllergene"
        Me.GrigliaAllergeni.AllowUserToAddRows = False
        Me.GrigliaAllergeni.AllowUserToDeleteRows = False
        Me.GrigliaAllergeni.AllowUserToResizeColumns = False
        Me.GrigliaAllergeni.AllowUserToResizeRows = False
        Me.GrigliaAllergeni.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        Me.GrigliaAllergeni.BackgroundColor = Color.WhiteSmoke
        Me.GrigliaAllergeni.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.GrigliaAllergeni.GridColor = Color.Gainsboro
        Me.GrigliaAllergeni.Location = New Point(4, 37)
        Me.GrigliaAllergeni.MultiSelect = False
        Me.GrigliaAllergeni.RowHeadersVisible = False
        Me.GrigliaAllergeni.Size = New Size(436, 270)
        Me.GrigliaAllergeni.TabStop = False
        Me.GrigliaAllergeni.Name = "GrigliaAllergeni"
        Me.AutoScaleDimensions = New SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = AutoScaleMode.Font
        Me.ClientSize = New Size(910, 686)
        Me.Controls.Add(Me.LabelMenuTitolo)
        Me.Controls.Add(Me.ProgressBarMenu)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBoxCategoria)
        Me.Controls.Add(Me.GroupBoxTipologia)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBoxIngredienti)
        Me.Controls.Add(Me.GroupBoxAllergeni)
        Me.MainMenuStrip = Me.MenuStrip2
        Me.MaximizeBox = False
        Me.MaximumSize = New Size(926, 725)
        Me.MinimizeBox = False
        Me.MinimumSize = New Size(926, 725)
        Me.Name = "F_SchedaArticolo"
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Scheda Articolo"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBoxCategoria.ResumeLayout(False)
        Me.GroupBoxCategoria.PerformLayout()
        Me.GroupBoxTipologia.ResumeLayout(False)
        Me.GroupBoxTipologia.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBoxIngredienti.ResumeLayout(False)
        Me.GroupBoxIngredienti.PerformLayout()
        Me.GroupBoxAllergeni.ResumeLayout(False)
        Me.GroupBoxAllergeni.PerformLayout()
        CType(Me.GrigliaIngredienti, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.GrigliaAllergeni, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgressBarMenu As ProgressBar
    Friend WithEvents MenuStrip2 As MenuStrip
    Friend WithEvents Chiudi As ToolStripMenuItem
    Friend WithEvents SalvaArticolo As ToolStripMenuItem
    Friend WithEvents CancellaArticolo As ToolStripMenuItem
    Friend WithEvents NuovoArticolo As ToolStripMenuItem
    Friend WithEvents LabelMenuTitolo As Label
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents LabelCodiceDescrizione As Label
    Friend WithEvents Codice As TextBox
    Friend WithEvents Lingua As ComboBox
    Friend WithEvents Attivo As CheckBox
    Friend WithEvents Indice As TextBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Descrizione As TextBox
    Friend WithEvents GroupBoxCategoria As GroupBox
    Friend WithEvents ConfiguraCategoria As Button
    Friend WithEvents Categoria As ComboBox
    Friend WithEvents Label11 As Label
    Friend WithEvents GroupBoxTipologia As GroupBox
    Friend WithEvents ConfiguraTipologia As Button
    Friend WithEvents Tipologia As ComboBox
    Friend WithEvents Label12 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents OrdinamentoNumerico As TextBox
    Friend WithEvents GroupBox2 As GroupBox
    Friend WithEvents Label4 As Label
    Friend WithEvents Annotazioni As TextBox
    Friend WithEvents GroupBoxIngredienti As GroupBox
    Friend WithEvents Label3 As Label
    Friend WithEvents AggiungiIngrediente As Button
    Friend WithEvents GrigliaIngredienti As DataGridView
    Friend WithEvents GroupBoxAllergeni As GroupBox
    Friend WithEvents Label2 As Label
    Friend WithEvents AggiungiAllergene As Button
    Friend WithEvents GrigliaAllergeni As DataGridView
End Class
