Partial Class FrmServiLavandariaLixo
    Inherits System.Windows.Forms.Form

End Class
