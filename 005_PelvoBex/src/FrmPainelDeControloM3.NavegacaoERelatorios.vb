Imports System.Windows
Imports Lanrobex

Partial Public Class FrmPainelDeControloM3
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Asks PacotesDeInstalacao about each module letter code. It then combines the first two
    ''' answers into a single section flag.
    ''' </summary>
    Private Sub CONTROLO_DE_VISIBILIDADE_MODULAR()
        Dim Usamos_modulo_de_Alimentar As Boolean = PacotesDeInstalacao.ESTE_MODULO_ESTA_EM_USO("A")
        Dim Usamos_modulo_de_Falecidos As Boolean = PacotesDeInstalacao.ESTE_MODULO_ESTA_EM_USO("B")


        Dim Usamos_modulo_de_Assuntos_gerais As Boolean = PacotesDeInstalacao.ESTE_MODULO_ESTA_EM_USO("C")
        Dim Usamos_modulo_de_Cadastro_residencial As Boolean = PacotesDeInstalacao.ESTE_MODULO_ESTA_EM_USO("D")
        Dim Usamos_modulo_de_Espera_habitacao As Boolean = PacotesDeInstalacao.ESTE_MODULO_ESTA_EM_USO("E")


        ' Or evaluates both operands and yields True if either module is in use. For example, A in
        ' use and B not gives True, and only both absent gives False.
        Dim Mostrar_secao_geral As Boolean = Usamos_modulo_de_Alimentar Or Usamos_modulo_de_Falecidos


    End Sub


    ''' <summary>
    ''' Shows the control panel's own start page and sets the Panel5 caption. It differs from
    ''' IR_PARA_PAGINA_INICIAL, which loads a different control and leaves every caption as it is.
    ''' </summary>
    Private Sub IR_PARA_pagina_inicial_do_painel()
        Dim NovoFormulario = New FzInicioDoPainelControlo()
        ' Dock Fill makes the control take the whole of contentorSala, so the container must be
        ' cleared first or the new page would share it with the old one.
        NovoFormulario.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(NovoFormulario)
        Panel5.Text = "PAINEL DE CONTROLO"
    End Sub


    ''' <summary>
    ''' Shows or hides menu entries from the modular licence flags in the shared NAVEGANDO settings.
    ''' </summary>
    Private Sub carregar_visibilidade()

        ' One flag drives the left menu entry, the top menu item and their separator, so the three
        ' appear or disappear together and no orphan separator is left behind.
        menuVendaMercadoriaEsquerda.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_LICENCAS_MODULARES.MODULO_VD_ACTIVO
        ProdutosToolStripMenuItem1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_LICENCAS_MODULARES.MODULO_VD_ACTIVO
        separadordeVendas.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_LICENCAS_MODULARES.MODULO_VD_ACTIVO

        menuVenda.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_LICENCAS_MODULARES.MODULO_PS_ACTIVO
        ServiçosToolStripMenuItem.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_LICENCAS_MODULARES.MODULO_PS_ACTIVO
        separadordeServiços.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_LICENCAS_MODULARES.MODULO_PS_ACTIVO

        ' Only one item depends on this flag, so hiding it takes away every entry reached through
        ' that menu.
        RHumanosToolStripMenuItem.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_LICENCAS_MODULARES.MODULO_RH_ACTIVO
    End Sub

    ''' <summary>
    ''' The order of the load steps matters. Licence visibility comes first, then the test-only
    ''' items, then the layout width and the company configuration. The start page is added last,
    ''' after every setting has been applied.
    ''' </summary>
    Private Sub FrmPainelDeControloM3_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        carregar_visibilidade()
        ' The same test flag governs a menu and two footer fields, so outside test mode none of
        ' them is visible.
        menuExposicao.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        rodapeAccess.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        ' The left container is given the full menu's width so the menu is not cut off.
        contentorEsquerda.Width = menuCompleto.Width
        ModuloESTADO.CONTROLAR_CONFIGURACAO_DA_EMPRESA()
        CONTROLO_DE_VISIBILIDADE_MODULAR()

        IR_PARA_pagina_inicial_do_painel()


    End Sub
    ''' <summary>
    ''' Opens a new shift for the current user with the arguments False and "GERAL". It then copies
    ''' the shared cash-register state into the footer fields. The reads come after the call, so the
    ''' footer shows whatever that call leaves in NAVEGANDO.NÓS_A_NOSA_CAIXA and NÓS_A_MINHA_CAIXA.
    ''' </summary>
    Private Sub CONTROLO_DE_CAIXA1()
        ControladorDeCaixa.ABRIR_NOVO_TURNO_AGORA(EU2.USER_NAME, False, "GERAL")

        ' The first group of fields shows the shared register: its code, opening date, state in
        ' Portuguese, boolean state and an existence flag.
        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        rodapeDataDeHoje.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura
        rodapeEstadoDaCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues
        rodapeEstadoDaCaixaIngles.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoBooleano
        rodapeNossaCaixaExiste.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Existe

        ' The second group shows the current user's own register, from a separate shared object.
        rodapeIdMinhaCaixa.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.Codigo_Caixa
        rodpeEstadoMinhaCaixa.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.EstaAberto
        rodapeDataMinhaCaixa.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.Data_Registo
        rodapeMinhaCaixaExiste.Text = NAVEGANDO.NÓS_A_MINHA_CAIXA.Existe


    End Sub
    Private Sub CONTROLAR_PRIVILEGIOS()

    End Sub


    ''' <summary>
    ''' Loads the general start page into contentorSala. Unlike IR_PARA_pagina_inicial_do_painel,
    ''' this method clears the container before it creates the control.
    ''' </summary>
    Private Sub IR_PARA_PAGINA_INICIAL()
        LIMPAR_CONTENTOR(contentorSala)

        Dim UC As New Fz00PaginaInicialGeral()
        UC.Dock = DockStyle.Fill
        contentorSala.Controls.Add(UC)


    End Sub

    ''' <summary>
    ''' Opens the price table modally. Setting rodapeHabilitarAvancado to "True" beforehand is the
    ''' only difference from a plain open of the same form.
    ''' </summary>
    Private Sub IR_PARA_TABELA_DE_PRECOS()

        Dim NovoFormulario = New Frm02ListaDeProdutos22
        NovoFormulario.rodapeHabilitarAvancado.Text = "True"
        NovoFormulario.ShowDialog()

    End Sub

    Private Sub IR_PARA_CONTAS_A_RECEBER_RELATORIO()


        Dim NovoFormulario = New FrtContasReceberAndPagar
        NovoFormulario.rodapeNomeRelatorio.Text = "CORE"
        ' Only the receivables path sets the proforma field. The payables path leaves it at
        ' whatever the form itself holds.
        NovoFormulario.rodapeEhProforma.Text = "False"
        NovoFormulario.rodapeUsername.Text = "Todos"
        NovoFormulario.ShowDialog()

    End Sub

    ''' <summary>
    ''' Same form as the receivables report, but with the code "COPA" and no proforma value.
    ''' </summary>
    Private Sub IR_PARA_CONTAS_A_PAGAR_RELATORIO()
        Dim NovoFormulario = New FrtContasReceberAndPagar
        NovoFormulario.rodapeNomeRelatorio.Text = "COPA"
        NovoFormulario.rodapeUsername.Text = "Todos"
        NovoFormulario.ShowDialog()
    End Sub

    ''' <summary>
    ''' Puts the sales report page into contentorSala, passes the activity text to it and sets the
    ''' title in Label1.
    ''' </summary>
    Private Sub IR_PARA_RELATORIO_DE_VENDAS(ByVal Actividade_Venda_ou_PS50 As String)
        Dim UC As New fz02MenuRelatAdminEXPO()
        UC.rodapeActividade.Text = Actividade_Venda_ou_PS50
        UC.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(UC)
        Dim Titulo As String = "RELATÓRIO DE VENDAS (DE PRODUTOS)"
        ' The case-insensitive test picks the title. "Venda", "VENDA" and "vd" all give the
        ' products title. Any other value, such as "PS" from menuVenda, gives the services title.
        If UCase(Actividade_Venda_ou_PS50) <> "VENDA" And UCase(Actividade_Venda_ou_PS50) <> "VD" Then Titulo = "RELATÓRIO DE PRESTAÇÃO DE SERVIÇOS"
        Label1.Text = Titulo
    End Sub


    ''' <summary>
    ''' Loads the shift list into contentorSala and sets a fixed title. It passes nothing to the
    ''' Fz02Turnos control.
    ''' </summary>
    Private Sub IR_PARA_TURNOS(ByVal Actividade_Venda_ou_PS50 As String)
        Dim UC As New Fz02Turnos()

        UC.Dock = DockStyle.Fill
        LIMPAR_CONTENTOR(contentorSala)
        contentorSala.Controls.Add(UC)
        Dim Titulo As String = "LISTAGEM DE TURNOS"

        Label1.Text = Titulo
    End Sub


    ''' <summary>
    ''' Both back buttons go through VOLTAR, so a change to leaving behaviour only needs to be made
    ''' once.
    ''' </summary>
    Private Sub botaoVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoVoltar.Click
        VOLTAR()

    End Sub

    ''' <summary>
    ''' Loads the sales-document menu into the main panel and leaves Label1 as it was.
    ''' </summary>
    Private Sub OutrosDocumentosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OutrosDocumentosToolStripMenuItem.Click
        LIMPAR_CONTENTOR(contentorSala)

        Dim UC As New Fz03MenuDocVendas()
        UC.Dock = DockStyle.Fill
        contentorSala.Controls.Add(UC)
    End Sub

    ''' <summary>
    ''' Closing this form is the whole of the "back" action. Closing it also removes whatever
    ''' control contentorSala is hosting.
    ''' </summary>
    Private Sub VOLTAR()
        Me.Close()
    End Sub
    Private Sub botaoVoltar2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoVoltar2.Click
        VOLTAR()
    End Sub

    ''' <summary>
    ''' The detailed and the summary till reports are separate forms. Both get "Venda" as their
    ''' activity, but the field names differ: rodapeActividade here, rodapeCodigoActividade in the
    ''' summary form.
    ''' </summary>
    Private Sub DetalhadoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DetalhadoToolStripMenuItem.Click
        Dim NovoFormulario = New FrtVendaDoCaixaHorizontal

        NovoFormulario.rodapeActividade.Text = "Venda"

        NovoFormulario.ShowDialog()
    End Sub

    Private Sub SintéticoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SintéticoToolStripMenuItem.Click
        Dim NovoFormulario = New FrtVendaDoCaixaVertical

        NovoFormulario.rodapeCodigoActividade.Text = "Venda"

        NovoFormulario.ShowDialog()
    End Sub

    ''' <summary>
    ''' This handler has no Handles clause, so it runs only if a click event is attached to it with
    ''' AddHandler.
    ''' </summary>
    Private Sub opcaoGerirModulosDaAplicacao_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim NovoFormulario = New FrmPacotesDoAPP
        NovoFormulario.ShowDialog()

    End Sub

    ''' <summary>
    ''' Opens the same inventory form as InventárioDeProdutosToolStripMenuItem, with no parameters.
    ''' </summary>
    Private Sub ReceitasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceitasToolStripMenuItem.Click
        Dim NovoFormulario = New FrtInventario
        NovoFormulario.ShowDialog()
    End Sub

    Private Sub TabelaDePreçosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabelaDePreçosToolStripMenuItem.Click

        IR_PARA_TABELA_DE_PRECOS()

    End Sub

    ''' <summary>
    ''' ShowInTaskbar False keeps the modal profit forecast from appearing as a separate taskbar
    ''' entry. InventárioComLucroToolStripMenuItem opens the same form the same way.
    ''' </summary>
    Private Sub LucroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LucroToolStripMenuItem.Click
        Dim NovoFormulario = New FrtPrevisaoLucro
        NovoFormulario.ShowInTaskbar = False
        NovoFormulario.ShowDialog()
    End Sub

    ''' <summary>
    ''' The nearly-expired and expired lists open the same form. Only the model code differs:
    ''' "Modelo01" here and "Modelo02" in the next handler.
    ''' </summary>
    Private Sub QuaseVencidosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuaseVencidosToolStripMenuItem.Click
        Dim NovoFormulario = New Frm02MapaDeProdutosEXP

        NovoFormulario.rodapeModelo.Text = "Modelo01"

        NovoFormulario.ShowDialog()
    End Sub

    Private Sub VencidosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VencidosToolStripMenuItem.Click
        Dim NovoFormulario = New Frm02MapaDeProdutosEXP

        NovoFormulario.rodapeModelo.Text = "Modelo02"

        NovoFormulario.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the stock-entry report for model "01" and the logged-in user, with selectorModelo1
    ''' ticked so the form's selector matches the model code passed to it.
    ''' </summary>
    Private Sub RelatórioDeEntradaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelatórioDeEntradaToolStripMenuItem.Click
        Dim NovoFormulario = New Frm02ProdutosEntradosNoStockDia

        NovoFormulario.rodapeModelo.Text = "01"
        NovoFormulario.rodapeusername.Text = EU2.USER_NAME
        NovoFormulario.selectorModelo1.Checked = True

        NovoFormulario.ShowDialog()
    End Sub

    Private Sub RelatórioDeEntradaEmStockToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Shares form and model with QuantidadesEmEstoqueToolStripMenuItem. The added
    ''' rodapeSoExcluidos value "Sim" is the only difference.
    ''' </summary>
    Private Sub ExistênciasToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExistênciasToolStripMenuItem1.Click
        Dim NovoFormulario = New Frm02MapaDeProdutosVertical

        NovoFormulario.rodapeModelo.Text = "Modelo01"
        NovoFormulario.rodapeSoExcluidos.Text = "Sim"

        NovoFormulario.ShowDialog()
    End Sub

    ''' <summary>
    ''' "Modelo04" with rodapeSoExcluidos "Sim". ModeloSimplesToolStripMenuItem1 opens the same
    ''' model without that field.
    ''' </summary>
    Private Sub QuantidadesVendidasToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuantidadesVendidasToolStripMenuItem1.Click
        Dim NovoFormulario = New Frm02MapaDeProdutosVertical

        NovoFormulario.rodapeModelo.Text = "Modelo04"
        NovoFormulario.rodapeSoExcluidos.Text = "Sim"

        NovoFormulario.ShowDialog()
    End Sub

    Private Sub HistóricoDeExclusãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistóricoDeExclusãoToolStripMenuItem.Click
        Dim NovoFormulario = New Frm02MapaDeProdutosExcluidos

        NovoFormulario.rodapeModelo.Text = "01"

        NovoFormulario.ShowDialog()


    End Sub

    Private Sub ListarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListarToolStripMenuItem.Click

        Dim NovoFormulario = New FrmRelatProdEnco

        NovoFormulario.rodapeUsername.Text = "Todos"

        NovoFormulario.ShowDialog()
    End Sub

    ''' <summary>
    ''' The vertical product map is reused for several reports. The model code picks the report:
    ''' "Modelo01" for stock quantities, "Modelo02" for rupture, "Modelo03" for purchase suggestions
    ''' and "Modelo04" for the simple model.
    ''' </summary>
    Private Sub SugestãoDeCompraToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SugestãoDeCompraToolStripMenuItem.Click
        Dim NovoFormulario = New Frm02MapaDeProdutosVertical

        NovoFormulario.rodapeModelo.Text = "Modelo03"

        NovoFormulario.ShowDialog()
    End Sub

    Private Sub RoupturaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RoupturaToolStripMenuItem.Click
        Dim NovoFormulario = New Frm02MapaDeProdutosVertical

        NovoFormulario.rodapeModelo.Text = "Modelo02"

        NovoFormulario.ShowDialog()
    End Sub

    Private Sub QuantidadesEmEstoqueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles QuantidadesEmEstoqueToolStripMenuItem.Click
        Dim NovoFormulario = New Frm02MapaDeProdutosVertical

        NovoFormulario.rodapeModelo.Text = "Modelo01"

        NovoFormulario.ShowDialog()

    End Sub

    Private Sub HistóricoDeSaídaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HistóricoDeSaídaToolStripMenuItem.Click

        Dim NovoFormulario = New F02RelatBaixaDeEstoque

        NovoFormulario.rodapeCodigoProduto.Text = "Todos"
        NovoFormulario.ShowDialog()

    End Sub

    Private Sub ModeloSimplesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModeloSimplesToolStripMenuItem1.Click
        Dim NovoFormulario = New Frm02MapaDeProdutosVertical

        NovoFormulario.rodapeModelo.Text = "Modelo04"

        NovoFormulario.ShowDialog()

    End Sub

    Private Sub ModeloSimplesPeriódicoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModeloSimplesPeriódicoToolStripMenuItem.Click
        Dim NovoFormulario = New Frm02ProdutosVendidosVertical

        NovoFormulario.rodapeModelo.Text = "M01"
        NovoFormulario.rodapeusername.Text = "Todos"
        NovoFormulario.ShowDialog()
    End Sub

    Private Sub ModeloComEstoqueToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModeloComEstoqueToolStripMenuItem.Click

        Dim NovoFormulario = New Frm02ProdutosVendidosVertical

        NovoFormulario.rodapeModelo.Text = "M05"
        NovoFormulario.rodapeusername.Text = "Todos"
        NovoFormulario.ShowDialog()
    End Sub

    Private Sub CálculoDaReceitaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CálculoDaReceitaToolStripMenuItem.Click
        Dim NovoFormulario = New Frm02ProdutosVendidosVertical

        NovoFormulario.rodapeModelo.Text = "M02"
        NovoFormulario.rodapeusername.Text = "Todos"
        NovoFormulario.ShowDialog()
    End Sub

    Private Sub ModeloComLucro1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModeloComLucro1ToolStripMenuItem.Click
        Dim NovoFormulario = New Frm02ProdutosVendidosVertical

        NovoFormulario.rodapeModelo.Text = "M03"
        NovoFormulario.rodapeusername.Text = "Todos"
        NovoFormulario.ShowDialog()
    End Sub

    Private Sub ModeloComLucro2ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModeloComLucro2ToolStripMenuItem.Click
        Dim NovoFormulario = New Frm02ProdutosVendidosVertical

        NovoFormulario.rodapeModelo.Text = "M04"
        NovoFormulario.rodapeusername.Text = "Todos"
        NovoFormulario.ShowDialog()
    End Sub

    ''' <summary>
    ''' The SAF-T menu is loaded here and from ToolStripButton3 in the same way. Neither path
    ''' changes Label1, so the previous title stays on screen.
    ''' </summary>
    Private Sub FicheiroSaftToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FicheiroSaftToolStripMenuItem.Click
        LIMPAR_CONTENTOR(contentorSala)


        Dim UC As New Fz02MenuSaft()
        UC.Dock = DockStyle.Fill
        contentorSala.Controls.Add(UC)
    End Sub

    ''' <summary>
    ''' This panel swap also updates Label1, so the caption shows where the user is.
    ''' </summary>
    Private Sub RecibosEmitidosToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecibosEmitidosToolStripMenuItem.Click
        LIMPAR_CONTENTOR(contentorSala)


        Dim UC As New Fz03MenuRecibosProC()
        UC.Dock = DockStyle.Fill
        contentorSala.Controls.Add(UC)
        Label1.Text = "PAINEL DE CONTROLO/Histórico de recibos emitidos"
    End Sub


    ''' <summary>
    ''' Start and end are both set to today, so the first range covers only the current day. The
    ''' Date values are turned into text by VB's implicit conversion, so their format follows the
    ''' current culture.
    ''' </summary>
    Private Sub MapaDeOrçamentosToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapaDeOrçamentosToolStripMenuItem1.Click
        Dim NovoFormulario = New FrtVendaServicosProforma32
        NovoFormulario.rodapeInicio.Text = Now.Date
        NovoFormulario.rodapeFim.Text = Now.Date
        NovoFormulario.rodapeActividade.Text = "PSMecanica"
        NovoFormulario.rodapeUsuarioMesmo.Text = "Todos"
        ' Here the due-days value is a fixed "10". MapaDePróFormasToolStripMenuItem instead reads
        ' it from the shared exposition settings.
        NovoFormulario.rodapeDiasVencimento.Text = "10"
        NovoFormulario.rodapeEhProforma.Text = "True"
        NovoFormulario.ShowDialog()
    End Sub

    Private Sub MapaDeEncomendasToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapaDeEncomendasToolStripMenuItem1.Click

        Dim NovoFormulario = New F02RelatorioEncoCx44
        NovoFormulario.ShowDialog()

    End Sub

    ''' <summary>
    ''' Opens the proforma map for today, for all users, with the due period taken from
    ''' configuration.
    ''' </summary>
    Private Sub MapaDePróFormasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapaDePróFormasToolStripMenuItem.Click

        Dim NovoFormulario = New F02RelatVendaProfCx555
        NovoFormulario.rodapeInicio.Text = Now.Date
        NovoFormulario.rodapeFim.Text = Now.Date


        NovoFormulario.rodapeUsuarioMesmo.Text = "Todos"
        NovoFormulario.rodapeDiasVencimento.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura

        NovoFormulario.ShowDialog()
    End Sub

    Private Sub ContasÀReceberToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContasÀReceberToolStripMenuItem.Click
        Me.IR_PARA_CONTAS_A_RECEBER_RELATORIO()
    End Sub

    Private Sub ContasÀPagarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ContasÀPagarToolStripMenuItem.Click
        Me.IR_PARA_CONTAS_A_PAGAR_RELATORIO()
    End Sub

    Private Sub NotasERecibosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotasERecibosToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' The customer ranking covers one year back from today, keeps the top "10" and sorts "DESC".
    ''' Only rodapeTipo differs between the two ranking entries: "Quantidade" here, "Qualidade" in
    ''' the next handler.
    ''' </summary>
    Private Sub NºDeComprasToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NºDeComprasToolStripMenuItem1.Click
        Dim NovoFormulario1 As New F02RelatRankingVendaClientes


        NovoFormulario1.rodapeData1.Text = Now.Date.AddYears(-1)
        NovoFormulario1.rodapeData2.Text = Now.Date
        NovoFormulario1.rodapeTotal.Text = "10"
        NovoFormulario1.rodapeTipo.Text = "Quantidade"
        NovoFormulario1.rodapeOrdenacao.Text = "DESC"

        NovoFormulario1.ShowDialog()
    End Sub

    Private Sub PorVolumeDeComprasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PorVolumeDeComprasToolStripMenuItem.Click
        Dim NovoFormulario1 As New F02RelatRankingVendaClientes

        NovoFormulario1.rodapeData1.Text = Now.Date.AddYears(-1)
        NovoFormulario1.rodapeData2.Text = Now.Date
        NovoFormulario1.rodapeTotal.Text = "10"
        NovoFormulario1.rodapeTipo.Text = "Qualidade"
        NovoFormulario1.rodapeOrdenacao.Text = "DESC"
        NovoFormulario1.ShowDialog()

    End Sub

    ''' <summary>
    ''' The sales-profit form is kept off the taskbar, like the other profit forms opened from this
    ''' panel.
    ''' </summary>
    Private Sub ApuramentoDeLucroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ApuramentoDeLucroToolStripMenuItem.Click
        Dim NovoFormulario = New frmLucroDeVendas
        NovoFormulario.ShowInTaskbar = False
        NovoFormulario.ShowDialog()

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        LIMPAR_CONTENTOR(contentorSala)


        Dim UC As New Fz02MenuSaft()
        UC.Dock = DockStyle.Fill
        contentorSala.Controls.Add(UC)
    End Sub

    Private Sub InventárioComLucroToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InventárioComLucroToolStripMenuItem.Click
        Dim NovoFormulario = New FrtPrevisaoLucro
        NovoFormulario.ShowInTaskbar = False
        NovoFormulario.ShowDialog()
    End Sub

    Private Sub InventárioDeProdutosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InventárioDeProdutosToolStripMenuItem.Click
        Dim NovoFormulario = New FrtInventario
        NovoFormulario.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the company record modally, with no parameters.
    ''' </summary>
    Private Sub VerFichaDaEmpresaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerFichaDaEmpresaToolStripMenuItem.Click
        Dim NovoFormulario = New F00Empresa1
        NovoFormulario.ShowDialog()
    End Sub

    ''' <summary>
    ''' The customer list uses Show rather than ShowDialog, so this window stays usable while the
    ''' list is open. The supplier list opens the same form, with "Fornecedor" in place of
    ''' "Cliente".
    ''' </summary>
    Private Sub ListaDeClientesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaDeClientesToolStripMenuItem.Click
        Dim NovoFormulario = New frmCliFornRelatorio
        NovoFormulario.rodapeEntidade.Text = "Cliente"
        NovoFormulario.Show()
    End Sub

    ''' <summary>
    ''' Two menu entries with similar names open different forms. This one opens
    ''' FrmReorioDeTodosDireitos with no parameters.
    ''' </summary>
    Private Sub VerPivilégiosDeUsuários1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerPivilégiosDeUsuários1ToolStripMenuItem.Click
        Dim NovoFormulario = New FrmReorioDeTodosDireitos()

        NovoFormulario.ShowDialog()
    End Sub

    Private Sub VerPrivilégiosDeUsuários1ToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles VerPrivilégiosDeUsuários1ToolStripMenuItem.Click
        Dim NovoFormulario = New FrtPrivilegiosDoUsuario
        NovoFormulario.rodapeCodigoModulo.Text = "Todos"
        NovoFormulario.ShowDialog()
    End Sub

    Private Sub DocumentosEmitidosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumentosEmitidosToolStripMenuItem.Click


        Dim NovoFormulario = New Frm02MenuDocumentosRH

        NovoFormulario.ShowDialog()
    End Sub

    ''' <summary>
    ''' The two receipt-map entries open the same report form, with no parameters.
    ''' </summary>
    Private Sub MapaDeRecibosEmitidosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapaDeRecibosEmitidosToolStripMenuItem.Click
        Dim NovoFormulario = New F02RelatorioMapaDeRecibos
        NovoFormulario.ShowDialog()
    End Sub

    Private Sub RecibosEmitidosToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecibosEmitidosToolStripMenuItem1.Click
        Dim NovoFormulario = New F02RelatorioMapaDeRecibos
        NovoFormulario.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the credit-note map only when ContraVenda.QUANTAR_VENDAS_REALIZADAS returns a count
    ''' above zero. A count of zero, or a negative one, shows a warning instead of an empty report.
    ''' NotasDeCréditoToolStripMenuItem1 repeats the same check.
    ''' </summary>
    Private Sub NotasDeCréditoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotasDeCréditoToolStripMenuItem.Click
        Dim total_de_vendas_ligadas_a_contas_a_receber As Integer = ContraVenda.QUANTAR_VENDAS_REALIZADAS()

        If total_de_vendas_ligadas_a_contas_a_receber > 0 Then


            Dim NovoFormulario = New F02RelatorioMapaDeNC
            NovoFormulario.ShowDialog()
        Else
            Dim mensagem As String
            mensagem = "Não existem Notas de Crédito para mostrar!"
            MessageBox.Show(mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Same check and outcome as NotasDeCréditoToolStripMenuItem, reached from a second menu entry.
    ''' </summary>
    Private Sub NotasDeCréditoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NotasDeCréditoToolStripMenuItem1.Click
        Dim total_de_vendas_ligadas_a_contas_a_receber As Integer = ContraVenda.QUANTAR_VENDAS_REALIZADAS()

        If total_de_vendas_ligadas_a_contas_a_receber > 0 Then
            Dim NovoFormulario = New F02RelatorioMapaDeNC
            NovoFormulario.ShowDialog()
        Else
            Dim mensagem As String
            mensagem = "Não existem Notas de Crédito para mostrar!"
            MessageBox.Show(mensagem, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Opens the staff list modally. The candidate list below follows the same pattern.
    ''' </summary>
    Private Sub MapaDeFuncionáriosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapaDeFuncionáriosToolStripMenuItem.Click
        Dim NovoFormulario = New FrmFuncionariosLista10
        NovoFormulario.ShowDialog()
    End Sub

    Private Sub MapaDeCandidatosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapaDeCandidatosToolStripMenuItem.Click
        Dim NovoFormulario = New FrmCandidatoLista
        NovoFormulario.ShowDialog()
    End Sub

    Private Sub ListaDeFornecedoresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListaDeFornecedoresToolStripMenuItem.Click
        Dim NovoFormulario = New frmCliFornRelatorio
        NovoFormulario.rodapeEntidade.Text = "Fornecedor"
        NovoFormulario.Show()
    End Sub

    ''' <summary>
    ''' Passes "Venda", which IR_PARA_RELATORIO_DE_VENDAS treats as the products case.
    ''' </summary>
    Private Sub menuVendaMercadoriaEsquerda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuVendaMercadoriaEsquerda.Click
        Me.IR_PARA_RELATORIO_DE_VENDAS("Venda")
    End Sub

    ''' <summary>
    ''' Passes "PS", which falls outside "VENDA" and "VD" and so gets the services title.
    ''' </summary>
    Private Sub menuVenda_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuVenda.Click

        Me.IR_PARA_RELATORIO_DE_VENDAS("PS")
    End Sub

    ''' <summary>
    ''' The product ranking covers the last month up to today, keeps the top "10" and sorts "DESC".
    ''' It opens with Show, so it does not block this form.
    ''' </summary>
    Private Sub ProdutosMaisVendidosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ProdutosMaisVendidosToolStripMenuItem.Click
        Dim NovoFormulario1 As New F02RelatorioRankingProd

        NovoFormulario1.rodapeData1.Text = Now.Date.AddMonths(-1)
        NovoFormulario1.rodapeData2.Text = Now.Date
        NovoFormulario1.rodapeTotal.Text = "10"
        NovoFormulario1.rodapeOrdenacao.Text = "DESC"
        NovoFormulario1.Show()
    End Sub

    Private Sub TopDeClientesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TopDeClientesToolStripMenuItem1.Click

    End Sub

    ''' <summary>
    ''' Opens the services inventory with model "2" as the price table. The products price table
    ''' goes through IR_PARA_TABELA_DE_PRECOS instead.
    ''' </summary>
    Private Sub TabelaDePreçosToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabelaDePreçosToolStripMenuItem1.Click

        Dim NovoFormulario = New frmInventarioServicos
        NovoFormulario.rodapeModelo.Text = "2"
        NovoFormulario.ShowDialog()
    End Sub

    Private Sub GameficaçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GameficaçãoToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Sales revenue report of type "03", for all activities and all users, over the year ending
    ''' today. Now.Date.Date gives the same value as Now.Date.
    ''' </summary>
    Private Sub ReceitasDeVendasToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReceitasDeVendasToolStripMenuItem.Click
        Dim NovoFormulario1 As New FrtVendaAdminVertical
        NovoFormulario1.rodapeTipo.Text = "03"
        NovoFormulario1.rodapeActividade.Text = "Todas"
        NovoFormulario1.rodapeInicio.Text = Now.Date.AddYears(-1)
        NovoFormulario1.rodapeFim.Text = Now.Date.Date
        NovoFormulario1.rodapeUsername.Text = "Todos"
        NovoFormulario1.ShowDialog()
    End Sub

    Private Sub MapaDeServiçosVendidosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MapaDeServiçosVendidosToolStripMenuItem.Click
        Dim NovoFormulario = New Frm11ServicosVendidosVertical

        NovoFormulario.rodapeModelo.Text = "M02"
        NovoFormulario.rodapeusername.Text = "Todos"
        NovoFormulario.ShowDialog()
    End Sub

    ''' <summary>
    ''' The shared register's opening date is handed over as the till date, so the
    ''' unposted-documents list follows whichever register NAVEGANDO currently holds.
    ''' </summary>
    Private Sub DocumentosPorLançarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DocumentosPorLançarToolStripMenuItem.Click

        Dim NovoFormulario = New frmVendasNaoLancadasNaTeso

        NovoFormulario.rodapeDataCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura
        NovoFormulario.ShowDialog()

    End Sub

End Class
