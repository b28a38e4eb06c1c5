''' <summary>
''' Clicking the entry button calls a company-values initialisation routine with an empty body, and
''' the load handler is also empty, so neither event changes any state.
''' </summary>
Public Class F00Login_de_Teste_LancamentosBomBom

    Private Sub INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()

    End Sub

    Private Sub botaoEntrar_Click(sender As Object, e As EventArgs) Handles botaoEntrar.Click

        INICIALIZAR_VALORES_DA_EMPRESA_ACTUAL()

    End Sub

    Private Sub F00Login_de_Teste_LancamentosBomBom_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
End Class
