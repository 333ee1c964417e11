Partial Class formstamm
    Inherits System.Windows.Forms.Form

End Class
