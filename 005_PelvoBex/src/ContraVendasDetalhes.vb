' Stores and reads the line items of a credit note in the table tb03DetalheContraVendaMercadorias
' through OleDb. Each shared method opens its own connection from
' VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, runs one parameterized statement and closes it,
' so no state is shared between calls apart from the database. ADICIONAR_TODOS_ITENS1 drives the
' main path. It loads the items of the original sale and uses
' ESTE_ITEM_AINDA_NAO_EXISTE_EM_ALGUMA_NOTA to skip items already on a note. For each remaining
' item it calls ADICIONAR, marks the item as exported and returns it to stock. The remaining
' functions read the rows back for listing, code lookups, existence checks and the note total.
Imports System.Data.OleDb
Imports Lanrobex

Public Class ContraVendasDetalhes

    ''' <summary>
    ''' One credit-note line as read back by LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA; the total and
    ''' with-tax properties are not stored columns but are derived there from unit price, unit tax
    ''' and quantity.
    ''' </summary>
    Property CodigoItem() As String : Property CodigoVenda() As String : Property NomeDoProduto() As String : Property CodigoProduto() As String : Property PT_sem_IMPOSTO() As Double
    Property PT_com_IMposto() As Double : Property PU_Sem_Imposto() As Double : Property PU_Comm_Imposto() As Double : Property CMV() As Double
    Property IVA_Unitario() As Double : Property DescontoUnitario() As Double : Property Iva_Total() As Double : Property Quantidade() As Integer

    Property NomeUnidade() As String : Property Dta_Venda() As Date

    ''' <summary>
    ''' Inserts one credit-note line. The parameters are bound by position to the "?" placeholders,
    ''' so the order of the AddWithValue calls must follow the column list exactly: 22 columns, 22
    ''' placeholders and 22 values; adding a column needs a name, a "?" and a value in the same
    ''' place.
    ''' </summary>
    Public Shared Sub ADICIONAR(ByVal CodigoContraVenda50 As String, ByVal CodigoItem50 As String, ByVal CodigoProduto50 As String, ByVal Nome_do_produto50 As String, _
                           ByVal PU50 As Double, ByVal Quantidade50 As Integer, CmV50 As Double, Iva_Unitario50 As Double, Taxa_Imposto50 As Double, ByVal Data50 As Date, _
                           Desconto_Unitario50 As String, Nome_da_Unidade50 As String, Motivo_da_Isencao50 As String, Codigo_motivo50 As String, Tempo_de_garantia50 As String, _
                           CodigoDoImposto50 As String, NomeDoImposto50 As String, Codigo_categoria_Imposto50 As String, CodigoVendaOrigem50 As String, TaxaDoDesconto50 As Double)

        ' The new Numeracao is fetched by a separate call before this connection opens, using the
        ' same connection string, table and column name.
        Dim Numeracao50 As Integer = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "tb03DetalheContraVendaMercadorias", "Numeracao")
        Dim CodigoItem As String = CodigoItem50

        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Dim leitor As OleDbDataReader

        Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conexao.Open()

        Dim Campos As String = "Numeracao, CodigoItemContraVenda, CodigoContraVenda, CodigoProduto,"
        Dim Campos2 As String = "PrecoUnitario, Quantidade, CMV, ImpostoDeConsumo,TaxaDoImpostoDeConsumo, DataRegistoDiario, "
        Dim Campos3 As String = "DesignacaoDoProduto,ValorDesconto, NomeUnidadeProduto, MotivoDaIsensao, CodigoMotivo, "
        Dim Campos4 As String = "DescontoComercial, TempoDeGarantia, CodigoDoImposto, NomeDoImposto, CodigoCategoriaImposto, CodigoVendaOrigem, TaxaDoDesconto"
        Dim Tudo_Campos As String = Campos & Campos2 & Campos3 & Campos4

        ' The placeholder groups do not line up with the column groups; only their total of 22 has
        ' to match the 22 column names.
        Dim Valores5 As String = "?, ?, ?, ?,"
        Dim Valores1 As String = "?, ?, ?, ?,"
        Dim Valores2 As String = "?, ?, ?,"
        Dim Valores3 As String = "?, ?, ?,"

        Dim Valores4 As String = "?, ?, ?,"
        Dim Valores4_1 As String = "?, ?, ?,"
        Dim Valores_cv As String = "?, ?"

        Dim Tudo_Valores As String = Valores5 & Valores1 & Valores2 & Valores3 & Valores4 & Valores4_1 & Valores_cv
        Dim sql_string As String = "INSERT INTO tb03DetalheContraVendaMercadorias (" & Tudo_Campos & ") VALUES (" & Tudo_Valores & ")"

        Comando.CommandText = sql_string
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@Numeracao", Numeracao50)
        Comando.Parameters.AddWithValue("@CodigoItemContraVenda", CodigoItem)
        Comando.Parameters.AddWithValue("@CodigoContraVenda", CodigoContraVenda50)
        Comando.Parameters.AddWithValue("@CodigoProduto", CodigoProduto50)
        Comando.Parameters.AddWithValue("@PrecoUnitario", PU50)
        Comando.Parameters.AddWithValue("@Quantidade", Quantidade50)
        Comando.Parameters.AddWithValue("@CMV", CmV50)
        Comando.Parameters.AddWithValue("@ImpostoDeConsumo", Iva_Unitario50)
        Comando.Parameters.AddWithValue("@TaxaDoImpostoDeConsumo", Taxa_Imposto50)
        Comando.Parameters.AddWithValue("@DataRegistoDiario", Data50)
        Comando.Parameters.AddWithValue("@DesignacaoDoProduto", Nome_do_produto50)
        ' Desconto_Unitario50 is bound twice, so ValorDesconto and DescontoComercial always
        ' receive the same value.
        Comando.Parameters.AddWithValue("@ValorDesconto", Desconto_Unitario50)
        Comando.Parameters.AddWithValue("@NomeUnidadeProduto", Nome_da_Unidade50)
        Comando.Parameters.AddWithValue("@MotivoDaIsensao", Motivo_da_Isencao50)
        Comando.Parameters.AddWithValue("@CodigoMotivo", Codigo_motivo50)
        Comando.Parameters.AddWithValue("@DescontoComercial", Desconto_Unitario50)
        Comando.Parameters.AddWithValue("@TempoDeGarantia", Tempo_de_garantia50)
        Comando.Parameters.AddWithValue("@CodigoDoImposto", CodigoDoImposto50)
        Comando.Parameters.AddWithValue("@NomeDoImposto", NomeDoImposto50)
        Comando.Parameters.AddWithValue("@CodigoCategoriaImposto", Codigo_categoria_Imposto50)
        ' CodigoVendaOrigem is the column that ESTE_ITEM_AINDA_NAO_EXISTE_EM_ALGUMA_NOTA filters
        ' on, so every inserted line becomes visible to later duplicate checks for the same
        ' original sale.
        Comando.Parameters.AddWithValue("@CodigoVendaOrigem", CodigoVendaOrigem50)
        Comando.Parameters.AddWithValue("@TaxaDoDesconto", TaxaDoDesconto50)
        leitor = Comando.ExecuteReader
        Conexao.Close()
    End Sub


    ''' <summary>
    ''' Copies the not-yet-credited items of the sale IdVendaOrigem50 onto the note
    ''' CodigoContaVenda50 and returns True only if every item of that sale was inserted by this
    ''' call. Example: 5 items, 1 already on a note → contador 4 → False; a sale with no items gives
    ''' 0 = 0 → True.
    ''' </summary>
    Public Shared Function ADICIONAR_TODOS_ITENS1(ByVal CodigoActividade_VENDA_ou_PS50 As String, ByVal CodigoContaVenda50 As String, ByVal IdVendaOrigem50 As String, Username50 As String) As Boolean

        Dim ObjectoDeclasseVenda As New VendasDetalhesCompartilhada(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, CodigoActividade_VENDA_ou_PS50)
        Dim Dia_de_hoje As Date = Now.Date

        Dim _ItensDeUmaVenda As New List(Of VendasDetalhes)
        ' The item list comes from the shared sales-detail class built with
        ' CodigoActividade_VENDA_ou_PS50; that same object is used later to mark items as
        ' exported.
        _ItensDeUmaVenda = ObjectoDeclasseVenda.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_PARA_NOTA(IdVendaOrigem50)
        Dim contador As Integer = 0


        For Each Produto As VendasDetalhes In _ItensDeUmaVenda

            ' Despite the variable name, the function returns True when the item is on no note
            ' yet, so the True branch is the one that inserts.
            Dim ja_existe_sta_nota As Boolean = ESTE_ITEM_AINDA_NAO_EXISTE_EM_ALGUMA_NOTA(IdVendaOrigem50, Produto.CodigoItem)

            If ja_existe_sta_nota = True Then
                contador = contador + 1

                ' The arguments follow ADICIONAR's signature position by position; discount and
                ' warranty time are turned into strings because ADICIONAR takes them as String.
                ' Today's date is stored as the register date, and IdVendaOrigem50 is stored as
                ' the origin sale.
                ADICIONAR(CodigoContaVenda50, Produto.CodigoItem, Produto.CodigoProduto, Produto.NomeDoProduto, Produto.PU_Sem_Imposto() _
                          , Produto.Quantidade, Produto.CMV, Produto.IVA_Unitario(), Produto.TaxaDoIva, Dia_de_hoje, CStr(Produto.DescontoUnitario), Produto.NomeUnidade _
                          , Produto.MotivoIse, Produto.CodigoMotivo, CStr(Produto.TempoGarantia), Produto.CodigoImposto _
                          , Produto.NomeImposto, Produto.CodigoCatImposto, IdVendaOrigem50, Produto.TaxaDesconto)

                ' Marking runs only after the insert, and only for items that were inserted;
                ' skipped items keep their current state.
                ObjectoDeclasseVenda.ASSINALAR_COMO_JA_EXPORTADO(Produto.CodigoItem)

                ' Text recorded with the stock return; it holds the note number, EU2.USER_NAME and
                ' the current date and time, while Username50 is passed separately as both user
                ' arguments below.
                Dim data_de_emisao_da_nota As String = "EMissão da Nota de Crédito [nº " & CodigoContaVenda50 & "], pelo utilizador [" & EU2.USER_NAME & "], aos " & Now & "."
                Dim ObjectoDevolucao As New ItemDetalhe(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)


                ObjectoDevolucao.DEVOLVER_UM_ITEM_NO_ESTOQUE(Produto.CodigoProduto, Produto.CodigoItem _
                                                       , Username50, Username50, True, data_de_emisao_da_nota) 'VAI PARA A ROTEIRA VER

            Else

                ' A duplicate item only shows a warning and is not counted, so the loop moves on
                ' to the next item, and the final check returns False.
                Dim msg_error As String = "Um produto já usado na nota de crétido foi detectado!" & "Não será inderido!"
                Windows.Forms.MessageBox.Show(msg_error, "Notificação", Windows.Forms.MessageBoxButtons.OK, Windows.Forms.MessageBoxIcon.Exclamation)

            End If

        Next


        Dim validacao As Boolean = _ItensDeUmaVenda.Count = contador


        Return validacao 'EXECUTAR A NOTA DE CRÉDITO, PARA VER SE JÁ TUDO FOI INSERIDO...

    End Function


    ''' <summary>
    ''' Lists the lines of one credit note joined to tb03Produtos for the product name. The join
    ''' sits in the WHERE clause, so a line whose product code has no match in tb03Produtos is left
    ''' out of the list.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(ByVal CodigoVenda50 As String) As List(Of ContraVendasDetalhes)

        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand


        Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conexao.Open()

        Dim Campos1 As String = "DV.CodigoItemContraVenda, DV.CodigoProduto, DV.CodigoContraVenda, DV.PrecoUnitario, DV.Quantidade, DV.CMV,"
        Dim Campos2 As String = "DV.ImpostoDeConsumo, DV.DescontoComercial, DV.NomeUnidadeProduto, P.Designacao"
        Dim Tudo_Campos As String = Campos1 & Campos2

        Dim Condicao As String = " WHERE DV.CodigoProduto = P.CodigoProduto"
        Dim Condicao2 As String = " and DV.CodigoContraVenda = ?"
        Dim Tudo_Condicao As String = Condicao & Condicao2


        Dim sql_string As String = "SELECT " & Tudo_Campos & " FROM tb03DetalheContraVendaMercadorias as DV, tb03Produtos as P" & Tudo_Condicao & ""
        Comando.CommandText = sql_string
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoContraVenda", CodigoVenda50)
        Dim leitor = Comando.ExecuteReader
        Dim lista As New List(Of ContraVendasDetalhes)

        Dim Contra As ContraVendasDetalhes
        Dim contador As Integer = 0

        ' The reader ordinals 0–9 follow the column list above; each column must hold a value of
        ' the matching type, since the typed getters do not convert.
        While (leitor.Read)

            Contra = New ContraVendasDetalhes()

            Contra.CodigoItem = leitor.GetString(0)
            Contra.CodigoProduto = leitor.GetString(1)
            Contra.CodigoVenda = leitor.GetString(2)
            Contra.PU_Sem_Imposto = leitor.GetDouble(3)
            Contra.Quantidade = leitor.GetInt32(4)
            Contra.CMV = leitor.GetDouble(5)
            Contra.IVA_Unitario = leitor.GetDouble(6)
            ' DescontoUnitario is filled from DescontoComercial and is not used in any of the
            ' totals computed below.
            Contra.DescontoUnitario = leitor.GetDouble(7)
            Contra.NomeUnidade = leitor.GetString(8)
            Contra.NomeDoProduto = leitor.GetString(9)
            ' Derived values, e.g. PU 100, IVA 14, quantity 3 → with tax 114, IVA total 42, total
            ' without tax 300, total with tax 342.
            Contra.PU_Comm_Imposto = Contra.PU_Sem_Imposto + Contra.IVA_Unitario()
            Contra.Iva_Total = Contra.IVA_Unitario * Contra.Quantidade
            Contra.PT_sem_IMPOSTO = Contra.PU_Sem_Imposto * Contra.Quantidade
            Contra.PT_com_IMposto = Contra.PU_Comm_Imposto * Contra.Quantidade
            lista.Add(Contra)
            contador = contador + 1
        End While

        Conexao.Close()
        Return lista
    End Function


    ''' <summary>
    ''' Returns the item code of the first line on note CodigoVenda50 for product Codigo_Produto50.
    ''' If nothing matches, Read returns False and GetString throws; the Finally still closes the
    ''' connection.
    ''' </summary>
    Public Shared Function BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA(ByVal CodigoVenda50 As String, ByVal Codigo_Produto50 As String) As String

        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand
        Dim Codigo As String

        Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conexao.Open()

        Dim sql_string As String = "SELECT CodigoItemContraVenda FROM tb03DetalheContraVendaMercadorias" & " WHERE CodigoContraVenda = ? and CodigoProduto = ?"
        Comando.CommandText = sql_string
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoContraVenda", CodigoVenda50)
        Comando.Parameters.AddWithValue("@CodigoProduto", Codigo_Produto50)

        Try
            Dim leitor = Comando.ExecuteReader
            leitor.Read()

            Codigo = leitor.GetString(0)
        Finally
            Conexao.Close()
        End Try
        Return Codigo
    End Function


    ''' <summary>
    ''' Returns True when no note line has this origin sale and item code. The check is not limited
    ''' to one note, so a line on any earlier note for the same sale blocks the item.
    ''' </summary>
    Public Shared Function ESTE_ITEM_AINDA_NAO_EXISTE_EM_ALGUMA_NOTA(ByVal IdVendaOrigem50 As String, IdItem50 As String) As Boolean

        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand

        Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conexao.Open()


        Dim Condicao As String = " WHERE CodigoVendaOrigem = ? and CodigoItemContraVenda = ?"


        Dim sql_string As String = "SELECT Count(CodigoProduto) FROM tb03DetalheContraVendaMercadorias" & Condicao & ""
        Comando.CommandText = sql_string
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoVendaOrigem", IdVendaOrigem50)
        Comando.Parameters.AddWithValue("@CodigoItemContraVenda", IdItem50)

        Dim leitor = Comando.ExecuteReader
        leitor.Read()

        ' COUNT always yields exactly one row, so the single Read is enough; the Int32 count is
        ' kept in a Double, and zero gives True.
        Dim cont As Double = leitor.GetInt32(0)


        Conexao.Close()
        Return cont <= 0
    End Function


    ''' <summary>
    ''' Checks within a single note: True when product Codigo_Produto50 appears on at least one line
    ''' of note CodigoVenda50.
    ''' </summary>
    Public Shared Function JA_EXISTE_ESTE_PRODUTO_NO_SEXTO(ByVal CodigoVenda50 As String, ByVal Codigo_Produto50 As String) As Boolean

        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand

        Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conexao.Open()

        Dim sql_string As String = "SELECT Count(CodigoProduto) FROM tb03DetalheContraVendaMercadorias WHERE CodigoContraVenda = ? and CodigoProduto = ?"
        Comando.CommandText = sql_string
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoContraVenda", CodigoVenda50)
        Comando.Parameters.AddWithValue("@CodigoProduto", Codigo_Produto50)

        Dim leitor = Comando.ExecuteReader
        leitor.Read()

        Dim Codigo As Double = leitor.GetInt32(0)


        Conexao.Close()
        Return Codigo > 0
    End Function


    ''' <summary>
    ''' True when the product appears on any credit-note line, whatever the note or the origin sale.
    ''' </summary>
    Public Shared Function ALGUMA_VEZ_JA_FOI_VENDIDO(ByVal Codigo_Produto50 As String) As Boolean

        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand

        Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conexao.Open()

        Dim Condicao1 As String = " WHERE CodigoProduto = ?"
        Dim sql_string As String = "SELECT Count(CodigoProduto) FROM tb03DetalheContraVendaMercadorias" & Condicao1 & ""

        Comando.CommandText = sql_string
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoProduto", Codigo_Produto50)

        Dim leitor = Comando.ExecuteReader
        leitor.Read()

        Dim Codigo As Double = leitor.GetInt32(0)


        Conexao.Close()
        Return Codigo > 0
    End Function


    ''' <summary>
    ''' Sums (PrecoUnitario − DescontoComercial) × Quantidade over every line of the note, without
    ''' tax. Example: lines (100, 10, 2) and (50, 0, 1) → 180 + 50 = 230; a note with no lines gives
    ''' 0.
    ''' </summary>
    Public Shared Function BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(ByVal CodigoVenda50 As String) As Double

        Dim Conexao As New System.Data.OleDb.OleDbConnection
        Dim Comando As New System.Data.OleDb.OleDbCommand


        Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conexao.Open()

        Dim campos As String = "PrecoUnitario, Quantidade, DescontoComercial"
        Dim sql_string As String = "SELECT " & campos & " FROM tb03DetalheContraVendaMercadorias WHERE CodigoContraVenda = ?"
        Comando.CommandText = sql_string
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao
        Comando.Parameters.AddWithValue("@CodigoContraVenda", CodigoVenda50)

        Dim leitor = Comando.ExecuteReader
        Dim Total As Double = 0


        Dim precoUnitario As Double
        Dim Desconto As Double
        Dim Quantidade As Integer

        While (leitor.Read)

            precoUnitario = leitor.GetDouble(0)
            Quantidade = leitor.GetInt32(1)
            Desconto = leitor.GetDouble(2)

            ' The discount is taken off per unit before it is multiplied by the quantity, which
            ' matches ADICIONAR storing the unit discount in DescontoComercial.
            Dim x As Double = ((precoUnitario - Desconto))
            Dim total_x As Double = x * Quantidade

            Total = Total + total_x
        End While

        Conexao.Close()
        Return Total
    End Function

End Class
