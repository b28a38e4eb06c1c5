' Drives the product menu screen. It loads products into the tabelaProdutos grid through pp, or
' through ppRR for the summary list, colours each row from the cells just written, and routes
' buttons and menu options to add stock, open a stock card, create, edit, deactivate or delete a
' product. Each search method builds a SQL filter fragment and a sort order on columns prefixed P
' and hands them to CARREGAR_TABELA_GERAL12, which clears and refills the grid and then calls
' PINTAR_TABELA_INSERCAO, so the painter depends on the column order the loaders use. Actions read
' the product code from column 1 of the single selected row and reload the whole list with no
' filter after their dialog closes or their change succeeds.
Imports System.Data.OleDb
Imports Lanrobex

Partial Public Class Fz02MenuProdutos
    Inherits System.Windows.Forms.UserControl

    '==============================================LINHA DE FUNÇÕES AUXILIARES

    Private Sub CARREGAR_CATGORIAS()
        ' Fills the micro-category combo. Clearing it first keeps repeated calls from duplicating
        ' entries, and "Todas categorias" is added before the names so it sits at index 0, with
        ' the names from LISTAR_NOME_DE_CATEGORIA following from index 1 in the order that call
        ' returns them.
        Dim cat = New Torvalor.UniversalForms.ProdutoMicroCategoria22(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        comboMicroCategoria.Items.Clear()
        Dim categorias As New List(Of String)
        comboMicroCategoria.Items.Add("Todas categorias")
        categorias = cat.LISTAR_NOME_DE_CATEGORIA
        For Each item As String In categorias
            comboMicroCategoria.Items.Add(item)
        Next
    End Sub

    ''' <summary>
    ''' Sets one foreground colour for cells 0 to 12 of each grid row, computed from text the
    ''' loaders wrote: column 4 holds stock as "n Un", column 9 holds "Normal" or "Expirado", and
    ''' columns 10 and 11 are the flag cells it tests. It styles existing cells only, so it must run
    ''' after the rows are added; column 13, the raw stock number, is not coloured.
    ''' </summary>
    Private Sub PINTAR_TABELA_INSERCAO()
        Dim estilo As New DataGridViewCellStyle

        Dim Numero_de_Registros As Integer = tabelaProdutos.Rows.Count

        Dim corLETRA As Color


        Dim CelulaE, Promocao, EstadoDoProduto, PT_Expirado, Texto_corrigido, UN As String
        Dim Quantidade As Integer
        Dim ET_PRO, ET_MIN, ET_DUEXP As Integer

        For i = 0 To Numero_de_Registros - 1

            ' Column indexes read below: 9 for the expiry state, 10 for the value compared with
            ' "SIM" for red, and 11 for the value whose upper-case "SIM" gives blue.
            ET_PRO = 9
            ET_MIN = 10
            ET_DUEXP = 11

            corLETRA = Color.Black

            Promocao = tabelaProdutos.Rows(i).Cells(ET_MIN).Value
            UN = tabelaProdutos.Rows(i).Cells(4).Value
            PT_Expirado = tabelaProdutos.Rows(i).Cells(ET_PRO).Value
            CelulaE = tabelaProdutos.Rows(i).Cells(ET_DUEXP).Value


            Dim Este_produto_Expira = False


            Dim CorFundoOriginal As Color



            ' Stripping the " Un" suffix the loaders append leaves the bare number, which the
            ' implicit conversion turns into an Integer; "12 Un" becomes 12 and "0 Un" becomes 0.
            ' A cell not in that form makes the conversion throw, so any loader must keep writing
            ' stock as "n Un".
            Texto_corrigido = UN.Replace(" Un", "")
            Quantidade = Texto_corrigido

            ' Colour priority: column 10 equal to "SIM" gives red; otherwise positive stock gives
            ' green and zero or negative stock black, with "Expirado" in column 9 turning either
            ' to purple. For example, "3 Un" with "Expirado" is purple and "0 Un" with "Normal" is
            ' black.
            If Promocao = "SIM" Then
                corLETRA = Color.Red
            ElseIf Quantidade > 0 Then
                If PT_Expirado = "Expirado" Then
                    corLETRA = Color.Purple
                Else
                    corLETRA = Color.Green
                End If
            Else
                corLETRA = Color.Black
                If PT_Expirado = "Expirado" Then
                    corLETRA = Color.Purple
                Else
                    corLETRA = Color.Black
                End If
            End If

            ' UCase makes this test case-insensitive, and because it runs after the branch above,
            ' "Sim" or "SIM" in column 11 overrides every earlier colour with blue.
            If UCase(CelulaE) = "SIM" Then
                corLETRA = Color.Blue
            End If

            If Este_produto_Expira Then
                corLETRA = Color.Yellow
            End If

            ' Only cells 0 to 12 receive the colour; a column added to the grid needs its own line
            ' here to be coloured.
            tabelaProdutos.Rows(i).Cells(0).Style.ForeColor = corLETRA
            tabelaProdutos.Rows(i).Cells(1).Style.ForeColor = corLETRA
            tabelaProdutos.Rows(i).Cells(2).Style.ForeColor = corLETRA
            tabelaProdutos.Rows(i).Cells(3).Style.ForeColor = corLETRA
            tabelaProdutos.Rows(i).Cells(4).Style.ForeColor = corLETRA
            tabelaProdutos.Rows(i).Cells(5).Style.ForeColor = corLETRA
            tabelaProdutos.Rows(i).Cells(6).Style.ForeColor = corLETRA
            tabelaProdutos.Rows(i).Cells(7).Style.ForeColor = corLETRA
            tabelaProdutos.Rows(i).Cells(8).Style.ForeColor = corLETRA
            tabelaProdutos.Rows(i).Cells(9).Style.ForeColor = corLETRA
            tabelaProdutos.Rows(i).Cells(10).Style.ForeColor = corLETRA
            tabelaProdutos.Rows(i).Cells(11).Style.ForeColor = corLETRA
            tabelaProdutos.Rows(i).Cells(12).Style.ForeColor = corLETRA


        Next 'Finalizando o ciclo do "for"

    End Sub


    ''' <summary>
    ''' Main loader, used by every search and by the actions after they finish. Filtro50 and
    ''' Ordenacao50 are SQL fragments passed to pp.LISTAR_TODOS_PRODUTOS together with the settings
    ''' for capping the result and the number of products to show; the actions pass an empty pair.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL12(Filtro50 As String, Optional Ordenacao50 As String = "")

        Me.ACTIVAR_OU_DESACTIVAR_BOTOES(False)

        ' Both cap settings are read from NAVEGANDO on every call, so a change to them takes
        ' effect on the next reload.
        Dim Ha_Limite_maximo As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo
        Dim numero_de_produtos_no_menu As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu


        Dim ListaDeProdutos As New List(Of Lanrobex.Produto)

        ' The filter and order text go into the call as given, so callers must already have quoted
        ' literals; the name and code searches below double single quotes before building them.
        ListaDeProdutos = pp.LISTAR_TODOS_PRODUTOS(Ha_Limite_maximo, numero_de_produtos_no_menu, Filtro50, Ordenacao50)

        '0-------------------MUDADO PARA FUNCIONAR POR PARCELA.
        tabelaProdutos.Rows.Clear()

        Dim Sequencia As Integer
        Dim Total_de_unidades_Totais As Double

        ' Sequencia numbers the rows from 1 and Total_de_unidades_Totais counts the same rows, so
        ' after the loop both equal the number of products returned, not units of stock.
        Sequencia = 0
        Dim total_de_disponiveis As Double = 0
        Total_de_unidades_Totais = 0

        For Each Item As Lanrobex.Produto In ListaDeProdutos

            Sequencia = Sequencia + 1
            Total_de_unidades_Totais = Total_de_unidades_Totais + 1

            ' The running counter is formatted for the first column with a length argument of 2.
            Dim NumeroDeSequencia As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Sequencia, 2)
            Dim codigo_do_produto As String = Item.CodigoProduto
            Dim codigo_mmanual As String = Item.Codigo_Manual
            Dim Designicao As String = Item.Designacao
            Dim stock As Integer = Item.STOCK
            Dim Stoc_minimo As String = Item.StockMinimo
            Dim Stoc_maximo As String = Item.StockMaximo
            Dim Preco_Venda As String = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Item.Preco_de_Venda_Com_Desconto_Com_Imposto, False, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)
            Dim MetodoDeCusteio As String = Item.Met_Custeio

            ' Stock is written twice: as "n Un" text in column 4, which PINTAR_TABELA_INSERCAO
            ' parses back, and as the plain integer in column 13.
            Dim STOCK_TXT As String = stock & " Un"

            Dim CELULA_C As Integer = stock


            Dim CELULA_G As Boolean = Item.Foi_Excluido


            Dim CELULA_J As String = Item.Esta_em_promocao_ptBR

            Dim CELULA_L As Boolean = Item.Este_produto_Expira
            ' Column 9 becomes "Expirado" only when both flags are True; And evaluates both
            ' properties, unlike AndAlso.
            Dim CELULA_M As String = "Normal"
            If Item.Existe_Expirados And Item.Este_produto_Expira Then
                CELULA_M = "Expirado"
            End If

            ' Argument order fixes grid columns 0 to 13, which the painter and the actions read by
            ' index; column 1 must keep the product code, since each action takes the code from
            ' there.
            tabelaProdutos.Rows.Add(NumeroDeSequencia, codigo_do_produto, codigo_mmanual, Designicao,
                                    STOCK_TXT, Stoc_minimo, Stoc_maximo, Preco_Venda, MetodoDeCusteio, CELULA_M,
                                    CELULA_G, CELULA_J, CELULA_L, CELULA_C)

            total_de_disponiveis += Item.Preco_de_Venda_Com_Desconto_Com_Imposto * Item.STOCK

        Next
        ' Painting runs once after all rows exist. Clearing the selection afterwards means the
        ' actions that need exactly one selected row refuse until the user picks one.
        PINTAR_TABELA_INSERCAO()
        tabelaProdutos.ClearSelection()

        '0-------------------MUDADO---AQUI

        Dim TOTAL_GERAL As Integer = pp.QUANTOS_PRODUTOS_TEM(False)

        ' Shows listed over total: 20 rows out of 135 products gives "Listados: 20/135". The total
        ' comes from the separate call pp.QUANTOS_PRODUTOS_TEM(False), so a filter or the display
        ' cap lowers only the first number.
        legentaTotalProdutos.Text = "Listados: " & Total_de_unidades_Totais & "/" & TOTAL_GERAL
        rodapeTotalProdutos.Text = TOTAL_GERAL

    End Sub

    ''' <summary>
    ''' Same flow and same 14-column layout as CARREGAR_TABELA_GERAL12, so the painter and the
    ''' actions work unchanged on its rows, but it reads ProdutoResumo items from ppRR. Column 10 is
    ''' set to False for every row instead of being read from the item, and the footer total still
    ''' comes from pp.
    ''' </summary>
    Private Sub CARREGAR_TABELA_GERAL12_RESUMIDO(Filtro50 As String, Optional Ordenacao50 As String = "")

        Me.ACTIVAR_OU_DESACTIVAR_BOTOES(False)

        Dim Ha_Limite_maximo As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo
        Dim numero_de_produtos_no_menu As Integer = NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_NumeroProdutos_no_menu


        Dim ListaDeProdutos As New List(Of Lanrobex.ProdutoResumo)

        ListaDeProdutos = ppRR.LISTAR_TODOS_PRODUTOS(Ha_Limite_maximo, numero_de_produtos_no_menu, Filtro50, Ordenacao50)

        '0-------------------MUDADO PARA FUNCIONAR POR PARCELA.
        tabelaProdutos.Rows.Clear()

        Dim Sequencia As Integer
        Dim Total_de_unidades_Totais As Double

        Sequencia = 0
        Dim total_de_disponiveis As Double = 0
        Total_de_unidades_Totais = 0

        For Each Item As Lanrobex.ProdutoResumo In ListaDeProdutos

            Sequencia = Sequencia + 1
            Total_de_unidades_Totais = Total_de_unidades_Totais + 1

            ' The sequence uses the Torvalor converter rather than the Lanrobex one the full
            ' loader calls, with the same length argument of 2.
            Dim NumeroDeSequencia As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Sequencia, 2)
            Dim codigo_do_produto As String = Item.CodigoProduto
            Dim codigo_mmanual As String = Item.Codigo_Manual
            Dim Designicao As String = Item.Designacao
            Dim stock As Integer = Item.STOCK
            Dim Stoc_minimo As String = Item.StockMinimo
            Dim Stoc_maximo As String = Item.StockMaximo
            Dim Preco_Venda As String = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(Item.Preco_de_Venda_Com_Desconto_Com_Imposto, False, NAVEGANDO.NÓS_MOEDAS.CodigoMoeda, 4)
            Dim MetodoDeCusteio As String = Item.Met_Custeio

            Dim STOCK_TXT As String = stock & " Un"

            Dim CELULA_C As Integer = stock


            Dim CELULA_G As Boolean = False
            Dim CELULA_M As String = "Normal"

            Dim CELULA_J As String = Item.Esta_em_promocao_ptBR

            Dim CELULA_L As Boolean = Item.Este_produto_Expira
            If Item.Existe_Expirados And Item.Este_produto_Expira Then
                CELULA_M = "Expirado"
            End If

            tabelaProdutos.Rows.Add(NumeroDeSequencia, codigo_do_produto, codigo_mmanual, Designicao,
                                    STOCK_TXT, Stoc_minimo, Stoc_maximo, Preco_Venda, MetodoDeCusteio, CELULA_M,
                                    CELULA_G, CELULA_J, CELULA_L, CELULA_C)

            total_de_disponiveis += Item.Preco_de_Venda_Com_Desconto_Com_Imposto * Item.STOCK

        Next
        PINTAR_TABELA_INSERCAO()
        tabelaProdutos.ClearSelection()

        '0-------------------MUDADO---AQUI

        Dim TOTAL_GERAL As Integer = pp.QUANTOS_PRODUTOS_TEM(False)

        legentaTotalProdutos.Text = "Listados: " & Total_de_unidades_Totais & "/" & TOTAL_GERAL
        rodapeTotalProdutos.Text = TOTAL_GERAL

    End Sub
    '==================SACLAGEM INICIA AQUI==================================

    Private Sub ADICIONAR_PRODUTO_NO_ESTOQUE()
        'Aqui garante que não cadastrará produtos, 
        'a menos que ele tenha apresentado um PIN já estando logado
        Dim fg As Boolean
        ' When VERIFICAR_E_VALIDAR_CAIXA returns False the method ends with no message from this
        ' code.
        fg = VERIFICAR_E_VALIDAR_CAIXA()

        If fg Then

            ' Second gate: rr.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1 is asked about today's date,
            ' with Now.Date dropping the time part. Only True lets stock be added; otherwise the
            ' diary message below is shown.
            If rr.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Now.Date) Then

                ' Exactly one selected row is needed; no row or several rows shows the selection
                ' prompt.
                If tabelaProdutos.SelectedRows.Count = 1 Then
                    Dim TipoDeTela1 As String = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TIPO_DE_TELA_DE_VENDA)

                    ' The product code comes from column 1 of the selected row; ToString throws if
                    ' that cell holds Nothing.
                    Dim CodigoDoProduto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value.ToString()

                    Dim FormularioDeEstoqueAddPro As New FrmEstoqueAddPro2
                    FormularioDeEstoqueAddPro.rodapeCodigoProduto.Text = CodigoDoProduto
                    ' ShowDialog blocks until the stock form closes, so the reload below runs
                    ' after it. The reload passes empty filters, which drops any search the user
                    ' had applied.
                    FormularioDeEstoqueAddPro.ShowDialog()

                    Me.CARREGAR_TABELA_GERAL12("", "")
                Else
                    Dim Mensagem0 As String = String.Concat("Por favor, seleccione um produto!")
                    MessageBox.Show(Mensagem0, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            Else
                'AQUI VEM CAIXA SEM PIN
                Dim Mensagem1 As String = String.Concat("O diário ainda não foi rubricado!", vbCrLf, "Esta operação requer a rúbrica do diário.")
                ' EU2.Adjectivo is placed directly in front of the message text, with nothing
                ' added between them.
                Dim Mensagem0 As String = String.Concat(EU2.Adjectivo, Mensagem1, vbCrLf, "Por favor, rubrique primeiro o diário")
                MessageBox.Show(Mensagem0, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

    Private Sub ABRIR_FICHA_DE_ESTOQUE()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim CodigoDoProduto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value.ToString()

            ' Unlike adding stock, opening the stock card checks only the selection and skips the
            ' cash and diary gates.
            Dim FORMULARIO1Aberto As New F02FichaDeStoqueOriginal
            FORMULARIO1Aberto.rodapeCodigoProduto.Text = CodigoDoProduto
            FORMULARIO1Aberto.ShowDialog()

            Me.CARREGAR_TABELA_GERAL12("", "")
        Else
            Dim Mensagem0 As String = String.Concat("Por favor, seleccione um produto!")
            MessageBox.Show(Mensagem0, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub opcaoAdicionar_Click(sender As Object, e As EventArgs) Handles opcaoAdicionar.Click
        ADICIONAR_PRODUTO_NO_ESTOQUE()
    End Sub

    Private Sub opcaoFicha_Click(sender As Object, e As EventArgs) Handles opcaoFicha.Click
        ABRIR_FICHA_DE_ESTOQUE()
    End Sub

    Private Sub opcaoRecarregar_Click(sender As Object, e As EventArgs) Handles opcaoRecarregar.Click
        Me.CARREGAR_TABELA_GERAL12("", "")
    End Sub


    Private Sub CADASTRAR_NOVO_PRODUTO()
        'Aqui garante que não cadastrará produtos, 
        'a menos que ele tenha apresentado um PIN já estando logado
        Dim fg As Boolean
        ' Same two gates as adding stock: the cash check, then the diary for today.
        fg = VERIFICAR_E_VALIDAR_CAIXA()
        If fg Then

            If rr.EXISTE_UM_E_UM_SO_DIARIO_PARA_HOHE1(Now.Date) Then

                Dim TipoDeTela As String
                TipoDeTela = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.TIPO_DE_TELA_DE_VENDA)
                TipoDeTela = "COMPLETA"


                If TipoDeTela = "COMPLETA" Or TipoDeTela = "PROFISSIONAL" Then
                    Dim FormularioDeProdutos As New F02ProdutosPro
                    ' The product form receives "Novo" in rodapeCodigoProduto, where editing
                    ' passes the selected product code instead.
                    FormularioDeProdutos.rodapeCodigoProduto.Text = "Novo"
                    FormularioDeProdutos.ShowDialog()


                    Me.CARREGAR_TABELA_GERAL12("", "")
                ElseIf TipoDeTela = "BÁSICA" Or TipoDeTela = "SIMPLES" Then
                    Dim FormularioDeProdutos As New F02ProdutosPro
                    FormularioDeProdutos.rodapeCodigoProduto.Text = "Novo"
                    FormularioDeProdutos.ShowDialog()


                    Me.CARREGAR_TABELA_GERAL12("", "")
                Else
                    Dim Mensagem1 As String = String.Concat("A tela de cadastro de produtos não foi definida.", vbCrLf)
                    Dim Mensagem0 As String = String.Concat(EU2.Adjectivo, Mensagem1, vbCrLf, "Pode defní-la no painel de controlo")
                    MessageBox.Show(Mensagem0, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

            Else
                'AQUI VEM CAIXA SEM PIN
                Dim Mensagem1 As String = String.Concat("O diário ainda não foi rubricado!", vbCrLf, "Esta operação requer a rúbrica do diário.")
                Dim Mensagem0 As String = String.Concat(EU2.Adjectivo, Mensagem1, vbCrLf, "Por favor, rubrique primeiro o diário.")
                MessageBox.Show(Mensagem0, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens F02ProdutosPro for the code in column 1 of the single selected row and reloads the
    ''' list when the form closes. It is reached from two edit buttons and from a grid double-click.
    ''' </summary>
    Private Sub EDITAR_RESUMIDO()
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim CodigoDoProduto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value

            Dim TipoDeTela1 As String = "COMPLETA"

            If TipoDeTela1 = "COMPLETA" Or TipoDeTela1 = "PROFISSIONAL" Then
                Dim FormularioDeProdutos1 As New F02ProdutosPro
                FormularioDeProdutos1.rodapeCodigoProduto.Text = CodigoDoProduto
                FormularioDeProdutos1.ShowDialog()


                Me.CARREGAR_TABELA_GERAL12("", "")
            ElseIf TipoDeTela1 = "BÁSICA" Or TipoDeTela1 = "SIMPLES" Then

                Dim FormularioDeProdutos1 As New F02ProdutosPro
                FormularioDeProdutos1.rodapeCodigoProduto.Text = CodigoDoProduto
                FormularioDeProdutos1.ShowDialog()


                Me.CARREGAR_TABELA_GERAL12("", "")
            Else

                Dim Mensagem1 As String = String.Concat("A tela de cadastro de produtos não foi definida.", vbCrLf)
                Dim Mensagem0 As String = String.Concat(EU2.Adjectivo, Mensagem1, vbCrLf, "Pode defní-la no painel de controlo")
                MessageBox.Show(Mensagem0, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)

            End If

        Else
            Dim Mensagem0 As String = String.Concat("Por favor, seleccione um produto!")
            MessageBox.Show(Mensagem0, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

    End Sub

    '=========================================SACLAGEM TERMINA AQUI

    Private Sub EXCLUIR_DEFINITIVAMENTE_ESTE_PRODUTO()
        ' Permanent deletion passes a chain of checks, each with its own refusal message: no stock
        ' from pp.BUSCAR_ESTOQUE_ESTATICO, the user's Yes, True from
        ' pp.ESTE_PRODUTO_AINDA_NAO_FOI_VENDIDO, and False from lt.JA_HOUVE_ENTRADA_DESTE_PRODUTO.
        ' The confirmation comes before the sale and entry checks, so a user can answer Yes and
        ' still be refused.
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim codigo_do_produto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value.ToString()
            Dim ExisteStockEstatico As Boolean

            'VERIFICAR SE ELE TEM UNIDADES EM STOCK
            ExisteStockEstatico = pp.BUSCAR_ESTOQUE_ESTATICO(codigo_do_produto)


            ' True here means stock is present, and the product is refused with advice to
            ' deactivate it instead.
            If ExisteStockEstatico = False Then
                Dim Sim_Apagar As Boolean = System.Windows.Forms.MessageBox.Show _
                ("Tem certeza de que deseja excluir definitivamente este produto?", "Confirmação de exclusão!",
                 MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes
                ' Answering No ends the method with no message and no reload.
                If Sim_Apagar Then
                    'VERIFICAR SE ELE NÃO FOI CONSUMIDO
                    Dim ESTA_NA_ENTRADA_DE_ESTOQUE As Boolean = pp.ESTE_PRODUTO_AINDA_NAO_FOI_VENDIDO(codigo_do_produto)
                    If ESTA_NA_ENTRADA_DE_ESTOQUE Then
                        'Agora ja eliminaremos o produto

                        Dim entrada_esta_confirmado_no_estoque As Boolean = lt.JA_HOUVE_ENTRADA_DESTE_PRODUTO(codigo_do_produto)
                        If entrada_esta_confirmado_no_estoque = False Then

                            ' Only a True result from the delete reloads the list; False keeps the
                            ' current rows and asks the user to retry.
                            Dim LimparDaBD As Boolean = pp.EXCLUIR_DEFINITIVAMENTE_POR_CODIGO(codigo_do_produto)

                            If LimparDaBD Then

                                Dim Mensagem10 As String = "O produto foi excluído definitivamente do sistema!"
                                MessageBox.Show(Mensagem10, "Controlo de segurança",
                                  MessageBoxButtons.OK, MessageBoxIcon.Information)

                                Me.CARREGAR_TABELA_GERAL12("", "")
                            Else
                                Dim Mensagem10 As String = "Não foi possível concluir esta acção!" & vbCrLf & "Tente novamente."
                                MessageBox.Show(Mensagem10, "Controlo de segurança",
                                  MessageBoxButtons.OK, MessageBoxIcon.Error)
                            End If

                        Else
                            'AQUI VEMOS SE ESTE PRODUTO JA PASSOU POR ENTRADA DE ESTOQUE
                            Dim LinhaUm As String = "ESTE PRODUTO NÃO PODE SER EXCLUÍDO!" & vbCrLf & "PORQUE JÁ REGISTOU BAIXA DE STOCK"
                            Dim LinhaDois As String = "Se não pretende comercializá-lo, pode desactivá-lo,"
                            Dim LinhaTres As String = "Clicando no botão <<Desactivar>>"
                            Dim Mensagem10 As String = String.Concat(LinhaUm, vbCrLf, vbCrLf, LinhaDois, LinhaTres)
                            MessageBox.Show(Mensagem10, "Controlo de segurança",
                         MessageBoxButtons.OK, MessageBoxIcon.Error)


                        End If
                    Else

                        ' Reached when pp.ESTE_PRODUTO_AINDA_NAO_FOI_VENDIDO returns False, so
                        ' nothing is removed.
                        Dim Mensagem10 As String = "Este produto não pode ser excluído!" & vbCrLf & "Porque já foi vendida uma ou mais unidades."
                        MessageBox.Show(Mensagem10, "Controlo de segurança",
                        MessageBoxButtons.OK, MessageBoxIcon.Error)

                    End If

                End If

            Else
                Dim LinhaUm As String = "ESTE PRODUTO NÃO PODE SER EXCLUÍDO!" & vbCrLf & "PORQUE TEM UNIDADES EM STOCK"
                Dim LinhaDois As String = "Se não pretende comercializá-lo, pode desactivá-lo,"
                Dim LinhaTres As String = "Clicando no botão <<Desactivar>>"
                Dim Mensagem10 As String = String.Concat(LinhaUm, vbCrLf, vbCrLf, LinhaDois, LinhaTres)
                MessageBox.Show(Mensagem10, "Controlo de segurança",
                         MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

        Else
            Dim Mensagem0 As String = String.Concat("Por favor, seleccione um produto!")
            MessageBox.Show(Mensagem0, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub


    Private Sub DESACTIVAR_ESTE_PRODUTO_P_RECICLAGEM()

        ' Deactivation needs one selected row, a Yes, and a reason longer than 5 characters; the
        ' reason and the user identity from EU2 are passed to pp.EXCLUIR_PARA_RECICLAGEM12.
        If tabelaProdutos.SelectedRows.Count = 1 Then
            Dim codigo_do_produto As String = tabelaProdutos.SelectedRows(0).Cells(1).Value.ToString()
            Dim desejaExcluir As Boolean = System.Windows.Forms.MessageBox.Show _
            ("Tem certeza de que deseja DESACTIVAR este produto?", "Confirmação de exclusão!",
             MessageBoxButtons.YesNo) = System.Windows.Forms.DialogResult.Yes
            If desejaExcluir Then
                Dim Comentario As String = InputBox("Porque pretende desactivar este produto?",
                                                "Solicitando esclarecimento")
                ' Length > 5 means at least 6 characters, spaces included: "erro" (4) is refused
                ' and "vencido" (7) is accepted. Cancelling the InputBox yields an empty string,
                ' which also lands on the refusal message.
                If Comentario.Length > 5 Then
                    Dim actuallizado As Boolean = pp.EXCLUIR_PARA_RECICLAGEM12(codigo_do_produto, Comentario, EU2.USER_NAME, EU2.NOME_COMPLETO, EU2.Genero)
                    If actuallizado Then

                        Dim Mensagem10 As String = "Oproduto foi desactivado com sucesso!" & "Não voltará a aparecer nesta lista" & vbCrLf & "Pode voltar a activá-lo a partir da reciclagem"
                        MessageBox.Show(Mensagem10, "Controlo de segurança",
                             MessageBoxButtons.OK, MessageBoxIcon.Information)

                        ' The list is reloaded only after a True result from the deactivation
                        ' call.
                        Me.CARREGAR_TABELA_GERAL12("", "")
                    Else
                        Dim Mensagem10 As String = "Não foi possível concluir esta acção!" & vbCrLf & "Tente novamente."
                        MessageBox.Show(Mensagem10, "Controlo de segurança",
                              MessageBoxButtons.OK, MessageBoxIcon.Error)
                    End If

                Else
                    Dim Mensagem10 As String = "O Comentário deve ter mais de 5 cracteres!" & vbCrLf & "Tente novamente."
                    MessageBox.Show(Mensagem10, "Controlo de segurança",
                                  MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End If
        Else
            Dim Mensagem0 As String = String.Concat("Por favor, seleccione um produto!")
            MessageBox.Show(Mensagem0, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Both new-product buttons share one method, so a change to it affects both.
    ''' </summary>
    Private Sub botaoNovo_Click(sender As Object, e As EventArgs) Handles botaoNovo.Click
        Me.CADASTRAR_NOVO_PRODUTO()
    End Sub

    Private Sub botaoAddNovo_Click(sender As Object, e As EventArgs) Handles botaoAddNovo.Click
        Me.CADASTRAR_NOVO_PRODUTO()
    End Sub

    ''' <summary>
    ''' Both edit buttons and the grid double-click go through EDITAR_RESUMIDO.
    ''' </summary>
    Private Sub botaoEditarProduto_Click(sender As Object, e As EventArgs) Handles botaoEditarProduto.Click
        Me.EDITAR_RESUMIDO()
    End Sub

    Private Sub botaoEditar_Click(sender As Object, e As EventArgs) Handles botaoEditar.Click
        Me.EDITAR_RESUMIDO()
    End Sub

    Private Sub botaoExcluir_Click(sender As Object, e As EventArgs) Handles botaoExcluir.Click
        Me.EXCLUIR_DEFINITIVAMENTE_ESTE_PRODUTO()
    End Sub

    Private Sub botaoExcluirIten_Click(sender As Object, e As EventArgs) Handles botaoExcluirIten.Click
        Me.DESACTIVAR_ESTE_PRODUTO_P_RECICLAGEM()
    End Sub

    ''' <summary>
    ''' Double-clicking any cell edits the currently selected row; e.RowIndex is not used.
    ''' </summary>
    Private Sub tabelaProdutos_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick
        Me.EDITAR_RESUMIDO()
    End Sub


    Private Sub botaoAdicionar_Click(sender As Object, e As EventArgs) Handles botaoAdicionar.Click
        Me.ADICIONAR_PRODUTO_NO_ESTOQUE()
    End Sub

    Private Sub botaoFicha_Click(sender As Object, e As EventArgs) Handles botaoFicha.Click
        Me.ABRIR_FICHA_DE_ESTOQUE()
    End Sub

    Private Sub listar_POR_NOME()
        Try
            ' The typed name is wrapped in % wildcards for a contains-match on the designation,
            ' and each single quote is doubled so a name like D'Ouro stays inside the SQL literal.
            ' An empty box gives '%%', which matches every designation that is not null.
            Dim Filtro2 = "P.Designacao Like '%" & Me.textoPrsquisaPorNome.Text.Replace("'", "''") & "%'"

            Dim ordenacao As String = "P.Designacao ASC"
            ' A checked selectorOrdemNomeCrescente sorts the designation A to Z; otherwise it
            ' sorts Z to A.
            If selectorOrdemNomeCrescente.Checked Then
                ordenacao = "p.Designacao ASC"
            Else
                ordenacao = "P.Designacao DESC"
            End If
            ' Any exception from building the filter or loading the list is reported to the user
            ' in a message, once the screen has a window (the designer's Checked = True of the
            ' sort option runs this before).
            CARREGAR_TABELA_GERAL12(Filtro2, ordenacao)
        Catch ex As Exception
            If Me.IsHandleCreated Then MessageBox.Show("Não foi possível carregar a lista de produtos!" & vbCrLf & ex.Message, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub LISTAR_POR_CODIGO_MANUAL_OU_POR_CODIGO_DE_BARRAS()
        Try
            ' Quotes are doubled as in the name search, and the same text is compared for equality
            ' with both the external code and the barcode, so one box serves both searches.
            ' Results are ordered by internal code, and the error message is shown without the
            ' IsHandleCreated check the name search makes.
            Dim Codigo As String = Me.textoPorCodigo.Text.Replace("'", "''")
            Dim Filtro2 = "(P.CodigoProdutoExterno = '" & Codigo & "' OR P.CodigoDeBarras = '" & Codigo & "')"

            Dim ordenacao As String = "P.CodigoProduto ASC"

            CARREGAR_TABELA_GERAL12(Filtro2, ordenacao)
        Catch ex As Exception
            MessageBox.Show("Não foi possível carregar a lista de produtos!" & vbCrLf & ex.Message, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub LISTAR_POR_PRECO()
        Dim PRECODOUSUARIO, preco_minimo As Double
        preco_minimo = 0
        PRECODOUSUARIO = 0
        ' A box that IsNumeric rejects, an empty one included, leaves its bound at 0; for example,
        ' a minimum of "10" with a blank maximum builds BETWEEN 10 AND 0.
        If IsNumeric(textoPrecoMinimo.Text) Then
            preco_minimo = CDbl(textoPrecoMinimo.Text)
        End If

        If IsNumeric(textoPrecoMaximo.Text) Then
            PRECODOUSUARIO = CDbl(textoPrecoMaximo.Text)
        End If

        Dim ordenacao As String = "P.PrecoDeVenda ASC"
        If selectorPorPrecoCrescente.Checked Then
            ordenacao = "P.PrecoDeVenda ASC"
        Else
            ordenacao = "P.PrecoDeVenda DESC"
        End If

        ' InvariantCulture writes the bounds with a dot as the decimal separator whatever the
        ' machine culture, so 12.5 becomes "12.5" and not "12,5" in the SQL text. CDbl above still
        ' parses the boxes with the current culture.
        Dim Filtro2 = "P.PrecoDeVenda BETWEEN " & preco_minimo.ToString(System.Globalization.CultureInfo.InvariantCulture) & " AND " & PRECODOUSUARIO.ToString(System.Globalization.CultureInfo.InvariantCulture) & ""
        CARREGAR_TABELA_GERAL12(Filtro2, ordenacao)
    End Sub

    Private Sub LISTAR_POR_PROMOCAO()

        Dim PRECODOUSUARIO, preco_minimo As Double
        preco_minimo = 0
        PRECODOUSUARIO = 0
        If IsNumeric(textoPrecoMinimo.Text) Then
            preco_minimo = CDbl(textoPrecoMinimo.Text)
        End If

        If IsNumeric(textoPrecoMaximo.Text) Then
            PRECODOUSUARIO = CDbl(textoPrecoMaximo.Text)
        End If

        Dim ordenacao As String = "P.Designacao ASC"

        Dim Filtro2 As String = ""
        ' Sim keeps promoted products and Não keeps the rest. With neither option checked, the
        ' empty filter lists all products ordered by designation.
        If selectorPorPromocaoSim.Checked Then
            Filtro2 = "P.EmPromocao = True"
        ElseIf selectorPorPromocaoNao.Checked Then
            Filtro2 = "P.EmPromocao = False"
        Else
            Filtro2 = ""
        End If

        CARREGAR_TABELA_GERAL12(Filtro2, ordenacao)
    End Sub

End Class
