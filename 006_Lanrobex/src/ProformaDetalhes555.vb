''' <summary>
''' Each instance holds one line of a proforma's detail table, tb03DetalheVendaMercadoriasProf, and
''' the same instance also reads, inserts, updates and deletes such lines through OleDb, using the
''' connection string given to the constructor. The two list methods turn query rows into new
''' instances, copy the stored columns into the properties, compute the with-tax and total figures
''' in memory, and ask Produto for the current stock of each product. ADICIONAR1 writes a line with
''' a fresh item code and MarcadoParaNc set to False. The ASSINALAR methods then toggle
''' MarcadoParaNc only on lines whose UsadoNaNc is still False, and ASSINALAR_COMO_JA_EXPORTADO sets
''' UsadoNaNc, which takes a line out of that marking flow and out of the note list. Each database
''' method opens its own connection and closes it on its normal path, so the only state shared
''' between calls is the connection string.
''' </summary>
Public Class ProformaDetalhes555

    'Classe onde Cada objecto é um registo da tabela de detalhes de Proforma

#Region "PROPRIEDADES"
    '******PROPRIEDADES*****

    Dim _CodigoItem_ As String

    Dim _CodigoVenda_ As String

    Dim _NomeDoProduto_ As String

    Dim _CodigoProduto_ As String

    ''' <summary>
    ''' The two PT fields, _PU_Comm_Imposto_ and _Iva_Total_ have no column of their own: the list
    ''' methods compute them from PrecoUnitario, ImpostoDeConsumo and Quantidade after each row is
    ''' loaded.
    ''' </summary>
    Dim _PT_sem_IMPOSTO_ As Double


    Dim _PT_com_IMposto_ As Double

    ''' <summary>
    ''' Filled from the TaxaDoDesconto column (reader index 20), which ADICIONAR1 writes from its
    ''' TaxaDesconto50 argument.
    ''' </summary>
    Dim _TaxaDesconto_ As Double

    Dim _PU_Sem_Imposto_ As Double

    Dim _PU_Comm_Imposto_ As Double

    Dim _CMV_ As Double

    Dim _IVA_Unitario_ As Double

    ''' <summary>
    ''' Holds the DescontoComercial column (reader index 14), the per-unit amount that
    ''' BUSCAR_PRECO_TOTAL_DE_UMA_VENDA subtracts from the unit price.
    ''' </summary>
    Dim _DescontoUnitario10_ As Double

    Dim _Iva_Total_ As Double

    Dim _Quantidade_ As Double
    Dim _NomeUnidade_ As String
    ''' <summary>
    ''' Mirrors the MarcadoParaNc column: False when ADICIONAR1 inserts the line, then changed only
    ''' by the two ASSINALAR methods while UsadoNaNc is False.
    ''' </summary>
    Dim _MarcadoParaNc_ As Boolean

    Dim _Dta_Venda_ As Date

    ''' <summary>
    ''' Not a column of this table; the list methods fill it per row from
    ''' Produto.BUSCAR_ESTOQUE_ESTATICO for the line's product code.
    ''' </summary>
    Dim _EstoqueActual_ As Int32

    Dim _TaxaDoIva_ As Double

    ''' <summary>
    ''' Holds the ValorDesconto column (reader index 10). ADICIONAR1 writes the same
    ''' Desconto_Unitario50 argument to both ValorDesconto and DescontoComercial, so on fresh lines
    ''' this field and _DescontoUnitario10_ start equal.
    ''' </summary>
    Dim _DescontoParanada_ As Double

    Dim _MotivoIse_ As String
    Dim _CodigoMotivo_ As String
    ''' <summary>
    ''' Read from TempoDeGarantia (index 15) by implicit conversion, so the stored value must
    ''' convert to an integer, while ADICIONAR1 sends it as a string parameter.
    ''' </summary>
    Dim _TempoGarantia_ As Int32

    Dim _CodigoImposto_ As String
    Dim _NomeImposto_ As String
    Dim _CodigoCatImposto_ As String

    Dim _DataRegisto_ As Date

    'String_DE_CONEXÃO80 É USADA POR ESTA CLASSE PARA PROCURAR PRODUTOS
    Dim _String_de_conexao_local80 As String

    '}******FIM PROPRIEDADES*****
