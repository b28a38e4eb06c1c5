' Lets the user pick a room service for one room, choose an entry date, hour, minute and quantity,
' and see the resulting stay period, prices and whether the room is free, before adding the
' service to a sale. State passes between steps through the form's footer ("rodape") text boxes.
' Load fills the tax fields and the service list. Selecting a service fills price and duration,
' and every input change recomputes the dates and re-checks availability. Continue reads those
' footer values back to add the sale item and, for a non-pro-forma sale, to record the room
' occupation.
Imports Lanrobex
Imports Torvalor

Public Class Frm17DefineTempo


#Region "DECLARAÇÃO DE VARIÁVEIS"
  Dim rr As New Reserva(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
  ''' <summary>
  ''' Fills both the combo items and its autocomplete source with the service names of the room's
  ''' category, found from rodapeCodigoQuarto. It runs only on Load, so that field must already hold
  ''' the room code by then.
  ''' </summary>
  Private Sub LISTAR_SERVICOS_DESTA_ACTEGORIA()
    Dim esteCodigoCategoria As String = esteQuarto80.BUSCAR_CODIGO_CATEGORIA_DE_UM_QUARTO_POR_CODIGO(Me.rodapeCodigoQuarto.Text)
    Me.comboServico.Items.Clear()

    Dim FILEIRA As New List(Of String)
    FILEIRA = esteServicoDoQuarto80.LISTAR_TODOS_NOMES_DE_SERVICOS_DO_QUARTO_DESTA_CATEGORIA(esteCodigoCategoria)

    For Each ITEM In FILEIRA
      Me.comboServico.Items.Add(ITEM)
      Me.comboServico.AutoCompleteCustomSource.Add(ITEM)
    Next

  End Sub
  ''' <summary>
  ''' Recomputes the stay window and prices from the chosen service and the entry inputs, then
  ''' re-checks availability. The availability check runs even when the guard below skips the
  ''' calculation; it then uses the footer dates already stored, or Now.
  ''' </summary>
  Private Sub CALCULAR_DATAS_E_PRECOS()
    Dim esteNumeroInteiro As String

    ' Both values come from BUSCAR_E_DETALHAR_UM_SERVICO, so until a service is selected the
    ' calculation is skipped.
    If Me.comboServico.Text.Length > 2 AndAlso IsNumeric(Me.rodapeTempoEmHora.Text) Then


      Dim esteQuarto As String
      Dim esteTempoEmHora As Integer
      Dim dataEntrada As Date
      Dim horaEntrada, minutoEntrada, segundoEntrada As Integer
      Dim dataComHoraDeEntrada As DateTime
      Dim quantidade As Integer = 0
      Dim minutoAADANH As Integer = 0
      Dim dataComHoraSaida As DateTime
      Dim precoUnitario As Double = 0
      Dim precoUnitarioASTRING As String
      Dim precoTotal As Double = 0
      Dim precoTotalSTRING As String



      ''
      ''DEFININDO DATA DE ENTRADA
      ''
      dataEntrada = Me.textoDataEntrada.Value


      ''
      ''definindo a hora de entrada
      ''
      horaEntrada = 0
      If IsNumeric(Me.textoHora.Text) Then
        horaEntrada = Me.textoHora.Text
      End If


      ''
      ''DEFININDO O MINUTO
      ''
      minutoEntrada = 0
      If IsNumeric(Me.textoMinuto.Text) Then
        minutoEntrada = Me.textoMinuto.Text
      End If

      ''
      ''CRIADO A DATA COM A HORA INTEIRA DE ENTRADA
      ''
      segundoEntrada = 0
      dataComHoraDeEntrada = Tempo.CRIAR_DATA_COMPLETA_COM_UMA_DATA(dataEntrada, horaEntrada, minutoEntrada, segundoEntrada)


      esteTempoEmHora = Me.rodapeTempoEmHora.Text
      ' Implicit String to Integer conversion; rodapeTaxaDoIVA must hold a number, which
      ' DETALHAR_SERVICO_GERAL sets on Load, or this throws.
      Dim taxaTributaria As Integer = Me.rodapeTaxaDoIVA.Text 'INTEIRO QUE REPRESETNA A TAXA DO IMPOSTO INCIDENTE SOBRE O PRODUTO OU SERVIÇO EM QUESTÃO
      quantidade = Convert.ToInt32(Me.textoQuantidade.Value)
      ' Despite the name, this holds hours: the service duration times the quantity. For example,
      ' a 24-hour service with quantity 3 gives 72.
      Dim minutoNesteServicoNestaQuantidade As Integer = esteTempoEmHora * quantidade


      ''
      ''DEFININDO PRECO UNITARIO E VALOR TOTAL
      ''
      precoUnitario = CDbl(Me.rodapeprecounitario.Text)
      ' Exit time is entry plus the total hours, e.g. 10:30 plus 72 hours is 10:30 three days
      ' later.
      dataComHoraSaida = dataComHoraDeEntrada.AddHours(minutoNesteServicoNestaQuantidade)
      ' Total is unit price times quantity: 15000 × 3 = 45000.
      precoTotal = precoUnitario * quantidade
      precoUnitarioASTRING = Converter.COLOCAR_NO_FORMATO_CLIENTE(precoUnitario, True, "AOA", 4)
      precoTotalSTRING = Converter.COLOCAR_NO_FORMATO_CLIENTE(precoTotal, True, "AOA", 4)
      Me.legendaQuantidade.Text = quantidade
      ' The dates are stored as text in the current culture's format; VALIDAR_LIBERDADE_DO_QUARTO
      ' and ADICIONAR_ITEM_NO_CEXTO parse them back from these boxes.
      Me.rodapeDataHoraInicio.Text = dataComHoraDeEntrada
      Me.rodapeDataHoraFim.Text = dataComHoraSaida
      Me.legendaDataSaida.Text = dataComHoraSaida
      Me.rodapeValorTotal.Text = precoTotal 'valor que não muda que afecta o caixa
      Me.legendaPrecoUnitario.Text = precoUnitarioASTRING 'valor que sofre acrescimos.
      Me.legendaValorTotal.Text = precoTotalSTRING 'valor que sofre acrescimos.

    End If
    VALIDAR_LIBERDADE_DO_QUARTO()
  End Sub
  ''' <summary>
  ''' Lookup object for room services, used both to list names by category and to resolve a name to
  ''' its code and record.
  ''' </summary>
  Dim esteServicoDoQuarto80 As New Lanrobex.ServicosDoQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
  Dim EhVendaPadrao80 As Boolean = False
  ''' <summary>
  ''' Resolves the selected name to a service in two steps: room code to category code, then
  ''' category and name to service code. It then loads the full record and copies duration and
  ''' prices into the footer fields that CALCULAR_DATAS_E_PRECOS and ADICIONAR_ITEM_NO_CEXTO read.
  ''' </summary>
  Private Sub BUSCAR_E_DETALHAR_UM_SERVICO()
    Dim esteNomeDeServico = comboServico.Text
    Dim esteServicoDeUmQuarto80 As Lanrobex.ServicosDoQuarto
    Dim esteCodigoServicoDoQuarto As String = esteServicoDoQuarto80.BUSCAR_CODIGO_DO_SERVICO_DO_QUARTO_POR_NOME_E_categoria(esteQuarto80.BUSCAR_CODIGO_CATEGORIA_DE_UM_QUARTO_POR_CODIGO(Me.rodapeCodigoQuarto.Text), esteNomeDeServico)
    esteServicoDeUmQuarto80 = New Lanrobex.ServicosDoQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    esteServicoDeUmQuarto80 = esteServicoDoQuarto80.BUSCAR_UM_SERVICO_DO_QUARTO_POR_CODIGO(esteCodigoServicoDoQuarto)




    Dim PrecoDeVendaASTRING As String = Converter.COLOCAR_NO_FORMATO_CLIENTE(esteServicoDeUmQuarto80.PrecoDeVenda, True, "AOA", 4)
    ' The commercial discount is fixed at zero here, so the discounted price always equals the
    ' sale price.
    Dim descontoComercial As Double = 0
    Dim PrecoComDescontoComercialAPLICADO As Double = esteServicoDeUmQuarto80.PrecoDeVenda - descontoComercial


    Me.rodapeCodigoServicoDoQuarto.Text = esteCodigoServicoDoQuarto
    Me.rodapeTempoEmHora.Text = esteServicoDeUmQuarto80.TempoEmHoras
    Me.rodapeprecounitario.Text = esteServicoDeUmQuarto80.PrecoDeVenda
    Me.rodapePrecoBruto.Text = esteServicoDeUmQuarto80.PrecoDeVenda
    Me.legendaPrecoUnitario.Text = PrecoDeVendaASTRING
    Me.legendaNomeServico.Text = esteServicoDeUmQuarto80.NomServicoDoQuarto
    Me.rodapePrecoUnitarioComDesconto.Text = PrecoComDescontoComercialAPLICADO
    Me.rodapeDescontoUnitario.Text = descontoComercial  'EsteMontanteDeDescontoSeraMultiplicadoCom a quantidade quando for Visível..

    ' The quantity caption follows the service duration: 1 hour counts hours, 24 hours counts
    ' days, and any other duration is a plain quantity.
    If esteServicoDeUmQuarto80.TempoEmHoras = 1 Then
      Me.Label6.Text = "Nº DE HORAS:"
    ElseIf esteServicoDeUmQuarto80.TempoEmHoras = 24 Then
      Me.Label6.Text = "Nº DE DIAS:"
    Else
      Me.Label6.Text = "QUANTIDADE:"
    End If
  End Sub
  ''' <summary>
  ''' Reservation object queried by VALIDAR_LIBERDADE_DO_QUARTO for overlaps with the chosen period.
  ''' </summary>
  Dim ddkk As New Reserva(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
  Dim esteQuarto80 As New Lanrobex.Quarto14(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
  ''' <summary>
  ''' Records the room occupation after a non-pro-forma item is added.
  ''' </summary>
  Dim estaOcupacao80 As New Lanrobex.OcupacaoDoQuarto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
  Dim esteServicoGeral80 As New Lanrobex.Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
  Dim estaViagem As New Lanrobex.Viagem(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
  Dim estaCategoriaQuarto As New Lanrobex.CategoriaQuarto7(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
  ''' <summary>
  ''' Adds the chosen service as an item of the sale identified by rodapeCodigoFactura, using only
  ''' values stored in footer fields and the quantity control. It then, for a non-pro-forma sale,
  ''' marks the room occupied for the computed period.
  ''' </summary>
  Private Sub ADICIONAR_ITEM_NO_CEXTO()


    Dim MinCodigoServico As String
    Dim MinDesconto As Double
    Dim bankvvvv As String
    Dim datahIoraInicio As Date
    Dim dataHoraFim As Date
    Dim MinComprarLote As Double
    Dim MinCodigoFactura As String
    Dim NumeroQuarto As String
    Dim CodigoServicoDoQuarto As String
    Dim MinCodigoDoClienteDoQuarto As String
    Dim Tempo As Integer
    Dim QuantidadeServicosRealizados As Integer
    Dim minPrecoDeVendaBruto As Double
    Dim MinHoraInicio As Date
    Dim MinHoraFim As Date
    Dim MinCodigoDoServico As String
    Dim minEhServicoProForma As Boolean
    Dim minCodigoDaFactura As String
    Dim mininoperador As String
    Dim MinDescontoUnitario As Double
    Dim minPrecoBruto As Double
    Dim minDescontoEmPercentagem As Double
    Dim minNomeDoServicoRealizado As String
    Dim minTaxaDoImposto As Double
    Dim MinIVA As Integer
    Dim esteValorTotal As Double
    Dim minIdentidadeDaCategoriaDoImposto As String
    Dim minIdentidadeDoImposto As String
    Dim minNomeDoImposto As String
    Dim minMotivoDeIsencao As String
    Dim minIdentidadeDoMotivoDeIsencao As String
    Dim minValeIvaStringDE_1_ou_0 As String
    Dim minValor_das_Varias_Quantidades As Double
    Dim CodigoDeBarrasServico As String
    Dim NomeDoEnsaio As String
    Dim minGarantia As String
    Dim esteNumeroDaFactura As String
    Dim minTaxaDoIvaInBerHoje As Integer


    ''
    ''INICIALIZAR VARIAVEIS COM OS VALORES SA COUTADA
    ''
    If Me.rodapeCodigoServico.Text <> "Vazio" And Me.legendaNomeServico.Text.Length > 0 Then


      NomeDoEnsaio = Me.legendaNomeServico.Text
      NumeroQuarto = Me.rodapeCodigoQuarto.Text
      CodigoServicoDoQuarto = Me.rodapeCodigoServicoDoQuarto.Text
      MinCodigoDoClienteDoQuarto = Me.rodapeCodigoCliente.Text
      Tempo = Me.rodapeTempoEmHora.Text
      minTaxaDoIvaInBerHoje = Me.rodapeTaxaDoIVA.Text
      QuantidadeServicosRealizados = Convert.ToInt32(Me.textoQuantidade.Value)
      esteValorTotal = Me.rodapeValorTotal.Text
      ' Total hours again (duration × quantity), passed to the occupation record.
      Dim valorAuxAADanha As Integer = Tempo * QuantidadeServicosRealizados
      ' Parsed back from the text written by CALCULAR_DATAS_E_PRECOS, so these boxes must hold
      ' valid dates or the conversion throws.
      datahIoraInicio = Me.rodapeDataHoraInicio.Text
      dataHoraFim = Me.rodapeDataHoraFim.Text
      MinCodigoDoServico = Me.rodapeCodigoServico.Text
      ' Implicit String to Boolean conversion; the box must hold text such as "True" or "False".
      minEhServicoProForma = Me.rodapeEhProforma.Text
      MinCodigoFactura = Me.rodapeCodigoFactura.Text
      mininoperador = EU2.USER_NAME


      minPrecoBruto = Me.rodapePrecoBruto.Text
      MinDesconto = 0
      If Me.rodapeDescontoUnitario.Text <> "" Then
        MinDesconto = Me.rodapeDescontoUnitario.Text
      End If
      minDescontoEmPercentagem = 0
      ' Guard against a zero price: 0/0 with Doubles gives NaN rather than an error, so the
      ' percentage stays 0 instead. With a discount of 1500 on 15000, the result is 10.
      If minPrecoBruto > 0 Then
        minDescontoEmPercentagem = (MinDesconto / minPrecoBruto) * 100
      End If
      minValor_das_Varias_Quantidades = minPrecoBruto * QuantidadeServicosRealizados
      ' The pro forma flag is given to the constructor, so the item-storage object is built per
      ' sale type.
      Dim ServicosDoQuarto As New ServicosRealizadosDeUmaPSREAL23(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, minEhServicoProForma)
      Dim UNIDADE As String = "Un"
      MinComprarLote = 0
      minTaxaDoImposto = Me.rodapeTaxaDoIVA.Text
      Dim EhUmaFacturarealizada As Boolean = ServicosDoQuarto.JA_EXISTE_ESTE_SERVICO_NO_SEXTO(MinCodigoFactura, MinCodigoDoServico)
      Dim MinCodigoBaarraDoServico As String = "---"
      ' The rate is a percentage: 14 on a night of 15000 is 2100 of tax.
      Dim minIVALIQUIDO As Double = minPrecoBruto * minTaxaDoImposto / 100
      ' The item's time is taken from the open cash register's opening date, not from the chosen
      ' entry time.
      MinHoraInicio = NAVEGANDO.NÓS_A_NOSA_CAIXA.Data_Abertura
      minIdentidadeDoMotivoDeIsencao = Me.rodapeCodigoMotivoDeIsencao.Text
      minMotivoDeIsencao = Me.rodapeMotivoDeIsencao.Text
      minGarantia = CInt(Me.rodapeGarantia.Text)
      minIdentidadeDaCategoriaDoImposto = Me.rodapeCodigoCategoriaImposto.Text
      minIdentidadeDoImposto = Me.rodapeCodigoImposto.Text
      minNomeDoImposto = Me.rodapeNomeImposto.Text
      ' Returns "Vazio" on failure, as the test below relies on; any other value counts as
      ' success.
      bankvvvv = ServicosDoQuarto.ADICIONAR_NOVO_ITEM(MinCodigoFactura, MinCodigoDoServico, NomeDoEnsaio, minPrecoBruto, QuantidadeServicosRealizados, minTaxaDoImposto, MinDesconto, MinCodigoBaarraDoServico, MinComprarLote, minIVALIQUIDO, MinHoraInicio, minDescontoEmPercentagem, minIdentidadeDoMotivoDeIsencao, minMotivoDeIsencao, UNIDADE, minGarantia, minIdentidadeDoImposto, minNomeDoImposto, minIdentidadeDaCategoriaDoImposto, minEhServicoProForma)
      If bankvvvv <> "Vazio" Then
        Dim esteRetorno As String
        Dim AuxRetornoParaOcupacao As String = ""
        ' Only a real sale, not a pro forma, creates an occupation. The occupation call counts as
        ' successful when it returns more than two characters; otherwise a warning says the item
        ' was added but the room was not occupied. The form closes in both cases.
        If minEhServicoProForma = False Then
          AuxRetornoParaOcupacao = estaOcupacao80.ADICIONAR_UMA_OCUPACAO(NumeroQuarto, CodigoServicoDoQuarto, MinCodigoDoClienteDoQuarto, valorAuxAADanha, datahIoraInicio, dataHoraFim, esteValorTotal, mininoperador)
          If AuxRetornoParaOcupacao.Length > 2 Then
            esteRetorno = "O quarto foi adicionado na Venda!"
          Else
            Dim CadeiaCaracter As String = "O Quarto foi adicionado na venda." & vbNewLine & vbNewLine & "Mas, o quarto não foi ocupado."
            MessageBox.Show(CadeiaCaracter, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
          End If
          Me.Close()
        Else
          ' For a pro forma sale the form stays open after the confirmation.
          esteRetorno = "O quarto foi adicionado na Venda!"
          Dim CadeiaCaracter As String = esteRetorno
          MessageBox.Show(CadeiaCaracter, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End If


      Else
        Dim esteRetorno As String = "Falha ao adicionar item na venda!"
        Dim CadeiaCaracter As String = esteRetorno
        MessageBox.Show(CadeiaCaracter, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Hand)
      End If

    Else
      Dim CadeiaCaracter As String = EU2.Adjectivo & "POR FAVOR SELECCIONE UM SERVÍÇO kkkkkkkkkkkkk"
      MessageBox.Show(CadeiaCaracter, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End If

  End Sub
  ''' <summary>
  ''' Loads the general service with the fixed code "HT" and copies its service code, tax and
  ''' exemption fields into the footer. ADICIONAR_ITEM_NO_CEXTO sends these as the item's tax data,
  ''' and CALCULAR_DATAS_E_PRECOS reads the tax rate.
  ''' </summary>
  Private Sub DETALHAR_SERVICO_GERAL()
    Dim esteCodigoServicoGeral As String = "HT"
    Dim esteServicoGeral As New Lanrobex.Servico(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    esteServicoGeral = esteServicoGeral80.BUSCAR_UM_SERVICO_POR_CODIGO(esteCodigoServicoGeral)
    rodapeCodigoServico.Text = esteServicoGeral.Codigo_Servico
    rodapeTaxaDoIVA.Text = esteServicoGeral.TaxaDoImposto
    rodapeValeIVA.Text = esteServicoGeral.ValeIva
    rodapeCodigoCategoriaImposto.Text = esteServicoGeral.CodigoCategoriaDoImposto
    rodapeCodigoImposto.Text = esteServicoGeral.CodigoDoImpostoAGT
    rodapeNomeImposto.Text = esteServicoGeral.NomeDoImposto
    rodapeMotivoDeIsencao.Text = esteServicoGeral.MotivoDeIsencaoDoImposto
    rodapeCodigoMotivoDeIsencao.Text = esteServicoGeral.CodigoMotivoDeIsencao
    rodapeCategoriaServico.Text = esteServicoGeral.Codigo_Categoria
    rodapeGarantia.Text = esteServicoGeral.Garantia

  End Sub
#End Region

#Region "EVENTOS"
  ''' <summary>
  ''' Presets the entry hour and minute to the current time, each as a two-character string, and
  ''' sets the window title to the room's designation.
  ''' </summary>
  Private Sub INICIALIZAÇÃO()
    Dim minuto As String
    Dim hora As String
    Dim esteNumeroInteiro As String

    hora = Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Now.Hour, 2)
    minuto = Numeros.CONVERTER_NUMERO_INTEIRO_EM_STRING_E_DEFINIR_O_COMPRIMENTO(Now.Minute, 2)
    Me.textoHora.Text = hora
    Me.textoMinuto.Text = minuto
    ' Dates before today cannot be picked, so an entry always starts today or later.
    Me.textoDataEntrada.MinDate = Now.Date ' com isto n terei qye me preocupar antes  desta data
    Dim esteCodigoDoQuarto As String
    esteCodigoDoQuarto = Me.rodapeCodigoQuarto.Text
    Dim esteQuarto As Quarto14
    esteQuarto = New Lanrobex.Quarto14(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
    esteQuarto = esteQuarto80.BUSCAR_UM_QUARTO_POR_CODIGO(esteCodigoDoQuarto)
    Me.legendaTitulo.Text = esteQuarto.Designacao

  End Sub
  ''' <summary>
  ''' Order matters: the room code must be present before INICIALIZAÇÃO and the service list are
  ''' loaded, and the tax fields must be filled before any price calculation reads them.
  ''' </summary>
  Private Sub Frm17DefineTempo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    INICIALIZAÇÃO()
    DETALHAR_SERVICO_GERAL()
    LISTAR_SERVICOS_DESTA_ACTEGORIA()
  End Sub
  ''' <summary>
  ''' Details must be loaded before calculating, because the calculation reads the duration and
  ''' price this step writes.
  ''' </summary>
  Private Sub comboServico_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comboServico.SelectedIndexChanged
    BUSCAR_E_DETALHAR_UM_SERVICO()
    CALCULAR_DATAS_E_PRECOS()
  End Sub
  Private Sub textoDataEntrada_ValueChanged(sender As Object, e As EventArgs) Handles textoDataEntrada.ValueChanged
    CALCULAR_DATAS_E_PRECOS()
    VALIDAR_LIBERDADE_DO_QUARTO()
  End Sub
  Private Sub textoHora_SelectedIndexChanged(sender As Object, e As EventArgs) Handles textoHora.SelectedIndexChanged

    CALCULAR_DATAS_E_PRECOS()
    VALIDAR_LIBERDADE_DO_QUARTO()

  End Sub
  Private Sub textoMinuto_SelectedIndexChanged(sender As Object, e As EventArgs) Handles textoMinuto.SelectedIndexChanged
    CALCULAR_DATAS_E_PRECOS()
    VALIDAR_LIBERDADE_DO_QUARTO()
  End Sub
  ''' <summary>
  ''' No separate availability call here; CALCULAR_DATAS_E_PRECOS already ends with one.
  ''' </summary>
  Private Sub textoQuantidade_ValueChanged(sender As Object, e As EventArgs) Handles textoQuantidade.ValueChanged

    CALCULAR_DATAS_E_PRECOS()

  End Sub
  Private Sub botaoContinuar_Click(sender As Object, e As EventArgs) Handles botaoContinuar.Click
    ADICIONAR_ITEM_NO_CEXTO()
  End Sub
  Private Sub botaoSair_Click(sender As Object, e As EventArgs) Handles botaoSair.Click
    Me.Close()
  End Sub
  ''' <summary>
  ''' Checks for any reservation of this room over the computed start to end period, using Now for
  ''' either bound whose footer text is not a valid date.
  ''' </summary>
  Private Sub VALIDAR_LIBERDADE_DO_QUARTO()
    Dim DataNoInicio As Date = Now
    Dim DataNoFim As Date
    If IsDate(Me.rodapeDataHoraInicio.Text) Then
      DataNoInicio = Me.rodapeDataHoraInicio.Text
    End If
    DataNoFim = Now
    If IsDate(Me.rodapeDataHoraFim.Text) Then
      DataNoFim = Me.rodapeDataHoraFim.Text
    End If

    Dim estarLivre As Boolean
    Dim esteCodigoDoQuarto As String = Me.rodapeCodigoQuarto.Text
    Dim EsteOcupador As New ReservaComDetalhes
    EsteOcupador = ddkk.EXISTE_UMA_SERERVA_NESTA_DATA(esteCodigoDoQuarto, DataNoInicio, DataNoFim)
    ' Despite the variable name, this holds True when the room is occupied.
    estarLivre = EsteOcupador.EstaOcupadoNesteMomento
    ' When the room is free, Continue is shown; when occupied, Continue is hidden so the item
    ' cannot be added, and the occupant details link is shown instead.
    If estarLivre = False Then
      Me.botaoDetalheDoOcupador.Visible = False
      Me.botaoContinuar.Visible = True
      Me.legendaControlaReserva.Text = "Quarto Disponível!"
      Me.legendaControlaReserva.ForeColor = Color.Green
      Me.legendaDadosDeOcupacao.Text = EsteOcupador.MensagemDeOcupacao

    Else
      Me.botaoDetalheDoOcupador.Visible = True
      Me.botaoContinuar.Visible = False
      Me.legendaControlaReserva.Text = "Quarto Indisponível!"
      Me.legendaControlaReserva.ForeColor = Color.Red
      Me.legendaDadosDeOcupacao.Text = EsteOcupador.MensagemDeOcupacao

    End If
    End Sub
  ''' <summary>
  ''' Shows the occupation message stored by the last availability check.
  ''' </summary>
  Private Sub botaoDetalheDoOcupador_LinkClicked(sender As Object, e As LinkLabelLinkClickedEventArgs) Handles botaoDetalheDoOcupador.LinkClicked
    Dim esteTexte As String = Me.legendaDadosDeOcupacao.Text
    MessageBox.Show(esteTexte, "Verificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

  End Sub
#End Region
End Class
