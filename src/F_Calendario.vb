' This dialog lets the user pick one date. The calendar starts on g_DataSelezionata when that
' value passes IsDateCris, and on today otherwise. Accepting writes the selected start date back
' to the shared variable, while cancelling leaves it unchanged.
Imports System.Windows.Forms

Public Class F_Calendario

    Private Sub F_Calendario_Load(sender As Object, e As EventArgs) Handles Me.Load
        If Funzioni.IsDateCris(g_DataSelezionata) Then
            Calendario.SetDate(g_DataSelezionata)
        Else
            Calendario.SetDate(Now)
        End If
        Ridimensiona()
    End Sub

    Private Sub Cancella_Click(sender As Object, e As EventArgs) Handles Cancella.Click
        Me.Close()
    End Sub

    Private Sub Accetta_Click(sender As Object, e As EventArgs) Handles Accetta.Click
        g_DataSelezionata = Calendario.SelectionRange.Start.Date
        Me.Close()
    End Sub

    Public Sub Ridimensiona()
        Me.Width = Calendario.Width + 24
        GroupBox1.Width = Calendario.Width + 12
        ' Accetta takes the calendar width minus Cancella and a 4 px gap. Both buttons sit 3 px
        ' below the calendar, and the group box and form grow to fit them.
        Accetta.Width = Calendario.Width - Cancella.Width - 4
        Cancella.Location = New Point(6, Calendario.Location.Y + Calendario.Height + 3)
        Accetta.Location = New Point(92, Calendario.Location.Y + Calendario.Height + 3)
        GroupBox1.Height = Accetta.Location.Y + Accetta.Height + 6
        Me.Height = Calendario.Height + 84
    End Sub
End Class
