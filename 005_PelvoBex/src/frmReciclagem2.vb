' Shows a tree menu and a panel, ContentorSala, that holds one FzReciclagem2 control at a time,
' each set up for a different database table. Selecting a tree node fires TreeView1_AfterSelect,
' which compares the node's Name against a fixed list of strings and calls the matching routine.
' Each routine calls LIMPAR_CONTENTOR on the panel, creates a new FzReciclagem2, writes four text
' settings into it and docks it to fill the panel. The four settings are a display name, a table
' name, a primary-key column and one extra column. The Load handler expands the whole tree.
Imports System.Windows.Forms

Public Class frmReciclagem2

    ''' <summary>
    ''' Services view over tb011Servicos, keyed by CodigoServico, with Designacao as the extra
    ''' column. Every routine below repeats these seven steps and changes only the four strings. To
    ''' add a table, copy one routine, change its four values and add a matching node-name branch in
    ''' TreeView1_AfterSelect.
    ''' </summary>
    Private Sub RECICLAGEM_DE_SERVICOS()
        ' Called on ContentorSala before the new control is created and added, so the new control
        ' is not yet in the panel when this call runs. Each routine here keeps that order.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        ' The four rodape* Text values are the only settings this form passes to FzReciclagem2.
        ' They are plain strings, so table and column names are not checked at compile time.
        F.rodapeNomeDaEntidade.Text = "Servíços"
        F.rodapeNomeTabela.Text = "tb011Servicos"
        F.rodapeChavePrimaria.Text = "CodigoServico"
        F.rodapeCampoAdicional.Text = "Designacao"
        ' Dock Fill makes the control cover the whole client area of ContentorSala and resize with
        ' it.
        F.Dock = DockStyle.Fill
        ' Added only after all four values are set, so they are already in place when the control
        ' joins the panel.
        ContentorSala.Controls.Add(F)
    End Sub

    Private Sub RECICLAGEM_DE_CATEGORIA_DE_SERVICOS()
        ' Service-category view over tb011CategoriaServicos, keyed by CodigoCategoriaServico. It
        ' differs from the services view only in its display name, table and key.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Tipos de Servíços"
        F.rodapeNomeTabela.Text = "tb011CategoriaServicos"
        F.rodapeChavePrimaria.Text = "CodigoCategoriaServico"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)

    End Sub
    'Pecas>PS
    Private Sub RECICLAGEM_DE_PECAS()
        ' Materials/parts view over tb011MateriaisPS, keyed by CodigoMaterialDePS. It is reached
        ' from the node named menuPeca, the only handled node name that starts with menu rather
        ' than subMenu or SubMenu.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Materiais/Peças"
        F.rodapeNomeTabela.Text = "tb011MateriaisPS"
        F.rodapeChavePrimaria.Text = "CodigoMaterialDePS"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub

    'Clientes>TERCEIROS
    Private Sub RECICLAGEM_DE_CLIENTES()
        ' Clients view over tb01Clientes, keyed by CodigoCliente.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Clientes"
        F.rodapeNomeTabela.Text = "tb01Clientes"
        F.rodapeChavePrimaria.Text = "CodigoCliente"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub
    Private Sub RECICLAGEM_DE_FORNECEDORES()
        ' Suppliers view over tb01Fornecedores, keyed by CodigoFornecedor.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Fornecedores"
        F.rodapeNomeTabela.Text = "tb01Fornecedores"
        F.rodapeChavePrimaria.Text = "CodigoFornecedor"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub

    Private Sub RECICLAGEM_DE_categoria_de_cliente()
        ' Uses the same display name, Clientes, as RECICLAGEM_DE_CLIENTES. The two views differ
        ' only in table and key: tb01CategoriaClientes and CodigoCategoriaCliente.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Clientes"
        F.rodapeNomeTabela.Text = "tb01CategoriaClientes"
        F.rodapeChavePrimaria.Text = "CodigoCategoriaCliente"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub

    Private Sub RECICLAGEM_DE_categoria_de_fornecedor()
        ' Uses the display name Fornecedores, like RECICLAGEM_DE_FORNECEDORES. It targets
        ' tb01CategoriaFornecedores with key CodigoCategoriaFornecedor instead.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Fornecedores"
        F.rodapeNomeTabela.Text = "tb01CategoriaFornecedores"
        F.rodapeChavePrimaria.Text = "CodigoCategoriaFornecedor"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub
    Private Sub RECICLAGEM_DE_categoria_de_gastos()
        ' Expense/revenue type view over tb00CategoriasGastos, keyed by CodigoCategoriaGasto.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Tipos de Gastos/Receitas"
        F.rodapeNomeTabela.Text = "tb00CategoriasGastos"
        F.rodapeChavePrimaria.Text = "CodigoCategoriaGasto"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub

    Private Sub RECICLAGEM_DE_UNIDADES_DE_PRODUTOS()
        ' Product unit view over tb03UnidadeProdutos, keyed by CodigoUnidadeProduto.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Unidades de produtos"
        F.rodapeNomeTabela.Text = "tb03UnidadeProdutos"
        F.rodapeChavePrimaria.Text = "CodigoUnidadeProduto"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub

    Private Sub RECICLAGEM_DE_PRODUTOS()
        ' Products view over tb03Produtos, keyed by CodigoProduto.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Produtos"
        F.rodapeNomeTabela.Text = "tb03Produtos"
        F.rodapeChavePrimaria.Text = "CodigoProduto"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub


    Private Sub RECICLAGEM_DE_MICRO_CATEGORIA_DE_PRODUTOS()
        ' The micro, super and plain product-category routines all set the display name Tipos de
        ' produtos. Only the table and key set them apart: here, tb03MicroCategoriaProdutos and
        ' CodigoMicroCategoriaProduto.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Tipos de produtos"
        F.rodapeNomeTabela.Text = "tb03MicroCategoriaProdutos"
        F.rodapeChavePrimaria.Text = "CodigoMicroCategoriaProduto"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub

    Private Sub RECICLAGEM_DE_SUPER_CATEGORIA_DE_PRODUTOS()
        ' Super-category table tb03SuperCategoriaProdutos, keyed by CodigoSuperCategoriaProduto,
        ' with the same display name as the other two category views.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Tipos de produtos"
        F.rodapeNomeTabela.Text = "tb03SuperCategoriaProdutos"
        F.rodapeChavePrimaria.Text = "CodigoSuperCategoriaProduto"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub

    Private Sub RECICLAGEM_DE_CATEGORIA_DE_PRODUTOS1()
        ' Plain category table tb03CategoriaProdutos, keyed by CodigoCategoriaProduto. It is
        ' called from the subMenuCategoriaProdutos branch.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Tipos de produtos"
        F.rodapeNomeTabela.Text = "tb03CategoriaProdutos"
        F.rodapeChavePrimaria.Text = "CodigoCategoriaProduto"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub

    Private Sub RECICLAGEM_DE_USUARIOS()
        ' Users view over Tb00Utilizadores. It is keyed by NomeDeUsuario rather than a Codigo
        ' column, and shows NomeCompleto as the extra column instead of Designacao.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Utilizadores"
        F.rodapeNomeTabela.Text = "Tb00Utilizadores"
        F.rodapeChavePrimaria.Text = "NomeDeUsuario"
        F.rodapeCampoAdicional.Text = "NomeCompleto"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub

    Private Sub RECICLAGEM_DE_CATEGORIA_DE_USUARIOS()
        ' User-type view over Tb00TiposDeUtilizadores, keyed by CodigoTipoUtilizador. Its branch
        ' matches the node name subMenuCategopriaUsuarios exactly as spelt there.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Tipos de Utilizadores"
        F.rodapeNomeTabela.Text = "Tb00TiposDeUtilizadores"
        F.rodapeChavePrimaria.Text = "CodigoTipoUtilizador"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub


    Private Sub RECICLAGEM_DE_CANDIDATOS()
        ' Candidates view over tb02Candidatos, keyed by CodigoCandidato. It shows Nome as the
        ' extra column, as the employees view does.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Candidatos"
        F.rodapeNomeTabela.Text = "tb02Candidatos"
        F.rodapeChavePrimaria.Text = "CodigoCandidato"
        F.rodapeCampoAdicional.Text = "Nome"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub

    Private Sub RECICLAGEM_DE_FUNCIONARIOS()
        ' Employees view over tb02Funcionarios, keyed by CodigoFuncionario, with Nome as the extra
        ' column.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Funcionários"
        F.rodapeNomeTabela.Text = "tb02Funcionarios"
        F.rodapeChavePrimaria.Text = "CodigoFuncionario"
        F.rodapeCampoAdicional.Text = "Nome"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub

    Private Sub RECICLAGEM_DE_CATEGORIA_DE_FUNCIONARIOS()
        ' Employee-category view over tb02CategoriaFuncionario, keyed by
        ' CodigoCategoriaFuncionario.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Categorias de funcionários"
        F.rodapeNomeTabela.Text = "tb02CategoriaFuncionario"
        F.rodapeChavePrimaria.Text = "CodigoCategoriaFuncionario"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub

    Private Sub RECICLAGEM_DE_FUNCOES_DE_FUNCIONARIOS()
        ' Employee-function view over tb02FuncoesParaFuncionario, keyed by
        ' CodigoFuncaoFuncionario.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Funções de funcionários"
        F.rodapeNomeTabela.Text = "tb02FuncoesParaFuncionario"
        F.rodapeChavePrimaria.Text = "CodigoFuncaoFuncionario"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub
    Private Sub RECICLAGEM_DE_CATEGORIA_DE_SUBSSIDIOS()
        ' Subsidy-category view over tb02CategoriasDeSubssidio, keyed by CodigoCategoriaSubssidio.
        ' Its branch matches the node name subMenuCateoriaDeSubssidios.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Categoria de subssídios"
        F.rodapeNomeTabela.Text = "tb02CategoriasDeSubssidio"
        F.rodapeChavePrimaria.Text = "CodigoCategoriaSubssidio"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub


    Private Sub RECICLAGEM_DE_CATEGORIA_DE_DESLOCACOES()
        ' Travel-category view over tb02CategoriaDeslocacoes, keyed by CodigoCategoriaDeslocacao.
        ' It is reached from the node named subMenuDeslocacoes.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Deslocação"
        F.rodapeNomeTabela.Text = "tb02CategoriaDeslocacoes"
        F.rodapeChavePrimaria.Text = "CodigoCategoriaDeslocacao"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)

    End Sub

    Private Sub RECICLAGEM_DE_BANCOS()
        ' Banks view over tb12Bancos, keyed by CodigoDoBanco, with Designacao as the extra column.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Bancos"
        F.rodapeNomeTabela.Text = "tb12Bancos"
        F.rodapeChavePrimaria.Text = "CodigoDoBanco"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)

    End Sub
    Private Sub CONTAS_BANCARIA()
        ' Bank-account view over tb12ContasBancarias, keyed by CodigoContaBancaria. It shows
        ' NumeroDeConta as the extra column. The name lacks the RECICLAGEM_DE prefix, but the
        ' routine follows the same steps.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Contas bancárias"
        F.rodapeNomeTabela.Text = "tb12ContasBancarias"
        F.rodapeChavePrimaria.Text = "CodigoContaBancaria"
        F.rodapeCampoAdicional.Text = "NumeroDeConta"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)
    End Sub

    Private Sub RECICLAGEM_DE_ANO_ECONOMICO()
        LIMPAR_CONTENTOR(ContentorSala)
        ' For tb00AnoEconomico, Designacao is set as both the primary-key column and the extra
        ' column, so both settings hold the same string.
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Anos económicos"
        F.rodapeNomeTabela.Text = "tb00AnoEconomico"
        F.rodapeChavePrimaria.Text = "Designacao"
        F.rodapeCampoAdicional.Text = "Designacao"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)

    End Sub
    Private Sub RECICLAGEM_DE_GASTOS()
        ' Expenses view over tb08Gastos, keyed by CodigoGasto. It shows ValorGasto, a value
        ' column, as the extra column instead of a name.
        LIMPAR_CONTENTOR(ContentorSala)
        Dim F As New FzReciclagem2
        F.rodapeNomeDaEntidade.Text = "Entrada/Saída de valores"
        F.rodapeNomeTabela.Text = "tb08Gastos"
        F.rodapeChavePrimaria.Text = "CodigoGasto"
        F.rodapeCampoAdicional.Text = "ValorGasto"
        F.Dock = DockStyle.Fill
        ContentorSala.Controls.Add(F)

    End Sub
    ''' <summary>
    ''' Runs after each selection change, with SelectedNode already set to the new node. The Name is
    ''' tested against each string in turn, and only the first match runs. For example, a node named
    ''' subMenuBancos calls RECICLAGEM_DE_BANCOS, which shows a control set to tb12Bancos,
    ''' CodigoDoBanco and Designacao.
    ''' </summary>
    Private Sub TreeView1_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles TreeView1.AfterSelect
        ' Compares the node's Name property, not the caption shown in the tree. Changing a caption
        ' keeps the mapping, but renaming a node's Name stops it from matching here.
        If TreeView1.SelectedNode.Name = "subMenuServicos" Then
            RECICLAGEM_DE_SERVICOS()
        ElseIf TreeView1.SelectedNode.Name = "subMenuCategoriaServico" Then
            RECICLAGEM_DE_CATEGORIA_DE_SERVICOS()
        ElseIf TreeView1.SelectedNode.Name = "menuPeca" Then
            ' The only branch whose node name starts with menu. Every other handled name starts
            ' with subMenu or SubMenu.
            RECICLAGEM_DE_PECAS()

        ElseIf TreeView1.SelectedNode.Name = "subMenuClientes" Then
            RECICLAGEM_DE_CLIENTES()

        ElseIf TreeView1.SelectedNode.Name = "subMenuFornecedores" Then
            RECICLAGEM_DE_FORNECEDORES()

        ElseIf TreeView1.SelectedNode.Name = "subMenuCategoriaClientes" Then
            RECICLAGEM_DE_categoria_de_cliente()

        ElseIf TreeView1.SelectedNode.Name = "subMenuCategoriaFornecedores" Then
            RECICLAGEM_DE_categoria_de_fornecedor()
        ElseIf TreeView1.SelectedNode.Name = "subMenuTiposDeGastos" Then
            RECICLAGEM_DE_categoria_de_gastos()
        ElseIf TreeView1.SelectedNode.Name = "subMenuProdutos" Then
            RECICLAGEM_DE_PRODUTOS()
        ElseIf TreeView1.SelectedNode.Name = "subMenuCategoriaProdutos" Then
            ' Calls the routine with the 1 suffix, which targets tb03CategoriaProdutos.
            RECICLAGEM_DE_CATEGORIA_DE_PRODUTOS1()
        ElseIf TreeView1.SelectedNode.Name = "subMenuMicroCategoriaProdutos" Then
            RECICLAGEM_DE_MICRO_CATEGORIA_DE_PRODUTOS()
        ElseIf TreeView1.SelectedNode.Name = "subMenuSuperCategoriaProdutos" Then
            RECICLAGEM_DE_SUPER_CATEGORIA_DE_PRODUTOS()
        ElseIf TreeView1.SelectedNode.Name = "subMenuUnidadeProdutos" Then
            RECICLAGEM_DE_UNIDADES_DE_PRODUTOS()
        ElseIf TreeView1.SelectedNode.Name = "SubMenuUsuarios" Then
            RECICLAGEM_DE_USUARIOS()
        ElseIf TreeView1.SelectedNode.Name = "subMenuCategopriaUsuarios" Then
            RECICLAGEM_DE_CATEGORIA_DE_USUARIOS()
        ElseIf TreeView1.SelectedNode.Name = "subMenuFuncionarios" Then
            RECICLAGEM_DE_FUNCIONARIOS()
        ElseIf TreeView1.SelectedNode.Name = "subMenuCategoriaDeFuncionarios" Then
            RECICLAGEM_DE_CATEGORIA_DE_FUNCIONARIOS()
        ElseIf TreeView1.SelectedNode.Name = "subMenuFuncaoFuncionarios" Then
            RECICLAGEM_DE_FUNCOES_DE_FUNCIONARIOS()
        ElseIf TreeView1.SelectedNode.Name = "subMenuCateoriaDeSubssidios" Then
            RECICLAGEM_DE_CATEGORIA_DE_SUBSSIDIOS()
        ElseIf TreeView1.SelectedNode.Name = "subMenuDeslocacoes" Then
            RECICLAGEM_DE_CATEGORIA_DE_DESLOCACOES()
        ElseIf TreeView1.SelectedNode.Name = "subMenuCandidatos" Then
            RECICLAGEM_DE_CANDIDATOS()
        ElseIf TreeView1.SelectedNode.Name = "subMenuBancos" Then
            RECICLAGEM_DE_BANCOS()
        ElseIf TreeView1.SelectedNode.Name = "subMenuContaBancaria" Then
            ' This branch calls CONTAS_BANCARIA, the one routine not named with the RECICLAGEM_DE
            ' prefix.
            CONTAS_BANCARIA()
        ElseIf TreeView1.SelectedNode.Name = "subMenuAnoEconomico" Then
            RECICLAGEM_DE_ANO_ECONOMICO()
        ElseIf TreeView1.SelectedNode.Name = "subMenuGastos" Then
            ' Last handled name. There is no Else, so a node whose Name matches none of the
            ' strings changes nothing, and whatever control was shown before stays in
            ' ContentorSala.
            RECICLAGEM_DE_GASTOS()
        End If

    End Sub
    Private Sub frmReciclagem2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Opens every branch when the form loads, so each entity node can be selected without
        ' expanding its parent first.
        Me.TreeView1.ExpandAll()
    End Sub
End Class
