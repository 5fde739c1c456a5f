''' <summary>The dinner dishes of the day's menu (MenuCompleto's subreport): Pranzo on the meal "Cena".</summary>
Public Class Cena
    Inherits Pranzo

    Public Sub New()
        Tipo = "Cena"
        Label1.Text = "Cena"
    End Sub

End Class
