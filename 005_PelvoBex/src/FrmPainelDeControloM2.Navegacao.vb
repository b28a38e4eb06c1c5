' Navigation code for the control-panel form: each IR_PARA_ routine builds a fresh user control,
' docks it to fill, passes contentorSala to LIMPAR_CONTENTOR, adds the new control and usually
' sets Label1 as the page title, so contentorSala and Label1 are the state these routines share.
' The Load handler sets the window title from a stored preference and shows the test-only menu and
' footer only when SIGE_Estamos_em_teste is set. It then calls
' ModuloESTADO.CONTROLAR_CONFIGURACAO_DA_EMPRESA before module visibility is applied and ends on
' the panel start page. Menu handlers either swap the content area the same way or open a modal
' dialog and dispose it after it closes.
Imports System.Data.SqlClient
Imports System.Math
Imports System.Data.OleDb
Imports Lanrobex

Partial Public Class FrmPainelDeControloM2
    Inherits System.Windows.Forms.Form

    '-------------------CONTROLO DE VISIBILIDADE DE MODULOS-------------------
    Private Sub CONTROLO_DE_VISIBILIDADE_MODULAR()
        ' Each flag comes from PacotesDeInstalacao.ESTE_MODULO_ESTA_EM_USO with a one-letter code.
        ' Of these, only the "C" result is applied below, where it sets the visibility of menuRH.
        Dim financas As Boolean
        financas = PacotesDeInstalacao.ESTE_MODULO_ESTA_EM_USO("A")
        Dim bancaria As Boolean
        bancaria = PacotesDeInstalacao.ESTE_MODULO_ESTA_EM_USO("B")
        Dim rh As Boolean
        rh = PacotesDeInstalacao.ESTE_MODULO_ESTA_EM_USO("C")
        Dim servicos As Boolean
        servicos = PacotesDeInstalacao.ESTE_MODULO_ESTA_EM_USO("D")
        Dim contabilidade As Boolean
        contabilidade = PacotesDeInstalacao.ESTE_MODULO_ESTA_EM_USO("E")

        '--------MODULO FINANCEIRO
        Dim vendasEServicosGlobal As Boolean : vendasEServicosGlobal = financas Or bancaria
        ''--------fim modulo financeiros

        '-------modulo rh INICIO
        menuRH.Visible = rh
        '-------modulo rh FIM

    End Sub


#Region "ROTINAS DE NAVEGACAO"
    Private Sub IR_PARA_RECURSOS_HUMANOS()
        Dim frm As Fz01ConfiguracoesRH
        frm = New Fz01ConfiguracoesRH
        frm.Dock = DockStyle.Fill
        ' LIMPAR_CONTENTOR runs after the new control is built but before it is added, so the
        ' control being added is not affected by the clearing. The same order is used in the
        ' routines below it.
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(frm)

        Label1.Text = "CONFIGURAÇÕES DE RECURSOS HUMANOS"
    End Sub

    Private Sub IR_PARA_TESOURARIA()
        Dim frm As FzConfigTesouraria
        frm = New FzConfigTesouraria
        frm.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(frm)

        Label1.Text = "CONFIGURAÇÕES DE TESOURARIA"
    End Sub

    Private Sub IR_PARA_DEFINICÕES_DE_USUARIOS()
        Dim frm As FzConfiguracaoDeSeguranca
        frm = New FzConfiguracaoDeSeguranca
        frm.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(frm)

        Label1.Text = "CONFIGURAÇÕES DE SEGURANÇA"
    End Sub

    Private Sub IR_PARA_ESTADO()
        Dim frm As Fz00ConfiguracaoDeConstantes
        frm = New Fz00ConfiguracaoDeConstantes
        frm.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(frm)

        Label1.Text = "DEFINIÇÕES DE PARÁMETROS DO ESTADO"
    End Sub

    Private Sub IR_PARA_CONFIG_EXPOSTO()
        Dim frm As FzConfigGerais1
        frm = New FzConfigGerais1
        frm.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(frm)

        Label1.Text = "CONFIGURAÇÕES GERAIS"
    End Sub
    Private Sub IR_PARA_pagina_inicial_do_painel()
        Dim frm As FzInicioDoPainelControlo
        frm = New FzInicioDoPainelControlo
        frm.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(frm)

        Label1.Text = "PAINEL DE CONTROLO"
    End Sub
    Private Sub IR_PARA_CONFIG_CONTABILIDADE_GERAL()
        Dim frm As FzConfigCtblGeral
        frm = New FzConfigCtblGeral
        frm.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(frm)

        Label1.Text = "DEFINIÇÕES DE CONTABILIDADE"
    End Sub


    Private Sub IR_PARA_FUNCIONARIOS()
        Dim frm As FzMenuFuncionarios2
        frm = New FzMenuFuncionarios2
        frm.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(frm)

        Label1.Text = "FUNCIONÁRIOS"
    End Sub