#End Region


   
    Public Property CodigoItem As String
        Get
            Return _CodigoItem_
        End Get
        Set(value As String)
            _CodigoItem_ = value
        End Set
    End Property

    Public Property CodigoVenda As String
        Get
            Return _CodigoVenda_
        End Get
        Set(value As String)
            _CodigoVenda_ = value
        End Set
    End Property

    Public Property NomeDoProduto As String
        Get
            Return _NomeDoProduto_
        End Get
        Set(value As String)
            _NomeDoProduto_ = value
        End Set
    End Property

    Public Property CodigoProduto As String
        Get
            Return _CodigoProduto_
        End Get
        Set(value As String)
            _CodigoProduto_ = value
        End Set
    End Property

    Public Property PT_sem_IMPOSTO As Double
        Get
            Return _PT_sem_IMPOSTO_
        End Get
        Set(value As Double)
            _PT_sem_IMPOSTO_ = value
        End Set
    End Property

    Public Property PT_com_IMposto As Double
        Get
            Return _PT_com_IMposto_
        End Get
        Set(value As Double)
            _PT_com_IMposto_ = value
        End Set
    End Property

    Public Property TaxaDesconto As Double
        Get
            Return _TaxaDesconto_
        End Get
        Set(value As Double)
            _TaxaDesconto_ = value
        End Set
    End Property

    Public Property PU_Sem_Imposto As Double
        Get
            Return _PU_Sem_Imposto_
        End Get
        Set(value As Double)
            _PU_Sem_Imposto_ = value
        End Set
    End Property

    Public Property PU_Comm_Imposto As Double
        Get
            Return _PU_Comm_Imposto_
        End Get
        Set(value As Double)
            _PU_Comm_Imposto_ = value
        End Set
    End Property

    Public Property CMV As Double
        Get
            Return _CMV_
        End Get
        Set(value As Double)
            _CMV_ = value
        End Set
    End Property

    Public Property IVA_Unitario As Double
        Get
            Return _IVA_Unitario_
        End Get
        Set(value As Double)
            _IVA_Unitario_ = value
        End Set
    End Property

    Public Property DescontoUnitario10 As Double
        Get
            Return _DescontoUnitario10_
        End Get
        Set(value As Double)
            _DescontoUnitario10_ = value
        End Set
    End Property

    Public Property Iva_Total As Double
        Get
            Return _Iva_Total_
        End Get
        Set(value As Double)
            _Iva_Total_ = value
        End Set
    End Property

    Public Property Quantidade As Double
        Get
            Return _Quantidade_
        End Get
        Set(value As Double)
            _Quantidade_ = value
        End Set
    End Property

    Public Property NomeUnidade As String
        Get
            Return _NomeUnidade_
        End Get
        Set(value As String)
            _NomeUnidade_ = value
        End Set
    End Property

    Public Property MarcadoParaNc As Boolean
        Get
            Return _MarcadoParaNc_
        End Get
        Set(value As Boolean)
            _MarcadoParaNc_ = value
        End Set
    End Property


    Public Property Dta_Venda As Date
        Get
            Return _Dta_Venda_
        End Get
        Set(value As Date)
            _Dta_Venda_ = value
        End Set
    End Property

    Public Property EstoqueActual As Int32
        Get
            Return _EstoqueActual_
        End Get
        Set(value As Int32)
            _EstoqueActual_ = value
        End Set
    End Property

    Public Property TaxaDoIva As Double
        Get
            Return _TaxaDoIva_
        End Get
        Set(value As Double)
            _TaxaDoIva_ = value
        End Set
    End Property

    Public Property DescontoParanada As Double
        Get
            Return _DescontoParanada_
        End Get
        Set(value As Double)
            _DescontoParanada_ = value
        End Set
    End Property

    Public Property MotivoIse As String
        Get
            Return _MotivoIse_
        End Get
        Set(value As String)
            _MotivoIse_ = value
        End Set
    End Property

    Public Property CodigoMotivo As String
        Get
            Return _CodigoMotivo_
        End Get
        Set(value As String)
            _CodigoMotivo_ = value
        End Set
    End Property

    Public Property TempoGarantia As Integer
        Get
            Return _TempoGarantia_
        End Get
        Set(ByVal value As Integer)
            _TempoGarantia_ = value
        End Set
    End Property

    Public Property CodigoImposto As String
        Get
            Return _CodigoImposto_
        End Get
        Set(value As String)
            _CodigoImposto_ = value
        End Set
    End Property

    Public Property NomeImposto As String
        Get
            Return _NomeImposto_
        End Get
        Set(value As String)
            _NomeImposto_ = value
        End Set
    End Property

    Public Property CodigoCatImposto As String
        Get
            Return _CodigoCatImposto_
        End Get
        Set(value As String)
            _CodigoCatImposto_ = value
        End Set
    End Property

    Public Property DataRegisto As Date
        Get
            Return _DataRegisto_
        End Get
        Set(value As Date)
            _DataRegisto_ = value
        End Set
    End Property

    ''' <summary>
    ''' Private so callers cannot change it after construction; every query uses it, and the list
    ''' methods pass it on to each instance they create, so those instances can run queries of their
    ''' own.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
        Get
            Return _String_de_conexao_local80
        End Get
        Set(value As String)
            _String_de_conexao_local80 = value
        End Set
    End Property

#Region "MÉTODOS"
    '*****METODOS******

    'METODOS CONSTRUTORES


    Sub New(ByVal String_de_conexao_local50 As String)
        ' Only stores the string; no connection is opened here, so a bad connection string first
        ' shows up as an exception at the Open call of whichever method runs first.
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

