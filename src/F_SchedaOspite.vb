' Declares per-instance Boolean flags and one String, which start as False and Nothing, plus a
' constructor that sets up the components.
Imports System.Data.OleDb
Imports System.Net.Mail
Imports System.Net.Mime
Imports System.Security.Cryptography

Partial Public Class F_SchedaOspite

    Dim Modificato As Boolean
    Dim AggiornamentoDettaglioNecessario As Boolean
    Dim RegistrazioneCompletata As Boolean
    Dim NoMSGConfermaOperazione As Boolean
    Dim ValoreCellaRighe As String
    Dim GenerazioneCodiceIdentificativoOspiteNonRiuscita As Boolean

    ''' <summary>
    ''' Constructor code that touches controls must come after InitializeComponent, which creates
    ''' them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
