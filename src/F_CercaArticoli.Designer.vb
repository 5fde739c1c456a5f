<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_CercaArticoli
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_CercaArticoli))
        Me.GroupBoxCampoRicerca = New System.Windows.Forms.GroupBox
        Me.CategoriaRic = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.CampoRicerca = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Tipologia = New System.Windows.Forms.TextBox
        Me.Categoria = New System.Windows.Forms.TextBox
        Me.Descrizione = New System.Windows.Forms.TextBox
        Me.Codice = New System.Windows.Forms.TextBox
        Me.Indice = New System.Windows.Forms.TextBox
        Me.Griglia = New System.Windows.Forms.DataGridView
        Me.LabelVisualizzati = New System.Windows.Forms.Label
        Me.GroupBoxCampoRicerca.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Griglia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBoxCampoRicerca
        '
        Me.GroupBoxCampoRicerca.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBoxCampoRicerca.Controls.Add(Me.LabelVisualizzati)
        Me.GroupBoxCampoRicerca.Controls.Add(Me.CategoriaRic)
        Me.GroupBoxCampoRicerca.Controls.Add(Me.Label2)
        Me.GroupBoxCampoRicerca.Controls.Add(Me.CampoRicerca)
        Me.GroupBoxCampoRicerca.Location = New System.Drawing.Point(4, -2)
        Me.GroupBoxCampoRicerca.Name = "GroupBoxCampoRicerca"
        Me.GroupBoxCampoRicerca.Size = New System.Drawing.Size(451, 55)
        Me.GroupBoxCampoRicerca.TabIndex = 2
        Me.GroupBoxCampoRicerca.TabStop = False
        '
        'CategoriaRic
        '
        Me.CategoriaRic.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CategoriaRic.Cursor = System.Windows.Forms.Cursors.Hand
        Me.CategoriaRic.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CategoriaRic.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CategoriaRic.FormattingEnabled = True
        Me.CategoriaRic.Location = New System.Drawing.Point(296, 27)
        Me.CategoriaRic.Name = "CategoriaRic"
        Me.CategoriaRic.Size = New System.Drawing.Size(152, 23)
        Me.CategoriaRic.TabIndex = 278
        Me.CategoriaRic.TabStop = False
        '
        'Label2
        '
        Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label2.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.Location = New System.Drawing.Point(3, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(445, 16)
        Me.Label2.TabIndex = 152
        Me.Label2.Text = "Ricerca per Codice / Descrizione"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CampoRicerca
        '
        Me.CampoRicerca.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.CampoRicerca.BackColor = System.Drawing.Color.White
        Me.CampoRicerca.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CampoRicerca.Location = New System.Drawing.Point(3, 28)
        Me.CampoRicerca.Name = "CampoRicerca"
        Me.CampoRicerca.Size = New System.Drawing.Size(291, 21)
        Me.CampoRicerca.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Tipologia)
        Me.GroupBox1.Controls.Add(Me.Categoria)
        Me.GroupBox1.Controls.Add(Me.Descrizione)
        Me.GroupBox1.Controls.Add(Me.Codice)
        Me.GroupBox1.Controls.Add(Me.Indice)
        Me.GroupBox1.Controls.Add(Me.Griglia)
        Me.GroupBox1.Location = New System.Drawing.Point(4, 49)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(451, 412)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        '
        'Tipologia
        '
        Me.Tipologia.Location = New System.Drawing.Point(288, 150)
        Me.Tipologia.Name = "Tipologia"
        Me.Tipologia.Size = New System.Drawing.Size(45, 20)
        Me.Tipologia.TabIndex = 6
        Me.Tipologia.Visible = False
        '
        'Categoria
        '
        Me.Categoria.Location = New System.Drawing.Point(237, 150)
        Me.Categoria.Name = "Categoria"
        Me.Categoria.Size = New System.Drawing.Size(45, 20)
        Me.Categoria.TabIndex = 5
        Me.Categoria.Visible = False
        '
        'Descrizione
        '
        Me.Descrizione.Location = New System.Drawing.Point(186, 150)
        Me.Descrizione.Name = "Descrizione"
        Me.Descrizione.Size = New System.Drawing.Size(45, 20)
        Me.Descrizione.TabIndex = 4
        Me.Descrizione.Visible = False
        '
        'Codice
        '
        Me.Codice.Location = New System.Drawing.Point(135, 150)
        Me.Codice.Name = "Codice"
        Me.Codice.Size = New System.Drawing.Size(45, 20)
        Me.Codice.TabIndex = 3
        Me.Codice.Visible = False
        '
        'Indice
        '
        Me.Indice.Location = New System.Drawing.Point(84, 150)
        Me.Indice.Name = "Indice"
        Me.Indice.Size = New System.Drawing.Size(45, 20)
        Me.Indice.TabIndex = 2
        Me.Indice.Visible = False
        '
        'Griglia
        '
        Me.Griglia.AllowUserToAddRows = False
        Me.Griglia.AllowUserToDeleteRows = False
        Me.Griglia.AllowUserToResizeRows = False
        Me.Griglia.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Griglia.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.Griglia.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Griglia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Griglia.ColumnHeadersVisible = False
        Me.Griglia.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.Griglia.GridColor = System.Drawing.Color.Gainsboro
        Me.Griglia.Location = New System.Drawing.Point(3, 9)
        Me.Griglia.MultiSelect = False
        Me.Griglia.Name = "Griglia"
        Me.Griglia.RowHeadersVisible = False
        Me.Griglia.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.Griglia.Size = New System.Drawing.Size(445, 399)
        Me.Griglia.TabIndex = 2
        Me.Griglia.TabStop = False
        '
        'LabelVisualizzati
        '
        Me.LabelVisualizzati.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LabelVisualizzati.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelVisualizzati.ForeColor = System.Drawing.Color.Gray
        Me.LabelVisualizzati.Location = New System.Drawing.Point(288, 10)
        Me.LabelVisualizzati.Name = "LabelVisualizzati"
        Me.LabelVisualizzati.Size = New System.Drawing.Size(160, 13)
        Me.LabelVisualizzati.TabIndex = 279
        Me.LabelVisualizzati.Text = "..."
        Me.LabelVisualizzati.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'F_CercaArticoli
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(459, 464)
        Me.Controls.Add(Me.GroupBoxCampoRicerca)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MaximumSize = New System.Drawing.Size(475, 503)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(475, 503)
        Me.Name = "F_CercaArticoli"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "F_CercaArticoli"
        Me.GroupBoxCampoRicerca.ResumeLayout(False)
        Me.GroupBoxCampoRicerca.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Griglia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBoxCampoRicerca As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CampoRicerca As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Codice As System.Windows.Forms.TextBox
    Friend WithEvents Indice As System.Windows.Forms.TextBox
    Friend WithEvents Griglia As System.Windows.Forms.DataGridView
    Friend WithEvents Descrizione As System.Windows.Forms.TextBox
    Friend WithEvents Categoria As System.Windows.Forms.TextBox
    Friend WithEvents CategoriaRic As System.Windows.Forms.ComboBox
    Friend WithEvents Tipologia As System.Windows.Forms.TextBox
    Friend WithEvents LabelVisualizzati As System.Windows.Forms.Label
End Class
