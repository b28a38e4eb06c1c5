''' <summary>
''' Wires the load event and both button clicks to handlers with empty bodies, so none of these
''' events has any effect.
''' </summary>
Public Class TesteDeclaracaoEmitida

    Private Sub TesteDeclaracaoEmitida_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click


    End Sub
End Class