#End Region

    Private Sub FrmPainelDeControloM2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The preference reader is built on the shared connection string, and the "AderiuNaFE"
        ' preference is read as a Boolean. The title is replaced only when that value is True;
        ' otherwise the form keeps its existing title.
        Dim pdc As New ProcuradorDePreferencias(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim AderiuNaFE As Boolean : AderiuNaFE = pdc.BUSCAR_VALO_DE_UMA_PREFERENCIA_Booleana("AderiuNaFE")
        If AderiuNaFE Then
            Me.Text = "ANGOGESTÃO/Painel de Controlo   [A Facturação está electróbica activa]"
        End If
        '-------------------- CONFIGURAR FACILIDADES DE EXPOSICAO --------------------
        menuExposicao.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste


        ' CONFIGURACAO DE RODAPE
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' The exposition menu and both footer items follow the single test flag, so all three
        ' appear or hide together.
        rodapeAccess.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' Matches the left container to the full menu's width, so the menu is not clipped.
        contentorEsquerda.Width = menuCompleto.Width

        '-------------CONTROLO DE VISUALIZACAO DE MODULOS ADQUIRIDOS
        '---------Verificando 
        ModuloESTADO.CONTROLAR_CONFIGURACAO_DA_EMPRESA()
        '---------Configurando Controlo de Mudulos
        Me.CONTROLO_DE_VISIBILIDADE_MODULAR()

        ' The start page is opened last, after the company check and the module visibility have
        ' run, so the panel opens with its menus already set.
        IR_PARA_pagina_inicial_do_painel()

    End Sub
#Region "CONTROLO DE CAIXA"
    ''' <summary>
    ''' ControladorDeCaixa.ABRIR_NOVO_TURNO_AGORA is called with the current user name, False and
    ''' "GERAL". The NÓS_A_NOSA_CAIXA and NÓS_A_MINHA_CAIXA values are copied into footer labels
    ''' only after that call, so the labels show the state as it stands once the call returns.
    ''' </summary>
    Private Sub CONTROLO_DE_CAIXA1()
        ControladorDeCaixa.ABRIR_NOVO_TURNO_AGORA(EU2.USER_NAME, False, "GERAL")

        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        rodapeDataDeHoje.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura
        rodapeEstadoDaCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues

        ' Non-string values here are put into Text by VB's implicit conversion.
        rodapeEstadoDaCaixaIngles.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoBooleano
        rodapeNossaCaixaExiste.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Existe


        rodapeIdMinhaCaixa.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.Codigo_Caixa
        rodpeEstadoMinhaCaixa.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto
        rodapeDataMinhaCaixa.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.Data_Registo
        rodapeMinhaCaixaExiste.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe
    End Sub
#End Region

    Private Sub CONTROLAR_PRIVILEGIOS()

    End Sub
#Region "NAVEGACAO PAINEL"
    ''' <summary>
    ''' Unlike the other navigation routines, this one leaves Label1 unchanged, so whatever title
    ''' was shown before stays on screen.
    ''' </summary>
    Private Sub IR_PARA_PAGINA_INICIAL()
        LIMPAR_CONTENTOR(contentorSala)

        Dim Fz00PaginaInicialGeral2 As Fz00PaginaInicialGeral
        Fz00PaginaInicialGeral2 = New Fz00PaginaInicialGeral
        Fz00PaginaInicialGeral2.Dock = DockStyle.Fill

        contentorSala.Controls.Add(Fz00PaginaInicialGeral2)

    End Sub


    Private Sub IR_PARA_VENDAS()
        Dim frm As FzConfigVendas
        frm = New FzConfigVendas
        frm.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(frm)
        Label1.Text = "CONFIGURAÇÕES COMERCIAIS (VENDA/PRESTAÇÃO DE SERVIÇOS)"
    End Sub



    Private Sub IR_PARA_NOTA_DE_CREDITO()
        LIMPAR_CONTENTOR(contentorSala)
        Dim Frm As Fz03MenuDocumentosNC
        Frm = New Fz03MenuDocumentosNC
        Frm.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Frm)

        Label1.Text = "NOTAS DE CRÉDITO"
    End Sub

#End Region


    ''' <summary>
    ''' Entidade50 has no declared type. It is written into the control's rodapeEntidade before the
    ''' control is shown, and it also selects the title.
    ''' </summary>
    Private Sub IR_PARA_CLIENTES(ByVal Entidade50)
        Dim frm As Fz02MenuClientes
        frm = New Fz02MenuClientes
        frm.Dock = DockStyle.Fill
        frm.rodapeEntidade.Text = Entidade50
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(frm)

        Dim novoTitulo As String

        novoTitulo = "NOSSOS CLIENTES"
        ' The comparison uses UCase, so it ignores letter case. For example, "fornecedores" or
        ' "Fornecedores" gives "NOSSOS FORNECEDORES", while "Cliente" from itemCliente1 keeps
        ' "NOSSOS CLIENTES".
        If UCase(Entidade50) = "FORNECEDORES" Then : novoTitulo = "NOSSOS FORNECEDORES"
        End If


        Label1.Text = novoTitulo
    End Sub


    Private Sub IR_PARA_CONTAS_A_PAGAR()
        LIMPAR_CONTENTOR(contentorSala)
        Dim Frm As Fz02FornecedoresKilapieiros
        Frm = New Fz02FornecedoresKilapieiros
        Frm.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Frm)

        Label1.Text = "CONTAS À PAGAR"
    End Sub
    Private Sub IR_PARA_CONTAS_A_RECEBER()
        LIMPAR_CONTENTOR(contentorSala)
        Dim Frm As Fz02MenuClientesKilapieiros
        Frm = New Fz02MenuClientesKilapieiros
        Frm.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Frm)

        Label1.Text = "CONTAS À RECEBER"
    End Sub

    ''' <summary>
    ''' ShowDialog blocks until the dialog closes. Forms shown modally are not disposed when they
    ''' close, so Dispose is called explicitly afterwards; the same pattern is used in the dialog
    ''' handlers below.
    ''' </summary>
    Private Sub subMenuCalculadoraDeIVA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuCalculadoraDeIVA.Click
        Dim CALCULADORA_IVA As New FrmCalculadorIvaIndirecto
        CALCULADORA_IVA.ShowDialog()
        CALCULADORA_IVA.Dispose()


    End Sub

    Private Sub itemContabilidadeLUCRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemContabilidadeLUCRO.Click
        Dim frm As New PelvoBex.frmLucroDeVendas
        ' ShowInTaskbar is set to False so the modal report does not get its own taskbar entry.
        frm.ShowInTaskbar = False
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    ''' <summary>
    ''' This handler swaps the content area but, like IR_PARA_PAGINA_INICIAL, does not update
    ''' Label1.
    ''' </summary>
    Private Sub itemSaft2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemSaft2.Click
        LIMPAR_CONTENTOR(contentorSala)
        Dim Frm As Fz02MenuSaft
        Frm = New Fz02MenuSaft
        Frm.Dock = DockStyle.Fill
        contentorSala.Controls.Add(Frm)

    End Sub

    Private Sub SériesDeDocumentosToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemSeriesdeDocumentos.Click
        Dim X As New Frm00MinhaSerie
        ' rodapeOrigem is set to "P" before ShowDialog, so the value is already in place while the
        ' dialog is open.
        X.rodapeOrigem.Text = "P"
        X.ShowDialog()
        X.Dispose()
    End Sub

    Private Sub BancosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemBancos.Click
        Dim FrmBanks As New FrmBancos
        FrmBanks.ShowDialog()
        FrmBanks.Dispose()
    End Sub

    Private Sub itemCliente1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemCliente1.Click
        ' The "Cliente" argument makes IR_PARA_CLIENTES keep the default "NOSSOS CLIENTES" title.
        IR_PARA_CLIENTES("Cliente")
    End Sub

End Class
