' Reads and writes pro-forma service sales in table tb011VendasServicosProf through OleDb. The
' methods that query directly each open their own connection from the string the constructor
' stores and close it when done. A pro-forma starts as a row of zeros inserted by
' ADICIONAR_VENDA_INICIALIZADA, numbered per economic year through BUSCAR_NOVA_NUMERACAO. The
' update methods then fill in its values, ACTUALIZAR_CONCLUINDO_A_VENDA confirms it,
' EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA removes it while its value is still zero, and
' ANULAR_SERVICO_REAL flags it and cancels its debt entry. Reading one pro-forma and converting it
' are handed to VendaServicoMecanico013REAL, and the result is copied back by property name.
' Caller values pass through ADICIONAR_PARAMETRO as positional text parameters, and the Windows
' Forms import serves the message boxes shown on cancellation.
Imports System.Windows.Forms

''' <summary>
''' Instances play two roles: a data-access object bound to one connection string, and the record
''' that BUSCAR_UMA_VENDA1 and LISTAR_VENDAS_DE_UM_PERIODO fill and return. Methods that need a
''' helper create a fresh instance with the same string instead of reusing this one.
''' </summary>
Public Class VendaServicoMecanico013PROF
    ''' <summary>
    ''' BUSCAR_UMA_VENDA1 matches every public property here by name against
    ''' VendaServicoMecanico013REAL. Renaming or adding one without a public property of the same
    ''' name and a compatible type there makes that copy throw.
    ''' </summary>
    Public Property Numero_venda As Integer
    Public Property Codigo_Venda As String
    Public Property Codigo_Cliente As String
    ''' <summary>
    ''' In LISTAR_VENDAS_DE_UM_PERIODO this first takes the NomeCliente column and is then
    ''' overwritten by the upper-cased client designation from tb01Clientes.
    ''' </summary>
    Public Property Nome_Cliente As String
    Public Property Apelido_Cliente As String
    Public Property DataVenda As Date
    ''' <summary>
    ''' LISTAR_VENDAS_DE_UM_PERIODO fills this from the UsuarioMesmo column, not from the Username
    ''' column of the table.
    ''' </summary>
    Public Property Username As String
    Public Property Codigo_Categoria As String
    Public Property Nome_Categoria As String
    ''' <summary>
    ''' Filled from ValorVenda in the period listing; Valor_Liquido is this value minus
    ''' DescontoComercial.
    ''' </summary>
    Public Property Valor_Total_Com_imposto As Double
    ''' <summary>
    ''' Derived in the listing, not read from a column: ValorVenda minus the discount, e.g. 1000 -
    ''' 50 = 950.
    ''' </summary>
    Public Property Valor_Liquido As Double
    Public Property Valor_das_pecas As Double
    Public Property Valor_dos_outros_servicos As Double
    Public Property Valor_do_Orcamento_total As Double
    Public Property Valor_Liquido_Extenso As String
    Public Property Valor_Entregue As Double
    ''' <summary>
    ''' Derived as Valor_Entregue minus Valor_Liquido, so it goes negative when less than the net
    ''' value was handed over: 900 delivered on a net 950 gives -50.
    ''' </summary>
    Public Property Valor_Troco As Double
    Public Property Valor_Mao_de_Obra As Double
    Public Property Valor_IVA As Double
    ''' <summary>
    ''' The period listing stores the DescontoFinanceiro column here. The update methods of this
    ''' class write only DescontoFinanceiro; DescontoComercial keeps the zero written at insert.
    ''' </summary>
    Public Property DescontoComercial As Double = 0.0
    Public Property DescontoFinanceiro As Double = 0.0
    ''' <summary>
    ''' Sum of the ValorCaixa and ValorBanco columns, worked out in the period listing.
    ''' </summary>
    Public Property Valor_JaLiquidado As Double = 0.0
    ''' <summary>
    ''' Taken from ValorCliente, which ACTUALIZAR_CONCLUINDO_A_VENDA sets to the amount payable on
    ''' credit.
    ''' </summary>
    Public Property ValorAPrazo As Double = 0.0
    ''' <summary>
    ''' Read from ValorAindaNaoLiquidado. That column starts equal to the credit amount on
    ''' confirmation and is lowered by DIMINUIR_VALOR_RESIDUAL.
    ''' </summary>
    Public Property ValorAindaPorPagar As Double = 0.0
    Public Property Valor_Total_sem_imposto As Double
    Public Property Valor_Total_IVA As Double
    Public Property ComentarioTextoZona1 As String
    Public Property ComentarioTextoZona2 As String
    Public Property ComentarioTextoZona3 As String
    Public Property ComentarioTextoZona4 As String
    ''' <summary>
    ''' Read from the TipoDeEmissao column.
    ''' </summary>
    Public Property CodigoTipoDocumento As String
    ''' <summary>
    ''' Read from CodigoDoDocumentoNoSaft, which holds 'Vazio' after insert and receives
    ''' Codigo_do_no_saft50 on confirmation.
    ''' </summary>
    Public Property CodigoVendaAGT As String
    Public Property CodigoVendaProformaMae As String
    Public Property CodigoVendaProformaMaeAGT As String
    Public Property NifCliente As String
    Public Property NomeCliente As String
    Public Property TelefoneCliente As String
    Public Property EnderecoDeCarga As String
    Public Property EnderecoDeDescarga As String
    Public Property EnderecoDoCliente As String
    Public Property OrigemDocumento As String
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
    ''' Private, so the reflection copy in BUSCAR_UMA_VENDA1 skips it. Instances get it only through
    ''' the constructor, and each direct query opens a new connection with it.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Only stores the connection string; no connection is opened until a method runs.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' OleDb binds parameters by position, not by name, so each call fills the next ? in the
    ''' command text, and callers must add them in the exact order of the ? marks. Concatenating
    ''' with an empty string turns Nothing into an empty string and any other value into its text
    ''' form. All parameters therefore reach the database as strings, a Double in the current
    ''' culture's number format.
    ''' </summary>
    Private Shared Sub ADICIONAR_PARAMETRO(ByVal Comando50 As OleDb.OleDbCommand, ByVal Valor50 As Object)
        Comando50.Parameters.AddWithValue("?", CStr("" & Valor50))
    End Sub

    ''' <summary>
    ''' Turns the pro-forma into a sale of the sales table as VendaServicoMecanico013REAL does (its
    ''' parts, services and labour copied under the new code), and returns the new sale's code.
    ''' </summary>
    Public Function CONVERTER_PROFORMA_PARA_NORMAL(ByVal CodigoFacturaProforma50 As String, ByVal CodigoCaixa50 As String, ByVal Data50 As Date,
                                                   ByVal Usuario50 As String, ByVal UsuarioMesmo50 As String, ByVal NomeUsuario50 As String,
                                                   ByVal CodigoProjecto50 As String, ByVal CodigoTipoDocumento50 As String) As String

        ' The helper is built with False here, whereas BUSCAR_UMA_VENDA1 builds its helper with
        ' True; the new sale's code from the helper is returned unchanged.
        Dim VendaNormal As New VendaServicoMecanico013REAL(String_de_conexao_local80, False)

        Return VendaNormal.CONVERTER_PROFORMA_PARA_NORMAL(CodigoFacturaProforma50, CodigoCaixa50, Data50, Usuario50, UsuarioMesmo50, NomeUsuario50, CodigoProjecto50, CodigoTipoDocumento50)
    End Function
    ''' <summary>
    ''' Reads one pro-forma of tb011VendasServicosProf as VendaServicoMecanico013REAL reads it from
    ''' that table (same columns, same totals of parts, services and labour) and returns its values
    ''' in this class's properties, which have the same names.
    ''' </summary>
    Public Function BUSCAR_UMA_VENDA1(ByVal CodigoVenda50 As String) As VendaServicoMecanico013PROF

        ' The helper built with True runs the query; this method only copies its result into an
        ' instance of this class.
        Dim Lida As VendaServicoMecanico013REAL = New VendaServicoMecanico013REAL(String_de_conexao_local80, True).BUSCAR_UMA_VENDA1(CodigoVenda50)
        Dim Venda As New VendaServicoMecanico013PROF(String_de_conexao_local80)
        ' GetProperties without binding flags returns only public properties, so each public
        ' property here is read from the helper by the same name and written into the new
        ' instance. A name with no match in VendaServicoMecanico013REAL makes GetProperty return
        ' Nothing and GetValue throw a NullReferenceException, and a type mismatch makes SetValue
        ' throw.
        For Each Propriedade In GetType(VendaServicoMecanico013PROF).GetProperties()
            Propriedade.SetValue(Venda, GetType(VendaServicoMecanico013REAL).GetProperty(Propriedade.Name).GetValue(Lida, Nothing), Nothing)
        Next

        Return Venda
    End Function
    ''' <summary>
    ''' Returns the next free number for the given table and economic year: the highest Numeracao
    ''' plus one. The table name and year are spliced into the SQL text, so the name must be a table
    ''' that has Numeracao and AnoEconomico columns.
    ''' </summary>
    Public Function BUSCAR_NOVA_NUMERACAO(ByVal Nome_da_Tabela50 As String, ByVal Ano50 As Integer) As Integer

        Dim Sql As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Leitor As OleDb.OleDbDataReader
        Dim Numeracao As Integer
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        ' AnoEconomico is compared unquoted, so Ano50 goes in as a plain integer such as 2024 and
        ' numbering restarts for each economic year.
        Sql = "SELECT MAX(Numeracao) FROM " & Nome_da_Tabela50 & " where AnoEconomico = " & Ano50 & ""
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao

        Leitor = Comando.ExecuteReader
        ' With no rows for that year MAX returns NULL. GetInt32 then throws on the DBNull value
        ' and the Catch sets zero, so the first number of a year is 1; with a maximum of 41 the
        ' result is 42.
        Leitor.Read()
        Try
            Numeracao = Leitor.GetInt32(0)

        Catch ex As Exception
            Numeracao = 0
        End Try

        Conexao.Close()
        Return Numeracao + 1
    End Function

    ''' <summary>
    ''' Inserts an empty, unconfirmed pro-forma row and returns its code. Amounts are zero,
    ''' Confirmada is False and EstadoDoDocumento is 'N', so the row is a shell that the update
    ''' methods and ACTUALIZAR_CONCLUINDO_A_VENDA fill in later. While ValorVenda stays zero,
    ''' EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA can remove it.
    ''' </summary>
    Public Function ADICIONAR_VENDA_INICIALIZADA(ByVal CodigoCaixa50 As String, ByVal CodigoCliente50 As String, ByVal Nome_Cliente50 As String, ByVal Data_Diario50 As Date,
                                                 ByVal Username50 As String, ByVal UsuarioMesmo50 As String, ByVal Codigo_Cat_Servico50 As String,
                                                 ByVal ComentarioZona1 As String, ByVal ComentarioZona2 As String, ByVal ComentarioZona3 As String,
                                                 ByVal PrefixoDaFactura50 As String, ByVal Ano50 As Integer, ByVal Nif_Cli50 As String, ByVal Telefone50 As String,
                                                 ByVal IdTipoDOC50 As String, ByVal NomeCompletoDoUsuario50 As String, ByVal CAEdaActividade50 As String,
                                                 ByVal CaeNata50 As String, ByVal Origem_P_ou_M_ou_I50 As String, ByVal NossoEnderecoXML50 As String,
                                                 ByVal EnderecoXMLDoCliente50 As String, ByVal LocalDeEntregaDosProdutos50 As String, ByVal CodigoVendaProForma50 As String,
                                                 ByVal CodigoVendaProFormaAGT50 As String, ByVal CodigoProjecto50 As String, ByVal EhPadrao50 As Boolean) As String


        Dim Nova_Venda_Servico As String
        Dim Sql_inserir_venda As String

        Dim Data_do_Diario As Date
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Comando_Sql As String
        Dim Inserir_Venda As VendaServicoMecanico013PROF
        Dim Sql_adicionar_Venda As String
        Dim Condicao As String
        Dim Leitor_insercao As OleDb.OleDbDataReader
        Inserir_Venda = New VendaServicoMecanico013PROF(String_de_conexao_local80)
        Dim Numeracao As String
        ' The number comes from a separate query on its own connection, run before this method
        ' opens its own, and is keyed by Ano50.
        Dim Proximo_Numeracao As Integer = Inserir_Venda.BUSCAR_NOVA_NUMERACAO("tb011VendasServicosProf", Ano50)
        '=====================================================================================
        Dim Lista_de_campos_da_tabela As String
        Dim NomeDoCliente As String
        Dim ValorVenda As String
        Dim Nome_de_lista_venda As String
        Dim Dados_da_VendaDB As String
        Dim ValorCliente As String
        Dim ValorCaixa As String
        Dim ValorBanco As String
        Dim DescontoComercial As String
        Dim DescontoFinanceiro As String
        Dim AnoEconomico As String
        Dim ValorLiquidoEntregue As String
        Dim TaxaJuros As String
        Dim NumeroDePrestacoes As String
        Dim Confirmada As String
        Dim CMV As String
        Dim ImpostoDeConsumo As String
        Dim Hora As String
        Dim Minuto As String
        Dim MaoDeObra As String
        Dim EstadoDoDocumento As String
        Dim ComentarioZona11 As String
        Dim ComentarioZona22 As String
        Dim ComentarioZona33 As String
        Dim Comentariozona44 As String
        Dim LancadaNaTesouraria As String
        Dim LancadaNaContabilidade As String
        Dim CodigoEncomenda As String
        Dim ValorAdiantado As String
        Dim DATAnavendaModificada As String
        Dim MotivoDaAlteracaoDoEstado As String
        Dim UsernameDoModificador As String
        Dim CodigoDeBarrasDaVenda As String
        Dim Segundo As String
        Dim TipoDeEmissao As String
        Dim ValorAindaNaoLiquidado As String
        Dim NifDoCliente As String
        Dim TelefoneDoCliente As String
        Dim CodigoDoDocumentoNoSaft As String
        Dim NomeCompletoDoUtilizador As String
        Dim MotivoDaIsencao As String
        Dim QuatroDigitosDoHash As String
        Dim DataEnvioDaMercadoria As String
        Dim FormasDePagamento As String
        Dim DataDaEntrega As String
        Dim EnderecoDeCargaXML As String
        Dim EnderecoDeDescargaXML As String
        Dim MoradaDoCliente As String
        Dim OrigemDoDocumento As String
        Dim CodigoMoeda As String
        Dim TaxaDeCambio As String
        Dim AcordosXML As String
        Dim OrderReferencesAGT As String
        Dim ReferencesAGT As String
        Dim CodigoActividadeEconomicaAGT As String
        Dim CaeNata1 As String
        Dim LocalDeEntregaDosprodutos As String
        Dim EstadoDeRectificacaoPorNC As String
        Dim VendaPadrao As String
        Dim UsuarioMesmo1 As String
        Dim CodigoTipoProjecto1 As String
        Dim CodigoProjecto1 As String
        Dim CodigoDaFacturaProFormaMae As String
        Dim CodigoDaFacturaProFormaMaeAGT As String
        Dim CodigoInternoDocumentoNoSaft As String
        Dim Motivo_de_isencao As String

        Dim Variavel_vazia As String
        Dim Novo_servico As Double = 0.0
        Dim IdServicoStock As Double = 0.0
        ' MotivoDaIsencao is stored as 'IVA' at insert; ACTUALIZAR_CONCLUINDO_A_VENDA later
        ' overwrites it with 'Nenhum'.
        Motivo_de_isencao = "IVA"
        QuatroDigitosDoHash = ""
        ' This zero is the value written into every amount column below; concatenated inside
        ' quotes it becomes the text '0'.
        Dim Novoservico_melhorado As Double = 0.0
        ' 'Vazio' fills CodigoDoDocumentoNoSaft at insert, and CodigoVendaAGT shows it until
        ' confirmation replaces it.
        Dim Estado As String = "Vazio"
        Dim EnderecoDeCarga As String = "Vazio"
        Data_do_Diario = Now.Date.Date
        Dim dataDaUltimaModificacao As String
        ' Insert timestamp in the format produced by COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT,
        ' stored in DataDaUltimaModificacao.
        dataDaUltimaModificacao = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)
        Dim Estado_de_rectificacao_por_nc As String
        Estado_de_rectificacao_por_nc = "N"
        Dim MotivoDaAlteracao As String
        MotivoDaAlteracao = "Inicialização da venda"
        Dim Exists As Integer = 0
        Dim prefixoDeNumeracao As String
        ' The code is 'Ps' followed by the number, e.g. 'Ps42' for number 42. When EhPadrao50 is
        ' True it becomes '0' instead, so rows inserted that way share the code '0'. The same text
        ' goes into CodigoVendaServico and CodigoDeBarrasDaVenda and is what the method returns.
        prefixoDeNumeracao = "Ps" & Proximo_Numeracao
        If EhPadrao50 = True Then
            prefixoDeNumeracao = "0"
        End If
        ' '0' fills CodigoEncomenda, and Tipo_de_venda's '---' fills ComentarioZona4, the one
        ' comment zone not supplied by the caller.
        Dim Ehproforma As String = "0"
        Dim Tipo_de_venda = "---"
        Dim CodigoVendaORIGINALDAPADRAO As String
        CodigoVendaORIGINALDAPADRAO = "0"
        '============================================================================================
        Dim ValorNovo As Double = 0.0
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '====================================================================================
        Dim Contador As Integer
        Dim Contador1 As Integer

        '==============================================================================================
        Dim hora12 As Integer = Now.Hour
        Dim minuto12 As Integer = Now.Minute
        '==========================================================================================
        'ESTE É SOMENTE SERVICO FEITO DIRECTAMENTE MAS COM DATA
        'NAO HA STOCKS AQUI
        '==============================================================================
        'ESTAS VARIAVEIS ACIMA SAO PARA LISTAR OS SERVICOS DE MANEIRA PARCIAL PARA FACILIAR A  LEITURA DEPOIS
        '====================================================================================================================
        ' SALVAR NOVO CLIENTE NOVA VENDA
        Lista_de_campos_da_tabela = "Numeracao, CodigoVendaServico, CodigoCaixa, CodigoCliente, NomeCliente,"
        ValorVenda = "ValorVenda, DataRegistoDiario, PrazoEmDias, Username, ValorCliente,"
        ValorCaixa = "ValorCaixa, ValorBanco, DescontoComercial, DescontoFinanceiro, AnoEconomico, ValorLiquidoEntregue,"
        TaxaJuros = "TaxaJuros, NumeroDePrestacoes, Confirmada, CMV, ImpostoDeConsumo,"
        Hora = "Hora, Minuto, MaoDeObra, CodigoCategoriaServico, EstadoDoDocumento,"
        ComentarioZona11 = "ComentarioZona1, ComentarioZona2, ComentarioZona3, ComentarioZona4,"
        LancadaNaTesouraria = "LancadaNaTesouraria, LancadaNaContabilidade, CodigoEncomenda,"
        ValorAdiantado = "ValorAdiantado, DataDaUltimaModificacao, MotivoDaAlteracaoDoEstado, UsernameDoModificador,"
        CodigoDeBarrasDaVenda = "CodigoDeBarrasDaVenda, Segundo, TipoDeEmissao, ValorAindaNaoLiquidado,"
        NifDoCliente = "NifDoCliente, TelefoneDoCliente, CodigoDoDocumentoNoSaft, NomeCompletoDoUtilizador,"
        MotivoDaIsencao = "MotivoDaIsencao, QuatroDigitosDoHash, DataEnvioDaMercadoria, FormasDePagamento, "
        DataDaEntrega = "DataDaEntrega, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente,"
        OrigemDoDocumento = "OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, AcordosXML,"
        OrderReferencesAGT = "OrderReferencesAGT, ReferencesAGT, CodigoActividadeEconomicaAGT, CaeNata, LocalDeEntregaDosprodutos,"
        EstadoDeRectificacaoPorNC = "EstadoDeRectificacaoPorNC, VendaPadrao, UsuarioMesmo, CodigoTipoProjecto,"
        CodigoProjecto1 = "CodigoProjecto, CodigoDaPreFactura, CodigoDaPreFacturaAGT"
        CodigoInternoDocumentoNoSaft = ""

        '++++++++++++++++++++++++++++++++++++++++++++++++++

        Nova_Venda_Servico = "" & Proximo_Numeracao & ", '" & prefixoDeNumeracao & "', ?, ?, ?,"

        ' PrazoEmDias starts at 0 and the ? takes Username50. Data_Diario50 goes in as quoted text
        ' in the current culture's date format.
        Dados_da_VendaDB = "'" & Novoservico_melhorado & "', '" & Data_Diario50 & "', 0, ?, '" & Novoservico_melhorado & "',"
        Dim Caixa_entrada As String
        ' Amount columns take '0'. AnoEconomico takes Ano50 unquoted, the same value
        ' BUSCAR_NOVA_NUMERACAO filters on, so the next call for that year counts this row.
        Caixa_entrada = "'" & Novoservico_melhorado & "', '" & Novoservico_melhorado & "', '" & Novoservico_melhorado & "', '" & Novoservico_melhorado & "', " & Ano50 & ", '" & Novoservico_melhorado & "',"
        Dim jurosssssss As String
        ' NumeroDePrestacoes 0 and Confirmada False are literals, so ESTA_CONFIRMADA12 returns
        ' False for the row until ACTUALIZAR_CONCLUINDO_A_VENDA sets it True.
        jurosssssss = "'" & Novoservico_melhorado & "', 0, False, '" & Novoservico_melhorado & "', '" & Novoservico_melhorado & "',"
        Dim localizacao As String
        ' The ? here is CodigoCategoriaServico, which LISTAR_VENDAS_DE_UM_PERIODO later joins to
        ' tb07CategoriaServicos. A category code absent from that table keeps the row out of the
        ' listing.
        localizacao = "" & hora12 & ", " & minuto12 & ", '" & Novoservico_melhorado & "', ?, 'N',"
        Dim Comentarios As String
        ' Three ? marks for comment zones 1 to 3; zone 4 gets the fixed '---'.
        Comentarios = "?, ?, ?, '" & Tipo_de_venda & "',"
        Dim TESOURARIA As String
        ' LancadaNaTesouraria and LancadaNaContabilidade start as unquoted False.
        TESOURARIA = "False, False, '" & Ehproforma & "',"
        Dim Adiantado As String
        ' ValorAdiantado 0, the timestamp and the fixed motive are literals. The ? is
        ' UsernameDoModificador, which receives Username50 a second time.
        Adiantado = "'" & ValorNovo & "', '" & dataDaUltimaModificacao & "','" & MotivoDaAlteracao & "',?,"
        Dim Faltante As String
        ' The code again as CodigoDeBarrasDaVenda, then the current second, a ? for TipoDeEmissao
        ' taken from IdTipoDOC50, and 0 still owed.
        Faltante = "'" & prefixoDeNumeracao & "', " & Now.Second & ", ?, '" & Novoservico_melhorado & "',"
        Dim motivo As String
        ' Nif and phone as ?, 'Vazio' for CodigoDoDocumentoNoSaft, then a ? for
        ' NomeCompletoDoUtilizador.
        motivo = "?, ?, '" & Estado & "', ?,"
        '"MotivoDaIsencao, QuatroDigitosDoHash, DataEnvioDaMercadoria, FormasDePagamento, "
        Dim IsencaoMotice As String
        ' DataEnvioDaMercadoria is today's date as text, QuatroDigitosDoHash starts empty and
        ' FormasDePagamento starts as 'Vazio'.
        IsencaoMotice = "'" & Motivo_de_isencao & "', '" & QuatroDigitosDoHash & "', '" & Data_do_Diario & "', 'Vazio',"
        ' "DataDaEntrega, EnderecoDeCargaXML, EnderecoDeDescargaXML, MoradaDoCliente,"
        Dim Caminho As String
        ' DataDaEntrega is today. The three ? marks take NossoEnderecoXML50 for both the loading
        ' and the unloading address and EnderecoXMLDoCliente50 for MoradaDoCliente.
        Caminho = "'" & Data_do_Diario & "', ?, ?, ?,"
        '"OrigemDoDocumento, CodigoMoeda, TaxaDeCambio, AcordosXML,"
        Dim Estado_faltante As String
        ' The ? is the document origin; CodigoMoeda starts as 'AOA', TaxaDeCambio as 0 and
        ' AcordosXML as 'Vazio'.
        Estado_faltante = "?, 'AOA', '" & Novoservico_melhorado & "','Vazio',"
        ' "OrderReferencesAGT, ReferencesAGT, CodigoActividadeEconomicaAGT, CaeNata, LocalDeEntregaDosprodutos,"
        Dim Baixar_stock As String
        ' Both reference columns start as 'Vazio'. The three ? marks take CAEdaActividade50,
        ' CaeNata50 and LocalDeEntregaDosProdutos50.
        Baixar_stock = "'Vazio', 'Vazio', ?, ?, ?,"
        ' "EstadoDeRectificacaoPorNC, VendaPadrao, UsuarioMesmo, CodigoTipoProjecto,"
        Dim Resetar_stock As String
        ' This chunk holds five values for the four columns in its header, and the fifth ? spills
        ' into CodigoProjecto, the first column of the last group. EhPadrao50 is written unquoted
        ' as True or False. The ? marks take UsuarioMesmo50, Nothing and CodigoProjecto50.
        Resetar_stock = "'" & Estado_de_rectificacao_por_nc & "', " & EhPadrao50 & ", ?, ?, ?,"
        ' "CodigoProjecto, CodigoDaPreFactura, CodigoDaPreFacturaAGT"
        Dim Proximo_Mes_Para_ver As String
        Proximo_Mes_Para_ver = "?, ?"
        Dim Sem_numeracao As String
        Sem_numeracao = ""

        ' Column names are joined in the same chunk order as the values on the next line;
        ' CodigoInternoDocumentoNoSaft adds nothing.
        Variavel_vazia = Lista_de_campos_da_tabela & ValorVenda & ValorCaixa & TaxaJuros & Hora & ComentarioZona11 & LancadaNaTesouraria & ValorAdiantado & CodigoDeBarrasDaVenda & NifDoCliente & MotivoDaIsencao & DataDaEntrega & OrigemDoDocumento & OrderReferencesAGT & EstadoDeRectificacaoPorNC & CodigoProjecto1 & CodigoInternoDocumentoNoSaft

        ' The joined values hold 25 ? marks, matching the 25 ADICIONAR_PARAMETRO calls below one
        ' for one.
        Nova_Venda_Servico = Nova_Venda_Servico & Dados_da_VendaDB & Caixa_entrada & jurosssssss & localizacao & Comentarios & TESOURARIA & Adiantado & Faltante & motivo & IsencaoMotice & Caminho & Estado_faltante & Baixar_stock & Resetar_stock & Proximo_Mes_Para_ver & Sem_numeracao
        '=============================================================================
        'AQUI E PARA INSERIR A NOVA VENDA SERVICO
        ' SE NAO ESTIVER A EXECUTA-LA SIGNIFICA QUE AINDA NAO FOI CONFIRMADA A VENDA

        Sql_inserir_venda = "INSERT INTO tb011VendasServicosProf (" & Variavel_vazia & ") VALUES (" & Nova_Venda_Servico & ")"

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Comando.CommandText = Sql_inserir_venda
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ' From here the parameter order mirrors the ? marks from left to right. The chunk comments
        ' above show which column each one fills.
        ADICIONAR_PARAMETRO(Comando, CodigoCaixa50)
        ADICIONAR_PARAMETRO(Comando, CodigoCliente50)
        ADICIONAR_PARAMETRO(Comando, Nome_Cliente50)
        ADICIONAR_PARAMETRO(Comando, Username50)
        ADICIONAR_PARAMETRO(Comando, Codigo_Cat_Servico50)
        ADICIONAR_PARAMETRO(Comando, ComentarioZona1)
        ADICIONAR_PARAMETRO(Comando, ComentarioZona2)
        ADICIONAR_PARAMETRO(Comando, ComentarioZona3)
        ADICIONAR_PARAMETRO(Comando, Username50)
        ADICIONAR_PARAMETRO(Comando, IdTipoDOC50)
        ADICIONAR_PARAMETRO(Comando, Nif_Cli50)
        ADICIONAR_PARAMETRO(Comando, Telefone50)
        ADICIONAR_PARAMETRO(Comando, NomeCompletoDoUsuario50)
        ADICIONAR_PARAMETRO(Comando, NossoEnderecoXML50)
        ADICIONAR_PARAMETRO(Comando, NossoEnderecoXML50)
        ADICIONAR_PARAMETRO(Comando, EnderecoXMLDoCliente50)
        ADICIONAR_PARAMETRO(Comando, Origem_P_ou_M_ou_I50)
        ADICIONAR_PARAMETRO(Comando, CAEdaActividade50)
        ADICIONAR_PARAMETRO(Comando, CaeNata50)
        ADICIONAR_PARAMETRO(Comando, LocalDeEntregaDosProdutos50)
        ADICIONAR_PARAMETRO(Comando, UsuarioMesmo50)
        ' Nothing becomes an empty string through ADICIONAR_PARAMETRO, so CodigoTipoProjecto is
        ' stored empty until ACTUALIZAR_DADOS_DO_PROJECTO sets it.
        ADICIONAR_PARAMETRO(Comando, Nothing)
        ADICIONAR_PARAMETRO(Comando, CodigoProjecto50)
        ' The last two values fill CodigoDaPreFactura and CodigoDaPreFacturaAGT,
        ' the final two ? marks, which come from Proximo_Mes_Para_ver.
        ADICIONAR_PARAMETRO(Comando, CodigoVendaProForma50)
        ADICIONAR_PARAMETRO(Comando, CodigoVendaProFormaAGT50)

        ' If the INSERT throws, the exception leaves this method and the connection is closed.
        ' Otherwise the code built above is returned.
        Try
            Leitor_insercao = Comando.ExecuteReader
        Finally
            Conexao.Close()
        End Try

        Return prefixoDeNumeracao

    End Function
    ''' <summary>
    ''' Fills in and confirms a pro-forma matched by CodigoVendaServico, and returns True only when
    ''' exactly one row changed. Amounts are written as quoted text of the Doubles in the current
    ''' culture's format. Client, user, document and address data go through 17 positional
    ''' parameters, plus one more for the WHERE.
    ''' </summary>
    Public Function ACTUALIZAR_CONCLUINDO_A_VENDA(ByVal Codigo_Venda50 As String, ByVal Codigo_do_no_saft50 As String, ByVal Novo_codigo_do_Cliente50 As String, ByVal Apelido_do_Cliente50 As String, ByVal Valor_da_Venda50 As Double,
                                                  ByVal Prazo_Pagamento50 As Integer, ByVal Valor_pago_no_Banco50 As Double, ByVal Valor_pago_na_Caixa50 As Double,
                                                  ByVal Valor_a_pagar_a_Prazo50 As Double, ByVal Valor_Entregue50 As Double, ByVal Taxa_de_Juros50 As Double,
                                                  ByVal Numero_de_prestacoes50 As Integer, ByVal Iva50 As Double, ByVal Hora50 As Integer, ByVal Minuto50 As Integer,
                                                  ByVal Codigo_Caixa50 As String, ByVal Ano50 As Integer, ByVal Username50 As String, ByVal UsuarioMesmo50 As String,
                                                  ByVal Desconto_Comercial50 As Double, ByVal Desconto_financeiro50 As Double, ByVal Tipo_de_Documento50 As String,
                                                  ByVal Nif_Cli50 As String, ByVal Telef_Cli5 As String, ByVal Valor_Tributavel50 As Double,
                                                  ByVal Quatro_digitos_da_Assinatura50 As String, ByVal Data_Envio50 As Date, ByVal Formas_de_pagamento50 As String,
                                                  ByVal Endereco_de_DescargaXML51 As Object, ByVal Morada_do_ClienteXML52 As Object, ByVal OrigemDoDocumento_P_ou_M50 As String,
                                                  ByVal LancarTodaVenda50 As Boolean, ByVal CodigoMoeda50 As String, ByVal TaxaCambio50 As Double, ByVal OrderReferencesXML50 As Object,
                                                  ByVal ReferencesXML50 As Object, ByVal CodigoDaActividadeEconomica50 As String, ByVal LocalDeEntregaDosProdutos50 As String) As Boolean

        Dim Codigo_do_utilizador_registado50 As String
        Dim Sql_do_codigo_cliente As String
        Dim Sql_valor_caixa As String
        Dim Sql_valor_banco As String
        Dim Sql_taxa_de_juros As String
        Dim Sql_iva As String
        Dim Sql_hora_e_minuto As String
        Dim dataaa_Actual As String
        Dim Sql_motivo_da_alteracao_de_Estado As String
        Dim segundo As Integer
        Dim Sql_segundo_tipo_de_emissao As String
        Dim Sql_telefone_do_Cliente As String
        Dim Sql_codigo_do_no_saft As String
        Dim Sql_quatro_digitos_da_Assinatura As String
        Dim Sql_data_de_entrega As String
        Dim Sql_Endereco_de_descargaXML As String
        Dim Sql_origem_do_documento As String
        Dim Sql_OrderReferences As String
        Dim Sql_codigo_de_actividade_economica As String

        Dim Sql_codiGo_registado_na_SIGE As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Comando_Sql As String
        ' Stored in DataDaUltimaModificacao, in the same format as the timestamp written at
        ' insert.
        dataaa_Actual = Torvalor.Converter.COLOCATR_ESTA_DATA_EM_TEMPO_COMPLETO_SAFT(Now.Date.Date, Now.Hour, Now.Minute, Now.Second)
        Dim Actualizar_Venda As VendaServicoMecanico013PROF
        Dim Actualizar_Gasto As Gastos
        Dim Actualizar_Kilapi As KilapiDado
        Dim Total_registos_de_vendas As Integer
        Dim Leitor_insercao As OleDb.OleDbDataReader
        Dim hora As Integer
        Dim minuto As Integer

        ' UsernameDoModificador receives Username50.
        Codigo_do_utilizador_registado50 = Username50

        '==================================
        'PARA Vendas
        Dim Nome_do_grupo As String
        ' Fixed motive written to MotivoDaAlteracaoDoEstado, replacing the 'Inicialização da
        ' venda' set at insert.
        Nome_do_grupo = "Finalização da venda"
        Dim tipoGastoo As String
        ' Written to MotivoDaIsencao, replacing the 'IVA' set at insert.
        tipoGastoo = "Nenhum"
        '=================================================================================================================
        hora = Now.Hour
        minuto = Now.Minute
        segundo = Now.Second
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        '=======================================================================================================================
        ' Vamos mudar os dados de venda

        Sql_do_codigo_cliente = "CodigoCliente = ?, NomeCliente = ?, ValorVenda = '" & Valor_da_Venda50 & "', PrazoEmDias = " & Prazo_Pagamento50 & ","
        ' ValorCliente here and ValorAindaNaoLiquidado further on both get
        ' Valor_a_pagar_a_Prazo50. With 400 passed, both store 400, and DIMINUIR_VALOR_RESIDUAL
        ' later lowers only ValorAindaNaoLiquidado.
        Sql_valor_caixa = "ValorCliente = '" & Valor_a_pagar_a_Prazo50 & "', ValorCaixa = '" & Valor_pago_na_Caixa50 & "',"
        Sql_valor_banco = "ValorBanco = '" & Valor_pago_no_Banco50 & "', DescontoFinanceiro = '" & Desconto_financeiro50 & "', ValorLiquidoEntregue = '" & Valor_Entregue50 & "',"
        Sql_taxa_de_juros = "TaxaJuros = '" & Taxa_de_Juros50 & "', NumeroDePrestacoes = " & Numero_de_prestacoes50 & ","
        ' Confirmada becomes True here, which is what ESTA_CONFIRMADA12 reads; ImpostoDeConsumo
        ' takes Iva50.
        Sql_iva = "Confirmada = True, " & "ImpostoDeConsumo = '" & Iva50 & "', "
        Sql_hora_e_minuto = "Hora = " & Hora50 & ", Minuto = " & Minuto50 & ", DataDaUltimaModificacao = '" & dataaa_Actual & "',"
        Sql_motivo_da_alteracao_de_Estado = "MotivoDaAlteracaoDoEstado = '" & Nome_do_grupo & "', UsernameDoModificador = ?,"
        Sql_segundo_tipo_de_emissao = "Segundo = " & segundo & ", TipoDeEmissao = ?, ValorAindaNaoLiquidado = '" & Valor_a_pagar_a_Prazo50 & "',"
        Sql_telefone_do_Cliente = "NifDoCliente = ?, TelefoneDoCliente = ?,"
        Sql_codigo_do_no_saft = "CodigoDoDocumentoNoSaft = ?, MotivoDaIsencao = '" & tipoGastoo & "',"
        ' Data_Envio50 fills both DataEnvioDaMercadoria and DataDaEntrega as text in the current
        ' culture's date format.
        Sql_quatro_digitos_da_Assinatura = "QuatroDigitosDoHash = ?, DataEnvioDaMercadoria = '" & Data_Envio50 & "', "
        Sql_data_de_entrega = "DataDaEntrega = '" & Data_Envio50 & "', FormasDePagamento = ?,"
        ' EnderecoDeCargaXML keeps the value written at insert; only the unloading address and the
        ' client address are replaced.
        Sql_Endereco_de_descargaXML = "EnderecoDeDescargaXML = ?, MoradaDoCliente = ?,"
        Sql_origem_do_documento = " OrigemDoDocumento = ?, CodigoMoeda = ?, TaxaDeCambio = '" & TaxaCambio50 & "',"
        Sql_OrderReferences = " OrderReferencesAGT = ?, ReferencesAGT = ?,"
        Sql_codigo_de_actividade_economica = "CodigoActividadeEconomicaAGT = ?, LocalDeEntregaDosprodutos = ?"
        '================================================================================================================
        Sql_codiGo_registado_na_SIGE = Sql_do_codigo_cliente & Sql_valor_caixa & Sql_valor_banco & Sql_taxa_de_juros & Sql_iva & Sql_hora_e_minuto & Sql_motivo_da_alteracao_de_Estado & Sql_segundo_tipo_de_emissao & Sql_telefone_do_Cliente & Sql_codigo_do_no_saft & Sql_quatro_digitos_da_Assinatura & Sql_data_de_entrega & Sql_Endereco_de_descargaXML & Sql_origem_do_documento & Sql_OrderReferences & Sql_codigo_de_actividade_economica
        '=======================================================================================================================
        Comando_Sql = "UPDATE tb011VendasServicosProf SET " & Sql_codiGo_registado_na_SIGE & " WHERE CodigoVendaServico = ?"
        Comando.CommandText = Comando_Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, Novo_codigo_do_Cliente50)
        ADICIONAR_PARAMETRO(Comando, Apelido_do_Cliente50)
        ADICIONAR_PARAMETRO(Comando, Codigo_do_utilizador_registado50)
        ADICIONAR_PARAMETRO(Comando, Tipo_de_Documento50)
        ADICIONAR_PARAMETRO(Comando, Nif_Cli50)
        ADICIONAR_PARAMETRO(Comando, Telef_Cli5)
        ADICIONAR_PARAMETRO(Comando, Codigo_do_no_saft50)
        ADICIONAR_PARAMETRO(Comando, Quatro_digitos_da_Assinatura50)
        ADICIONAR_PARAMETRO(Comando, Formas_de_pagamento50)
        ADICIONAR_PARAMETRO(Comando, Endereco_de_DescargaXML51)
        ADICIONAR_PARAMETRO(Comando, Morada_do_ClienteXML52)
        ADICIONAR_PARAMETRO(Comando, OrigemDoDocumento_P_ou_M50)
        ADICIONAR_PARAMETRO(Comando, CodigoMoeda50)
        ADICIONAR_PARAMETRO(Comando, OrderReferencesXML50)
        ADICIONAR_PARAMETRO(Comando, ReferencesXML50)
        ADICIONAR_PARAMETRO(Comando, CodigoDaActividadeEconomica50)
        ADICIONAR_PARAMETRO(Comando, LocalDeEntregaDosProdutos50)
        ADICIONAR_PARAMETRO(Comando, Codigo_Venda50)

        ' RecordsAffected is read before the connection closes. For a code that matches no row it
        ' is 0 and the method returns False.
        Leitor_insercao = Comando.ExecuteReader
        Total_registos_de_vendas = Leitor_insercao.RecordsAffected

        '=================================================
        Actualizar_Venda = New VendaServicoMecanico013PROF(String_de_conexao_local80)
        Actualizar_Kilapi = New KilapiDado(String_de_conexao_local80)
        Actualizar_Gasto = New Gastos(String_de_conexao_local80)
        'Aqui nao iremos descontar nada no caixa

        Conexao.Close()
        ' With exactly one row changed, the sale is read back through BUSCAR_UMA_VENDA1, so a
        ' failure in that read throws instead of returning. The due date works out to today plus
        ' Prazo_Pagamento50 days, e.g. 30 days ahead for a term of 30.
        If Total_registos_de_vendas = 1 Then
            Dim categoria_por_cima_do_kilapi As String
            Dim Tipo_de_kilapi As String
            Dim CodigoVendaServico_a_vezes_Resolucao As String
            Dim Codigo_de_Entidade As String
            Dim data_de_registo_no_kilapi As Date
            Dim Data_limite_para_efectuar_o_pagamento As Date
            Dim Venda_dada As VendaServicoMecanico013PROF
            Venda_dada = New VendaServicoMecanico013PROF(String_de_conexao_local80)
            Venda_dada = Actualizar_Venda.BUSCAR_UMA_VENDA1(Codigo_Venda50)
            categoria_por_cima_do_kilapi = "Prestação de servíço (Factura Nº " & Codigo_Venda50 & ")"
            Tipo_de_kilapi = "PS"
            CodigoVendaServico_a_vezes_Resolucao = Codigo_Venda50
            Codigo_de_Entidade = Venda_dada.Codigo_Cliente
            data_de_registo_no_kilapi = Now.Date.Date
            Data_limite_para_efectuar_o_pagamento = Now.Date.Date.AddDays(Prazo_Pagamento50)
            Return True
        Else
            Return False
        End If


    End Function
    ''' <summary>
    ''' Flags the pro-forma as Anulada. If exactly one row changed, it asks KilapiDadoKKKKKK to
    ''' cancel the 'PS' entry tied to this code and the sale's client, then shows the outcome in a
    ''' message box. It returns True whenever the row was flagged, whatever happened to the debt. A
    ''' code matching no row, or several, returns False without touching the debt.
    ''' </summary>
    Public Function ANULAR_SERVICO_REAL(ByVal Codigo_Venda50 As String) As Boolean

        Dim Sql_actualizar_venda As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Comando_Sql As String
        Dim Leitor As OleDb.OleDbDataReader
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Dim Condicao_where As String
        Condicao_where = " WHERE CodigoVendaServico = ?"

        Sql_actualizar_venda = "UPDATE tb011VendasServicosProf SET Anulada = True" & Condicao_where & ""

        Comando.CommandText = Sql_actualizar_venda
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, Codigo_Venda50)

        Leitor = Comando.ExecuteReader
        Dim Total As Integer
        Total = Leitor.RecordsAffected
        ' The connection is closed before the debt step, which works through its own objects.
        Conexao.Close()

        '======================================================
        'Agora vamos anular o Kilapi que esta associado a esta venda de modo a facilitar relatorio
        Dim Actualizar_Venda As VendaServicoMecanico013PROF
        Dim Numeracao As Integer
        Dim Actualizar_Kilapi As KilapiDadoKKKKKK
        Actualizar_Venda = New VendaServicoMecanico013PROF(String_de_conexao_local80)
        Actualizar_Kilapi = New KilapiDadoKKKKKK(String_de_conexao_local80)
        'Criterios kilapi
        Dim Tipo_de_kilapi As String
        Dim CodigoVendaServico_a_vezes_Resolucao As String
        Dim Categoria_por_cima_do_kilapi As String
        Dim data_de_registo_no_kilapi As Date
        Dim Username_a_vezes_Actualizado As String
        Dim Codigo_de_Entidade As String
        Dim respostaSubtractar As Boolean
        '======================================================
        If Total = 1 Then

            Dim Venda_dada As VendaServicoMecanico013PROF
            Venda_dada = New VendaServicoMecanico013PROF(String_de_conexao_local80)
            ' The sale is read back for its client code, which together with the sale code and
            ' 'PS' identifies the debt entry to cancel.
            Venda_dada = Actualizar_Venda.BUSCAR_UMA_VENDA1(Codigo_Venda50)
            Categoria_por_cima_do_kilapi = "Prestação de servíço (Factura Nº " & Codigo_Venda50 & ")"
            'essta eh a descricao que sera anulada automaticamente
            Tipo_de_kilapi = "PS"
            CodigoVendaServico_a_vezes_Resolucao = Codigo_Venda50
            Username_a_vezes_Actualizado = Venda_dada.Username
            Codigo_de_Entidade = Venda_dada.Codigo_Cliente
            data_de_registo_no_kilapi = Now.Date.Date
            ' The Boolean result only chooses between the information box and the warning box
            ' below; it does not change the return value.
            respostaSubtractar = Actualizar_Kilapi.ANULAR_KILAPI_DESTA_ACTIVIDADE(Codigo_Venda50, Tipo_de_kilapi, Codigo_de_Entidade)
            If respostaSubtractar = True Then
                Dim Anulacao_msg As String()
                ' Each message is a one-element array joined with an empty comment, so the text
                ' shown is the message alone.
                Anulacao_msg = New String(0) {}
                Anulacao_msg(0) = "A dívida registada também foi anulada!"
                Dim Comentario_msg As String()
                Comentario_msg = New String(0) {}
                Comentario_msg(0) = ""
                Dim MensagemAviso5 As String
                Dim MensagemComentario As String
                Dim TituloAviso5 As String
                MensagemAviso5 = String.Concat(Anulacao_msg)
                MensagemComentario = String.Concat(Comentario_msg)


                TituloAviso5 = String.Concat(MensagemAviso5, MensagemComentario)
                MessageBox.Show(TituloAviso5, "JALNEVAN", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else

                Dim MenssagemSemSenha As String()
                Dim ComentarioSemSenha As String()
                MenssagemSemSenha = New String(0) {}
                MenssagemSemSenha(0) = "Não foi possível anular a dívida!"
                ComentarioSemSenha = New String(0) {}
                ComentarioSemSenha(0) = ""
                Dim MensagemAdvertencia As String
                Dim ComentarioAdvertencia As String
                Dim TituloAdvertencia As String
                MensagemAdvertencia = String.Concat(MenssagemSemSenha)
                ComentarioAdvertencia = String.Concat(ComentarioSemSenha)
                TituloAdvertencia = MensagemAdvertencia & ComentarioAdvertencia
                MessageBox.Show(TituloAdvertencia, "JALNEVAN", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If

            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Sets the project type and the project code; ADICIONAR_VENDA_INICIALIZADA leaves the type
    ''' empty. Returns True only when exactly one row matched.
    ''' </summary>
    Public Function ACTUALIZAR_DADOS_DO_PROJECTO(ByVal Codigo_Venda50 As String, ByVal CodigoTipoProjecto50 As String, ByVal CodigoProjecto50 As String) As Boolean

        Dim Sql_actualizar_venda As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Comando_Sql As String
        Dim Leitor As OleDb.OleDbDataReader
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Codigo_para_actualizar_activo As String
        Codigo_para_actualizar_activo = "CodigoTipoProjecto = ?, CodigoProjecto = ?"
        Dim Condicao_where As String
        Condicao_where = " WHERE CodigoVendaServico = ?"

        Sql_actualizar_venda = "UPDATE tb011VendasServicosProf SET " & Codigo_para_actualizar_activo & "" & Condicao_where & ""

        Comando.CommandText = Sql_actualizar_venda
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, CodigoTipoProjecto50)
        ADICIONAR_PARAMETRO(Comando, CodigoProjecto50)
        ADICIONAR_PARAMETRO(Comando, Codigo_Venda50)

        ' RecordsAffected gives the number of rows the UPDATE changed, even though the reader
        ' returns no rows.
        Leitor = Comando.ExecuteReader
        Dim Total As Integer
        Total = Leitor.RecordsAffected
        Conexao.Close()
        If Total = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Replaces DescontoFinanceiro only. The Double is spliced into the SQL as quoted text, while
    ''' the sale code travels as a parameter.
    ''' </summary>
    Public Function ACTUALIZAR_SO_O_DESCONTO(ByVal Codigo_Venda50 As String, ByVal Desconto50 As Double) As Boolean

        Dim Sql_actualizar_venda As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Comando_Sql As String
        Dim Leitor As OleDb.OleDbDataReader
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Codigo_para_actualizar_activo As String
        Codigo_para_actualizar_activo = "DescontoFinanceiro = '" & Desconto50 & "'"
        Dim Condicao_where As String
        Condicao_where = " WHERE CodigoVendaServico = ?"

        Sql_actualizar_venda = "UPDATE tb011VendasServicosProf SET " & Codigo_para_actualizar_activo & "" & Condicao_where & ""

        Comando.CommandText = Sql_actualizar_venda
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, Codigo_Venda50)

        Leitor = Comando.ExecuteReader
        Dim Total As Integer
        Total = Leitor.RecordsAffected
        Conexao.Close()
        If Total = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Subtracts a payment from the amount still owed in one UPDATE, without first reading the
    ''' current value: 1000 owed minus 250 paid leaves 750. Nothing bounds the result, so 300 paid
    ''' on 200 owed stores -100.
    ''' </summary>
    Public Function DIMINUIR_VALOR_RESIDUAL(ByVal Codigo_Venda_Sige50 As String, ByVal Valor_pago_agora50 As Double) As Boolean

        Dim Sql_actualizar_venda As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Comando_Sql As String
        Dim Leitor As OleDb.OleDbDataReader
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Codigo_para_actualizar_activo As String
        Codigo_para_actualizar_activo = "ValorAindaNaoLiquidado = ValorAindaNaoLiquidado - '" & Valor_pago_agora50 & "'"
        Dim Condicao_where As String
        Condicao_where = " WHERE CodigoVendaServico = ?"

        Sql_actualizar_venda = "UPDATE tb011VendasServicosProf SET " & Codigo_para_actualizar_activo & "" & Condicao_where & ""

        Comando.CommandText = Sql_actualizar_venda
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, Codigo_Venda_Sige50)

        Leitor = Comando.ExecuteReader
        Dim Total As Integer
        Total = Leitor.RecordsAffected
        Conexao.Close()
        If Total = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Writes the sale value, labour and financial discount in one UPDATE. Once ValorVenda is
    ''' non-zero, EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA no longer deletes the row.
    ''' </summary>
    Public Function ACTUALIZAR_SO_VALOR_DA_VENDA_desconto_e_Mao_de_obra(ByVal Codigo_Venda50 As String, ByVal Novo_Valor_da_venda50 As Double, ByVal Mao_de_obra50 As Double, ByVal Desconto50 As Double) As Boolean

        Dim Sql_actualizar_venda As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Comando_Sql As String
        Dim Leitor As OleDb.OleDbDataReader
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Codigo_para_actualizar_activo As String
        Codigo_para_actualizar_activo = "ValorVenda = '" & Novo_Valor_da_venda50 & "', MaoDeObra = '" & Mao_de_obra50 & "', DescontoFinanceiro = '" & Desconto50 & "'"
        Dim Condicao_where As String
        Condicao_where = " WHERE CodigoVendaServico = ?"

        Sql_actualizar_venda = "UPDATE tb011VendasServicosProf SET " & Codigo_para_actualizar_activo & "" & Condicao_where & ""

        Comando.CommandText = Sql_actualizar_venda
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, Codigo_Venda50)

        Leitor = Comando.ExecuteReader
        Dim Total As Integer
        Total = Leitor.RecordsAffected
        Conexao.Close()
        If Total = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Only ValorVenda changes; True only if exactly one row matched the code.
    ''' </summary>
    Public Function ACTUALIZAR_SO_VALOR_DA_VENDA(ByVal Codigo_Venda50 As String, ByVal Novo_Valor_da_venda50 As Double) As Boolean

        Dim Sql_actualizar_venda As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Comando_Sql As String
        Dim Leitor As OleDb.OleDbDataReader
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Codigo_para_actualizar_activo As String
        Codigo_para_actualizar_activo = "ValorVenda = '" & Novo_Valor_da_venda50 & "'"
        Dim Condicao_where As String
        Condicao_where = " WHERE CodigoVendaServico = ?"

        Sql_actualizar_venda = "UPDATE tb011VendasServicosProf SET " & Codigo_para_actualizar_activo & "" & Condicao_where & ""

        Comando.CommandText = Sql_actualizar_venda
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, Codigo_Venda50)

        Leitor = Comando.ExecuteReader
        Dim Total As Integer
        Total = Leitor.RecordsAffected
        Conexao.Close()
        If Total = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Only MaoDeObra changes, the value BUSCA_VALOR_da_mao_de_obra later reads.
    ''' </summary>
    Public Function ACTUALIZAR_SO_Mao_de_obra(ByVal Codigo_Venda50 As String, ByVal Mao_de_obra50 As Double) As Boolean

        Dim Sql_actualizar_venda As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Comando_Sql As String
        Dim Leitor As OleDb.OleDbDataReader
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim Codigo_para_actualizar_activo As String
        Codigo_para_actualizar_activo = "MaoDeObra = '" & Mao_de_obra50 & "'"
        Dim Condicao_where As String
        Condicao_where = " WHERE CodigoVendaServico = ?"

        Sql_actualizar_venda = "UPDATE tb011VendasServicosProf SET " & Codigo_para_actualizar_activo & "" & Condicao_where & ""

        Comando.CommandText = Sql_actualizar_venda
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, Codigo_Venda50)

        Leitor = Comando.ExecuteReader
        Dim Total As Integer
        Total = Leitor.RecordsAffected
        Conexao.Close()
        If Total = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Deletes the row only while ValorVenda is 0, as ADICIONAR_VENDA_INICIALIZADA leaves it. A row
    ''' whose value was already set stays, and the method returns False, just as it does for an
    ''' unknown code.
    ''' </summary>
    Public Function EXCLUIR_ESTA_VENDA_QUE_NAO_FOI_CONFIRMADA(ByVal Codigo_Venda50 As String) As Boolean

        Dim Sql_inserir_venda As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Comando_Sql As String
        Dim Leitor As OleDb.OleDbDataReader
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        Comando_Sql = "DELETE FROM tb011VendasServicosProf WHERE CodigoVendaServico = ? and ValorVenda = 0"

        Comando.CommandText = Comando_Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, Codigo_Venda50)

        Leitor = Comando.ExecuteReader
        Dim total As Integer
        total = Leitor.RecordsAffected
        Conexao.Close()
        If total = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Returns one record per pro-forma whose DataRegistoDiario lies between the two dates, both
    ''' ends included, with net value, change, amount paid and amount in words worked out in code.
    ''' </summary>
    Public Function LISTAR_VENDAS_DE_UM_PERIODO(ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date) As List(Of VendaServicoMecanico013PROF)

        Dim Sql As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Leitor As OleDb.OleDbDataReader
        Dim Lista_de_Vendas As List(Of VendaServicoMecanico013PROF)
        Dim Venda As VendaServicoMecanico013PROF

        Dim Condicao As String
        Dim Lista_campos_a_seleccionar As String
        Dim VS1 As String
        Dim VS2 As String
        Dim VS3 As String
        Dim Codigo_cliente As String
        Dim Designacao_Categoria_servico As String
        Dim Designacao_do_fornecedor As String
        Dim N_da_fact_fornecedor As String
        Dim Contador As Integer
        Dim Nome_cliente As String
        Dim valor_liquidado As Double
        Dim valor_confirmado_pago_agora As Double
        'Vamos seleccionar a venda de um dia ate outro
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()

        '=======================================================
        'Dava para inserir alguns campos no select, mas perderiamos na ordem dos campos e ficaria mais dificil implementar outra tecnica
        'melhor do um campo a mais na programacao VB e menos na SQL
        VS1 = "VS.Numeracao, VS.CodigoVendaServico, VS.CodigoCliente, VS.NomeCliente, VS.ValorVenda,"
        VS2 = " VS.DescontoFinanceiro, VS.ValorLiquidoEntregue, VS.UsuarioMesmo, VS.ValorCliente, VS.ValorCaixa,"
        VS3 = " VS.ValorBanco, VS.MaoDeObra, VS.ComentarioZona1, VS.ComentarioZona2, VS.ComentarioZona3, VS.TipoDeEmissao, ValorAindaNaoLiquidado, VS.CodigoDoDocumentoNoSaft,"
        Codigo_cliente = "C.Designacao, VS.CodigoCategoriaServico, F.Designacao"
        Lista_campos_a_seleccionar = VS1 & VS2 & VS3 & Codigo_cliente
        '===============================================================

        Condicao = "SELECT " & Lista_campos_a_seleccionar & " FROM tb011VendasServicosProf as VS, tb01Clientes as C, tb07CategoriaServicos as F WHERE C.CodigoCliente = VS.CodigoCliente and VS.CodigoCategoriaServico = F.CodigoCategoriaServico and CDATE(VS.DataRegistoDiario) BETWEEN CDATE('" & Data_Inicio50 & "') AND CDATE('" & Data_Fim50 & "')"
        Comando.CommandText = Condicao
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao

        Leitor = Comando.ExecuteReader
        Contador = 0
        Lista_de_Vendas = New List(Of VendaServicoMecanico013PROF)

        ' Columns are read by position, so the SELECT list order must match the indexes below.
        ' Indexes 0 to 17 come from the sale, 18 is the client designation, 19 the category code
        ' and 20 the category designation.
        While Leitor.Read
            Venda = New VendaServicoMecanico013PROF(String_de_conexao_local80)

            Dim CodigoTextual As String
            Dim nossaFormatadoraAGT As Torvalor.NumeroPorExtenso
            Venda.Numero_venda = Leitor.GetInt32(0)
            Venda.Codigo_Venda = Leitor.GetString(1)
            Venda.Codigo_Cliente = Leitor.GetString(2)
            CodigoTextual = Leitor.GetString(3)
            Venda.Nome_Cliente = CodigoTextual
            Venda.Valor_Total_Com_imposto = Leitor.GetDouble(4)
            ' Index 5 is DescontoFinanceiro, stored in DescontoComercial; the net value is
            ' ValorVenda minus it.
            Venda.DescontoComercial = Leitor.GetDouble(5)
            Venda.Valor_Liquido = Venda.Valor_Total_Com_imposto - Venda.DescontoComercial
            Venda.Valor_Entregue = Leitor.GetDouble(6)
            ' Index 7 is the UsuarioMesmo column.
            Venda.Username = Leitor.GetString(7)
            Venda.ValorAPrazo = Leitor.GetDouble(8)
            ' Indexes 9 and 10 (cash and bank) are held in locals and summed into
            ' Valor_JaLiquidado further down: 300 in cash and 200 by bank give 500.
            valor_confirmado_pago_agora = Leitor.GetDouble(9)
            valor_liquidado = Leitor.GetDouble(10)
            Venda.Valor_Mao_de_Obra = Leitor.GetDouble(11)
            ' These indexed reads convert implicitly, so a NULL in a comment, document type or
            ' document code column throws on conversion to String.
            Venda.ComentarioTextoZona1 = Leitor(12)
            Venda.ComentarioTextoZona2 = Leitor(13)
            Venda.ComentarioTextoZona3 = Leitor(14)
            Venda.CodigoTipoDocumento = Leitor(15)
            Venda.ValorAindaPorPagar = CType(Leitor(16), Double)
            Venda.CodigoVendaAGT = Leitor(17)
            ' Replaces the name read from index 3 with the upper-case client designation.
            Venda.Nome_Cliente = UCase(Leitor.GetString(18))
            Venda.Codigo_Categoria = Leitor.GetString(19)
            Venda.Nome_Categoria = Leitor.GetString(20)
            Venda.Valor_JaLiquidado = valor_confirmado_pago_agora + valor_liquidado
            ' e.g. 1000 delivered on a net 950 gives 50 of change.
            Venda.Valor_Troco = (Venda.Valor_Entregue - Venda.Valor_Liquido)
            nossaFormatadoraAGT = New Torvalor.NumeroPorExtenso()
            ' A new converter per row turns the net value into the text kept in
            ' Valor_Liquido_Extenso.
            Venda.Valor_Liquido_Extenso = nossaFormatadoraAGT.CONVERTER_PARA_EXTENSO_AOA(Venda.Valor_Liquido)
            Lista_de_Vendas.Add(Venda)

        End While

        Conexao.Close()
        Return Lista_de_Vendas
    End Function
    ''' <summary>
    ''' Same query as BUSCAR_NOVA_NUMERACAO with the table fixed, so it returns the next number, not
    ''' the last one: a year whose highest Numeracao is 7 yields 8, and an empty year yields 1.
    ''' </summary>
    Public Function BUSCA_NUMERO_DA_FACTURA_DESTE_ANO(ByVal Ano_Economico50 As Integer) As Integer
        'Esta funcao busca o ultimo numero da factura baseado no Ano_Economico
        '===================================================================

        Dim Sql As String
        Dim Nome_da_Tabela As String
        Nome_da_Tabela = "tb011VendasServicosProf"
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Leitor As OleDb.OleDbDataReader
        Dim Numeracao As Integer
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Sql = "SELECT MAX(Numeracao) FROM " & Nome_da_Tabela & " WHERE AnoEconomico = " & Ano_Economico50 & ""
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao

        Leitor = Comando.ExecuteReader
        Leitor.Read()
        Try
            Numeracao = Leitor.GetInt32(0)

        Catch ex As Exception
            Numeracao = 0
        End Try
        Conexao.Close()
        Return Numeracao + 1
    End Function
    ''' <summary>
    ''' Reads NomeCliente of one pro-forma, the value ACTUALIZAR_CONCLUINDO_A_VENDA fills from
    ''' Apelido_do_Cliente50. With no matching row, Read returns False and GetString throws.
    ''' </summary>
    Public Function BUSCA_NOME_APELIDO_DO_CLIENTE_DE_UMA_VENDA(ByVal Codigo_Venda50 As String) As String
        'Esta funcao DEVOLVE O NOME DO CLIENTE DEADA VENDA
        'PARA DEIMINUIR A CONFUSAO ENTRE PESSAO_FISICA E SUAS MORADAS
        '=========================================== ========================
        Dim Sql As String
        Dim Nome_da_Tabela As String
        Nome_da_Tabela = "tb011VendasServicosProf"
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Leitor As OleDb.OleDbDataReader
        Dim Nome_reduzido_do_Cliente As String
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Sql = "SELECT NomeCliente FROM " & Nome_da_Tabela & " WHERE CodigoVendaServico = ?"
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, Codigo_Venda50)

        Leitor = Comando.ExecuteReader
        Leitor.Read()
        Nome_reduzido_do_Cliente = Leitor.GetString(0)
        Conexao.Close()
        Return Nome_reduzido_do_Cliente
    End Function
    ''' <summary>
    ''' Returns CodigoVendaServico of the first row for the project. With several rows, which one
    ''' comes first is up to the database since there is no ORDER BY; with none, GetString throws.
    ''' </summary>
    Public Function BUSCAR_CODIGO_VENDA_POR_CODIGO_PROJECTO(ByVal CodigoProjecto50 As String) As String
        'Esta funcao busca o codigo da venda associada a um projecto
        '===================================================================

        Dim Sql As String
        Dim Nome_da_Tabela As String
        Nome_da_Tabela = "tb011VendasServicosProf"
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Leitor As OleDb.OleDbDataReader
        Dim CodigoVendaServico As String
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Sql = "SELECT CodigoVendaServico FROM " & Nome_da_Tabela & " WHERE CodigoProjecto = ?"
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, CodigoProjecto50)

        Leitor = Comando.ExecuteReader
        Leitor.Read()
        CodigoVendaServico = Leitor.GetString(0)

        Conexao.Close()
        Return CodigoVendaServico
    End Function

    ''' <summary>
    ''' Reads ValorLiquidoEntregue as a Double and returns it as text through VB's implicit
    ''' conversion, in the current culture's number format.
    ''' </summary>
    Public Function BUSCA_VALOR_ENTREGUE_NA_NA_VENDA(ByVal Codigo_Venda50 As String) As String
        'Esta funcao busca o valor liquido entregue numa venda
        '=======================================

        Dim Sql As String
        Dim Nome_da_Tabela As String
        Nome_da_Tabela = "tb011VendasServicosProf"
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Leitor As OleDb.OleDbDataReader
        Dim Valor_entregue12 As Double
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Sql = "SELECT ValorLiquidoEntregue FROM " & Nome_da_Tabela & " WHERE CodigoVendaServico = ?"
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, Codigo_Venda50)

        Leitor = Comando.ExecuteReader
        Leitor.Read()
        Valor_entregue12 = Leitor.GetDouble(0)

        Conexao.Close()
        Return Valor_entregue12
    End Function
    ''' <summary>
    ''' Confirmada is False from insert and True after ACTUALIZAR_CONCLUINDO_A_VENDA. The field is
    ''' converted implicitly to Boolean, and an unknown code makes the read throw.
    ''' </summary>
    Public Function ESTA_CONFIRMADA12(ByVal Codigo_Venda50 As String) As Boolean
        'Esta funcao efectua a busca para saber se uma venda ja foi confirmada
        '=======================================

        Dim Sql As String
        Dim Nome_da_Tabela As String
        Nome_da_Tabela = "tb011VendasServicosProf"
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Leitor As OleDb.OleDbDataReader
        Dim esta_confirmada As Boolean
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Sql = "SELECT Confirmada FROM " & Nome_da_Tabela & " WHERE CodigoVendaServico = ?"
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, Codigo_Venda50)

        Leitor = Comando.ExecuteReader
        Leitor.Read()
        esta_confirmada = Leitor(0)

        Conexao.Close()
        Return esta_confirmada

    End Function

    ''' <summary>
    ''' Reads MaoDeObra as written by ACTUALIZAR_SO_Mao_de_obra or the combined update; GetDouble
    ''' throws if no row matched or the value is NULL.
    ''' </summary>
    Public Function BUSCA_VALOR_da_mao_de_obra(ByVal Codigo_Venda50 As String) As Double
        'Esta funcao busca o valor da mao de obra de uma venda
        '=======================================

        Dim Sql As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Leitor As OleDb.OleDbDataReader
        Dim Mao_de_obra12 As Double
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Sql = "SELECT MaoDeObra FROM tb011VendasServicosProf WHERE CodigoVendaServico = ?"
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, Codigo_Venda50)

        Leitor = Comando.ExecuteReader
        Leitor.Read()
        Mao_de_obra12 = Leitor.GetDouble(0)
        Conexao.Close()
        Return Mao_de_obra12
    End Function

    ''' <summary>
    ''' Counts every pro-forma carrying this cash register code, annulled ones included, since the
    ''' query has no condition on Anulada.
    ''' </summary>
    Public Function QUANTOS_SERVICOS_FORAM_VENDIDOS_NESTA_CAIXA(ByVal Codigo_Caixa50 As String) As Integer
        'Esta funcao serve para buscar o numero de serviÇos vendia na Caixa
        '==================================================================
        Dim Sql As String
        Dim Nome_da_Tabela As String
        Nome_da_Tabela = "tb011VendasServicosProf"
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Leitor As OleDb.OleDbDataReader
        Dim Total_serviÇos_neste_dia As Integer
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        '-------------------------------------------------------------------------------------
        Sql = Sql & "SELECT COUNT(CodigoVendaServico) FROM " & Nome_da_Tabela & " WHERE CodigoCaixa = ?"
        '---------------------------------------------------------------------------------
        Comando.CommandText = Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, Codigo_Caixa50)

        Leitor = Comando.ExecuteReader
        Leitor.Read()
        Total_serviÇos_neste_dia = Leitor.GetInt32(0)
        Conexao.Close()
        Return Total_serviÇos_neste_dia
    End Function
    ''' <summary>
    ''' The count is compared with zero to give a Boolean, but the declared return type is Integer,
    ''' so VB turns True into -1 and False into 0: callers get -1 for an existing code.
    ''' </summary>
    Public Function ESTE_SERVICO_EXISTE(ByVal IdServico50 As String) As Integer
        'Esta funcao verifica se este serviÇo existe
        '=======================================

        Dim sql As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Leitor As OleDb.OleDbDataReader
        Dim Total_de_servico As Integer
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        sql = "SELECT COUNT(CodigoVendaServico) FROM tb011VendasServicosProf WHERE CodigoVendaServico = ?"
        Comando.CommandText = sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, IdServico50)

        Leitor = Comando.ExecuteReader
        Leitor.Read()
        Total_de_servico = Leitor.GetInt32(0)

        '--------------------------------------------------------------------------------
        Conexao.Close()
        Return Total_de_servico > 0

    End Function
    ''' <summary>
    ''' Same pattern keyed on CodigoProjecto: -1 when at least one pro-forma carries the project
    ''' code, 0 otherwise.
    ''' </summary>
    Public Function EXISTE_UMA_FACTURA_DESTE_PROJECTO(ByVal IdProjecto50 As String) As Integer
        'Esta funcao verifica se existe uma factura deste projecto
        '=======================================

        Dim sql As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Leitor As OleDb.OleDbDataReader
        Dim Total_de_factura_neste_projecto As Integer
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim condicao_where As String
        condicao_where = " WHERE CodigoProjecto = ?"
        sql = "SELECT COUNT(CodigoVendaServico) FROM tb011VendasServicosProf" & condicao_where & ""
        Comando.CommandText = sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, IdProjecto50)

        Leitor = Comando.ExecuteReader
        Leitor.Read()
        Total_de_factura_neste_projecto = Leitor(0)

        '--------------------------------------------------------------------------------
        Conexao.Close()
        Return Total_de_factura_neste_projecto > 0

    End Function
    ''' <summary>
    ''' Same lookup as BUSCAR_CODIGO_VENDA_POR_CODIGO_PROJECTO, reading the field through the
    ''' default indexer: the first row wins, and no row makes the read throw.
    ''' </summary>
    Public Function BUSCAR_CODIGO_VENDA_SERVICO_DESTE_PROJECTO(ByVal IdProjecto50 As String) As String
        'Esta funcao busca o codigo da venda deste projecto
        '=======================================

        Dim sql As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Leitor As OleDb.OleDbDataReader
        Dim CodigoVendaServico As String
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim condicao_where As String
        condicao_where = " WHERE CodigoProjecto = ?"
        sql = "SELECT CodigoVendaServico FROM tb011VendasServicosProf" & condicao_where & ""
        Comando.CommandText = sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, IdProjecto50)

        Leitor = Comando.ExecuteReader
        Leitor.Read()
        CodigoVendaServico = Leitor(0)

        '--------------------------------------------------------------------------------
        Conexao.Close()
        Return CodigoVendaServico

    End Function
    ''' <summary>
    ''' Returns TipoDeEmissao of the first pro-forma with this project, the value set from
    ''' IdTipoDOC50 at insert and from Tipo_de_Documento50 on confirmation.
    ''' </summary>
    Public Function BUSCAR_CODIGO_TIOPO_DOCUMENTO_DESTE_PROJECTO(ByVal IdProjecto50 As String) As String
        'Esta funcao busca o tipo de documento da venda deste projecto
        '=======================================

        Dim sql As String
        Dim Conexao As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        Dim Leitor As OleDb.OleDbDataReader
        Dim CodigoVendaServico As String
        Conexao.ConnectionString = String_de_conexao_local80
        Conexao.Open()
        Dim condicao_where As String
        condicao_where = " WHERE CodigoProjecto = ?"
        sql = "SELECT TipoDeEmissao FROM tb011VendasServicosProf" & condicao_where & ""
        Comando.CommandText = sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        ADICIONAR_PARAMETRO(Comando, IdProjecto50)

        Leitor = Comando.ExecuteReader
        Leitor.Read()
        CodigoVendaServico = Leitor(0)

        '--------------------------------------------------------------------------------
        Conexao.Close()
        Return CodigoVendaServico

    End Function

End Class
