Imports System.Data.OleDb
Public Class VendaServicoMecanico013REAL23

    ''' <summary>
    ''' The loaders that fetch by code set this to Nothing, which an Integer stores as 0; only
    ''' LISTAR_VENDAS_DE_UM_PERIODO fills it, from the Numeracao column.
    ''' </summary>
    Public Property Numero_venda As Integer
    ''' <summary>
    ''' Holds CodigoVendaServico, the key that every WHERE clause in this class filters on. Codes
    ''' made by ADICIONAR_VENDA_INICIALIZADA are "PS" or "PP" followed by the formatted sequence
    ''' number.
    ''' </summary>
    Public Property Codigo_Venda As String
    Public Property Codigo_Cliente As String
    ''' <summary>
    ''' The loaders fill this with the upper-cased designation from tb01Clientes, not with the name
    ''' stored on the sale row; the stored name goes to Apelido_Cliente instead.
    ''' </summary>
    Public Property Nome_Cliente As String
    Public Property Apelido_Cliente As String
    Public Property DataVenda As Date
    Public Property Username As String
    Public Property Codigo_Categoria As String
    Public Property Nome_Categoria As String

    ''' <summary>
    ''' In the loaders by code this equals Valor_Total_sem_imposto, because the tax rate used there
    ''' is 0; in LISTAR_VENDAS_DE_UM_PERIODO it holds ValorVenda directly.
    ''' </summary>
    Public Property Valor_Total_Com_imposto As Double
    ''' <summary>
    ''' Its meaning depends on the method that filled it: caixa plus banco in the loaders by code,
    ''' and ValorVenda minus DescontoFinanceiro in the period listing.
    ''' </summary>
    Public Property Valor_Liquido As Double
    Public Property Valor_das_pecas As Double
    Public Property Valor_dos_outros_servicos As Double
    ''' <summary>
    ''' Sum of the parts total, the other services total and the labour value, computed by the
    ''' loaders after the row is read.
    ''' </summary>
    Public Property Valor_do_Orcamento_total As Double
    ''' <summary>
    ''' Text produced by Torvalor.NumeroPorExtenso; the amount it comes from differs between methods
    ''' (Valor_JaLiquidado, Valor_Total_Com_imposto or Valor_Liquido), so compare the method before
    ''' relying on it.
    ''' </summary>
    Public Property Valor_Liquido_Extenso As String
    Public Property Valor_Entregue As Double

    ''' <summary>
    ''' Valor_Entregue minus Valor_Liquido; it goes negative when less was handed over than the net
    ''' value, for example 8000 against 10000 gives -2000.
    ''' </summary>
    Public Property Valor_Troco As Double
    Public Property Valor_Mao_de_Obra As Double
    Public Property Valor_IVA As Double
    Public Property DescontoComercial As Double = 0
    Public Property DescontoFinanceiro As Double = 0
    Public Property Valor_JaLiquidado As Double = 0
    ''' <summary>
    ''' Carries the ValorCliente column, the same amount ACTUALIZAR_CONCLUINDO_A_VENDA writes into
    ''' ValorAindaNaoLiquidado and, for FT documents, records as a debt.
    ''' </summary>
    Public Property ValorAPrazo As Double = 0


    Public Property Valor_Total_sem_imposto As Double
    Public Property Valor_Total_IVA As Double

    Public Property ComentarioTextoZona1 As String
    Public Property ComentarioTextoZona2 As String
    Public Property ComentarioTextoZona3 As String
    Public Property ComentarioTextoZona4 As String

    Public Property CodigoVendaProformaMae As String
    Public Property CodigoVendaProformaMaeAGT As String

    Public Property NifCliente As String
    Public Property NomeCliente As String
    Public Property TelefoneCliente As String
    ''' <summary>
    ''' Defaults to "P", and both loaders overwrite whatever OrigemDoDocumento held with "P" again,
    ''' so a different stored origin never reaches callers through them.
    ''' </summary>
    Public Property OrigemDocumento As String = "P"

    Public Property CaeAGT As String
    Public Property CaeNata As String

    Public Property IdTipoDocumento As String

    Public Property OrderReference1 As String
    Public Property References1 As String

    Public Property LocalDeEntrega As String
    Public Property UsuarioMesmo As String


    Public Property CodigoTipoProjecto As String
    Public Property CodigoProjecto As String

    ''' <summary>
    ''' Set by the constructor; the setter is public, so assigning another name redirects every
    ''' query of this instance, and that table must carry the same column names.
    ''' </summary>
    Public Property NomeDaTabela23 As String
    ''' <summary>
    ''' Also handed to the parts and services helper objects, and it decides in
    ''' ANULAR_COMPLETAMENTE_A_VENDA whether the pro-forma or the sale record is cancelled in the
    ''' SAF-T data.
    ''' </summary>
    Public Property EhProforma23 As Boolean
    Public Property ValorTributavel As Double
    Public Property Prazo_em_dias As Int32

    Public Property Valor_a_caixa As Double
    Public Property Valor_a_banco As Double
    Public Property AnoEconomico As Int32
    Public Property Taxa_de_Juros As Double
    Public Property Numero_de_prestacoes As Int32
    Public Property Foi_Confirmada As Boolean

    Public Property CMV As Double

    Public Property Hora_Venda As Int32
    Public Property Minuto_Venda As Int32
    Public Property Estado_do_documento As String
    Public Property Lancado_na_tesouraria As Boolean
    Public Property Lancado_na_Contabilidade As Boolean
    Public Property Codigo_Encomenda As String

    Public Property Valor_adiantado As Double

    Public Property DataUltimaModificacao As Date
    Public Property Motivo_da_modificacao As String
    Public Property UsernameUltimaModificacao As String
    Public Property Codigo_de_barras As String
    Public Property segundo As Int32
    Public Property Tipo_de_documento As String

    Public Property NumeroDaFacturaAGT As String
    Public Property Data_de_entrega_da_mercadoria As Date
    Public Property EnderecoDeCargaXML As String
    Public Property EnderecoDeDescargaXML As String

    Public Property MoradaDoClienteXML As String
    Public Property CodigoMoeda As String
    Public Property TaxaMoeda As Double

    Public Property EstadoDeRectificacao As String

    ''' <summary>
    ''' Maps ValorAindaNaoLiquidado: it starts as ValorVenda on insertion, is reset to ValorCliente
    ''' on completion and is lowered by DIMINUIR_VALOR_RESIDUAL.
    ''' </summary>
    Public Property Valor_Residual As Double


    ''' <summary>
    ''' No connection is kept between calls; each method opens and closes its own OleDbConnection
    ''' from this string, and every helper object the class creates receives the same string.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Binds the instance to one table for its lifetime: True selects tb011VendasServicosProf and
    ''' False tb011VendasServicos. Objects this class builds internally are given the same string
    ''' and flag, so they stay on the same table.
    ''' </summary>
    Sub New(ByVal String_de_conexao_local50 As String, ByVal EhProForma50 As Boolean)
        String_de_conexao_local80 = String_de_conexao_local50
        EhProforma23 = EhProForma50
        If EhProForma50 = True Then
            NomeDaTabela23 = "tb011VendasServicosProf"
        Else
            NomeDaTabela23 = "tb011VendasServicos"

        End If
    End Sub

    ''' <summary>
    ''' Loads one sale by code into a new instance, joining tb01Clientes for the client designation
    ''' and adding the totals of its parts and services. Values are taken by ordinal 0 to 60, so the
    ''' column list and the assignments must change together. When no row matches, or the client
    ''' code has no row in tb01Clientes, Read finds nothing and the first field access throws; the
    ''' Finally block still closes the connection.
    ''' </summary>
    Public Function BUSCAR_UMA_VENDA_DE_SERVICO23(ByVal CodigoVenda50 As String) As VendaServicoMecanico013REAL23


        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80

        ' Opened before the Try, so a failure to open leaves nothing for the Finally block to
        ' close.
        Conexao1.Open()
        Try

        Dim Campos01 As String
        Dim CamposP02 As String
        Dim CamposP03 As String
        Dim CamposP06 As String
        Dim CamposP07 As String
        Dim CamposP08 As String
        Dim CamposP09 As String
        Dim CamposP10 As String
        Dim CamposP11 As String
        Dim CamposP12 As String
        Dim TodosOsCampos As String
        ' The fragments are joined with no separator, so every fragment except the last must end
        ' with a comma or two column names would run together.
        Campos01 = "VS.CodigoVendaServico, VS.CodigoCliente, VS.NomeCliente, VS.ValorVenda, VS.ValorTributaval,"
        CamposP02 = "VS.DataRegistoDiario, VS.PrazoEmDias, VS.Username, VS.ValorCliente, VS.ValorCaixa, VS.ValorBanco,"
        CamposP03 = "VS.DescontoComercial,VS.DescontoFinanceiro, VS.AnoEconomico, VS.ValorLiquidoEntregue, VS.TaxaJuros,"
        CamposP06 = "VS.NumeroDePrestacoes, VS.Confirmada, VS.CMV, VS.Hora, VS.Minuto,"
        CamposP07 = "VS.MaoDeObra, VS.CodigoCategoriaServico, VS.EstadoDoDocumento, VS.ComentarioZona1, VS.ComentarioZona2,"
        CamposP08 = "VS.ComentarioZona3, VS.ComentarioZona4, VS.LancadaNaTesouraria, VS.LancadaNaContabilidade, VS.CodigoEncomenda,"
        CamposP09 = "VS.ValorAdiantado, VS.DataDaUltimaModificacao, VS.MotivoDaAlteracaoDoEstado, VS.UsernameDoModificador, VS.CodigoDeBarrasDaVenda,"
        CamposP10 = "VS.Segundo, VS.TipoDeEmissao,ValorAindaNaoLiquidado, VS.NifDoCliente, VS.TelefoneDoCliente,"
        CamposP11 = "VS.CodigoDoDocumentoNoSaft, VS.DataEnvioDaMercadoria, VS.EnderecoDeCargaXML, VS.EnderecoDeDescargaXML, VS.MoradaDoCliente,"
        CamposP12 = "VS.OrigemDoDocumento, VS.CodigoMoeda, VS.TaxaDeCambio, VS.OrderReferencesAGT, VS.ReferencesAGT,"

        Dim Campos13 As String
        Dim Campos14 As String
        Dim Campos15 As String

        Campos13 = "VS.CodigoActividadeEconomicaAGT, VS.CaeNata, VS.LocalDeEntregaDosprodutos, VS.EstadoDeRectificacaoPorNC, VS.UsuarioMesmo,"
        Campos14 = "VS.CodigoTipoProjecto, VS.CodigoProjecto, VS.CodigoDaPreFactura,"
        Campos15 = "VS.CodigoDaPreFacturaAGT, C.Designacao"

        TodosOsCampos = Campos01 & CamposP02 & CamposP03 & CamposP06 & CamposP07 & CamposP08 & CamposP09 & CamposP10 & CamposP11 & CamposP12 & Campos13 & Campos14 & Campos15

        ' The comma join in FROM plus this equality behaves as an inner join: a sale whose client
        ' code has no row in tb01Clientes is not returned at all.
        Dim Criterio11 As String = " WHERE C.CodigoCliente = VS.CodigoCliente and VS.CodigoVendaServico = ?"


        Dim Comando As String = "SELECT " & TodosOsCampos &
                             " FROM " & NomeDaTabela23 & " as VS, tb01Clientes as C" & Criterio11 & ""

        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ' The only marker in the text is the sale code at the end of the WHERE clause, so one
        ' parameter is bound.
        ADICIONAR_PARAMETRO(Comando1, CodigoVenda50)


        Dim LeitorComida As OleDbDataReader = Comando1.ExecuteReader

        ' The result of Read is not checked; with no matching row the failure surfaces at the
        ' first LeitorComida access below.
        LeitorComida.Read()
        Dim ObjectoVendas As New VendaServicoMecanico013REAL23(String_de_conexao_local80, EhProforma23)

        Dim Taxa_de_Iva As Double = 0

        ' Numeracao is not among the selected columns, so the number stays 0 for instances loaded
        ' by code.
        ObjectoVendas.Numero_venda = Nothing
        ObjectoVendas.Codigo_Venda = LeitorComida(0)

        ObjectoVendas.Codigo_Cliente = LeitorComida(1)
        ' The NomeCliente stored on the sale row lands in Apelido_Cliente; Nome_Cliente is filled
        ' later from the client register.
        ObjectoVendas.Apelido_Cliente = LeitorComida(2)
        ObjectoVendas.Valor_Total_sem_imposto = LeitorComida(3)

        ObjectoVendas.ValorTributavel = LeitorComida(4)
        ObjectoVendas.DataVenda = LeitorComida(5)
        ObjectoVendas.Prazo_em_dias = LeitorComida(6)
        ' Taxa_de_Iva is fixed at 0 here, so the tax is 0 and the total with tax equals
        ' ValorVenda: a ValorVenda of 10000 gives 10000 * (0 / 100) = 0 and a total of 10000.
        ObjectoVendas.Valor_Total_IVA = ObjectoVendas.Valor_Total_sem_imposto * (Taxa_de_Iva / 100)
        ObjectoVendas.Valor_Total_Com_imposto = ObjectoVendas.Valor_Total_sem_imposto + ObjectoVendas.Valor_Total_IVA

        ObjectoVendas.Username = LeitorComida(7)

        ' ValorCliente, the amount left for the client to pay, is stored in ValorAPrazo.
        ObjectoVendas.ValorAPrazo = LeitorComida(8)
        ObjectoVendas.Valor_a_caixa = LeitorComida(9)
        ObjectoVendas.Valor_a_banco = LeitorComida(10)

        ObjectoVendas.DescontoComercial = LeitorComida(11)
        ObjectoVendas.DescontoFinanceiro = LeitorComida(12)

        ObjectoVendas.AnoEconomico = LeitorComida(13)

        ObjectoVendas.Valor_Entregue = LeitorComida(14)
        ObjectoVendas.Taxa_de_Juros = LeitorComida(15)

        ObjectoVendas.Numero_de_prestacoes = LeitorComida(16)
        ObjectoVendas.Foi_Confirmada = LeitorComida(17)
        ObjectoVendas.CMV = LeitorComida(18)

        ObjectoVendas.Hora_Venda = LeitorComida(19)
        ObjectoVendas.Minuto_Venda = LeitorComida(20)

        ' Net value is what came in through the cash desk and the bank: caixa 6000 plus banco 4000
        ' gives 10000, whatever ValorVenda says.
        ObjectoVendas.Valor_Liquido = ObjectoVendas.Valor_a_caixa + ObjectoVendas.Valor_a_banco
        ObjectoVendas.Valor_Mao_de_Obra = LeitorComida(21)
        ObjectoVendas.Codigo_Categoria = LeitorComida(22)
        ObjectoVendas.Estado_do_documento = LeitorComida(23)

        ' Each reader value is converted implicitly to the property type; a NULL in any mapped
        ' column makes the assignment throw InvalidCastException, as DBNull converts to neither
        ' String, Double, Date nor Boolean.
        ObjectoVendas.ComentarioTextoZona1 = LeitorComida(24)
        ObjectoVendas.ComentarioTextoZona2 = LeitorComida(25)
        ObjectoVendas.ComentarioTextoZona3 = LeitorComida(26)
        ObjectoVendas.ComentarioTextoZona4 = LeitorComida(27)

        ObjectoVendas.Lancado_na_tesouraria = LeitorComida(28)
        ObjectoVendas.Lancado_na_Contabilidade = LeitorComida(29)
        ObjectoVendas.Codigo_Encomenda = LeitorComida(30)

        ObjectoVendas.Valor_adiantado = LeitorComida(31)
        ObjectoVendas.DataUltimaModificacao = LeitorComida(32)
        ObjectoVendas.Motivo_da_modificacao = LeitorComida(33)
        ObjectoVendas.UsernameUltimaModificacao = LeitorComida(34)
        ObjectoVendas.Codigo_de_barras = LeitorComida(35)
        ObjectoVendas.segundo = LeitorComida(36)
        ObjectoVendas.Tipo_de_documento = LeitorComida(37)
        ' ValorAindaNaoLiquidado, ordinal 38, becomes Valor_Residual.
        ObjectoVendas.Valor_Residual = LeitorComida(38)

        ObjectoVendas.NifCliente = LeitorComida(39)
        ObjectoVendas.TelefoneCliente = LeitorComida(40)

        ' CodigoDoDocumentoNoSaft holds 'Vazio' from insertion until ACTUALIZAR_CONCLUINDO_A_VENDA
        ' writes the code it is given.
        ObjectoVendas.NumeroDaFacturaAGT = LeitorComida(41)
        ObjectoVendas.Data_de_entrega_da_mercadoria = LeitorComida(42)
        ObjectoVendas.EnderecoDeCargaXML = LeitorComida(43)
        ObjectoVendas.EnderecoDeDescargaXML = LeitorComida(44)
        ObjectoVendas.MoradaDoClienteXML = LeitorComida(45)
        ObjectoVendas.OrigemDocumento = LeitorComida(46)
        ObjectoVendas.CodigoMoeda = LeitorComida(47)
        ObjectoVendas.TaxaMoeda = LeitorComida(48)
        ObjectoVendas.OrderReference1 = LeitorComida(49)
        ObjectoVendas.References1 = LeitorComida(50)
        ObjectoVendas.CaeAGT = LeitorComida(51)
        ObjectoVendas.CaeNata = LeitorComida(52)
        ObjectoVendas.LocalDeEntrega = LeitorComida(53)
        ObjectoVendas.EstadoDeRectificacao = LeitorComida(54)
        ObjectoVendas.UsuarioMesmo = LeitorComida(55)
        ObjectoVendas.CodigoTipoProjecto = LeitorComida(56)
        ObjectoVendas.CodigoProjecto = LeitorComida(57)
        ObjectoVendas.CodigoVendaProformaMae = LeitorComida(58)
        ObjectoVendas.CodigoVendaProformaMaeAGT = LeitorComida(59)
        ' Ordinal 60 is C.Designacao from tb01Clientes, upper-cased before it is stored.
        ObjectoVendas.Nome_Cliente = UCase(LeitorComida(60))
        ' The category name is not joined in this query; only LISTAR_VENDAS_DE_UM_PERIODO fills it
        ' from tb07CategoriaServicos.
        ObjectoVendas.Nome_Categoria = "---"
        ' Overwrites the origin just read from ordinal 46.
        ObjectoVendas.OrigemDocumento = "P"
        ' Both values are caixa plus banco; with 10000 net and 12000 handed over, the change is
        ' 12000 - 10000 = 2000.
        ObjectoVendas.Valor_JaLiquidado = ObjectoVendas.Valor_a_caixa + ObjectoVendas.Valor_a_banco
        ObjectoVendas.Valor_Troco = ObjectoVendas.Valor_Entregue - ObjectoVendas.Valor_Liquido

        ' The helper is built with the same connection string and flag, so the parts total is read
        ' from the table that matches this sale's kind.
        Dim Objecto_Matterias_Usados_Na_Venda As New MateriaisUsadosNaPSREAL(String_de_conexao_local80, EhProforma23)
        ObjectoVendas.Valor_das_pecas = Objecto_Matterias_Usados_Na_Venda.BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(ObjectoVendas.Codigo_Venda, EhProforma23)

        Dim Objecto_Servico_Realizado_Na_Venda As New ServicosRealizadosDeUmaPSREAL23(String_de_conexao_local80, EhProforma23)
        ObjectoVendas.Valor_dos_outros_servicos = Objecto_Servico_Realizado_Na_Venda.BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(ObjectoVendas.Codigo_Venda)

        ' Parts 3000, other services 2000 and labour 1500 give a total of 6500.
        ObjectoVendas.Valor_do_Orcamento_total = ObjectoVendas.Valor_das_pecas + ObjectoVendas.Valor_dos_outros_servicos + ObjectoVendas.Valor_Mao_de_Obra

        Dim ObjectoExtenso As New Torvalor.NumeroPorExtenso
        ' The text is built from the amount already paid (caixa plus banco), not from ValorVenda.
        ObjectoVendas.Valor_Liquido_Extenso = ObjectoExtenso.CONVERTER_PARA_EXTENSO_AOA(ObjectoVendas.Valor_JaLiquidado)

        Return ObjectoVendas
        Finally
            ' Runs whether the mapping succeeded or threw, so the connection is released on both
            ' paths.
            Conexao1.Close()
        End Try

    End Function

    ''' <summary>
    ''' Returns the first row with Confirmada = False, leaving out the rows that
    ''' EXISTE_UMA_VENDA_NAO_CONCLUIDA leaves out. There is no ORDER BY, so when several such
    ''' rows exist, which one comes back is undefined. When there are none, the first field access
    ''' throws; EXISTE_UMA_VENDA_NAO_CONCLUIDA tells whether one exists. The column list and ordinal
    ''' mapping must stay in step with BUSCAR_UMA_VENDA_DE_SERVICO23.
    ''' </summary>
    Public Function BUSCAR_VENDA_QUE_ESTA_ABERTA() As VendaServicoMecanico013REAL23

        ' ESTA FUNCAO IRAH RETORNAR UMA VENDA DO TIPO OBJECTO DE VENDA

        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()
        Try

        Dim Campos01 As String
        Dim CamposP02 As String
        Dim CamposP03 As String
        Dim CamposP06 As String
        Dim CamposP07 As String
        Dim CamposP08 As String
        Dim CamposP09 As String
        Dim CamposP10 As String
        Dim CamposP11 As String
        Dim CamposP12 As String
        Dim TodosOsCampos As String

        Campos01 = "VS.CodigoVendaServico, VS.CodigoCliente, VS.NomeCliente, VS.ValorVenda, VS.ValorTributaval,"
        CamposP02 = "VS.DataRegistoDiario, VS.PrazoEmDias, VS.Username, VS.ValorCliente, VS.ValorCaixa, VS.ValorBanco,"
        CamposP03 = "VS.DescontoComercial,VS.DescontoFinanceiro, VS.AnoEconomico, VS.ValorLiquidoEntregue, VS.TaxaJuros,"
        CamposP06 = "VS.NumeroDePrestacoes, VS.Confirmada, VS.CMV, VS.Hora, VS.Minuto,"
        CamposP07 = "VS.MaoDeObra, VS.CodigoCategoriaServico, VS.EstadoDoDocumento, VS.ComentarioZona1, VS.ComentarioZona2,"
        CamposP08 = "VS.ComentarioZona3, VS.ComentarioZona4, VS.LancadaNaTesouraria, VS.LancadaNaContabilidade, VS.CodigoEncomenda,"
        CamposP09 = "VS.ValorAdiantado, VS.DataDaUltimaModificacao, VS.MotivoDaAlteracaoDoEstado, VS.UsernameDoModificador, VS.CodigoDeBarrasDaVenda,"
        CamposP10 = "VS.Segundo, VS.TipoDeEmissao,ValorAindaNaoLiquidado, VS.NifDoCliente, VS.TelefoneDoCliente,"
        CamposP11 = "VS.CodigoDoDocumentoNoSaft, VS.DataEnvioDaMercadoria, VS.EnderecoDeCargaXML, VS.EnderecoDeDescargaXML, VS.MoradaDoCliente,"
        CamposP12 = "VS.OrigemDoDocumento, VS.CodigoMoeda, VS.TaxaDeCambio, VS.OrderReferencesAGT, VS.ReferencesAGT,"

        Dim Campos13 As String
        Dim Campos14 As String
        Dim Campos15 As String

        Campos13 = "VS.CodigoActividadeEconomicaAGT, VS.CaeNata, VS.LocalDeEntregaDosprodutos, VS.EstadoDeRectificacaoPorNC, VS.UsuarioMesmo,"
        Campos14 = "VS.CodigoTipoProjecto, VS.CodigoProjecto, VS.CodigoDaPreFactura,"
        Campos15 = "VS.CodigoDaPreFacturaAGT, C.Designacao"

        TodosOsCampos = Campos01 & CamposP02 & CamposP03 & CamposP06 & CamposP07 & CamposP08 & CamposP09 & CamposP10 & CamposP11 & CamposP12 & Campos13 & Campos14 & Campos15

        Dim Criterio11 As String = " WHERE C.CodigoCliente = VS.CodigoCliente and VS.Confirmada = False and VS.VendaPadrao = False and VS.TipoDeEmissao <> ?"


        Dim Comando As String = "SELECT " & TodosOsCampos &
                            " FROM " & NomeDaTabela23 & " as VS, tb01Clientes as C" & Criterio11 & ""

        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando1, "FP")

        Dim LeitorComida As OleDbDataReader = Comando1.ExecuteReader

        LeitorComida.Read()
        ' The returned object is a separate instance carrying the same string and flag, so methods
        ' called on it work on the same table as this one.
        Dim ObjectoVendas As New VendaServicoMecanico013REAL23(String_de_conexao_local80, EhProforma23)

        Dim Taxa_de_Iva As Double = 0

        ObjectoVendas.Numero_venda = Nothing
        ObjectoVendas.Codigo_Venda = LeitorComida(0)

        ObjectoVendas.Codigo_Cliente = LeitorComida(1)
        ObjectoVendas.Apelido_Cliente = LeitorComida(2)
        ObjectoVendas.Valor_Total_sem_imposto = LeitorComida(3)

        ObjectoVendas.ValorTributavel = LeitorComida(4)
        ObjectoVendas.DataVenda = LeitorComida(5)
        ObjectoVendas.Prazo_em_dias = LeitorComida(6)
        ObjectoVendas.Valor_Total_IVA = ObjectoVendas.Valor_Total_sem_imposto * (Taxa_de_Iva / 100)
        ObjectoVendas.Valor_Total_Com_imposto = ObjectoVendas.Valor_Total_sem_imposto + ObjectoVendas.Valor_Total_IVA

        ObjectoVendas.Username = LeitorComida(7)

        ObjectoVendas.ValorAPrazo = LeitorComida(8)
        ObjectoVendas.Valor_a_caixa = LeitorComida(9)
        ObjectoVendas.Valor_a_banco = LeitorComida(10)

        ObjectoVendas.DescontoComercial = LeitorComida(11)
        ObjectoVendas.DescontoFinanceiro = LeitorComida(12)

        ObjectoVendas.AnoEconomico = LeitorComida(13)

        ObjectoVendas.Valor_Entregue = LeitorComida(14)
        ObjectoVendas.Taxa_de_Juros = LeitorComida(15)

        ObjectoVendas.Numero_de_prestacoes = LeitorComida(16)
        ObjectoVendas.Foi_Confirmada = LeitorComida(17)
        ObjectoVendas.CMV = LeitorComida(18)

        ObjectoVendas.Hora_Venda = LeitorComida(19)
        ObjectoVendas.Minuto_Venda = LeitorComida(20)

        ObjectoVendas.Valor_Liquido = ObjectoVendas.Valor_a_caixa + ObjectoVendas.Valor_a_banco
        ObjectoVendas.Valor_Mao_de_Obra = LeitorComida(21)
        ObjectoVendas.Codigo_Categoria = LeitorComida(22)
        ObjectoVendas.Estado_do_documento = LeitorComida(23)

        ObjectoVendas.ComentarioTextoZona1 = LeitorComida(24)
        ObjectoVendas.ComentarioTextoZona2 = LeitorComida(25)
        ObjectoVendas.ComentarioTextoZona3 = LeitorComida(26)
        ObjectoVendas.ComentarioTextoZona4 = LeitorComida(27)

        ObjectoVendas.Lancado_na_tesouraria = LeitorComida(28)
        ObjectoVendas.Lancado_na_Contabilidade = LeitorComida(29)
        ObjectoVendas.Codigo_Encomenda = LeitorComida(30)

        ObjectoVendas.Valor_adiantado = LeitorComida(31)
        ObjectoVendas.DataUltimaModificacao = LeitorComida(32)
        ObjectoVendas.Motivo_da_modificacao = LeitorComida(33)
        ObjectoVendas.UsernameUltimaModificacao = LeitorComida(34)
        ObjectoVendas.Codigo_de_barras = LeitorComida(35)
        ObjectoVendas.segundo = LeitorComida(36)
        ObjectoVendas.Tipo_de_documento = LeitorComida(37)
        ObjectoVendas.Valor_Residual = LeitorComida(38)

        ObjectoVendas.NifCliente = LeitorComida(39)
        ObjectoVendas.TelefoneCliente = LeitorComida(40)

        ObjectoVendas.NumeroDaFacturaAGT = LeitorComida(41)
        ObjectoVendas.Data_de_entrega_da_mercadoria = LeitorComida(42)
        ObjectoVendas.EnderecoDeCargaXML = LeitorComida(43)

        ObjectoVendas.EnderecoDeDescargaXML = LeitorComida(44)
        ObjectoVendas.MoradaDoClienteXML = LeitorComida(45)
        ObjectoVendas.OrigemDocumento = LeitorComida(46)
        ObjectoVendas.CodigoMoeda = LeitorComida(47)
        ObjectoVendas.TaxaMoeda = LeitorComida(48)
        ObjectoVendas.OrderReference1 = LeitorComida(49)
        ObjectoVendas.References1 = LeitorComida(50)
        ObjectoVendas.CaeAGT = LeitorComida(51)
        ObjectoVendas.CaeNata = LeitorComida(52)
        ObjectoVendas.LocalDeEntrega = LeitorComida(53)
        ObjectoVendas.EstadoDeRectificacao = LeitorComida(54)
        ObjectoVendas.UsuarioMesmo = LeitorComida(55)

        ObjectoVendas.CodigoTipoProjecto = LeitorComida(56)
        ObjectoVendas.CodigoProjecto = LeitorComida(57)

        ObjectoVendas.CodigoVendaProformaMae = LeitorComida(58)
        ObjectoVendas.CodigoVendaProformaMaeAGT = LeitorComida(59)

        ObjectoVendas.Nome_Cliente = UCase(LeitorComida(60))
        ObjectoVendas.Nome_Categoria = "---"

        ObjectoVendas.OrigemDocumento = "P"

        ObjectoVendas.Valor_JaLiquidado = ObjectoVendas.Valor_a_caixa + ObjectoVendas.Valor_a_banco
        ObjectoVendas.Valor_Troco = ObjectoVendas.Valor_Entregue - ObjectoVendas.Valor_Liquido

        Dim Objecto_Matterias_Usados_Na_Venda As New MateriaisUsadosNaPSREAL(String_de_conexao_local80, EhProforma23)
        ObjectoVendas.Valor_das_pecas = Objecto_Matterias_Usados_Na_Venda.BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(ObjectoVendas.Codigo_Venda, EhProforma23)

        Dim Objecto_Servico_Realizado_Na_Venda As New ServicosRealizadosDeUmaPSREAL23(String_de_conexao_local80, EhProforma23)
        ObjectoVendas.Valor_dos_outros_servicos = Objecto_Servico_Realizado_Na_Venda.BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(ObjectoVendas.Codigo_Venda)

        ObjectoVendas.Valor_do_Orcamento_total = ObjectoVendas.Valor_das_pecas + ObjectoVendas.Valor_dos_outros_servicos + ObjectoVendas.Valor_Mao_de_Obra

        Dim ObjectoExtenso As New Torvalor.NumeroPorExtenso
        ObjectoVendas.Valor_Liquido_Extenso = ObjectoExtenso.CONVERTER_PARA_EXTENSO_AOA(ObjectoVendas.Valor_JaLiquidado)

        Return ObjectoVendas
        Finally
            ' Closes the connection even when no open sale existed and the field access threw.
            Conexao1.Close()
        End Try

    End Function


    ''' <summary>
    ''' Loads the sale through BUSCAR_UMA_VENDA_DE_SERVICO23 and copies it into a Venda object.
    ''' Several members change name on the way (ValorAPrazo to Valor_a_prazo, DescontoComercial to
    ''' Valor_Desconto_Comercial, CaeAGT to CodigoCAE), Numero_venda is fixed to 1 and the text
    ''' amount is built from the total with tax. Any exception from the loader reaches the caller
    ''' unchanged.
    ''' </summary>
    Public Function BUSCAR_UMA_VENDA_DE_PS230000(ByVal Codigo_da_Venda50 As String) As Venda

        Dim ObjectoJoiasVendas As New VendaServicoMecanico013REAL23(String_de_conexao_local80, EhProforma23)
        Dim ObjectoJoiaSVendaActual As New VendaServicoMecanico013REAL23(String_de_conexao_local80, EhProforma23)

        ' Replaces the instance created just above; the code lookup and its failure on an unknown
        ' code all happen inside the loader.
        ObjectoJoiaSVendaActual = ObjectoJoiasVendas.BUSCAR_UMA_VENDA_DE_SERVICO23(Codigo_da_Venda50)


        Dim ObjectoJoiasVendasAntiga As New Venda(String_de_conexao_local80)

        ' The same number, 1, is set for every sale converted here.
        ObjectoJoiasVendasAntiga.Numero_venda = 1

        ObjectoJoiasVendasAntiga.Codigo_Venda = ObjectoJoiaSVendaActual.Codigo_Venda

        ObjectoJoiasVendasAntiga.Codigo_Cliente = ObjectoJoiaSVendaActual.Codigo_Cliente
        ' This is the upper-cased client designation, not the name stored on the sale row, which
        ' is not copied.
        ObjectoJoiasVendasAntiga.Nome_Cliente = ObjectoJoiaSVendaActual.Nome_Cliente

        ObjectoJoiasVendasAntiga.Valor_Total_sem_imposto = ObjectoJoiaSVendaActual.Valor_Total_sem_imposto

        ObjectoJoiasVendasAntiga.ValorTributavel = ObjectoJoiaSVendaActual.ValorTributavel
        ObjectoJoiasVendasAntiga.DataVenda = ObjectoJoiaSVendaActual.DataVenda
        ObjectoJoiasVendasAntiga.Prazo_em_dias = ObjectoJoiaSVendaActual.Prazo_em_dias

        ObjectoJoiasVendasAntiga.Username = ObjectoJoiaSVendaActual.Username

        ObjectoJoiasVendasAntiga.Valor_a_prazo = ObjectoJoiaSVendaActual.ValorAPrazo
        ObjectoJoiasVendasAntiga.Valor_a_caixa = ObjectoJoiaSVendaActual.Valor_a_caixa
        ObjectoJoiasVendasAntiga.Valor_a_banco = ObjectoJoiaSVendaActual.Valor_a_banco


        ObjectoJoiasVendasAntiga.Valor_Desconto_Comercial = ObjectoJoiaSVendaActual.DescontoComercial
        ObjectoJoiasVendasAntiga.Valor_Desconto_Financeiro = ObjectoJoiaSVendaActual.DescontoFinanceiro


        ObjectoJoiasVendasAntiga.AnoEconomico = ObjectoJoiaSVendaActual.AnoEconomico

        ' Recomputed from the copied caixa and banco values, which yields the same figure the
        ' loader already had.
        ObjectoJoiasVendasAntiga.Valor_Liquido = ObjectoJoiasVendasAntiga.Valor_a_caixa + ObjectoJoiasVendasAntiga.Valor_a_banco

        ObjectoJoiasVendasAntiga.Valor_Entregue = ObjectoJoiaSVendaActual.Valor_Entregue

        ObjectoJoiasVendasAntiga.Taxa_de_Juros = ObjectoJoiaSVendaActual.Taxa_de_Juros
        ObjectoJoiasVendasAntiga.Numero_de_prestacoes = ObjectoJoiaSVendaActual.Numero_de_prestacoes
        ObjectoJoiasVendasAntiga.Foi_Confirmada = ObjectoJoiaSVendaActual.Foi_Confirmada
        ObjectoJoiasVendasAntiga.CMV = ObjectoJoiaSVendaActual.CMV

        ObjectoJoiasVendasAntiga.Valor_Total_IVA = ObjectoJoiaSVendaActual.Valor_Total_IVA
        ' The IVA copied from the loader is always 0, so this total equals ValorVenda.
        ObjectoJoiasVendasAntiga.Valor_Total_Com_imposto = ObjectoJoiasVendasAntiga.Valor_Total_sem_imposto + ObjectoJoiasVendasAntiga.Valor_Total_IVA
        ObjectoJoiasVendasAntiga.Hora_Venda = ObjectoJoiaSVendaActual.Hora_Venda
        ObjectoJoiasVendasAntiga.Minuto_Venda = ObjectoJoiaSVendaActual.Minuto_Venda
        ObjectoJoiasVendasAntiga.Estado_do_documento = ObjectoJoiaSVendaActual.Estado_do_documento
        ObjectoJoiasVendasAntiga.Lancado_na_tesouraria = ObjectoJoiaSVendaActual.Lancado_na_tesouraria
        ObjectoJoiasVendasAntiga.Lancado_na_Contabilidade = ObjectoJoiaSVendaActual.Lancado_na_Contabilidade
        ObjectoJoiasVendasAntiga.Codigo_Encomenda = ObjectoJoiaSVendaActual.Codigo_Encomenda
        ObjectoJoiasVendasAntiga.Valor_adiantado = ObjectoJoiaSVendaActual.Valor_adiantado
        ObjectoJoiasVendasAntiga.DataUltimaModificacao = ObjectoJoiaSVendaActual.DataUltimaModificacao
        ObjectoJoiasVendasAntiga.Motivo_da_modificacao = ObjectoJoiaSVendaActual.Motivo_da_modificacao
        ObjectoJoiasVendasAntiga.UsernameUltimaModificacao = ObjectoJoiaSVendaActual.UsernameUltimaModificacao

        ObjectoJoiasVendasAntiga.Codigo_de_barras = ObjectoJoiaSVendaActual.Codigo_de_barras
        ObjectoJoiasVendasAntiga.segundo = ObjectoJoiaSVendaActual.segundo
        ObjectoJoiasVendasAntiga.Tipo_de_documento = ObjectoJoiaSVendaActual.Tipo_de_documento

        ObjectoJoiasVendasAntiga.Valor_Residual = ObjectoJoiaSVendaActual.Valor_Residual
        ObjectoJoiasVendasAntiga.NifDoCliente = ObjectoJoiaSVendaActual.NifCliente
        ObjectoJoiasVendasAntiga.TelefoneDoCliente = ObjectoJoiaSVendaActual.TelefoneCliente

        ObjectoJoiasVendasAntiga.NumeroDaFacturaAGT = ObjectoJoiaSVendaActual.NumeroDaFacturaAGT
        ObjectoJoiasVendasAntiga.Data_de_entrega_da_mercadoria = ObjectoJoiaSVendaActual.Data_de_entrega_da_mercadoria
        ObjectoJoiasVendasAntiga.EnderecoDeCargaXML = ObjectoJoiaSVendaActual.EnderecoDeCargaXML
        ObjectoJoiasVendasAntiga.EnderecoDeDescargaXML = ObjectoJoiaSVendaActual.EnderecoDeDescargaXML
        ObjectoJoiasVendasAntiga.MoradaDoClienteXML = ObjectoJoiaSVendaActual.MoradaDoClienteXML
        ObjectoJoiasVendasAntiga.OrigemDoDocumento = ObjectoJoiaSVendaActual.OrigemDocumento
        ObjectoJoiasVendasAntiga.CodigoMoeda = ObjectoJoiaSVendaActual.CodigoMoeda
        ObjectoJoiasVendasAntiga.TaxaMoeda = ObjectoJoiaSVendaActual.TaxaMoeda
        ObjectoJoiasVendasAntiga.CodigoCAE = ObjectoJoiaSVendaActual.CaeAGT
        ObjectoJoiasVendasAntiga.EstadoDeRectificacao = ObjectoJoiaSVendaActual.EstadoDeRectificacao

        ' True only when the rectification state is "T" in either letter case: "t" and "T" both
        ' give True, while the "N" written on insertion gives False.
        ObjectoJoiasVendasAntiga.Foi_Rectificada = UCase(ObjectoJoiasVendasAntiga.EstadoDeRectificacao) = "T"

        ObjectoJoiasVendasAntiga.Valor_Troco = ObjectoJoiasVendasAntiga.Valor_Entregue - ObjectoJoiasVendasAntiga.Valor_Liquido


        Dim ObjectoExtenso As New Torvalor.NumeroPorExtenso
        ' Unlike the loader, which uses the amount paid, this text comes from the total with tax:
        ' with ValorVenda 10000 and caixa 6000 it is built from 10000 here and from 6000 in
        ' BUSCAR_UMA_VENDA_DE_SERVICO23.
        ObjectoJoiasVendasAntiga.Valor_Liquido_Extenso = ObjectoExtenso.CONVERTER_PARA_EXTENSO_AOA(ObjectoJoiasVendasAntiga.Valor_Total_Com_imposto)

        Return ObjectoJoiasVendasAntiga

    End Function


    ''' <summary>
    ''' Reads one column, named by the caller, of the sale with the given code. The column name is
    ''' placed into the SQL text as it is, so it must be an exact column of the table; only the code
    ''' is bound.
    ''' </summary>
    Public Function BUSCAR_VALOR_DE_UM_ATRIBUTO_STRIN(ByVal IdVenda50 As String, ByVal NomeAtributo50 As String) As String

        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        Dim Criterio As String = " WHERE CodigoVendaServico = ?"

        Dim Comando As String = "SELECT " & NomeAtributo50 &
                            " FROM " & NomeDaTabela23 & "" & Criterio & ""

        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando1, IdVenda50)

        Dim LeitorVeiculo As OleDbDataReader = Comando1.ExecuteReader

        ' When no sale has the code, Read finds nothing and the access below throws.
        LeitorVeiculo.Read()

        Dim ValorDevolver As String
        ' Implicit conversion to String: numbers and dates come back in their string form, while a
        ' NULL throws.
        ValorDevolver = LeitorVeiculo(0)

        Conexao1.Close()
        Return ValorDevolver
    End Function

    ''' <summary>
    ''' Writes one caller-named column of one sale; the name goes into the SQL text and the value
    ''' and code are bound.
    ''' </summary>
    Public Function ACTUALIZA_VALOR_DE_UMA_VARIAVEL_STRING(ByVal IdVenda50 As String, ByVal NomeAtributo50 As String, ByVal Valor50 As String) As Boolean

        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        Dim ComandoDeActualizacao As String

        ComandoDeActualizacao = NomeAtributo50 & " = ?"

        Dim Criterio As String = " WHERE CodigoVendaServico = ?"

        Dim Leitor As OleDbDataReader
        Dim RecordAfectados As Integer
        Dim Comando As String = "UPDATE " & NomeDaTabela23 & " SET " & ComandoDeActualizacao & "" & Criterio & ""
        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ' The SET marker comes before the WHERE marker, so the value must be bound first and the
        ' code second; swapped, the code would be written into the column and the lookup made by
        ' the value.
        ADICIONAR_PARAMETRO(Comando1, Valor50)
        ADICIONAR_PARAMETRO(Comando1, IdVenda50)

        ' ExecuteReader on an UPDATE returns no rows, but RecordsAffected still reports how many
        ' rows changed.
        Leitor = Comando1.ExecuteReader
        RecordAfectados = Leitor.RecordsAffected

        Conexao1.Close()

        ' Exactly one row counts as success: an unknown code gives 0 and False, and two rows
        ' sharing a code are both changed yet still give False.
        If RecordAfectados = 1 Then
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Same lookup as BUSCAR_VALOR_DE_UM_ATRIBUTO_STRIN, returning the caller-named column as
    ''' Double.
    ''' </summary>
    Public Function buscar_valor_double_de_uma_venda23(ByVal CodigoVenda50 As String, ByVal Coluna50 As String) As Double

        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()


        Dim Comando = "SELECT " & Coluna50 &
            " FROM " & NomeDaTabela23 & " WHERE CodigoVendaServico = ?"

        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando1, CodigoVenda50)


        Dim Leitor1 As OleDbDataReader = Comando1.ExecuteReader

        Leitor1.Read()

        Dim deposito1 As Double

        ' Implicit conversion to Double; a NULL or non-numeric text in the column throws
        ' InvalidCastException.
        deposito1 = Leitor1(0)

        Conexao1.Close()
        Return deposito1

    End Function


    ''' <summary>
    ''' Copies a pro-forma into a new unconfirmed sale of this instance's table and returns the new
    ''' code. The header row is inserted first because its code is needed by every following insert;
    ''' parts and services are then copied line by line, and labour is written last.
    ''' ACTUALIZAR_CONCLUINDO_A_VENDA still has to run for the new sale to be confirmed.
    ''' </summary>
    Public Function CONVERTER_PROFORMA_PARA_NORMAL(
                                                   ByVal CodigoFacturaProforma50 As String,
                                                   ByVal IdCxIndividual50 As String,
                                                   ByVal CodigoCaixa50 As String,
                                                   ByVal Data50 As Date,
                                                   ByVal Usuario50 As String,
                                                   ByVal UsuarioMesmo50 As String,
                                                   ByVal NomeUsuario50 As String,
                                                   ByVal CodigoProjecto50 As String,
                                                   ByVal CodigoTipoDocumento50 As String) As String


        Dim ObjConversaoProforma As New VendaServicoMecanico013PROF(String_de_conexao_local80)

        Dim ObjectoVendaReal As New VendaServicoMecanico013PROF(String_de_conexao_local80)
        ' The source is read through VendaServicoMecanico013PROF, regardless of the flag this
        ' instance was built with.
        ObjectoVendaReal = ObjConversaoProforma.BUSCAR_UMA_VENDA1(CodigoFacturaProforma50)

        Dim NifCliente As String
        Dim NomeDoCliente As String
        Dim TelefoneCliente As String

        Dim TipoDeDOcumento50 As String
        Dim CAEdaActividade50 As String
        Dim CaeNata50 As String
        Dim Origem_P_ou_M_ou_I50 As String

        Dim NossoEnderecoXML50 As String
        Dim EnderecoXMLDoCliente50 As String
        Dim LocalDeEntregaDosProdutos50 As String
        Dim CodigoVendaProForma50 As String
        Dim CodigoVendaProFormaAGT50 As String

        Dim DescontoComercial50 As Boolean

        NifCliente = ObjectoVendaReal.NifCliente
        NomeDoCliente = ObjectoVendaReal.Apelido_Cliente
        TelefoneCliente = ObjectoVendaReal.TelefoneCliente
        TipoDeDOcumento50 = CodigoTipoDocumento50

        CAEdaActividade50 = ObjectoVendaReal.CaeAGT
        CaeNata50 = ObjectoVendaReal.CaeNata

        Origem_P_ou_M_ou_I50 = ObjectoVendaReal.OrigemDocumento

        NossoEnderecoXML50 = ObjectoVendaReal.EnderecoDoCliente
        EnderecoXMLDoCliente50 = ObjectoVendaReal.EnderecoDeCarga
        LocalDeEntregaDosProdutos50 = ObjectoVendaReal.EnderecoDeDescarga

        DescontoComercial50 = False

        CodigoVendaProForma50 = ObjectoVendaReal.CodigoVendaProformaMae
        CodigoVendaProFormaAGT50 = ObjectoVendaReal.CodigoVendaProformaMaeAGT

        Dim codigoVendaServicoNovaFinal As String

        ' NomeUsuario50 is passed both as the prefix argument and as the user's full name, the
        ' current year as Ano50, and CodigoTipoDocumento50 as the document type, so "PP" gives a
        ' PP code and any other type a PS code. The pro-forma's untaxed total becomes ValorVenda,
        ' its load address becomes NossoEnderecoXML50, its client address the client XML address,
        ' and its unload address the delivery place.
        codigoVendaServicoNovaFinal = Me.ADICIONAR_VENDA_INICIALIZADA(
                                                                 CodigoCaixa50, IdCxIndividual50,
                                                                 ObjectoVendaReal.Codigo_Cliente, ObjectoVendaReal.Nome_Cliente,
                                                                 ObjectoVendaReal.Valor_Total_sem_imposto, Data50, Usuario50, UsuarioMesmo50,
                                                                 ObjectoVendaReal.Codigo_Categoria, ObjectoVendaReal.ComentarioTextoZona1, ObjectoVendaReal.ComentarioTextoZona2,
                                                                 ObjectoVendaReal.ComentarioTextoZona3, NomeUsuario50, Now.Year(),
                                                             NifCliente, TelefoneCliente, TipoDeDOcumento50, NomeUsuario50, CAEdaActividade50, CaeNata50, Origem_P_ou_M_ou_I50,
                                                             ObjectoVendaReal.EnderecoDeCarga, ObjectoVendaReal.EnderecoDoCliente, ObjectoVendaReal.EnderecoDeDescarga, CodigoVendaProForma50,
                                                             CodigoVendaProFormaAGT50, CodigoProjecto50)


        Dim IdMoeda As String = "AOA"
        Dim TaxaDeCambio As Double = 1.0
        Dim FoiConfirmada As Boolean = True

        ' The detail lines are read by the pro-forma code; the new sale has no lines of its own
        ' until the loop below writes them.
        Dim ObjectoItens50 As New VendaServDetalheResumoGeral013REAL(String_de_conexao_local80, CodigoFacturaProforma50)


        Dim ListaDeItens As New List(Of VendaDeServicodMecanicosDetalheResumo00)

        ListaDeItens = ObjectoItens50.Lista_de_Itens

        ' Each part line is written under the new code through a helper built with this instance's
        ' flag, keeping its product, unit price, quantity and total discount.
        For Each Item50 In ListaDeItens
            Dim ObjectoItem As New MateriaisUsadosNaPSREAL(String_de_conexao_local80, EhProforma23)
            ObjectoItem.ADICIONAR(codigoVendaServicoNovaFinal,
                                   Item50.Codigo_Produto, Item50.Preco_Unitario, Item50.Qtd, Item50.Desconto_Total)
        Next

        Dim ObjectoServicosRealizados As New VendaServRealizadoRESUMO2REAL(String_de_conexao_local80)
        Dim ListaDeVendaServRealizado As New List(Of VendaServRealizadoRESUMO2REAL)
        ListaDeVendaServRealizado = ObjectoServicosRealizados.LISTAR(CodigoFacturaProforma50)

        For Each Item1 In ListaDeVendaServRealizado

            Dim ObjetoTabela22 As New ServicosRealizadosDeUmaPSREAL23(String_de_conexao_local80, EhProforma23)

            Dim ResultadoDoItem As String
            ' Each service line is copied field by field under the new code; the discount rate
            ' comes from the newly built helper object and not from the source line.
            ResultadoDoItem = ObjetoTabela22.ADICIONAR_NOVO_ITEM(codigoVendaServicoNovaFinal, Item1.CodigoServico, Item1.NomeProduto, Item1.PrecoUnitario,
                                                    Item1.Quantidade, Item1.TaxaDoImposto, Item1.DescontoComercialUnitario, Item1.Catacteristica1,
                                                    Item1.CMV, Item1.ImpostoDeConsumo, Data50, ObjetoTabela22.TaxaDesconto,
                                                    Item1.CodigoMotivo, Item1.NomeMotivo80, Item1.NomeUnidade, Item1.TempoGarantia, Item1.CodigoImposto,
                                                    Item1.NomeImposto, Item1.CodigoCategoriaImposto, False)
        Next

        ' Labour goes last because ADICIONAR_VENDA_INICIALIZADA writes MaoDeObra as 0; a pro-forma
        ' with 1500 of labour ends with 1500 on the new sale only after this update.
        Me.ACTUALIZAR_SO_Mao_de_obra(codigoVendaServicoNovaFinal, ObjectoVendaReal.Valor_Mao_de_Obra)

        Return codigoVendaServicoNovaFinal

    End Function

    ''' <summary>
    ''' Returns MAX(Numeracao) + 1 for one year of the named table. Table name and year are written
    ''' into the SQL text, so the name must be an exact table name.
    ''' </summary>
    Public Function BUSCAR_NOVA_NUMERACAO_DESTE_ANO(ByVal Nome_da_Tabela50 As String, ByVal Ano50 As Int32) As Integer

        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        ' MAX always returns one row, so Read succeeds; with no rows for the year that row holds
        ' NULL.
        Dim Comando As String = "SELECT MAX(Numeracao) FROM " & Nome_da_Tabela50 & " where AnoEconomico = " & CStr(Ano50) & ""

        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1

        Dim Leitor As OleDbDataReader = Comando1.ExecuteReader
        Dim Numero As Integer
        Leitor.Read()
        ' GetInt32 throws on the NULL of an empty year, or when Numeracao is not stored as a
        ' 32-bit integer, and the Catch turns either case into 0: a year with numbers up to 17
        ' gives 18, an empty year gives 1.
        Try
            Numero = Leitor.GetInt32(0)
        Catch
            Numero = 0
        End Try

        Conexao1.Close()
        Return Numero + 1

    End Function


    ''' <summary>
    ''' Same MAX + 1 rule over the whole table with no year filter, so numbers keep growing across
    ''' years; ADICIONAR_VENDA_INICIALIZADA uses it to build new codes.
    ''' </summary>
    Public Function BUSCAR_NOVA_NUMERACAO_DA_TABELA() As Integer

        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        Dim Comando = "SELECT MAX(Numeracao) FROM " & NomeDaTabela23 & ""

        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1


        Dim Leitor As OleDbDataReader = Comando1.ExecuteReader
        Dim Numero As Integer
        Leitor.Read()
        Try
            Numero = Leitor.GetInt32(0)
        Catch
            Numero = 0
        End Try

        Conexao1.Close()
        Return Numero + 1

    End Function

    ''' <summary>
    ''' Inserts an empty, unconfirmed sale and returns its code. The column list and the value list
    ''' are two parallel sequences of 74 entries, with literals written inline and 26 ? markers
    ''' bound in the order below, so a new column must be added at the same position in both. The
    ''' row starts with Confirmada False, EstadoDoDocumento 'N', VendaPadrao False, every money
    ''' column 0 except ValorVenda and ValorAindaNaoLiquidado, CodigoDoDocumentoNoSaft 'Vazio' and
    ''' CodigoMoeda 'AOA'.
    ''' </summary>
    Public Function ADICIONAR_VENDA_INICIALIZADA(
                                            ByVal CodigoCaixa50 As String, ByVal IdCaixaIndividual50 As String,
                                            ByVal CodigoCliente50 As String, ByVal Nome_Cliente50 As String, ByVal ValorDaVenda50 As Double,
                                            ByVal Data_Diario50 As Date, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal Codigo_Cat_Servico50 As String, ByVal ComentarioZona1 As String, ByVal ComentarioZona2 As String,
                                            ByVal ComentarioZona3 As String, ByVal PrefixoDaFactura50 As String, ByVal Ano50 As Integer,
                                            ByVal Nif_Cli50 As String, ByVal Telefone50 As String, ByVal IdTipoDOC50 As String, ByVal NomeCompletoDoUsuario50 As String,
                                            ByVal CAEdaActividade50 As String, ByVal CaeNata50 As String, ByVal Origem_P_ou_M_ou_I50 As String,
                                            ByVal NossoEnderecoXML50 As String, ByVal EnderecoXMLDoCliente50 As String, ByVal LocalDeEntregaDosProdutos50 As String,
                                            ByVal CodigoVendaProForma50 As String, ByVal CodigoVendaProFormaAGT50 As String, ByVal CodigoProjecto50 As String) As String

        ' The Integer result is stored as text: a table whose highest Numeracao is 41 gives "42",
        ' an empty table gives "1".
        Dim novasoma As String = BUSCAR_NOVA_NUMERACAO_DA_TABELA()
        ' The same number, passed to Torvalor.Converter with a length of 8, becomes the numeric
        ' part of the sale code.
        Dim Numero26 = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(novasoma, 8)

        Dim TipoDeAcordo As String = "IVA"
        Dim OrderReference2 As String = ""

        Dim NomeDoCliente24 As String
        Dim NifCliente24 As String


        Dim Acumulado As Double = 0
        Dim TaxaDeCambio As Double = 0

        NomeDoCliente24 = "Vazio"
        NifCliente24 = "Vazio"
        Dim Data26 As Date
        Data26 = Now.Date.Date
        ' Built from today's date and the current hour, minute and second; it is written into
        ' DataDaUltimaModificacao.
        Dim HoraHoje As String = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(CDate(Now.Date),
                                                                                                Now.Hour, Now.Minute, Now.Second)

        Dim EstadoDocumento As String = "N"
        Dim MotivoDaAlteracaoDoEstado As String = "Inicialização da venda"

        ' The type check ignores case, so "pp" also yields a PP code; every other type, including
        ' empty, yields PS.
        Dim IdFacturaCaixa As String = "PS" + Numero26
        If UCase(IdTipoDOC50) = "PP" Then
            IdFacturaCaixa = "PP" + Numero26
        End If
        Dim IdFactura As String
        ' Written into CodigoEncomenda.
        IdFactura = "0"

        Dim CodigoCategoriaServico As String = "---"

        Dim ValorAdiantado As Double = 0

        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()
        Dim MinutoAgora As Integer
        Dim HoraAgora As Integer

        HoraAgora = Now.Hour
        MinutoAgora = Now.Minute

        Dim OrderReference26 As String = "Vazio"

        Dim Comando_X1 As OleDbDataReader

        Dim Campos01 As String
        Dim CamposP1 As String
        Dim CamposP2 As String
        Dim CamposP3 As String
        Dim CamposP4 As String
        Dim CamposP5 As String
        Dim CamposP6 As String
        Dim CamposP7 As String
        Dim CamposP8 As String
        Dim CamposP9 As String
        Dim CamposP10 As String
        Dim CamposP11 As String
        Dim CamposP12 As String
        Dim CamposP13 As String
        Dim CamposP14 As String
        Dim CamposP15 As String
        Dim CamposP16 As String

        Campos01 = "Numeracao, CodigoVendaServico, CodigoCaixa, CodigoCliente, NomeCliente,"
        CamposP1 = "ValorVenda, DataRegistoDiario, PrazoEmDias, Username, ValorCliente,"
        CamposP2 = "ValorCaixa, ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
        CamposP3 = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        CamposP4 = "Hora, Minuto, MaoDeObra, CodigoCategoriaServico, EstadoDoDocumento,"
        CamposP5 = "ComentarioZona1, ComentarioZona2, ComentarioZona3, ComentarioZona4,"
        CamposP6 = "LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        CamposP7 = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador,"
        CamposP8 = "CodigoDeBarrasDaVenda, Segundo, TipoDeEmissao, ValorAindaNaoLiquidado,"
        CamposP9 = "NifDoCliente, TelefoneDoCliente, CodigoDoDocumentoNoSaft, NomeCompletoDoUtilizador,"
        CamposP10 = "MotivoDaIsencao, QuatroDigitosDoHash, DataEnvioDaMercadoria, FormasDePagamento, "
        CamposP11 = "DataDaEntrega, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente,"
        CamposP12 = "OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, AcordosXML,"
        CamposP13 = "OrderReferencesAGT, ReferencesAGT, CodigoActividadeEconomicaAGT, CaeNata, LocalDeEntregaDosprodutos,"
        CamposP14 = "EstadoDeRectificacaoPorNC, VendaPadrao, UsuarioMesmo, CodigoTipoProjecto,"
        CamposP15 = "CodigoProjecto, CodigoDaPreFactura, CodigoDaPreFacturaAGT, Aux1, Aux2, CodigoCaixaIndividual, NotificarVencimento, ValorRetencaoNaFonte"
        CamposP16 = ""

        Dim ValoresP0 As String
        Dim ValoresP1 As String
        Dim ValoresP2 As String
        Dim ValoresP3 As String
        Dim ValoresP4 As String
        Dim ValoresP5 As String
        Dim ValoresP6 As String
        Dim ValoresP7 As String
        Dim ValoresP8 As String
        Dim ValoresP9 As String
        Dim ValoresP10 As String
        Dim ValoresP11 As String
        Dim ValoresP12 As String
        Dim ValoresP13 As String
        Dim ValoresP14 As String
        Dim ValoresP15 As String
        Dim ValoresP16 As String

        ' Numeracao is written unquoted as a number and the new code as a quoted literal; the
        ' three markers that follow take CodigoCaixa, CodigoCliente and NomeCliente.
        ValoresP0 = "" & novasoma & ", '" & IdFacturaCaixa & "', ?, ?, ?,"
        ' ValorVenda and the registration date go in as quoted text, PrazoEmDias as 0, and the
        ' marker takes Username.
        ValoresP1 = "'" & CStr(ValorDaVenda50) & "', '" & CStr(Data_Diario50) & "', 0, ?, '" & CStr(Acumulado) & "',"
        ValoresP2 = "'" & CStr(Acumulado) & "', '" & CStr(Acumulado) & "', '" & CStr(Acumulado) & "', '" & CStr(Acumulado) & "', " & CStr(Ano50) & ", '" & CStr(Acumulado) & "',"
        ValoresP3 = "'" & CStr(Acumulado) & "', 0, False, '" & CStr(Acumulado) & "', '" & CStr(Acumulado) & "',"
        ' MaoDeObra starts at 0 and the marker takes the service category code.
        ValoresP4 = "" & CStr(HoraAgora) & ", " & CStr(MinutoAgora) & ", '" & CStr(Acumulado) & "', ?, 'N',"
        ' The three markers take the first three comment zones, and the fourth zone receives the
        ' "---" literal.
        ValoresP5 = "?, ?, ?, '" & CodigoCategoriaServico & "',"
        ValoresP6 = "False, False, '" & IdFactura & "',"
        ValoresP7 = "'" & CStr(ValorAdiantado) & "', '" & CStr(HoraHoje) & "','" & MotivoDaAlteracaoDoEstado & "',?,"
        ' The code is also written into CodigoDeBarrasDaVenda, the marker takes TipoDeEmissao, and
        ' ValorAindaNaoLiquidado starts at the full ValorDaVenda50.
        ValoresP8 = "'" & IdFacturaCaixa & "', " & CStr(Now.Second) & ", ?, '" & CStr(ValorDaVenda50) & "',"
        ValoresP9 = "?, ?, '" & NomeDoCliente24 & "', ?,"
        ' MotivoDaIsencao receives "IVA", QuatroDigitosDoHash an empty string and
        ' FormasDePagamento 'Vazio'; completion later overwrites all three.
        ValoresP10 = "'" & TipoDeAcordo & "', '" & OrderReference2 & "', '" & CStr(Data26) & "', '" & "Vazio" & "',"
        ValoresP11 = "'" & CStr(Data26) & "', ?, ?, ?,"
        ValoresP12 = "?, 'AOA', '" & CStr(TaxaDeCambio) & "','Vazio',"
        ValoresP13 = "'Vazio', 'Vazio', ?, ?, ?,"
        ' This fragment carries five values while its column fragment names four, so the fifth
        ' value, a marker, lands on CodigoProjecto at the head of CamposP15; only the overall
        ' order of the two lists has to agree.
        ValoresP14 = "'" & EstadoDocumento & "', " & CStr(False) & ", ?, ?, ?,"
        ValoresP15 = "?, ?, '" & OrderReference26 & "', '" & OrderReference26 & "',"
        ' The marker takes CodigoCaixaIndividual; NotificarVencimento starts False and
        ' ValorRetencaoNaFonte '0'.
        ValoresP16 = "?, False, '0'"
        Dim TodosOsCamposParaImprimir As String
        TodosOsCamposParaImprimir = Campos01 & CamposP1 & CamposP2 & CamposP3 & CamposP4 & CamposP5 & CamposP6 & CamposP7 & CamposP8 & CamposP9 & CamposP10 & CamposP11 & CamposP12 & CamposP13 & CamposP14 & CamposP15 & CamposP16
        Dim TodosOsValores As String
        TodosOsValores = ValoresP0 & ValoresP1 & ValoresP2 & ValoresP3 & ValoresP4 & ValoresP5 & ValoresP6 & ValoresP7 & ValoresP8 & ValoresP9 & ValoresP10 & ValoresP11 & ValoresP12 & ValoresP13 & ValoresP14 & ValoresP15 & ValoresP16

        Dim Comando26 As String = "INSERT INTO " & NomeDaTabela23 & " (" & TodosOsCamposParaImprimir & ") VALUES (" & TodosOsValores & ")"


        Comando1.CommandText = Comando26
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1

        ' Binding order follows the markers: caixa, client code, client name, username, category,
        ' three comment zones, username again for the modifier, document type, NIF, telephone,
        ' full user name, two addresses, client address, origin, two CAE codes, delivery place,
        ' UsuarioMesmo, project type, project, two pro-forma codes, individual cash desk.
        ADICIONAR_PARAMETRO(Comando1, CodigoCaixa50)
        ADICIONAR_PARAMETRO(Comando1, CodigoCliente50)
        ADICIONAR_PARAMETRO(Comando1, Nome_Cliente50)
        ADICIONAR_PARAMETRO(Comando1, Username50)
        ADICIONAR_PARAMETRO(Comando1, Codigo_Cat_Servico50)
        ADICIONAR_PARAMETRO(Comando1, ComentarioZona1)
        ADICIONAR_PARAMETRO(Comando1, ComentarioZona2)
        ADICIONAR_PARAMETRO(Comando1, ComentarioZona3)
        ADICIONAR_PARAMETRO(Comando1, Username50)
        ADICIONAR_PARAMETRO(Comando1, IdTipoDOC50)
        ADICIONAR_PARAMETRO(Comando1, Nif_Cli50)
        ADICIONAR_PARAMETRO(Comando1, Telefone50)
        ADICIONAR_PARAMETRO(Comando1, NomeCompletoDoUsuario50)
        ' The 14th and 15th markers both receive NossoEnderecoXML50, so EnderecoDeCargaXML and
        ' EnderecoDeDescargaXML start equal, and the client address goes to MoradaDoCliente.
        ADICIONAR_PARAMETRO(Comando1, NossoEnderecoXML50)
        ADICIONAR_PARAMETRO(Comando1, NossoEnderecoXML50)
        ADICIONAR_PARAMETRO(Comando1, EnderecoXMLDoCliente50)
        ADICIONAR_PARAMETRO(Comando1, Origem_P_ou_M_ou_I50)
        ADICIONAR_PARAMETRO(Comando1, CAEdaActividade50)
        ADICIONAR_PARAMETRO(Comando1, CaeNata50)
        ADICIONAR_PARAMETRO(Comando1, LocalDeEntregaDosProdutos50)
        ADICIONAR_PARAMETRO(Comando1, UsuarioMesmo50)
        ' Nothing becomes an empty string in ADICIONAR_PARAMETRO, so CodigoTipoProjecto starts
        ' empty until ACTUALIZAR_DADOS_DO_PROJECTO sets it.
        ADICIONAR_PARAMETRO(Comando1, Nothing)
        ADICIONAR_PARAMETRO(Comando1, CodigoProjecto50)
        ADICIONAR_PARAMETRO(Comando1, CodigoVendaProForma50)
        ADICIONAR_PARAMETRO(Comando1, CodigoVendaProFormaAGT50)
        ADICIONAR_PARAMETRO(Comando1, IdCaixaIndividual50)

        ' The returned code is the one built before the insert; a failed insert throws, so no code
        ' comes back for a row that was not written.
        Comando_X1 = Comando1.ExecuteReader
        Conexao1.Close()

        Return IdFacturaCaixa
    End Function

    ''' <summary>
    ''' Marks a pro-forma as turned into a sale by setting VendaPadrao, which removes it from what
    ''' EXISTE_UMA_VENDA_NAO_CONCLUIDA and BUSCAR_VENDA_QUE_ESTA_ABERTA consider.
    ''' </summary>
    Public Function ASSINAR_PROFORMA_EFECTIVADA(ByVal Codigo_Venda50 As String) As Boolean
        Dim Conexao1 As New OleDbConnection
        Dim Comando0 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        ' A fixed literal, so the only bound value is the sale code.
        Dim ComandoDeActualizacao As String = "VendaPadrao = True"

        Dim Comando1 As String = "UPDATE " & NomeDaTabela23 & " SET " & ComandoDeActualizacao & " WHERE CodigoVendaServico = ?"

        Dim Leitor As OleDbDataReader
        Dim RecordAfectados As Integer
        Comando0.CommandText = Comando1

        Comando0.CommandType = CommandType.Text
        Comando0.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando0, Codigo_Venda50)

        Leitor = Comando0.ExecuteReader
        RecordAfectados = Leitor.RecordsAffected

        Conexao1.Close()
        If RecordAfectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Confirms a sale with a single UPDATE carrying totals, client data, SAF-T code and hash
    ''' digits, then posts the follow-up entries. Only when exactly one row changed does it reload
    ''' the sale, record a debt for FT sales with an amount left to pay, and record the cash entry.
    ''' With zero or several rows changed it returns False and posts nothing.
    ''' </summary>
    Public Function ACTUALIZAR_CONCLUINDO_A_VENDA(Venda50 As FinalizacaoDeVenda,
                                                  Codigo_do_no_saft50 As String,
                                                  Quatro_digitos_da_Assinatura50 As String) As Boolean

        ' Only the type "FR" turns due-date notification off: "FT" gives True, "FR" gives False.
        Dim NotificarVencimento50 As Boolean = Venda50.CodigoTipoDoc <> "FR"

        Dim DataHoraModificacao81 As String = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(CDate(Now.Date), Now.Hour, Now.Minute, Now.Second)

        Dim UsernameDoModificador As String = Venda50.Username
        Dim MotivoDaAlteracaoDoEstado As String = "Finalização da venda"
        Dim MotivoDaIsencao81 As String = "Nenhum"
        Dim Hora81 As Int32 = Now.Hour
        Dim Minuto81 As Integer = Now.Minute
        Dim Segundo81 As Int32 = Now.Second

        Dim Conexao1 As New OleDbConnection
        Dim Comando0 As New OleDbCommand
        Dim OrigemDocumento50 As String = "P"

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        Dim TodosOsCampos22 As String
        Dim Campos22Parte01, Campos22parte02, Campos22parte03, Campos22parte04, Campos22parte05, Campos22parte06, Campos22parte07, Campos22parte08,
            Campos22parte09, Campos22parte10, Campos22parte11, Campos22parte12, Campos22parte13 As String

        ' Money values are concatenated as quoted text, while the client code and name are bound
        ' as the first two markers.
        Campos22Parte01 = "CodigoCliente = ?, NomeCliente = ?, " &
                 "ValorVenda = '" & Venda50.TotalBrutoSemDescontoComercial & "', PrazoEmDias = " & Venda50.PrazoEmDias & ","

        Campos22parte02 = "ValorCliente = '" & Venda50.ValorCliente & "', ValorCaixa = '" & Venda50.ValorCaixa & "',"

        Campos22parte03 = "ValorBanco = '" & Venda50.ValorBanco & "', " &
            "DescontoComercial = '" & Venda50.TotalDescontoComercial & "', " &
         "DescontoFinanceiro = '" & Venda50.TotalDescontoFinanceiro & "', " &
         "ValorLiquidoEntregue = '" & Venda50.ValorEntregue & "',"

        Campos22parte04 = "TaxaJuros = '" & Venda50.TaxaJuros & "', NumeroDePrestacoes = " & Venda50.NumeroPrestacoes & ","

        ' The sale's total IVA is stored in the ImpostoDeConsumo column.
        Campos22parte05 = "Confirmada = True, ImpostoDeConsumo = '" & Venda50.TotalIVA & "', "

        ' Hour and minute come from the sale's own date and time, while the second (set below)
        ' comes from the clock at the moment of completion.
        Campos22parte06 = "Hora = " & Venda50.DataHoraVenda.Hour & ", " &
      "Minuto = " & Venda50.DataHoraVenda.Minute & ", " &
      "DataDaUltimaModificacao = '" & DataHoraModificacao81 & "'" & ","

        Campos22parte07 = "MotivoDaAlteracaoDoEstado = '" & MotivoDaAlteracaoDoEstado & "', " &
   "UsernameDoModificador = ?,"

        ' ValorAindaNaoLiquidado is reset to ValorCliente, the amount still owed, which
        ' DIMINUIR_VALOR_RESIDUAL then lowers as payments arrive.
        Campos22parte08 = "Segundo = " & Segundo81 & ", TipoDeEmissao = ?, " &
       "ValorAindaNaoLiquidado = '" & CStr(Venda50.ValorCliente) & "',"

        Campos22parte09 = "NifDoCliente = ?, TelefoneDoCliente = ?,"

        Campos22parte10 = "CodigoDoDocumentoNoSaft = ?, " &
         "MotivoDaIsencao = '" & MotivoDaIsencao81 & "',"

        Campos22parte11 = "QuatroDigitosDoHash = ?, " &
         "DataEnvioDaMercadoria = '" & Venda50.DataDataEntrega & "', "

        Campos22parte12 = "DataDaEntrega = '" & Venda50.DataDataEntrega & "', FormasDePagamento = ?" & ","

        Campos22parte13 = "EnderecoDeDescargaXML = ?, " &
         "MoradaDoCliente = ?,"

        TodosOsCampos22 = Campos22Parte01 &
                            Campos22parte02 &
                            Campos22parte03 &
                            Campos22parte04 &
                            Campos22parte05 &
                            Campos22parte06 &
                            Campos22parte07 &
                            Campos22parte08 &
                            Campos22parte09 &
                            Campos22parte10 &
                            Campos22parte11 &
                            Campos22parte12 &
                            Campos22parte13

        Dim Campos22Parte14, Campos22parte15, Campos22parte16, Campos22parte17 As String



        ' The origin is always written as 'P', whatever the sale carried before.
        Campos22parte14 = " OrigemDoDocumento = '" & OrigemDocumento50 & "', " &
             "CodigoMoeda = ?, " &
             "TaxaDeCambio = ?,"

        Campos22parte15 = " OrderReferencesAGT = ?, " &
         "ReferencesAGT = ?,"


        ' CStr of the Boolean writes True or False as bare text into the SQL.
        Campos22parte16 = "CodigoActividadeEconomicaAGT = ?, " &
            "LocalDeEntregaDosprodutos = ?, NotificarVencimento = " & CStr(NotificarVencimento50) & ","

        Campos22parte17 = "ValorRetencaoNaFonte = '" & CStr(Venda50.TotalRetencaoNaFonte) & "'"

        ' The first group ends with a comma and the second starts with a space, so the two join
        ' into one valid SET list.
        TodosOsCampos22 = TodosOsCampos22 & Campos22parte14 &
                            Campos22parte15 &
                            Campos22parte16 &
                            Campos22parte17

        Dim Comando As String = "UPDATE " & NomeDaTabela23 & " SET " & TodosOsCampos22 & " WHERE CodigoVendaServico = ?"


        Dim Leitor As OleDbDataReader
        Dim RecordAfectados As Integer
        Comando0.CommandText = Comando
        Comando0.CommandType = CommandType.Text
        Comando0.Connection = Conexao1

        ' Eighteen markers in text order: client code, client name, modifier, document type, NIF,
        ' telephone, SAF-T code, hash digits, payment forms, unload address, client address,
        ' currency, exchange rate, two reference fields, CAE, delivery place, and finally the sale
        ' code of the WHERE clause.
        ADICIONAR_PARAMETRO(Comando0, Venda50.CodigoCliente)
        ADICIONAR_PARAMETRO(Comando0, Venda50.NomeCliente)
        ADICIONAR_PARAMETRO(Comando0, UsernameDoModificador)
        ADICIONAR_PARAMETRO(Comando0, Venda50.CodigoTipoDoc)
        ADICIONAR_PARAMETRO(Comando0, Venda50.NIF)
        ADICIONAR_PARAMETRO(Comando0, Venda50.TelefoneCliente)
        ADICIONAR_PARAMETRO(Comando0, Codigo_do_no_saft50)
        ADICIONAR_PARAMETRO(Comando0, Quatro_digitos_da_Assinatura50)
        ADICIONAR_PARAMETRO(Comando0, CStr(Venda50.FormasDePagamentoAgtXML))
        ADICIONAR_PARAMETRO(Comando0, Venda50.EnderecoDescargaXML)
        ADICIONAR_PARAMETRO(Comando0, Venda50.MoradaDoClienteXML80)
        ADICIONAR_PARAMETRO(Comando0, Venda50.CodigoMoeda50)
        ADICIONAR_PARAMETRO(Comando0, Venda50.TaxaCambio50)
        ADICIONAR_PARAMETRO(Comando0, Venda50.OrderReferencesXML50)
        ADICIONAR_PARAMETRO(Comando0, Venda50.ReferencesXML50)
        ADICIONAR_PARAMETRO(Comando0, Venda50.CaeAGT)
        ADICIONAR_PARAMETRO(Comando0, Venda50.LocalDeEntregaDosProdutosJalnevan80)
        ADICIONAR_PARAMETRO(Comando0, Venda50.CodigoVenda)

        Leitor = Comando0.ExecuteReader
        RecordAfectados = Leitor.RecordsAffected

        ' These helpers only hold the connection string; each opens its own connection later,
        ' after this one is closed.
        Dim ObjectoVenda = New VendaServicoMecanico013REAL23(String_de_conexao_local80, EhProforma23)
        Dim ObjectoKilapi As New KilapiDado(String_de_conexao_local80)
        Dim ObjectoGasto As New Gastos(String_de_conexao_local80)

        Conexao1.Close()
        If RecordAfectados = 1 Then

            Dim VendaCreditoAPrazo50 As Boolean

            Dim VendaDetalhada41 As New VendaServicoMecanico013REAL23(String_de_conexao_local80, EhProforma23)
            ' The reload runs after the UPDATE has been applied and needs a client row in
            ' tb01Clientes; without one it throws while the sale is already confirmed.
            VendaDetalhada41 = ObjectoVenda.BUSCAR_UMA_VENDA_DE_SERVICO23(Venda50.CodigoVenda)

            ' Coloco o valor existente da acumulação 'Krisa' no Credito.
            Dim DescricaoKrisa As String = "Prestação de servíço (Factura Nº " & Venda50.CodigoVenda & ")"
            Dim PrefixoTipoDoc41 As String = "PS"
            Dim CodigoTrasacao41 As String = Venda50.CodigoVenda
            Dim Codigo_cliente41 As String = VendaDetalhada41.Codigo_Cliente
            Dim Dataemissao41 As Date = Now.Date.Date
            ' Issue date is today, not the sale date, and the due date is today plus PrazoEmDias:
            ' 30 gives thirty days from today, 0 gives today.
            Dim DataVencimento41 As Date = Now.Date.Date.AddDays(Venda50.PrazoEmDias)

            ' A debt is recorded only for FT documents with something left to pay: FT with
            ' ValorCliente 4000 records one, FT fully paid or any FR records none.
            VendaCreditoAPrazo50 = ((Venda50.CodigoTipoDoc = "FT") And (Venda50.ValorCliente > 0))

            If (VendaCreditoAPrazo50 = True) Then
                ' The debt carries the amount still owed, the interest rate and term, the SAF-T
                ' code, the year of the sale date and the withholding total.
                ObjectoKilapi.ADICIONAR(Venda50.CodigocaixaIndividual, DescricaoKrisa,
                                       PrefixoTipoDoc41, Codigo_cliente41, Venda50.ValorCliente, Venda50.TaxaJuros, Venda50.PrazoEmDias,
                                       Dataemissao41, DataVencimento41,
                                       CodigoTrasacao41, Codigo_do_no_saft50, Venda50.DataVenda.Year, Venda50.Username,
                                       Venda50.Username, Venda50.TotalRetencaoNaFonte)
            End If


            ' The flag is fixed to True, so the cash entry below is posted after every successful
            ' update.
            Dim EntraNofinanceiro As Boolean = True

            If EntraNofinanceiro = True Then

                Dim CodigoCaixaDestino As String = "0"

                ' The recorded receipt is what came in through cash and bank: caixa 6000 plus
                ' banco 4000 gives 10000, with the split also passed separately.
                Dim ValorTotal As Double = CDbl(Venda50.ValorCaixa) + CDbl(Venda50.ValorBanco)

                Dim Observacao As String = "Prestação de servíço de mecânicos"

                Dim TipoDocumento As String = "PS"
                Dim DescricaoParaDevolucao As String = "Receita"
                Dim DevolverCompraCredito As Boolean = False
                Dim DevolverTitulo As String = "0"


                ' Destination cash desk "0", type "PS" and description "Receita" are fixed for
                ' every service sale.
                ObjectoGasto.ADICIONAR(Venda50.CodigocaixaGeral, Venda50.CodigocaixaIndividual, CodigoCaixaDestino, Venda50.CodigoVenda, ValorTotal,
                                         Dataemissao41, UsernameDoModificador, Venda50.ValorBanco, Venda50.ValorCaixa, Observacao, TipoDocumento,
                                         DescricaoParaDevolucao, False, DevolverCompraCredito, DevolverTitulo)


            End If

            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Sets the project type and project of one sale; True only when exactly one row changed.
    ''' </summary>
    Public Function ACTUALIZAR_DADOS_DO_PROJECTO(ByVal Codigo_Venda50 As String, ByVal CodigoTipoProjecto50 As String, ByVal CodigoProjecto50 As String) As Boolean
        Dim Conexao1 As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()


        Dim ComandoDeActualizacao As String = "CodigoTipoProjecto = ?, " &
                                                "CodigoProjecto = ?"


        Dim Comando1 As String = "UPDATE " & NomeDaTabela23 & " SET " & ComandoDeActualizacao &
             " WHERE CodigoVendaServico = ?"

        Dim Leitor As OleDbDataReader
        Dim RecordAfectados As Integer

        Comando.CommandText = Comando1
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao1
        ' Bound in text order: project type, project, then the sale code of the WHERE clause.
        ADICIONAR_PARAMETRO(Comando, CodigoTipoProjecto50)
        ADICIONAR_PARAMETRO(Comando, CodigoProjecto50)
        ADICIONAR_PARAMETRO(Comando, Codigo_Venda50)

        Leitor = Comando.ExecuteReader
        RecordAfectados = Leitor.RecordsAffected

        Conexao1.Close()
        If RecordAfectados = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Writes only DescontoFinanceiro; the amount goes into the SQL text as quoted text and only
    ''' the sale code is bound.
    ''' </summary>
    Public Function ACTUALIZAR_SO_O_DESCONTO(ByVal Codigo_Venda50 As String, ByVal Desconto50 As Double) As Boolean
        Dim Conexao1 As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        ' The discount is written as given; ValorVenda is left as it was.
        Dim ComandoDeActualizacao As String = "DescontoFinanceiro = '" & Desconto50 & "'"

        Dim Comando1 As String = "UPDATE " & NomeDaTabela23 & " SET " & ComandoDeActualizacao &
            " WHERE CodigoVendaServico = ?"

        Dim Leitor As OleDbDataReader
        Dim RecordAfectados As Integer
        Comando.CommandText = Comando1
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando, Codigo_Venda50)
        Leitor = Comando.ExecuteReader
        RecordAfectados = Leitor.RecordsAffected
        Conexao1.Close()
        If RecordAfectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Lowers the amount still owed by a payment, inside one UPDATE so the database reads and
    ''' writes the column in the same statement.
    ''' </summary>
    Public Function DIMINUIR_VALOR_RESIDUAL(ByVal Codigo_Venda_Sige50 As String, ByVal Valor_pago_agora50 As Double) As Boolean

        Dim Conexao1 As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        ' The column is reduced by the payment: 10000 owed less 2500 paid leaves 7500; the
        ' statement has no lower limit, so 12000 paid against 10000 leaves -2000.
        Dim ComandoDeActualizacao As String = "ValorAindaNaoLiquidado = ValorAindaNaoLiquidado - '" & Valor_pago_agora50 & "'"
        Dim Comando1 As String = "UPDATE " & NomeDaTabela23 & " SET " & ComandoDeActualizacao &
            " WHERE CodigoVendaServico = ?"

        Dim Leitor As OleDbDataReader
        Dim RecordAfectados As Integer
        Comando.CommandText = Comando1
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando, Codigo_Venda_Sige50)
        Leitor = Comando.ExecuteReader
        RecordAfectados = Leitor.RecordsAffected
        Conexao1.Close()

        If RecordAfectados = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Sets sale value, labour and financial discount together in one statement; True only when
    ''' exactly one row changed.
    ''' </summary>
    Public Function ACTUALIZAR_SO_VALOR_DA_VENDA_desconto_e_Mao_de_obra(ByVal Codigo_Venda50 As String,
                                                                        ByVal Novo_Valor_da_venda50 As Double,
                                                                        ByVal Mao_de_obra50 As Double, ByVal Desconto50 As Double) As Boolean


        Dim Conexao1 As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        ' Once ValorVenda is set to anything but 0, EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA no
        ' longer deletes the row.
        Dim ComandoDeActualizacao As String = "ValorVenda = '" & Novo_Valor_da_venda50 & "', MaoDeObra = '" & Mao_de_obra50 & "', DescontoFinanceiro = '" & Desconto50 & "'"

        Dim Comando1 As String = "UPDATE " & NomeDaTabela23 & " SET " & ComandoDeActualizacao &
                   " WHERE CodigoVendaServico = ?"

        Dim Leitor As OleDbDataReader
        Dim RecordAfectados As Integer
        Comando.CommandText = Comando1
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando, Codigo_Venda50)
        Leitor = Comando.ExecuteReader
        RecordAfectados = Leitor.RecordsAffected
        Conexao1.Close()
        If RecordAfectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Writes only MaoDeObra; CONVERTER_PROFORMA_PARA_NORMAL uses it to carry the pro-forma's
    ''' labour onto the new sale, since the insert starts it at 0.
    ''' </summary>
    Public Function ACTUALIZAR_SO_Mao_de_obra(ByVal Codigo_Venda50 As String,
                                              ByVal Mao_de_obra50 As Double) As Boolean

        Dim Conexao1 As New OleDbConnection
        Dim Comando As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        Dim ComandoDeActualizacao As String = "MaoDeObra = '" & Mao_de_obra50 & "'"
        Dim Comando1 As String = "UPDATE " & NomeDaTabela23 & " SET " & ComandoDeActualizacao &
                       " WHERE CodigoVendaServico = ?"

        Dim Leitor As OleDbDataReader
        Dim RecordAfectados As Integer
        Comando.CommandText = Comando1
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando, Codigo_Venda50)
        Leitor = Comando.ExecuteReader
        RecordAfectados = Leitor.RecordsAffected
        Conexao1.Close()
        If RecordAfectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes a sale only while its ValorVenda is still 0, as left by an insertion with a zero
    ''' value; True only when exactly one row went.
    ''' </summary>
    Public Function EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(ByVal Codigo_Venda50 As String) As Boolean
        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        ' A sale already priced through ACTUALIZAR_SO_VALOR_DA_VENDA_desconto_e_Mao_de_obra
        ' matches nothing, so it stays in place and the method returns False.
        Comando1.CommandText = "DELETE FROM " & NomeDaTabela23 & " WHERE CodigoVendaServico = ? and ValorVenda = 0"
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando1, Codigo_Venda50)

        Dim Comando_X1 As OleDbDataReader = Comando1.ExecuteReader
        Dim RecordAfectados As Integer = Comando_X1.RecordsAffected


        Conexao1.Close()
        If RecordAfectados = 1 Then
            ' Its lines go with it, or the next sale, given the same code, would take them up.
            Call New ServicosRealizadosDeUmaPSREAL23(String_de_conexao_local80, EhProforma23).EXCLUIR_TODOS_ITENS(Codigo_Venda50)
            Return True
        Else
            Return False
        End If

    End Function


    ''' <summary>
    ''' Lists the sales registered between two dates, joined with the client register and the
    ''' service categories. Rows whose client code or category code has no match in those tables are
    ''' left out, so a sale still carrying the "---" category appears only if that code exists in
    ''' tb07CategoriaServicos.
    ''' </summary>
    Public Function LISTAR_VENDAS_DE_UM_PERIODO(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date) As List(Of VendaServicoMecanico013REAL23)

        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        Dim Campos1 As String
        Dim Campos2 As String
        Dim Campos3 As String
        Dim Campos4 As String
        Dim TodosOsCampos As String

        Campos1 = "VS.Numeracao, VS.CodigoVendaServico, VS.CodigoCliente, VS.NomeCliente, VS.ValorVenda,"
        Campos2 = " VS.DescontoFinanceiro, VS.ValorLiquidoEntregue, VS.UsuarioMesmo, VS.ValorCliente, VS.ValorCaixa,"
        Campos3 = " VS.ValorBanco, VS.MaoDeObra, VS.ComentarioZona1, VS.ComentarioZona2, VS.ComentarioZona3, VS.TipoDeEmissao, ValorAindaNaoLiquidado, VS.CodigoDoDocumentoNoSaft,"
        Campos4 = "C.Designacao, VS.CodigoCategoriaServico, F.Designacao"

        TodosOsCampos = Campos1 & Campos2 & Campos3 & Campos4

        ' Both dates go into the SQL as text through CStr and are parsed back with CDATE; BETWEEN
        ' includes both ends of the range.
        Dim Comando As String = "SELECT " & TodosOsCampos &
                            " FROM " & NomeDaTabela23 & " as VS, tb01Clientes as C, tb07CategoriaServicos as F WHERE C.CodigoCliente = VS.CodigoCliente and VS.CodigoCategoriaServico = F.CodigoCategoriaServico and CDATE(VS.DataRegistoDiario) BETWEEN CDATE('" & CStr(Data_Inicio50) & "') AND CDATE('" & CStr(Data_Fim50) & "')"

        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1

        Dim Leitor As OleDbDataReader = Comando1.ExecuteReader

        Dim ListaDeVenda As New List(Of VendaServicoMecanico013REAL23)

        Dim Peixe As VendaServicoMecanico013REAL23
        Dim iva, Total As Double
        Dim NomeDoCliente As String
        While Leitor.Read
            Peixe = New VendaServicoMecanico013REAL23(String_de_conexao_local80, EhProforma23)
            ' The typed getters need each column's stored type to match exactly; an Int32, String
            ' or Double getter on any other type throws InvalidCastException.
            Peixe.Numero_venda = Leitor.GetInt32(0)
            Peixe.Codigo_Venda = Leitor.GetString(1)
            Peixe.Codigo_Cliente = Leitor.GetString(2)
            NomeDoCliente = Leitor.GetString(3)
            Peixe.Nome_Cliente = NomeDoCliente

            ' ValorVenda goes into the total with tax and DescontoFinanceiro into
            ' DescontoComercial; ValorVenda 10000 with a discount of 500 gives a net value of
            ' 9500.
            Peixe.Valor_Total_Com_imposto = Leitor.GetDouble(4)
            Peixe.DescontoComercial = Leitor.GetDouble(5)
            Peixe.Valor_Liquido = Peixe.Valor_Total_Com_imposto - Peixe.DescontoComercial
            Peixe.Valor_Entregue = Leitor.GetDouble(6)
            ' The column read here is UsuarioMesmo, not Username.
            Peixe.Username = Leitor.GetString(7)
            Peixe.ValorAPrazo = Leitor.GetDouble(8)
            ' Despite their names, these locals hold ValorCaixa and ValorBanco; Valor_JaLiquidado
            ' is their sum.
            Total = Leitor.GetDouble(9)
            iva = Leitor.GetDouble(10)

            Peixe.Valor_Mao_de_Obra = Leitor.GetDouble(11)
            Peixe.ComentarioTextoZona1 = Leitor(12)
            Peixe.ComentarioTextoZona2 = Leitor(13)
            Peixe.ComentarioTextoZona3 = Leitor(14)
            Peixe.Tipo_de_documento = Leitor(15)
            Peixe.Valor_Residual = Leitor(16)

            Peixe.NumeroDaFacturaAGT = Leitor(17)
            ' Replaces the name just taken from the sale row with the upper-cased designation from
            ' tb01Clientes.
            Peixe.Nome_Cliente = UCase(Leitor.GetString(18))
            Peixe.Codigo_Categoria = Leitor.GetString(19)
            Peixe.Nome_Categoria = Leitor.GetString(20)

            Peixe.Valor_JaLiquidado = Total + iva
            Peixe.Valor_Troco = Peixe.Valor_Entregue - Peixe.Valor_Liquido

            Dim ObjectoExtenso As New Torvalor.NumeroPorExtenso
            ' Here the text comes from the net value after discount: 9500 in the example above.
            Peixe.Valor_Liquido_Extenso = ObjectoExtenso.CONVERTER_PARA_EXTENSO_AOA(Peixe.Valor_Liquido)

            ListaDeVenda.Add(Peixe)
        End While

        Conexao1.Close()
        Return ListaDeVenda
    End Function


    ''' <summary>
    ''' Same MAX + 1 per year as BUSCAR_NOVA_NUMERACAO_DESTE_ANO, applied to this instance's table:
    ''' a year with numbers up to 17 gives 18, an empty year gives 1.
    ''' </summary>
    Public Function BUSCA_NUMERO_DA_FACTURA_DESTE_ANO(ByVal Ano_Economico50 As Int32) As Integer

        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        Dim Comando = "SELECT MAX(Numeracao) FROM " & NomeDaTabela23 & " WHERE AnoEconomico = " & Ano_Economico50 & ""
        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1

        Dim Leitor As OleDbDataReader = Comando1.ExecuteReader

        Dim Numero As Integer

        Leitor.Read()
        Try
            Numero = Leitor.GetInt32(0)
        Catch
            Numero = 0
        End Try

        Conexao1.Close()
        Return Numero + 1

    End Function

    ''' <summary>
    ''' Returns the NomeCliente stored on the sale row, the value the loaders put in
    ''' Apelido_Cliente, not the designation from the client register.
    ''' </summary>
    Public Function BUSCA_NOME_APELIDO_DO_CLIENTE_DE_UMA_VENDA(ByVal Codigo_Venda50 As String) As String
        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        Dim Comando = "SELECT NomeCliente FROM " & NomeDaTabela23 & " WHERE CodigoVendaServico = ?"
        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando1, Codigo_Venda50)

        Dim Leitor As OleDbDataReader = Comando1.ExecuteReader
        Leitor.Read()

        Dim Nome As String
        Nome = Leitor.GetString(0)

        Conexao1.Close()
        Return Nome

    End Function


    ''' <summary>
    ''' Returns the code of the first sale linked to the project; with several there is no ORDER BY
    ''' to decide which.
    ''' </summary>
    Public Function BUSCAR_CODIGO_VENDA_POR_CODIGO_PROJECTO(ByVal CodigoProjecto50 As String) As String


        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        Dim Comando = "SELECT CodigoVendaServico FROM " & NomeDaTabela23 & " WHERE CodigoProjecto = ?"
        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando1, CodigoProjecto50)

        Dim Leitor As OleDbDataReader = Comando1.ExecuteReader
        ' With no sale for the project, Read finds nothing and GetString below throws.
        Leitor.Read()

        Dim CodigoVenda As String
        CodigoVenda = Leitor.GetString(0)

        Conexao1.Close()
        Return CodigoVenda

    End Function

    ''' <summary>
    ''' Returns ValorLiquidoEntregue as text through CStr; an unknown code throws at GetDouble.
    ''' </summary>
    Public Function BUSCA_VALOR_ENTREGUE_NA_NA_VENDA(ByVal Codigo_Venda50 As String) As String

        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        Dim Comando = "SELECT ValorLiquidoEntregue FROM " & NomeDaTabela23 & " WHERE CodigoVendaServico = ?"
        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando1, Codigo_Venda50)

        Dim Leitor As OleDbDataReader = Comando1.ExecuteReader

        Dim Valor_Entregue As Double

        Leitor.Read()
        Valor_Entregue = Leitor.GetDouble(0)

        Conexao1.Close()
        Return CStr(Valor_Entregue)

    End Function

    ''' <summary>
    ''' Confirmada is False from insertion and becomes True in ACTUALIZAR_CONCLUINDO_A_VENDA.
    ''' </summary>
    Public Function ESTA_CONFIRMADA12(ByVal Codigo_Venda50 As String) As Boolean

        Dim Conexao1 As New OleDbConnection
        Dim Resultado As Boolean

        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        Dim Comando = "SELECT Confirmada FROM " & NomeDaTabela23 & " WHERE CodigoVendaServico = ?"
        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando1, Codigo_Venda50)

        Dim Leitor As OleDbDataReader = Comando1.ExecuteReader

        Leitor.Read()

        Resultado = Leitor(0)
        Conexao1.Close()
        Return Resultado
    End Function

    ''' <summary>
    ''' Returns MaoDeObra as written by the insert (0) or by the labour updates; an unknown code
    ''' throws at GetDouble.
    ''' </summary>
    Public Function BUSCA_VALOR_da_mao_de_obra(ByVal Codigo_Venda50 As String) As Double

        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        Dim Comando = "SELECT MaoDeObra FROM " & NomeDaTabela23 & " WHERE CodigoVendaServico = ?"
        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando1, Codigo_Venda50)

        Dim Leitor As OleDbDataReader = Comando1.ExecuteReader

        Dim MaoDeObra As Double

        Leitor.Read()
        MaoDeObra = Leitor.GetDouble(0)

        Conexao1.Close()
        Return MaoDeObra

    End Function

    ''' <summary>
    ''' The state is 'N' from insertion and becomes 'A' through
    ''' ASSINALAR_O_ANULAMENTO_DE_VENDA_CHECKANDO_A, so only the latter gives True.
    ''' </summary>
    Public Function ESTA_VENDA_FOI_ANULADA(ByVal CodigoVendaServico50 As String) As Boolean

        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        Dim Criterio As String = " WHERE CodigoVendaServico = ?"

        Dim Comando As String = "SELECT " & "EstadoDoDocumento" &
                       " FROM " & NomeDaTabela23 & "" & Criterio & ""

        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando1, CodigoVendaServico50)

        Dim LeitorVeiculo As OleDbDataReader = Comando1.ExecuteReader

        LeitorVeiculo.Read()
        Dim Estado As String
        Estado = LeitorVeiculo(0)

        Conexao1.Close()
        Return Estado = "A"  ' ESTADO ANULADO
    End Function

    ''' <summary>
    ''' Counts the sales whose CodigoCaixa, written at insertion from CodigoCaixa50, equals the
    ''' given code.
    ''' </summary>
    Public Function QUANTOS_SERVICOS_FORAM_VENDIDOS_NESTA_CAIXA(ByVal Codigo_Caixa50 As String) As Integer

        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        Dim Comando = "SELECT COUNT(CodigoVendaServico) FROM " & NomeDaTabela23 & " WHERE CodigoCaixa = ?"
        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando1, Codigo_Caixa50)

        Dim Leitor As OleDbDataReader = Comando1.ExecuteReader

        Dim Numero As Integer

        Leitor.Read()
        Numero = Leitor.GetInt32(0)

        Conexao1.Close()
        Return Numero

    End Function

    ''' <summary>
    ''' The Boolean comparison is converted to the declared Integer, so callers receive -1 when the
    ''' code exists and 0 when it does not.
    ''' </summary>
    Public Function ESTE_SERVICO_EXISTE(ByVal IdServico50 As String) As Integer

        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        Dim Comando = "SELECT COUNT(CodigoVendaServico) FROM " & NomeDaTabela23 & " WHERE CodigoVendaServico = ?"

        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando1, IdServico50)

        Dim Leitor As OleDbDataReader = Comando1.ExecuteReader

        Dim Numero As Integer

        Leitor.Read()
        Numero = Leitor.GetInt32(0)

        Conexao1.Close()
        ' COUNT always returns one row, so an unknown code gives 0 and not an exception.
        Return (Numero > 0)

    End Function

    ''' <summary>
    ''' Same conversion as ESTE_SERVICO_EXISTE: -1 when at least one sale carries the project code,
    ''' 0 otherwise.
    ''' </summary>
    Public Function EXISTE_UMA_FACTURA_DESTE_PROJECTO(ByVal IdProjecto50 As String) As Integer

        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()


        Dim Criterio As String = " WHERE CodigoProjecto = ?"
        Dim Comando As String = "SELECT COUNT(CodigoVendaServico) FROM " & NomeDaTabela23 & "" & Criterio & ""
        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando1, IdProjecto50)

        Dim Leitor As OleDbDataReader = Comando1.ExecuteReader

        Dim Numero As Integer

        Leitor.Read()
        Numero = Leitor(0)

        Conexao1.Close()
        Return (Numero > 0)

    End Function


    ''' <summary>
    ''' Same result as BUSCAR_CODIGO_VENDA_POR_CODIGO_PROJECTO, read through an implicit conversion
    ''' instead of GetString; no match throws.
    ''' </summary>
    Public Function BUSCAR_CODIGO_VENDA_SERVICO_DESTE_PROJECTO(ByVal IdProjecto50 As String) As String

        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        Dim Criterio As String = " WHERE CodigoProjecto = ?"
        Dim Comando As String = "SELECT CodigoVendaServico FROM " & NomeDaTabela23 & "" & Criterio & ""
        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando1, IdProjecto50)

        Dim Leitor As OleDbDataReader = Comando1.ExecuteReader
        Dim Numero As String
        Leitor.Read()
        Numero = Leitor(0)
        Conexao1.Close()

        Return Numero

    End Function

    ''' <summary>
    ''' Returns the TipoDeEmissao of the first sale linked to the project; no match throws.
    ''' </summary>
    Public Function BUSCAR_CODIGO_TIOPO_DOCUMENTO_DESTE_PROJECTO(ByVal IdProjecto50 As String) As String

        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        Dim Criterio As String = " WHERE CodigoProjecto = ?"
        Dim Comando As String = "SELECT TipoDeEmissao FROM " & NomeDaTabela23 & "" & Criterio & ""
        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando1, IdProjecto50)

        Dim Leitor As OleDbDataReader = Comando1.ExecuteReader
        Dim Numero As String
        Leitor.Read()
        Numero = Leitor(0)
        Conexao1.Close()

        Return Numero
    End Function

    ''' <summary>
    ''' Unconfirmed rows are those inserted by ADICIONAR_VENDA_INICIALIZADA and not yet completed by
    ''' ACTUALIZAR_CONCLUINDO_A_VENDA. Neither a service project's own pro-forma (FP, inserted
    ''' unconfirmed by VendaServicoMecanico013PROF for the project's whole life) nor a pro-forma
    ''' already turned into an invoice (VendaPadrao, set by ASSINAR_PROFORMA_EFECTIVADA) is a sale
    ''' left open on a screen.
    ''' </summary>
    Public Function EXISTE_UMA_VENDA_NAO_CONCLUIDA() As Boolean

        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        Dim Criterio As String = " WHERE Confirmada = False AND VendaPadrao = False AND TipoDeEmissao <> ?"
        Dim Comando As String = "SELECT COUNT(CodigoVendaServico) FROM " & NomeDaTabela23 & "" & Criterio & ""
        Comando1.CommandText = Comando
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando1, "FP")

        Dim Leitor As OleDbDataReader = Comando1.ExecuteReader

        Dim Numero As Integer

        Leitor.Read()
        ' COUNT always yields one row, so with no open sales Read succeeds and 0 gives False.
        Numero = Leitor.GetInt32(0)
        Conexao1.Close()
        Return (Numero > 0)

    End Function

    ''' <summary>
    ''' Marks one sale as cancelled and stores the reason, without checking its current state;
    ''' repeating it on a sale already cancelled rewrites the reason and returns True.
    ''' </summary>
    Public Function ASSINALAR_O_ANULAMENTO_DE_VENDA_CHECKANDO_A(ByVal Codigo_Venda_Servico50 As String, ByVal Motivo50 As String) As Boolean
        Dim Conexao1 As New OleDbConnection
        Dim Comando1 As New OleDbCommand

        Conexao1.ConnectionString = String_de_conexao_local80
        Conexao1.Open()

        ' The state literal 'A' is what ESTA_VENDA_FOI_ANULADA tests for.
        Dim ComandoDeActualizacao As String = "EstadoDoDocumento = 'A', MotivoDaAlteracaoDoEstado = ?"

        Dim Comando2 As String = "UPDATE " & NomeDaTabela23 & " SET " & ComandoDeActualizacao & " WHERE CodigoVendaServico = ?"
        Dim Leitor As OleDbDataReader
        Dim RecordAfectados As Integer
        Comando1.CommandText = Comando2
        Comando1.CommandType = CommandType.Text
        Comando1.Connection = Conexao1
        ADICIONAR_PARAMETRO(Comando1, Motivo50)
        ADICIONAR_PARAMETRO(Comando1, Codigo_Venda_Servico50)

        Leitor = Comando1.ExecuteReader
        RecordAfectados = Leitor.RecordsAffected

        Conexao1.Close()
        If RecordAfectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Cancels a sale in three steps: the row is marked 'A', any debt of a normal FT invoice is
    ''' cancelled, and then the SAF-T record is cancelled as pro-forma or as sale according to the
    ''' instance's flag. True only when both of the first two steps report success.
    ''' </summary>
    Public Function ANULAR_COMPLETAMENTE_A_VENDA(
                                                 ByVal Codigo_Venda50 As String,
                                                 ByVal CodigoAGT50 As String,
                                                 ByVal Motivo50 As String,
                                                 ByVal Username50 As String,
                                                 ByVal IdTipoDocumento50 As String) As Boolean

        Dim ObjectoVendaDeServicoMecanico As New VendaServicoMecanico013REAL23(String_de_conexao_local80, EhProforma23)
        Dim ObjectoKilapi As New KilapiDado(String_de_conexao_local80)
        Dim ObjectoVendaAGT As New VendasAGT(String_de_conexao_local80)

        Dim ListaDeServico As New List(Of ServicosRealizadosDeUmaPSREAL23)

        ' The row is marked first and stays marked even when the debt step below reports failure,
        ' in which case the method returns False.
        Dim Assinalarcomanulada As Boolean = ObjectoVendaDeServicoMecanico.ASSINALAR_O_ANULAMENTO_DE_VENDA_CHECKANDO_A(Codigo_Venda50, Motivo50)
        Dim AnularSoKilapiCaso_seja_divida As Boolean = True

        ' The debt step runs only for normal (non-pro-forma) sales of type FT in either letter
        ' case, the same type for which completion records a debt; for every other type the flag
        ' stays True.
        If (EhProforma23 = False And UCase(IdTipoDocumento50) = "FT") Then
            AnularSoKilapiCaso_seja_divida = ObjectoKilapi.ANULAR_ESTA_DIVIDA_POR_ANULAMENTA_DA_FACTURA(Codigo_Venda50, CodigoAGT50)
        End If

        ' Both branches pass the state "A" and the same reason and user to the SAF-T record.
        If Assinalarcomanulada = True And AnularSoKilapiCaso_seja_divida = True Then
            If EhProforma23 = True Then
                ObjectoVendaAGT.ANULAR_PROFORMA_NO_SAFT(CodigoAGT50, "A", Motivo50, Username50)
                Return True
            Else
                ObjectoVendaAGT.ANULAR_VENDA_NO_SAFT(CodigoAGT50, "A", Motivo50, Username50)
                Return True
            End If
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Every marker in this class is bound through here, so all bound values travel as strings; any
    ''' non-String argument is converted to String at the call.
    ''' </summary>
    Private Shared Sub ADICIONAR_PARAMETRO(ByVal Comando50 As OleDbCommand, ByVal Valor50 As String)
        ' OleDb ignores the "?" name and binds by position, so call order equals marker order;
        ' Nothing becomes an empty string because DBNull is never passed.
        Comando50.Parameters.AddWithValue("?", If(Valor50, ""))
    End Sub

End Class
