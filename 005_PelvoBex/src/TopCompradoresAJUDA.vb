Imports System.Data.OleDb

''' <summary>
''' Each instance serves both as a result row (name, tax number, total) and as the object that runs
''' the queries, which is why every row is built with the connection string.
''' </summary>
Public Class TopCompradoresAJUDA
    Public Property NomeDoCliente As String
    Public Property ValorFacturado As Double
    Public Property NifDoCliente As String

    ''' <summary>
    ''' Passed on to every row and to each customer lookup, so all lookups use the same database.
    ''' </summary>
    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' Construtor que recebe a string de conexão como parametro.
    ''' </summary>
    ''' <param name="String_de_conexao_local50">String de conexão para a base de dados</param>
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    ''' <summary>
    ''' Returns one row per customer with the sum of ValorVenda in the date range. If
    ''' Numero_de_registos50 is 0 or less, every customer is returned. If nothing matches, the list
    ''' is empty.
    ''' </summary>
    Public Function LISTAR_CLIENTES_QUE_MAIS_FACTURAM_PRODUTOS(ByVal Tipo_Serviço_Produto50 As String, ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Mostrar_Consumidor_Final50 As Boolean, ByVal Numero_de_registos50 As Integer, ByVal Ordenacao_ASC_ou_DESC50 As String) As List(Of TopCompradoresAJUDA)

        'Primeiro *** DETERMINAR O NOME DA TABELA QUE É IGUAL AO QUE EXIGE O USUARIO **************************************************

        Dim Nome_da_tabela As String = "tb03VendasMercadoria" 'Predefinido.

        ' The comparison is case-insensitive but not trimmed, so " produto" falls through to the
        ' default table. The table name always comes from these fixed strings, never from the
        ' caller's text.
        If UCase(Tipo_Serviço_Produto50) = "PRODUTO" Or UCase(Tipo_Serviço_Produto50) = "PRODUTOS" Then
            Nome_da_tabela = "tb03VendasMercadoria"    'PRODUTO é tb03VendasMercadoria.
        ElseIf UCase(Tipo_Serviço_Produto50) = "SERVICO" Or UCase(Tipo_Serviço_Produto50) = "SERVICOS" Or UCase(Tipo_Serviço_Produto50) = "SERVIÇO" Or UCase(Tipo_Serviço_Produto50) = "SERVISOS" Then
            Nome_da_tabela = "tb011VendasServicos"    'SERVICO é tb011VendasServicos.
        Else
            Nome_da_tabela = "tb03VendasMercadoria"    'Predefinido, caso não escreva PRODUTO ou SERVICOS, que são as duas boas.
        End If

        '***********************************************************************************************************************

        Dim Top_Values As String = "TOP " & Numero_de_registos50 & " "
        ' For example, 5 gives "TOP 5 ", which limits the result to the first five groups after
        ' ORDER BY.
        If Numero_de_registos50 <= 0 Then Top_Values = "" 'Caso o número seja zero ou menor que zero, vai mostrar todos (SELECT sem o TOP).

        'Segundo *** CRIAR E ABRIR CONEXAO COM BASE DE DADOS ********************************************************************
        Dim Connection_To_DB As New OleDb.OleDbConnection
        Dim Com_BaseDados As New OleDb.OleDbCommand
        Connection_To_DB.ConnectionString = String_de_conexao_local80
        Connection_To_DB.Open()                                       'Conexão aberta.
        Try
        '*************************************************************************************************************************

        'Terceiro *** CRIAR A CLAUSULA if DA QUERRY (WHERE....).*****************************************************************
        Dim Clausula_where_1 As String = "CDATE(DataRegistoDiario) BETWEEN ? AND ?"
        ' Documents in state 'A' are left out of both the totals and the visit counts.
        Dim clausula_Where_2 As String = " AND " & "EstadoDoDocumento <> 'A'"
        Dim clausula_where_3 As String = ""
        ' CodigoCliente is compared as text, so walk-in sales must be stored with the code '0' to
        ' be excluded.
        If Mostrar_Consumidor_Final50 = False Then clausula_where_3 = " AND CodigoCliente <> '0'" 'Caso o SELECT não mostre consumidores finais, que é o mais normal mesmo porque, convenhamos a base de dados já não guarda o nome desse tipo de cliente, temos que excluir o Codigo Zero da coluna CodigoCliente.
        Dim StringWhere As String = " WHERE " & Clausula_where_1 & clausula_Where_2 & clausula_where_3
        '*************************************************************************************************************************

        'Quarto *** CRIAR STRING QUE VAI SELECIONAR OS CAMPOS E FAZER A QUERRY NOS DIAS/DATAS PEDIDOS NO ARGUMENTO **************
        Dim StringSelect As String 'término isolado, pouco útil apenas para determinar duas strings.
        Dim StringCampos As String 'Término que representa os campos da tabela.
        Dim StringToSelect As String 'União de tudo, será a string final que vai fazer a querry.

        ' Only ASC, DESC or an empty string reaches the SQL text. An empty string leaves the
        ' database's default ascending order.
        If UCase(Trim(Ordenacao_ASC_ou_DESC50)) <> "ASC" And UCase(Trim(Ordenacao_ASC_ou_DESC50)) <> "DESC" Then Ordenacao_ASC_ou_DESC50 = ""
        Dim OrderBy_extra As String = " ORDER BY " & "sum(ValorVenda)" & " " & Ordenacao_ASC_ou_DESC50 & ""

        StringSelect = ""
        StringCampos = "CodigoCliente, sum(ValorVenda)"
        ' For example, with 5 rows and DESC on products, the query is SELECT TOP 5 CodigoCliente,
        ' sum(ValorVenda) FROM tb03VendasMercadoria WHERE CDATE(DataRegistoDiario) BETWEEN ? AND ?
        ' AND EstadoDoDocumento <> 'A' AND CodigoCliente <> '0' GROUP BY CodigoCliente ORDER BY
        ' sum(ValorVenda) DESC.
        StringToSelect = "SELECT " & Top_Values & StringSelect & StringCampos & " FROM " & Nome_da_tabela & StringWhere & " GROUP BY CodigoCliente" & OrderBy_extra & "" 'Repare que no final também juntei a variavel OrderBy_extra. Para classificar ascendetemente (ASC) ou descendentemente(DESC) durante o SELECT.
        '*************************************************************************************************************************

        'Quinto *** FAZER A QUERRY ***********************************************************************************************
        Dim Leitor As OleDb.OleDbDataReader
        Com_BaseDados.CommandText = StringToSelect
        Com_BaseDados.CommandType = System.Data.CommandType.Text
        ' OleDb matches parameters by position, not by name, so the start date must be added
        ' before the end date to fill the two ? marks in order.
        Com_BaseDados.Parameters.Add("@DataInicio", OleDbType.Date).Value = Data_Inicio50
        Com_BaseDados.Parameters.Add("@DataFim", OleDbType.Date).Value = Data_Fim50
        Com_BaseDados.Connection = Connection_To_DB
        Leitor = Com_BaseDados.ExecuteReader            'Aqui extrai (faz as querry's em memória pelos menos assim acho eu até funcionar no passo seguinte).
        '*************************************************************************************************************************

        'sexto *** COLOCAR NA LISTA OS CLIENTES EXTRAÍDOS NO CODIGO ACIMA ********************************************************

        Dim List_Top_Compradores As New List(Of TopCompradoresAJUDA)

        Do Until Leitor.Read = False
            Dim Top_Comprador_Temporario As New TopCompradoresAJUDA(String_de_conexao_local80)
            ' Column 0 is CodigoCliente and column 1 is the aggregate, in the order set by
            ' StringCampos.
            Dim Codigo_cli As String = Leitor(0)
            Top_Comprador_Temporario.ValorFacturado = CDbl(Leitor(1))

            ' The name and tax number come from a separate lookup of the customer record, one per
            ' result row, run while the reader is still open.
            Dim Objecto_que_esta_a_usar_a_consultaAJUDA As New Lanrobex.Cliente(String_de_conexao_local80, "Cliente")
            Dim Objecto_cliente_resultante_da_query As New Lanrobex.Cliente(String_de_conexao_local80, "Cliente") 'Qualquer um dos construtores (instancias) é valido aqui, desde que tenha a string_de_conexao na instancia.
            ' The instance created on the previous line is replaced by the result of this lookup.
            Objecto_cliente_resultante_da_query = Objecto_que_esta_a_usar_a_consultaAJUDA.BUSCAR_UM_CLIENTE_POR_CODIGO("Cliente", Codigo_cli)

            Top_Comprador_Temporario.NomeDoCliente = Objecto_cliente_resultante_da_query.Nome_Cliente
            Top_Comprador_Temporario.NifDoCliente = Objecto_cliente_resultante_da_query.Contribuinte
            List_Top_Compradores.Add(Top_Comprador_Temporario)
        Loop
        ' The connection stays open until every row has been read, because the reader depends on
        ' it.
        Connection_To_DB.Close()
        '*************************************************************************************************************************

        'sétimo *** RETORNAR A LISTA DE CLIENTES ENCONTRADOS *********************************************************************
        Return List_Top_Compradores
        Finally
            Connection_To_DB.Close()
        End Try


    End Function

    ''' <summary>
    ''' Same steps as the invoicing list, but it counts sales rows per customer instead of summing
    ''' ValorVenda.
    ''' </summary>
    Public Function LISTAR_CLIENTES_QUE_MAIS_NOS_VISITAM_EM_PRODUTOS(ByVal Tipo_Serviço_Produto50 As String, ByVal Data_Inicio50 As Date, ByVal Data_Fim50 As Date, ByVal Mostrar_Consumidor_Final50 As Boolean, ByVal Numero_de_registos50 As Integer, ByVal Ordenacao_ASC_ou_DESC50 As String) As List(Of TopCompradoresAJUDA)

        'Primeiro *** DETERMINAR O NOME DA TABELA QUE É IGUAL AO QUE EXIGE O USUARIO **************************************************

        Dim Nome_da_tabela As String = "tb03VendasMercadoria" 'Predefinido.

        If UCase(Tipo_Serviço_Produto50) = "PRODUTO" Or UCase(Tipo_Serviço_Produto50) = "PRODUTOS" Then
            Nome_da_tabela = "tb03VendasMercadoria"    'PRODUTO é tb03VendasMercadoria.
        ElseIf UCase(Tipo_Serviço_Produto50) = "SERVICO" Or UCase(Tipo_Serviço_Produto50) = "SERVICOS" Or UCase(Tipo_Serviço_Produto50) = "SERVIÇO" Or UCase(Tipo_Serviço_Produto50) = "SERVISOS" Then
            Nome_da_tabela = "tb011VendasServicos"    'SERVICO é tb011VendasServicos.
        Else
            Nome_da_tabela = "tb03VendasMercadoria"    'Predefinido, caso não escreva PRODUTO ou SERVICOS, que são as duas boas.
        End If

        '***********************************************************************************************************************

        Dim Top_Values As String = "TOP " & Numero_de_registos50 & " "
        If Numero_de_registos50 <= 0 Then Top_Values = "" 'Caso o número seja zero ou menor que zero, vai mostrar todos (SELECT sem o TOP).

        'Segundo *** CRIAR E ABRIR CONEXAO COM BASE DE DADOS ********************************************************************
        Dim Connection_To_DB As New OleDb.OleDbConnection
        Dim Com_BaseDados As New OleDb.OleDbCommand
        Connection_To_DB.ConnectionString = String_de_conexao_local80
        Connection_To_DB.Open()                                       'Conexão aberta.
        Try
        '*************************************************************************************************************************

        'Terceiro *** CRIAR A CLAUSULA if DA QUERRY (WHERE....).*****************************************************************
        Dim Clausula_where_1 As String = "CDATE(DataRegistoDiario) BETWEEN ? AND ?"
        Dim clausula_Where_2 As String = " AND " & "EstadoDoDocumento <> 'A'"
        Dim clausula_where_3 As String = ""
        If Mostrar_Consumidor_Final50 = False Then clausula_where_3 = " AND CodigoCliente <> '0'" 'Caso o SELECT não mostre consumidores finais, que é o mais normal mesmo porque, convenhamos a base de dados já não guarda o nome desse tipo de cliente, temos que excluir o Codigo Zero da coluna CodigoCliente.
        Dim StringWhere As String = " WHERE " & Clausula_where_1 & clausula_Where_2 & clausula_where_3
        '*************************************************************************************************************************

        'Quarto *** CRIAR STRING QUE VAI SELECIONAR OS CAMPOS E FAZER A QUERRY NOS DIAS/DATAS PEDIDOS NO ARGUMENTO **************
        Dim StringSelect As String 'término isolado, pouco útil apenas para determinar duas strings.
        Dim StringCampos As String 'Término que representa os campos da tabela.
        Dim StringToSelect As String 'União de tudo, será a string final que vai fazer a querry.

        If UCase(Trim(Ordenacao_ASC_ou_DESC50)) <> "ASC" And UCase(Trim(Ordenacao_ASC_ou_DESC50)) <> "DESC" Then Ordenacao_ASC_ou_DESC50 = ""
        ' Ties in the count keep whatever order the database returns them in.
        Dim OrderBy_extra As String = " ORDER BY " & "COUNT(CodigoCliente)" & " " & Ordenacao_ASC_ou_DESC50 & "" 'Aqui é fixo, porque nesta funçao OU querem os que mais nos visitam OU querem os que menos nos visitam.

        StringSelect = ""
        StringCampos = "CodigoCliente, COUNT(CodigoCliente)"
        StringToSelect = "SELECT " & Top_Values & StringSelect & StringCampos & " FROM " & Nome_da_tabela & StringWhere & " GROUP BY CodigoCliente" & OrderBy_extra & "" 'Repare que no final também juntei a variavel OrderBy_extra. Para classificar ascendetemente (ASC) ou descendentemente(DESC) durante o SELECT.
        '*************************************************************************************************************************

        'Quinto *** FAZER A QUERRY ***********************************************************************************************
        Dim Leitor As OleDb.OleDbDataReader
        Com_BaseDados.CommandText = StringToSelect
        Com_BaseDados.CommandType = System.Data.CommandType.Text
        Com_BaseDados.Parameters.Add("@DataInicio", OleDbType.Date).Value = Data_Inicio50
        Com_BaseDados.Parameters.Add("@DataFim", OleDbType.Date).Value = Data_Fim50
        Com_BaseDados.Connection = Connection_To_DB
        Leitor = Com_BaseDados.ExecuteReader            'Aqui extrai (faz as querry's em memória pelos menos assim acho eu até funcionar no passo seguinte).
        '*************************************************************************************************************************

        'sexto *** COLOCAR NA LISTA OS CLIENTES EXTRAÍDOS NO CODIGO ACIMA ********************************************************

        Dim List_Top_Compradores As New List(Of TopCompradoresAJUDA)

        Do Until Leitor.Read = False
            Dim Top_Comprador_Temporario As New TopCompradoresAJUDA(String_de_conexao_local80)
            Dim Codigo_cli As String = Leitor(0)
            ' In this list, ValorFacturado holds the number of sales rows for the customer, not an
            ' amount of money. For example, three sales give 3.
            Top_Comprador_Temporario.ValorFacturado = CDbl(Leitor(1))

            Dim Objecto_que_esta_a_usar_a_consultaAJUDA As New Lanrobex.Cliente(String_de_conexao_local80, "Cliente")
            Dim Objecto_cliente_resultante_da_query As New Lanrobex.Cliente(String_de_conexao_local80, "Cliente") 'Qualquer um dos construtores (instancias) é valido aqui, desde que tenha a string_de_conexao na instancia.
            ' A customer code with no matching record depends on what this lookup returns for the
            ' name and tax number.
            Objecto_cliente_resultante_da_query = Objecto_que_esta_a_usar_a_consultaAJUDA.BUSCAR_UM_CLIENTE_POR_CODIGO("Cliente", Codigo_cli)

            Top_Comprador_Temporario.NomeDoCliente = Objecto_cliente_resultante_da_query.Nome_Cliente
            Top_Comprador_Temporario.NifDoCliente = Objecto_cliente_resultante_da_query.Contribuinte
            List_Top_Compradores.Add(Top_Comprador_Temporario)
        Loop
        Connection_To_DB.Close()
        '*************************************************************************************************************************

        'sétimo *** RETORNAR A LISTA DE CLIENTES ENCONTRADOS *********************************************************************
        Return List_Top_Compradores
        Finally
            Connection_To_DB.Close()
        End Try


    End Function
End Class
