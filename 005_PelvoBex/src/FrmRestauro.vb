' Shows the one scheduled restore and lets the user run or cancel it. On load, buscar_e_escrever
' fills the footer labels, and CONTINUAR and CANCELAR read those label texts back as their only
' inputs. Running it restores from the path, unschedules it, sets RestauroPorOrganizar to "Sim",
' then shows the message form. Cancelling deletes the schedule and restarts the application.
Imports Lanrobex

Public Class FrmRestauro

    Private Sub buscar_e_escrever()

        Dim Quantidade As Int32
        Quantidade = RestauroSigenatico.QUANTOS_RESTAUROS_ESTAO_AGENDADOS()
        rodapeTotalRestauros.Text = Quantidade
        ' Only a count of exactly one loads a path and code; zero or several, e.g. 2, both fall to
        ' the placeholders.
        If Quantidade = 1 Then
            Dim Restauro As New RestauroSigenatico
            Restauro = RestauroSigenatico.BUSCAR_O_RESTAURO_AGENDADO
            RodapeCaminho.Text = Restauro.Caminho_do_ficheiro
            rodapeCodigoRestauro.Text = Restauro.Codigo_restauro
        Else
            RodapeCaminho.Text = "Nenhum"
            rodapeCodigoRestauro.Text = "Vazio"
        End If

    End Sub

    Private Sub CONTINUAR()
        Dim resultadoExecussao, resultadoConfirmacao, resultadoActualiz As Boolean
        ' Rejects the "Nenhum" placeholder (6 characters), so a restore runs only when a path
        ' longer than 10 characters was loaded.
        If RodapeCaminho.Text.Length > 10 Then
            resultadoExecussao = CopiasSigenatica.EXECUTAR_UM_RESTAURO_DO_SERVIDOR(RodapeCaminho.Text)
            If resultadoExecussao = True Then

                resultadoConfirmacao = RestauroSigenatico.CONFIRMAR_EXECUSSAO_DESAGENDANDO_O(rodapeCodigoRestauro.Text)
                resultadoActualiz = Lanrobex.Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("RestauroPorOrganizar", "Sim")

                ' Both steps above have already run whatever the other returned; this only decides
                ' which message follows.
                If resultadoConfirmacao = True And resultadoActualiz = True Then
                    Dim F As New FrmMensagemDeRestauro
                    ' Hidden first so only the message form shows; Close after ShowDialog returns
                    ' ends this form.
                    Me.Visible = False
                    F.ShowInTaskbar = True
                    F.ShowDialog()
                    Me.Close()
                Else
                    MessageBox.Show("O restauro foi efectuado, mas a configuração não foi actualizada-SIGE!")
                End If
            Else
                MessageBox.Show("NÃO FOI POSSÍVEL EFECTUAR O RESTAURO. TENTE NOVAMENTE!")
            End If
        Else
            MessageBox.Show("O PONTO DE RESTAURO NÃO FOI ENCONTRADO!")
        End If
    End Sub

    Private Sub FrmRestauro_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The footer shows only when the executable runs from a folder whose name ends in "Debug".
        Dim estaEmModoDeDesenvolvimento As Boolean = (Application.StartupPath.EndsWith("Debug", StringComparison.InvariantCultureIgnoreCase))
        Rodape.Visible = estaEmModoDeDesenvolvimento
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        buscar_e_escrever()
    End Sub

    Private Sub CANCELAR()
        ' Takes the code from the footer, which holds "Vazio" when no single restore was loaded.
        Dim resultadoCancelando = RestauroSigenatico.EXCLUIR_O_RESTAURO(rodapeCodigoRestauro.Text)
        If resultadoCancelando = True Then
            MessageBox.Show("O RESTAURO FOI CANCELARO!")
            ' Under Mono, Application.Restart ends only the innermost ShowDialog loop: End ends this process.
            Application.Restart()
            End
        Else
            MessageBox.Show("Não foi possível cancelar o restauro!")
        End If
    End Sub

    Private Sub botaoContibuar_Click(sender As Object, e As EventArgs) Handles botaoContibuar.Click
        CONTINUAR()
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        CANCELAR()
    End Sub
End Class
