<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_DatiCombo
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
        Me.ProgressBarMenu = New System.Windows.Forms.ProgressBar()
        Me.MenuStrip2 = New System.Windows.Forms.MenuStrip()
        Me.Chiudi = New System.Windows.Forms.ToolStripMenuItem()
        Me.Salva = New System.Windows.Forms.ToolStripMenuItem()
        Me.Aggiungi = New System.Windows.Forms.ToolStripMenuItem()
        Me.LabelMenuTitolo = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelTitolo = New System.Windows.Forms.Label()
        Me.Griglia = New System.Windows.Forms.DataGridView()
        Me.MenuStrip2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Griglia, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ProgressBarMenu
        '
        Me.ProgressBarMenu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ProgressBarMenu.Location = New System.Drawing.Point(-1, 51)
        Me.ProgressBarMenu.Name = "ProgressBarMenu"
        Me.ProgressBarMenu.Size = New System.Drawing.Size(452, 6)
        Me.ProgressBarMenu.TabIndex = 307
        '
        'MenuStrip2
        '
        Me.MenuStrip2.AutoSize = False
        Me.MenuStrip2.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.MenuStrip2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Chiudi, Me.Salva, Me.Aggiungi})
        Me.MenuStrip2.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip2.Name = "MenuStrip2"
        Me.MenuStrip2.Size = New System.Drawing.Size(450, 50)
        Me.MenuStrip2.TabIndex = 306
        '
        'Chiudi
        '
        Me.Chiudi.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.Chiudi.AutoSize = False
        Me.Chiudi.ForeColor = System.Drawing.Color.Black
        Me.Chiudi.Name = "Chiudi"
        Me.Chiudi.Size = New System.Drawing.Size(60, 50)
        Me.Chiudi.Text = "Esci"
        Me.Chiudi.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Salva
        '
        Me.Salva.AutoSize = False
        Me.Salva.ForeColor = System.Drawing.Color.Black
        Me.Salva.Name = "Salva"
        Me.Salva.Size = New System.Drawing.Size(80, 50)
        Me.Salva.Text = "Salva"
        Me.Salva.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Aggiungi
        '
        Me.Aggiungi.AutoSize = False
        Me.Aggiungi.ForeColor = System.Drawing.Color.Black
        Me.Aggiungi.Name = "Aggiungi"
        Me.Aggiungi.Size = New System.Drawing.Size(80, 50)
        Me.Aggiungi.Text = "Aggiungi"
        Me.Aggiungi.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'LabelMenuTitolo
        '
        Me.LabelMenuTitolo.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelMenuTitolo.AutoSize = True
        Me.LabelMenuTitolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer), CType(CType(252, Byte), Integer))
        Me.LabelMenuTitolo.Font = New System.Drawing.Font("Arial", 27.75!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMenuTitolo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer), CType(CType(240, Byte), Integer))
        Me.LabelMenuTitolo.Location = New System.Drawing.Point(215, 3)
        Me.LabelMenuTitolo.Name = "LabelMenuTitolo"
        Me.LabelMenuTitolo.Size = New System.Drawing.Size(165, 43)
        Me.LabelMenuTitolo.TabIndex = 385
        Me.LabelMenuTitolo.Text = "» dati ..."
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.LabelTitolo)
        Me.GroupBox1.Controls.Add(Me.Griglia)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(5, 56)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(440, 439)
        Me.GroupBox1.TabIndex = 386
        Me.GroupBox1.TabStop = False
        '
        'LabelTitolo
        '
        Me.LabelTitolo.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelTitolo.BackColor = System.Drawing.Color.FromArgb(CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer), CType(CType(230, Byte), Integer))
        Me.LabelTitolo.ForeColor = System.Drawing.Color.Gray
        Me.LabelTitolo.Location = New System.Drawing.Point(3, 10)
        Me.LabelTitolo.Name = "LabelTitolo"
        Me.LabelTitolo.Size = New System.Drawing.Size(434, 17)
        Me.LabelTitolo.TabIndex = 269
        Me.LabelTitolo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        Me.Griglia.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Griglia.GridColor = System.Drawing.Color.Gainsboro
        Me.Griglia.Location = New System.Drawing.Point(4, 30)
        Me.Griglia.MultiSelect = False
        Me.Griglia.Name = "Griglia"
        Me.Griglia.RowHeadersVisible = False
        Me.Griglia.Size = New System.Drawing.Size(432, 404)
        Me.Griglia.TabIndex = 0
        '
        'F_DatiCombo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(450, 500)
        Me.Controls.Add(Me.LabelMenuTitolo)
        Me.Controls.Add(Me.ProgressBarMenu)
        Me.Controls.Add(Me.MenuStrip2)
        Me.Controls.Add(Me.GroupBox1)
        Me.MainMenuStrip = Me.MenuStrip2
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "F_DatiCombo"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Dati Combo"
        Me.MenuStrip2.ResumeLayout(False)
        Me.MenuStrip2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.Griglia, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ProgressBarMenu As System.Windows.Forms.ProgressBar
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents Chiudi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Salva As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Aggiungi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LabelMenuTitolo As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelTitolo As System.Windows.Forms.Label
    Friend WithEvents Griglia As System.Windows.Forms.DataGridView
End Class
