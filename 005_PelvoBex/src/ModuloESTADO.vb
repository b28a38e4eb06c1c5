Imports Lanrobex

Module ModuloESTADO


    ''' <summary>
    ''' Este metodo controla as configuracoes iniciais da EMPRESA.
    ''' Configuracoes como LOGO, DADOS GENERICOS DA EMPRESA (NOME, MORADA)
    ''' E A PRIMEIRA CONTA BANCARIA
    ''' </summary>
    ''' <remarks>Nao sera utilizada nenhuma validacao nestes itens para possibilitar integridade e estabilidade do TORVALOR</remarks>
    Public Sub CONTROLAR_CONFIGURACAO_DA_EMPRESA()

        ' Asks, first run only, for territory, logo, company data and first bank account, in that
        ' order.
        Dim ProcuradorDaPreferencia As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ''Vamos buscar as preferencias do Banco de Dados
        Dim EmpresaJaFoiConfigurada As Boolean
        ' While this preference is False the whole setup sequence runs again at each call.
        EmpresaJaFoiConfigurada = ProcuradorDaPreferencia.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("GERAL_EmpresaJaFoiConfigurada")

        ''Verificamos se a EMPRESA PRECISA DE CONFIGURACOES
        If EmpresaJaFoiConfigurada = False Then
            ''Pois bem, se e a primeira vez, Vamos abrir a janela de primeira configuracoes
            ''Primeiro Abrimos o Formulario de Configuracoes Iniciais do Torvalor/Territorio Padrao
            Dim FrmPrimeirasConfiguracoes As New Torvalor.UniversalForms.FrmTeritorioPadrao

            ''Definimos os parametros de conexao com a base de dados
            FrmPrimeirasConfiguracoes.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            FrmPrimeirasConfiguracoes.rodapeEstamosEmTeste.Text = "False" ''Vai liberar Excepcoes
            FrmPrimeirasConfiguracoes.rodapeMostrarMensagem.Text = "False" ''Nao vai mostrar mensagem...

            ''Agora Abrimos  novo Formulario
            FrmPrimeirasConfiguracoes.ShowDialog()

            ''Vamos ,agora, recalcar as variaveis no programa correcto...
            Iniciando.Carregar_Valores(EU2.USER_NAME) ''no programa Inicial Estamos a usar o INICIANDO.

            ''Depois desvariamos as configuracoes da Empresa.
            ''Primeiro o LOGO
            Dim FrmEmpresaLogotipo As New F00EmpresaLogoTipoSimplifica
            FrmEmpresaLogotipo.ShowDialog()

            ''Depois os dados da Empresa
            Dim FrmPrimeiraEmpresa As New F00EmpresaSimplifica
            FrmPrimeiraEmpresa.ShowDialog()

            ''Depois da Primeira Conta Bancaria
            Dim FrmPrimeiraContaBancaria As New FrmContaBancarias
            FrmPrimeiraContaBancaria.ShowDialog()

        End If


    End Sub

    ''' <summary>
    ''' Controla o aviso das facturas vencidas, ou seja, BUSCAR as faturas vencidas
    '''sem verificar por tipo.
    ''' </summary>
    Public Sub CONTROLA_NOTIFICACOES_DE_FACTURAS()

        ''Tudo feito na notificcao de facturacao...
        ''Ja do outro lado

    End Sub

    ''' <summary>
    ''' Este metodo vai abir o formulario que Mosta os documentos Vencidos
    ''' </summary>
    ''' <param name="MostrarTudo50"></param>
    Public Sub ABRIR_FORMULARIO_DE_DOCUMENTOS_VENCIDOS(ByVal MostrarTudo50 As Boolean)

        Dim FrmVerDocumentosVencidosFTC As New FrmDocVencidosFTC
        FrmVerDocumentosVencidosFTC.rodapeAtributo1.Text = "Vazio"
        FrmVerDocumentosVencidosFTC.rodapeAtributo2.Text = "Vazio"
        FrmVerDocumentosVencidosFTC.rodapeAtributo3.Text = "Vazio"
        ' The Boolean becomes the text "True" or "False" for the form to read.
        FrmVerDocumentosVencidosFTC.rodapeMostrarTudo.Text = MostrarTudo50
        FrmVerDocumentosVencidosFTC.ShowDialog() ''Abre O formulario
    End Sub


    ''' <summary>
    ''' Controla a notificao de aviso sobre os empregados aniversariantes
    ''' </summary>
    Public Sub CONTROLA_NOTIFICACOES_DE_RECURSOS_HUMANOS()

        ''Verificamos se ja existe aniversariantes
        ''ChamamoS a base de dados
        Dim TotalAniversariantes As Integer = NAVEGANDO.NÓS_NOTIFICACOES.Total_Aniversariantes
        ' The prompt appears only when at least one birthday is counted. With 3 it reads "NOTAMOS
        ' QUE EXISTE (3) ANIVERSARIANTES. DESEJA VER ESTES ANIVERSARIANTES?".
        If TotalAniversariantes > 0 Then
            ''Ja existe alguns aniversridades.
            Dim PRIMEIRA_PARTE_DA_MENSAGEM As String = "NOTAMOS QUE EXISTE (" & TotalAniversariantes & ")" & " ANIVERSARIANTES. "
            Dim SEGUNDA_PARTE_DA_MSG As String = String.Concat("DESEJA VER ESTES ANIVERSARIANTES?")
            Dim MENSAGEM_COMPLETA As String
            MENSAGEM_COMPLETA = PRIMEIRA_PARTE_DA_MENSAGEM + SEGUNDA_PARTE_DA_MSG

            ''Se o utilizador quiser ver os aniversariantes
            If MessageBox.Show(MENSAGEM_COMPLETA, "Controlo de aniversariantes", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' False opens the five-day list, not all employees.
                ABRIR_FORMULARIO_DE_ANIVERSARIANTES(False)
            End If

        End If

    End Sub

    ''' <summary>
    ''' Este metodo vai abir o formulario que Mosta os aniversariantes
    ''' </summary>
    ''' <param name="MostrarTudo50"></param>
    Public Sub ABRIR_FORMULARIO_DE_ANIVERSARIANTES(ByVal MostrarTudo50 As Boolean)

        Dim FrmVerAniversariantes As New FrmAniversariantes
        FrmVerAniversariantes.rodapeAtributo1.Text = "Vazio"
        FrmVerAniversariantes.rodapeAtributo2.Text = "Vazio"
        FrmVerAniversariantes.rodapeAtributo3.Text = "Vazio"
        ' The Boolean becomes the text "True" or "False".
        FrmVerAniversariantes.rodapeMostrarTudo.Text = MostrarTudo50
        FrmVerAniversariantes.ShowDialog() ''Abre O formulario
    End Sub

End Module
