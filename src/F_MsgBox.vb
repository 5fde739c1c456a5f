''' <summary>
''' Confirmation shown after a successful save or delete. The default instance is reused; it closes
''' itself after TimerChiusura or on OK, Enter or Esc.
''' </summary>
Public Class F_MsgBox

    Private Sub F_MsgBox_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Me.Visible Then OK.Focus() : TimerChiusura.Start()
    End Sub

    Private Sub Chiudi_Click(sender As Object, e As EventArgs) Handles OK.Click, TimerChiusura.Tick
        TimerChiusura.Stop()
        Me.Close()
    End Sub

End Class
