''' <summary>
''' Dialog that shows the email text filled in by the guest form. On each activation it focuses the
''' text box and moves the caret after the last character, on load it sets its title, and Chiudi
''' closes it.
''' </summary>
Public Class F_TestoEmail

    Private Sub Chiudi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chiudi.Click
        Me.Close()
    End Sub

    Private Sub F_TestoEmail_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        TestoEmail.Focus()
        TestoEmail.SelectionStart = TestoEmail.Text.Length
    End Sub

    Private Sub F_TestoEmail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Text = "SydeRel    -    Scheda Ospite"
    End Sub
End Class
