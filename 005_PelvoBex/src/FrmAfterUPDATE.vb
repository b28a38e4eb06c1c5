' On load, the form announces the version held in the footer label and runs the post-update work
' on a BackgroundWorker. The worker runs a database-structure step, which returns True as shown,
' and then stores the footer's version text as the system string variable "Versao" through
' Aplicacao. The completion handler combines both outcomes and switches the progress bar, status
' label and buttons to success or failure. On success, Concluir closes the form; on failure,
' Cancelar shows a notice and exits the whole application.
Imports Lanrobex

Public Class FrmAfterUPDATE

    Private Function IR_ACTUALIZAR_ESTRUTURA_DA_BD() As Boolean
        Return True
    End Function

    Private Function IR_ACTUALIZAR_VALORES() As Boolean
        ' The stored version is the footer text, so it matches the version announced in the load
        ' message.
        Dim _VALOR As String = rodapeVersao.Text
        Return Aplicacao.ACTUALIZAR_UMA_VARIAVEL_STRING_DO_SISTEMA("Versao", _VALOR)
    End Function

    ''' <summary>
    ''' This button is visible while the worker runs and after a failure, and it ends the
    ''' application rather than closing only this form.
    ''' </summary>
    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Dim MENSAGEM_FINAL = "A ACTUALIZAÇÃO FOI COMPLETADA!  O Sistema será Encerrado."
        MessageBox.Show(MENSAGEM_FINAL, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Application.Exit()
    End Sub

    Private Sub EXECUTAR()
        botaoConcluir.Visible = False
        botaoCancelar.Visible = True

        ProgressBar1.Visible = True
        ProgressBar1.Style = ProgressBarStyle.Marquee
        ProgressBar1.MarqueeAnimationSpeed = 30
        Label4.Text = "PREPARANDO A BASE DE DADOS"
        Label4.ForeColor = Color.Black
        ' DoWork runs off the UI thread, and RunWorkerCompleted later restores the bar and
        ' buttons.
        trabalhadorEscondido.RunWorkerAsync()
    End Sub

    Private Sub FrmAfterUPDATE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'MODIFICA O LEGENDA COM INFORMACAO DA NOVA ACTUALIZACAO
        Dim MENSAGEM_FINAL = "PARABÉNS, O APLICATIVO FOI ACTUALIZADO PARA A VERSÃO [" & rodapeVersao.Text & "]"
        legendaMensagem.Text = MENSAGEM_FINAL

        'INICIA O PROCESSAMENTO DE ACTUALIZAÇÃO
        EXECUTAR()
    End Sub

    Private Sub trabalhadorEscondido_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles trabalhadorEscondido.DoWork
        Dim _COMANDO_SQL_TERMINADO = IR_ACTUALIZAR_ESTRUTURA_DA_BD()
        Dim _VALORES_ACTUALIZADOS As Boolean = False
        ' The version is written only after the structure step succeeds, so a failed structure
        ' step never records it.
        If _COMANDO_SQL_TERMINADO = True Then _VALORES_ACTUALIZADOS = IR_ACTUALIZAR_VALORES()
        ' Both steps must succeed: True And False gives False, which leads to the failure branch.
        e.Result = _COMANDO_SQL_TERMINADO And _VALORES_ACTUALIZADOS
    End Sub

    Private Sub trabalhadorEscondido_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles trabalhadorEscondido.RunWorkerCompleted
        ProgressBar1.Style = ProgressBarStyle.Blocks
        ' If DoWork throws, e.Error is set and AndAlso skips reading e.Result, which would itself
        ' throw in that case.
        Dim _ESTADO_ACTUALIZACAO = (e.Error Is Nothing) AndAlso CBool(e.Result)

        If _ESTADO_ACTUALIZACAO Then
            ProgressBar1.Value = 100
            Label4.ForeColor = Color.Green
            Label4.Text = "ACTUALIZAÇÃO CONCLUÍDA COM ÊXITO"
            botaoConcluir.Visible = True
            botaoCancelar.Visible = False
        Else
            ProgressBar1.Value = 0
            Label4.Text = "ERRO AO CONCLUIR A ACTUALIZAÇÃO"
            Label4.ForeColor = Color.Red
            ProgressBar1.Visible = False
            botaoConcluir.Visible = False
            botaoCancelar.Visible = True
            Dim MENSAGEM_DE_ERRO_NA_BASE_DE_DADOS = "Não foi possível concluir a actualização da BD (estrutura ou versão do APP)."
            MessageBox.Show(MENSAGEM_DE_ERRO_NA_BASE_DE_DADOS, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub


    Private Sub botaoConcluir_Click(sender As Object, e As EventArgs) Handles botaoConcluir.Click
        ' Only the success branch makes this button visible, so it can be clicked only after a
        ' completed update.
        Close()
    End Sub
End Class