#Region "LISTS"

    ''' <summary>
    ''' Returns every stored line of one proforma as new instances, with derived totals and current
    ''' stock filled in. Zero matching rows give an empty list, not Nothing.
    ''' </summary>
    Public Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(ByVal CodigoVenda50 As String) As List(Of ProformaDetalhes555)

        Dim Con_LTPV As New OleDb.OleDbConnection
        Dim Cmd_a_LTPV As New OleDb.OleDbCommand
        Con_LTPV.ConnectionString = String_de_conexao_local80
        ' The connection stays open for the whole read loop, including the per-row Produto
        ' lookups, and is closed only after the last row.
        Con_LTPV.Open()

        Dim Com_a_campos_LTPV As String
        Dim Com_t_Campo As String
        Dim Com_T_data_Venda As String
        Dim Com_T_Estabelecimeno As String

        Dim Com_T_CodigoCliente As String

        Dim Com_T_Observacao As String

        Dim Com_T_Observacao1 As String
       
        Dim Com_T_EstadoHardware As String

        Dim String_de_comando_LTPV As String
        Dim Condicoes_LTPV As String



        ' The order of these column names fixes the reader ordinals used below (CodigoItemVenda is
        ' 0 and TaxaDoDesconto is 20, 21 columns in all), so any column inserted or moved here
        ' must be matched in the Item(n) assignments.
        Com_T_CodigoCliente = "CodigoItemVenda, CodigoVenda, CodigoProduto, PrecoUnitario,"
        Com_T_data_Venda = "Quantidade, CMV, ImpostoDeConsumo, TaxaDoImpostoDeConsumo,"
        Com_T_Estabelecimeno = "DataRegistoDiario, DesignacaoDoProduto, ValorDesconto,"
        Com_T_EstadoHardware = "NomeUnidadeProduto, MotivoDaIsensao, CodigoMotivo, DescontoComercial,"
        Com_T_Observacao1 = "TempoDeGarantia, CodigoDoImposto, NomeDoImposto, CodigoCategoriaImposto,"
        Com_T_Observacao = "MarcadoParaNc, TaxaDoDesconto"
        Com_t_Campo = ""

        '//CRIANDO DESSA MANEIRA PORQUÊ TEMOS **MUITOS** CAMPOS 
        Com_a_campos_LTPV = Com_T_CodigoCliente + Com_T_data_Venda + Com_T_Estabelecimeno + Com_T_EstadoHardware + Com_T_Observacao1 + Com_T_Observacao + Com_t_Campo

        ' OleDb binds "?" markers by position, not by name, so the single parameter added below
        ' fills this marker whatever name it is given.
        Condicoes_LTPV = " WHERE" & " CodigoVenda = ?"

        String_de_comando_LTPV = "SELECT " & Com_a_campos_LTPV & " FROM tb03DetalheVendaMercadoriasProf" & Condicoes_LTPV & ""

        Cmd_a_LTPV.CommandText = String_de_comando_LTPV
        Cmd_a_LTPV.CommandType = CommandType.Text
        Cmd_a_LTPV.Connection = Con_LTPV
        ' A Nothing sale code is sent as an empty string, so it matches only lines whose
        ' CodigoVenda is empty rather than raising an error.
        Cmd_a_LTPV.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))


        Dim Ler_a_LTPV = Cmd_a_LTPV.ExecuteReader

        Dim ItemsDeVendas As New List(Of ProformaDetalhes555)
        Dim crt As Integer = 0

        While Ler_a_LTPV.Read

            Dim Temp As New ProformaDetalhes555(String_de_conexao_local80)

            ' Each value is converted implicitly from Object to the property type, so a DBNull in
            ' any of the 21 columns raises a cast exception and stops the whole list.
            Temp.CodigoItem = Ler_a_LTPV.Item(0)
            Temp.CodigoVenda = Ler_a_LTPV.Item(1)
            Temp.CodigoProduto = Ler_a_LTPV.Item(2)
            Temp.PU_Sem_Imposto = Ler_a_LTPV.Item(3)
            ' Reading by name returns the same column as ordinal 4; both forms depend on the
            ' SELECT list above.
            Temp.Quantidade = Ler_a_LTPV.Item("Quantidade")
            Temp.CMV = Ler_a_LTPV.Item(5)
            Temp.IVA_Unitario = Ler_a_LTPV.Item(6)
            Temp.TaxaDoIva = Ler_a_LTPV.Item(7)
            Temp.DataRegisto = Ler_a_LTPV.Item(8)
            Temp.NomeDoProduto = Ler_a_LTPV.Item(9)
            Temp.DescontoParanada = Ler_a_LTPV.Item(10)
            Temp.NomeUnidade = Ler_a_LTPV.Item(11)
            Temp.MotivoIse = Ler_a_LTPV.Item(12)
            Temp.CodigoMotivo = Ler_a_LTPV.Item(13)
            Temp.DescontoUnitario10 = Ler_a_LTPV.Item(14)
            Temp.TempoGarantia = Ler_a_LTPV.Item(15)
            Temp.CodigoImposto = Ler_a_LTPV.Item(16)
            Temp.NomeImposto = Ler_a_LTPV.Item(17)
            Temp.CodigoCatImposto = Ler_a_LTPV.Item(18)
            Temp.MarcadoParaNc = Ler_a_LTPV.Item(19)
            Temp.TaxaDesconto = Ler_a_LTPV.Item(20)

            ' Unit price with tax is unit price plus unit tax, before any discount. For example
            ' PrecoUnitario 100, ImpostoDeConsumo 14 and Quantidade 3 give PU_Comm_Imposto 114,
            ' Iva_Total 42, PT_sem_IMPOSTO 300 and PT_com_IMposto 342.
            Temp.PU_Comm_Imposto = Temp.PU_Sem_Imposto + Temp.IVA_Unitario

            Temp.Iva_Total = Temp.IVA_Unitario * Temp.Quantidade
            Temp.PT_sem_IMPOSTO = Temp.PU_Sem_Imposto * Temp.Quantidade
            Temp.PT_com_IMposto = Temp.PU_Comm_Imposto * Temp.Quantidade

            'Como JÁ TEMOS a quantidade
            Dim Controle_Produto = New Produto(String_de_conexao_local80)
            ' A new Produto is built for every row and runs its own lookup, so a proforma with N
            ' lines makes N extra stock calls while this connection is still open.
            Temp.EstoqueActual = Controle_Produto.BUSCAR_ESTOQUE_ESTATICO(Temp.CodigoProduto)

            ItemsDeVendas.Add(Temp)
            crt = crt + 1

        End While

        Con_LTPV.Close()

        ' Lines come back in the order the database returns them; the SELECT has no ORDER BY.
        Return ItemsDeVendas

    End Function

    ''' <summary>
    ''' Same row mapping and derived figures as LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA, but limited to
    ''' the lines that are to go into the note.
    ''' </summary>
    Public Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_PARA_NOTA(ByVal CodigoVenda50 As String) As List(Of ProformaDetalhes555)

        Dim Con_LTPV As New OleDb.OleDbConnection
        Dim Cmd_a_LTPV As New OleDb.OleDbCommand
        Con_LTPV.ConnectionString = String_de_conexao_local80
        Con_LTPV.Open()

        Dim Com_a_campos_LTPV As String
        Dim Com_t_Campo As String
        Dim Com_T_data_Venda As String
        Dim Com_T_Estabelecimeno As String

        Dim Com_T_CodigoCliente As String

        Dim Com_T_Observacao As String

        Dim Com_T_Observacao1 As String
       
        Dim Com_T_EstadoHardware As String

        Dim String_de_comando_LTPV As String
        Dim Condicoes_LTPV As String



        Com_T_CodigoCliente = "CodigoItemVenda, CodigoVenda, CodigoProduto, PrecoUnitario,"
        Com_T_data_Venda = "Quantidade, CMV, ImpostoDeConsumo, TaxaDoImpostoDeConsumo,"
        Com_T_Estabelecimeno = "DataRegistoDiario, DesignacaoDoProduto, ValorDesconto,"
        Com_T_EstadoHardware = "NomeUnidadeProduto, MotivoDaIsensao, CodigoMotivo, DescontoComercial,"
        Com_T_Observacao1 = "TempoDeGarantia, CodigoDoImposto, NomeDoImposto, CodigoCategoriaImposto,"
        Com_T_Observacao = "MarcadoParaNc, TaxaDoDesconto"
        Com_t_Campo = ""

        '//CRIANDO DESSA MANEIRA PORQUÊ TEMOS **MUITOS** CAMPOS 
        Com_a_campos_LTPV = Com_T_CodigoCliente + Com_T_data_Venda + Com_T_Estabelecimeno + Com_T_EstadoHardware + Com_T_Observacao1 + Com_T_Observacao + Com_t_Campo

        ' A line is returned only while MarcadoParaNc is True and UsadoNaNc is False, so after
        ' ASSINALAR_COMO_JA_EXPORTADO sets UsadoNaNc on a line, that line no longer appears here.
        Condicoes_LTPV = " WHERE" & " CodigoVenda = ? and MarcadoParaNc = True and UsadoNaNc = False"

        String_de_comando_LTPV = "SELECT " & Com_a_campos_LTPV & " FROM tb03DetalheVendaMercadoriasProf" & Condicoes_LTPV & ""

        Cmd_a_LTPV.CommandText = String_de_comando_LTPV
        Cmd_a_LTPV.CommandType = CommandType.Text
        Cmd_a_LTPV.Connection = Con_LTPV
        Cmd_a_LTPV.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))


        Dim Ler_a_LTPV = Cmd_a_LTPV.ExecuteReader

        Dim ItemsDeVendas As New List(Of ProformaDetalhes555)
        Dim crt As Integer = 0

        While Ler_a_LTPV.Read

            Dim Temp As New ProformaDetalhes555(String_de_conexao_local80)

            ' The ordinals follow the same 21-column SELECT as the first list method, so the two
            ' column lists must be kept identical.
            Temp.CodigoItem = Ler_a_LTPV.Item(0)
            Temp.CodigoVenda = Ler_a_LTPV.Item(1)
            Temp.CodigoProduto = Ler_a_LTPV.Item(2)
            Temp.PU_Sem_Imposto = Ler_a_LTPV.Item(3)
            Temp.Quantidade = Ler_a_LTPV.Item("Quantidade")
            Temp.CMV = Ler_a_LTPV.Item(5)
            Temp.IVA_Unitario = Ler_a_LTPV.Item(6)
            Temp.TaxaDoIva = Ler_a_LTPV.Item(7)
            Temp.DataRegisto = Ler_a_LTPV.Item(8)
            Temp.NomeDoProduto = Ler_a_LTPV.Item(9)
            Temp.DescontoParanada = Ler_a_LTPV.Item(10)
            Temp.NomeUnidade = Ler_a_LTPV.Item(11)
            Temp.MotivoIse = Ler_a_LTPV.Item(12)
            Temp.CodigoMotivo = Ler_a_LTPV.Item(13)
            Temp.DescontoUnitario10 = Ler_a_LTPV.Item(14)
            Temp.TempoGarantia = Ler_a_LTPV.Item(15)
            Temp.CodigoImposto = Ler_a_LTPV.Item(16)
            Temp.NomeImposto = Ler_a_LTPV.Item(17)
            Temp.CodigoCatImposto = Ler_a_LTPV.Item(18)
            Temp.MarcadoParaNc = Ler_a_LTPV.Item(19)
            Temp.TaxaDesconto = Ler_a_LTPV.Item(20)

            ' Same arithmetic as the first list: with PrecoUnitario 50, ImpostoDeConsumo 7 and
            ' Quantidade 2 the line gives 57 per unit, 14 tax, 100 without tax and 114 with tax.
            Temp.PU_Comm_Imposto = Temp.PU_Sem_Imposto + Temp.IVA_Unitario

            Temp.Iva_Total = Temp.IVA_Unitario * Temp.Quantidade
            Temp.PT_sem_IMPOSTO = Temp.PU_Sem_Imposto * Temp.Quantidade
            Temp.PT_com_IMposto = Temp.PU_Comm_Imposto * Temp.Quantidade

            Dim Controle_Produto = New Produto(String_de_conexao_local80)
            ' Stock is looked up per row here too, one Produto instance per line.
            Temp.EstoqueActual = Controle_Produto.BUSCAR_ESTOQUE_ESTATICO(Temp.CodigoProduto)

            ItemsDeVendas.Add(Temp)
            crt = crt + 1

        End While

        Con_LTPV.Close()

        Return ItemsDeVendas

    End Function

