' Declares the home form's controls and the plumbing for creating and releasing them. Each control
' is a Friend WithEvents field, so handlers in the other parts of this partial class can bind to
' its events with Handles clauses. The constructor builds the controls through InitializeComponent
' before anything else touches them. Dispose frees the component container only on an explicit
' dispose, then always hands off to the base form. Three string fields hold state shared by the
' form's methods.
Imports System.Data.SqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_Home
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are WithEvents, assigning a new control to one moves its Handles
    ''' bindings to the new instance and detaches the old one.
    ''' </summary>
    Friend WithEvents GrigliaMenuDelGiorno As System.Windows.Forms.DataGridView
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelMenuDomani As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents GrigliaMenuDomani As System.Windows.Forms.DataGridView
    Friend WithEvents InformazioniInAttesaDiComandaDomani As System.Windows.Forms.PictureBox
    Friend WithEvents LabelInAttesaDiComandaDomani As System.Windows.Forms.Label
    Friend WithEvents LabelStatoMenuOggi As System.Windows.Forms.Label
    Friend WithEvents LabelStatoMenuDomani As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents EsportaDatiInXMLToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Both timers are declared WithEvents, so their Tick handlers can be attached declaratively
    ''' rather than with AddHandler.
    ''' </summary>
    Friend WithEvents TimerProgressBarEsportazione As System.Windows.Forms.Timer
    Friend WithEvents Informazioni As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The report viewer comes from the ActiveReports library rather than from Windows Forms, so
    ''' the form needs that assembly referenced.
    ''' </summary>
    Friend WithEvents Viewer1 As DataDynamics.ActiveReports.Viewer.Viewer
    Friend WithEvents GrigliaStampaComandeTMP As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelScadenzaLicenza As System.Windows.Forms.Label
    Friend WithEvents LabelStatoLicenza As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents GrigliaRiepilogoDelGiorno As System.Windows.Forms.DataGridView
    Friend WithEvents GrigliaRiepilogoDomani As System.Windows.Forms.DataGridView
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColazioneToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PranzoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CenaToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColazioneToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColazioneDettagliataToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents PranzoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PranzoDettagliatoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CenaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CenaDettagliatoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColazioneToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PranzoToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CenaToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerTabArticoli As System.Windows.Forms.Timer
    Friend WithEvents GrigliaInAttesaDiComanda As System.Windows.Forms.DataGridView
    Friend WithEvents ListinoBevande As System.Windows.Forms.Button
    Friend WithEvents Comunicazioni As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents SoloOspitiPresenti As System.Windows.Forms.RadioButton
    Friend WithEvents TuttiGliOspiti As System.Windows.Forms.RadioButton
    Friend WithEvents EsportaArticoliExcel As System.Windows.Forms.Button
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog

    ''' <summary>
    ''' A class-level Dim is Private, and both strings start as Nothing until a method of this form
    ''' assigns them.
    ''' </summary>
    Dim ElencoCamereInAttesaDiComandaOggi As String
    Dim ElencoCamereInAttesaDiComandaDomani As String
    ''' <summary>
    ''' This field is Public, so other code can read or set it directly, and it is Nothing until
    ''' something assigns it.
    ''' </summary>
    Public GiornoDiAttesaTMP As String

    ''' <summary>
    ''' DebuggerNonUserCode makes the debugger step over this constructor.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base Dispose run even if disposing the container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed components are
            ' left alone, and the Nothing check guards against a container that was never created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' This call passes the same flag so the base form releases its own handles and
            ' children.
            MyBase.Dispose(disposing)
        End Try
    End Sub
End Class
