' Reads and writes service-sale records in one OLE DB table, which the constructor picks:
' "tb011VendasServicosProf" for proformas, "tb011VendasServicos" otherwise. Every method opens its
' own connection from the stored connection string, runs one statement, and closes it, so the
' class keeps no open state between calls. A sale is first inserted as a zero-valued row by
' ADICIONAR_VENDA_INICIALIZADA, then filled in by ACTUALIZAR_CONCLUINDO_A_VENDA, which may also
' record a debt and a receipt. CONVERTER_PROFORMA_PARA_NORMAL chains these steps: it reads a
' proforma, inserts a new sale, copies its material and service lines through other classes, and
' copies the labour value. BUSCAR_UMA_VENDA1 and LISTAR_VENDAS_DE_UM_PERIODO rebuild instances of
' this class from rows and derive totals, change and amounts in words.
Imports System.Data.OleDb
Imports Torvalor
Imports Torvalor.Converter
Public Class VendaServicoMecanico013REAL

    ''' <summary>
    ''' Sale number; BUSCAR_UMA_VENDA1 always sets it to 0, while LISTAR_VENDAS_DE_UM_PERIODO fills
    ''' it from the Numeracao column.
    ''' </summary>
    Property Numero_venda As Integer
    Property Codigo_Venda As String
    Property Codigo_Cliente As String
    ''' <summary>
    ''' In BUSCAR_UMA_VENDA1 and the listing, this holds the upper-cased Designacao from
    ''' tb01Clientes, not the name stored on the sale row.
    ''' </summary>
    Property Nome_Cliente As String
    ''' <summary>
    ''' Filled from the NomeCliente column of the sale row itself by BUSCAR_UMA_VENDA1;
    ''' CONVERTER_PROFORMA_PARA_NORMAL copies it into a local when converting a proforma.
    ''' </summary>
    Property Apelido_Cliente As String
    Property DataVenda As Date
    Property Username As String
    Property Codigo_Categoria As String
    Property Nome_Categoria As String
    ''' <summary>
    ''' In BUSCAR_UMA_VENDA1 this equals Valor_Total_sem_imposto because the IVA rate applied there
    ''' is 0; in the listing it is ValorVenda read directly.
    ''' </summary>
    Property Valor_Total_Com_imposto As Double
    ''' <summary>
    ''' Total minus discounts; BUSCAR_UMA_VENDA1 subtracts both discounts, the listing subtracts
    ''' only the value it stores in DescontoComercial.
    ''' </summary>
    Property Valor_Liquido As Double
    Property Valor_das_pecas As Double
    Property Valor_dos_outros_servicos As Double
    ''' <summary>
    ''' Sum of parts, other services and labour, computed in BUSCAR_UMA_VENDA1 from the detail
    ''' classes.
    ''' </summary>
    Property Valor_do_Orcamento_total As Double
    ''' <summary>
    ''' Amount in words, produced by NumeroPorExtenso; which amount is converted differs between the
    ''' single-sale read and the listing.
    ''' </summary>
    Property Valor_Liquido_Extenso As String
    Property Valor_Entregue As Double
    ''' <summary>
    ''' Delivered minus net value; negative when less was delivered than the net amount.
    ''' </summary>
    Property Valor_Troco As Double
    Property Valor_Mao_de_Obra As Double
    Property Valor_IVA As Double
    Property DescontoComercial As Double = 0
    Property DescontoFinanceiro As Double = 0
    ''' <summary>
    ''' Filled as the sum of the ValorCaixa and ValorBanco columns by both read methods.
    ''' </summary>
    Property Valor_JaLiquidado As Double = 0
    Property ValorAPrazo As Double = 0
    ''' <summary>
    ''' Read from the ValorAindaNaoLiquidado column, which DIMINUIR_VALOR_RESIDUAL reduces as
    ''' payments arrive.
    ''' </summary>
    Property ValorAindaPorPagar As Double = 0

    Property Valor_Total_sem_imposto As Double
    Property Valor_Total_IVA As Double
    Property ComentarioTextoZona1 As String
    Property ComentarioTextoZona2 As String
    Property ComentarioTextoZona3 As String
    Property ComentarioTextoZona4 As String


    Property CodigoTipoDocumento As String
    Property CodigoVendaAGT As String
    Property CodigoVendaProformaMae As String
    Property CodigoVendaProformaMaeAGT As String

    Property NifCliente As String
    Property NomeCliente As String
    Property TelefoneCliente As String
    Property EnderecoDeCarga As String
    Property EnderecoDeDescarga As String
    Property EnderecoDoCliente As String
    Property OrigemDocumento As String

    Property CaeAGT As String
    Property CaeNata As String

    Property IdTipoDocumento As String
    Property OrderReference1 As String
    Property References1 As String
    Property LocalDeEntrega As String
    Property UsuarioMesmo As String
    Property CodigoTipoProjecto As String
    Property CodigoProjecto As String

    ''' <summary>
    ''' Table name every query in this class targets; set once in the constructor, so one instance
    ''' never mixes proforma and normal rows.
    ''' </summary>
    Property NomeDaTabela23 As String
    ''' <summary>
    ''' Passed on to the materials and services classes so their detail rows come from the matching
    ''' table family.
    ''' </summary>
    Property EhProforma23 As Boolean
    ''' <summary>
    ''' Kept private and copied into each new connection and into every helper object this class
    ''' creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    '--------------------------------------------------------

    '__________________________________
    Public Sub New(ByVal String_de_conexao_local50 As String, ByVal EhProForma50 As Boolean)

        ' Both values are stored before any query runs, because every method depends on them.
        String_de_conexao_local80 = String_de_conexao_local50
        EhProforma23 = EhProForma50


        ' True selects the proforma table; anything else selects the normal sales table.
        If EhProForma50 = True Then
            NomeDaTabela23 = "tb011VendasServicosProf"
        Else
            NomeDaTabela23 = "tb011VendasServicos"
        End If

    End Sub
    ''' <summary>
    ''' Turns a proforma into a new sale in this instance's own table, so the caller needs an
    ''' instance built with the proforma flag False to land in the normal table. The proforma header
    ''' is read through VendaServicoMecanico013PROF, a new sale row is inserted from its values,
    ''' then each material line and each service line of the proforma is re-added under the new
    ''' code, and finally the labour value is copied. Returns the new sale code.
    ''' </summary>
    Public Function CONVERTER_PROFORMA_PARA_NORMAL(ByVal CodigoFacturaProforma50 As String, ByVal CodigoCaixa50 As String, ByVal Data50 As Date, ByVal Usuario50 As String, ByVal UsuarioMesmo50 As String, ByVal NomeUsuario50 As String, ByVal CodigoProjecto50 As String, ByVal CodigoTipoDocumento50 As String) As String

        ' Two PROF objects are created; the second is immediately replaced by the sale returned
        ' from BUSCAR_UMA_VENDA1 on the first.
        Dim ObjectoVendaProforma As New VendaServicoMecanico013PROF(String_de_conexao_local80)
        Dim Objecto_VendaDeVeiculo As New VendaServicoMecanico013PROF(String_de_conexao_local80)
        ' Everything below copies values from this proforma object, so it must be found; the new
        ' sale's header fields all come from here.
        Objecto_VendaDeVeiculo = ObjectoVendaProforma.BUSCAR_UMA_VENDA1(CodigoFacturaProforma50)

        'o cliente
        Dim NifCliente, NomeDoCliente, TelefoneCliente, EnderecoDeDescarga, CaeAGT, CaeNata, EnderecoDoCliente,
            EnderecoDeCarga, IdTipoDocumento As String

        Dim CodigoVendaProformaPaiNoSaft, CodigoVendaProformaPaiNoAgt As String

        Dim OrigemDoDocumento As String
        Dim LancarTodaVenda0030, EhSubstituicao0030 As Boolean


        '__________________Buscar Os dados do Cliente_________________

        NifCliente = Objecto_VendaDeVeiculo.NifCliente
        NomeDoCliente = Objecto_VendaDeVeiculo.Apelido_Cliente
        TelefoneCliente = Objecto_VendaDeVeiculo.TelefoneCliente

        '__________________Fim de Buscar Os dados do Cliente_________________

        Dim CodigoVenda As String
        ' The caller decides the document type of the new sale; it is not copied from the
        ' proforma.
        IdTipoDocumento = CodigoTipoDocumento50

        ' CAE codes, document origin and addresses are carried over unchanged from the proforma.
        CaeAGT = Objecto_VendaDeVeiculo.CaeAGT
        CaeNata = Objecto_VendaDeVeiculo.CaeNata
        OrigemDoDocumento = Objecto_VendaDeVeiculo.OrigemDocumento

        EnderecoDoCliente = Objecto_VendaDeVeiculo.EnderecoDoCliente
        EnderecoDeCarga = Objecto_VendaDeVeiculo.EnderecoDeCarga
        EnderecoDeDescarga = Objecto_VendaDeVeiculo.EnderecoDeDescarga

        ' False here reaches ADICIONAR_VENDA_INICIALIZADA as EhPadrao50, so the new code takes the
        ' "Ps" plus number form rather than "0".
        EhSubstituicao0030 = False
        ' The proforma's own parent codes are forwarded and stored as CodigoDaPreFactura and
        ' CodigoDaPreFacturaAGT of the new row.
        CodigoVendaProformaPaiNoSaft = Objecto_VendaDeVeiculo.CodigoVendaProformaMae
        CodigoVendaProformaPaiNoAgt = Objecto_VendaDeVeiculo.CodigoVendaProformaMaeAGT


        ' Inserts the header row; the value passed as the sale value is the proforma's total
        ' without tax, and Now.Year is passed as the year parameter, which ends up in
        ' AnoEconomico. The user name is also passed in the invoice-prefix slot.
        CodigoVenda = ADICIONAR_VENDA_INICIALIZADA(CodigoCaixa50, Objecto_VendaDeVeiculo.Codigo_Cliente, Objecto_VendaDeVeiculo.Nome_Cliente,
                                                 Objecto_VendaDeVeiculo.Valor_Total_sem_imposto,
                                                Data50, Usuario50, UsuarioMesmo50, Objecto_VendaDeVeiculo.Codigo_Categoria, Objecto_VendaDeVeiculo.ComentarioTextoZona1,
                                                Objecto_VendaDeVeiculo.ComentarioTextoZona2, Objecto_VendaDeVeiculo.ComentarioTextoZona3,
                                                NomeUsuario50, Now.Year, NifCliente, TelefoneCliente, IdTipoDocumento, NomeUsuario50, CaeAGT, CaeNata, OrigemDoDocumento, Objecto_VendaDeVeiculo.EnderecoDeCarga,
                                               Objecto_VendaDeVeiculo.EnderecoDoCliente, Objecto_VendaDeVeiculo.EnderecoDeDescarga, CodigoVendaProformaPaiNoSaft, CodigoVendaProformaPaiNoAgt, CodigoProjecto50, EhSubstituicao0030)
        Dim CodigoMoeda0030 As String = "AOA"
        Dim TaxaCambio0030 As Double = 1
        '_______substituição_______
        LancarTodaVenda0030 = True

        ' Detail lines are loaded by the proforma code, not the new code, so they are read from
        ' the proforma before being re-added.
        Dim ObjectoDetalhes As New VendaServDetalheResumoGeral013REAL(String_de_conexao_local80, CodigoFacturaProforma50)
        Dim ListaDeDetalhes As New List(Of VendaDeServicodMecanicosDetalheResumo00)
        ListaDeDetalhes = ObjectoDetalhes.Lista_de_Itens

        ' One ADICIONAR call per material line, each with code, unit price, quantity and total
        ' discount; an empty list adds none.
        For Each Detalhe In ListaDeDetalhes
            Dim ObjectoMaterial As New MateriaisUsadosNaPSREAL(String_de_conexao_local80, LancarTodaVenda0030)
            ObjectoMaterial.ADICIONAR(CodigoVenda, Detalhe.Codigo_Produto, Detalhe.Preco_Unitario, Detalhe.Qtd, Detalhe.Desconto_Total)
        Next

        ' The service list is read through a second helper keyed by the proforma code, separate
        ' from the material list above.
        Dim objecto_DETALHES_DOS_SERVICOS_REALIZADOS As New VendaServRealizadoRESUMO2REAL(String_de_conexao_local80)

        Dim ListaDeDetalhes02 As New List(Of VendaServRealizadoRESUMO2REAL)
        ListaDeDetalhes02 = objecto_DETALHES_DOS_SERVICOS_REALIZADOS.LISTAR(CodigoFacturaProforma50)

        For Each detalhe1 In ListaDeDetalhes02
            ' A new service object is built for every line, using this instance's proforma flag.
            Dim Objecto_SERVICO_REALIZADO As New ServicosRealizadosDeUmaPSREAL(String_de_conexao_local80, EhProforma23)
            Objecto_SERVICO_REALIZADO.ADICIONAR(CodigoVenda, detalhe1.CodigoServico, detalhe1.NomeProduto, detalhe1.PrecoUnitario, detalhe1.Quantidade,
                                                detalhe1.TaxaDoImposto, detalhe1.DescontoComercialUnitario, detalhe1.Catacteristica1,
                                                detalhe1.CMV, detalhe1.ImpostoDeConsumo,
                                Data50, detalhe1.DescontoComercialUnitario, detalhe1.CodigoMotivo, detalhe1.NomeMotivo80,
                                detalhe1.NomeUnidade, detalhe1.TempoGarantia, detalhe1.CodigoImposto, detalhe1.NomeImposto, detalhe1.CodigoCategoriaImposto)

        Next

        ' The insert writes MaoDeObra as 0, so the proforma's labour value has to be applied by
        ' this separate update after the row exists.
        ACTUALIZAR_SO_Mao_de_obra(CodigoVenda, Objecto_VendaDeVeiculo.Valor_Mao_de_Obra)

        ' The returned code is the one built by ADICIONAR_VENDA_INICIALIZADA, e.g. "Ps42".
        CONVERTER_PROFORMA_PARA_NORMAL = CodigoVenda
    End Function

    ''' <summary>
    ''' Loads one sale by code, joined to its client, into a new instance and derives totals,
    ''' change, budget total and amount in words. The reader is read once; if no row matches, the
    ''' first GetString raises and the exception leaves the method after Finally closes the
    ''' connection. Columns read with Item are assigned to String or Double properties, so they must
    ''' not hold database nulls.
    ''' </summary>
    Public Function BUSCAR_UMA_VENDA1(ByVal CodigoVenda50 As String) As VendaServicoMecanico013REAL

        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        Try

        ' The select list is assembled from pieces; their order fixes the ordinal positions 0 to
        ' 38 read below, so inserting or moving a column shifts every later index.
        Dim Query01, Query02, Query04, Query05, Query06, Query07, Query08, Query09, QueryFinal, Query10, Query11, Query12 As String
        Dim Query13 As String
        Dim QueryTodo As String

        Query01 = "VS.CodigoVendaServico, VS.CodigoCliente, VS.NomeCliente, VS.ValorVenda, DataRegistoDiario,"
        Query04 = "VS.Username, VS.ValorCliente, VS.ValorCaixa, VS.ValorBanco, VS.DescontoComercial,"
        Query05 = "VS.DescontoFinanceiro, VS.ValorLiquidoEntregue, VS.MaoDeObra, VS.CodigoCategoriaServico,"
        Query06 = "VS.ComentarioZona1, VS.ComentarioZona2, VS.ComentarioZona3, VS.ComentarioZona4,"
        Query07 = "VS.CodigoEncomenda, VS.TipoDeEmissao,ValorAindaNaoLiquidado, VS.NifDoCliente,"
        Query08 = " VS.TelefoneDoCliente, VS.CodigoDoDocumentoNoSaft,VS.EnderecoDeCargaXML, VS.EnderecoDeDescargaXML,"
        Query09 = "VS.MoradaDoCliente, VS.OrigemDoDocumento, VS.OrderReferencesAGT, VS.ReferencesAGT,"
        Query10 = "VS.CodigoActividadeEconomicaAGT, VS.CaeNata, VS.LocalDeEntregaDosprodutos, VS.UsuarioMesmo,"
        Query11 = "VS.CodigoTipoProjecto, VS.CodigoProjecto, VS.CodigoDaPreFactura,"
        '__________________________________
        Query12 = ""
        ' C.Designacao comes last and is read as ordinal 38.
        Query13 = "VS.CodigoDaPreFacturaAGT, C.Designacao"
        '__________________________________
        QueryTodo = Query01 & Query04 & Query05 & Query06 & Query07 & Query08 & Query09 & Query10 & Query11 & Query12 & Query13
        ' Inner join on the client code: a sale whose client code has no tb01Clientes row is not
        ' returned and the read below fails.
        QueryFinal = " WHERE C.CodigoCliente = VS.CodigoCliente and VS.CodigoVendaServico = ?"
        Query02 = "SELECT " & QueryTodo & " FROM " & NomeDaTabela23 & " as VS, tb01Clientes as C" & QueryFinal & ""
        Objecto_Consulta.CommandText = Query02
        Objecto_Consulta.CommandType = CommandType.Text
        ' The sale code is sent as a positional OLE DB parameter; the table name itself is
        ' concatenated.
        Objecto_Consulta.Parameters.AddWithValue("?", "" & CodigoVenda50)
        Objecto_Consulta.Connection = Conexao_com_mysql
        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()
        reader.Read()
        ' The result object gets the same connection string and proforma flag, so its own methods
        ' hit the same table.
        Dim ObjectoDeVenda As New VendaServicoMecanico013REAL(String_de_conexao_local80, EhProforma23)
        Dim IVAFake, ValorQueJaFoiLiquidado, ValorQueAindaNaoFoiLiquidado As Double

        IVAFake = 0

        '_________________________________________________________________
        ObjectoDeVenda.Numero_venda = 0
        ObjectoDeVenda.Codigo_Venda = reader.GetString(0)
        ObjectoDeVenda.Codigo_Cliente = reader.GetString(1)
        ' Ordinal 2 is the sale row's NomeCliente; the client table's name is read separately at
        ' ordinal 38.
        ObjectoDeVenda.Apelido_Cliente = reader.Item(2)
        ObjectoDeVenda.Valor_Total_sem_imposto = reader.GetDouble(3)  'aqui há alteração
        ' IVAFake is 0, so the tax is always 0 here: with ValorVenda 10000 the IVA is 10000 * (0 /
        ' 100) = 0 and the total with tax stays 10000.
        ObjectoDeVenda.Valor_Total_IVA = ObjectoDeVenda.Valor_Total_sem_imposto * (IVAFake / 100)
        ObjectoDeVenda.Valor_Total_Com_imposto = ObjectoDeVenda.Valor_Total_sem_imposto + ObjectoDeVenda.Valor_Total_IVA
        ObjectoDeVenda.DataVenda = reader.Item(4)
        ObjectoDeVenda.Username = reader.GetString(5)
        ' Ordinal 6 is ValorCliente, the amount on credit.
        ObjectoDeVenda.ValorAPrazo = reader.GetDouble(6)  'aqui há alteração
        ' Ordinal 7 is ValorCaixa, held in ValorQueAindaNaoFoiLiquidado as named.
        ValorQueAindaNaoFoiLiquidado = reader.GetDouble(7)   'aqui há alteração
        ' Ordinal 8 is ValorBanco, held in ValorQueJaFoiLiquidado as named.
        ValorQueJaFoiLiquidado = reader.GetDouble(8)  'aqui há alteração
        ObjectoDeVenda.DescontoComercial = reader.GetDouble(9)
        ObjectoDeVenda.DescontoFinanceiro = reader.GetDouble(10)
        ' Both discounts are subtracted. DescontoFinanceiro is the one the update methods of
        ' this class write.
        ObjectoDeVenda.Valor_Liquido = ObjectoDeVenda.Valor_Total_Com_imposto - ObjectoDeVenda.DescontoComercial - ObjectoDeVenda.DescontoFinanceiro
        ' Only ValorLiquidoEntregue goes into Valor_Entregue.
        ObjectoDeVenda.Valor_Entregue = reader.GetDouble(11)
        ' Labour is read here and later added into Valor_do_Orcamento_total.
        ObjectoDeVenda.Valor_Mao_de_Obra = reader.GetDouble(12)
        ObjectoDeVenda.Codigo_Categoria = reader.GetString(13)
        ObjectoDeVenda.ComentarioTextoZona1 = reader.Item(14)
        ObjectoDeVenda.ComentarioTextoZona2 = reader.Item(15)
        ObjectoDeVenda.ComentarioTextoZona3 = reader.Item(16)
        ObjectoDeVenda.ComentarioTextoZona4 = reader.Item(17)
        '------------------------------
        Dim CodigoJALNEVAN As String
        ' Ordinal 18 is CodigoEncomenda, read into a local that is not stored on the object.
        CodigoJALNEVAN = reader.Item(18)
        ' Ordinal 19 is TipoDeEmissao; the document type is stored in CodigoTipoDocumento.
        ObjectoDeVenda.CodigoTipoDocumento = reader.Item(19)
        ' Ordinal 20 is ValorAindaNaoLiquidado, the residual balance.
        ObjectoDeVenda.ValorAindaPorPagar = reader.Item(20)

        ObjectoDeVenda.NifCliente = reader.Item(21)
        ObjectoDeVenda.TelefoneCliente = reader.Item(22)
        ' Ordinal 23 is CodigoDoDocumentoNoSaft, stored in CodigoVendaAGT.
        ObjectoDeVenda.CodigoVendaAGT = reader.Item(23)

        ObjectoDeVenda.EnderecoDeCarga = reader.Item(24)
        ObjectoDeVenda.EnderecoDeDescarga = reader.Item(25)
        ObjectoDeVenda.EnderecoDoCliente = reader.Item(26)
        ObjectoDeVenda.OrigemDocumento = reader.Item(27)

        ObjectoDeVenda.OrderReference1 = reader.Item(28)
        ObjectoDeVenda.References1 = reader.Item(29)
        ObjectoDeVenda.CaeAGT = reader.Item(30)
        ObjectoDeVenda.CaeNata = reader.Item(31)
        ObjectoDeVenda.LocalDeEntrega = reader.Item(32)
        ObjectoDeVenda.UsuarioMesmo = reader.Item(33)
        ObjectoDeVenda.CodigoTipoProjecto = reader.Item(34)
        ObjectoDeVenda.CodigoProjecto = reader.Item(35)
        ' Ordinals 36 and 37 are the pre-invoice codes; CONVERTER_PROFORMA_PARA_NORMAL forwards
        ' them as the parent codes.
        ObjectoDeVenda.CodigoVendaProformaMae = reader.Item(36)
        ObjectoDeVenda.CodigoVendaProformaMaeAGT = reader.Item(37)
        '_____________________________________________________________________
        ObjectoDeVenda.Nome_Cliente = UCase(reader.GetString(38))
        ' The category name is not looked up here; it is always "---". The listing fills it from
        ' tb07CategoriaServicos instead.
        ObjectoDeVenda.Nome_Categoria = "---"  'aqui há alteração
        ' Cash plus bank: e.g. ValorCaixa 3000 and ValorBanco 2000 give 5000.
        ObjectoDeVenda.Valor_JaLiquidado = ValorQueAindaNaoFoiLiquidado + ValorQueJaFoiLiquidado

        ' E.g. delivered 12000 against net 10000 gives change 2000; delivering 8000 gives -2000.
        ObjectoDeVenda.Valor_Troco = ObjectoDeVenda.Valor_Entregue - ObjectoDeVenda.Valor_Liquido

        '___________________________________________________________
        Dim ObjectoPecas As New MateriaisUsadosNaPSREAL(String_de_conexao_local80, EhProforma23)
        ' Parts total comes from the materials class, queried by this sale code with the same
        ' proforma flag.
        ObjectoDeVenda.Valor_das_pecas = ObjectoPecas.BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(ObjectoDeVenda.Codigo_Venda, EhProforma23)

        Dim ObjectoServicos As New ServicosRealizadosDeUmaPSREAL(String_de_conexao_local80, EhProforma23)
        ' Other services total comes from the services class for the same code.
        ObjectoDeVenda.Valor_dos_outros_servicos = ObjectoServicos.BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(ObjectoDeVenda.Codigo_Venda)
        ' E.g. parts 4000, services 3000 and labour 2000 give a budget total of 9000.
        ObjectoDeVenda.Valor_do_Orcamento_total = ObjectoDeVenda.Valor_das_pecas + ObjectoDeVenda.Valor_dos_outros_servicos + ObjectoDeVenda.Valor_Mao_de_Obra


        Dim ObjectoExtenso As New NumeroPorExtenso
        ' Here the paid amount (cash plus bank) is what is written out in words.
        ObjectoDeVenda.Valor_Liquido_Extenso = ObjectoExtenso.CONVERTER_PARA_EXTENSO_AOA(ObjectoDeVenda.Valor_JaLiquidado)

        Return ObjectoDeVenda
        Finally
        Conexao_com_mysql.Close()
        End Try
    End Function
    ''' <summary>
    ''' Returns the next number for a given table and year: MAX(Numeracao) filtered by AnoEconomico,
    ''' plus one. The table name is a parameter, not this instance's table. When no row exists for
    ''' the year, MAX yields null, GetInt32 throws, the Catch sets 0, and the result is 1; with a
    ''' maximum of 41 the result is 42.
    ''' </summary>
    Public Function BUSCAR_NOVA_NUMERACAO_DO_ANO(ByVal Nome_da_Tabela50 As String, ByVal Ano50 As Integer) As Integer

        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()

        Dim Query01 As String

        '------------------------------------
        Query01 = "SELECT MAX(Numeracao) FROM " & Nome_da_Tabela50 & " where AnoEconomico = " & Ano50 & ""
        Objecto_Consulta.CommandText = Query01
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Connection = Conexao_com_mysql
        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()
        reader.Read()
        Dim Numero As Integer
        Try
            Numero = reader.GetInt32(0)
        Catch
            Numero = 0
        End Try

        Conexao_com_mysql.Close()

        '____________________________________________________

        BUSCAR_NOVA_NUMERACAO_DO_ANO = Numero + 1
    End Function
    ''' <summary>
    ''' Same as the yearly version but over the whole table, so numbering keeps climbing across
    ''' years; an empty table gives 1.
    ''' </summary>
    Public Function BUSCAR_NOVA_NUMERACAO_DO_GERAL(ByVal Nome_da_Tabela50 As String) As Integer

        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()

        Dim Query01 As String

        '------------------------------------
        Query01 = "SELECT MAX(Numeracao) FROM " & Nome_da_Tabela50 & ""
        Objecto_Consulta.CommandText = Query01
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Connection = Conexao_com_mysql
        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()
        reader.Read()
        Dim Numero As Integer
        Try
            Numero = reader.GetInt32(0)
        Catch
            Numero = 0
        End Try

        Conexao_com_mysql.Close()

        '____________________________________________________

        BUSCAR_NOVA_NUMERACAO_DO_GERAL = Numero + 1
    End Function
    ''' <summary>
    ''' Inserts a new sale row with zeros for all money fields except ValorVenda and
    ''' ValorAindaNaoLiquidado, which both take ValorDaVenda50, and returns its code. The row is
    ''' marked unconfirmed and with state 'N'; ACTUALIZAR_CONCLUINDO_A_VENDA later fills in payment
    ''' data and sets Confirmada. Several parameters, such as the invoice prefix and the CAE of the
    ''' client, only reach the row through the placeholders listed below.
    ''' </summary>
    Public Function ADICIONAR_VENDA_INICIALIZADA(ByVal CodigoCaixa50 As String, ByVal CodigoCliente50 As String, ByVal Nome_Cliente50 As String, ByVal ValorDaVenda50 As Double,
                ByVal Data_Diario50 As Date, ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal Codigo_Cat_Servico50 As String, ByVal ComentarioZona1 As String,
                ByVal ComentarioZona2 As String, ByVal ComentarioZona3 As String,
                ByVal PrefixoDaFactura50 As String, ByVal Ano50 As Integer, ByVal Nif_Cli50 As String, ByVal Telefone50 As String,
                ByVal IdTipoDOC50 As String, ByVal NomeCompletoDoUsuario50 As String, ByVal CAEdaActividade50 As String,
                ByVal CaeNata50 As String, ByVal Origem_P_ou_M_ou_I50 As String, ByVal NossoEnderecoXML50 As String,
                ByVal EnderecoXMLDoCliente50 As String, ByVal LocalDeEntregaDosProdutos50 As String, ByVal CodigoVendaProForma50 As String,
               ByVal CodigoVendaProFormaAGT50 As String, ByVal CodigoProjecto50 As String, ByVal EhPadrao50 As Boolean) As String

        ' A second instance on the same table is used only to obtain the next number.
        Dim ObjectoDeVenda As New VendaServicoMecanico013REAL(String_de_conexao_local80, EhProforma23)

        ' Numbering uses the general maximum of this instance's table, not the yearly one, even
        ' though the year is stored.
        Dim Numeracao As Integer = ObjectoDeVenda.BUSCAR_NOVA_NUMERACAO_DO_GERAL(NomeDaTabela23)

        Dim Query00001, Query00002, Query00003, Query00004, Query00005, Query00007, Query00008, Query00009,
            Query00010, Query00011, Query00012, Query00013, Query00014, Query00016, Query00017, Query0005, Query0006,
            QueryFinal, QueryFinal0002, QueryFinal0003, QueryFinal0004, QueryFinal0005, QueryFinal0006, QueryFinal0007,
            QueryFinal0008, QueryFinal0009, QueryFinal0010, QueryFinal0011, QueryFinal0012, QueryFinal0013, QueryFinal0014,
            QueryFinal0015, QueryFinal0016, QueryFinal0017, QueryColunas, QueryValores, Query As String

        ' These locals provide fixed initial values for columns the insert must fill: exemption
        ' reason, empty hash digits, zero amounts and exchange rate, and "Vazio" as the SAF-T
        ' code.
        Dim MotivoDaIsencao As String = "IVA"
        Dim QuatroDigitosDoHash As String = ""
        Dim ValorInicialDaContaCorrente As Double = 0
        Dim TaxaCambio As Double = 0
        Dim CodigoInternoDoSaft As String = "Vazio"
        Dim DataDaEntrega As Date = Now.Date.Date
        ' The last-modification column is filled from a helper given today's date and the current
        ' hour, minute and second.
        Dim DataDaUltimaModificacao As String = COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)
        Dim EstadoDeRectificacaoPorNC As String = "N"
        Dim MotivoDaAlteracaoDestado As String = "Inicialização da venda"

        'NUMERAÇÃO JALNEVAN
        Dim CodigoVendaServico As String = "Ps" & Numeracao
        ' When EhPadrao50 is True the code becomes "0" and VendaPadrao is written True; the number
        ' in Numeracao is still consumed.
        If EhPadrao50 = True Then
            CodigoVendaServico = "0"
        End If
        ' The order code is fixed to "0" and the fourth comment zone to "---" for a new sale.
        Dim CodigoEncomenda As String = "0"
        Dim ComentarioZona4 As String = "---"
        Dim ValorAdiantado As Double = 0
        Dim Hora, Minuto As Integer

        '__________________________________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        ' Hour and minute are taken when the connection opens; the seconds value is taken later,
        ' while building the values.
        Hora = Now.Hour
        Minuto = Now.Minute

        '00______________________________________________________________________________________
        Query00001 = "Numeracao, CodigoVendaServico, CodigoCaixa, CodigoCliente, NomeCliente,"
        Query00007 = "ValorVenda, DataRegistoDiario, PrazoEmDias, Username, ValorCliente,"
        Query00008 = "ValorCaixa, ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
        Query00009 = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"

        Query00010 = "Hora, Minuto, MaoDeObra, CodigoCategoriaServico, EstadoDoDocumento,"
        Query00011 = "ComentarioZona1, ComentarioZona2, ComentarioZona3, ComentarioZona4,"
        Query00012 = "LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        Query00013 = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador,"

        Query00014 = "CodigoDeBarrasDaVenda, Segundo, TipoDeEmissao, ValorAindaNaoLiquidado,"
        Query00002 = "NifDoCliente, TelefoneDoCliente, CodigoDoDocumentoNoSaft, NomeCompletoDoUtilizador,"
        Query00003 = "MotivoDaIsencao, QuatroDigitosDoHash, DataEnvioDaMercadoria, FormasDePagamento, "
        Query00004 = "DataDaEntrega, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente,"
        Query00005 = "OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, AcordosXML,"
        '___________________________________________
        Query00016 = "OrderReferencesAGT, ReferencesAGT, CodigoActividadeEconomicaAGT, CaeNata, LocalDeEntregaDosprodutos,"
        Query00017 = "EstadoDeRectificacaoPorNC, VendaPadrao, UsuarioMesmo, CodigoTipoProjecto,"
        '__________________________________
        Query0005 = "CodigoProjecto, CodigoDaPreFactura, CodigoDaPreFacturaAGT"
        '__________________________________________________________________________________
        Query0006 = ""

        '01______________________________________________________________________________________
        QueryFinal = "" & Numeracao & ", '" & CodigoVendaServico & "', ?, ?, ?,"
        '02___________________________________________________________________________________
        QueryFinal0002 = "'" & ValorDaVenda50 & "', '" & Data_Diario50 & "', 0, ?, '" & ValorInicialDaContaCorrente & "',"
        '03___________________________________________________________________________________
        QueryFinal0003 = "'" & ValorInicialDaContaCorrente & "', '" & ValorInicialDaContaCorrente & "', '" & ValorInicialDaContaCorrente & "', '" & ValorInicialDaContaCorrente & "', " & Ano50 & ", '" & ValorInicialDaContaCorrente & "',"
        '04___________________________________________________________________________________
        QueryFinal0004 = "'" & ValorInicialDaContaCorrente & "', 0, False, '" & ValorInicialDaContaCorrente & "', '" & ValorInicialDaContaCorrente & "',"
        '05___________________________________________________________________________________
        QueryFinal0005 = "" & Hora & ", " & Minuto & ", '" & ValorInicialDaContaCorrente & "', ?, 'N',"
        '06___________________________________________________________________________________
        QueryFinal0006 = "?, ?, ?, '" & ComentarioZona4 & "',"
        '07___________________________________________________________________________________
        QueryFinal0007 = "False, False, '" & CodigoEncomenda & "',"
        '08___________________________________________________________________________________
        QueryFinal0008 = "'" & ValorAdiantado & "', '" & DataDaUltimaModificacao & "','" & MotivoDaAlteracaoDestado & "',?,"
        '09___________________________________________________________________________________
        QueryFinal0009 = "'" & CodigoVendaServico & "', " & Now.Second & ", ?, '" & ValorDaVenda50 & "',"
        '10____________________________________________________________________________________
        QueryFinal0010 = "?, ?, '" & CodigoInternoDoSaft & "', ?,"
        '11____________________________________________________________________________________
        QueryFinal0011 = "'" & MotivoDaIsencao & "', '" & QuatroDigitosDoHash & "', '" & DataDaEntrega & "', 'Vazio',"
        '12____________________________________________________________________________________
        QueryFinal0012 = "'" & DataDaEntrega & "', ?, ?, ?,"
        '13____________________________________________________________________________________
        QueryFinal0013 = "?, 'AOA', '" & TaxaCambio & "','Vazio',"
        '14____________________________________________________________________________________
        QueryFinal0014 = "'Vazio', 'Vazio', ?, ?, ?,"
        '15____________________________________________________________________________________
        QueryFinal0015 = "'" & EstadoDeRectificacaoPorNC & "', " & EhPadrao50 & ", ?, ?, ?,"
        '16____________________________________________________________________________________
        QueryFinal0016 = "?, ?"
        ' Left empty so the joined value list ends with the last two placeholders.
        QueryFinal0017 = ""
        '____________________________________________________________________________________________
        QueryColunas = Query00001 & Query00007 & Query00008 & Query00009 & Query00010 & Query00011 & Query00012 & Query00013 & Query00014 & Query00002 & Query00003 & Query00004 & Query00005 & Query00016 & Query00017 & Query0005 & Query0006
        QueryValores = QueryFinal & QueryFinal0002 & QueryFinal0003 & QueryFinal0004 & QueryFinal0005 & QueryFinal0006 & QueryFinal0007 & QueryFinal0008 & QueryFinal0009 & QueryFinal0010 & QueryFinal0011 & QueryFinal0012 & QueryFinal0013 & QueryFinal0014 _
        & QueryFinal0015 & QueryFinal0016 & QueryFinal0017
        ' Table name is this instance's, so a proforma instance inserts into the proforma table.
        Query = "INSERT INTO " & NomeDaTabela23 & " (" & QueryColunas & ") VALUES (" & QueryValores & ")"

        Objecto_Consulta.CommandText = Query
        Objecto_Consulta.CommandType = CommandType.Text
        ' The parameters below follow the placeholder order: caixa, client code, client name,
        ' user, category, three comments, modifier, document type, NIF, phone, full user name,
        ' three addresses, origin, two CAE codes, delivery place, UsuarioMesmo, empty project
        ' type, project, and the two pre-invoice codes.
        Objecto_Consulta.Parameters.AddWithValue("?", "" & CodigoCaixa50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & CodigoCliente50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Nome_Cliente50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Username50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Codigo_Cat_Servico50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & ComentarioZona1)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & ComentarioZona2)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & ComentarioZona3)
        ' Username50 is added a second time because it also fills UsernameDoModificador.
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Username50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & IdTipoDOC50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Nif_Cli50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Telefone50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & NomeCompletoDoUsuario50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & NossoEnderecoXML50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & NossoEnderecoXML50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & EnderecoXMLDoCliente50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Origem_P_ou_M_ou_I50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & CAEdaActividade50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & CaeNata50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & LocalDeEntregaDosProdutos50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & UsuarioMesmo50)
        ' CodigoTipoProjecto is stored as an empty string; ACTUALIZAR_DADOS_DO_PROJECTO can set it
        ' later.
        Objecto_Consulta.Parameters.AddWithValue("?", "")
        Objecto_Consulta.Parameters.AddWithValue("?", "" & CodigoProjecto50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & CodigoVendaProForma50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & CodigoVendaProFormaAGT50)
        Objecto_Consulta.Connection = Conexao_com_mysql
        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()

        ' The returned code is the one built above; the method does not read the inserted row
        ' back.
        Conexao_com_mysql.Close()

        '______________________________________________________
        ADICIONAR_VENDA_INICIALIZADA = CodigoVendaServico
    End Function
    ''' <summary>
    ''' Completes a sale by overwriting its row with client, payment, tax, SAF-T and address data
    ''' and setting Confirmada True. When exactly one row is updated it reloads the sale, records a
    ''' debt for a credit "FT" document, and, if LancarTodaVenda50 is set, records the cash and bank
    ''' receipt through Gastos. Returns True only in that case; 0 or several matching rows give
    ''' False and skip those follow-up records.
    ''' </summary>
    Public Function ACTUALIZAR_CONCLUINDO_A_VENDA(ByVal Codigo_Venda50 As String, ByVal Codigo_do_no_saft50 As String, ByVal Novo_codigo_do_Cliente50 As String,
                                                  ByVal Apelido_do_Cliente50 As String,
                                                  ByVal Valor_da_Venda50 As Double, ByVal Prazo_Pagamento50 As Integer,
         ByVal Valor_pago_no_Banco50 As Double, ByVal Valor_pago_na_Caixa50 As Double, ByVal Valor_a_pagar_a_Prazo50 As Double,
         ByVal Valor_Entregue50 As Double, ByVal Taxa_de_Juros50 As Double, ByVal Numero_de_prestacoes50 As Integer, ByVal Iva50 As Double, ByVal Hora50 As Integer, ByVal Minuto50 As Integer,
         ByVal Codigo_Caixa50 As String, ByVal CodigoCaixaIndividual50 As String, ByVal Ano50 As Integer,
         ByVal Username50 As String, ByVal UsuarioMesmo50 As String,
         ByVal Desconto_Comercial50 As Double, ByVal Desconto_financeiro50 As Double, ByVal Tipo_de_Documento50 As String,
         ByVal Nif_Cli50 As String, ByVal Telef_Cli5 As String,
         ByVal Valor_Tributavel50 As Double, ByVal Quatro_digitos_da_Assinatura50 As String, ByVal Data_Envio50 As Date,
         ByVal Formas_de_pagamento50 As String, ByVal Endereco_de_DescargaXML51 As String, ByVal Morada_do_ClienteXML52 As String, ByVal OrigemDoDocumento_P_ou_M50 As String, ByVal LancarTodaVenda50 As Boolean,
         ByVal CodigoMoeda50 As String, ByVal TaxaCambio50 As Double, ByVal OrderReferencesXML50 As String, ByVal ReferencesXML50 As String,
         ByVal CodigoDaActividadeEconomica50 As String, ByVal LocalDeEntregaDosProdutos50 As String) As Boolean
        '__________________________________________________________________________________________________________________


        Dim Query00001, QueryFinal0001, QueryFinal0002, QueryFinal0003, QueryFinal0004, QueryFinal0005, QueryFinal0006, QueryFinal0007,
            QueryFinal0008, QueryFinal0009, QueryFinal0010, QueryFinal0011, QueryFinal0012, QueryFinal0013, QueryFinal0014, QueryFinal0015,
            QueryTodo, Query As String
        '----------------------------------------------------------
        Dim ImpostoLocal = ImpostoNovoIPU.BUSCAR_IPU_DE_UMA_VENDA_DE_SERVICO(String_de_conexao_local80, Codigo_Venda50)
        ' The retention value from ImpostoNovoIPU is passed to the debt record below.
        Dim ReterLocal = ImpostoNovoIPU.BUSCAR_RETENCAO_DE_UMA_VENDA_DE_SERVICO(String_de_conexao_local80, Codigo_Venda50)
        '----------------------------------------------------------------------------------------
        Dim DataHoraSaft As String = COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)

        '13
        Dim NomeUtilizadorAlteracao As String = Username50
        '14
        Dim MotivoAlteracaodoEstado As String = "Finalização da venda"

        '___________16___________________________
        Dim MotivoIsencao As String = "Nenhum"
        Dim Hora As Integer = Now.Hour
        Dim Minuto As Integer = Now.Minute
        Dim Segundo As Integer = Now.Second

        '_______________________________________________________________________________________________________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        '______________________________________________________

        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()

        '________________________________________
        Query00001 = "CodigoCliente = ?, NomeCliente = ?, ValorVenda = '" & Valor_da_Venda50 & "', PrazoEmDias = " & Prazo_Pagamento50 & ","
        ' ValorCliente takes the credit amount; ValorAindaNaoLiquidado below takes the same
        ' amount, so the residual balance starts equal to what is owed on credit.
        QueryFinal0001 = "ValorCliente = '" & Valor_a_pagar_a_Prazo50 & "', ValorCaixa = '" & Valor_pago_na_Caixa50 & "',"

        ' Only DescontoFinanceiro is written here; the commercial discount parameter does not
        ' reach the row.
        QueryFinal0002 = "ValorBanco = '" & Valor_pago_no_Banco50 & "', DescontoFinanceiro = '" & Desconto_financeiro50 & "', ValorLiquidoEntregue = '" & Valor_Entregue50 & "',"
        QueryFinal0003 = "TaxaJuros = '" & Taxa_de_Juros50 & "', NumeroDePrestacoes = " & Numero_de_prestacoes50 & ","
        ' Confirmada becomes True here, and the IVA parameter is stored as ImpostoDeConsumo.
        QueryFinal0004 = "Confirmada = True, ImpostoDeConsumo = '" & Iva50 & "', "
        ' Hour and minute come from the caller's parameters while the seconds below come from the
        ' clock.
        QueryFinal0005 = "Hora = " & Hora50 & ", Minuto = " & Minuto50 & ", DataDaUltimaModificacao = '" & DataHoraSaft & "',"
        '___13_______14___15_______________________
        QueryFinal0006 = "MotivoDaAlteracaoDoEstado = '" & MotivoAlteracaodoEstado & "', UsernameDoModificador = ?,"
        ' E.g. a credit amount of 7000 makes ValorAindaNaoLiquidado 7000, which
        ' DIMINUIR_VALOR_RESIDUAL then reduces payment by payment.
        QueryFinal0007 = "Segundo = " & Segundo & ", TipoDeEmissao = ?, ValorAindaNaoLiquidado = '" & Valor_a_pagar_a_Prazo50 & "',"

        QueryFinal0008 = "NifDoCliente = ?, TelefoneDoCliente = ?,"

        '_____________19_____________________________________________________________
        QueryFinal0009 = "CodigoDoDocumentoNoSaft = ?, MotivoDaIsencao = '" & MotivoIsencao & "',"
        ' The dispatch date parameter fills both DataEnvioDaMercadoria and DataDaEntrega.
        QueryFinal0010 = "QuatroDigitosDoHash = ?, DataEnvioDaMercadoria = '" & Data_Envio50 & "', "

        '_____________19_________________________________________________________________
        QueryFinal0011 = "DataDaEntrega = '" & Data_Envio50 & "', FormasDePagamento = ?,"
        QueryFinal0012 = "EnderecoDeDescargaXML = ?, MoradaDoCliente = ?,"
        QueryFinal0013 = " OrigemDoDocumento = ?, CodigoMoeda = ?, TaxaDeCambio = '" & TaxaCambio50 & "',"


        '______________________17__________________________________________________________________________________
        QueryFinal0014 = " OrderReferencesAGT = ?, ReferencesAGT = ?,"

        ' The last SET clause has no trailing comma because WHERE follows directly.
        QueryFinal0015 = "CodigoActividadeEconomicaAGT = ?, LocalDeEntregaDosprodutos = ?"

        QueryTodo = Query00001 & QueryFinal0001 & QueryFinal0002 & QueryFinal0003 & QueryFinal0004 & QueryFinal0005 & QueryFinal0006 _
            & QueryFinal0007 & QueryFinal0008 & QueryFinal0009 & QueryFinal0010 & QueryFinal0011 & QueryFinal0012 & QueryFinal0013 _
        & QueryFinal0014 & QueryFinal0015
        '________________________________________________________________________
        Query = "UPDATE " & NomeDaTabela23 & " SET " & QueryTodo & " WHERE CodigoVendaServico = ?"
        '_________________________________________________________________________________________________________________________
        Objecto_Consulta.CommandText = Query
        Objecto_Consulta.CommandType = CommandType.Text
        ' Eighteen parameters follow, the last being the sale code for the WHERE clause; their
        ' order must match the seventeen SET placeholders and then the WHERE.
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Novo_codigo_do_Cliente50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Apelido_do_Cliente50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & NomeUtilizadorAlteracao)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Tipo_de_Documento50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Nif_Cli50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Telef_Cli5)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Codigo_do_no_saft50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Quatro_digitos_da_Assinatura50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Formas_de_pagamento50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Endereco_de_DescargaXML51)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Morada_do_ClienteXML52)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & OrigemDoDocumento_P_ou_M50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & CodigoMoeda50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & OrderReferencesXML50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & ReferencesXML50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & CodigoDaActividadeEconomica50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & LocalDeEntregaDosProdutos50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Objecto_Consulta.Connection = Conexao_com_mysql
        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()
        ' RecordsAffected is read before closing; it counts the rows the UPDATE changed.
        Dim QuantasColunasForamAfectadas As Integer = reader.RecordsAffected
        Dim ObjectoDeVenda As New VendaServicoMecanico013REAL(String_de_conexao_local80, EhProforma23)
        Dim Objecto_Da_Divida_real As New KilapiDado(String_de_conexao_local80)
        Dim ObjectoDeGasto As New Gastos(String_de_conexao_local80)
        Conexao_com_mysql.Close()

        '___
        If QuantasColunasForamAfectadas = 1 Then

            'Esta parte da funcao serve para registar a dívida caso tenha outros movimentos na divida , caso nao.
            'SImplesmente nao faz nada
            '___________________________________________________________________________________________________

            Dim ObjectoVendaPedido As New VendaServicoMecanico013REAL(String_de_conexao_local80, EhProforma23)
            ' The sale is read back after the update, so the client code used for the debt is the
            ' new one just written.
            ObjectoVendaPedido = ObjectoDeVenda.BUSCAR_UMA_VENDA1(Codigo_Venda50)

            Dim Descricao_da_divida As String = "Prestação de servíço (Factura Nº " & Codigo_Venda50 & ")"
            Dim TipoDeDocumento As String = "PS"
            Dim CodigoDoDocumento As String = Codigo_Venda50
            Dim CodigoCliente As String = ObjectoVendaPedido.Codigo_Cliente

            Dim DataAEntregar, DataActual As Date
            DataActual = Now.Date.Date
            ' Due date is today plus the payment term, e.g. a 30-day term gives a date 30 days
            ' from today.
            DataAEntregar = Now.Date.Date.AddDays(Prazo_Pagamento50)
            ' A debt is only recorded for document type "FT" with a positive credit amount; other
            ' types or a credit of 0 record none.
            If Tipo_de_Documento50 = "FT" And Valor_a_pagar_a_Prazo50 > 0 Then
                Objecto_Da_Divida_real.ADICIONAR(CodigoCaixaIndividual50, Descricao_da_divida, TipoDeDocumento, CodigoCliente, Valor_a_pagar_a_Prazo50, Taxa_de_Juros50, Prazo_Pagamento50, DataActual, DataAEntregar, CodigoDoDocumento, CodigoDoDocumento, Ano50, Username50, UsuarioMesmo50, ReterLocal)
            End If

            ' When set, one receipt line is added with cash plus bank as its value.
            If LancarTodaVenda50 = True Then
                '________________5___________________
                Dim CodigoVendaServico As String
                ' The third argument to Gastos.ADICIONAR is fixed to "0" and the sale code goes in
                ' the fourth.
                CodigoVendaServico = "0"
                Dim CodigoBaseDeGasto As String = "PS"

                Dim Estado As String = "Receita"
                Dim DesignacaoSaida As String = "Prestação de servíço de mecânicos"
                ' E.g. 3000 in cash and 2000 by bank give a receipt value of 5000.
                Dim ValorPagoDaVenda As Double = Valor_pago_na_Caixa50 + Valor_pago_no_Banco50
                Dim confirmada As Boolean = False
                Dim CodigoCartao As String = "0"

                ObjectoDeGasto.ADICIONAR(Codigo_Caixa50, CodigoCaixaIndividual50, CodigoVendaServico, Codigo_Venda50, ValorPagoDaVenda,
                                    DataActual, NomeUtilizadorAlteracao, Valor_pago_no_Banco50, Valor_pago_na_Caixa50, DesignacaoSaida, CodigoBaseDeGasto, Estado, False, confirmada, CodigoCartao)
            End If

            '___________________________________________________________________________________________________

            ACTUALIZAR_CONCLUINDO_A_VENDA = True
        Else
            ACTUALIZAR_CONCLUINDO_A_VENDA = False
        End If
    End Function

    ''' <summary>
    ''' Marks a sale as annulled by setting Anulada True; if exactly one row changed it reloads the
    ''' sale to get the client code and asks KilapiDadoKKKKKK to annul the matching "PS" debt, then
    ''' shows a modal message box with the outcome, so the call waits until the user closes it.
    ''' Returns whether exactly one row was updated, whatever the debt outcome.
    ''' </summary>
    Public Function ANULAR_SERVICO_REAL(ByVal Codigo_Venda50 As String) As Boolean

        Dim Query02, QueryFinal As String
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()

        QueryFinal = " WHERE CodigoVendaServico = ?"
        Query02 = "UPDATE " & NomeDaTabela23 & " SET Anulada = True" & QueryFinal & ""
        Objecto_Consulta.CommandText = Query02
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Objecto_Consulta.Connection = Conexao_com_mysql
        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()
        ' Read before closing: 1 means the code matched exactly one row.
        Dim QuantasColunasForamAfectadas As Integer = reader.RecordsAffected
        Conexao_com_mysql.Close()

        Dim ObjectoDeVenda As New VendaServicoMecanico013REAL(String_de_conexao_local80, EhProforma23)
        Dim Objecto_Da_Divida_real As New KilapiDadoKKKKKK(String_de_conexao_local80)

        '___
        If QuantasColunasForamAfectadas = 1 Then

            Dim ObjectoVendaPedido As New VendaServicoMecanico013REAL(String_de_conexao_local80, EhProforma23)
            ' The row is reloaded after the update so the client code used for the debt lookup is
            ' the stored one.
            ObjectoVendaPedido = ObjectoDeVenda.BUSCAR_UMA_VENDA1(Codigo_Venda50)


            Dim Descricao As String = "Prestação de servíço (Factura Nº " & Codigo_Venda50 & ")"
            Dim TipoDebase As String = "PS"
            Dim CodigoDocumento As String = Codigo_Venda50
            Dim UtilizadorOri As String = ObjectoVendaPedido.Username
            Dim CodigoDoCliente01 As String = ObjectoVendaPedido.Codigo_Cliente

            Dim DataInicial As Date = Now.Date.Date

            ' Anular a dívida
            Dim DividaADDICIONADA = Objecto_Da_Divida_real.ANULAR_KILAPI_DESTA_ACTIVIDADE(Codigo_Venda50, TipoDebase, CodigoDoCliente01)
            If DividaADDICIONADA = True Then
                Dim Mensagem As String = "A dívida registada também foi anulada!"
                Dim SubMensagem01 As String = ""
                Dim Mensagem_dialog = Mensagem & SubMensagem01

                Const caption As String = "JALNEVAN"

                MessageBox.Show(Mensagem_dialog,
                              caption,
                              MessageBoxButtons.OK,
                              MessageBoxIcon.Information)
            Else
                Dim Mensagem As String = "Não foi possível anular a dívida!"
                Dim SubMensagem01 As String = ""
                Dim Mensagem_dialog = Mensagem & SubMensagem01

                Const caption As String = "JALNEVAN"

                MessageBox.Show(Mensagem_dialog,
                              caption,
                              MessageBoxButtons.OK,
                              MessageBoxIcon.Exclamation)
            End If

            ' True means the sale row was annulled; the debt result only changes which message was
            ' shown.
            ANULAR_SERVICO_REAL = True
        Else
            ANULAR_SERVICO_REAL = False
        End If

    End Function
    ''' <summary>
    ''' Sets project type and project code on one sale; True only when exactly one row matched the
    ''' code.
    ''' </summary>
    Public Function ACTUALIZAR_DADOS_DO_PROJECTO(ByVal Codigo_Venda50 As String, ByVal CodigoTipoProjecto50 As String, ByVal CodigoProjecto50 As String) As Boolean
        '__________________________________________________________________________________________________________________
        Dim Query00001, Query As String
        '_______________________________________________________________________________________________________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        '-----------------------------
        Query00001 = "CodigoTipoProjecto = ?, CodigoProjecto = ?"
        Query = "UPDATE " & NomeDaTabela23 & " SET " & Query00001 & " WHERE CodigoVendaServico = ?"
        '_____
        Objecto_Consulta.CommandText = Query
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Parameters.AddWithValue("?", "" & CodigoTipoProjecto50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & CodigoProjecto50)
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Objecto_Consulta.Connection = Conexao_com_mysql
        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()
        Dim QuantasColunasForamAfectadas As Integer = reader.RecordsAffected
        Conexao_com_mysql.Close()

        '___
        If QuantasColunasForamAfectadas = 1 Then
            ACTUALIZAR_DADOS_DO_PROJECTO = True
        Else
            ACTUALIZAR_DADOS_DO_PROJECTO = False
        End If
    End Function
    ''' <summary>
    ''' Overwrites DescontoFinanceiro with the given value rather than adding to it: writing 500 and
    ''' then 300 leaves 300.
    ''' </summary>
    Public Function ACTUALIZAR_SO_O_DESCONTO(ByVal Codigo_Venda50 As String, ByVal Desconto50 As Double) As Boolean
        '__________________________________________________________________________________________________________________
        Dim Query00001, Query As String
        '_______________________________________________________________________________________________________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        '-----------------------------
        Query00001 = "DescontoFinanceiro = '" & Desconto50 & "'"
        '_____
        Query = "UPDATE " & NomeDaTabela23 & " SET " & Query00001 & " WHERE CodigoVendaServico = ?"
        Objecto_Consulta.CommandText = Query
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Objecto_Consulta.Connection = Conexao_com_mysql
        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()
        Dim QuantasColunasForamAfectadas As Integer = reader.RecordsAffected
        Conexao_com_mysql.Close()

        '___
        If QuantasColunasForamAfectadas = 1 Then
            ACTUALIZAR_SO_O_DESCONTO = True
        Else
            ACTUALIZAR_SO_O_DESCONTO = False
        End If
    End Function
    ''' <summary>
    ''' Reduces ValorAindaNaoLiquidado by the amount just paid, with the subtraction done by the
    ''' database on the stored value, so successive calls accumulate: 7000 minus 2000 leaves 5000,
    ''' then minus 5000 leaves 0. When FoiPagoTudo50 is True, NotificarVencimento is also set False
    ''' in the same statement.
    ''' </summary>
    Public Function DIMINUIR_VALOR_RESIDUAL(ByVal Codigo_Venda_Sige50 As String, ByVal Valor_pago_agora50 As Double, ByVal FoiPagoTudo50 As Boolean) As Boolean
        '__________________________________________________________________________________________________________________
        Dim Query00001, Query As String
        '_______________________________________________________________________________________________________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Dim QueryComNotificacao As String = ""
        ' The notification clause is appended only for full payment; otherwise the statement
        ' changes the balance alone.
        If FoiPagoTudo50 = True Then
            QueryComNotificacao = ", NotificarVencimento = False"
        End If
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        '-----------------------------
        Query00001 = "ValorAindaNaoLiquidado = ValorAindaNaoLiquidado - '" & Valor_pago_agora50 & "'" & QueryComNotificacao & ""
        '_____
        Query = "UPDATE " & NomeDaTabela23 & " SET " & Query00001 & " WHERE CodigoVendaServico = ?"
        Objecto_Consulta.CommandText = Query
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Codigo_Venda_Sige50)
        Objecto_Consulta.Connection = Conexao_com_mysql
        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()
        Dim QuantasColunasForamAfectadas As Integer = reader.RecordsAffected
        Conexao_com_mysql.Close()

        '___
        If QuantasColunasForamAfectadas = 1 Then
            DIMINUIR_VALOR_RESIDUAL = True
        Else
            DIMINUIR_VALOR_RESIDUAL = False
        End If
    End Function
    ''' <summary>
    ''' Rewrites sale value, labour and DescontoFinanceiro together; ValorAindaNaoLiquidado and the
    ''' payment columns are left as they were.
    ''' </summary>
    Public Function ACTUALIZAR_SO_VALOR_DA_VENDA_desconto_e_Mao_de_obra(ByVal Codigo_Venda50 As String, ByVal Novo_Valor_da_venda50 As Double, ByVal Mao_de_obra50 As Double,
                                                        ByVal Desconto50 As Double) As Boolean
        '__________________________________________________________________________________________________________________
        Dim Query00001, Query As String
        '_______________________________________________________________________________________________________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        '-----------------------------
        Query00001 = "ValorVenda = '" & Novo_Valor_da_venda50 & "', MaoDeObra = '" & Mao_de_obra50 & "', DescontoFinanceiro = '" & Desconto50 & "'"
        '_____
        Query = "UPDATE " & NomeDaTabela23 & " SET " & Query00001 & " WHERE CodigoVendaServico = ?"
        Objecto_Consulta.CommandText = Query
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Objecto_Consulta.Connection = Conexao_com_mysql
        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()
        Dim QuantasColunasForamAfectadas As Integer = reader.RecordsAffected
        Conexao_com_mysql.Close()

        '___
        If QuantasColunasForamAfectadas = 1 Then
            ACTUALIZAR_SO_VALOR_DA_VENDA_desconto_e_Mao_de_obra = True
        Else
            ACTUALIZAR_SO_VALOR_DA_VENDA_desconto_e_Mao_de_obra = False
        End If
    End Function


    ''' <summary>
    ''' Sets only MaoDeObra; CONVERTER_PROFORMA_PARA_NORMAL calls it right after inserting, because
    ''' the insert writes labour as 0.
    ''' </summary>
    Public Function ACTUALIZAR_SO_Mao_de_obra(ByVal Codigo_Venda50 As String, ByVal Mao_de_obra50 As Double) As Boolean
        '__________________________________________________________________________________________________________________
        Dim Query00001, Query As String
        '_______________________________________________________________________________________________________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        '-----------------------------
        Query00001 = "MaoDeObra = '" & Mao_de_obra50 & "'"
        '_____
        Query = "UPDATE " & NomeDaTabela23 & " SET " & Query00001 & " WHERE CodigoVendaServico = ?"
        Objecto_Consulta.CommandText = Query
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Objecto_Consulta.Connection = Conexao_com_mysql
        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()
        Dim QuantasColunasForamAfectadas As Integer = reader.RecordsAffected
        Conexao_com_mysql.Close()

        '___
        If QuantasColunasForamAfectadas = 1 Then
            ACTUALIZAR_SO_Mao_de_obra = True
        Else
            ACTUALIZAR_SO_Mao_de_obra = False
        End If
    End Function

    ''' <summary>
    ''' Deletes a sale only while its ValorVenda is still 0; once a value has been written the row
    ''' stays and the method returns False, as it also does for an unknown code.
    ''' </summary>
    Public Function EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(ByVal Codigo_Venda50 As String) As Boolean

        '_______________________________________________________________________________________________________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        '-----------------------------
        Objecto_Consulta.CommandText = "DELETE FROM " & NomeDaTabela23 & " WHERE CodigoVendaServico = ? and ValorVenda = 0"
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Objecto_Consulta.Connection = Conexao_com_mysql
        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()
        Dim QuantasColunasForamAfectadas As Integer = reader.RecordsAffected
        Conexao_com_mysql.Close()

        '___
        If QuantasColunasForamAfectadas = 1 Then
            EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA = True
        Else
            EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA = False
        End If
    End Function
    ''' <summary>
    ''' Lists the sales whose DataRegistoDiario lies in the range, both ends included by BETWEEN,
    ''' joined to client and category; rows missing either join partner are left out. Dates are
    ''' concatenated as text and converted with CDATE on both sides. Returns an empty list when
    ''' nothing matches.
    ''' </summary>
    Public Function LISTAR_VENDAS_DE_UM_PERIODO(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date) As List(Of VendaServicoMecanico013REAL)
        Dim Query01, Query02, Query03, Query04, Query06, QueryFinal, NomeClienteMaiusculas As String
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        'abrir
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()

        Query01 = "VS.Numeracao, VS.CodigoVendaServico, VS.CodigoCliente, VS.NomeCliente, VS.ValorVenda,"
        Query02 = " VS.DescontoFinanceiro, VS.ValorLiquidoEntregue, VS.UsuarioMesmo, VS.ValorCliente, VS.ValorCaixa,"
        Query03 = " VS.ValorBanco, VS.MaoDeObra, VS.ComentarioZona1, VS.ComentarioZona2, VS.ComentarioZona3, VS.TipoDeEmissao, ValorAindaNaoLiquidado, VS.CodigoDoDocumentoNoSaft,"
        Query06 = "C.Designacao, VS.CodigoCategoriaServico, F.Designacao"
        '__________________________
        QueryFinal = Query01 & Query02 & Query03 & Query06
        ' Three-table join: client by client code and category by category code, then the date
        ' filter.
        Query04 = "SELECT " & QueryFinal & " FROM " & NomeDaTabela23 & " as VS, tb01Clientes as C, tb07CategoriaServicos as F WHERE C.CodigoCliente = VS.CodigoCliente and VS.CodigoCategoriaServico = F.CodigoCategoriaServico and CDATE(DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"
        Objecto_Consulta.CommandText = Query04
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Connection = Conexao_com_mysql
        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()
        Dim lista As New List(Of VendaServicoMecanico013REAL)
        Dim ValorQueJaFoiLiquidado, ValorQueAindaNaoFoiLiquidado As Double
        While reader.Read
            Dim ObjectoDeVenda As New VendaServicoMecanico013REAL(String_de_conexao_local80, EhProforma23)

            ' Ordinal positions follow the select list above, 0 to 20.
            ObjectoDeVenda.Numero_venda = reader.GetInt32(0)
            ObjectoDeVenda.Codigo_Venda = reader.GetString(1)
            ObjectoDeVenda.Codigo_Cliente = reader.GetString(2)
            NomeClienteMaiusculas = reader.GetString(3)
            ' This value is overwritten below by the upper-cased client designation, so the sale
            ' row's own name is not kept.
            ObjectoDeVenda.Nome_Cliente = (NomeClienteMaiusculas)
            ObjectoDeVenda.Valor_Total_Com_imposto = reader.GetDouble(4)
            ' Ordinal 5 is DescontoFinanceiro, stored here in the DescontoComercial property.
            ObjectoDeVenda.DescontoComercial = reader.GetDouble(5)
            ' Net is ValorVenda minus that discount, e.g. 10000 - 500 = 9500; no tax is added in
            ' the listing.
            ObjectoDeVenda.Valor_Liquido = ObjectoDeVenda.Valor_Total_Com_imposto - ObjectoDeVenda.DescontoComercial
            ObjectoDeVenda.Valor_Entregue = reader.GetDouble(6)
            ObjectoDeVenda.Username = reader.GetString(7)
            ObjectoDeVenda.ValorAPrazo = reader.GetDouble(8)  'aqui há alteração
            ' Ordinals 9 and 10 are ValorCaixa and ValorBanco; their sum below gives
            ' Valor_JaLiquidado as in BUSCAR_UMA_VENDA1.
            ValorQueJaFoiLiquidado = reader.GetDouble(9)   'aqui há alteração
            ValorQueAindaNaoFoiLiquidado = reader.GetDouble(10)  'aqui há alteração
            ObjectoDeVenda.Valor_Mao_de_Obra = reader.GetDouble(11)
            ObjectoDeVenda.ComentarioTextoZona1 = reader.Item(12)
            ObjectoDeVenda.ComentarioTextoZona2 = reader.Item(13)
            ObjectoDeVenda.ComentarioTextoZona3 = reader.Item(14)
            ObjectoDeVenda.CodigoTipoDocumento = reader.Item(15)
            ObjectoDeVenda.ValorAindaPorPagar = reader.Item(16)
            ObjectoDeVenda.CodigoVendaAGT = reader.Item(17)
            ' Replaces the earlier name with the client table's Designacao in upper case.
            ObjectoDeVenda.Nome_Cliente = UCase(reader.GetString(18))
            ObjectoDeVenda.Codigo_Categoria = reader.GetString(19)
            ' The category name comes from tb07CategoriaServicos here, unlike the single-sale
            ' read, which uses "---".
            ObjectoDeVenda.Nome_Categoria = reader.GetString(20)
            ObjectoDeVenda.Valor_JaLiquidado = ValorQueJaFoiLiquidado + ValorQueAindaNaoFoiLiquidado
            '______________________________________________________________________
            ObjectoDeVenda.Valor_Troco = ObjectoDeVenda.Valor_Entregue - ObjectoDeVenda.Valor_Liquido
            '_______________________________________________________________
            Dim ObjectoExtenso As New NumeroPorExtenso
            ' Here the amount in words is the net value, not the paid amount used in
            ' BUSCAR_UMA_VENDA1.
            ObjectoDeVenda.Valor_Liquido_Extenso = ObjectoExtenso.CONVERTER_PARA_EXTENSO_AOA(ObjectoDeVenda.Valor_Liquido)

            lista.Add(ObjectoDeVenda)
        End While

        '____________________________________________________

        Conexao_com_mysql.Close()
        'Fechar

        LISTAR_VENDAS_DE_UM_PERIODO = lista
    End Function
    ''' <summary>
    ''' Next number within one economic year in this instance's table: MAX(Numeracao) for the year
    ''' plus one, or 1 when the year has no rows and the null maximum makes GetInt32 throw into the
    ''' Catch.
    ''' </summary>
    Public Function BUSCA_NUMERO_DA_FACTURA_DESTE_ANO(ByVal Ano_Economico50 As Integer) As Integer

        '_________________________
        Dim Query01 As String
        '_____________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        Query01 = "SELECT MAX(Numeracao) FROM " & NomeDaTabela23 & " WHERE AnoEconomico = " & Ano_Economico50 & ""

        Objecto_Consulta.CommandText = Query01
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Connection = Conexao_com_mysql

        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()
        reader.Read()
        Dim Numero As Integer
        Try
            Numero = reader.GetInt32(0)
        Catch
            Numero = 0
        End Try

        Conexao_com_mysql.Close() '_________
        '_______________________________

        BUSCA_NUMERO_DA_FACTURA_DESTE_ANO = Numero + 1

    End Function
    ''' <summary>
    ''' Returns the NomeCliente stored on the sale row, the same value BUSCAR_UMA_VENDA1 puts in
    ''' Apelido_Cliente; with no matching row GetString raises.
    ''' </summary>
    Public Function BUSCA_NOME_APELIDO_DO_CLIENTE_DE_UMA_VENDA(ByVal Codigo_Venda50 As String) As String

        '_________________________
        Dim Query01 As String
        '_____________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        Query01 = "SELECT NomeCliente FROM " & NomeDaTabela23 & " WHERE CodigoVendaServico = ?"
        Objecto_Consulta.CommandText = Query01
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Objecto_Consulta.Connection = Conexao_com_mysql

        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()
        reader.Read()
        Dim NumeroApelidoNomeCliente As String
        NumeroApelidoNomeCliente = reader.GetString(0)

        Conexao_com_mysql.Close()

        '___________________________________________________________
        BUSCA_NOME_APELIDO_DO_CLIENTE_DE_UMA_VENDA = NumeroApelidoNomeCliente
    End Function
    ''' <summary>
    ''' Returns the sale code of the first row read for the project; if several sales share the
    ''' project, only that first one is returned, and with none GetString raises.
    ''' </summary>
    Public Function BUSCAR_CODIGO_VENDA_POR_CODIGO_PROJECTO(ByVal CodigoProjecto50 As String) As String

        '_________________________
        Dim Query01 As String
        '_____________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        Query01 = "SELECT CodigoVendaServico FROM " & NomeDaTabela23 & " WHERE CodigoProjecto = ?"
        Objecto_Consulta.CommandText = Query01
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Parameters.AddWithValue("?", "" & CodigoProjecto50)
        Objecto_Consulta.Connection = Conexao_com_mysql

        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()
        reader.Read()
        Dim CodigoDaVenda As String
        CodigoDaVenda = reader.GetString(0)

        Conexao_com_mysql.Close()

        '___________________________________________________________
        BUSCAR_CODIGO_VENDA_POR_CODIGO_PROJECTO = CodigoDaVenda
    End Function
    ''' <summary>
    ''' Reads ValorLiquidoEntregue as a Double; the return type is String, so the number is returned
    ''' in its string form.
    ''' </summary>
    Public Function BUSCA_VALOR_ENTREGUE_NA_NA_VENDA(ByVal Codigo_Venda50 As String) As String

        Dim Query01 As String
        '_____________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        Query01 = "SELECT ValorLiquidoEntregue FROM " & NomeDaTabela23 & " WHERE CodigoVendaServico = ?"
        Objecto_Consulta.CommandText = Query01
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Objecto_Consulta.Connection = Conexao_com_mysql

        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()
        reader.Read()
        Dim Valor As Double
        Valor = reader.GetDouble(0)

        Conexao_com_mysql.Close()

        '___________________________________________________________
        BUSCA_VALOR_ENTREGUE_NA_NA_VENDA = Valor
    End Function
    ''' <summary>
    ''' Returns the Confirmada column of the sale, converted to Boolean by the assignment.
    ''' </summary>
    Public Function ESTA_CONFIRMADA12(ByVal Codigo_Venda50 As String) As Boolean
        Dim Query01 As String
        '_____________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        '_____________________________________
        Query01 = "SELECT Confirmada FROM " & NomeDaTabela23 & " WHERE CodigoVendaServico = ?"
        Objecto_Consulta.CommandText = Query01
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Objecto_Consulta.Connection = Conexao_com_mysql

        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()

        '_____________________________
        reader.Read()
        ESTA_CONFIRMADA12 = reader(0)
        Conexao_com_mysql.Close()

    End Function
    ''' <summary>
    ''' Returns the stored labour value of one sale; with no matching row GetDouble raises.
    ''' </summary>
    Public Function BUSCA_VALOR_da_mao_de_obra(ByVal Codigo_Venda50 As String) As Double
        Dim Query01 As String
        '_____________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        '_____________________________________
        Query01 = "SELECT MaoDeObra FROM " & NomeDaTabela23 & " WHERE CodigoVendaServico = ?"
        Objecto_Consulta.CommandText = Query01
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Codigo_Venda50)
        Objecto_Consulta.Connection = Conexao_com_mysql

        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()

        '_____________________________
        reader.Read()
        BUSCA_VALOR_da_mao_de_obra = reader.GetDouble(0)
        Conexao_com_mysql.Close()

    End Function
    ''' <summary>
    ''' COUNT always returns one row, so an unknown caixa gives 0 rather than an error.
    ''' </summary>
    Public Function QUANTOS_SERVICOS_FORAM_VENDIDOS_NESTA_CAIXA(ByVal Codigo_Caixa50 As String) As Integer
        Dim Query01 As String
        '_____________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        '_____________________________________
        Query01 = "SELECT COUNT(CodigoVendaServico) FROM " & NomeDaTabela23 & " WHERE CodigoCaixa = ?"
        Objecto_Consulta.CommandText = Query01
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Parameters.AddWithValue("?", "" & Codigo_Caixa50)
        Objecto_Consulta.Connection = Conexao_com_mysql

        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()

        '_____________________________
        reader.Read()
        QUANTOS_SERVICOS_FORAM_VENDIDOS_NESTA_CAIXA = reader.GetInt32(0)
        Conexao_com_mysql.Close()

    End Function

    ''' <summary>
    ''' The Boolean comparison is stored in an Integer result, so callers get -1 when the code
    ''' exists and 0 when it does not.
    ''' </summary>
    Public Function ESTE_SERVICO_EXISTE(ByVal IdServico50 As String) As Integer
        Dim Query01 As String
        '_____________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        '_____________________________________
        Query01 = "SELECT COUNT(CodigoVendaServico) FROM " & NomeDaTabela23 & " WHERE CodigoVendaServico = ?"
        Objecto_Consulta.CommandText = Query01
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Parameters.AddWithValue("?", "" & IdServico50)
        Objecto_Consulta.Connection = Conexao_com_mysql

        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()

        '_____________________________
        reader.Read()
        Dim Quantidade As Integer = reader.GetInt32(0)
        Conexao_com_mysql.Close()
        ESTE_SERVICO_EXISTE = Quantidade > 0

    End Function
    ''' <summary>
    ''' Same conversion as above: -1 when at least one sale has this project code, 0 otherwise.
    ''' </summary>
    Public Function EXISTE_UMA_FACTURA_DESTE_PROJECTO(ByVal IdProjecto50 As String) As Integer

        Dim Condicao As String = " WHERE CodigoProjecto = ?"
        Dim Query01 As String
        '_____________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        '_____________________________________
        Query01 = "SELECT COUNT(CodigoVendaServico) FROM " & NomeDaTabela23 & "" & Condicao & ""
        Objecto_Consulta.CommandText = Query01
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Parameters.AddWithValue("?", "" & IdProjecto50)
        Objecto_Consulta.Connection = Conexao_com_mysql

        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()

        '_____________________________
        reader.Read()
        Dim Quantidade As Integer = reader.Item(0)
        Conexao_com_mysql.Close()
        EXISTE_UMA_FACTURA_DESTE_PROJECTO = Quantidade > 0

    End Function
    ''' <summary>
    ''' Returns the code of the first sale read for the project; the local named Quantidade holds
    ''' that code, not a count.
    ''' </summary>
    Public Function BUSCAR_CODIGO_VENDA_SERVICO_DESTE_PROJECTO(ByVal IdProjecto50 As String) As String

        Dim Condicao As String = " WHERE CodigoProjecto = ?"
        Dim Query01 As String
        '_____________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        '_____________________________________
        Query01 = "SELECT CodigoVendaServico FROM " & NomeDaTabela23 & "" & Condicao & ""
        Objecto_Consulta.CommandText = Query01
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Parameters.AddWithValue("?", "" & IdProjecto50)
        Objecto_Consulta.Connection = Conexao_com_mysql

        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()

        '_____________________________
        reader.Read()
        Dim Quantidade As String = reader.Item(0)
        Conexao_com_mysql.Close()
        BUSCAR_CODIGO_VENDA_SERVICO_DESTE_PROJECTO = Quantidade

    End Function
    ''' <summary>
    ''' Returns TipoDeEmissao of the first sale read for the project; with no match, reading ordinal
    ''' 0 raises.
    ''' </summary>
    Public Function BUSCAR_CODIGO_TIOPO_DOCUMENTO_DESTE_PROJECTO(ByVal IdProjecto50 As String) As String

        Dim Condicao As String = " WHERE CodigoProjecto = ?"
        Dim Query01 As String
        '_____________
        Dim Conexao_com_mysql As New OleDbConnection
        Dim Objecto_Consulta As New OleDbCommand
        Conexao_com_mysql.ConnectionString = String_de_conexao_local80
        Conexao_com_mysql.Open()
        '_____________________________________
        Query01 = "SELECT TipoDeEmissao FROM " & NomeDaTabela23 & "" & Condicao & ""
        Objecto_Consulta.CommandText = Query01
        Objecto_Consulta.CommandType = CommandType.Text
        Objecto_Consulta.Parameters.AddWithValue("?", "" & IdProjecto50)
        Objecto_Consulta.Connection = Conexao_com_mysql

        Dim reader As OleDbDataReader = Objecto_Consulta.ExecuteReader()

        '_____________________________
        reader.Read()
        Dim Codigo_do_Tipo_de_Documento As String = reader.Item(0)
        Conexao_com_mysql.Close()

        BUSCAR_CODIGO_TIOPO_DOCUMENTO_DESTE_PROJECTO = Codigo_do_Tipo_de_Documento

    End Function
End Class
