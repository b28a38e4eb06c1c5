' Reads and changes the service lines of a sale, kept either in tb011DetalheServicosRealizados or,
' for a proforma, in tb011DetalheServicosRealizadosProf. The same class serves two roles: its
' properties hold one line as a record, and its methods act on the table. The constructor fixes
' the connection string and the table name. Every method then opens its own OleDbConnection, runs
' one command whose ? markers are filled by position, reads the result and closes the connection.
' Listing builds one new instance per row and derives totals from the stored unit values. Adding a
' line also asks other helpers for a sequence number and a retention rate.
Imports System.Data.OleDb
Imports Torvalor.Buscas
Imports Torvalor.Tempo


Public Class ServicosRealizadosDeUmaPSREAL23

    Public Property CodigoItem As String
    Public Property CodigoVenda As String
    Public Property NomeDoProduto As String
    Public Property CodigoProduto As String
    ''' <summary>
    ''' Line total without tax, after discount; filled only by the listing as
    ''' PU_Sem_Imposto_com_Desconto times Quantidade.
    ''' </summary>
    Public Property PT_sem_IMPOSTO As Double
    Public Property PT_com_IMposto As Double
    Public Property PU_Sem_Imposto_sem_Desconto As Double
    ''' <summary>
    ''' Derived as PU_Sem_Imposto_sem_Desconto minus DescontoUnitario; it is not a column of its
    ''' own.
    ''' </summary>
    Public Property PU_Sem_Imposto_com_Desconto As Double
    Public Property PU_Comm_Imposto As Double
    Public Property CMV As Double
    Public Property IVA_Unitario As Double
    ''' <summary>
    ''' Holds the TaxaDoDesconto column; ADICIONAR_NOVO_ITEM receives this value as a String and
    ''' binds it as text.
    ''' </summary>
    Public Property TaxaDesconto As Double
    Public Property DescontoUnitario As Double
    Public Property Iva_Total As Double
    Public Property Quantidade As Double
    Public Property NomeUnidade As String
    Public Property MarcadoParaNc As Boolean
    Public Property Dta_Venda As Date
    Public Property TaxaDoIva As Double
    ''' <summary>
    ''' Filled from the ValorDesconto column. ADICIONAR_NOVO_ITEM writes the same unit discount
    ''' there as in DescontoComercial.
    ''' </summary>
    Public Property DescontoParanada As Double
    Public Property MotivoIse As String
    Public Property CodigoMotivo As String
    Public Property TempoGarantia As Integer
    Public Property CodigoImposto As String
    Public Property NomeImposto As String
    Public Property CodigoCatImposto As String
    Public Property DataRegisto As Date
    Public Property Caracteristica1 As String
    ''' <summary>
    ''' Private, and set only by the constructor; every method opens a fresh connection with it, so
    ''' instances share no open connection.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    ''' <summary>
    ''' Target table for most commands, chosen once in the constructor. QUANTOS_ITENS_TEM_ESTA_VENDA
    ''' and the two ASSINALAR methods name the non-proforma table directly and do not read it.
    ''' </summary>
    Public Property NomeDaTabela23 As String
    Public Property EhProforma23 As Boolean

    ''' <summary>
    ''' An instance must be built through this constructor before any method is called, because the
    ''' table name and connection come only from here.
    ''' </summary>
    Public Sub New(String_de_conexao_local50 As String, EhProForma50 As Boolean)
        String_de_conexao_local80 = String_de_conexao_local50
        EhProforma23 = EhProForma50

        If EhProForma50 = True Then
            NomeDaTabela23 = "tb011DetalheServicosRealizadosProf"
        Else
            NomeDaTabela23 = "tb011DetalheServicosRealizados"
        End If

    End Sub


    ''' <summary>
    ''' Returns every line of one sale in the order the provider gives them. The result may be an
    ''' empty list. Only lines whose CodigoServico also appears in tb011Servicos are returned,
    ''' because the WHERE clause acts as an inner join.
    ''' </summary>
    Public Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Venda_Servico50 As String) As List(Of ServicosRealizadosDeUmaPSREAL23)
        Dim Conex As New OleDbConnection
        Dim Cmd As New OleDbCommand


        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        ' The four fragments end with commas where needed and are joined with no separator. Their
        ' column order fixes the reader indexes 0 to 17 used below, so a column added or moved
        ' here must be matched there.
        Dim VS_CampoItemVenda As String = "VS.CodigoItemVenda, VS.CodigoServico, VS.PrecoUnitario, VS.Quantidade,"
        Dim VS_ImpostoDeConsumo As String = "VS.ImpostoDeConsumo, VS.TaxaDoImpostoDeConsumo, VS.DesignacaoDoServico, VS.ValorDesconto,"
        Dim VS_DescontoComercial As String = "VS.DescontoComercial, VS.Caracteristica1,  VS.NomeUnidadeProduto,  VS.MotivoDaIsensao,  VS.CodigoMotivo,"
        Dim VS_CodigoImposto As String = "VS.TempoDeGarantia,  VS.CodigoDoImposto,  VS.NomeDoImposto, VS.CodigoCategoriaImposto, VS.TaxaDoDesconto"

        Dim CampToSeek As String = VS_CampoItemVenda + _
                                   VS_ImpostoDeConsumo + _
                                   VS_DescontoComercial + _
                                   VS_CodigoImposto

        Dim ClausulaStriW As String = " WHERE VS.CodigoServico = P.CodigoServico"
        Dim ClausulaAND As String = " and VS.CodigoVendaServico = ?"
        Dim Conditions As String = ClausulaStriW + ClausulaAND

        Dim ComanndString As String = "SELECT " + CampToSeek + " FROM " +
                           NomeDaTabela23 + " as VS, tb011Servicos as P" + Conditions + ""

        Cmd.CommandText = ComanndString
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conex
        ' OleDb ignores the parameter name and binds by position; a Nothing sale code is sent as
        ' an empty string, which yields an empty list rather than an error.
        Cmd.Parameters.AddWithValue("?", If(Codigo_Venda_Servico50, ""))


        Dim L_R_Servico As OleDbDataReader
        L_R_Servico = Cmd.ExecuteReader()


        Dim Lista_Servico_Feitos As New List(Of ServicosRealizadosDeUmaPSREAL23)
        Dim Contador As Integer = 0

        While L_R_Servico.Read = True
        ' Each row becomes a full instance with the same connection and proforma flag, so a caller
        ' can call methods such as EXCLUIR_ITEM directly on a listed item.
        Dim ServicoSingular As New ServicosRealizadosDeUmaPSREAL23(String_de_conexao_local80, EhProforma23)

            ' Reader values are assigned by implicit conversion, so a DBNull in any of these
            ' columns raises an exception and stops the listing.
            ServicoSingular.CodigoItem = L_R_Servico(0)
            ServicoSingular.CodigoProduto = L_R_Servico(1)
            ServicoSingular.PU_Sem_Imposto_sem_Desconto = L_R_Servico(2)
            ServicoSingular.Quantidade = L_R_Servico(3)
            ServicoSingular.IVA_Unitario = L_R_Servico(4)
            ServicoSingular.TaxaDoIva = L_R_Servico(5)
            ServicoSingular.NomeDoProduto = L_R_Servico(6)
            ServicoSingular.DescontoParanada = L_R_Servico(7)
            ServicoSingular.DescontoUnitario = L_R_Servico(8)
            ServicoSingular.Caracteristica1 = L_R_Servico(9)
            ' Must run after indexes 2 and 8 are read. For example, a price of 100 with a unit
            ' discount of 10 gives 90.
            ServicoSingular.PU_Sem_Imposto_com_Desconto = ServicoSingular.PU_Sem_Imposto_sem_Desconto - ServicoSingular.DescontoUnitario
            ServicoSingular.NomeUnidade = L_R_Servico(10)
            ServicoSingular.MotivoIse = L_R_Servico(11)
            ServicoSingular.CodigoMotivo = L_R_Servico(12)
            ServicoSingular.TempoGarantia = L_R_Servico(13)
            ServicoSingular.CodigoImposto = L_R_Servico(14)
            ServicoSingular.NomeImposto = L_R_Servico(15)
            ServicoSingular.CodigoCatImposto = L_R_Servico(16)
            ServicoSingular.TaxaDesconto = L_R_Servico(17)
            ' The cost is not read from the table and is always 0 on listed items.
            ServicoSingular.CMV = 0
            ServicoSingular.CodigoVenda = Codigo_Venda_Servico50
            ' The totals chain from the discounted price. With a discounted price of 90, a unit
            ' tax of 12.6 and a quantity of 3: the unit price with tax is 102.6, the tax total
            ' 37.8, the total without tax 270 and the total with tax 307.8.
            ServicoSingular.PU_Comm_Imposto = ServicoSingular.PU_Sem_Imposto_com_Desconto + ServicoSingular.IVA_Unitario
            ServicoSingular.Iva_Total = ServicoSingular.IVA_Unitario * ServicoSingular.Quantidade
            ServicoSingular.PT_sem_IMPOSTO = ServicoSingular.PU_Sem_Imposto_com_Desconto * ServicoSingular.Quantidade
            ServicoSingular.PT_com_IMposto = ServicoSingular.PU_Comm_Imposto * ServicoSingular.Quantidade
            Lista_Servico_Feitos.Add(ServicoSingular)
            ' Counts the rows read; the value is not returned.
            Contador = Contador + 1

        End While

        Conex.Close()
        Return Lista_Servico_Feitos
    End Function

    ''' <summary>
    ''' Counts the lines of a sale in tb011DetalheServicosRealizados, whatever NomeDaTabela23 holds.
    ''' An aggregate always returns one row, so Read and GetInt32 get 0 for an unknown sale.
    ''' </summary>
    Function QUANTOS_ITENS_TEM_ESTA_VENDA(Codigo_vENDA50 As String) As Integer
        Dim Conex As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()
        Dim ClausulaWhere As String = " WHERE CodigoVendaServico = ?"
        Dim ComandoTotAL As String = "SELECT Count(CodigoVendaServico) FROM tb011DetalheServicosRealizados" + ClausulaWhere + ""

        Cmd.CommandText = ComandoTotAL
        Cmd.CommandType = Data.CommandType.Text
        Cmd.Connection = Conex
        Cmd.Parameters.AddWithValue("?", If(Codigo_vENDA50, ""))

        Dim L_R_Total As OleDbDataReader
        L_R_Total = Cmd.ExecuteReader

        L_R_Total.Read()
        Dim ContagemFinal As Integer
        ContagemFinal = L_R_Total.GetInt32(0)

        Conex.Close()
        Return ContagemFinal

    End Function

    ''' <summary>
    ''' Sets or clears MarcadoParaNc on every line of the sale that has not yet been used (UsadoNaNc
    ''' = False). Returns True when at least one line changed. It returns False when all lines are
    ''' already used or the sale has no lines.
    ''' </summary>
    Public Function ASSINALAR_TUDO_PARA_EXPORTAR_NA_NOTA(Codigo_Venda50 As String, Activar_ou_Desactivar50 As Boolean) As Boolean

        Dim Conex As New OleDbConnection
        Dim Cmd As New OleDbCommand


        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        ' VB joins the Boolean as the text True or False, so the SQL reads MarcadoParaNc = True or
        ' MarcadoParaNc = False.
        Dim ValorParaChanger As String = "MarcadoParaNc = " & Activar_ou_Desactivar50 & ""


        Dim CampoWEHERE As String = "UsadoNaNc = False and CodigoVendaServico = ?"
        Dim ComandodeUpdate As String = "UPDATE tb011DetalheServicosRealizados SET " +
                   ValorParaChanger + " WHERE " +
                   CampoWEHERE + ""

        Cmd.CommandText = ComandodeUpdate
        Cmd.CommandType = Data.CommandType.Text
        Cmd.Connection = Conex
        Cmd.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))

        Dim L_R_Servico As OleDbDataReader
        ' An UPDATE sent through ExecuteReader returns no rows; RecordsAffected still reports how
        ' many rows were updated.
        L_R_Servico = Cmd.ExecuteReader()

        Dim Numero_de_itens_afectados As Integer = L_R_Servico.RecordsAffected
        Conex.Close()

        If Numero_de_itens_afectados >= 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Per-line form of ASSINALAR_TUDO_PARA_EXPORTAR_NA_NOTA. It is True only when exactly one
    ''' unused line matches both the sale and the item code. A line already used gives False.
    ''' </summary>
    Public Function ASSINALAR_PARA_EXPORTAR_NA_NOTA(Codigo_Venda50 As String, Id_Item_Venda80 As String, Activar_ou_Desactivar50 As Boolean) As Boolean

        Dim Conex As New OleDbConnection
        Dim Cmd As New OleDbCommand


        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        Dim ValorParaChanger As String = "MarcadoParaNc = " & Activar_ou_Desactivar50 & ""


        Dim CampoWEHERE As String = "UsadoNaNc = False and CodigoVendaServico = ?" + " and CodigoItemVenda = ?"
        Dim ComandodeUpdate As String = "UPDATE tb011DetalheServicosRealizados SET " +
                   ValorParaChanger + " WHERE " +
                   CampoWEHERE + ""

        Cmd.CommandText = ComandodeUpdate
        Cmd.CommandType = Data.CommandType.Text
        Cmd.Connection = Conex
        ' The sale code is added before the item code because the markers appear in that order in
        ' CampoWEHERE.
        Cmd.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        Cmd.Parameters.AddWithValue("?", If(Id_Item_Venda80, ""))

        Dim L_R_Servico As OleDbDataReader
        L_R_Servico = Cmd.ExecuteReader()

        Dim Numero_de_itens_afectados As Integer = L_R_Servico.RecordsAffected
        Conex.Close()

        If Numero_de_itens_afectados = 1 Then
            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Inserts one new line and returns its generated item code. Only the 11 text inputs are passed
    ''' as parameters; the numeric, date and Boolean values are joined into the SQL text. The
    ''' EhProforma50 argument only affects retention; the target table still comes from the
    ''' constructor.
    ''' </summary>
    Public Function ADICIONAR_NOVO_ITEM(CodigoVenda50 As String, CodigoServico50 As String, Nome_Servico50 As String,
                                        PU50 As Double, Quantidade50 As Double, Taxa_Iva50 As Double,
                                        Desconto_Unitario50 As Double, Caracteristica1 As String, CMV50 As Double,
                                        Imposto50 As Double, DataRegisto50 As Date,
                                        TaxaDoDesconto50 As String, IdMotivo50 As String,
                                        Motivo50 As String, NomeUnidade50 As String,
                                        Garantia50 As Integer, IdImposto50 As String,
                                        NomeImposto50 As String, IdCatImp50 As String,
                                        EhProforma50 As Boolean) As String


        ' The next free Numeracao comes from BUSCAR_NOVA_NUMERACAO for the current table. That
        ' number is both stored and used to build the item code.
        Dim NovoCodigoVendaSERVICO As Integer = BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, NomeDaTabela23, "Numeracao")
        ' With the number 57 the code becomes Its0057; the prefix is fixed, so codes differ only
        ' by the number.
        Dim CodigoItemVendaServicoNOVO As String = "Its00" & NovoCodigoVendaSERVICO
        Dim NovaAnotacao As String

        Dim Novo_IPU As New ImpostoNovoIPU

        ' Looks up the tax record for this service under the kind PS; its TaxaRetencao is a
        ' percentage.
        Novo_IPU = ImpostoNovoIPU.BUSCAR_UM_IMPOSTO(String_de_conexao_local80, "PS", CodigoServico50)
        Dim TaxaDeRetencao As Double = Novo_IPU.TaxaRetencao
        If EhProforma50 = True Then TaxaDeRetencao = 0.0
        Dim ValorRetencao As Double
        Dim PVP As Double = PU50 - Desconto_Unitario50
        ' Retention is applied to the discounted unit price. For example, a price of 100, a
        ' discount of 10 and a rate of 6.5 give a PVP of 90 and a retention of 5.85 per unit. For
        ' a proforma the value is 0.
        ValorRetencao = (PVP * TaxaDeRetencao) / (100)

        Dim CodigoNota As String = "0"
        Dim Numero As String = "0"
        Dim CodigoAtendimento As String = "0"
        Dim Aux3 As String = "Vazio"

        Dim Conex As New OleDbConnection
        Dim Cmd As New OleDbCommand


        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        ' Keeps the given registration date but takes the hour, minute and second from the clock
        ' at the time of insertion.
        Dim DataComHora = CRIAR_DATA_COMPLETA_COM_UMA_DATA(DataRegisto50, Now.Hour, Now.Minute, Now.Second)
        Dim CodigoPreparacao2 As String = "0"
        Dim CodigoAtendimento2 As String = "0"
        Dim MarcadoParaNotaCredito As Boolean = False
        Dim Aux4 As String = "0"


        ' The seven column groups list 30 columns. ValoresCamposTotal must give exactly 30 values
        ' in the same order.
        Dim Campos1 As String = "Numeracao, CodigoItemVenda, CodigoVendaServico, CodigoServico,"
        Dim Campos2 As String = "PrecoUnitario, Quantidade, CMV, ImpostoDeConsumo,"
        Dim Campos3 As String = "TaxaDoImpostoDeConsumo, DataRegistoDiario, DesignacaoDoServico, ValorDesconto,"
        Dim Campos4 As String = "NomeUnidadeProduto, MotivoDaIsensao, CodigoMotivo, DescontoComercial,"
        Dim Campos5 As String = "TempoDeGarantia, CodigoDoImposto, NomeDoImposto, CodigoCategoriaImposto,"
        Dim Campos6 As String = "MarcadoParaNc, UsadoNaNc, TaxaDoDesconto, Aux1, Aux2, Caracteristica1,"
        Dim Campos7 As String = "CaracteristicasXML1, DetalhesDetalhadosXML, TaxaRetencao, ValorUnitarioRetencao"
        Dim EstructuraTotal As String = Campos1 + Campos2 + Campos3 + Campos4 + Campos5 + Campos6 + Campos7


        Dim ValoresCampos1 As String = "" & NovoCodigoVendaSERVICO & ", '" & CodigoItemVendaServicoNOVO & "', ?, ?,"

        ' Numbers are turned into text by & under the current culture and inserted as quoted
        ' literals into PrecoUnitario, Quantidade, CMV and ImpostoDeConsumo.
        Dim ValoresCampos2 As String = "'" & PU50 & "', '" & Quantidade50 & "', '" & CMV50 & "', '" &
         Imposto50 & "',"

        Dim ValoresCampos3 As String = "'" & Taxa_Iva50 & "', '" & DataComHora & "', ?, '" &
        Desconto_Unitario50 & "',"

        ' The three markers here are NomeUnidadeProduto, MotivoDaIsensao and CodigoMotivo,
        ' followed by the unit discount again for DescontoComercial.
        Dim ValoresCampos4 As String = "?, ?, ?, '" &
        Desconto_Unitario50 & "',"

        Dim ValoresCampos5 As String = "" & Garantia50 & ", ?, ?, ?,"

        ' A new line always starts unmarked and unused; Aux1 and Aux2 get the fixed text 0.
        Dim ValoresCampos6 As String = "" & MarcadoParaNotaCredito & ", False, ?, '" & CodigoPreparacao2 & "', '" &
         CodigoAtendimento2 & "', ?,"

        ' CaracteristicasXML1 starts as 0 and DetalhesDetalhadosXML as Vazio.
        ' BUSCAR_DETALHE_DETALHADO_KN_DE_UMA_VENDA returns that text until
        ' ACTUALIZAR_DETALHE_DETALHADO replaces it.
        Dim ValoresCampos7 As String = "'" & Aux4 & "', '" & Aux3 & "',"

        ' The stored rate is the looked-up one even for a proforma, while ValorUnitarioRetencao
        ' carries the value computed above.
        Dim ValoresCampos8 As String = "'" & Novo_IPU.TaxaRetencao & "', '" & ValorRetencao & "'"


        Dim ValoresCamposTotal As String = ValoresCampos1 + ValoresCampos2 + ValoresCampos3 + ValoresCampos4 + ValoresCampos5 + ValoresCampos6 + ValoresCampos7 + ValoresCampos8
        NovaAnotacao = "INSERT INTO " + NomeDaTabela23 + " (" +
                       EstructuraTotal + ") VALUES (" +
                       ValoresCamposTotal + ")"

        Cmd.CommandText = NovaAnotacao
        Cmd.CommandType = Data.CommandType.Text
        Cmd.Connection = Conex
        ' These 11 parameters follow the order of the ? markers in the VALUES list: sale, service,
        ' name, unit, reason, reason code, tax code, tax name, tax category, discount rate,
        ' Caracteristica1. Reordering either side shifts every value into the wrong column.
        Cmd.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        Cmd.Parameters.AddWithValue("?", If(CodigoServico50, ""))
        Cmd.Parameters.AddWithValue("?", If(Nome_Servico50, ""))
        Cmd.Parameters.AddWithValue("?", If(NomeUnidade50, ""))
        Cmd.Parameters.AddWithValue("?", If(Motivo50, ""))
        Cmd.Parameters.AddWithValue("?", If(IdMotivo50, ""))
        Cmd.Parameters.AddWithValue("?", If(IdImposto50, ""))
        Cmd.Parameters.AddWithValue("?", If(NomeImposto50, ""))
        Cmd.Parameters.AddWithValue("?", If(IdCatImp50, ""))
        Cmd.Parameters.AddWithValue("?", If(TaxaDoDesconto50, ""))
        Cmd.Parameters.AddWithValue("?", If(Caracteristica1, ""))

        Dim L_R_Servico As OleDbDataReader
        L_R_Servico = Cmd.ExecuteReader()

        Conex.Close()

        Return CodigoItemVendaServicoNOVO
    End Function

    ''' <summary>
    ''' Deletes one line identified by sale and item code; True when at least one row was removed.
    ''' </summary>
    Public Function EXCLUIR_ITEM(Codigo_Venda50 As String, CodigoItem50 As String) As Boolean
        Dim Conex As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        Dim Comando_remover As String = "DELETE FROM " + NomeDaTabela23 + " WHERE CodigoVendaServico = ?" +
                                         " and CodigoItemVenda = ?"

        Cmd.CommandText = Comando_remover
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conex
        Cmd.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        Cmd.Parameters.AddWithValue("?", If(CodigoItem50, ""))

        Dim L_R_Servico As OleDbDataReader
        L_R_Servico = Cmd.ExecuteReader()

        Dim Numero_de_itens_afectados As Integer = L_R_Servico.RecordsAffected

        Conex.Close()

        If Numero_de_itens_afectados >= 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Deletes every line of the sale from the current table; False when the sale had no lines.
    ''' </summary>
    Public Function EXCLUIR_TODOS_ITENS(Codigo_Venda50 As String) As Boolean
        Dim Conex As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        Dim Comando_remover As String = "DELETE FROM " + NomeDaTabela23 + " WHERE CodigoVendaServico = ?"

        Cmd.CommandText = Comando_remover
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conex
        Cmd.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))

        Dim L_R_Servico As OleDbDataReader
        L_R_Servico = Cmd.ExecuteReader()

        Dim Numero_de_itens_afectados As Integer = L_R_Servico.RecordsAffected

        Conex.Close()

        If Numero_de_itens_afectados >= 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Overwrites price, quantity, tax and discount of one line matched by sale, service and item
    ''' code. Returns True only when exactly one row changed. The quantity is an Integer, so
    ''' fractional quantities cannot be set here.
    ''' </summary>
    Public Function ACTUALIZAR_PRECOS(Id_Venda50 As String, Id_Servico50 As String, IdItem50 As String, PU50 As Double,
                                      IVA50 As Double, TaxaImposto50 As Double, QTD50 As Integer,
                                      DescontoUnitario50 As Double) As Boolean

        Dim Conex As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        Dim TipoDNota5 As Double
        TipoDNota5 = 0.0

        ' Quantidade is written unquoted, while the money values are quoted text formatted by the
        ' current culture.
        Dim PU_ As String = "PrecoUnitario = '" & PU50 & "', Quantidade = " & QTD50 & ","
        Dim ImpostoConsumo As String = "ImpostoDeConsumo = '" & IVA50 & "', TaxaDoImpostoDeConsumo = '" & TaxaImposto50 & "', "
        Dim DescontoSet As String = "DescontoComercial = '" & DescontoUnitario50 & "'"

        Dim OutrosValores As String = PU_ + ImpostoConsumo + DescontoSet
        Dim ClausulaWhere_p1 As String = "CodigoVendaServico = ? and CodigoServico = ?"
        Dim ClausulaWhere_p2 As String = " AND CodigoItemVenda = ?"
        Dim ClausulaWHERE As String = ClausulaWhere_p1 + ClausulaWhere_p2

        Dim Comando_remover As String = "UPDATE " + NomeDaTabela23 + " SET " +
                                         OutrosValores + " WHERE " +
                                         ClausulaWHERE + ""

        Cmd.CommandText = Comando_remover
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conex
        ' The order sale, service, item matches the three markers in ClausulaWHERE.
        Cmd.Parameters.AddWithValue("?", If(Id_Venda50, ""))
        Cmd.Parameters.AddWithValue("?", If(Id_Servico50, ""))
        Cmd.Parameters.AddWithValue("?", If(IdItem50, ""))

        Dim L_R_Servico As OleDbDataReader
        L_R_Servico = Cmd.ExecuteReader()

        Dim Numero_de_itens_afectados As Integer = L_R_Servico.RecordsAffected

        Conex.Close()

        If Numero_de_itens_afectados = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Adds to the quantity and cost of every line of the sale with this service, with no item
    ''' code. If two lines share the service, both grow and the message box appears, because the
    ''' count is not 1.
    ''' </summary>
    Public Sub INCREMENTAR_QUANTIDADE(Id_Venda50 As String, Id_Servico50 As String, QTD50 As Integer, CMV50 As Double)
        Dim Conex As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        ' The increment is computed inside the database, so the current quantity is not read
        ' first. For example, 2 plus 3 stores 5.
        Dim QTD_ As String = "Quantidade = Quantidade + " & QTD50 & ", CMV = CMV + '" & CMV50 & "'"
        Dim ClausulaWhere As String = "CodigoVendaServico = ? and CodigoServico = ?"
        Dim Comando_remover As String = "UPDATE " + NomeDaTabela23 + " SET " +
                                        QTD_ + " WHERE " +
                                        ClausulaWhere + ""

        Cmd.CommandText = Comando_remover
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conex
        ' JA_EXISTE_ESTE_SERVICO_NO_SEXTO tests the same pair of keys used here.
        Cmd.Parameters.AddWithValue("?", If(Id_Venda50, ""))
        Cmd.Parameters.AddWithValue("?", If(Id_Servico50, ""))

        Dim L_R_Servico As OleDbDataReader
        L_R_Servico = Cmd.ExecuteReader()

        Dim Numero_de_itens_afectados As Integer = L_R_Servico.RecordsAffected
        If Numero_de_itens_afectados = 1 Then
        Else
            MessageBox.Show("Falha ao tentar Indrementar!")
        End If
        Conex.Close()
    End Sub

    ''' <summary>
    ''' Replaces the XML detail text of one line. Returns True only when exactly one row matches
    ''' both item and sale.
    ''' </summary>
    Public Function ACTUALIZAR_DETALHE_DETALHADO(Id_Venda50 As String, IdDetalhe50 As String, ValorXML50 As String) As Boolean
        Dim retorno As Boolean = False
        Dim Conex As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        Dim ValorDoElemento As String = "DetalhesDetalhadosXML = ?"
        Dim ClausulaWhere As String = "CodigoItemVenda = ? and CodigoVendaServico = ?"
        Dim Comando_remover As String = "UPDATE " + NomeDaTabela23 + " SET " +
                                        ValorDoElemento + " WHERE " +
                                        ClausulaWhere + ""

        Cmd.CommandText = Comando_remover
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conex
        ' The value marker comes first in the SQL, so the XML is bound before the item code and
        ' the sale code.
        Cmd.Parameters.AddWithValue("?", If(ValorXML50, ""))
        Cmd.Parameters.AddWithValue("?", If(IdDetalhe50, ""))
        Cmd.Parameters.AddWithValue("?", If(Id_Venda50, ""))

        Dim L_R_Servico As OleDbDataReader
        L_R_Servico = Cmd.ExecuteReader()

        Dim Numero_de_itens_afectados As Integer = L_R_Servico.RecordsAffected
        If Numero_de_itens_afectados = 1 Then
            retorno = True
        Else
            retorno = False
        End If
        Conex.Close()

        Return retorno
    End Function

    ''' <summary>
    ''' True when the sale already has at least one line for this service, counted in the current
    ''' table.
    ''' </summary>
    Public Function JA_EXISTE_ESTE_SERVICO_NO_SEXTO(CodigoVenda50 As String, Codigo_sERVICO50 As String) As Boolean

        Dim Conex As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()
        Dim Campos As String = "PrecoUnitario, Quantidade"
        Dim ComandoTotAL As String = "SELECT Count(CodigoServico) FROM " + NomeDaTabela23 + " WHERE CodigoVendaServico = ? and CodigoServico = ?"

        Cmd.CommandText = ComandoTotAL
        Cmd.CommandType = Data.CommandType.Text
        Cmd.Connection = Conex
        Cmd.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        Cmd.Parameters.AddWithValue("?", If(Codigo_sERVICO50, ""))

        Dim L_R_total As OleDbDataReader
        L_R_total = Cmd.ExecuteReader

        L_R_total.Read()
        Dim ContagemFinal As Double
        ' Count always yields one row, so Read is not checked; the Integer result is widened into
        ' a Double.
        ContagemFinal = L_R_total.GetInt32(0)



        Conex.Close()
        If ContagemFinal > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Counts by CodigoServico in the current table.
    ''' </summary>
    Public Function QUANTOS_SERVICOS_DESTE_ESTAO_EM_USO(Codigo_sERVICO50 As String) As Integer

        Dim Conex As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()
        Dim ClausulaWhere As String = " where CodigoServico = ?"
        Dim ComandoTotAL As String = "SELECT Count(CodigoServico) FROM " + NomeDaTabela23 + "" + ClausulaWhere + ""

        Cmd.CommandText = ComandoTotAL
        Cmd.CommandType = Data.CommandType.Text
        Cmd.Connection = Conex
        Cmd.Parameters.AddWithValue("?", If(Codigo_sERVICO50, ""))

        Dim L_R_total As OleDbDataReader
        L_R_total = Cmd.ExecuteReader

        L_R_total.Read()
        Dim ContagemFinal As Integer
        ContagemFinal = L_R_total.GetInt32(0)



        Conex.Close()

        Return ContagemFinal

    End Function

    ''' <summary>
    ''' Returns the DetalhesDetalhadosXML text of the first line matching item and sale. Note that
    ''' the item code is bound first here, matching the marker order.
    ''' </summary>
    Public Function BUSCAR_DETALHE_DETALHADO_KN_DE_UMA_VENDA(CodigoVenda50 As String, CodigoDetalhe50 As String) As String

        Dim Conex As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        Dim StringCampos As String = "DetalhesDetalhadosXML"
        Dim ClausulaWhere As String = " WHERE CodigoItemVenda = ? AND CodigoVendaServico = ?"
        Dim ComandoTotAL As String = "SELECT " + StringCampos + " FROM " + NomeDaTabela23 + "" + ClausulaWhere + ""

        Cmd.CommandText = ComandoTotAL
        Cmd.CommandType = Data.CommandType.Text
        Cmd.Connection = Conex
        Cmd.Parameters.AddWithValue("?", If(CodigoDetalhe50, ""))
        Cmd.Parameters.AddWithValue("?", If(CodigoVenda50, ""))

        Dim L_R_total As OleDbDataReader
        L_R_total = Cmd.ExecuteReader()

        Dim XML As String
        ' If no row matches, or the column holds DBNull, GetString throws. Finally still closes
        ' the connection before the exception leaves the method.
        Try
            L_R_total.Read()
            XML = L_R_total.GetString(0)
        Finally
            Conex.Close()
        End Try
        Return XML

    End Function

    ''' <summary>
    ''' Sums the lines of a sale as price times quantity minus unit discount times quantity. Tax and
    ''' retention are not included. A sale with no lines returns 0.
    ''' </summary>
    Public Function BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(CodigoVenda50 As String) As Double

        Dim Conex As New OleDbConnection
        Dim Cmd As New OleDbCommand
        Conex.ConnectionString = String_de_conexao_local80
        Conex.Open()

        Dim StringCampos As String = "PrecoUnitario, Quantidade, DescontoComercial"
        Dim ComandoTotAL As String = "SELECT " + StringCampos + " FROM " + NomeDaTabela23 + " WHERE " & "CodigoVendaServico = ?"

        Cmd.CommandText = ComandoTotAL
        Cmd.CommandType = Data.CommandType.Text
        Cmd.Connection = Conex
        Cmd.Parameters.AddWithValue("?", If(CodigoVenda50, ""))

        Dim L_R_total As OleDbDataReader
        L_R_total = Cmd.ExecuteReader()

        Dim PrecoFinalUnitario As Double
        Dim DescontoFinalUni As Double
        Dim DescontoFinalTotal As Double
        Dim QtdFinal As Double
        Dim ValorTotal As Double

        ValorTotal = 0
        While L_R_total.Read = True
            ' GetDouble requires these columns to be stored as double; another numeric type or
            ' DBNull throws.
            PrecoFinalUnitario = L_R_total.GetDouble(0)
            ' QtdFinal is a Double, so a fractional quantity such as 2.5 is kept as it is.
            QtdFinal = L_R_total.GetDouble(1)
            DescontoFinalUni = L_R_total.GetDouble(2)

            ' For example, a price of 100, a quantity of 2.5 and a unit discount of 10 give 250 −
            ' 25 = 225 for that line.
            DescontoFinalTotal = PrecoFinalUnitario * (QtdFinal) - (DescontoFinalUni * QtdFinal)

            ValorTotal = ValorTotal + DescontoFinalTotal
        End While
        Conex.Close()

        Return ValorTotal

    End Function

End Class
