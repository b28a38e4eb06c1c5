' Partial code of the bus ticket sale form that loads a trip, its seats and the form's starting
' state, then marks a sold seat as taken. The methods pass codes to each other through hidden
' footer text boxes (trip, seat-per-trip, invoice, client, document type) rather than through
' parameters, so each one reads whatever an earlier step left there. CARREGAMENTO_INICIAL sets the
' order at load: visibility rules, trip and seats, colours, date, payment lists, then preparation
' of the sale. During a sale, BUSCAR_ASSENTO_MANUALMENTE has to fill the seat-per-trip code before
' ACTUALIZAR_OCUPACAO_DO_ASSENTO reads it.
Imports Lanrobex

Partial Public Class FrmTelaDeVendaBilhetes
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Looks up the trip whose code is in rodapeCodigoViagem, loads its service as a product, shows
    ''' the service name and then refills the seat combo for that same trip code.
    ''' </summary>
    Private Sub LISTAR_ASSENTOS_DO_AUTOCARRO_E_DADOS_DA_VIAGEM()

        Dim CodigoViagem As String = Me.rodapeCodigoViagem.Text
        'cria unsa nova viagem
        Dim TempViagem As New Viagem(dalbenia.String_de_Conexao)
        Dim ViagemEncontradaNaBaseDeDados As New Viagem(dalbenia.String_de_Conexao)

        'carregando variaveis
        ViagemEncontradaNaBaseDeDados = TempViagem.BUSCAR_UMA_VIAGEM(CodigoViagem)
        ' Needs the trip found above, since the service code comes from that result.
        DETALHAR_UM_PRODUTO(ViagemEncontradaNaBaseDeDados.CodigoServico) 'desta viagem e deste serviço

        Me.legendaNomeServico.Text = ViagemEncontradaNaBaseDeDados.NomeServico
        LISTAR_ASSENTOS_DESTA_VIAGEM()
    End Sub

    ''' <summary>
    ''' Turns the seat name typed or picked in comboAssento, plus the current trip code, into the
    ''' seat-per-trip code. It stores that code in rodapeCodigoAssentoViagem, which
    ''' ACTUALIZAR_OCUPACAO_DO_ASSENTO reads later.
    ''' </summary>
    Private Sub BUSCAR_ASSENTO_MANUALMENTE()
        Dim NomeDoAssento As String = Me.comboAssento.Text
        Dim CodigoDaViagem As String = Me.rodapeCodigoViagem.Text
        Dim CodigoDoAssentoViagen As String
        'fazendo buscas e retornando
        CodigoDoAssentoViagen = asvg.BUSCAR_CODIGO_DO_ASSENTOVIAGEM_DESTA_VIAGEM(CodigoDaViagem, NomeDoAssento)
        Me.rodapeCodigoAssentoViagem.Text = CodigoDoAssentoViagen
    End Sub

    ''' <summary>
    ''' Adds the item, reloads the sale details for the invoice code in the footer, then runs
    ''' ENTREGAR_VALOR.
    ''' </summary>
    Private Sub adicionar_item_de_facto()
        ADICIONAR_ITEM()
        Me.CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)
        Me.CARREGAR_TODOS_DETALHES_DA_VENDA(Me.rodapeCodigoFactura.Text)
        ENTREGAR_VALOR()

    End Sub

    ''' <summary>
    ''' Refills comboAssento with the seat names that the seat lookup returns for the current trip.
    ''' The True flag is passed as the option to show free places.
    ''' </summary>
    Private Sub LISTAR_ASSENTOS_DESTA_VIAGEM()
        Dim ListaDeNomesdedeAssentos As New List(Of String)
        Dim ExibirLugaresDesocupados As Boolean = True
        Dim ItemdaCombo As String
        Dim CodigoDaViagem As String = Me.rodapeCodigoViagem.Text
        'chamando uma funçao!!
        Me.comboAssento.Items.Clear()
        ListaDeNomesdedeAssentos = asvg.LISTAR_NOME_DE_ASSENTOS_DESTA_VIAGEM(CodigoDaViagem, ExibirLugaresDesocupados)
        For Each ItemdaCombo In ListaDeNomesdedeAssentos
            'combo do nome
            Me.comboAssento.Items.Add(ItemdaCombo)
            'combo para sugerir o nome 
            Me.comboAssento.AutoCompleteCustomSource.Add(ItemdaCombo)

        Next


    End Sub

    ''' <summary>
    ''' Builds the form's first state. Later steps depend on footer values being set first, such as
    ''' the document type read here and by CONTROLAR_VISIBILIDADE.
    ''' </summary>
    Private Sub CARREGAMENTO_INICIAL()

        Dim CodigoDoTipoDeDocumento As String = Me.rodapeCodigoTipoDocumento.Text
        ' Converts footer text to Boolean, so the text must be something like "True" or "False",
        ' or the conversion throws.
        Dim BotaoEhProforma As Boolean = Me.rodapeEhProforma.Text

        'dado1
        CONTROLAR_VISIBILIDADE()

        'produtos dos assentos
        LISTAR_ASSENTOS_DO_AUTOCARRO_E_DADOS_DA_VIAGEM()
        'cores
        LISTAR_CORES()

        ''data !        
        Dim DATA As Date = Now
        ' Assigning a Date to Text stores it as a string in the current culture's format.
        Me.rodapeData.Text = DATA

        ''forma de pagamento()
        LISTAR_FORMA_DE_PAGAMENTO()
        ''moedas
        LISTAR_MOEDAS()

        'AsDEBUG(SÃO VISIVEIS AOS ENGENHEIROS)
        Me.Rodape0.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        ' Each debug footer field is shown only when the test flag is on.
        Me.rodape1.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.rodape2.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Rodape3.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Rodape4.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Rodape5.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Rodape6.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.Rodape7.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.rodape8.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.rodape9.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.rodape10.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.rodape11.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.rodape12.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        Me.rodape13.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste
        'PAINEL COM FUNÇÃO deDEBUGAGEM
        Me.Panel5.Visible = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste

        'pegando medidas do cexto
        If NAVEGANDO.NÓS_GOSTAMOS.DE_ECRAM.M1_A_tabela_Cexto_Nas_telas_de_Venda Or NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_Estamos_em_teste Then
            ' Columns size to the visible cells when either the screen setting or the test flag is
            ' on.
            Me.tabelaProdutos.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.DisplayedCells
        End If

        ' UCase makes "ft" match as well. An invoice (FT) takes its due term from the configured
        ' setting and locks the name field; every other type has term 0 and an editable name.
        Select Case UCase(Me.rodapeCodigoTipoDocumento.Text)
            Case "FT"
                Me.rodapePrazo.Text = NAVEGANDO.NÓS_GOSTAMOS.DE_EXPOSICAO.Tempo_de_Vencimendo_da_factura
                Me.textoApelido2.Enabled = False
            Case Else
                Me.rodapePrazo.Text = 0
                Me.textoApelido2.Enabled = True
        End Select

        CONTROLAR_VISIBILIDADE()
        'CODIGO DA CAIXA
        Me.rodapeCodigoCaixa.Text = NAVEGANDO.NÓS_A_NOSA_CAIXA.Codigo_Caixa

        'EVENTUALMENTE DO CEXTO!

        PREPARAR_AMBIENTE_AO_CARREGAR() ' ou vir buscar agilmente a existencia desta factura

        'EVENTUALMENTE DO CEXTO!
        cadastrar_novo()
        'DADOS DE PAGAMENTO NOS RODAPES
        PREPARAR_PAGAMENTOS() ' serve para mostrar o que foi entregue ao cliente como troco
        'MARAVILHA DO CEXTO
        MOSTRAR_OU_ESCONDER_CAMPOS_DE_PAGAMENTO() ' previr tambem funções do CEXTO
    End Sub

    ''' <summary>
    ''' For document types FT, PP and OR, hides the payment-method combo and cash panel, zeroes the
    ''' cash value and marks the payment forms as "Vazio". Other types show and enable these
    ''' controls again but don't reset their values. Case is ignored, so "or" counts as OR.
    ''' </summary>
    Private Sub CONTROLAR_VISIBILIDADE()
        Select Case UCase(rodapeCodigoTipoDocumento.Text)


            Case "FT", "PP", "OR"

                '' ''label e caixa do meio
                Me.ComboFormaDePagamento.Visible = False
                Me.Label16.Visible = False

                '''esquerdo
                Me.textoValorCaixa.Enabled = False
                Me.Label17.Visible = False

                Me.PanelEsquerdaCaixa.Visible = False


                Me.textoValorCaixa.Text = 0
                Me.rodapeFormasDePagamento.Text = "Vazio"

            Case Else

                '' ''label e caixa do meio
                Me.ComboFormaDePagamento.Visible = True
                Me.Label16.Visible = True
                '''esquerdo
                Me.textoValorCaixa.Enabled = True
                Me.Label17.Visible = True

                Me.PanelEsquerdaCaixa.Visible = True


        End Select

    End Sub

    ''' <summary>
    ''' Marks the seat-per-trip in the footer as occupied by the footer client, with both sale IDs
    ''' and the child and baggage flags, then updates the trip's vacancies. Both calls run before
    ''' the result is built, so the vacancy update happens even when marking fails. The method
    ''' returns True only when both return True.
    ''' </summary>
    Private Function ACTUALIZAR_OCUPACAO_DO_ASSENTO(ByVal IdVendaSige50 As String, ByVal IdVendaAGT50 As String, ByVal EstaComCrianca50 As Boolean, ByVal EstaComBagagem50 As Boolean) As Boolean
        Dim CodigoDoAssentoViagem As String = rodapeCodigoAssentoViagem.Text
        Dim CodigoViagem As String = rodapeCodigoViagem.Text
        Dim CodigoDoClienteQueVaiOcupar As String = rodapeCodigoCliente.Text
        Dim RetornoDaOperacao1 As Boolean = asvg.ASSINALAR_COMO_OCUPADO(CodigoDoAssentoViagem, True, CodigoDoClienteQueVaiOcupar, IdVendaSige50, IdVendaAGT50, EstaComCrianca50, EstaComBagagem50)
        Dim RetornoDaOperacao2 As Boolean = kkkkk.ACTUALIZAR_NUMERO_DE_VAGAS_DINAMICAMENTE1(CodigoViagem)
        Return RetornoDaOperacao1 And RetornoDaOperacao2
    End Function

    ''' <summary>
    ''' Saves a passenger detail line for the current invoice and trip, using the combo text as the
    ''' seat number, the name, BI and phone fields, and an empty state. It returns the result of
    ''' OPA.ADICIONAR.
    ''' </summary>
    Private Function ADICIONAR_DETALHES() As Boolean
        'adicionando detallhes
        Dim CodigoDoAssentoViagem As String = Me.rodapeCodigoAssentoViagem.Text
        Dim NumeroDoAssento As String = Me.comboAssento.Text
        Dim Estado As String = ""
        Dim CodigoDaViagem As String = Me.rodapeCodigoViagem.Text
        Dim CodigoDaVenda As String = Me.rodapeCodigoFactura.Text
        Dim Telefone As String = Me.textoTelefone.Text
        Dim Bi As String = textoBi.Text
        Dim Nome As String = Me.textoApelido2.Text
        'fazendo buscas e retornando
        Return OPA.ADICIONAR(CodigoDaVenda, CodigoDaViagem, Nome, NumeroDoAssento, Bi, Telefone, Estado)
    End Function

    ''' <summary>
    ''' Writes the seat number into the invoice's "Aux1" field. It shows an error box and returns
    ''' False if the update fails.
    ''' </summary>
    Private Function ACTUALIZAR_DETALHE_PARA_NUMERO_DO_ASSENTO() As Boolean
        'Adicionada em 04 de Setembro de 2013 
        Dim BotaoEhProforma As Boolean = Me.rodapeEhProforma.Text
        Dim CodigoDaFactura As String = rodapeCodigoFactura.Text
        Dim NumeroDoAssento As String = Me.comboAssento.Text
        ' The proforma flag from the footer goes to the constructor, so the same invoice code is
        ' updated in proforma or normal mode.
        Dim FacturaNaoAplicaCStock As New VendaServicoMecanico013REAL23(dalbenia.String_de_Conexao, BotaoEhProforma)
        Dim Actualizou As Boolean = FacturaNaoAplicaCStock.ACTUALIZA_VALOR_DE_UMA_VARIAVEL_STRING(CodigoDaFactura, "Aux1", NumeroDoAssento)
        If Actualizou = False Then
            Dim Mensagem As String = "Número do Assento não foi actualizado!"
            MessageBox.Show(Mensagem, programador.TituloDoMessageBoxPadrao, MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        Return Actualizou
    End Function


    'METODOS DE ESTADO!!!
    Private Sub LISTAR_MOEDAS()

        Dim ListaDeCodigosDeMoeda As New List(Of String)
        Dim ItemDaLista As String
        ListaDeCodigosDeMoeda = ddww.LISTAR_TODOS_CODIGOS
        comboMoeda.Items.Clear()

        For Each ItemDaLista In ListaDeCodigosDeMoeda
            comboMoeda.Items.Add(ItemDaLista)
        Next

    End Sub

End Class
