' Lists orders from the tb03Encomendas table over OleDb as VerEncomendasGerenteRESUMO rows for a
' date range, optionally limited to one username. Each method opens its own connection from the
' string given to the constructor, builds SQL with positional ? parameters, reads columns by
' ordinal, and closes the connection in a Finally block. For every row it numbers the item and
' calls EncomendaXxxxxxxx twice with the order id, once for stock availability and once for the
' count of missing products. It then derives the net value as order value minus discount.
' LISTAR_VENDAS1 caps the rows with TOP, while the second method filters by a client name fragment
' instead.
Imports Torvalor

Public Class VerEncomendasGerenteRESUMO

    ''' <summary>
    ''' Keeps the connection string so the list methods can open connections and pass the same
    ''' string on to each row object and to EncomendaXxxxxxxx.
    ''' </summary>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Property Nº As String
    Public Property Id_Encomenda As String
    Public Property Valor_Encomenda As Double
    Public Property Desconto As Double
    ''' <summary>
    ''' Set by the list methods to Valor_Encomenda minus Desconto, after a round trip through text
    ''' with two decimals.
    ''' </summary>
    Public Property Valor_Liquido As Double
    Public Property Id_do_Cliente As String
    Public Property None_do_Cliente As String
    Public Property Id_do_Funcionario As String
    Public Property Nome_do_Funcionario As String
    Public Property Data_da_Venda As String
    Public Property Hora As Integer
    Public Property Minuto As Integer
    ''' <summary>
    ''' True when the document state is "A" in LISTAR_VENDAS1, or when the Anulada column is true in
    ''' the name-filtered method.
    ''' </summary>
    Public Property Foi_Anulada As Boolean
    Public Property Ja_eh_venda As Boolean
    ''' <summary>
    ''' These two values are filled per row from EncomendaXxxxxxxx, using the order id.
    ''' </summary>
    Public Property Tem_estoque_disponivel As Boolean
    Public Property Numero_de_produtos_faltantes As Integer
    Public Property Codigo_venda_Efectivada As String
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Returns at most TopVendasNoMenu50 orders whose DataRegistoDiario lies between the two dates,
    ''' with both ends included by BETWEEN, limited to User50 unless Mostrar_de_Todos_Usuarios50 is
    ''' true. TopVendasNoMenu50 goes through Val and then CLng, so "25" gives SELECT TOP 25 and
    ''' "10x" gives 10. Only this number is spliced into the SQL text; the other inputs are bound as
    ''' parameters.
    ''' </summary>
    Public Function LISTAR_VENDAS1(Data_Inicio50 As Date, Data_Fim50 As Date, ByVal Mostrar_de_Todos_Usuarios50 As Boolean, ByVal User50 As String,
                                   ByVal TopVendasNoMenu50 As String) _
                                   As List(Of VerEncomendasGerenteRESUMO)
        Dim Cdb_Ligacao_BD As New OleDb.OleDbConnection
        Dim Cdb_SqlCommand As New OleDb.OleDbCommand
        Cdb_Ligacao_BD.ConnectionString = String_de_conexao_local80
        Cdb_Ligacao_BD.Open()
        Try
        Dim SQL_Linha01 As String
        ' Column order here fixes the ordinals read below, from 0 for CodigoEncomenda to 11 for
        ' CodigoDaVenda, so adding or moving a column means shifting every GetX index. The
        ' trailing comma joins directly with the next fragment.
        SQL_Linha01 = "V.CodigoEncomenda, " & _
                      "V.CodigoCliente, " & _
                      "V.NomeCliente, " & _
                      "V.ValorEncomenda,"
        Dim SQL_Linha02 As String
        SQL_Linha02 = "V.DataRegistoDiario, V.Username, V.DescontoComercial, V.Hora,"
        Dim SQL_Linha03 As String
        SQL_Linha03 = "V.Minuto, V.EstadoDoDocumento, V.JaEhVenda, V.CodigoDaVenda"
        Dim Campos_a_Listar = SQL_Linha01 & SQL_Linha02 & SQL_Linha03
        Dim Cdb_Filtro As String = ""
        '###############################################################
        Dim Filtro_por_Utilizador = " and V.Username = ?"
        ' Dropping the clause must go together with skipping the user parameter further down, or
        ' the placeholder count and the bound values stop matching.
        If Mostrar_de_Todos_Usuarios50 = True Then Filtro_por_Utilizador = ""
        '###############################################################
        Cdb_Filtro = " where " &
                     "CDATE(V.DataRegistoDiario) " &
                     "BETWEEN CDATE(?) " &
                     "AND CDATE(?)" & Filtro_por_Utilizador
        Dim SQL_Listagem_Vendas As String
        SQL_Listagem_Vendas = "SELECT TOP " & CLng(Val(TopVendasNoMenu50)) & " " &
                              Campos_a_Listar &
                              " FROM tb03Encomendas as V" &
                              Cdb_Filtro & ""

        Cdb_SqlCommand.CommandText = SQL_Listagem_Vendas
        Cdb_SqlCommand.CommandType = CommandType.Text
        Cdb_SqlCommand.Connection = Cdb_Ligacao_BD
        ' OleDb ignores parameter names and binds ? placeholders by position, so values go in the
        ' order start date, end date, then user. CStr formats the dates as text in the current
        ' culture and CDATE in the query parses them back, so both must read the same date format.
        Cdb_SqlCommand.Parameters.AddWithValue("?", CStr(Data_Inicio50))
        Cdb_SqlCommand.Parameters.AddWithValue("?", CStr(Data_Fim50))
        ' A Nothing user becomes an empty string, which then matches only rows whose Username is
        ' empty.
        If Mostrar_de_Todos_Usuarios50 = False Then Cdb_SqlCommand.Parameters.AddWithValue("?", If(User50, ""))
        Dim Cdb_Leitor As OleDb.OleDbDataReader = Cdb_SqlCommand.ExecuteReader
        Dim Valor_total As Double = 0
        Dim Lista_de_encomendas As New List(Of VerEncomendasGerenteRESUMO)
        Dim Contador_Auxiliar As Integer = 0
        ' Each row becomes a new object carrying the same connection string. The counter restarts
        ' at 0 on every call, so Nº is the 1-based position in this result, passed to Converter
        ' with length 2.
        While (Cdb_Leitor.Read())
            Dim Item_da_Lista_de_encomendas As New VerEncomendasGerenteRESUMO(String_de_conexao_local80)
            Contador_Auxiliar += 1
            Item_da_Lista_de_encomendas.Nº = _
                Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador_Auxiliar, 2)
            ' Typed getters need non-null values of the matching type. A NULL in any of these
            ' columns makes its getter throw, and the call then ends with the connection closed by
            ' Finally.
            Item_da_Lista_de_encomendas.Id_Encomenda = Cdb_Leitor.GetString(0)
            Item_da_Lista_de_encomendas.Id_do_Cliente = Cdb_Leitor.GetString(1)
            Item_da_Lista_de_encomendas.None_do_Cliente = Cdb_Leitor.GetString(2)
            Item_da_Lista_de_encomendas.Valor_Encomenda = Cdb_Leitor.GetDouble(3)
            ' The DateTime lands in a String property, so it is converted to text in the current
            ' culture.
            Item_da_Lista_de_encomendas.Data_da_Venda = Cdb_Leitor.GetDateTime(4)
            Dim Vendedor01 = Cdb_Leitor.GetString(5)
            Item_da_Lista_de_encomendas.Desconto = Cdb_Leitor.GetDouble(6)
            Item_da_Lista_de_encomendas.Hora = Cdb_Leitor.GetInt32(7)
            Item_da_Lista_de_encomendas.Minuto = Cdb_Leitor.GetInt32(8)
            Dim Estado_do_Documento01 = Cdb_Leitor.GetString(9)
            Item_da_Lista_de_encomendas.Ja_eh_venda = Cdb_Leitor.GetBoolean(10)
            Item_da_Lista_de_encomendas.Codigo_venda_Efectivada = Cdb_Leitor.GetString(11)
        '######################################################################
        '###### Descobrir se existe Estoque Disponível Para Efectivar aVenda
        Dim SQL01 As New EncomendaXxxxxxxx(String_de_conexao_local80)
        ' These are two calls into EncomendaXxxxxxxx per order, keyed by CodigoEncomenda and made
        ' while this reader is still open, so the work grows with the number of rows returned.
        Item_da_Lista_de_encomendas.Tem_estoque_disponivel = SQL01.ESTA_ENCOMENDA_TEM_ESTOQUE_DISPONIVEL _
        (Item_da_Lista_de_encomendas.Id_Encomenda)
        Item_da_Lista_de_encomendas.Numero_de_produtos_faltantes = SQL01.QUANTOS_ITENS_DE_PRODUTO_FALTAM_NESTA_ENCOMENDA(Item_da_Lista_de_encomendas.Id_Encomenda)

        '######################################################################
        Dim CalculoValorLiquido1 As Double = Item_da_Lista_de_encomendas.Valor_Encomenda - _
                                             Item_da_Lista_de_encomendas.Desconto
        ' Formatting with "###,##.00" and assigning back to a Double rounds the net value to two
        ' decimals, parsed back under the current culture. For example, 1234.567 minus 10 gives
        ' "1,224.57" in an English culture and then 1224.57.
        Item_da_Lista_de_encomendas.Valor_Liquido = _
            Format(CalculoValorLiquido1, "###,##.00")
            Item_da_Lista_de_encomendas.Nome_do_Funcionario = "xxxxxxxxxxxxxxxxxxxxxxxxxxxxx"
            ' Only the exact state "A" marks the order as cancelled; any other state leaves
            ' Foi_Anulada false.
            Item_da_Lista_de_encomendas.Foi_Anulada = _
                Estado_do_Documento01 = "A"
            '#######################################################################
            Lista_de_encomendas.Add(Item_da_Lista_de_encomendas)
        End While
        ' Returning inside Try still runs Finally, so the connection is closed both on success and
        ' on any exception after Open.
        Return Lista_de_encomendas
        Finally
            Cdb_Ligacao_BD.Close()
        End Try
    End Function
    ''' <summary>
    ''' Works like LISTAR_VENDAS1 but has no row cap and adds a client-name substring filter. It
    ''' reads ValorVenda, Desconto and Anulada in place of the order-specific columns.
    ''' </summary>
    Public Function LISTAR_VENDAS_Por_Apelido_do_Cliente1(Data_Inicio50 As Date, Data_Fim50 As Date,
                                                          Nome_Cliente50 As String, Mostrar_de_Todos_Usuarios50 As Boolean,
                                                          ByVal User50 As String) As List(Of VerEncomendasGerenteRESUMO)
        '###############################################################
        Dim Filtro_por_Utilizador = " and Username = ?"
        If Mostrar_de_Todos_Usuarios50 = True Then Filtro_por_Utilizador = ""
        '###############################################################

        Dim Cdb_Ligacao_BD As New OleDb.OleDbConnection
        Dim Cdb_SqlCommand As New OleDb.OleDbCommand
        Cdb_Ligacao_BD.ConnectionString = String_de_conexao_local80
        Cdb_Ligacao_BD.Open()
        Try
        Dim Campos_a_Listar As String
        Campos_a_Listar = "V.CodigoEncomenda, V.CodigoCliente, V.NomeCliente, V.ValorVenda, V.DataRegistoDiario, V.Username, V.Desconto, V.Hora, V.Minuto, V.Anulada, V.JaEhVenda, V.CodigoDaVenda"
        Dim Cdb_Filtro As String
        Cdb_Filtro = " where V.NomeCliente Like '%" & Nome_Cliente50 & "%'"
        ' The query concatenates '%' & ? & '%' itself, so the name fragment is bound as a
        ' parameter. An empty or Nothing name yields '%%', which matches every non-null
        ' NomeCliente. Placeholders are bound as start date, end date, name, then user.
        Cdb_Filtro = " where " & _
                     "CDATE(V.DataRegistoDiario) " & _
                     "BETWEEN CDATE(?) " & _
                     "AND CDATE(?) and V.NomeCliente Like '%' & ? & '%'" & Filtro_por_Utilizador
        Dim SQL_Listagem_Vendas As String
        SQL_Listagem_Vendas = "SELECT " & _
                              Campos_a_Listar & _
                              " FROM tb03Encomendas as V" & _
                              Cdb_Filtro & ""

        Cdb_SqlCommand.CommandText = SQL_Listagem_Vendas
        Cdb_SqlCommand.CommandType = CommandType.Text
        Cdb_SqlCommand.Connection = Cdb_Ligacao_BD
        Cdb_SqlCommand.Parameters.AddWithValue("?", CStr(Data_Inicio50))
        Cdb_SqlCommand.Parameters.AddWithValue("?", CStr(Data_Fim50))
        Cdb_SqlCommand.Parameters.AddWithValue("?", If(Nome_Cliente50, ""))
        If Mostrar_de_Todos_Usuarios50 = False Then Cdb_SqlCommand.Parameters.AddWithValue("?", If(User50, ""))
        Dim Cdb_Leitor As OleDb.OleDbDataReader = Cdb_SqlCommand.ExecuteReader
        Dim Valor_total As Double = 0
        Dim Lista_de_encomendas As New List(Of VerEncomendasGerenteRESUMO)
        Dim Contador_Auxiliar As Integer = 0
        While (Cdb_Leitor.Read())
            Dim Item_da_Lista_de_encomendas As New VerEncomendasGerenteRESUMO(String_de_conexao_local80)
            Contador_Auxiliar += 1
            Item_da_Lista_de_encomendas.Nº = _
                Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador_Auxiliar, 2)
            Item_da_Lista_de_encomendas.Id_Encomenda = Cdb_Leitor.GetString(0)
            Item_da_Lista_de_encomendas.Id_do_Cliente = Cdb_Leitor.GetString(1)
            Item_da_Lista_de_encomendas.None_do_Cliente = Cdb_Leitor.GetString(2)
            Item_da_Lista_de_encomendas.Valor_Encomenda = Cdb_Leitor.GetDouble(3)
            Item_da_Lista_de_encomendas.Data_da_Venda = Cdb_Leitor.GetDateTime(4)
            Dim Vendedor = Cdb_Leitor.GetString(5)
            Item_da_Lista_de_encomendas.Desconto = Cdb_Leitor.GetDouble(6)
            Item_da_Lista_de_encomendas.Hora = Cdb_Leitor.GetInt32(7)
            Item_da_Lista_de_encomendas.Minuto = Cdb_Leitor.GetInt32(8)
            ' Here cancellation comes straight from the boolean Anulada column at ordinal 9, not
            ' from a state letter.
            Item_da_Lista_de_encomendas.Foi_Anulada = Cdb_Leitor.GetBoolean(9)
            Item_da_Lista_de_encomendas.Ja_eh_venda = Cdb_Leitor.GetBoolean(10)
            Item_da_Lista_de_encomendas.Codigo_venda_Efectivada = Cdb_Leitor.GetString(11)
        '######################################################################
        '###### Descobrir se existe Estoque Disponível Para Efectivar aVenda
        Dim SQL01 As New EncomendaXxxxxxxx(String_de_conexao_local80)
        Item_da_Lista_de_encomendas.Tem_estoque_disponivel = SQL01.ESTA_ENCOMENDA_TEM_ESTOQUE_DISPONIVEL _
        (Item_da_Lista_de_encomendas.Id_Encomenda)
        Item_da_Lista_de_encomendas.Numero_de_produtos_faltantes = SQL01.QUANTOS_ITENS_DE_PRODUTO_FALTAM_NESTA_ENCOMENDA(Item_da_Lista_de_encomendas.Id_Encomenda)

        '######################################################################
        Dim CalculoValorLiquido1 As Double = Item_da_Lista_de_encomendas.Valor_Encomenda - Item_da_Lista_de_encomendas.Desconto
            ' This uses the same two-decimal text round trip as LISTAR_VENDAS1, so the net value
            ' is rounded to cents.
            Item_da_Lista_de_encomendas.Valor_Liquido = Format(CalculoValorLiquido1, "###,##.00")
            Item_da_Lista_de_encomendas.Nome_do_Funcionario = "xxxxxxxxxxxxxxxxxxxxxx"
            Lista_de_encomendas.Add(Item_da_Lista_de_encomendas)
        End While
        ' Finally closes the connection after the list is returned or when any step after Open
        ' throws.
        Return Lista_de_encomendas
        Finally
            Cdb_Ligacao_BD.Close()
        End Try
    End Function
End Class
