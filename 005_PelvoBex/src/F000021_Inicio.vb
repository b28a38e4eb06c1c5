''' <summary>
''' Runs the startup splash: on load it initializes the local and Access connections, checks that
''' Access is present and compares two stored key values, then starts Timer1, which counts Total to
''' 100 on labelInformacao before calling CONTINUAR. CONTINUAR picks the next form. A missing server
''' leads to packages and first connection; exactly one scheduled restore opens restore; a first run
''' opens upgrade. Otherwise an optional logo update runs, then a local-connection test and the
''' login dialog. Missing Access diverts to F000FaltaACCESS; a failed key check only shows a
''' message, so the timer never starts.
''' </summary>
Public Class F000021_Inicio
    Private Total As Integer = 0

    Private E_a_primeira_vez As Boolean = True
    Private Tem_Access80 As Boolean = True


    Private Sub CONTINUAR()
        ' UCase makes the check case-insensitive, so "sim" or "Sim" also mark a first run; any
        ' other value means a normal start.
        E_a_primeira_vez = UCase(Lanrobex.Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("PrimeiraVez")) = "SIM"

        Dim Configuracao As New Lanrobex.ApppConfig
        Dim Conexao As New Lanrobex.ApppConfig
        Conexao = Configuracao.CRIAR_VARIAVEIS_DE_CONEXAO()
        ' Later steps read the server check, connection string and company photo folder from this
        ' shared object.
        VARIAVEIS_DE_CONEXAO.dalbenia = Conexao

        'PRIMEIRO VERIFICAR SE O SERVIDOR EXISTE MESMO
        If VARIAVEIS_DE_CONEXAO.dalbenia.O_Servidor_Existe_Mesmo = True Then

            Dim Provisorio = RestauroSigenatico.QUANTOS_RESTAUROS_ESTAO_AGENDADOS()

            ' Only a count of exactly one opens the restore form; zero, or two or more, continue
            ' to normal startup.
            If Provisorio <> 1 Then

                If E_a_primeira_vez = False Then
                    Dim Parametros As New Lanrobex.Parametros(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                    ' After the rename, a second Parametros clears the flag in the database; each
                    ' failure only shows a message and startup still goes on.
                    If Parametros.A_FOTO_DO_LOGOTIPO_deve_ser_excluida111 Then
                        If Fotografia.RENOMEAR_A_LOGO_ALTERNATIVA(VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa) Then

                            Dim Parametros_do_FICHEIRO_LOGOTIPO_que_foi_deletado As New Lanrobex.Parametros(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                            If Parametros_do_FICHEIRO_LOGOTIPO_que_foi_deletado.Desactivar_Exclusao_da_foto_da_empresa111 Then
                                MessageBox.Show("O LOGOTIPO FOI ACTUALIZADO!", "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Else
                                MessageBox.Show("ERRO: Falha ao desactivar a exclusão do logotipo, na DB", "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If

                        Else
                            MessageBox.Show("ERRO: Falha ao actualizar o logotipo!", "ANGOGESTÃO/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        End If
                    End If

                    ' The connection is opened only as a test and is closed again before the login
                    ' dialog opens.
                    LIGACOES_LOCAL.Abrir()

                    If LIGACOES_LOCAL.Estado = True Then
                        Dim F As New frmLoginNovo
                        LIGACOES_LOCAL.Fechar()
                        Me.ShowInTaskbar = False
                        Me.Hide()
                        F.ShowDialog()
                    Else
                        MessageBox.Show("Não foi possível fazer a conexão")
                    End If

                Else
                    Dim F As New F000021_UPGRADE

                    Me.Visible = False
                    Me.ShowInTaskbar = False
                    F.ShowDialog()

                End If

            Else

                'Quer dizer que o utilizador pediu restauro
                Dim Frm As New FrmRestauro
                Me.Visible = False
                Me.ShowInTaskbar = False
                Frm.ShowDialog()

            End If

        Else


            'Quer dizer que nao existe nenhuma base de dados no local padrao onde deveria estar
            Dim Frm As New FrmPacotesDoAPP
            ' The packages dialog is modal, so the first-connection form opens only after it
            ' closes.
            Frm.ShowDialog()

            Dim f2 As New F000PrimeiraCONEXAO

            Me.Visible = False
            Me.ShowInTaskbar = False
            f2.ShowDialog()

        End If

    End Sub
    Private Sub BUSCAR_ACCESS()

        Dim F As New F000FaltaACCESS

        Me.Visible = False
        Me.ShowInTaskbar = False
        F.ShowInTaskbar = True
        F.ShowDialog()

    End Sub
    Private Sub F000021_Inicio_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim MyNsabi As String = Lanrobex.Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("MyNsabi")
        Dim MyNsabiYeto As String = Lanrobex.Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("MyNsabiYeto")


        LIGACOES_LOCAL.INICIALIZAR()

        Lanrobex.Aplicacao.INICIALIZAR_A_CONEXAO21()
        Tem_Access80 = Lanrobex.Aplicacao.EXISTE_A_CONEXAO_COM_O_ACCESS()

        Dim Autenticidade = Torvalor.AssinaturaDIgital.VERIFICAR_PARIDADE_DAS_CHAVES(MyNsabi, MyNsabiYeto)
        If (Tem_Access80 = True) And Autenticidade Then
            Timer1.Enabled = True
            ' The first step shows a bare "1"; later ticks add the "Carregando ..." prefix.
            Total = Total + 1
            labelInformacao.Text = Total
        Else
            If Tem_Access80 = False Then
                BUSCAR_ACCESS()
            Else
                MessageBox.Show("Falha ao validar a assinatura RSA!")
            End If
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        ' Load sets Total to 1, ticks raise it to 100, and the next tick continues. The timer is
        ' disabled before CONTINUAR so its modal dialogs aren't re-entered by further ticks.
        If Total < 100 Then
            Total = Total + 1
            labelInformacao.Text = "Carregando ... " & Total
        Else
            Timer1.Enabled = False
            CONTINUAR()
        End If

    End Sub
End Class
