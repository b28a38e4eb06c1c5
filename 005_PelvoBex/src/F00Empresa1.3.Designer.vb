Partial Class F00Empresa1
    Inherits System.Windows.Forms.Form

End Class
