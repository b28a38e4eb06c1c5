''' <summary>
''' The routes, which the trips take as their service (Fz02MenuServicos114, the travel menu's
''' services panel), in a window of their own.
''' </summary>
Public Class F09MenuRotas
    Inherits F09MenuViagens

    Public Sub New()
        Text = "JALNEVAN/Rotas e serviços"
    End Sub

    Protected Overrides Function PAINEL() As Control
        Return New Fz02MenuServicos114
    End Function
End Class
