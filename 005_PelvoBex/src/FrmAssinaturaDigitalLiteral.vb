Imports Lanrobex
Imports Torvalor

''' <summary>
''' The administrator signs the attendance book for one employee (rodapeCodigoFuncionario) on one
''' page (rodapeCodigoPagina, of the day in rodapeData): present or absent, with the entry and exit
''' times typed in. Opened without a page, it only shows.
''' </summary>
Public Class FrmAssinaturaDigitalLiteral

    Private Sub FrmAssinaturaDigitalLiteral_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim Hoje As Date = Now.Date
        If IsDate(rodapeData.Text) Then Hoje = CDate(rodapeData.Text)
        textoHoraEntrada.Value = Tempo.Criar_data_Completa_Em_DATA(Hoje, NÓS_GOSTAMOS.DE_ESTADO.Hora_de_Entrada, NÓS_GOSTAMOS.DE_ESTADO.Minuto_de_Entrada, 0)
        textoHoraSaida.Value = Tempo.Criar_data_Completa_Em_DATA(Hoje, NÓS_GOSTAMOS.DE_ESTADO.Hora_de_Saida, NÓS_GOSTAMOS.DE_ESTADO.Minuto_de_Saida, 0)
        comboAssinatura.Text = "Presente"
        botaoGravar.Enabled = rodapeCodigoPagina.Text <> "Vazio" And rodapeCodigoFuncionario.Text <> "Vazio"
    End Sub

    Private Sub botaoGravar_Click(sender As Object, e As EventArgs) Handles botaoGravar.Click
        Dim Dia As Date = CDate(rodapeData.Text)
        Dim Entrada As Date = Tempo.Criar_data_Completa_Em_DATA(Dia, textoHoraEntrada.Value.Hour, textoHoraEntrada.Value.Minute, 0)
        Dim Saida As Date = Tempo.Criar_data_Completa_Em_DATA(Dia, textoHoraSaida.Value.Hour, textoHoraSaida.Value.Minute, 0)
        Dim Livro As New AssinaturaDoLivroDePontos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        If Livro.ASSINAR_SAIDA_DO_FUNCIONARIO_PELO_ADMIN(rodapeCodigoFuncionario.Text, rodapeCodigoPagina.Text, comboAssinatura.Text, Dia, Entrada.Hour, Saida.Hour, Entrada.Minute, Saida.Minute, textoDescricao.Text, Entrada, Saida, NÓS_GOSTAMOS.DE_ESTADO.HoraExtraAutomatica) Then
            Me.Close()
        Else
            MessageBox.Show("Não foi possível gravar o registo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If
    End Sub

    Private Sub botaoCancelar_Click(sender As Object, e As EventArgs) Handles botaoCancelar.Click
        Me.Close()
    End Sub
End Class
