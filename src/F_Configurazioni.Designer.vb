<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class F_Configurazioni
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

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

    Friend WithEvents ProgressBarMenu As System.Windows.Forms.ProgressBar
    Friend WithEvents MenuStrip2 As System.Windows.Forms.MenuStrip
    Friend WithEvents Chiudi As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalvaConfigurazione As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RagioneSociale As System.Windows.Forms.TextBox
    Friend WithEvents Indirizzo As System.Windows.Forms.TextBox
    Friend WithEvents Comune As System.Windows.Forms.TextBox
    Friend WithEvents Cap As System.Windows.Forms.TextBox
    Friend WithEvents Provincia As System.Windows.Forms.TextBox
    Friend WithEvents PIva As System.Windows.Forms.TextBox
    Friend WithEvents CodiceFiscale As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents PercorsoImmagine As System.Windows.Forms.TextBox
    Friend WithEvents CancellaImmagine As System.Windows.Forms.Button
    Friend WithEvents SelezionaImmagine As System.Windows.Forms.Button
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents LabelMenuTitolo As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents LogoAzienda As System.Windows.Forms.PictureBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents AbilitaLimiteOrario As System.Windows.Forms.CheckBox
    Friend WithEvents LimiteOrario As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents StampantePerComande As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents MessaggioStampaCodiciAccessoApp As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DisabilitaGestioneColazioni As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TestoEmail As System.Windows.Forms.TextBox
    Friend WithEvents ReimpostaTestoPredefinito As System.Windows.Forms.LinkLabel
    Friend WithEvents CodiceRiepilogoCucinaWeb As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelRiepilogoCucinaWeb As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents RiepilogoCucinaWeb As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents AbilitaFasceOrarieColazione As System.Windows.Forms.CheckBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents LimiteCamereFasciaOrariaCena As System.Windows.Forms.TextBox
    Friend WithEvents ConfiguraFasceOrarieCena As System.Windows.Forms.Button
    Friend WithEvents AbilitaFasceOrarieCena As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents LimiteCamereFasciaOrariaPranzo As System.Windows.Forms.TextBox
    Friend WithEvents ConfiguraFasceOrariePranzo As System.Windows.Forms.Button
    Friend WithEvents AbilitaFasceOrariePranzo As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents LimiteCamereFasciaOrariaColazione As System.Windows.Forms.TextBox
    Friend WithEvents ConfiguraFasceOrarieColazione As System.Windows.Forms.Button
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents NomeCampoGenericoCena As System.Windows.Forms.TextBox
    Friend WithEvents ConfiguraCampoGenericoCena As System.Windows.Forms.Button
    Friend WithEvents AbilitaCampoGenericoCena As System.Windows.Forms.CheckBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents NomeCampoGenericoPranzo As System.Windows.Forms.TextBox
    Friend WithEvents ConfiguraCampoGenericoPranzo As System.Windows.Forms.Button
    Friend WithEvents AbilitaCampoGenericoPranzo As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents NomeCampoGenericoColazione As System.Windows.Forms.TextBox
    Friend WithEvents ConfiguraCampoGenericoColazione As System.Windows.Forms.Button
    Friend WithEvents AbilitaCampoGenericoColazione As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TabPageParametri As System.Windows.Forms.TabPage
    Friend WithEvents SceltaObbligatoriaFasciaOrariaColazione As System.Windows.Forms.CheckBox
    Friend WithEvents PanelFasceColazione As System.Windows.Forms.Panel
    Friend WithEvents SceltaObbligatoriaFasciaOrariaCena As System.Windows.Forms.CheckBox
    Friend WithEvents SceltaObbligatoriaFasciaOrariaPranzo As System.Windows.Forms.CheckBox
    Friend WithEvents PanelFascePranzo As System.Windows.Forms.Panel
    Friend WithEvents PanelFasceCena As System.Windows.Forms.Panel
    Friend WithEvents PanelCampoGenericoColazione As System.Windows.Forms.Panel
    Friend WithEvents PanelCampoGenericoPranzo As System.Windows.Forms.Panel
    Friend WithEvents PanelCampoGenericoCena As System.Windows.Forms.Panel
    Friend WithEvents SceltaObbligatoriaCampoGenericoCena As System.Windows.Forms.CheckBox
    Friend WithEvents SceltaObbligatoriaCampoGenericoPranzo As System.Windows.Forms.CheckBox
    Friend WithEvents SceltaObbligatoriaCampoGenericoColazione As System.Windows.Forms.CheckBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents PasswordUtenteMasterApp As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents NoLimiteQuantitaColazione As System.Windows.Forms.CheckBox

    Private Modificato As Boolean
    Private RegistrazioneCompletata As Boolean
End Class
