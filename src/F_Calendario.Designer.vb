<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Calendario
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(F_Calendario))
        Me.Calendario = New System.Windows.Forms.MonthCalendar()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Accetta = New System.Windows.Forms.Button()
        Me.Cancella = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Calendario
        '
        Me.Calendario.BackColor = System.Drawing.SystemColors.Control
        Me.Calendario.Location = New System.Drawing.Point(6, 15)
        Me.Calendario.Name = "Calendario"
        Me.Calendario.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Accetta)
        Me.GroupBox1.Controls.Add(Me.Calendario)
        Me.GroupBox1.Controls.Add(Me.Cancella)
        Me.GroupBox1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(204, 229)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SELEZIONA DATA"
        '
        'Accetta
        '
        Me.Accetta.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Accetta.Image = CType(resources.GetObject("Accetta.Image"), System.Drawing.Image)
        Me.Accetta.Location = New System.Drawing.Point(92, 194)
        Me.Accetta.Name = "Accetta"
        Me.Accetta.Size = New System.Drawing.Size(106, 30)
        Me.Accetta.TabIndex = 2
        Me.Accetta.UseVisualStyleBackColor = True
        '
        'Cancella
        '
        Me.Cancella.Cursor = System.Windows.Forms.Cursors.Hand
        Me.Cancella.Image = CType(resources.GetObject("Cancella.Image"), System.Drawing.Image)
        Me.Cancella.Location = New System.Drawing.Point(6, 194)
        Me.Cancella.Name = "Cancella"
        Me.Cancella.Size = New System.Drawing.Size(81, 30)
        Me.Cancella.TabIndex = 1
        Me.Cancella.UseVisualStyleBackColor = True
        '
        'F_Calendario
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(210, 235)
        Me.Controls.Add(Me.GroupBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "F_Calendario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Calendario"
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Calendario As System.Windows.Forms.MonthCalendar
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Accetta As System.Windows.Forms.Button
    Friend WithEvents Cancella As System.Windows.Forms.Button
End Class
