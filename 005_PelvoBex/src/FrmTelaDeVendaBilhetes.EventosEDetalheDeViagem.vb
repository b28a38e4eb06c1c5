' Runs the ticket-sale screen's events: the load sequence, the choice of payment method, currency
' changes, cash entry, confirmation with a credit-limit check, cancelling, pausing, comments and
' picking a client. Most handlers hand off to routines of the same form, and many of them finish
' by reloading the sale details for the invoice code in rodapeCodigoFactura. The footer labels
' (rodape*) are the shared state: they hold the invoice code, the document type, the totals and
' the chosen payment data that the other routines read. DetalheViagemParaRelatorio holds one
' trip-detail row and loads it by sale code through OleDb.
Imports Lanrobex


Partial Public Class FrmTelaDeVendaBilhetes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Switches the screen between one payment method and several. It first disables confirmation
    ''' and zeroes the delivered amount. For one method it looks up the method record and fills the
    ''' footer. For "Múltiplas Formas" it shows the multiple-payments panel and marks the footer
    ''' "Múltiplas". Both branches end by reloading the sale and calling CONTROLAR_VISIBILIDADE.
    ''' </summary>
    Private Sub SELECCIONAR_FORMA()


        botaoConfirmarSo.Enabled = False

        ' Menos se é multiplo
        rodapeValorEntregue.Text = "0"



        ' Exact text match, so every other text, including an empty one, takes the single-method
        ' branch.
        If ComboFormaDePagamento.Text <> "Múltiplas Formas" Then

            PanelMultiplosPagamentos.Visible = False
            PanelEsquerdaCaixa.Visible = True

            ' This instance is replaced by the lookup result further down, and only the looked-up
            ' record's fields are read.
            Dim CaixaCerto As New FormasDePagamentoBD(dalbenia.String_de_Conexao)
            Dim FormaExacta As String = ComboFormaDePagamento.Text


            ' A blank or single-space choice falls back to "Numerário", so the lookup always gets
            ' a name. For example, "" is looked up as "Numerário".
            If ComboFormaDePagamento.Text = "" Or ComboFormaDePagamento.Text = " " Then

                FormaExacta = "Numerário"

            End If


            ' este CaixaCerto é um tipo que serve de contolador do que está acontecer

            CaixaCerto = dd.BUSCAR_UMA_FORMA(FormaExacta)

            ' The designation written here is replaced below by the summary text. The account and
            ' code stay as set here.
            rodapeFormasDePagamento.Text = CaixaCerto.Designacao
            rodapeContaFormaPagamento.Text = CaixaCerto.ContaRelacionada
            rodapeCodigoForma.Text = CaixaCerto.CodigoAGT

            ' The converter builds the summary from the method's designation, code and account and
            ' from the grand total label, and its result replaces this new instance.
            Dim FormaResumoDaFactura As New FormaDePgmtDaFacturaresumo

            ' importante
            FormaResumoDaFactura = ModoPgmtoConverter.DE_NUMEROS_PARA_XML_E_TOTAIS(CaixaCerto.Designacao, CaixaCerto.CodigoAGT, CaixaCerto.ContaRelacionada, _
                                                                                           rodapeTotalGeralaPagar.Text)


            rodapeFormasDePagamento.Text = FormaResumoDaFactura.Texto

            Dim valor_caixa As Double = 0

            ' Non-numeric cash text leaves the value at 0. For example, "abc" gives 0 and "150"
            ' gives 150, converted implicitly to Double.
            If IsNumeric(textoValorCaixa.Text) Then

                valor_caixa = textoValorCaixa.Text

            End If

            rodapeValorEntregue.Text = valor_caixa

            ' aqui é que termina o trabalho

        Else
            ' The multiple-payments mode clears the single cash box and the delivered amount, so a
            ' value typed earlier does not carry over.
            PanelMultiplosPagamentos.Visible = True
            PanelEsquerdaCaixa.Visible = False
            ' esvaziar as opções
            rodapeFormasDePagamento.Text = "Múltiplas"
            rodapeContaFormaPagamento.Text = "Múltiplas"
            rodapeCodigoForma.Text = "Múltiplas"

            textoValorCaixa.Text = ""
            rodapeValorEntregue.Text = "0"

        End If

        ' Menos para série de multiplos pagamentos
        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)

        ' Runs after the reload, so it sees the footer values set above.
        CONTROLAR_VISIBILIDADE()

    End Sub

    ''' <summary>
    ''' Maps the document type code to the window title, ignoring case: FT gives "FACTURA", FR gives
    ''' "FACTURA RECIBO", and PP gives the upper-cased proforma name from settings. Any other code
    ''' keeps "DOCUMENTO". For example, "fr" shows "ANGO GESTÃO/EMITINDO  [FACTURA RECIBO]".
    ''' </summary>
    Private Sub DEFINIR_TITULO_DO_RELATORIO()
        Dim TipoDoc As String = rodapeCodigoTipoDocumento.Text
        Dim TituloDoDocumento As String = "DOCUMENTO"


        If UCase(TipoDoc) = "FT" Then
            TituloDoDocumento = "FACTURA"
        Else


            If UCase(TipoDoc) = "FR" Then
                TituloDoDocumento = "FACTURA RECIBO"
            Else


                If UCase(TipoDoc) = "PP" Then
                    TituloDoDocumento = UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS_de_PS.NomeDaProforma)
                End If

            End If

        End If


        Me.Text = "ANGO GESTÃO/EMITINDO  [" & TituloDoDocumento & "]"

    End Sub


    ''' <summary>
    ''' Order of start-up: initial loading, then payment setup, then the title, then
    ''' adicionar_item_de_facto. The title therefore reads the document type as it stands after the
    ''' first two steps. The product grid is hidden last.
    ''' </summary>
    Private Sub FrmTelaDeVendaBilhetes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        CARREGAMENTO_INICIAL()

        PREPARAR_PAGAMENTOS()

        DEFINIR_TITULO_DO_RELATORIO()
        adicionar_item_de_facto()

        tabelaProdutos.Visible = False

    End Sub

    Private Sub ExcluirEsteProdutoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExcluirEsteProdutoToolStripMenuItem.Click
        ECLUIR_ITEM_DA_LISTA()
    End Sub

    Private Sub ComboFormaDePagamento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboFormaDePagamento.SelectedIndexChanged
        SELECCIONAR_FORMA()

    End Sub

    ''' <summary>
    ''' After a currency change, the sale is reloaded so the grid and totals are shown again for the
    ''' invoice code.
    ''' </summary>
    Private Sub comboMoeda_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboMoeda.SelectedIndexChanged

        DEFINIR_MOEDA()


        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)
    End Sub

    ''' <summary>
    ''' Every change to the cash box recomputes the delivered amount.
    ''' </summary>
    Private Sub textoValorCaixa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoValorCaixa.TextChanged

        ENTREGAR_VALOR()

    End Sub

    ''' <summary>
    ''' The payments grid calls ENTREGAR_VALOR on mouse leave, value change, validating and
    ''' validated. One cell edit can therefore recompute the delivered amount several times.
    ''' </summary>
    Private Sub TabelaPagamentos2_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabelaPagamentos2.MouseLeave

        ENTREGAR_VALOR()

    End Sub

    Private Sub TabelaPagamentos2_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValueChanged

        ENTREGAR_VALOR()

    End Sub

    Private Sub TabelaPagamentos2_CellValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles TabelaPagamentos2.CellValidating

        ENTREGAR_VALOR()


    End Sub

    Private Sub TabelaPagamentos2_CellValidated(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles TabelaPagamentos2.CellValidated

        ENTREGAR_VALOR()


    End Sub


    ''' <summary>
    ''' Confirmation has three gates. The last-document date is compared with Now, and a later date
    ''' opens FrmRecuouDataBisbilhotando instead. The product grid must have rows. The credit rule
    ''' must pass.
    ''' </summary>
    Private Sub botaoConfirmarSo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoConfirmarSo.Click

        If rodapeDataUltmoDocumento.Text <= Now Then

            Dim Controlar_limite_de_credito As Boolean = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Impor_limite_de_credito

            If tabelaProdutos.Rows.Count > 0 Then


                ' The credit and term labels are converted implicitly to Double, so they must hold
                ' numeric text.
                Dim CreditoEfetivoDoCliente As Double = rodapeCreditoClienteDisponivel.Text

                Dim ValorAPagarAoPrazo As Double


                ValorAPagarAoPrazo = rodapeValorPrazo.Text


                ' A sale passes when the available credit covers the term amount, or the document
                ' isn't FT, or the limit isn't enforced. For example, credit 500 and term 800 on
                ' an enforced FT is blocked, while the same values on FR pass.
                Dim ClienteAptoParaCredito As Boolean = (CreditoEfetivoDoCliente >= ValorAPagarAoPrazo) Or (UCase(comboTipoDocumento.Text) <> "FT") Or (Controlar_limite_de_credito = False)

                If ClienteAptoParaCredito Then

                    CONTINUAR_COM_A_VENDA_NOVA()

                Else

                    Dim mensagem As String = "NÃO É POSSÍVEL CONTINUAR COM A EMISÃO DA FACTURA!"
                    Dim mensagem2 As String = "Porque excedeu o limite máximo de crédito do cliente."
                    Dim MENSAGEM3 As String = mensagem & vbNewLine & mensagem2

                    MessageBox.Show(MENSAGEM3, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)

                End If

            Else

                Dim mensagem As String = EU2.Adjectivo & "Não existem produtos no cexto!"
                Dim mensagem2 As String = "Portanto, a venda não serã confirmada."
                Dim MENSAGEM3 As String = mensagem & vbNewLine & mensagem2

                MessageBox.Show(MENSAGEM3, "JALNEVAN/Controlo de integridade", MessageBoxButtons.OK, MessageBoxIcon.Error)


            End If

        Else

            Dim Abrir As New FrmRecuouDataBisbilhotando
            Abrir.ShowDialog()

        End If


    End Sub

    ''' <summary>
    ''' Cancels only after a Yes. The sale is then deleted through the service object. On success
    ''' the form closes; on failure it stays open with a warning.
    ''' </summary>
    Private Sub botaoAnular_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAnular.Click

        Dim PERGUNTA20 As String = "Tem certeza de que deseja cancelar" & vbNewLine & _
        "a emissão deste documento?"


        If MessageBox.Show(PERGUNTA20, "Ango Gestão/Cancelando a venda", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then


            ' The proforma label text is converted implicitly to Boolean, so it must read "True"
            ' or "False". It is passed to the sale service constructor.
            Dim devePagar As Boolean = rodapeEhProforma.Text

            Dim Venda As New VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, devePagar)
            Dim CodigoVenda As String = rodapeCodigoFactura.Text

            If Venda.EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(CodigoVenda) Then

                MessageBox.Show("A FACTURA FOI CANCELADA!", "SIGANATA/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()

            Else

                Dim MENSAGEM10 As String = "Falha: Não foi possível cancelar a emissão do documento!" & "Verifique os dados e tente novamente."


                MessageBox.Show(MENSAGEM10, "Jalnevan/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)


            End If

        End If

    End Sub


    Private Sub opcaoExcluirTodosProdutos_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles opcaoExcluirTodosProdutos.Click
        LIMPAR_TODA_TABELA()
    End Sub

    Private Sub RecarregarTabelaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RecarregarTabelaToolStripMenuItem.Click

        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)

    End Sub

    Private Sub EDITAR_RESUMIDO()

    End Sub

    ''' <summary>
    ''' Shows a hint about updating the price and then reloads the sale, so the grid reflects any
    ''' change made meanwhile.
    ''' </summary>
    Private Sub botaoEditarProduto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoEditarProduto.Click

        EDITAR_RESUMIDO()

        MessageBox.Show("Deve-se actualizar o preços do serviço. Ou excluir e depois voltar a adicionar")

        CARREGAR_TODOS_DETALHES_DA_VENDA(rodapeCodigoFactura.Text)

    End Sub

    Private Sub EditarOPreçoDoServiçoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditarOPreçoDoServiçoToolStripMenuItem.Click
        EDITAR_SOMENTE_O_PRECO()
    End Sub


    ''' <summary>
    ''' Only the FR type shows the cash, multiple-payments and change panels, and it shows both
    ''' payment panels at once. Every other type hides all three.
    ''' </summary>
    Private Sub MOSTRAR_OU_ESCONDER_CAMPOS_DE_PAGAMENTO()

        Dim TipoDeDocumento As String = UCase(rodapeCodigoTipoDocumento.Text)

        If TipoDeDocumento = "FR" Then
            PanelEsquerdaCaixa.Visible = True
            PanelMultiplosPagamentos.Visible = True
            painelDoTroco.Visible = True
        Else
            PanelEsquerdaCaixa.Visible = False
            PanelMultiplosPagamentos.Visible = False
            painelDoTroco.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Pausing only closes the form on Yes. Unlike botaoAnular, it deletes nothing, so the document
    ''' stays open to be resumed.
    ''' </summary>
    Private Sub LinkLabel1_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked

        Dim titulo As String = "Esta opção permite manter o documento aberto"
        Dim reparo As String = "E posteriormente poderá ser retomada!" & vbNewLine & vbNewLine & _
        "Deseja pausar a emissão do documento?"

        Dim resposta As String = titulo & reparo

        ' The dialog result is kept as Int32 and compared with DialogResult.Yes.
        Dim respostaADR As Int32 = MessageBox.Show(resposta, "Confirmação de reinício!", MessageBoxButtons.YesNo, MessageBoxIcon.Question)

        If respostaADR = Windows.Forms.DialogResult.Yes Then
            Me.Close()
        End If

    End Sub

    Private Sub tabelaProdutos_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles tabelaProdutos.CellDoubleClick

        EDITAR_SOMENTE_O_PRECO()

    End Sub

    ''' <summary>
    ''' Opens the comment form with the proforma flag, the sale code and the fixed activity "PS", so
    ''' the comment is tied to this sale.
    ''' </summary>
    Private Sub LinkLabel2_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel2.LinkClicked

        Dim telaComentario As New FrmComentarioDeFT

        telaComentario.rodapeEhProforma.Text = rodapeEhProforma.Text
        telaComentario.rodapeCodigoVenda.Text = rodapeCodigoFactura.Text
        telaComentario.rodapeActividade.Text = "PS"
        telaComentario.ShowDialog()

    End Sub

    ''' <summary>
    ''' "CONSUMIDOR FINAL" acts as a placeholder. It is cleared on click, in any case, so a name can
    ''' be typed.
    ''' </summary>
    Private Sub textoApelido2_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles textoApelido2.MouseClick

        If UCase(textoApelido2.Text) = "CONSUMIDOR FINAL" Then
            textoApelido2.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' After validation, an empty or single-space name restores the placeholder, so the field is
    ''' never left blank.
    ''' </summary>
    Private Sub textoApelido2_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles textoApelido2.Validated

        If UCase(textoApelido2.Text) = "" Or UCase(textoApelido2.Text) = " " Then
            textoApelido2.Text = "CONSUMIDOR FINAL"
        End If

    End Sub

    ''' <summary>
    ''' Codigo_do_momento is set to the sentinel "Vazio" before the client dialog opens. If it comes
    ''' back as anything other than "Vazio" (in any case) or empty, that code is treated as the
    ''' chosen client and loaded.
    ''' </summary>
    Private Sub botaoAddCliente_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles botaoAddCliente.Click

        Codigo_do_momento = "Vazio"

        Dim AbrirPainel As New PelvoBex.FrmClienteTelaDeVenda

        AbrirPainel.ShowInTaskbar = False
        AbrirPainel.rodapeEntidade.Text = "Cliente"

        AbrirPainel.ShowDialog()

        If UCase(Codigo_do_momento) <> "VAZIO" And Codigo_do_momento <> "" Then

            BUSCAR_E_TETALHAR_CLIENTE(Codigo_do_momento)

        End If

    End Sub

    Private Sub comboAssento_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comboAssento.SelectedIndexChanged

        BUSCAR_ASSENTO_MANUALMENTE()

    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class

''' <summary>
''' Property holder for one trip-detail row used in reports. NomeDoBilhete is filled from column
''' ApelidoDoBilhete, and BilheteIdentidade from column Bi.
''' </summary>
Public Class DetalheViagemParaRelatorio

    Public Property CodigoViagem As String

    Public Property CodigoVendaServico As String

    Public Property CodigoDetalheViagem As String

    Public Property NomeDoAssento As String

    Public Property LinhaDaViagem As String

    Public Property NomeAgenciaOrigem As String

    Public Property NomeAgenciaChegada As String

    Public Property DataPartida As Date

    Public Property HoraPartida As String

    Public Property HoraChegada As String

    Public Property Telefone As String

    Public Property DiaDeSemana As String

    Public Property Observacoes As String

    Public Property NomeDoBilhete As String

    Public Property BilheteIdentidade As String

    Public Property NomePassangeiro As String

    ''' <summary>
    ''' Reads the first row of tb09DetalhesDaViagem whose CodigoVendaServico matches. A null code is
    ''' sent as "". Fields are read by position, so the column order in the SELECT must match the
    ''' indexes 0 to 16 used below.
    ''' </summary>
    Public Shared Function BUSCAR_UM_DETALHE_DE_VIAGEM(ByVal CodigoVendaServico50 As String) As DetalheViagemParaRelatorio

        Dim Conectar As New OleDb.OleDbConnection, comando As New OleDb.OleDbCommand

        'OBTEMOS A CONEXÃO DA CLASSE CONEXAO
        Conectar.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        'ABRIMOS A CONEXÃO (É IMPORTANTE FAZER ISSO PARA PERMITIR OUTROS MÉTODOS
        'DE ACESSO A BD)
        Conectar.Open()

        Dim reader As OleDb.OleDbDataReader = Nothing
        Try

        'DEFINIMOS O COMANDO
        Dim CampoNumeracao As String = "Numeracao, CodigoViagem, CodigoVendaServico, CodigoDetalheViagem, NomeDoAssento,"
        ' Each fragment ends with a comma except the last, so plain concatenation gives a valid
        ' column list.
        Dim Campo2 As String = "LinhaDaViagem, NomeAgenciaOrigem, NomeAgenciaChegada, DataPartida,"
        Dim Campo3 As String = "HoraPartida, HoraChegada, Telefone, DiaDeSemana,"
        Dim Campo4 As String = "Observacoes, ApelidoDoBilhete, Bi, NomePassangeiro"

        Dim TodosCampos As String = CampoNumeracao & Campo2 & Campo3 & Campo4

        Dim SQL As String = "SELECT " & TodosCampos & " FROM tb09DetalhesDaViagem WHERE CodigoVendaServico = ?"

        comando.CommandText = SQL
        comando.CommandType = CommandType.Text
        comando.Connection = Conectar
        ' OleDb binds "?" markers by position, so the parameter name here is not used for
        ' matching.
        comando.Parameters.AddWithValue("@CodigoVendaServico", If(CodigoVendaServico50, ""))

        reader = comando.ExecuteReader()


        reader.Read()
        Dim NovoCliente As New DetalheViagemParaRelatorio

        ' Numeracao is read at index 0 but not stored in the result.
        Dim Numeracao As Integer = reader.Item(0)

        NovoCliente.CodigoViagem = reader.Item(1)
        NovoCliente.CodigoVendaServico = reader.Item(2)
        NovoCliente.CodigoDetalheViagem = reader.Item(3)
        NovoCliente.NomeDoAssento = reader.Item(4)
        NovoCliente.LinhaDaViagem = reader.Item(5)
        NovoCliente.NomeAgenciaOrigem = reader.Item(6)
        NovoCliente.NomeAgenciaChegada = reader.Item(7)
        ' DataPartida is converted implicitly to Date. The remaining fields are converted
        ' implicitly to String.
        NovoCliente.DataPartida = reader.Item(8)
        NovoCliente.HoraPartida = reader.Item(9)
        NovoCliente.HoraChegada = reader.Item(10)
        NovoCliente.Telefone = reader.Item(11)
        NovoCliente.DiaDeSemana = reader.Item(12)
        NovoCliente.Observacoes = reader.Item(13)
        NovoCliente.NomeDoBilhete = reader.Item(14)
        NovoCliente.BilheteIdentidade = reader.Item(15)
        NovoCliente.NomePassangeiro = reader.Item(16)


        Conectar.Close()

        Return NovoCliente

        Finally
            ' The reader and connection are closed here even when reading or a conversion throws.
            ' Closing an already closed OleDbConnection, as after the Close above, has no effect.
            If reader IsNot Nothing Then reader.Close()
            Conectar.Close()
        End Try

    End Function

End Class
