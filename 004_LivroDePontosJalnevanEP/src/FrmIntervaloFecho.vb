' Shows one open break interval on a borderless form and lets the employee close it. On load, the
' interval code already set in the footer label is used to fetch the interval and fill the start
' time, description and employee name. The confirm button records the current time as the end and
' closes the form only if the call reports success.
Imports Lanrobex
Public Class FrmIntervaloFecho

    Private Sub CARREGAR_DADOS_DO_INTERVALO()
        Dim CodigoIntervalo As String = rodapeCodigoIntervalo.Text

        Dim Recuperar_Dados_do_Intervalo As New IntervalosDoFuncionario(dalbenia.String_de_Conexao)
        Dim dados_do_intervalo As New IntervalosDoFuncionario(dalbenia.String_de_Conexao)
        Dim Dados_funcionario_Codigo_funcionario As New IntervalosDoFuncionario(dalbenia.String_de_Conexao)

        ' The footer code must be set before Load runs because it is the only lookup key. The
        ' returned object replaces the one created above.
        Dados_funcionario_Codigo_funcionario = dados_do_intervalo.BUSCAR_UM_INTERVALO(CodigoIntervalo)        'O comando de fato.

        rodapeCodigoIntervalo.Text = Dados_funcionario_Codigo_funcionario.CodigoIntervalo
        textoDataHoraInicio.Text = Dados_funcionario_Codigo_funcionario.DataHoraInicio
        textoDescricao.Text = Dados_funcionario_Codigo_funcionario.DescricaoInicial   'Resumo: Trata-se da descrição que ele quer fazer do mesmo.
        textoNomeFuncionario.Text = Dados_funcionario_Codigo_funcionario.NomeFuncionario
    End Sub

    Private Sub FrmIntervaloFecho_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None

        CARREGAR_DADOS_DO_INTERVALO()
    End Sub

    Private Sub GRAVAR_SAIDA()
        Dim AutoHoraExtra10 As Boolean = dalbenia.AutoHoraExtra10
        Dim Recuperar_Dados_do_Intervalo As New IntervalosDoFuncionario(dalbenia.String_de_Conexao)

        ' The end time comes from the local clock at the moment of the click, not from user input.
        Dim DataHoraFim As DateTime = DateTime.Now
        Dim CodigoIntervalo As String = rodapeCodigoIntervalo.Text

        Dim ComentarioFim As String = "Sem comentário"
        Dim Mensagem As String = Recuperar_Dados_do_Intervalo.TERMINAR_INTERVALO_SO_ASSINALAR_COMO_FUNCIONARIO(CodigoIntervalo, DataHoraFim, ComentarioFim, AutoHoraExtra10)

        ' A message of zero or one character counts as failure, so the form stays open for a
        ' retry.
        If Mensagem.Length > 1 Then
            Me.Close()
        Else
            MessageBox.Show("Falha ao tenta gravar os dados", "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub botaoEntrar_Click(sender As System.Object, e As System.EventArgs) Handles botaoEntrar.Click
        GRAVAR_SAIDA()
    End Sub

    Private Sub BunifuThinButton21_Click(sender As System.Object, e As System.EventArgs) Handles BunifuThinButton21.Click
        ' Closes without recording an end time.
        Me.Close()
    End Sub
End Class
