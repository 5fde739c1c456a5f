Partial Class F_SchedaOspite
    Inherits System.Windows.Forms.Form

End Class
