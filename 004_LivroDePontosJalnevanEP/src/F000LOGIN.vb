Imports Lanrobex
Imports Torvalor


Public Class F000LOGIN

    Private Sub SAIR_DO_APLICATIVO()

        ' Only Yes ends the application; No leaves the sign-in screen open.
        If MessageBox.Show("Tem certeza de que deseja fechar a aplicação?",
                      "JALNEVAN/Confirmação de saída!",
                       MessageBoxButtons.YesNo,
                       MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            ' Under Mono, Application.Exit ends only the innermost ShowDialog loop: End ends the process.
            Application.Exit()
            End

        End If

    End Sub

    Private Sub ENTAR_PARA_ASSINATURA_SO()
        Dim FUNCIONARIO As New Funcionario(dalbenia.String_de_Conexao)

        Dim PAGINADOLIVRO_DE_PONTOS As New PaginaDoLivroDePontos(dalbenia.String_de_Conexao)
        Dim ETAPA01 As New PaginaDoLivroDePontos(dalbenia.String_de_Conexao)

        Dim SESSAODESTAPAGINA As String = "0"
        Dim EXISTE_UMA_PAGINA_PARA_HOJE1 As Boolean

        ' Checked before the diary or page is created, so it reflects whether today's page existed
        ' when sign-in started and decides below whether one must be created.
        EXISTE_UMA_PAGINA_PARA_HOJE1 = ETAPA01.EXISTE_UMA_PAGINA_PARA_HOJE(Now.Date)
        Dim HORA_ENT1 As Integer = dalbenia.Hora_de_entrada
        Dim MINUTO_ENT1 As Integer = dalbenia.Minuto_de_entrada
        Dim HORA_SA1 As Integer = dalbenia.Hora_de_Saida
        Dim MINUTO_SA1 As Integer = dalbenia.Minuto_de_Saida
        Dim AUtoHE1 As Boolean = dalbenia.AutoHoraExtra10
        Dim COLECTAINSIKSNS1 As Boolean = dalbenia.ColectarINSS60
        Dim METDECALC1 As String = dalbenia.TipoDeCalculoSalarial
        Dim ASSINATURA_DIGITAL As New AssinaturaDoLivroDePontos(dalbenia.String_de_Conexao)

        Dim nome_da_senha = textoSenha.Text
        ' Everything in the If block depends on this check. An unknown code only shows a message
        ' and leaves this form open.
        Dim EXISTE_UM_USUARIO_COM_ESTA_SENHAX = FUNCIONARIO.EXISTE_UM_FUNCIONARIO_COM_ESTE_CODIGO_DE_ASSINATURA(nome_da_senha)

        If EXISTE_UM_USUARIO_COM_ESTA_SENHAX = True Then

            'TODOS NESTE BLOCO SON EXECUTADOS SE EXISTIR O FUNCIONARIO COM ESTE CODIGO DE ASSINATURA


            'CONFIRMAR A EXISTENCIA DE PAGINAS

            Dim ESTA_DATA As Date = Now.Date
            Dim DIARIO1 As New Diario(dalbenia.String_de_Conexao)

            Dim EXISTE_UM_E_UM_SO_DIARIOP = DIARIO1.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(ESTA_DATA)

            'SE AINDA NAO EXISTIR UM DIARIO NO BD
            If Not EXISTE_UM_E_UM_SO_DIARIOP = True Then

                ' A failure here is reported but does not stop sign-in; the page steps still run.
                Dim F = DIARIO1.ADICIONAR_DIARIO_INCLUIR_CAIXA_GERAL(ESTA_DATA, False, "Admin")

                'SE O DIARIO FOI GRAVADO 
                If F = True Then

                Else
                    MessageBox.Show("Não foi possível iniciar o diário. Contacte o Administrador!", "Notificação",
                                     MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If


            End If

            'SE SE ESTA A EXECUCTAR O SOFTWARE PELA PRIMEIRA VES HOJE
            If EXISTE_UMA_PAGINA_PARA_HOJE1 = False Then

                'VERIFICA SE AO RUBRICARATOO D DIA ESTA ACTIVADA AS PERMISSOES DO ALGUEL PARA RUBRICAR O LIVRO

                If dalbenia.Eu_posso_rubricar10 = True Then

                    Dim sessao26 As String = textoSenha.Text
                    ' The typed code is written into the page's signing note. For example, code
                    ' 1234 gives "Rubricado por(Côdigo de assinatura[1234]".
                    Dim sessao30 As String = "Rubricado por(Côdigo de assinatura[" & sessao26 & "]"

                    'se possuir permissoes adicionais de rubricar, permitir a creacao do Folha do livro de pontos
                    Dim FEZER = PAGINADOLIVRO_DE_PONTOS.ADICIONAR_PAGINA_NO_LIVRO(Now.Date.Date, SESSAODESTAPAGINA, SESSAODESTAPAGINA, sessao30, HORA_ENT1, MINUTO_ENT1, HORA_SA1, MINUTO_SA1, AUtoHE1, COLECTAINSIKSNS1, METDECALC1)

                    ' Sign-in continues after this message, so the page lookup below can find no
                    ' page for today.
                    If FEZER = False Then
                        Dim FORMULARIO33 = "Não foi possível rubricar o livro!" & vbNewLine _
                        & "Tente novamente ou comunique o Adminstrador"
                        MessageBox.Show(FORMULARIO33, "JALNEVAN/Notificação!",
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If
                Else

                    ' Without permission to sign the book, the employee is warned but still
                    ' reaches the main menu.
                    Dim FORMULARIO33 = "Lamentamos, mas a página do livro ainda não rubricada hoje!" & vbNewLine & vbNewLine _
                    & "E notamos que o administrador não lhe deu permissão para rubricar o livro." & vbNewLine _
                    & "Por favor, contacte o che do departamento de RH, para aterar as definições."
                    MessageBox.Show(FORMULARIO33, "JALNEVAN/Notificação!",
                                    MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If
            End If

            'VAI EXECUTAR PRIMEIRO SE JA TIVER PAGINA PARA HOJE
            'SE NAO TIVER ANTES DEVE SER CRIADA, E ESTE CODIGO IRA BUSCA-LO

            Dim pagina As String = PAGINADOLIVRO_DE_PONTOS.BUSCAR_CODIGO_DE_UMA_PAGINA_DO_LIVRO_DESTA_DATA(Now.Date.Date)

            Dim nosso_nome = FUNCIONARIO.BUSCAR_UM_ATRIBUTO_DE_UM_FUNCIONARIO_CODIGO_DE_ASSINATURA("Nome", nome_da_senha)

            Dim sessao01 = FUNCIONARIO.BUSCAR_UM_ATRIBUTO_DE_UM_FUNCIONARIO_CODIGO_DE_ASSINATURA("CodigoFuncionario", nome_da_senha)


            Dim MENUP As New FrmMENUPRINCIPAL


            MENUP.rodapeCodigoPagina.Text = pagina
            MENUP.rodapeCodigoFuncionario.Text = sessao01
            MENUP.rodapeCodigoAssinatura.Text = nome_da_senha
            MENUP.textoNomeCompleto.Text = nosso_nome
            MENUP.rodapeEhIntegrado.Text = rodapeEhTintegrado.Text

            Me.Visible = False
            Me.ShowInTaskbar = False
            MENUP.ShowInTaskbar = True
            ' ShowDialog blocks until the menu closes; this form stays hidden and out of the
            ' taskbar meanwhile.
            MENUP.ShowDialog()
            Me.Hide()


        Else
            MessageBox.Show("CÔDIGO INVÁLIDO!", "Notificação",
                             MessageBoxButtons.OK, MessageBoxIcon.Error)

        End If
    End Sub
    Private Sub BunifuThinButton21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BunifuThinButton21.Click
        SAIR_DO_APLICATIVO()
    End Sub

    Private Sub textoSenha_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles textoSenha.KeyPress
        ' Enter in the code box runs the same sign-in as the Entrar button.
        If e.KeyChar = Chr(Keys.Enter) Then
            ENTAR_PARA_ASSINATURA_SO()

        End If

    End Sub

    Private Sub botaoEntrar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEntrar.Click
        ENTAR_PARA_ASSINATURA_SO()
    End Sub

    Private Sub selectorMostrar_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles selectorMostrar.CheckedChanged
        textoSenha.UseSystemPasswordChar = Not selectorMostrar.Checked
    End Sub

    Private Sub F000LOGIN_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
        ' Must run before any sign-in. Every data object in ENTAR_PARA_ASSINATURA_SO is built from
        ' dalbenia.String_de_Conexao and dalbenia's settings. The path comes from the public
        ' footer label, so any value set on it before Load is what gets used.
        dalbenia.INICIAR1222222(rodapeCaminhoDoServidor.Text)

        Dim PERMISSAO_RUBRICAR = dalbenia.Eu_posso_rubricar10
    End Sub
End Class
