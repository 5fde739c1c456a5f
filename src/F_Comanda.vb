' Designer-side part of a Windows Forms order form: it declares the dinner time-slot label, the
' dinner combo box with its group box, and group boxes for breakfast, lunch and dinner notes, plus
' private edit-state flags and per-meal cell strings. The constructor builds the controls, and
' Dispose releases the component container before the base form.
Imports System.Data.Sql
Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class F_Comanda
    Inherits System.Windows.Forms.Form

    'Richiesto da Progettazione Windows Form
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets other code handle these controls' events through Handles clauses.
    ''' </summary>
    Friend WithEvents LabelFasciaOrariaCena As System.Windows.Forms.Label
    Friend WithEvents GroupBoxCampoGenericoCena As System.Windows.Forms.GroupBox
    Friend WithEvents CampoGenericoCena As System.Windows.Forms.ComboBox
    Friend WithEvents LabelCampoGenericoCena As System.Windows.Forms.Label
    Friend WithEvents GroupBoxAnnotazioniColazioni As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxAnnotazioniPranzo As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBoxAnnotazioniCena As System.Windows.Forms.GroupBox

    Private Modificato As Boolean 'flagga l'avvenuta modifica di una scheda
    Private RegistrazioneCompletata As Boolean
    Private NoMSGConfermaOperazione As Boolean
    Private ValoreCellaRigheColazione As String
    Private ValoreCellaRighePranzo As String
    Private ValoreCellaRigheCena As String

    ''' <summary>
    ''' The control fields stay Nothing until InitializeComponent runs.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form esegue l'override del metodo Dispose per pulire l'elenco dei componenti.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally ensures the base form is disposed even if components.Dispose throws.
        Try
            ' The components container is released only on an explicit Dispose, not from the
            ' finalizer, and only when it exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
