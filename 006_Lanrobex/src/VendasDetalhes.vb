' Reads and writes the line items of a sale in the tb03DetalheVendaMercadorias table through OLE
' DB, one connection per method call. An instance holds the connection string given to its
' constructor and doubles as the record for one line item, which the listing method fills and
' derives totals for. Adding, incrementing and deleting an item also keep the lot rows handled by
' ItemDetalhe in step: lot links are written after the item row, and stock is returned before the
' item is deleted. Query values go to positional "?" placeholders, so each parameter list must
' follow its SQL text in order.
Imports System.Data.OleDb
Imports System.Windows.Forms

Public Class VendasDetalhes

    Property CodigoItem As String
    Property CodigoVenda As String
    Property NomeDoProduto As String
    Property CodigoProduto As String
    ''' <summary>
    ''' PT_sem_IMPOSTO, PT_com_IMposto, PU_Comm_Imposto and Iva_Total have no column of their own;
    ''' only LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA sets them, from unit price, unit VAT and quantity.
    ''' </summary>
    Property PT_sem_IMPOSTO As Double
    Property PT_com_IMposto As Double
    Property TaxaDesconto As Double
    Property PU_Sem_Imposto As Double
    Property PU_Comm_Imposto As Double
    Property CMV As Double
    Property IVA_Unitario As Double
    Property DescontoUnitario As Double
    Property Iva_Total As Double
    Property Quantidade As Integer
    Property NomeUnidade As String
    Property MarcadoParaNc As Boolean
    Property Dta_Venda As Date
    Property TaxaDoIva As Double
    Property DescontoParanada As Double
    Property MotivoIse As String
    Property CodigoMotivo As String
    Property TempoGarantia As Integer
    Property CodigoImposto As String
    Property NomeImposto As String
    Property CodigoCatImposto As String
    Property DataRegisto As Date

    ''' <summary>
    ''' Set once by the constructor and reused by every method, and handed on to each VendasDetalhes
    ''' and ItemDetalhe the class creates.
    ''' </summary>
    Private Property String_de_conexao_local80 As String
    Public Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns every line item of one sale as a list, empty when the sale has no rows, each element
    ''' carrying the stored columns plus four derived totals.
    ''' </summary>
    Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(ByVal CodigoVenda50 As String) As List(Of VendasDetalhes)

        Dim Campos_da_query_Abreviados As String
        Dim Campos_da_query As String
        Dim Campos_da_query_sem_quantidade As String
        Dim Campos_da_query_com_quantidade As String
        Dim Campos_da_query_2 As String
        Dim Campos_da_query_3 As String
        Dim Condicao As String
        Dim Query As String

        Dim oconection As New OleDbConnection
        Dim ocomand As New OleDbCommand
        oconection.ConnectionString = String_de_conexao_local80
        oconection.Open()


        ' The column order built here fixes the reader ordinals 0 to 20 used below, so a column
        ' added or moved in these strings must be matched in the assignments.
        Campos_da_query_sem_quantidade = "CodigoItemVenda, CodigoVenda, CodigoProduto, PrecoUnitario,"
        Campos_da_query_2 = "Quantidade, CMV, ImpostoDeConsumo, TaxaDoImpostoDeConsumo,"
        Campos_da_query_3 = "DataRegistoDiario, DesignacaoDoProduto, ValorDesconto,"
        Campos_da_query = "NomeUnidadeProduto, MotivoDaIsensao, CodigoMotivo, DescontoComercial,"
        Dim Campos_da_query_com_quantidade2 As String = "TempoDeGarantia, CodigoDoImposto, NomeDoImposto, CodigoCategoriaImposto,"
        Dim Campos_da_query_com_quantidade3 As String = "MarcadoParaNc, TaxaDoDesconto"
        Dim Campos_da_query_com_quantidade4 As String = ""
        Campos_da_query_com_quantidade = Campos_da_query_sem_quantidade + Campos_da_query_2 + Campos_da_query_3 + Campos_da_query + Campos_da_query_com_quantidade2 + Campos_da_query_com_quantidade3 + Campos_da_query_com_quantidade4
        Condicao = " WHERE" + " CodigoVenda = ?"
        Query = "SELECT " & Campos_da_query_com_quantidade & " FROM tb03DetalheVendaMercadorias" & Condicao & ""
        ocomand.CommandText = Query
        ocomand.CommandType = CommandType.Text
        ocomand.Connection = oconection
        ' A Nothing sale code is sent as an empty string, which simply matches no rows unless such
        ' codes are stored.
        ocomand.Parameters.AddWithValue("?", If(CodigoVenda50, ""))

        Dim odr As OleDbDataReader = ocomand.ExecuteReader

        Dim Lista_de_itens As New List(Of VendasDetalhes)
        Try
        Dim num_reg = 0
        Do While odr.Read

            Dim objeto As New VendasDetalhes(String_de_conexao_local80)
            ' Columns are assigned by implicit conversion, so each read column must hold a value;
            ' a DBNull cannot convert to these String, Double, Integer, Boolean or Date
            ' properties.
            objeto.CodigoItem = odr(0)
            objeto.CodigoVenda = odr(1)
            objeto.CodigoProduto = odr(2)
            objeto.PU_Sem_Imposto = odr(3)
            objeto.Quantidade = odr(4)
            objeto.CMV = odr(5)
            objeto.IVA_Unitario = odr(6)
            objeto.TaxaDoIva = odr(7)
            objeto.DataRegisto = odr(8)
            objeto.NomeDoProduto = odr(9)
            ' ValorDesconto lands in DescontoParanada, while DescontoComercial at ordinal 14 lands
            ' in DescontoUnitario.
            objeto.DescontoParanada = odr(10)
            objeto.NomeUnidade = odr(11)
            objeto.MotivoIse = odr(12)
            objeto.CodigoMotivo = odr(13)
            objeto.DescontoUnitario = odr(14)

            objeto.TempoGarantia = odr(15)
            objeto.CodigoImposto = odr(16)
            objeto.NomeImposto = odr(17)
            objeto.CodigoCatImposto = odr(18)
            objeto.MarcadoParaNc = odr(19)
            objeto.TaxaDesconto = odr(20)


            ' Example: unit price 100, unit VAT 14, quantity 3 gives 114 per unit with tax, total
            ' VAT 42, 300 without tax and 342 with tax.
            objeto.PU_Comm_Imposto = objeto.PU_Sem_Imposto + objeto.IVA_Unitario
            objeto.Iva_Total = objeto.IVA_Unitario * objeto.Quantidade
            objeto.PT_sem_IMPOSTO = objeto.PU_Sem_Imposto * objeto.Quantidade
            objeto.PT_com_IMposto = objeto.PU_Comm_Imposto * objeto.Quantidade


            Lista_de_itens.Add(objeto)

            num_reg = num_reg + 1
        Loop

        Finally
            oconection.Close()
        End Try

        Return Lista_de_itens
    End Function
    ''' <summary>
    ''' Inserts one new line item with a generated key and then links each lot in Lista_de_Lotes50
    ''' to it through ItemDetalhe.
    ''' </summary>
    Sub ADICIONAR1(ByVal CodigoVenda50 As String, ByVal CodigoProduto50 As String, ByVal Nome_do_produto50 As String, _
     ByVal PU50 As Double, ByVal Quantidade50 As Double, ByVal CmV50 As Double, ByVal Iva_Unitario50 As Double, _
     ByVal Taxa_Imposto50 As Double, _
    ByVal Data50 As Date, ByVal Desconto_Unitario50 As String, ByVal Nome_da_Unidade50 As String, _
   ByVal Motivo_da_Isencao50 As String, ByVal Codigo_motivo50 As String, ByVal Tempo_de_garantia50 As String,
    ByVal CodigoDoImposto50 As String, ByVal NomeDoImposto50 As String, ByVal Codigo_categoria_Imposto50 As String, Lista_de_Lotes50 As List(Of ItemDetalhe),
    ByVal TaxaDesconto50 As Double)
        ' The returned number is stored in Numeracao and also forms the item key; for a number 57
        ' the key becomes "AIt0057".
        Dim Numero_de_item = Torvalor.Buscas.BUSCAR_NOVA_NUMERACAO(String_de_conexao_local80, "tb03DetalheVendaMercadorias", "Numeracao")
        Dim PK As String = "AIt00" & Numero_de_item

        Dim oImposto80 As New ImpostoNovoIPU()
        ' The tax record looked up for the product supplies the last two parameters, TaxaRetencao
        ' and ValorUnitarioRetencao.
        oImposto80 = ImpostoNovoIPU.BUSCAR_UM_IMPOSTO(String_de_conexao_local80, "VD", CodigoProduto50)

        Dim oconection As New OleDbConnection
        Dim ocomand As New OleDbCommand
        oconection.ConnectionString = String_de_conexao_local80
        oconection.Open()

        Dim Campos_da_query As String
        Dim Campos_da_query_2 As String
        Dim Campos_da_query_3 As String
        Dim Campos_da_query_4 As String
        Dim Campos_da_query_5 As String
        Dim Campos_da_query_6 As String
        Dim Todos_os_Campos_da_query As String


        Dim Valores_dos_campos_da_query As String
        Dim Valores_dos_campos_da_query_2 As String
        Dim Valores_dos_campos_da_query_3 As String
        Dim Valores_dos_campos_da_query_4 As String
        Dim Valores_dos_campos_da_query_5 As String
        Dim Valores_dos_campos_da_query_6 As String
        Dim Valores_dos_campos_da_query_7 As String
        Dim Todos_Os_Valores_dos_campos_da_query As String


        Dim Query As String


        Dim Campos_da_Tabela As New List(Of String)

        Campos_da_query = "Numeracao, CodigoItemVenda, CodigoVenda, CodigoProduto,"
        Campos_da_query_2 = "PrecoUnitario, Quantidade, CMV, ImpostoDeConsumo,TaxaDoImpostoDeConsumo, DataRegistoDiario, "
        Campos_da_query_3 = "DesignacaoDoProduto,ValorDesconto, NomeUnidadeProduto, MotivoDaIsensao, CodigoMotivo, "
        Campos_da_query_4 = "DescontoComercial, TempoDeGarantia, CodigoDoImposto, NomeDoImposto, CodigoCategoriaImposto, MarcadoParaNc, TaxaDoDesconto,"
        Campos_da_query_5 = "TaxaRetencao, ValorUnitarioRetencao, NomeRetencao, CodigoTipoRetencaoAGT, DescricaoRetencaoAGT, CodigoTipoRetencao"

        Todos_os_Campos_da_query = Campos_da_query + Campos_da_query_2 + Campos_da_query_3 + Campos_da_query_4 + Campos_da_query_5

        ' Numeracao and CodigoItemVenda go into the text as literals, not as "?" placeholders, so
        ' they take no entry in the parameter list.
        Valores_dos_campos_da_query = "" & Numero_de_item & ", '" & PK & "', ?, ?,"
        Valores_dos_campos_da_query_2 = "?, ?, ?, ?,"
        Valores_dos_campos_da_query_3 = "?, ?, ?,"
        Valores_dos_campos_da_query_4 = "?, ?, ?,"
        Valores_dos_campos_da_query_5 = "?, ?, ?,"
        Valores_dos_campos_da_query_6 = "?, ?, ?,"
        ' MarcadoParaNc always starts as False for a newly added item.
        Valores_dos_campos_da_query_7 = "False, ?,"
        ' The four retention name and type columns are written as fixed text; only rate and unit
        ' value come from the tax lookup.
        Dim Valores_dos_campos_da_query_8 As String = "?, ?, 'Sem retenção', 'Padrao', 'Sem retenção', 'Padrao'"

        Todos_Os_Valores_dos_campos_da_query = Valores_dos_campos_da_query + Valores_dos_campos_da_query_2 + Valores_dos_campos_da_query_3 _
                                               + Valores_dos_campos_da_query_4 + Valores_dos_campos_da_query_5 + Valores_dos_campos_da_query_6 + Valores_dos_campos_da_query_7 + Valores_dos_campos_da_query_8
        Query = "INSERT INTO tb03DetalheVendaMercadorias (" & Todos_os_Campos_da_query & ") VALUES (" & Todos_Os_Valores_dos_campos_da_query & ")"
        ocomand.CommandText = Query
        ocomand.CommandType = CommandType.Text
        ocomand.Connection = oconection
        ' OLE DB ignores parameter names and fills each "?" by position, so these twenty-one calls
        ' must keep the order of the placeholders in the VALUES text: CodigoVenda, CodigoProduto,
        ' PrecoUnitario, Quantidade, CMV, ImpostoDeConsumo, TaxaDoImpostoDeConsumo,
        ' DataRegistoDiario, DesignacaoDoProduto, ValorDesconto, NomeUnidadeProduto,
        ' MotivoDaIsensao, CodigoMotivo, DescontoComercial, TempoDeGarantia, CodigoDoImposto,
        ' NomeDoImposto, CodigoCategoriaImposto, TaxaDoDesconto, TaxaRetencao,
        ' ValorUnitarioRetencao.
        ocomand.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        ocomand.Parameters.AddWithValue("?", If(CodigoProduto50, ""))
        ocomand.Parameters.AddWithValue("?", PU50)
        ocomand.Parameters.AddWithValue("?", Quantidade50)
        ocomand.Parameters.AddWithValue("?", CmV50)
        ocomand.Parameters.AddWithValue("?", Iva_Unitario50)
        ocomand.Parameters.AddWithValue("?", Taxa_Imposto50)
        ' The date is bound with an explicit OleDbType.Date rather than left for AddWithValue to
        ' infer.
        ocomand.Parameters.Add("?", OleDbType.Date).Value = Data50
        ocomand.Parameters.AddWithValue("?", If(Nome_do_produto50, ""))
        ocomand.Parameters.AddWithValue("?", If(Desconto_Unitario50, ""))
        ocomand.Parameters.AddWithValue("?", If(Nome_da_Unidade50, ""))
        ocomand.Parameters.AddWithValue("?", If(Motivo_da_Isencao50, ""))
        ocomand.Parameters.AddWithValue("?", If(Codigo_motivo50, ""))
        ocomand.Parameters.AddWithValue("?", If(Desconto_Unitario50, ""))
        ocomand.Parameters.AddWithValue("?", If(Tempo_de_garantia50, ""))
        ocomand.Parameters.AddWithValue("?", If(CodigoDoImposto50, ""))
        ocomand.Parameters.AddWithValue("?", If(NomeDoImposto50, ""))
        ocomand.Parameters.AddWithValue("?", If(Codigo_categoria_Imposto50, ""))
        ocomand.Parameters.AddWithValue("?", TaxaDesconto50)
        ocomand.Parameters.AddWithValue("?", oImposto80.TaxaRetencao)
        ocomand.Parameters.AddWithValue("?", oImposto80.ValorRetencao)

        ' ExecuteReader runs the INSERT; no rows are read from it.
        Dim odr As OleDbDataReader = ocomand.ExecuteReader

        oconection.Close()
        ' Lots are linked only after the item row exists, each under the PK built above, carrying
        ' its product, lot code, quantity and purchase price.
        Dim Classe As New ItemDetalhe(String_de_conexao_local80)
        For Each item In Lista_de_Lotes50
            Classe.ADICIONAR(item.CodigoProduto, PK, item.Codigo_Lote, item.Quantidade, item.Preco_Compra)
        Next


    End Sub
    ''' <summary>
    ''' Adds QTD50 to an existing item's quantity and CMV50 to its CMV, then records the lots,
    ''' increasing a lot already linked to the item or linking a new one.
    ''' </summary>
    Sub INCREMENTAR_QUANTIDADE(ByVal Id_Item_Venda80 As String, ByVal Id_Venda50 As String, ByVal Id_Prod50 As String, ByVal QTD50 As Integer, ByVal CMV50 As Double, Lista_de_Lotes50 As List(Of ItemDetalhe))
        Dim Campos_para_a_query As String
        Dim Condicao_para_query As String

        Dim conn As New OleDbConnection
        Dim com As New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        ' QTD50 is an Integer placed into the SQL text, so an item with quantity 2 and QTD50 of 3
        ' ends at 5; a negative QTD50 lowers the quantity.
        Campos_para_a_query = "Quantidade = Quantidade + " & QTD50 & ", CMV = CMV + ?"
        Condicao_para_query = "CodigoItemVenda = ? and CodigoVenda = ? and CodigoProduto = ?"
        Dim Query As String = "UPDATE tb03DetalheVendaMercadorias SET " & Campos_para_a_query & " WHERE " & Condicao_para_query & ""
        com.CommandText = Query
        com.CommandType = CommandType.Text
        com.Connection = conn
        ' CMV50 is bound first because its placeholder comes in the SET clause, before the three
        ' in the WHERE clause.
        com.Parameters.AddWithValue("?", CMV50)
        com.Parameters.AddWithValue("?", If(Id_Item_Venda80, ""))
        com.Parameters.AddWithValue("?", If(Id_Venda50, ""))
        com.Parameters.AddWithValue("?", If(Id_Prod50, ""))
        Dim dr As OleDbDataReader = com.ExecuteReader
        Dim Num_reg = dr.RecordsAffected
        Dim Classe As New ItemDetalhe(String_de_conexao_local80)
        ' Lots are touched only when exactly one item row matched the item, sale and product
        ' codes; zero or several matches show a message and leave the lots unchanged.
        If Num_reg = 1 Then
            For Each item In Lista_de_Lotes50
                ' For each lot, the existence check decides between increasing that lot's quantity
                ' on this item and adding a new lot link, so a lot is never linked twice to the
                ' same item.
                Dim ESTE_LOTE_JA_TA_NESTE_ITE_VD As Boolean = Classe.ESTE_ITEM_JA_TEM_LOTE_AQUI(Id_Item_Venda80, item.Codigo_Lote)
                If ESTE_LOTE_JA_TA_NESTE_ITE_VD Then
                    Dim DONE As Boolean = Classe.INCREMENTAR_QUANTIDADE1(Id_Item_Venda80, item.Codigo_Lote, item.Quantidade)
                Else
                    Classe.ADICIONAR(item.CodigoProduto, Id_Item_Venda80, item.Codigo_Lote, item.Quantidade, item.Preco_Compra)
                End If
            Next

        Else
            MessageBox.Show("Falha ao tentar Incrementar!")
        End If
        ' The connection stays open through the lot loop and closes only here.
        conn.Close()
    End Sub
    ''' <summary>
    ''' Deletes one line item after returning its stock through ItemDetalhe; the result reflects
    ''' only whether the DELETE removed at least one row.
    ''' </summary>
    Function EXCLUIR_ITEM1(ByVal CodigoProduto50 As String, ByVal Id_Item_Venda80 As String, ByVal User50 As String, ByVal Controlar_sock50 As Boolean, ByVal Historico50 As String) As Boolean
        Dim Classe As New ItemDetalhe(String_de_conexao_local80)
        ' Stock is handled first, while the item row still exists to be found by its code.
        Dim foi_devolvido As Boolean = Classe.DEVOLVER_UM_ITEM_NO_ESTOQUE(CodigoProduto50, Id_Item_Venda80, User50, User50, Controlar_sock50, Historico50)

        Dim conn As New OleDbConnection
        Dim com As New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()

        Dim Query As String = "DELETE FROM tb03DetalheVendaMercadorias WHERE CodigoItemVenda = ?"
        com.CommandText = Query
        com.CommandType = CommandType.Text
        com.Connection = conn
        com.Parameters.AddWithValue("?", If(Id_Item_Venda80, ""))
        Dim dr As OleDbDataReader = com.ExecuteReader
        Dim Num_reg = dr.RecordsAffected
        conn.Close()
        If Num_reg < 1 Then
            Return False
        Else
            Return True
        End If

    End Function


    ''' <summary>
    ''' Returns the item code for a product within a sale, taken from the first matching row when
    ''' there are several.
    ''' </summary>
    Function BUSCAR_CODIGO_ITEM_DESTE_PRODUTO_E_DESTA_VENDA(ByVal CodigoVenda50 As String, ByVal Codigo_Produto50 As String) As String
        Dim conn As New OleDbConnection
        Dim com As New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()

        Dim Query As String = "SELECT CodigoItemVenda FROM tb03DetalheVendaMercadorias WHERE CodigoVenda = ? and CodigoProduto = ?"
        com.CommandText = Query
        com.CommandType = CommandType.Text
        com.Connection = conn
        com.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        com.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))

        Dim dr As OleDbDataReader = com.ExecuteReader
        Dim Cod_Item As String = Nothing
        Try
            ' The result of Read is not checked, so with no matching row GetString throws;
            ' JA_EXISTE_ESTE_PRODUTO_NO_SEXTO can tell beforehand whether a row exists.
            dr.Read()
            Cod_Item = dr.GetString(0)
        Finally
            conn.Close()
        End Try

        Return Cod_Item
    End Function
    ''' <summary>
    ''' Returns the product code of one item, reading only the first row returned.
    ''' </summary>
    Function BUSCAR_CODIGO_PRODUTO_DE_UM_ITEM(ByVal CodigoItem50 As String) As String


        Dim Condicao As String
        Dim Query As String

        Dim conn As New OleDbConnection
        Dim com As New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()


        Condicao = " WHERE" + " CodigoItemVenda = ?"

        Query = "SELECT CodigoProduto FROM tb03DetalheVendaMercadorias" & Condicao & ""
        com.CommandText = Query
        com.CommandType = CommandType.Text
        com.Connection = conn
        com.Parameters.AddWithValue("?", If(CodigoItem50, ""))

        Dim dr As OleDbDataReader = com.ExecuteReader
        Dim Codigo_De_produto As String = Nothing
        Try
            ' As above, a missing item code makes GetString throw, and the Finally still closes
            ' the connection.
            dr.Read()
            Codigo_De_produto = dr.GetString(0)
        Finally
            conn.Close()
        End Try

        Return Codigo_De_produto
    End Function

    ''' <summary>
    ''' True when the sale already has at least one row for this product, so a caller can choose
    ''' between ADICIONAR1 and INCREMENTAR_QUANTIDADE.
    ''' </summary>
    Function JA_EXISTE_ESTE_PRODUTO_NO_SEXTO(ByVal CodigoVenda50 As String, ByVal Codigo_Produto50 As String) As Boolean
        Dim conn As New OleDbConnection
        Dim com As New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()

        ' Count always returns one row, so the unchecked Read is sufficient here; no match gives 0
        ' and False.
        Dim Query As String = "SELECT Count(CodigoProduto) FROM tb03DetalheVendaMercadorias WHERE CodigoVenda = ? and CodigoProduto = ?"
        com.CommandText = Query
        com.CommandType = CommandType.Text
        com.Connection = conn
        com.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        com.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))

        Dim dr As OleDbDataReader = com.ExecuteReader
        dr.Read()
        Dim Number = dr.GetInt32(0)
        conn.Close()

        If Number > 0 Then
            Return True
        Else
            Return False
        End If
    End Function
    'MarcadoParaNc, UsadoNaNc
    Function EXISTEM_ITENS_PARA_A_NOTA(ByVal CodigoVenda50 As String) As Boolean
        ' True when at least one item of the sale is neither marked for nor already used in a
        ' credit note.
        Dim conn As New OleDbConnection
        Dim com As New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()

        ' Both flags must be False for a row to count; an item with either flag set is left out.
        Dim Query As String = "SELECT Count(CodigoItemVenda) FROM tb03DetalheVendaMercadorias WHERE CodigoVenda = ?" _
        & " and MarcadoParaNc = False AND UsadoNaNc = False"
        com.CommandText = Query
        com.CommandType = CommandType.Text
        com.Connection = conn
        com.Parameters.AddWithValue("?", If(CodigoVenda50, ""))

        Dim dr As OleDbDataReader = com.ExecuteReader
        dr.Read()
        Dim Number = dr.GetInt32(0)
        conn.Close()

        If Number > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Looks across every sale, not one, and is True as soon as any row names the product.
    ''' </summary>
    Function ALGUMA_VEZ_JA_FOI_VENDIDO(ByVal Codigo_Produto50 As String) As Boolean
        Dim Condicao As String
        Dim Query As String

        Dim conn As New OleDbConnection
        Dim com As New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()


        Condicao = " WHERE" + " CodigoProduto = ?"

        Query = "SELECT Count(CodigoProduto) FROM tb03DetalheVendaMercadorias" & Condicao & ""
        com.CommandText = Query
        com.CommandType = CommandType.Text
        com.Connection = conn
        com.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))

        Dim dr As OleDbDataReader = com.ExecuteReader
        dr.Read()
        Dim Number As Integer = dr.GetInt32(0)
        conn.Close()

        If Number > 0 Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' Returns the number of item rows of a sale, 0 when the code matches none.
    ''' </summary>
    Function QUANTOS_ITENS_TEM_ESTA_VENDA(ByVal Codigo_vENDA50 As String) As Integer


        Dim Condicao As String
        Dim Query As String

        Dim conn As New OleDbConnection
        Dim com As New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()

        Condicao = " WHERE" + " CodigoVenda = ?"
        Query = "SELECT Count(CodigoVenda) FROM tb03DetalheVendaMercadorias" & Condicao & ""
        com.CommandText = Query
        com.CommandType = CommandType.Text
        com.Connection = conn
        com.Parameters.AddWithValue("?", If(Codigo_vENDA50, ""))

        Dim dr As OleDbDataReader = com.ExecuteReader
        dr.Read()
        Dim Number As Integer = dr.GetInt32(0)
        conn.Close()

        Return Number
    End Function
    ''' <summary>
    ''' Sums the net line totals of a sale, without tax, returning 0 when the sale has no rows.
    ''' </summary>
    Function BUSCAR_PRECO_TOTAL_DE_UMA_VENDA(ByVal CodigoVenda50 As String) As Double
        Dim Campos_para_a_query As String
        Dim Query As String

        Dim conn As New OleDbConnection
        Dim com As New OleDbCommand
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()

        Campos_para_a_query = "PrecoUnitario, Quantidade, DescontoComercial"
        Query = "SELECT " & Campos_para_a_query & " FROM tb03DetalheVendaMercadorias WHERE CodigoVenda = ?"
        com.CommandText = Query
        com.CommandType = CommandType.Text
        com.Connection = conn
        com.Parameters.AddWithValue("?", If(CodigoVenda50, ""))

        Dim dr As OleDbDataReader = com.ExecuteReader
        Dim Soma_Total As Double = 0
        Dim Preco_Unitario_com_desconto As Double
        Dim Preco_Unitario As Double
        Dim Qtd As Integer
        Dim Preco_Total_do_item As Double
        Try
        Do While dr.Read()
            Preco_Unitario = dr.GetDouble(0)
            Qtd = dr.GetInt32(1)
            Preco_Unitario_com_desconto = dr.GetDouble(2)
            ' DescontoComercial is subtracted per unit before multiplying; price 100, discount 10
            ' and quantity 3 give 270, and a second line of 50, 0 and 2 brings the sum to 370.
            Preco_Total_do_item = (Preco_Unitario - Preco_Unitario_com_desconto) * Qtd
            Soma_Total = Soma_Total + Preco_Total_do_item
        Loop
        Finally
            conn.Close()
        End Try

        Return Soma_Total
    End Function


    ''' <summary>
    ''' Replaces one item's CMV with the given value and is True only when exactly one row was
    ''' updated.
    ''' </summary>
    Private Function ACTUALIZAR_CMV_DESTE_ITEM(ByVal CodigoItemVenda50 As String, ByVal NovoCMV50 As Double) As Boolean
        Dim conn As New OleDbConnection
        Dim com As New OleDbCommand
        Dim Campos_para_a_query As String
        Dim Condicao_para_query As String
        Dim Query As String

        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        ' The new CMV replaces the stored value, written as quoted text.
        Campos_para_a_query = "CMV = '" & NovoCMV50 & "'"
        Condicao_para_query = " WHERE" + " CodigoItemVenda = ?"
        Query = "UPDATE tb03DetalheVendaMercadorias SET " & Campos_para_a_query & "" & Condicao_para_query & ""
        com.CommandText = Query
        com.CommandType = CommandType.Text
        com.Connection = conn
        com.Parameters.AddWithValue("?", If(CodigoItemVenda50, ""))
        Dim odr As OleDbDataReader = com.ExecuteReader()
        Dim num_reg = odr.RecordsAffected
        conn.Close()

        If num_reg = 1 Then
            Return True
        Else
            Return False
        End If
    End Function
    ''' <summary>
    ''' Recomputes and stores the CMV of every item in the table, using ItemDetalhe for the value,
    ''' and warns with a count when any update fails.
    ''' </summary>
    Function ACTUALIZAR_TODOS_CMV() As Boolean
        Dim conn As New OleDbConnection
        Dim com As New OleDbCommand
        Dim campos_para_a_query As String
        Dim Query As String
        conn.ConnectionString = String_de_conexao_local80
        conn.Open()
        campos_para_a_query = "CodigoItemVenda"
        Query = "SELECT " & campos_para_a_query & " FROM tb03DetalheVendaMercadorias"

        com.CommandText = Query
        com.CommandType = CommandType.Text
        com.Connection = conn
        Dim odr As OleDbDataReader = com.ExecuteReader()
        Dim Num_de_novos_cmb As Double = 0
        Dim Itens_nao_actualizados As Integer = 0
        ' Each update in the loop opens its own connection through ACTUALIZAR_CMV_DESTE_ITEM while
        ' this reader stays open on the first.
        Do While odr.Read()
            Dim Item_de_venda As String = odr(0)
            Dim Classe As New ItemDetalhe(String_de_conexao_local80)
            Dim CMV As Double = Classe.BUSCAR_CMV_DE_UM_ITEM_DE_VENDA(Item_de_venda)
            Dim Feito = ACTUALIZAR_CMV_DESTE_ITEM(Item_de_venda, CMV)
            If Feito = False Then
                Itens_nao_actualizados = Itens_nao_actualizados + 1
            End If
        Loop

        conn.Close()
        If Itens_nao_actualizados <= 0 Then
            Return True
        Else
            ' Example: two failed items produce the message "[2]  Itens não foram actualizados"
            ' and a False result.
            Dim Mgs As String = "[" & Itens_nao_actualizados & "]" & "  Itens não foram actualizados"
            MessageBox.Show(Mgs, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return False
        End If
    End Function

End Class
