''' <summary>
''' The trips (Fz02MenuViagens, the travel menu's panel) in a window of their own; F09MenuRotas
''' shows its panel the same way.
''' </summary>
Public Class F09MenuViagens

    Protected Overridable Function PAINEL() As Control
        Return New Fz02MenuViagens
    End Function

    Private Sub F09MenuViagens_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Conteudo As Control = PAINEL()
        Conteudo.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Conteudo)
    End Sub
End Class
