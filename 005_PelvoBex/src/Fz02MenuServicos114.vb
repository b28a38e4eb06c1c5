' Lists projects in a grid, filtered by category or by a search word and sorted by the chosen
' order, and runs the editing, invoicing, receipt and report actions for the selected row.
' CARREGAR_TABELA_GERAL is the one reload path. It fetches the list with an extra condition from
' the caller and the sort clause from DEFINIR_FILTRO, fills fourteen cells per row, colours the
' rows, clears the selection and resets the buttons. The actions read the selected row's cells by
' position: 1 is the project code, 9 the pro-forma sale code, 10 the real sale code, 12 the
' document type and 13 the client code. They branch on whether cell 10 is "0", which means no
' invoice yet. Most actions open a modal dialog and reload once it closes, so the selection is
' lost after each one.
Imports Lanrobex
Imports PelvoBex.Lanrobex
Public Class Fz02MenuServicos114
    ''' <summary>
    ''' Created once with the form and reused for the cost refresh in the service, material and
    ''' labour routines, while the other routines build their own instance for each call.
    ''' </summary>
    Dim mm As New Projecto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Sets the text colour of cells 0 to 12 in every row from cells 10 and 12, and leaves cell 13
    ''' at its default. For example, real code "0" gives black. Real code "37" with type "fr" is
    ''' upper-cased to "FR" and gives blue. Real code "37" with type "FT" gives green. It reads the
    ''' values that Rows.Add just stored, so it must run after the grid is filled.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim cellStyleX As New DataGridViewCellStyle
        Dim Numero_total_de_linhas As Integer = tabelaProdutos.Rows.Count
        ''-----------------------------------------
        For contador = 0 To Numero_total_de_linhas - 1 ''O numero de linha é -1 pois a primeira linha começa com zero
            ''----ESTES SÃO OS NÚMEROS DE COLUNAS A VERIFICAR---------
            Dim numeroColunaVendaProforma As Integer = 9
            Dim numeroColunaVendaReal As Integer = 10
            Dim numeroColunaTipoDocumento As Integer = 12
            ''-------MEMORIAS------------
            Dim cor As Color = Color.Black
            Dim CodigoVendaProforma As String
            Dim CodigoVendaReal As String
            Dim TipoDocumento As String
            ''------------Aqui define a cor das linhas-------------
            CodigoVendaProforma = tabelaProdutos.Rows(contador).Cells(numeroColunaVendaProforma).Value
            CodigoVendaReal = tabelaProdutos.Rows(contador).Cells(numeroColunaVendaReal).Value
            TipoDocumento = tabelaProdutos.Rows(contador).Cells(numeroColunaTipoDocumento).Value
            ' The comparison is on text, not on a number. A cell holding Nothing compares in VB as
            ' an empty string, so it is not equal to "0" and the row is coloured as invoiced.
            If CodigoVendaReal <> "0" Then
                If UCase(TipoDocumento) = "FR" Then
                    cor = Color.Blue
                Else
                    cor = Color.Green
                End If
            Else
                cor = Color.Black
            End If
            ''------Aplicar a cor----------
            tabelaProdutos.Rows(contador).Cells(0).Style.ForeColor = cor
            tabelaProdutos.Rows(contador).Cells(1).Style.ForeColor = cor
            tabelaProdutos.Rows(contador).Cells(2).Style.ForeColor = cor
            tabelaProdutos.Rows(contador).Cells(3).Style.ForeColor = cor
            tabelaProdutos.Rows(contador).Cells(4).Style.ForeColor = cor
            tabelaProdutos.Rows(contador).Cells(5).Style.ForeColor = cor
            tabelaProdutos.Rows(contador).Cells(6).Style.ForeColor = cor
            tabelaProdutos.Rows(contador).Cells(7).Style.ForeColor = cor
            tabelaProdutos.Rows(contador).Cells(8).Style.ForeColor = cor
            tabelaProdutos.Rows(contador).Cells(9).Style.ForeColor = cor
            tabelaProdutos.Rows(contador).Cells(10).Style.ForeColor = cor
            tabelaProdutos.Rows(contador).Cells(11).Style.ForeColor = cor
            tabelaProdutos.Rows(contador).Cells(12).Style.ForeColor = cor
        Next
    End Sub
    ''' <summary>
    ''' The argument is an extra condition built by the handlers below, either empty or a clause
    ''' beginning with " and ". The sort clause goes as the second argument. Because DEFINIR_FILTRO
    ''' is read on every call, the chosen order survives each reload, while the condition applies
    ''' only to the call that passes it.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL(Filtro_Estatico_com_espaco_e_AND50 As String)
        Dim myLanrobex As New Projecto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim number As Integer
        Dim filtro As String
        filtro = DEFINIR_FILTRO()
        Dim lista As New List(Of Projecto)
        lista = myLanrobex.LISTAR_TODOS_SERVICOS(Filtro_Estatico_com_espaco_e_AND50, filtro)
        ' The grid is emptied before adding, so a reload replaces the rows instead of appending a
        ' second copy.
        tabelaProdutos.Rows.Clear()
        number = 0
        Dim Total_pre_venda50 As Double = 0.0

        For Each servico As Projecto In lista
            number = number + 1
            Dim Numero_de_Ordem50, Codigo_do_Servico50, Designacao_Servico50, Preco50, Data_entrada50, Data_Entrega50, TIPO_Servico50, Nome_cidade50, Nome_Funcionario50, CodigoVendaProf50, CodigoVendaReal50, CodigoTipoDoc50, Nome_Cliente50, CodigoCliente50 As String
            ' The row counter starts at 1 and follows the order the list came back in. It shows
            ' the row's position in the current result, not a stored identifier, so the same
            ' project can get a different number after re-sorting or filtering.
            Numero_de_Ordem50 = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(number, 2)
            Codigo_do_Servico50 = servico.Codigo_Projecto
            Nome_Cliente50 = servico.NomeCliente
            Designacao_Servico50 = servico.Designacao
            ' Custom format with thousands grouping and two decimals. For example, 1234.5 becomes
            ' "1,234.50" with the current culture's separators. Because the integer part uses "#",
            ' 0.5 becomes ".50" with no leading zero.
            Preco50 = servico.Preco.ToString("#,###.00")
            Data_entrada50 = servico.DataEntrada
            Data_Entrega50 = servico.DataEntrega
            TIPO_Servico50 = servico.Nome_Categoria
            Nome_cidade50 = servico.NomeMunicipio
            Nome_Funcionario50 = servico.NomeFuncionario
            CodigoVendaProf50 = servico.CodigoVendaProf
            CodigoVendaReal50 = servico.CodigoVendaReal
            CodigoTipoDoc50 = servico.CodigoTipoDocumento
            CodigoCliente50 = servico.CodigoCliente
            ' The argument order fixes the cell indices that every other routine reads: 0 order
            ' number, 1 project code, 2 designation, 3 category, 4 price, 5 entry date, 6 delivery
            ' date, 7 municipality, 8 employee, 9 pro-forma sale code, 10 real sale code, 11
            ' client name, 12 document type, 13 client code. The client name is read early but
            ' lands at 11.
            tabelaProdutos.Rows.Add(Numero_de_Ordem50, Codigo_do_Servico50, Designacao_Servico50, TIPO_Servico50, Preco50, Data_entrada50, Data_Entrega50, Nome_cidade50, Nome_Funcionario50, CodigoVendaProf50, CodigoVendaReal50, Nome_Cliente50, CodigoTipoDoc50, CodigoCliente50)
        Next
        PINTAR_TABELA_INSERCAO()
        ' After the colours are set, the selection is cleared. The button check that follows then
        ' sees zero selected rows and disables the four edit and delete buttons until a row is
        ' clicked.
        tabelaProdutos.ClearSelection()

        PREPARAR_VISIBILIDADE_DOS_BOTOES2()
    End Sub

    ''' <summary>
    ''' Rebuilds the category list with "Todas" as the first entry. The category handler turns
    ''' "Todas" into an empty condition, and each active category name becomes a filter value.
    ''' </summary>
    Private Sub LISTAR_CATEGORIAS()
        Dim mCategoria As New CategoriaProjecto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim listaCategoria As List(Of String)
        comboCategoria.Items.Clear()
        comboCategoria.Items.Add("Todas")
        listaCategoria = mCategoria.LISTAR_NOME_DE_CATEGORIA_Activas()
        For Each item As String In listaCategoria
            comboCategoria.Items.Add(item)
        Next
    End Sub

    ''' <summary>
    ''' Column sizing is set before the rows arrive, and the category list is built before the first
    ''' load. The first load passes no condition, so every project appears in the default order.
    ''' </summary>
    Private Sub Fz02MenuServicos114_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        AJUSTAR_TABELA()
        LISTAR_CATEGORIAS()
        CARREGAR_TABELA_GERAL("")
    End Sub


    ''---------------------------------------------------------------BOTÕES --INICIO

    ''=================VETORES A SEREM CACULADOS PARA PODER APARECER OS OUTROS BOTÕES=================
    ''dois botoes como escolher, editar elemento elegido, excluir elemento elegido
    Private Sub PREPARAR_VISIBILIDADE_DOS_BOTOES2()
        ' Exactly one selected row enables the four buttons. No selection, or more than one row,
        ' disables them. CARREGAR_TABELA_GERAL calls this after clearing the selection, and every
        ' cell click calls it again.
        If tabelaProdutos.SelectedRows.Count = 1 Then
            botaoEditar.Enabled = True
            botaoExcluir.Enabled = True
            botaoEditarProduto.Enabled = True
            botaoExcluirIten.Enabled = True
        Else
            botaoEditar.Enabled = False
            botaoExcluir.Enabled = False
            botaoEditarProduto.Enabled = False
            botaoExcluirIten.Enabled = False
        End If
    End Sub

    Private Sub tabelaProdutos_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabelaProdutos.CellClick
        PREPARAR_VISIBILIDADE_DOS_BOTOES2()
    End Sub

    Private Sub opcaoRecarregar_Click(sender As Object, e As EventArgs) Handles opcaoRecarregar.Click
        CARREGAR_TABELA_GERAL("")
    End Sub

    ''' <summary>
    ''' Hands the dialog the text "Novo" in place of the project code that EDITAR_RESUMIDO passes
    ''' from cell 1. The grid reloads after the modal dialog closes, whatever happened inside it.
    ''' </summary>
    Private Sub ADD_NOVO_RESUMIDO()
        Dim frmnovo50 As New F014Projectos
        frmnovo50.rodapeCodigoProjecto.Text = "Novo"
        frmnovo50.ShowDialog()
        CARREGAR_TABELA_GERAL("")
    End Sub
    Private Sub IR_PARA_FACTURA(IdTipoDoc50 As String, CodigoVendaServico50 As String)
        Exit Sub
    End Sub
    Private Sub IR_PARA_PRO_FORMA()
        Exit Sub
    End Sub

    Private Sub EDITAR_RESUMIDO()
        ''Para editar estrutura, este pode esta facturado ou não, não importa
        ''va apenas verificar se esta facturado para editar apenas a observação de importante
        Dim CodigoVendaReal As String = If(tabelaProdutos.SelectedRows.Count = 1, CStr(tabelaProdutos.SelectedRows.Item(0).Cells(10).Value), "0")
        If CodigoVendaReal = "0" Then
            If tabelaProdutos.SelectedRows.Count = 1 Then
                Dim codigoVenda As String = tabelaProdutos.SelectedRows.Item(0).Cells(1).Value
                Dim frmnovo50 As New F014Projectos
                frmnovo50.rodapeCodigoProjecto.Text = codigoVenda
                frmnovo50.ShowDialog()
                CARREGAR_TABELA_GERAL("")
            Else
                Dim mensagen1, mensagem_final50 As String
                mensagen1 = "Por favor, seleccione um registo!"
                mensagem_final50 = mensagen1
                MessageBox.Show(mensagem_final50, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim mensagen1, mensagem2, mensagem_final50 As String
            mensagen1 = "Já emitiu factura para este projecto!"
            mensagem2 = "Portanto, não poderá editá-lo."
            mensagem_final50 = mensagen1 & vbCrLf & mensagem2
            MessageBox.Show(mensagem_final50, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub EDITAR_COMPLETO()
        Exit Sub
    End Sub

    Private Sub EXCLUIR_PRODUTO()
        ' Same default as in EDITAR_RESUMIDO: without a single selected row the value is "0", so
        ' the missing selection is reported by the inner check.
        Dim CodigoVendaReal As String = If(tabelaProdutos.SelectedRows.Count = 1, CStr(tabelaProdutos.SelectedRows.Item(0).Cells(10).Value), "0")
        If CodigoVendaReal = "0" Then
            Dim serviço50 As New Projecto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim mensagen1, mensagem2, mensagem_final50, codigo50 As String
            Dim resposta50 As Boolean

            If tabelaProdutos.SelectedRows.Count = 1 Then
                ' Only a Yes answer deletes. A No answer skips the deletion but still reaches the
                ' reload below.
                If MessageBox.Show("Tem certeza de que deseja excluír este produto?", "Confirmação de exclusão de produtos!", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    codigo50 = tabelaProdutos.SelectedRows.Item(0).Cells(1).Value.ToString
                    ' Deletes by the project code in cell 1 and reports success or failure from
                    ' the returned Boolean. Nothing is removed from the grid here; the row
                    ' disappears through the reload.
                    resposta50 = serviço50.EXCLUIR(codigo50)
                    If resposta50 Then
                        MessageBox.Show("EXCLUÍDO COM SUCESSO!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Else
                        mensagen1 = "Não foi possível excluir o registo!"
                        mensagem2 = "Por favor tente novamente."
                        MessageBox.Show(mensagen1 & vbCrLf & mensagem2, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    End If
                End If
            Else
                mensagen1 = "Por favor, seleccione um registo!"
                mensagem_final50 = mensagen1
                MessageBox.Show(mensagem_final50, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
            ' This reload runs after success, failure, a No answer, and even when no row was
            ' selected. It also clears the selection, so the buttons end up disabled each time.
            CARREGAR_TABELA_GERAL("")
        Else
            Dim mensagen1, mensagem2, mensagem_final50 As String
            mensagen1 = "Já emitiu factura para este projecto!"
            mensagem2 = "Portanto, não poderá excluí-lo."
            mensagem_final50 = mensagen1 & vbCrLf & mensagem2
            MessageBox.Show(mensagem_final50, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
    End Sub
    ''------------------EVENTOS CHAMADOS PÉLO MENUSTRIP
    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        ADD_NOVO_RESUMIDO()
    End Sub
    ''-------------------------------EVENTOS CHAMADOS PÉLO CONTEXT MENUSTRIP-----
    Private Sub botaoAddNovo_Click(sender As Object, e As EventArgs) Handles botaoAddNovo.Click
        ADD_NOVO_RESUMIDO()
    End Sub
    Private Sub botaoEditarProduto_Click(sender As Object, e As EventArgs) Handles botaoEditarProduto.Click
        EDITAR_RESUMIDO()
    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        EDITAR_RESUMIDO()
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        EXCLUIR_PRODUTO()
    End Sub

    Private Sub botaoExcluirIten_Click(sender As Object, e As EventArgs) Handles botaoExcluirIten.Click
        EXCLUIR_PRODUTO()
    End Sub

    Private Sub tabelaProdutos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick
        EDITAR_RESUMIDO()
    End Sub

    Private Sub comboCategoria_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboCategoria.SelectedIndexChanged
        Dim xFiltrarCategoria As String
        Dim Categoria As String = comboCategoria.Text
        ' Single quotes in the category name are doubled so the text stays one SQL string literal.
        ' For example, a category named O'Neil becomes 'O''Neil'. This condition replaces any
        ' search condition, because only one condition is passed per load.
        xFiltrarCategoria = " and C.Designacao= " + "'" + Replace(Categoria, "'", "''") + "'"
        If Categoria = "Todas" Then
            xFiltrarCategoria = ""
        End If
        CARREGAR_TABELA_GERAL(xFiltrarCategoria)
    End Sub

    Private Sub textoPesquisa_TextChanged(sender As Object, e As EventArgs) Handles textoPesquisa.TextChanged
        Dim xpalavraPesquisada As String
        Dim palavraPesquisada As String = textoPesquisa.Text
        ' Every keystroke reloads the grid with a contains-match on the designation. An empty box
        ' gives LIKE '%%', which under SQL rules matches every non-null designation. A category
        ' chosen earlier is not combined with this condition.
        xpalavraPesquisada = " and S.Designacao LIKE " + "'" + "%" + Replace(palavraPesquisada, "'", "''") + "%" + "'"
        CARREGAR_TABELA_GERAL(xpalavraPesquisada)
    End Sub

    Private Sub botaoRelatorio_Click(sender As Object, e As EventArgs) Handles botaoRelatorio.Click
        Dim Categoria As New F0014Categorias
        Categoria.ShowDialog()
        CARREGAR_TABELA_GERAL("")
    End Sub

    Private Sub botaoInventarioServicos_Click(sender As Object, e As EventArgs) Handles botaoInventarioServicos.Click
        Dim Inventario As New F02RelatMapaProjecos
        Inventario.rodapeUsuarioMesmo.Text = "Todos"
        Inventario.ShowDialog()
    End Sub


    ''' <summary>
    ''' Maps the exact text of the sort box to an ORDER BY clause on designation, price or
    ''' registration date. Any other text, including an empty box, falls back to designation
    ''' ascending. A caption that differs by an accent or a space therefore sorts by name.
    ''' </summary>
    Private Function DEFINIR_FILTRO() As String
        Dim mFiltro As String = ""
        If comboOrdenacao.Text = "Nome - Crescente" Then
            mFiltro = " ORDER BY S.Designacao Asc"
        Else
            If comboOrdenacao.Text = "Nome - Decrescente" Then
                mFiltro = " ORDER BY S.Designacao Desc"
            Else
                If comboOrdenacao.Text = "Preço - Crescente" Then
                    mFiltro = " ORDER BY S.PrecoDeVenda Asc"
                Else
                    If comboOrdenacao.Text = "Preço - Decrescente" Then
                        mFiltro = " ORDER BY S.PrecoDeVenda Desc"
                    Else
                        If comboOrdenacao.Text = "Data - Crescente" Then
                            mFiltro = " ORDER BY S.DataRegisto Asc"
                        Else
                            If comboOrdenacao.Text = "Data - Decrescente" Then
                                mFiltro = " ORDER BY S.DataRegisto Desc"
                            Else
                                mFiltro = " ORDER BY S.Designacao Asc"
                            End If
                        End If
                    End If
                End If
            End If
        End If
        Return mFiltro
    End Function
    ''' <summary>
    ''' Reloads with an empty condition, so any category or search condition is dropped and only the
    ''' new order applies.
    ''' </summary>
    Private Sub comboOrdenacao_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboOrdenacao.SelectedIndexChanged
        CARREGAR_TABELA_GERAL("")
    End Sub
    ''' <summary>
    ''' Adds a performed service to the selected project's pro-forma sale, but only while the
    ''' project has no invoice. The sale is looked up by the pro-forma code in cell 9 to get the
    ''' client code. The dialog receives the pro-forma flag, the sale code and the client code.
    ''' </summary>
    Private Sub ADICIONAR_SERVICO()
        Dim CodigoVendaReal As String = If(tabelaProdutos.SelectedRows.Count = 1, CStr(tabelaProdutos.SelectedRows.Item(0).Cells(10).Value), "0")
        If CodigoVendaReal = "0" Then
            If tabelaProdutos.SelectedRows.Count = 1 Then

                Dim EhProforma As Boolean = rodapeEhProforma.Text
                Dim novoservico As Boolean
                Dim CodigoVendaPro50 As String = tabelaProdutos.SelectedRows.Item(0).Cells(9).Value ''codigo da venda
                Dim CodigoVendaProjecto As String = tabelaProdutos.SelectedRows.Item(0).Cells(1).Value ''codigo venda 'e nome
                Dim novaVendaProjecto As New VendaServicoMecanico013PROF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                Dim registoVendaRegistada As New VendaServicoMecanico013PROF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                ' The returned sale supplies only the client code passed to the dialog. The
                ' looked-up record replaces the instance created on the line above.
                registoVendaRegistada = novaVendaProjecto.BUSCAR_UMA_VENDA1(CodigoVendaPro50)
                Dim novoServicoWindow As New frm013AddServicoRealizado
                Dim NomeCliente50, CodigoCliente50 As String
                NomeCliente50 = registoVendaRegistada.Nome_Cliente
                CodigoCliente50 = registoVendaRegistada.Codigo_Cliente
                ' Assigning the Boolean True to a Text property stores the string "True".
                novoServicoWindow.rodapeEhProForma.Text = True
                novoServicoWindow.rodapeCodigoFactura.Text = CodigoVendaPro50
                novoServicoWindow.rodapeCodigoCliente.Text = CodigoCliente50
                novoServicoWindow.ShowDialog()
                ' Runs after the modal dialog closes, whether or not anything was added. The cost
                ' is recalculated by the pro-forma sale code, and the reload then shows the
                ' updated price.
                novoservico = mm.ACTUALIZAR_CUSTO_POR_CODIGO_VENDA_PRO_FORMA1(CodigoVendaPro50)
                CARREGAR_TABELA_GERAL("")
            Else
                MessageBox.Show("Por favor seleccione um registo!", "Norificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim mensagem1 As String = "Um projecto que já gerou factura, não pode ser alterado!"
            MessageBox.Show(mensagem1, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    ''' <summary>
    ''' Same guards and cost refresh as ADICIONAR_SERVICO, but it opens the material dialog. That
    ''' dialog receives the pro-forma flag and the sale code, not the client code.
    ''' </summary>
    Private Sub ADICIONAR_MATERIAL_NO_PROJECTO()
        Dim CodigoVendaReal As String = If(tabelaProdutos.SelectedRows.Count = 1, CStr(tabelaProdutos.SelectedRows.Item(0).Cells(10).Value), "0")
        If CodigoVendaReal = "0" Then
            If tabelaProdutos.SelectedRows.Count = 1 Then

                Dim EhProforma As Boolean = rodapeEhProforma.Text
                Dim novoservico As Boolean
                Dim CodigoVendaPro50 As String = tabelaProdutos.SelectedRows.Item(0).Cells(9).Value ''codigo da venda
                Dim CodigoVendaProjecto As String = tabelaProdutos.SelectedRows.Item(0).Cells(1).Value ''codigo venda 'e nome
                Dim novaVendaProjecto As New VendaServicoMecanico013PROF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                Dim registoVendaRegistada As New VendaServicoMecanico013PROF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                registoVendaRegistada = novaVendaProjecto.BUSCAR_UMA_VENDA1(CodigoVendaPro50)
                Dim novoServicoWindow As New frm013AddPecas
                Dim NomeCliente50, CodigoCliente50 As String
                NomeCliente50 = registoVendaRegistada.Nome_Cliente
                CodigoCliente50 = registoVendaRegistada.Codigo_Cliente
                novoServicoWindow.rodapeEhProforma.Text = True
                novoServicoWindow.rodapeCodigoVendaServico.Text = CodigoVendaPro50
                novoServicoWindow.ShowDialog()
                novoservico = mm.ACTUALIZAR_CUSTO_POR_CODIGO_VENDA_PRO_FORMA1(CodigoVendaPro50)
                CARREGAR_TABELA_GERAL("")
            Else
                MessageBox.Show("Por favor seleccione um registo!", "Norificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim mensagem1 As String = "Um projecto que já gerou factura não poderá ser lterado!"
            MessageBox.Show(mensagem1, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    ''' <summary>
    ''' Replaces the labour value on the selected project's pro-forma sale, and refuses once the
    ''' project is invoiced. The value comes from an input box. Nothing is saved if the answer is
    ''' cancelled or empty.
    ''' </summary>
    Private Sub actualizar_mão_de_obra()
        Dim CodigoVendaReal As String = If(tabelaProdutos.SelectedRows.Count = 1, CStr(tabelaProdutos.SelectedRows.Item(0).Cells(10).Value), "0")
        If CodigoVendaReal = "0" Then
            If tabelaProdutos.SelectedRows.Count = 1 Then
                Dim novoValor As Double
                ' Cancel or an empty answer returns "", which leaves without saving anything.
                ' The decimal separator follows the current culture.
                Dim textoValor As String = InputBox("Valor da mão de obra", "Pegando a mão de obra")
                If textoValor = "" Then Exit Sub
                ' Implicit String-to-Double conversion. Text that is not a number, such as "abc",
                ' raises InvalidCastException here, before any data is written.
                novoValor = textoValor
                Dim CodigoVendaPro50 As String = tabelaProdutos.SelectedRows.Item(0).Cells(9).Value ''codigo da venda
                Dim novaVendaProjecto As New VendaServicoMecanico013PROF(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                ' The update is keyed on the pro-forma code in cell 9. The cost refresh and the
                ' reload run only when the update reports success. The success message comes after
                ' the reload, so the grid already shows the new price behind it.
                Dim registOK As Boolean = novaVendaProjecto.ACTUALIZAR_SO_Mao_de_obra(CodigoVendaPro50, novoValor)
                If registOK Then
                    Dim CodigoVendaProjecto As String = tabelaProdutos.SelectedRows.Item(0).Cells(1).Value ''codigo venda 'e nome
                    mm.ACTUALIZAR_CUSTO_POR_CODIGO_VENDA_PRO_FORMA1(CodigoVendaPro50)
                    CARREGAR_TABELA_GERAL("")
                    MessageBox.Show("Valor actualizado com sucesso!", "Norificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Else
                    MessageBox.Show("Falha ao actualizar o valor!", "Norificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                MessageBox.Show("Por favor seleccione um registo!", "Norificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim mensagem1 As String = "Um projecto que já gerou factura, não poderá ser alterado!"
            MessageBox.Show(mensagem1, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub
    ''' <summary>
    ''' Unlike the labour routine, this one has no invoice check, updates by the project code in
    ''' cell 1, and does not reload. The grid keeps showing the old figures until the next reload.
    ''' </summary>
    Private Sub actualizar_Taxa()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            ' Same rule as for labour: an empty or cancelled answer leaves without saving.
            Dim textoTaxa As String = InputBox("Taxa de execussão:", "Pegando taxa de execussão")
            If textoTaxa = "" Then Exit Sub
            ' Non-numeric text raises InvalidCastException in this conversion, before the update
            ' runs.
            Dim Taxa50 As Double = textoTaxa
            Dim CodigoVendaProjecto As String = tabelaProdutos.SelectedRows.Item(0).Cells(1).Value ''codigo venda 'e nome
            Dim ProJ50 As New Projecto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim Registo_arctualizado As Boolean = ProJ50.ACTUALIZAR_TAXA(CodigoVendaProjecto, Taxa50)
            If Registo_arctualizado Then
                MessageBox.Show("Valor actualizado com sucesso!", "Norificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Falha ao actualizar o valor!", "Norificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Por favor seleccione um registo!", "Norificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub REsumidaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles REsumidaToolStripMenuItem.Click
        ' Requires a selected row, because these menu items are not disabled by selection.
        If tabelaProdutos.SelectedRows.Count <> 1 Then
            MessageBox.Show("Por favor seleccione um registo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        ' Both report items open their report with the project code from cell 1 and do not reload
        ' afterwards.
        Dim CodigoVendaProjecto As String = tabelaProdutos.SelectedRows.Item(0).Cells(1).Value
        Dim VisualizarRelatorio As New F14RelatorioFichaDeProjecto
        VisualizarRelatorio.rodapeCodigoProjecto.Text = CodigoVendaProjecto
        VisualizarRelatorio.ShowDialog()
    End Sub

    Private Sub DetalhadaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DetalhadaToolStripMenuItem.Click
        If tabelaProdutos.SelectedRows.Count <> 1 Then
            MessageBox.Show("Por favor seleccione um registo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim CodigoVendaProjecto As String = tabelaProdutos.SelectedRows.Item(0).Cells(1).Value
        Dim VisualizarRelatorio As New F14RelatorioFichaDetalhesProjecto
        VisualizarRelatorio.rodapeCodigoProjecto.Text = CodigoVendaProjecto
        VisualizarRelatorio.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ADICIONAR_SERVICO()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ADICIONAR_MATERIAL_NO_PROJECTO()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        actualizar_mão_de_obra()
    End Sub

    Private Sub ActualizarTaxaDeExecussãoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ActualizarTaxaDeExecussãoToolStripMenuItem.Click
        actualizar_Taxa()
    End Sub

    Private Sub FacturaPróFormaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FacturaPróFormaToolStripMenuItem.Click
        IR_PARA_PRO_FORMA()
    End Sub
    Private Sub CONVERTER_DE_PRO_FORMA_PARA_FACTURA()

    End Sub

    ''' <summary>
    ''' Converts the selected project's pro-forma sale into a real sale of type "FT" or "FR", as
    ''' chosen by the two menu items. It is allowed only while cell 10 is "0", so a project can be
    ''' invoiced at most once from this grid.
    ''' </summary>
    Private Sub IR_PARA_CRIAR_FACTURA(CodigoTipoDoc80 As String)
        ''aqui verifica se é proforma
        Dim EhProforma As Boolean = rodapeEhProforma.Text ''vem do estado operacional
        Dim CodigoVendaReal As String = If(tabelaProdutos.SelectedRows.Count = 1, CStr(tabelaProdutos.SelectedRows.Item(0).Cells(10).Value), "0")
        If CodigoVendaReal = "0" Then
            If tabelaProdutos.SelectedRows.Count = 1 Then
                Dim CodigoClienteNomeCliente, CodigoVendaProFormaProjecto, CodigoDaVenda50 As String
                Dim Data50 As Date
                Dim CodigoUtilizador, UserNameUtilizador, NomeCompletoUtilizador As String
                ' The user code and the user name both take EU2.USER_NAME. The sale is registered
                ' against the current cash code from NAVEGANDO.
                CodigoUtilizador = EU2.USER_NAME
                CodigoDaVenda50 = NAVEGANDO.NÓS_A_MINHA_CAIXA.Codigo_Caixa
                NomeCompletoUtilizador = EU2.NOME_COMPLETO
                UserNameUtilizador = EU2.USER_NAME
                ' Now.Date already has the time set to midnight, so the second .Date leaves the
                ' value unchanged.
                Data50 = Now.Date.Date
                CodigoVendaProFormaProjecto = tabelaProdutos.SelectedRows.Item(0).Cells(1).Value
                ' The first argument of the conversion receives the pro-forma sale code from cell
                ' 9, whatever the variable's name.
                CodigoClienteNomeCliente = tabelaProdutos.SelectedRows.Item(0).Cells(9).Value
                ' The footer text must convert to Boolean, such as "True" or "False". Other text
                ' makes the implicit conversion on the line that reads it raise
                ' InvalidCastException.
                Dim NovtaEstaVendaReal As New VendaServicoMecanico013REAL(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EhProforma)
                Dim DeProformaParaReal As String = NovtaEstaVendaReal.CONVERTER_PROFORMA_PARA_NORMAL(CodigoClienteNomeCliente, CodigoDaVenda50, Data50, CodigoUtilizador, UserNameUtilizador, NomeCompletoUtilizador, CodigoVendaProFormaProjecto, CodigoTipoDoc80)
                Dim MenssagemCompleta As String = "Venda de serviço registado com sucesso" & vbCrLf & "Côdigo da Venda: " & DeProformaParaReal
                MessageBox.Show(MenssagemCompleta, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                IR_PARA_FACTURA(CodigoTipoDoc80, DeProformaParaReal)
                ' After this reload the row's cell 10 holds the new real code. The creation,
                ' editing and deletion paths then refuse the row, while the receipt and
                ' payment-detail paths accept it, and the row turns blue for "FR" or green for
                ' "FT".
                CARREGAR_TABELA_GERAL("")
            Else
                MessageBox.Show("Por favor seleccione um registo!", "Norificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim mensagem1, Mensagem_final50 As String
            mensagem1 = "Já foi emitida uma factura deste projecto!"
            Mensagem_final50 = "Portanto, não poderá emitir outra."
            Dim MensagemCompleta50 As String = mensagem1 & vbCrLf & Mensagem_final50
            MessageBox.Show(MensagemCompleta50, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub
    Private Sub FacturaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FacturaToolStripMenuItem.Click
        If tabelaProdutos.SelectedRows.Count <> 1 Then
            MessageBox.Show("Por favor seleccione um registo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim CodigoVendaReal As String = tabelaProdutos.SelectedRows.Item(0).Cells(10).Value
        ' Cell 10 holds the real sale code, and "0" means no invoice yet. A selected row is
        ' required, so the selection is checked first.
        If CodigoVendaReal <> "0" Then
            Dim CodigoVendaServicoMecanico As String = tabelaProdutos.SelectedRows.Item(0).Cells(10).Value
            IR_PARA_FACTURA("FT", CodigoVendaServicoMecanico)
        Else
            Dim mensagen_lina1, mensagen_linha2, mensagen_final As String
            mensagen_lina1 = "Não existe factura deste projecto!"
            mensagen_linha2 = "Primeiro deve criar a factura."
            mensagen_final = mensagen_lina1 & vbCrLf & mensagen_linha2
            MessageBox.Show(mensagen_final, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


    ''' <summary>
    ''' For an invoiced project of type "FT", finds the credit record linked to the real sale code
    ''' in cell 10 and opens its detail dialog. Any other type gets the single-payment message. The
    ''' "FT" test is case-sensitive, unlike the colouring, which upper-cases the type first.
    ''' </summary>
    Private Sub VER_DETALHES()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim CodigoVendaReal As String = tabelaProdutos.SelectedRows.Item(0).Cells(10).Value
            Dim CodigoTipoDocumento As String = tabelaProdutos.SelectedRows.Item(0).Cells(12).Value
            If CodigoVendaReal <> "0" Then
                If CodigoTipoDocumento = "FT" Then
                    Dim TipoDoc50 As String = "PS"
                    Dim CodigoKilapi50 As String
                    Dim estaVendaServico As New KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                    CodigoKilapi50 = estaVendaServico.BUSCAR_CODIGO_DO_ILAPI_DESTA_VENDA23(CodigoVendaReal)
                    Dim Kilap50 As New FrDetalheDeUmKilapiDado
                    Kilap50.rodapeCodigoKilapi.Text = CodigoKilapi50
                    Kilap50.ShowDialog()
                Else
                    Dim mensagem1, mensagem2, mensagem3, mensagem_final50 As String
                    mensagem1 = "Este projecto foi pago com FACTURA/RECIBO" & vbCrLf
                    mensagem2 = "Isto é, foi pago numa única parcela." & vbCrLf & vbCrLf
                    mensagem3 = vbCrLf & "Portanto, não poderá ver detalhes de pagamento."
                    mensagem_final50 = mensagem1 & mensagem2 & mensagem3
                    MessageBox.Show(mensagem_final50, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                Dim mensagem1 As String
                mensagem1 = "Este projecto ainda não tem factura!" & vbCrLf & "Por favor, crie primeiro a factura."
                MessageBox.Show(mensagem1, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            MessageBox.Show("Por favor seleccione um registo!", "Norificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub
    ''' <summary>
    ''' DisplayedCells sizes the columns to fit the cells currently on screen. None leaves the
    ''' widths as they are. It runs on load and whenever the checkbox changes.
    ''' </summary>
    Private Sub AJUSTAR_TABELA()
        If selectorAjustarTela.Checked = True Then
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        Else
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.None
        End If
    End Sub

    Private Sub FacturaToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles FacturaToolStripMenuItem1.Click
        IR_PARA_CRIAR_FACTURA("FT")

    End Sub

    Private Sub FacturaReciboToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FacturaReciboToolStripMenuItem.Click
        IR_PARA_CRIAR_FACTURA("FR")
    End Sub

    Private Sub MãoDeObraToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MãoDeObraToolStripMenuItem.Click
        actualizar_mão_de_obra()

    End Sub

    Private Sub ServiçoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ServiçoToolStripMenuItem.Click
        ADICIONAR_SERVICO()
    End Sub

    Private Sub MaterialToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MaterialToolStripMenuItem.Click
        ADICIONAR_MATERIAL_NO_PROJECTO()
    End Sub

    Private Sub VerDetalhesFinanceirosToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles VerDetalhesFinanceirosToolStripMenuItem.Click
        VER_DETALHES()
    End Sub

    Private Sub selectorAjustarTela_CheckedChanged(sender As Object, e As EventArgs) Handles selectorAjustarTela.CheckedChanged
        AJUSTAR_TABELA()
    End Sub

    ''' <summary>
    ''' Reached from a different menu item than VER_DETALHES. It takes the same path through cells
    ''' 10 and 12 and differs only in the wording of its messages.
    ''' </summary>
    Private Sub PRE_VISUALIZAR_DETALHES_FINANCEIROS()
        ' Same checks as VER_DETALHES, the selected row first.
        If tabelaProdutos.SelectedRows.Count <> 1 Then
            MessageBox.Show("Por favor seleccione um registo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim CodigoVendaReal As String = tabelaProdutos.SelectedRows.Item(0).Cells(10).Value
        Dim CodigoTipoDocumento As String = tabelaProdutos.SelectedRows.Item(0).Cells(12).Value
        If CodigoVendaReal <> "0" Then
            If CodigoTipoDocumento = "FT" Then
                Dim CodigoKilapi50 As String
                Dim estaVendaServico As New KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
                CodigoKilapi50 = estaVendaServico.BUSCAR_CODIGO_DO_ILAPI_DESTA_VENDA23(CodigoVendaReal)
                Dim Kilap50 As New FrDetalheDeUmKilapiDado
                Kilap50.rodapeCodigoKilapi.Text = CodigoKilapi50
                Kilap50.ShowDialog()
            Else
                Dim mensagem1, mensagem2, mensagem_final50 As String
                mensagem1 = "Este projecto gerou uma Factura/Recibo!" & vbCrLf & "Significa que pagamento foi feito uma única vez."
                mensagem2 = "Pelo que, não existe histórico de pagamento!" & vbCrLf & "Para ver o pagamento, imprima a 2ª via da factura."
                mensagem_final50 = mensagem1 & vbCrLf & vbCrLf & mensagem2
                MessageBox.Show(mensagem_final50, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            Dim mensagem1 As String
            mensagem1 = "Não existem dados de pagamento!" & vbCrLf & "Porque este projecto ainda não gerou factura."
            MessageBox.Show(mensagem1, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub DetalhesDePagamentoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DetalhesDePagamentoToolStripMenuItem.Click
        PRE_VISUALIZAR_DETALHES_FINANCEIROS()
    End Sub


    ''' <summary>
    ''' Opens a new receipt for an invoiced project, and refuses while cell 10 is "0". The dialog
    ''' receives the real sale code, the client code, the sale code looked up by project, the
    ''' activity "PS" and the text "Novo" for the receipt code. The grid reloads after the dialog
    ''' closes.
    ''' </summary>
    Private Sub EMITIR_UM_RECIBO()
        Dim EhProforma As Boolean = rodapeEhProforma.Text ''vem do estado operacional
        ' Requires a selected row. Button6 is never disabled, so the selection is checked here.
        If tabelaProdutos.SelectedRows.Count <> 1 Then
            MessageBox.Show("Por favor seleccione um registo!", "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If
        Dim CodigoVendaReal As String = tabelaProdutos.SelectedRows.Item(0).Cells(10).Value

        If CodigoVendaReal <> "0" Then

            ' Cell 10 is read again here and passed to the dialog as the sale code.
            Dim ULTIMA_VENDA_DESTE_CLIENTE As String = tabelaProdutos.SelectedRows.Item(0).Cells(10).Value
            Dim CodigoVendaProjecto As String = tabelaProdutos.SelectedRows.Item(0).Cells(1).Value
            Dim objVendaServico As New VendaServicoMecanico013REAL(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EhProforma)
            ' This sale code is looked up by the project code in cell 1, not by the real sale
            ' code.
            Dim CodigoVendaAGT As String = objVendaServico.BUSCAR_CODIGO_VENDA_SERVICO_DESTE_PROJECTO(CodigoVendaProjecto)
            Dim NovoReciboParaEste_cliente As New FrmReciboPagamento23
            NovoReciboParaEste_cliente.ShowInTaskbar = False
            NovoReciboParaEste_cliente.rodapeCodigoVenda.Text = ULTIMA_VENDA_DESTE_CLIENTE
            ' The client code comes from cell 13, the one column the row colouring leaves
            ' untouched.
            NovoReciboParaEste_cliente.rodapeCodigoCliente.Text = tabelaProdutos.SelectedRows.Item(0).Cells(13).Value
            NovoReciboParaEste_cliente.rodapeCodigoVendaAGT.Text = CodigoVendaAGT
            NovoReciboParaEste_cliente.rodapeTipoActividade.Text = "PS"
            NovoReciboParaEste_cliente.rodapeCodigoRecibo.Text = "Novo"
            NovoReciboParaEste_cliente.ShowDialog()
            CARREGAR_TABELA_GERAL("")
        Else
            Dim mensagen_lina1, mensagen_linha2, mensagen_final As String
            mensagen_lina1 = "Não existe factura deste projecto!"
            mensagen_linha2 = "Primeiro deve criar a factura."
            mensagen_final = mensagen_lina1 & vbCrLf & mensagen_linha2
            MessageBox.Show(mensagen_final, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        EMITIR_UM_RECIBO()
    End Sub
End Class
