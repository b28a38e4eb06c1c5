''' <summary>
''' Opens the control panel's configuration areas from menu items and from a tree of nodes. Each
''' item either creates a new modal dialog and shows it with ShowDialog, or builds a user control
''' that replaces whatever the contentorSala panel holds. Values a dialog or page needs, such as a
''' connection string, an origin code or the entity kind, are written into footer labels on the new
''' instance before it is shown or added. Tree clicks are routed by node Name to the same navigation
''' methods the menu items use.
''' </summary>
Public Class FrmPainelDeControloM1
    Private Sub ClientesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClientesToolStripMenuItem.Click
        ' Customers and suppliers share one page, and only the entity text passed here tells them
        ' apart.
        IR_PARA_CLIENTES("Cliente")
    End Sub

    Private Sub FornecedoresToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FornecedoresToolStripMenuItem.Click
        IR_PARA_CLIENTES("Fornecedor")
    End Sub


    Private Sub itemFormasdePagamento_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemFormasdePagamento.Click
        ' Each click creates a new instance, so the fields of an earlier opening do not carry
        ' over.
        Dim Abrir As New FrmFormasPgmto
        Abrir.ShowDialog()
    End Sub

    Private Sub itemSeriesdeDocumentos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemSeriesdeDocumentos.Click
        Dim Abrir As New Frm00MinhaSerie
        ' The origin code is set before ShowDialog because ShowDialog does not return until the
        ' dialog closes, so a value set afterwards would come too late for the dialog.
        Abrir.rodapeOrigem.Text = "P"
        Abrir.ShowDialog()
    End Sub

    Private Sub itemTabelaImpostos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemTabelaImpostos.Click
        Dim Abrir As New FrmImpostosSujeitos
        Abrir.ShowDialog()
    End Sub

    Private Sub itemTipoDocumentos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemTipoDocumentos.Click
        Dim Abrir As New FrmTiposDeDocumentos
        Abrir.ShowDialog()
    End Sub

    Private Sub itemBancos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemBancos.Click
        Dim Abrir As New FrmBancos
        Abrir.ShowDialog()
    End Sub

    Private Sub itemAnosFiscais_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemAnosFiscais.Click
        Dim Abrir As New FrmAnos
        Abrir.ShowDialog()
    End Sub

    Private Sub itemMoedas_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemMoedas.Click
        Dim abrir As New FrmMoedas
        ' This keeps the modal dialog off the taskbar, and it has to be set before ShowDialog
        ' opens it.
        abrir.ShowInTaskbar = False
        abrir.ShowDialog()
    End Sub

    Private Sub MotivosDeIsençãoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MotivosDeIsençãoToolStripMenuItem.Click
        Dim abrir As New FrmMotivodDeIsencao
        abrir.ShowInTaskbar = False
        abrir.ShowDialog()
    End Sub

    ''' <summary>
    ''' The SAF-T menu: the generator of the file and the history of those made.
    ''' </summary>
    Private Sub itemSaft2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles itemSaft2.Click
        Dim Abrir As New FrmMenuSaftMenu
        Abrir.ShowInTaskbar = False
        Abrir.ShowDialog()
    End Sub

    Private Sub ItemReciclagem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        IR_PARA_RECICLAGEM()
    End Sub

    Private Sub IR_PARA_USUARIOS()
        Dim Abrir As New Torvalor.UniversalForms.FrmUtilizadores
        ' The users form gets its connection string through a footer label, so the text must be in
        ' place before the dialog opens.
        Abrir.rodapeStringDeConexao.Text = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Abrir.ShowDialog()
    End Sub

    Private Sub IR_PARA_RECICLAGEM()
        Dim ABRIR As New frmReciclagem2
        ABRIR.ShowInTaskbar = False
        ABRIR.ShowDialog()
    End Sub

    Private Sub IR_PARA_PARAMETROS_DA_EMPRESA()
        Dim abrir As New F00Empresa1
        abrir.ShowDialog()
    End Sub

    ''' <summary>
    ''' Entidade50 has no declared type and arrives as Object, which becomes text when assigned to
    ''' the label. Callers pass "Cliente" or "Fornecedor".
    ''' </summary>
    Private Sub IR_PARA_CLIENTES(ByVal Entidade50)
        Dim Carregar As New Fz02MenuClientes
        ' Docking to Fill before the control is added makes the page cover the whole panel as soon
        ' as it appears.
        Carregar.Dock = DockStyle.Fill
        Carregar.rodapeEntidade.Text = Entidade50

        ' Clearing first leaves only the new page in the panel. Every page method here follows
        ' this clear-then-add order.
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(Carregar)
    End Sub

    Private Sub IR_PARA_VENDAS()
        Dim Carregar As New FzConfigVendas
        Carregar.Dock = DockStyle.Fill

        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(Carregar)
    End Sub

    Private Sub IR_PARA_RELATORIO_DE_VENDAS()
        Dim Carregar As New fz02MenuRelatAdminEXPO
        Carregar.Dock = DockStyle.Fill

        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(Carregar)

    End Sub

    Private Sub IR_PARA_TESOURARIA()
        Dim Carregar As New FzConfigTesouraria
        Carregar.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(Carregar)
        ' The treasury and HR pages set the title label. Other pages leave it as it was.
        legendaTituloMenu.Text = "CONFIGURAÇÕES DE TESOURARIA"
    End Sub

    Private Sub IR_PARA_RECURSOS_HUMANOS()
        Dim Carregar As New Fz01ConfiguracoesRH
        Carregar.Dock = DockStyle.Fill
        contentorSala.Controls.Clear()
        contentorSala.Controls.Add(Carregar)
        legendaTituloMenu.Text = "CONFIGURAÇÕES DE RECURSOS HUMANOS"
    End Sub

    Private Sub MenuArvore_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles MenuArvore.NodeMouseClick
        ' Nodes are matched by Name, not by their displayed text. A node whose name matches none
        ' of these branches does nothing.
        If e.Node.Name = "botaoParametrosEmpresa" Then
            IR_PARA_PARAMETROS_DA_EMPRESA()
        ElseIf e.Node.Name = "botaoMenuUsuarios" Then
            IR_PARA_USUARIOS()
        ElseIf e.Node.Name = "botaoReciclagem" Then
            ' The tree node and ItemReciclagem_Click both go through IR_PARA_RECICLAGEM, so the
            ' dialog opens the same way from either.
            IR_PARA_RECICLAGEM()
        ElseIf e.Node.Name = "botaoMenuClientes" Then
            IR_PARA_CLIENTES("Cliente")
        ElseIf e.Node.Name = "botaoMenuFornecedores" Then
            IR_PARA_CLIENTES("Fornecedor")
        ElseIf e.Node.Name = "botaoDefinicoesDeVendas" Then
            IR_PARA_VENDAS()
        ElseIf e.Node.Name = "botaoRelatorioDeVendas" Then
            IR_PARA_RELATORIO_DE_VENDAS()
        ElseIf e.Node.Name = "botaoDefinicoesDeTesouraria" Then
            IR_PARA_TESOURARIA()
        ElseIf e.Node.Name = "botaoDefinicoesDeRecursosHumanos" Then
            IR_PARA_RECURSOS_HUMANOS()
        End If
    End Sub

    Private Sub botaoVoltar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoVoltar.Click
        Me.Close()
    End Sub

    Private Sub ManutençãoDoAplicativoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ManutençãoDoAplicativoToolStripMenuItem.Click
        Dim Abrir As New FrmLoginProgramador23
        Abrir.ShowDialog()

        ' This runs only after the login dialog has closed, since ShowDialog blocks until then.
        Entrar_no_painel_do_programador()
    End Sub

End Class
