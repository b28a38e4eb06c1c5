''' <summary>
''' A general-accounting menu form. Many of its screens are shown by emptying the panel
''' contentorSala and docking one new screen into it. The rest open as modal dialogs that block this
''' menu until they close. Load starts on the home page. The till state read from
''' NAVEGANDO.NÓS_A_NOSA_CAIXA sets the till menu's colour, the open/reopen caption and the footer
''' labels, and CONTROLO_DE_CAIXA reapplies it after a shift is opened. VOLTAR hides this form,
''' hands USER_NAME to ABRIR_O_MENU_SELECCIONADO and then closes this form.
''' </summary>
Public Class frmMenuSoCtblGeral
    ''' <summary>
    ''' Maps the till to three looks: green with caption "Abrir" when EstadoBooleano is True, red
    ''' with "Reabrir" when it is False, and black when no till exists. In the black case the
    ''' option's caption is left as it was.
    ''' </summary>
    Private Sub CONTROLO_DE_CAIXA()
        If NAVEGANDO.NÓS_A_NOSA_CAIXA.Existe = True Then
            If NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoBooleano = True Then
                Me.menuCaixa.ForeColor = Drawing.Color.Green
                Me.opcaoAbrirCaixa.Text = "Abrir"
            Else
                Me.menuCaixa.ForeColor = Drawing.Color.Red
                Me.opcaoAbrirCaixa.Text = "Reabrir"

            End If

        Else
            'Faltanto criar a caixa.....  
            Me.menuCaixa.ForeColor = Drawing.Color.Black

        End If

        ' The footer is filled in every branch, even when Existe is False, so it then shows
        ' whatever the till object currently holds.
        Me.rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa
        Me.rodapeDataDeHoje.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura
        Me.rodapeEstadoDaCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.EstadoEmPortugues

    End Sub

    Private Sub IR_PARA_O_DIARIO()
        Dim frmDiario As New F04DiarioLogin

        ' ShowDialog blocks until the diary form closes. A new instance is built on each call, so
        ' nothing carries over between openings.
        frmDiario.ShowDialog()


    End Sub
    Private Sub IR_PARA_FLUXO_DE_CAIXA()
        Dim frmFluxo As New F01PreFluxoDeCaixa

        frmFluxo.ShowDialog()

    End Sub
    ''' <summary>
    ''' The sales report, embedded as the control panel embeds it, on the sales activity.
    ''' </summary>
    Private Sub IR_PARA_MRELATORIO_DE_VENDAS()
        Dim RelatorioDeVendas As New fz02MenuRelatAdminEXPO
        RelatorioDeVendas.rodapeActividade.Text = "Venda"
        ' Fill makes the report take the whole of contentorSala, like the other docked screens.
        RelatorioDeVendas.Dock = DockStyle.Fill

        ' Clearing before adding keeps exactly one screen in the panel; without it each menu
        ' choice would stack a new screen over the old ones.
        Me.contentorSala.Controls.Clear()
        Me.contentorSala.Controls.Add(RelatorioDeVendas)
    End Sub


    Private Sub IR_PARA_O_BALANCETE()
        Dim frmBalancete As New F02PreRelatBalancete2

        frmBalancete.ShowDialog()

    End Sub
    Private Sub IR_PARA_PAGINA_INICIAL()
        ' Here the panel is cleared before the page is built; the order against construction makes
        ' no difference, only that Clear comes before Add.
        Me.contentorSala.Controls.Clear()
        Dim Fz00Imciio As New Fz00PaginaInicialGeral

        Fz00Imciio.Dock = DockStyle.Fill
        Me.contentorSala.Controls.Add(Fz00Imciio)

    End Sub
    Private Sub IR_PARA_O_LIVRO_DIÁRIO()
        ' Now.Date has a midnight time part, so VB's implicit conversion into the Text property
        ' shows only the date, in the current culture's format.
        Dim Data_Char As DateTime = Now.Date()
        Dim frmDiarioExclusivo As New F04DiarioDeTodasContaR

        frmDiarioExclusivo.rodapeDataDiario.Text = Data_Char
        frmDiarioExclusivo.ShowDialog()

    End Sub

    Private Sub IR_PARA_O_PGC()
        Dim FmenuPGC As New FMenuPGC

        FmenuPGC.ShowDialog()

    End Sub
    Private Sub IR_PARA_COMPRA_DE_MERCADORIAS()

        Dim Fz45ComparaMercadoria As New Fz45ComparaMercadoria

        Fz45ComparaMercadoria.Dock = DockStyle.Fill

        Me.contentorSala.Controls.Clear()
        Me.contentorSala.Controls.Add(Fz45ComparaMercadoria)

    End Sub

    Private Sub IR_PARA_COMPRA_DE_SERVICOS()

        Dim Fz45ServicoTerceiros As New Fz45ServicoTerceirosNovo

        Fz45ServicoTerceiros.Dock = DockStyle.Fill

        Me.contentorSala.Controls.Clear()
        Me.contentorSala.Controls.Add(Fz45ServicoTerceiros)

    End Sub

    Private Sub IR_PARA_VENDA_DE_MERCADORIAS()


        Dim Fz45VendaDeMercadoria As New Fz45VendaDeMercadoria

        Fz45VendaDeMercadoria.Dock = DockStyle.Fill

        Me.contentorSala.Controls.Clear()

        Me.contentorSala.Controls.Add(Fz45VendaDeMercadoria)


    End Sub
    Private Sub IR_PARA_VENDA_DE_SERVICOS()


        Dim Fz45VendaDeServicos As New Fz45VendaDeServicos

        Fz45VendaDeServicos.Dock = DockStyle.Fill

        Me.contentorSala.Controls.Clear()

        Me.contentorSala.Controls.Add(Fz45VendaDeServicos)
    End Sub
    ''' <summary>
    ''' Opens the miscellaneous-entries form as a modal dialog, like the diary and balance-sheet
    ''' options.
    ''' </summary>
    Private Sub IR_PARA_LANCAMENTOS_DIVERCOS()

        Dim Fdiversos As New Diversos000

        Fdiversos.ShowDialog()

    End Sub

    ''' <summary>
    ''' Closing is refused when the accounting setting C_Toda_venda_sera_lancada is True: the user
    ''' is told that each sale is already posted and how to change the setting, then the method
    ''' exits.
    ''' </summary>
    Private Sub IR_FAZER_O_FECHO()

        If NAVEGANDO.NÓS_GOSTAMOS.DE_CONTABILISTA.C_Toda_venda_sera_lancada = True Then
            Dim Titulo As String = "O lançamento de cada venda é feito automáticamente" & vbCrLf
            Dim Aviso As String = "Por isso, não será feito o fecho" & vbCrLf & vbCrLf & vbCrLf

            Dim Solucao As String = "Para alterar, vá nas configurações de Contabilidade..." & vbCrLf
            Dim Solucao2 As String = "e Desactive a opção: <<Fazer lançamento à cada venda>>"

            ' The vbCrLf breaks lay the message out as a title line, the warning, a gap of blank
            ' lines, then the two lines of the solution.
            Dim MsgCompleta As String = Titulo + Aviso + Solucao + Solucao2
            MessageBox.Show(MsgCompleta)
            Exit Sub
        End If


    End Sub
    'FABRICA 

    '-------------------
    Private Sub IR_PARA_FABRICAS()
        ' Same clear, dock and add pattern as the other panel screens, with Clear done before the
        ' screen is built.
        contentorSala.Controls.Clear()

        Dim FzMenuFabricas2 As New FzMenuFabricas2

        FzMenuFabricas2.Dock = DockStyle.Fill

        Me.contentorSala.Controls.Add(FzMenuFabricas2)

    End Sub


    Private Sub IR_PARA_MENU_PACOTES()

        contentorSala.Controls.Clear()
        Dim Ftypack As New FzPacotes
        Ftypack.Dock = DockStyle.Fill
        Me.contentorSala.Controls.Add(Ftypack)


    End Sub
    Private Sub IR_PARA_MENU_MATERIAS_PRIMAS()

        Me.contentorSala.Controls.Clear()

        Dim Fz02MenuMateriaPrima As New Fz02MenuMateriaPrima

        Fz02MenuMateriaPrima.Dock = DockStyle.Fill

        Me.contentorSala.Controls.Add(Fz02MenuMateriaPrima)


    End Sub
    Private Sub IR_PARA_MAT_PRI_ESTOQUES()

        Me.contentorSala.Controls.Clear()

        Dim FzMatPriEstoque2 As New FzMatPriEstoque2

        FzMatPriEstoque2.Dock = DockStyle.Fill

        Me.contentorSala.Controls.Add(FzMatPriEstoque2)

    End Sub
    Private Sub IR_PARA_CONTAS_A_RECEBER()

        Me.contentorSala.Controls.Clear()
        Dim FzClientes As New Fz02MenuClientesKilapieiros

        FzClientes.Dock = DockStyle.Fill
        Me.contentorSala.Controls.Add(FzClientes)

    End Sub

    Private Sub IR_PARA_CONTAS_A_PAGAR()

        Me.contentorSala.Controls.Clear()
        Dim FzMenuFornece As New Fz02FornecedoresKilapieiros

        FzMenuFornece.Dock = DockStyle.Fill
        Me.contentorSala.Controls.Add(FzMenuFornece)

    End Sub
    Private Sub IR_PARA_TESOURARIA()

        Me.contentorSala.Controls.Clear()

        Dim fz02MenuPagamento As New Fz02MenuGastos

        fz02MenuPagamento.Dock = DockStyle.Fill

        Me.contentorSala.Controls.Add(fz02MenuPagamento)

        ' Label1 is set only here; the other navigation methods leave its text as it is.
        Me.Label1.Text = "MENU TESOURARIA"

    End Sub
    Private Sub IR_PARA_O_LIVRO_DIÁRIO_DE_CTBL_ANALITICA()
        ' Builds the same form type with the same date footer as IR_PARA_O_LIVRO_DIÁRIO, so both
        ' options open the same screen.
        Dim Data_Char As DateTime = Now.Date()
        Dim frmDiarioExclusivo As New F04DiarioDeTodasContaR

        frmDiarioExclusivo.rodapeDataDiario.Text = Data_Char
        frmDiarioExclusivo.ShowDialog()

    End Sub


    '-------------------
    Private Sub frmMenuSoCtblGeral_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Filling the panel at load means the form never starts with an empty contentorSala.
        Call IR_PARA_PAGINA_INICIAL()
    End Sub


    Private Sub MenuPaginaInicial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuPaginaInicial.Click
        Call IR_PARA_PAGINA_INICIAL()

    End Sub
    Private Sub subMenuDiario_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuDiario.Click
        Call IR_PARA_O_DIARIO()
    End Sub

    Private Sub subMenuFluxoDeCaixa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuFluxoDeCaixa.Click
        Call IR_PARA_FLUXO_DE_CAIXA()
    End Sub

    Private Sub subMenuVendaRelatorio_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuVendaRelatorio.Click
        Call IR_PARA_MRELATORIO_DE_VENDAS()
    End Sub

    Private Sub subMenuBalancete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuBalancete.Click
        Call IR_PARA_O_BALANCETE()
    End Sub

    Private Sub subMenuContasaReceber_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuContasaReceber.Click
        Call IR_PARA_CONTAS_A_RECEBER()
    End Sub

    Private Sub subMenuContasaPagar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuContasaPagar.Click
        Call IR_PARA_CONTAS_A_PAGAR()
    End Sub

    Private Sub subMenuLancamentoVendaMercadoria_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuLancamentoVendaMercadoria.Click
        Call IR_PARA_VENDA_DE_MERCADORIAS()

    End Sub

    Private Sub subMenuLancamentoCompraDeServoco_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuLancamentoCompraDeServoco.Click
        Call IR_PARA_COMPRA_DE_SERVICOS()
    End Sub

    ''' <summary>
    ''' Despite this handler's name, the code opens the goods-purchase screen; the handler above it
    ''' opens the services one.
    ''' </summary>
    Private Sub subMenuLancamentoCompraDeServicos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuLancamentoCompraDeServicos.Click
        Call IR_PARA_COMPRA_DE_MERCADORIAS()
    End Sub

    Private Sub subMenuLancamentoVendaSevico_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuLancamentoVendaSevico.Click
        Call IR_PARA_VENDA_DE_SERVICOS()
    End Sub

    Private Sub subMenuLancamentoDiverso_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuLancamentoDiverso.Click
        Call IR_PARA_LANCAMENTOS_DIVERCOS()
    End Sub

    Private Sub FechoDeCaixaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FechoDeCaixaToolStripMenuItem.Click
        Call IR_FAZER_O_FECHO()
    End Sub

    ''' <summary>
    ''' The form is hidden and dropped from the taskbar before ABRIR_O_MENU_SELECCIONADO runs. It is
    ''' closed only after that call returns, so two menus are never on screen together.
    ''' </summary>
    Private Sub VOLTAR()
        Me.ShowInTaskbar = False
        Me.Hide()
        ABRIR_O_MENU_SELECCIONADO(USER_NAME)
        Me.Close()
    End Sub


    Private Sub AplicaçãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AplicaçãoToolStripMenuItem.Click
        Call VOLTAR()
    End Sub

    Private Sub UmToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UmToolStripMenuItem.Click
        ' This toolbar item opens the FMenuPGC form as a modal dialog.
        Call IR_PARA_O_PGC()
    End Sub

    Private Sub TesourariaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TesourariaToolStripMenuItem.Click
        Call IR_PARA_TESOURARIA()
    End Sub

    Private Sub subMenuCalculadoraDeIVA_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles subMenuCalculadoraDeIVA.Click
        ' The IVA calculator is modal, and a fresh instance is built each time.
        Dim F_IVA_INDIRECTO As New FrmCalculadorIvaIndirecto
        F_IVA_INDIRECTO.ShowDialog()
    End Sub

    Private Sub FecharCaixaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FecharCaixaToolStripMenuItem.Click
        ' Closing is delegated entirely to ModuloCAIXA. Unlike opening, no CONTROLO_DE_CAIXA call
        ' follows here, so the menu colour and footer are not reapplied by this handler.
        ModuloCAIXA.IR_FECHAR_A_CAIXA_DE_HOJE()


    End Sub

    ''' <summary>
    ''' Opens today's till and this user's shift, which the movements (MOVIMENTOS) ask for, then
    ''' shows the till's state on the menu.
    ''' </summary>
    Private Sub opcaoAbrirCaixa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoAbrirCaixa.Click
        ' The user name, False and "GERAL" go straight to ControladorDeCaixa. CONTROLO_DE_CAIXA
        ' must run afterwards so the colour, caption and footer reflect the till state that the
        ' call produced.
        ControladorDeCaixa.ABRIR_NOVO_TURNO_AGORA(EU2.USER_NAME, False, "GERAL")
        Call CONTROLO_DE_CAIXA()
    End Sub

    Private Sub IR_PARA_REGISTOS()
        contentorSala.Controls.Clear()
        ' The records screen replaces whatever was in the panel, using the same clear, dock and
        ' add order as the other panel screens.
        Dim FzRegistos As New Fz02MenuLancamentosCTBL
        FzRegistos.Dock = DockStyle.Fill
        Me.contentorSala.Controls.Add(FzRegistos)

    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        Call IR_PARA_REGISTOS()
    End Sub
End Class
