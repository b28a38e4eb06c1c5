' Sets up a room-sale form: the load routine stamps the current date, fills the payment-method,
' currency and service lists, and uses the document-type code in a footer field to choose the
' payment deadline and which cash controls show. Footer text boxes act as shared state, and each
' routine reads its invoice, category, room or client code from them rather than from parameters.
' Other routines record a room occupancy and delete each product line in the grid from the current
' invoice before reloading the sale details.
Imports Bunifu
Imports System.Drawing.Printing
Imports System.Drawing.Printing.PaperSize
Imports Torvalor.JALNEVAN.URUTESC
Imports System.Data.SqlClient
Imports Torvalor
Imports AxWMPLib

Partial Public Class FrmTelaDeVendaQuartoNN
    Inherits System.Windows.Forms.Form


    Private Sub BUSCAR_ASSENTO_MANUALMENTExxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxxx()

    End Sub

    ''' <summary>
    ''' Reloads the sale details from the footer invoice code, then calls ENTREGAR_VALOR so it runs
    ''' on freshly loaded details.
    ''' </summary>
    Private Sub adicionar_item_de_facto()

        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)


        '<<<<<<TOTAL>>>>>>
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)


        ENTREGAR_VALOR()


    End Sub

    ''' <summary>
    ''' Both the combo items and its autocomplete source are cleared first, so repeated calls do not
    ''' duplicate service names for the footer category.
    ''' </summary>
    Private Sub LISTAR_SERVICOS_DESTA_ACTEGORIA()
        Dim Digitar_se_Ir_Pedir_Ao_Controlador_Produto As Boolean = False
        Digitar_se_Ir_Pedir_Ao_Controlador_Produto = True
        Dim CodigoCategoria As String = rodapeCodigoCategoriaQuarto.Text

        comboServico.Items.Clear()
        comboServico.AutoCompleteCustomSource.Clear()

        Dim Lista As New List(Of String)


        Lista = esteServicoDoQuarto80.LISTAR_TODOS_NOMES_DE_SERVICOS_DO_QUARTO_DESTA_CATEGORIA(CodigoCategoria)

        For Each x In Lista
            comboServico.Items.Add(x)
            comboServico.AutoCompleteCustomSource.Add(x)
        Next

    End Sub
    ''' <summary>
    ''' CONTROLAR_VISIBILIDADE runs before the deadline is set, so the payment controls match the
    ''' document type before the payment routines at the end run.
    ''' </summary>
    Private Sub CARREGAMENTO_INICIAL()
        Dim EhFactura As String = rodapeCodigoTipoDocumento.Text
        ' The footer text is converted implicitly to Boolean, so it must hold text such as "True"
        ' or "False", or the conversion throws.
        Dim EhProformaPa As Boolean = rodapeEhProforma.Text
        CONTROLAR_VISIBILIDADE()

        Dim DataHoralocaltual As Date = Now()

        rodapeData.Text = DataHoralocaltual

        LISTAR_FORMA_DE_PAGAMENTO()

        LISTAR_MOEDAS()


        '<<<MANTER SEMPRE SIGE_ESTAMOS_EM_TESTE NO IF DE BAIXO>>>>
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda = True Or NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste = True Then
            ' Column sizing follows displayed cells when the screen setting or the test flag is
            ' on.
            tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If

        '>>>AQUI IREMOS BUSCAR EXPOSIÇÃO DA EMPRESA ANTES DE PODER DIZAER O CONTRATO DE PRAZO<<<

        Select Case UCase(rodapeCodigoTipoDocumento.Text)
            ' Invoices take their due time from the company settings and lock the second nickname
            ' field; every other document gets a deadline of "0".
            Case "FT"
                rodapePrazo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura
                textoApelido2.Enabled = False
            Case Else
                rodapePrazo.Text = "0"
                textoApelido2.Enabled = True
        End Select
        CONTROLAR_VISIBILIDADE()
        rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa


        PREPARAR_AMBIENTE_AO_CARREGAR()

        cadastrar_novo()


        PREPARAR_PAGAMENTOS()
        MOSTRAR_OU_ESCONDER_CAMPOS_DE_PAGAMENTO()


        LISTAR_SERVICOS_DESTA_ACTEGORIA()
    End Sub
    Private Sub CONTROLAR_VISIBILIDADE()

        ' For FT, PP and OR the cash controls are hidden and their values forced to "0" and
        ' "Vazio"; other codes only show them again and leave their values as they are.
        Select Case UCase(rodapeCodigoTipoDocumento.Text)
            Case "FT", "PP", "OR"
                ComboFormaDePagamento.Visible = False
                Label16.Visible = False
                textoValorCaixa.Enabled = False
                Label17.Visible = False
                PanelEsquerdaCaixa.Visible = False

                textoValorCaixa.Text = "0"
                rodapeFormasDePagamento.Text = "Vazio"
            Case Else
                ComboFormaDePagamento.Visible = True
                Label16.Visible = True
                textoValorCaixa.Enabled = True
                Label17.Visible = True
                PanelEsquerdaCaixa.Visible = True

        End Select
    End Sub

    ''' <summary>
    ''' Check-in and check-out are both set to the current moment with existence 1. A returned code
    ''' longer than one character counts as success, so "12" succeeds while "7" or "" shows the
    ''' failure message and returns False.
    ''' </summary>
    Private Function ACTUALIZAR_OCUPACAO_DO_ASSENTO(ValorTotal50 As Double, Username50 As String) As Boolean
        Dim CODIGO_QUARTO_45 As String = rodapeCodigoQuarto.Text
        Dim CODIGO_CATEGORIA_44 As String = rodapeCodigoCategoriaQuarto.Text
        Dim CodigoCliente_145 As String = rodapeCodigoCliente.Text
        Dim ServicoDoQuarto_G10 As String = rodapeCodigoServicoDoQuarto.Text

        Dim CodigoOcupacao_G10 As String

        Dim RESULTADO98 As Boolean

        Dim Existencia As Integer = 1
        Dim DataCheck_In As Date = Now()
        Dim DataCheck_Out As Date = Now()

        CodigoOcupacao_G10 = estaOcupacao80.ADICIONAR_UMA_OCUPACAO(CODIGO_QUARTO_45, ServicoDoQuarto_G10, CodigoCliente_145, Existencia, DataCheck_In, DataCheck_Out, ValorTotal50, Username50)

        RESULTADO98 = False

        If CodigoOcupacao_G10.Length > 1 Then

            RESULTADO98 = True
        Else


            MessageBox.Show("Não foi possivel registar ocupação do quarto!")
            RESULTADO98 = False

        End If


        Return RESULTADO98
    End Function

    Private Function ADICIONAR_DETALHES() As Boolean


        Return True
    End Function

    Private Function ACTUALIZAR_DETALHE_PARA_NUMERO_DO_ASSENTO() As Boolean


        Return True
    End Function

    Private Sub LISTAR_MOEDAS()

        Dim Lista_54 As New List(Of String)


        Lista_54 = ddww.LISTAR_TODOS_CODIGOS()


        comboMoeda.Items.Clear()

        For Each x In Lista_54
            comboMoeda.Items.Add(x)

        Next

    End Sub

    Private Sub LIMPAR_TODA_TABELA()

        Dim CONTAGEM_96 As Int32 = 0

        ' Column 5 of each row is read as the product code, and a new service object is built for
        ' each row with the proforma flag from the footer.
        For Each fila_788 As DataGridViewRow In tabelaProdutos.Rows


            Dim CodigoProduto_56 As String = fila_788.Cells(5).Value 'EXISTE

            Dim CodigoFactura_46 As String = rodapeCodigoFactura.Text

            Dim SeProforma_78 As String = CBool(rodapeEhProforma.Text)

            Dim ehProforma_G78 As Boolean = rodapeEhProforma.Text

            Dim CererMDeProdutos987 As New Lanrobex.ServicosRealizadosDeUmaPSREAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, ehProforma_G78)

            Dim resultado96 As Boolean = CererMDeProdutos987.EXCLUIR_ITEM(CodigoFactura_46, CodigoProduto_56)

            ' Only deletions reported as successful are counted.
            If resultado96 = True Then
                CONTAGEM_96 = CONTAGEM_96 + 1
            End If

        Next

        ' With three successes the message reads "(3) SERVIÇOS FORAM RETIRADOS DA LISTA!" and the
        ' details are reloaded. An empty grid or no successful deletion leads to the error
        ' message, and the grid is not reloaded.
        If CONTAGEM_96 > 0 Then
            Dim textom_96 As String = "(" & CONTAGEM_96 & ")" & " SERVIÇOS FORAM RETIRADOS DA LISTA!"

            MessageBox.Show(textom_96, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)

            CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
            '<<<<<<TOTAL>>>>>>

        Else


            MessageBox.Show("Não existem produtos para excluir!", "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If


    End Sub

End Class