#End Region

#Region "INSERT"

    ''' <summary>
    ''' Inserts one proforma line and returns the item code it was given. The number from
    ''' Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO becomes both the Numeracao column and the suffix of
    ''' CodigoItemVenda.
    ''' </summary>
    Public Function ADICIONAR1(ByVal CodigoVenda50 As String, ByVal CodigoProduto50 As String, ByVal Nome_do_produto50 As String, ByVal PU50 As Double, ByVal Quantidade50 As Double, ByVal Iva_Unitario50 As Double, ByVal Taxa_Imposto50 As Double, ByVal Data50 As Date, ByVal Desconto_Unitario50 As String, ByVal Nome_da_Unidade50 As String, ByVal Motivo_da_Isencao50 As String, ByVal Codigo_motivo50 As String, ByVal Tempo_de_garantia50 As String, ByVal CodigoDoImposto50 As String, ByVal NomeDoImposto50 As String, ByVal Codigo_categoria_Imposto50 As String, ByVal TaxaDesconto50 As Double) As String

        Dim Novo_id As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03DetalheVendaMercadoriasProf", "Numeracao")

        ' The code is the literal prefix "It00" followed by the number, so number 57 gives
        ' "It0057" and number 1234 gives "It001234".
        Dim Codigo_item_venda As String = "It00" & Novo_id

        Dim Con_cp_at80 As New OleDb.OleDbConnection
        Dim Cmd_cp_ct80 As New OleDb.OleDbCommand
        Con_cp_at80.ConnectionString = String_de_conexao_local80
        Con_cp_at80.Open()

        ' CMV is always written as 0.0 by this method, and INCREMENTAR_QUANTIDADE later adds
        ' another 0.0.
        Dim Custo_medio_ponderado_do_produto As Double = 0.0
        '//POR ENQUANTO

        Dim Com_T_data_Venda As String
        Dim Com_T_Estabelecimeno As String
        Dim Com_T_EstadoHardware As String
        Dim Com_T_Observacao1 As String

        Dim Com_a_campos_ad_pvc As String

        '//I N S E R T 
        Com_T_data_Venda = "Numeracao, CodigoItemVenda, CodigoVenda, CodigoProduto,"
        ' The 22 column names here must stay in the same order as the 22 values built below, since
        ' the INSERT pairs them by position.
        Com_T_Estabelecimeno = "PrecoUnitario, Quantidade, CMV, ImpostoDeConsumo,TaxaDoImpostoDeConsumo, DataRegistoDiario, "
        Com_T_EstadoHardware = "DesignacaoDoProduto,ValorDesconto, NomeUnidadeProduto, MotivoDaIsensao, CodigoMotivo, "
        Com_T_Observacao1 = "DescontoComercial, TempoDeGarantia, CodigoDoImposto, NomeDoImposto, CodigoCategoriaImposto, MarcadoParaNc, TaxaDoDesconto"

        'Adicionar o resto das linhas 
        Com_a_campos_ad_pvc = Com_T_data_Venda + Com_T_Estabelecimeno + Com_T_EstadoHardware + Com_T_Observacao1

        Dim String_de_comando_AT_PVC As String

        Dim Campos_Items_Vendas_Desempactado1 As String '         Numeracao, CodigoItemVenda, CodigoVenda, CodigoProduto,       
        Dim Campos_Items_Vendas_Desempactado2 As String '         PrecoUnitario, Quantidade, CMV, ImpostoDeConsumo,TaxaDoImpostoDeConsumo, DataRegistoDiario,        
        Dim Campos_Items_Vendas_Desempactado3 As String '         DesignacaoDoProduto,ValorDesconto, NomeUnidadeProduto, MotivoDaIsensao, CodigoMotivo,       
        Dim Campos_Items_Vendas_Desempactado4 As String '         DescontoComercial, TempoDeGarantia, CodigoDoImposto, NomeDoImposto, CodigoCategoriaImposto, MarcadoParaNc, TaxaDoDesconto       

        ' Numeracao and CodigoItemVenda go into the SQL as literals, and the first two "?" take
        ' CodigoVenda and CodigoProduto.
        Campos_Items_Vendas_Desempactado1 = "" & Novo_id & ", '" & Codigo_item_venda & "', ?, ?,"
        ' PU50, Quantidade50, CMV and Iva_Unitario50 are turned to text with the current culture's
        ' number format and written as quoted literals, so the database must accept that text for
        ' these columns.
        Campos_Items_Vendas_Desempactado2 = "'" & PU50 & "', '" & Quantidade50 & "', '" & Custo_medio_ponderado_do_produto & "', '" & Iva_Unitario50 & "',"
        ' Taxa_Imposto50 and Data50 are also written as quoted text in the current culture's
        ' format; the trailing "?" is DesignacaoDoProduto.
        Campos_Items_Vendas_Desempactado3 = "'" & Taxa_Imposto50 & "', '" & Data50 & "', ?,"
        ' These three markers are ValorDesconto, NomeUnidadeProduto and MotivoDaIsensao, matching
        ' the third and fourth parameters below plus the fifth.
        Campos_Items_Vendas_Desempactado4 = "?, ?, ?,"
        Dim Campos_Items_Vendas_Desempactado4_1 As String '      'Codigo_motivo50, 'Tempo_garantia50 
        ' These markers are CodigoMotivo, DescontoComercial and TempoDeGarantia, in that order.
        Campos_Items_Vendas_Desempactado4_1 = "?, ?, ?,"
        Dim Campos_Items_Vendas_Desempactado5 As String '        CodigoDoImposto50, NomeDoImposto50, CodigoCategoriaImposto50,MarcadoParaNc, TaxaDoDesconto
        ' These markers are CodigoDoImposto, NomeDoImposto and CodigoCategoriaImposto, the last
        ' three parameters.
        Campos_Items_Vendas_Desempactado5 = "?, ?, ?,"

        Dim Campos_Items_Vendas_Desempactado6 As String '        MarcadoParaNc, TaxaDoDesconto
        ' A new line always starts unmarked; only the ASSINALAR methods can set MarcadoParaNc to
        ' True afterwards.
        Campos_Items_Vendas_Desempactado6 = "False, '" & TaxaDesconto50 & "'"

        Dim Campos_Items_Vendas_empactado As String

        ' Pieces 1 to 6 together give 4+4+3+3+3+3+2 = 22 values, matching the 22 columns, with 12
        ' "?" markers in total.
        Campos_Items_Vendas_empactado = Campos_Items_Vendas_Desempactado1 & Campos_Items_Vendas_Desempactado2 & Campos_Items_Vendas_Desempactado3 & Campos_Items_Vendas_Desempactado4 & Campos_Items_Vendas_Desempactado4_1 & Campos_Items_Vendas_Desempactado5 & Campos_Items_Vendas_Desempactado6

        'Logo a baixo o comando de inserção
        String_de_comando_AT_PVC = "INSERT INTO tb03DetalheVendaMercadoriasProf (" & Com_a_campos_ad_pvc & ") VALUES (" & Campos_Items_Vendas_empactado & ")"

        Cmd_cp_ct80.CommandText = String_de_comando_AT_PVC
        Cmd_cp_ct80.CommandType = CommandType.Text
        Cmd_cp_ct80.Connection = Con_cp_at80
        ' The twelve AddWithValue calls must follow the left-to-right order of the "?" markers,
        ' since OleDb ignores the names. Each Nothing argument is sent as an empty string.
        Cmd_cp_ct80.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))
        Cmd_cp_ct80.Parameters.AddWithValue("@CodigoProduto", If(CodigoProduto50, ""))
        Cmd_cp_ct80.Parameters.AddWithValue("@DesignacaoDoProduto", If(Nome_do_produto50, ""))
        ' Desconto_Unitario50 is bound twice, here for ValorDesconto and again below for
        ' DescontoComercial.
        Cmd_cp_ct80.Parameters.AddWithValue("@ValorDesconto", If(Desconto_Unitario50, ""))
        Cmd_cp_ct80.Parameters.AddWithValue("@NomeUnidadeProduto", If(Nome_da_Unidade50, ""))
        Cmd_cp_ct80.Parameters.AddWithValue("@MotivoDaIsensao", If(Motivo_da_Isencao50, ""))
        Cmd_cp_ct80.Parameters.AddWithValue("@CodigoMotivo", If(Codigo_motivo50, ""))
        Cmd_cp_ct80.Parameters.AddWithValue("@DescontoComercial", If(Desconto_Unitario50, ""))
        Cmd_cp_ct80.Parameters.AddWithValue("@TempoDeGarantia", If(Tempo_de_garantia50, ""))
        Cmd_cp_ct80.Parameters.AddWithValue("@CodigoDoImposto", If(CodigoDoImposto50, ""))
        Cmd_cp_ct80.Parameters.AddWithValue("@NomeDoImposto", If(NomeDoImposto50, ""))
        Cmd_cp_ct80.Parameters.AddWithValue("@CodigoCategoriaImposto", If(Codigo_categoria_Imposto50, ""))

        ' ExecuteReader runs the INSERT. The Finally closes the connection even when the insert
        ' throws; the exception still reaches the caller, and no item code is returned.
        Try
            Dim Ler_os_dados As OleDb.OleDbDataReader = Cmd_cp_ct80.ExecuteReader()
        Finally
            Con_cp_at80.Close()
        End Try
        ' Reached only after the INSERT ran without an exception.
        Return Codigo_item_venda

    End Function


#End Region
#Region "UPDATE"
    'INCREMENTAR A QUANTIDADE SOBRE UM ITEM DA BASE DE DADOS
    Public Function INCREMENTAR_QUANTIDADE(ByVal Id_Item_Venda80 As String, ByVal Id_Venda50 As String, ByVal Id_Prod50 As String, ByVal QTD50 As Double) As Boolean

        ' Adds QTD50 to the Quantidade of one line matched by item, sale and product codes
        ' together, and returns True only when exactly one row changed.
        Dim Con_cp_at80 As New OleDb.OleDbConnection
        Dim Cmd_cp_ub80 As New OleDb.OleDbCommand
        Con_cp_at80.ConnectionString = String_de_conexao_local80
        Con_cp_at80.Open()

        Dim Campos_descricao80 As String

        Dim Custo_medio_ponderado_do_produto80 As Double = 0.0

        ' The increment is applied in the database, so quantity 2 with QTD50 3 becomes 5. A
        ' negative QTD50 lowers it, and the text form of QTD50 follows the current culture.
        Campos_descricao80 = "Quantidade = Quantidade + '" & QTD50 & "', CMV = CMV + '" & Custo_medio_ponderado_do_produto80 & "'"

        Dim String_de_comando_update_gh As String
        Dim Condicoes_ub80 As String

        ' All three codes must match. A line whose product differs from Id_Prod50 is left
        ' unchanged, and that counts as a failure.
        Condicoes_ub80 = "CodigoItemVenda = ? and CodigoVenda = ? and CodigoProduto = ?"

        String_de_comando_update_gh = "UPDATE tb03DetalheVendaMercadoriasProf SET " & Campos_descricao80 & " WHERE " & Condicoes_ub80 & ""

        Cmd_cp_ub80.CommandText = String_de_comando_update_gh
        Cmd_cp_ub80.CommandType = CommandType.Text
        Cmd_cp_ub80.Connection = Con_cp_at80
        ' Parameter order matches the WHERE order: item code, then sale code, then product code.
        Cmd_cp_ub80.Parameters.AddWithValue("@CodigoItemVenda", If(Id_Item_Venda80, ""))
        Cmd_cp_ub80.Parameters.AddWithValue("@CodigoVenda", If(Id_Venda50, ""))
        Cmd_cp_ub80.Parameters.AddWithValue("@CodigoProduto", If(Id_Prod50, ""))

        Dim Ler_a_CLIENTESmot85 As OleDb.OleDbDataReader = Cmd_cp_ub80.ExecuteReader()

        ' RecordsAffected on the reader gives the number of rows the UPDATE changed.
        Dim Branchas As Integer = Ler_a_CLIENTESmot85.RecordsAffected

        Con_cp_at80.Close()

        Dim Resultado_do_incremento = Branchas

        ' Zero rows (no match) and more than one row both go to the failure branch.
        If Resultado_do_incremento = 1 Then
            Return True
        Else
            ' Failure is reported to the user in a message box before False is returned, so this
            ' method interacts with the UI on that path.
            MessageBox.Show("Falha ao tentar Incrementar!")
            Return False

        End If

    End Function

    Public Function ASSINALAR_PARA_EXPORTAR_NA_NOTA(ByVal Codigo_Venda50 As String, ByVal Id_Item_Venda80 As String, ByVal Activar_ou_Desactivar50 As Boolean) As Boolean

        ' Sets or clears MarcadoParaNc on one line of a sale, and returns True only when exactly
        ' one row changed.
        Dim Con_cp_at80 As New OleDb.OleDbConnection
        Dim Cmd_cp_ub80 As New OleDb.OleDbCommand
        Con_cp_at80.ConnectionString = String_de_conexao_local80
        Con_cp_at80.Open()


        Dim Campos_descricao80 As String

        ' Concatenating a Boolean gives the text True or False, so the SQL reads MarcadoParaNc =
        ' True or MarcadoParaNc = False.
        Campos_descricao80 = "MarcadoParaNc = " & Activar_ou_Desactivar50 & ""

        Dim String_de_comando_update_gh As String
        Dim Condicoes_ub80 As String

        ' Lines already used in a note (UsadoNaNc True) are skipped, so marking such a line
        ' changes no row and returns False.
        Condicoes_ub80 = "UsadoNaNc = False and CodigoVenda = ? and CodigoItemVenda = ?"

        String_de_comando_update_gh = "UPDATE tb03DetalheVendaMercadoriasProf SET " & Campos_descricao80 & " WHERE " & Condicoes_ub80 & ""

        Cmd_cp_ub80.CommandText = String_de_comando_update_gh
        Cmd_cp_ub80.CommandType = CommandType.Text
        Cmd_cp_ub80.Connection = Con_cp_at80
        ' Sale code first, then item code, in the order of their "?" markers in the WHERE.
        Cmd_cp_ub80.Parameters.AddWithValue("@CodigoVenda", If(Codigo_Venda50, ""))
        Cmd_cp_ub80.Parameters.AddWithValue("@CodigoItemVenda", If(Id_Item_Venda80, ""))

        Dim Ler_a_CLIENTESmot85 As OleDb.OleDbDataReader = Cmd_cp_ub80.ExecuteReader()

        Dim Branchas As Integer = Ler_a_CLIENTESmot85.RecordsAffected

        Con_cp_at80.Close()

        ' A line that already has the requested value still counts as affected under the usual
        ' Jet/ACE row counting, so False mostly means no unused line matched.
        If Branchas = 1 Then
            Return True
        Else
            Return False
        End If


    End Function

    Public Function ASSINALAR_TUDO_PARA_EXPORTAR_NA_NOTA(ByVal Codigo_Venda50 As String, ByVal Activar_ou_Desactivar50 As Boolean) As Boolean

        ' Sets or clears MarcadoParaNc on every line of a sale that is not yet used in a note.
        Dim Con_cp_at80 As New OleDb.OleDbConnection
        Dim Cmd_cp_ub80 As New OleDb.OleDbCommand
        Con_cp_at80.ConnectionString = String_de_conexao_local80
        Con_cp_at80.Open()


        Dim Campos_descricao80 As String

        Campos_descricao80 = "MarcadoParaNc = " & Activar_ou_Desactivar50 & ""

        Dim String_de_comando_update_gh As String
        Dim Condicoes_ub80 As String

        ' Only the sale code and the UsadoNaNc guard restrict the update, so a sale with 4 unused
        ' lines changes 4 rows.
        Condicoes_ub80 = "UsadoNaNc = False and CodigoVenda = ?"

        String_de_comando_update_gh = "UPDATE tb03DetalheVendaMercadoriasProf SET " & Campos_descricao80 & " WHERE " & Condicoes_ub80 & ""

        Cmd_cp_ub80.CommandText = String_de_comando_update_gh
        Cmd_cp_ub80.CommandType = CommandType.Text
        Cmd_cp_ub80.Connection = Con_cp_at80
        Cmd_cp_ub80.Parameters.AddWithValue("@CodigoVenda", If(Codigo_Venda50, ""))

        Dim Ler_a_CLIENTESmot85 As OleDb.OleDbDataReader = Cmd_cp_ub80.ExecuteReader()

        Dim Branchas As Integer = Ler_a_CLIENTESmot85.RecordsAffected

        Con_cp_at80.Close()

        ' Any number of changed rows from one upward counts as success. False means the sale has
        ' no line with UsadoNaNc still False.
        If Branchas >= 1 Then
            Return True
        Else
            Return False
        End If


    End Function

    Public Function ASSINALAR_COMO_JA_EXPORTADO(ByVal Id_Item_Venda80 As String) As Boolean

        ' Sets UsadoNaNc on one line. From then on the ASSINALAR methods leave that line alone,
        ' and the note list no longer returns it.
        Dim Con_cp_at80 As New OleDb.OleDbConnection
        Dim Cmd_cp_ub80 As New OleDb.OleDbCommand
        Con_cp_at80.ConnectionString = String_de_conexao_local80
        Con_cp_at80.Open()

        Dim Campos_descricao80 As String

        Campos_descricao80 = "UsadoNaNc = True"

        Dim String_de_comando_update_gh As String
        Dim Condicoes_ub80 As String

        ' Only the item code is matched, with no sale or flag condition, so the same line can be
        ' set again and still report one affected row.
        Condicoes_ub80 = "CodigoItemVenda = ?"

        String_de_comando_update_gh = "UPDATE tb03DetalheVendaMercadoriasProf SET " & Campos_descricao80 & " WHERE " & Condicoes_ub80 & ""

        Cmd_cp_ub80.CommandText = String_de_comando_update_gh
        Cmd_cp_ub80.CommandType = CommandType.Text
        Cmd_cp_ub80.Connection = Con_cp_at80
        Cmd_cp_ub80.Parameters.AddWithValue("@CodigoItemVenda", If(Id_Item_Venda80, ""))

        Dim Ler_a_CLIENTESmot85 As OleDb.OleDbDataReader = Cmd_cp_ub80.ExecuteReader()

        Dim Branchas As Integer = Ler_a_CLIENTESmot85.RecordsAffected

        Con_cp_at80.Close()

        Dim Resultado_do_incremento = Branchas

        ' True only when exactly one line carried this item code.
        If Resultado_do_incremento = 1 Then
            Return True
        Else
            Return False
        End If


    End Function

#End Region
#Region "DELETE"

    'EXCLUIR O ITEM
    Public Function EXCLUIR_ITEM1(ByVal CodigoProduto50 As String, ByVal Id_Item_Venda80 As String, ByVal User50 As String, ByVal UsuarioMesmo50 As String, ByVal Controlar_sock50 As Boolean) As Boolean

        ' Deletes the line by CodigoItemVenda alone; the product code, user and stock arguments
        ' take no part in the DELETE that follows.
        Dim Item_usar_m = New ItemDetalhe(String_de_conexao_local80)

        Dim Con_cp_at80 As New OleDb.OleDbConnection
        Dim Cmd_cp_ct80 As New OleDb.OleDbCommand
        Con_cp_at80.ConnectionString = String_de_conexao_local80
        Con_cp_at80.Open()

        Dim String_de_comando_delete_et As String
        String_de_comando_delete_et = "DELETE FROM tb03DetalheVendaMercadoriasProf WHERE CodigoItemVenda = ?"

        Cmd_cp_ct80.CommandText = String_de_comando_delete_et
        Cmd_cp_ct80.CommandType = CommandType.Text
        Cmd_cp_ct80.Connection = Con_cp_at80
        ' A Nothing item code is sent as an empty string and deletes only lines whose code is
        ' empty.
        Cmd_cp_ct80.Parameters.AddWithValue("@CodigoItemVenda", If(Id_Item_Venda80, ""))

        Dim Ler_a_cEATmot85 As OleDb.OleDbDataReader = Cmd_cp_ct80.ExecuteReader()

        Dim Branchas As Integer = Ler_a_cEATmot85.RecordsAffected

        Con_cp_at80.Close()
     
        ' Success is one or more deleted rows; an item code with no line returns False.
        If Branchas >= 1 Then
            Return True
        Else
            Return False
        End If


    End Function

#End Region


    '***METODOS***
#Region "OUTROS METODOS"

    '0 Procurar por
    'CODIGO DO ITEM JA EXISTE
    Public Function BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA(ByVal CodigoVenda50 As String, ByVal Codigo_Produto50 As String) As String

        ' Returns the item code of the line that holds a product in a sale. The caller must know
        ' such a line exists: with no row, Read returns False and GetString raises an exception.
        Dim Con_ue As New OleDb.OleDbConnection
        Dim Cmd_uc As New OleDb.OleDbCommand
        Con_ue.ConnectionString = String_de_conexao_local80
        Con_ue.Open()

        'PASSO primeiro mudar a proveniencia de dados, para DESEMPACOTADO

        Dim Cmd_Campos_ue As String
        Cmd_Campos_ue = "SELECT CodigoItemVenda FROM tb03DetalheVendaMercadoriasProf WHERE CodigoVenda = ? and CodigoProduto = ?"
        Cmd_uc.CommandText = Cmd_Campos_ue '//COMANDO PARA LER
        Cmd_uc.CommandType = CommandType.Text
        Cmd_uc.Connection = Con_ue
        Cmd_uc.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))
        Cmd_uc.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))

        Dim Ler_A_uc As OleDb.OleDbDataReader
        Ler_A_uc = Cmd_uc.ExecuteReader '//ESTE ULTIMO INICIALIZA!!!
        Dim Resultado As String
        ' The result of Read is not checked, so when several lines match, the first row the
        ' database returns decides the answer.
        Ler_A_uc.Read()
        ' GetString needs the column to hold text; a DBNull here raises an exception instead of
        ' returning Nothing.
        Resultado = Ler_A_uc.GetString(0)
        Con_ue.Close()
        Return Resultado

    End Function


    'CODIGO DO ITEM JA EXISTE
    Public Function JA_EXISTE_ESTE_PRODUTO_NO_SEXTO(ByVal CodigoVenda50 As String, ByVal Codigo_Produto50 As String) As Boolean

        ' Tells whether a sale already holds a line for a product, which lets callers choose
        ' between INCREMENTAR_QUANTIDADE and ADICIONAR1.
        Dim Con_ue As New OleDb.OleDbConnection
        Dim Cmd_uc As New OleDb.OleDbCommand
        Con_ue.ConnectionString = String_de_conexao_local80
        Con_ue.Open()

        'PASSO primeiro mudar a proveniencia de dados, para DESEMPACOTADO

        Dim Cmd_Campos_ue As String
        ' COUNT always returns one row, so the Read below always has data, even when no line
        ' matches.
        Cmd_Campos_ue = "SELECT Count(CodigoProduto) FROM tb03DetalheVendaMercadoriasProf WHERE CodigoVenda = ? and CodigoProduto = ?"
        Cmd_uc.CommandText = Cmd_Campos_ue '//COMANDO PARA LER
        Cmd_uc.CommandType = CommandType.Text
        Cmd_uc.Connection = Con_ue
        Cmd_uc.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))
        Cmd_uc.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))

        Dim Ler_A_uc As OleDb.OleDbDataReader
        Ler_A_uc = Cmd_uc.ExecuteReader '//ESTE ULTIMO INICIALIZA!!!
        Dim Resultado As Integer
        Ler_A_uc.Read()
        Resultado = Ler_A_uc.GetInt32(0)
        Con_ue.Close()
        ' Any count above zero is True; two lines for the same product also give True.
        Return Resultado > 0

    End Function

    'EXISTE ITENS PARA A NOTA 
    Public Function EXISTEM_ITENS_PARA_A_NOTA(ByVal CodigoVenda50 As String) As Boolean

        ' Counts the lines of a sale that are neither marked (MarcadoParaNc False) nor used in a
        ' note (UsadoNaNc False), and returns True when there is at least one.
        Dim Cmd_Campos_ue As String
        Dim Con_ue As New OleDb.OleDbConnection
        Dim Cmd_uc As New OleDb.OleDbCommand
        Con_ue.ConnectionString = String_de_conexao_local80
        Con_ue.Open()

        'PASSO primeiro mudar a proveniencia de dados, para DESEMPACOTADO

        Cmd_Campos_ue = "SELECT Count(CodigoItemVenda) FROM tb03DetalheVendaMercadoriasProf WHERE CodigoVenda = ? and MarcadoParaNc = False AND UsadoNaNc = False"
        Cmd_uc.CommandText = Cmd_Campos_ue '//COMANDO PARA LER
        Cmd_uc.CommandType = CommandType.Text
        Cmd_uc.Connection = Con_ue
        Cmd_uc.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))

        Dim Ler_A_uc As OleDb.OleDbDataReader
        Ler_A_uc = Cmd_uc.ExecuteReader '//ESTE ULTIMO INICIALIZA!!!
        Dim Resultado As Double
        Ler_A_uc.Read()
        ' The count is read as Int32 and widened into a Double; the comparison with 0 works the
        ' same.
        Resultado = Ler_A_uc.GetInt32(0)
        Con_ue.Close()
        Return Resultado > 0

    End Function


    'ALGUMA_VEZ_JA_FORA_VENDIDO
    Public Function ALGUMA_VEZ_JA_FOI_VENDIDO(ByVal Codigo_Produto50 As String) As Boolean

        ' Looks at every proforma, not one sale, and is True when any line refers to the product.
        Dim Cmd_Campos_ue As String
        Dim Con_ue As New OleDb.OleDbConnection
        Dim Cmd_uc As New OleDb.OleDbCommand
        Con_ue.ConnectionString = String_de_conexao_local80
        Con_ue.Open()
        'PASSO primeiro mudar a proveniencia de dados, para DESEMPACOTADO
        Dim Condicoes_ue As String
        ' The single "?" is the product code; a Nothing code becomes an empty string.
        Condicoes_ue = " WHERE CodigoProduto = ?"
        Cmd_Campos_ue = "SELECT Count(CodigoProduto) FROM tb03DetalheVendaMercadoriasProf" & Condicoes_ue & ""
        Cmd_uc.CommandText = Cmd_Campos_ue '//COMANDO PARA LER
        Cmd_uc.CommandType = CommandType.Text
        Cmd_uc.Connection = Con_ue
        Cmd_uc.Parameters.AddWithValue("@CodigoProduto", If(Codigo_Produto50, ""))
        Dim Ler_A_uc As OleDb.OleDbDataReader
        Ler_A_uc = Cmd_uc.ExecuteReader '//ESTE ULTIMO INICIALIZA!!!
        Dim Resultado As Integer
        Ler_A_uc.Read()
        Resultado = Ler_A_uc.GetInt32(0)
        Con_ue.Close()
        Return Resultado > 0
    End Function

    ''' <summary>
    ''' Returns the number of detail lines of a sale, not the sum of their quantities.
    ''' </summary>
    Public Function QUANTOS_ITENS_TEM_ESTA_VENDA(ByVal Codigo_vENDA50 As String) As Integer

        Dim Cmd_Campos_ue As String
        Dim Con_ue As New OleDb.OleDbConnection
        Dim Cmd_uc As New OleDb.OleDbCommand
        Con_ue.ConnectionString = String_de_conexao_local80
        Con_ue.Open()

        'PASSO primeiro mudar a proveniencia de dados, para DESEMPACOTADO
        Dim Condicoes_ue As String
        Condicoes_ue = " WHERE CodigoVenda = ?"
        ' A sale with two lines of quantity 2 and 5 gives 2, and a sale with no lines gives 0,
        ' because COUNT always returns one row.
        Cmd_Campos_ue = "SELECT Count(CodigoVenda) FROM tb03DetalheVendaMercadoriasProf" & Condicoes_ue & ""
        Cmd_uc.CommandText = Cmd_Campos_ue '//COMANDO PARA LER
        Cmd_uc.CommandType = CommandType.Text
        Cmd_uc.Connection = Con_ue
        Cmd_uc.Parameters.AddWithValue("@CodigoVenda", If(Codigo_vENDA50, ""))

        Dim Ler_A_uc As OleDb.OleDbDataReader
        Ler_A_uc = Cmd_uc.ExecuteReader
        Dim Resultado As Integer
        Ler_A_uc.Read()

        ' GetInt32 needs the provider to return COUNT as a 32-bit integer; another numeric type
        ' raises a cast exception.
        Resultado = Ler_A_uc.GetInt32(0)

        Con_ue.Close()

        Return Resultado

    End Function

    'BUSCAR PREÇO TOTAL DE UMA VENDA
    Public Function BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(ByVal CodigoVenda50 As String) As Double


        ' Adds up (PrecoUnitario - DescontoComercial) * Quantidade over all lines of a sale. Tax
        ' is not included, so the result matches the sum of PT_sem_IMPOSTO only when every
        ' discount is zero.
        Dim Cmd_Campos_ue As String
        Dim Con_ue As New OleDb.OleDbConnection
        Dim Cmd_uc As New OleDb.OleDbCommand
        Con_ue.ConnectionString = String_de_conexao_local80
        Con_ue.Open()
        'PASSO primeiro mudar a proveniencia de dados, para DESEMPACOTADO

        Cmd_Campos_ue = "PrecoUnitario, Quantidade, DescontoComercial"
        ' The column order fixes the ordinals: price at 0, quantity at 1 (read by name), discount
        ' at 2.
        Cmd_uc.CommandText = "SELECT " & Cmd_Campos_ue & " FROM tb03DetalheVendaMercadoriasProf WHERE CodigoVenda = ?" '//COMANDO PARA LER
        Cmd_uc.CommandType = CommandType.Text
        Cmd_uc.Connection = Con_ue
        Cmd_uc.Parameters.AddWithValue("@CodigoVenda", If(CodigoVenda50, ""))


        Dim Ler_A_uc As OleDb.OleDbDataReader
        Ler_A_uc = Cmd_uc.ExecuteReader '//ESTE ULTIMO INICIALIZA!!!
        Dim Resultado As Double = 0.0
        Dim Preco As Double
        Dim Quantidade As Double
        Dim DescontoComercial As Double
        Dim Total As Double

        While Ler_A_uc.Read
            ' GetDouble does not convert, so PrecoUnitario and DescontoComercial must be stored as
            ' Double; Quantidade is read by name and converted implicitly.
            Preco = Ler_A_uc.GetDouble(0)
            Quantidade = Ler_A_uc.Item("Quantidade")
            DescontoComercial = Ler_A_uc.GetDouble(2)
            ' For example price 100, discount 10 and quantity 2 add 180; a second line with price
            ' 50, no discount and quantity 1 brings the result to 230.
            Total = (Preco - DescontoComercial) * Quantidade
            Resultado = Resultado + Total
        End While


        Con_ue.Close()
        ' A sale with no lines returns 0.0, the starting value of Resultado.
        Return Resultado


    End Function

#End Region


    '}***FIM METODOS******
#End Region


End Class
