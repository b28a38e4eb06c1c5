' Windows form for recording a sale of fixed assets. On load it fills the asset and colour combos,
' then either creates a new sale document (when the footer document code reads "NOVO") or reloads
' the items of the existing one into the grid. Choosing an asset writes its state and code into
' the footer, and the footer document code is the shared state that adding items, reloading,
' cancelling and opening FrtNotaEntrega all read. Cancelling deletes the unconfirmed sale and
' closes the form, while Button1 hands the document code to FrtNotaEntrega and closes afterwards.
Imports System.Data.SqlClient
Imports Lanrobex
Imports Torvalor.UniversalForms
Public Class FrmTelaVendaImobilizado
    Dim EhVendaPadrao80 As Boolean = False
    Dim dd As New FormasDePagamentoBD(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim gggg As New VendasProfAGT555(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim ggg As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Each name from hh.LISTAR_NOMES goes into both the drop-down items and the autocomplete
    ''' source, so typed text can complete to an asset name; the items are cleared first so a reload
    ''' does not repeat entries.
    ''' </summary>
    Private Sub LISTAR_SERVICOS()
        comboProduto.Items.Clear()
        Dim nomes_dos_imobilizados As New List(Of String)
        nomes_dos_imobilizados = hh.LISTAR_NOMES

        For Each nome As String In nomes_dos_imobilizados
            comboProduto.Items.Add(nome)
            comboProduto.AutoCompleteCustomSource.Add(nome)
        Next
    End Sub
    Private Sub LISTAR_CORES()
        ' Fills ComboBox1 with every name in table Tb00Cores through the shared helper;
        ' ADICIONAR_ITEM later reads its text as the chosen colour.
        TabelaUniversalmente.LISTAR_TODOS_NOMES_NO_COMBO_BOX(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "Tb00Cores", ComboBox1)
    End Sub
    Dim kd As New KilapiDado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Dim hh As New Imobilizado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    ''' <summary>
    ''' Resolves the selection in two lookups, name to code and then code to full record; the code
    ''' written to rodapeCodigoServico is what ADICIONAR_ITEM sends as the item id.
    ''' </summary>
    Private Sub DETALHAR_UM_PRODUTO()
        Dim codigo_do_produto_selecionado As String
        codigo_do_produto_selecionado = Imobilizado.BUSCAR_CODIGO_POR_NOME(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, comboProduto.Text)
        Dim produto_selecionado As New Imobilizado(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        produto_selecionado = Imobilizado.BUSCAR_UM_IMOBILIZADO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, codigo_do_produto_selecionado)
        legendaEstado.Text = produto_selecionado.EstadoTecnico
        rodapeCodigoServico.Text = produto_selecionado.CodigoImobilizado

        ' Resetting to 1 gives every new selection a quantity that already passes the
        ' positive-quantity check in ADICIONAR_ITEM.
        textoQuantidade.Value = 1
    End Sub
    Dim ww As New VendasAGT(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    Dim ddww As New Moeda(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    Private Sub cadastrar_novo()

        Dim codigo_cliente As String = rodapeCodigoCliente.Text

        ' "NOVO" in any letter case means no document exists yet; any other value is treated as
        ' the code of an existing sale whose items are reloaded instead.
        If UCase(rodapeCodigoFactura.Text) = "NOVO" Then
            Dim Data_de_hoje As Date = Now.Date
            Dim NIF_NIF As String = rodapeNIFCli.Text
            Dim TELEFONE_TLF As String = rodapeTelefoneCliente.Text
            Dim Prefixo_das_Series As String = "GRL"
            Dim Tipo_das_Series As String = "P"
            Dim Codigo_Da_Pasta As String = CStr(NAVEGANDO.NÓS_SOMOS.EnderecoXML)
            Dim Estado As Double = 0
            Dim str_Con As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            Dim CATEGORIA As String = rodapeCategoriaServico.Text
            Dim apelido As String = textoApelido.Text
            Dim INTERVALO_DE_ANOS As String = ""
            Dim tipo_VD_PP_GR_FT As String = ""
            Dim MODELO_DA_FACTURA As String = ""
            Dim ESTADO_SIGLA As String = ""
            Dim CAIXA As String = NAVEGANDO.NÓS_A_MINHA_CAIXA.CodigoCaixaIndividual
            Dim OPERADOR As String = EU2.USER_NAME
            Dim ESTADO_TEXTO As String = "Padrao"
            Dim TIPO_DO_SOFTWARE As String = "0"
            ' Only the software type "0", the state text "Padrao" and the current user are passed;
            ' the returned code is empty when the sale could not be created.
            Dim Codigo_Da_novaVenda As String = Lanrobex.VendaImobilizado7.INICIALIZAR_SAIDA(str_Con, TIPO_DO_SOFTWARE, ESTADO_TEXTO, OPERADOR)
            If Codigo_Da_novaVenda <> "" And Codigo_Da_novaVenda <> String.Empty Then
                'iniciozada
                rodapeCodigoFactura.Text = Codigo_Da_novaVenda
                BUSCAR_E_TETALHAR_CLIENTE(codigo_cliente)
            Else
                'Não conseguiu REGISTAR 
                Dim mmss As String = EU2.Adjectivo & "Não foi possível registar o servíço!" & vbNewLine &
                             "Verifique oa dados e tente novamente"
                MessageBox.Show(mmss, "Confirmação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Else
            'Já tem fatura
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)

            BUSCAR_E_TETALHAR_CLIENTE(codigo_cliente)
        End If
    End Sub
    ''' <summary>
    ''' Checks run in order: an asset must be chosen (footer code not "Vazio" and combo text not
    ''' empty), the quantity must be present, then greater than zero. Text that is not numeric makes
    ''' CDbl throw an InvalidCastException rather than show a message.
    ''' </summary>
    Private Sub ADICIONAR_ITEM()
        Dim str_Con As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim OPERADOR As String = EU2.USER_NAME
        If rodapeCodigoServico.Text <> "Vazio" And comboProduto.Text.Length > 0 Then
            Dim ID_DO_detalhe As String = rodapeCodigoServico.Text
            Dim NOME_DO_detalhe As String = comboProduto.Text
            If textoQuantidade.Text <> "" Then
                If CDbl(textoQuantidade.Text) > 0 Then
                    Dim quantidade_item As Double = CDbl(textoQuantidade.Text)
                    Dim Estado_Item As String = rodapeCodigoServico.Text
                    Dim NUMERO_FACTURA As String = rodapeCodigoFactura.Text
                    Dim CODIGO_OPERADOR As String = EU2.USER_NAME
                    ' This flag is fixed at False, so only the non-return branch below ever runs.
                    Dim EH_UMA_DEVOLUCAO As Boolean = False
                    Dim CorNatural7EE As String = ComboBox1.Text
                    Dim ESTADO_SIGLA As String = "Padrao"
                    If EH_UMA_DEVOLUCAO = False Then
                        'Não é uma devolução
                        Dim Nova_saida As String = VendaImobilizadoDetalhe7.ADICIONAR_NOVO_ITEM(str_Con, ID_DO_detalhe, NUMERO_FACTURA, ESTADO_SIGLA, OPERADOR, quantidade_item)
                        ' The confirmation appears only when the item was added and the
                        ' PS_AddDestalhesDeTalhados preference is also on.
                        If UCase(Nova_saida) <> "VAZIO" And NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS.PS_AddDestalhesDeTalhados Then
                            MessageBox.Show("Detalhe adicionado!")
                        End If
                    Else
                        'É uma devolução'
                    End If

                Else
                    MessageBox.Show("A quantidade deve ser maior que zero!")
                End If
            Else
                MessageBox.Show("Por favor informe a quantidade!")
            End If
        Else
            Dim mesgs As String = EU2.Adjectivo & "POR FAVOR SELECCIONE UM SERVÍÇO"
            MessageBox.Show(mesgs, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' The combos are filled before cadastrar_novo, which needs the footer document code to decide
    ''' whether to create or reload.
    ''' </summary>
    Private Sub CARREGAMENTO_INICIAL()
        LISTAR_SERVICOS()

        'Listar as Cores no Color ComboBox
        LISTAR_CORES()
        Dim ey10Ew As Date = Now

        ' Columns size to their displayed cells when either the screen preference or the test flag
        ' is on.
        If (NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True) Or (NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True) Then
            'MENU DESENHAR_Tabela_resizable
            Me.tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If
        cadastrar_novo()


    End Sub
    Private Sub BUSCAR_E_TETALHAR_CLIENTE(ByVal Codigo_do_Cliente50 As String)


    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the code currently in rodapeCodigoFactura: rows are cleared, then
    ''' each item adds a running number starting at 1, the asset name and the quantity, so two items
    ''' give rows numbered 1 and 2.
    ''' </summary>
    Private Sub CARREGAR_TODOS_DETALHES_DA_VENDA(ByVal Codigo_Venda50 As String)

        Dim str_Con As String = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Dim CODIGO_DESTE_DOCUMENTO As String = rodapeCodigoFactura.Text
        Dim Codigo_Do_Item_Temporario As String = rodapeCodigoServico.Text
        Dim Lista_de_produtos_na_cesta As New List(Of VendaImobilizadoDetalhe7)

        Lista_de_produtos_na_cesta = VendaImobilizadoDetalhe7.LISTAR_DETALHES_DA_SAIDA(str_Con, CODIGO_DESTE_DOCUMENTO)

        Dim incremento_de_linha As Integer = 0
        tabelaProdutos.Rows.Clear()
        For Each Cada_item As VendaImobilizadoDetalhe7 In Lista_de_produtos_na_cesta
            'Loop de processamento
            incremento_de_linha += 1
            Dim DESIGNACAO_DO_BEM As String = Cada_item.NomeImobilizado
            Dim Quantidade_na_devolucao As Double = Cada_item.Quantidade
            tabelaProdutos.Rows.Add(incremento_de_linha, DESIGNACAO_DO_BEM, Quantidade_na_devolucao)
        Next Cada_item
        ' Leaves no row selected after a reload.
        Me.tabelaProdutos.ClearSelection()

    End Sub

    Private Sub FrmTelaVendaImobilizado_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        CARREGAMENTO_INICIAL()
    End Sub

    Private Sub botaoAddCliente_Click(sender As Object, e As EventArgs) Handles botaoAddCliente.Click
        ' Setting the shared code to "Vazio" before the modal dialog means that, once it closes,
        ' any other non-empty value is a client code chosen in that dialog.
        Moduloteste.Codigo_do_momento = "Vazio"
        Dim TELA As New FrmClienteTelaDeVenda

        TELA.ShowInTaskbar = False
        TELA.rodapeEntidade.Text = "Cliente"
        TELA.ShowDialog()

        If UCase(Moduloteste.Codigo_do_momento) <> "VAZIO" And Moduloteste.Codigo_do_momento <> "" Then
            BUSCAR_E_TETALHAR_CLIENTE(Moduloteste.Codigo_do_momento)


            ' The grid is reloaded after the client is chosen so it matches the current document.
            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)

        End If
    End Sub

    Private Sub Panel8_Paint(sender As Object, e As PaintEventArgs) Handles Panel8.Paint

    End Sub

    Private Sub botaoAnular_Click(sender As Object, e As EventArgs) Handles botaoAnular.Click
        Dim mensg1 As String = "Tem certeza de que deseja cancelar" & vbNewLine _
            & "a emissão deste documento?"
        ' Nothing is deleted unless the user answers Yes.
        If MessageBox.Show(mensg1, "Ango Gestão/Cancelando a venda", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then

            Dim VendaNN As New VendaImobilizado7
            Dim Guia_De_Produto As String = rodapeCodigoFactura.Text
            ' The form closes only when the deletion reports success; otherwise the warning is
            ' shown and the form stays open.
            If VendaNN.EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Guia_De_Produto) Then
                MessageBox.Show("A FACTURA FOI CANCELADA!", "SIGANATA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()

            Else
                Dim dmmd As String = "Falha: Não foi possível cancelar a emissão do documento!" + "Verifique os dados e tente novamente."
                MessageBox.Show(dmmd, "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)

            End If
        End If
    End Sub

    Private Sub comboProduto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboProduto.SelectedIndexChanged
        DETALHAR_UM_PRODUTO()
    End Sub

    Private Sub textoApelido_MouseClick(sender As Object, e As MouseEventArgs) Handles textoApelido.MouseClick
        ' "CONSUMIDOR FINAL" acts as a placeholder, cleared on click so the user can type a name.
        If UCase(textoApelido.Text) = "CONSUMIDOR FINAL" Then
            textoApelido.Text = ""

        End If
    End Sub

    Private Sub textoApelido_Validated(sender As Object, e As EventArgs) Handles textoApelido.Validated
        ' An empty or single-space name is put back to the placeholder once the field is
        ' validated.
        If UCase(textoApelido.Text) = "" Or UCase(textoApelido.Text) = " " Then
            textoApelido.Text = "CONSUMIDOR FINAL"

        End If
    End Sub

    Private Sub RecarregarTabelaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles RecarregarTabelaToolStripMenuItem.Click
        ' Lets the user refresh the grid on demand, for example after adding items.
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)

    End Sub

    ''' <summary>
    ''' Opens FrtNotaEntrega modally with model "01" and the current document code, and closes this
    ''' form only after that dialog returns.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim Codigo_saida As String = rodapeCodigoFactura.Text
        Dim VendasAGT As New FrtNotaEntrega
        VendasAGT.rodapeModelo.Text = "01"
        VendasAGT.rodapeCodigoVenda.Text = Codigo_saida
        VendasAGT.ShowDialog()
        Me.Close()
    End Sub
End Class
