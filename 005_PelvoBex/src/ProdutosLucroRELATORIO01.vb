' Builds the rows for three profit reports from an OleDb database: one row per active product, one
' per active product with its category, and one per active category with its products' figures
' added up. Each method opens its own connection and reads a driving list. For every driving row
' it runs a SUM query over tb03DetalheVendaMercadorias keyed on CodigoProduto and turns any NULL
' sum into 0. Revenue with tax and profit are then worked out from those sums. The same company
' header, user names, signature date, footer and logo path are copied into every row, so the class
' is both the row type and the factory that fills it.
Imports Torvalor
Imports Torvalor.UniversalForms
Imports Lanrobex

''' <summary>
''' The list methods are instance functions that never read or change the instance they are called
''' on. Each one returns fresh objects, so any throwaway instance works as the caller.
''' </summary>
Public Class ProdutosLucroRELATORIO01
    ''' <summary>
    ''' Row sequence number as text, built from a counter that starts at 1 and follows the order the
    ''' driving query returns rows. No ORDER BY is given, so that order is whatever the database
    ''' yields.
    ''' </summary>
    Public Property Numeracao As String
    Public Property CodigoProduto As String
    Public Property NomeDoProduto As String
    Public Property CodigoCategoria As String
    Public Property NomeDaCategoria As String
    ''' <summary>
    ''' Every sales figure from here to LucroTotal is set on each row by the list methods. A product
    ''' or category with no sale lines gets 0 in all of them.
    ''' </summary>
    Public Property QuantidadeVendida As Integer
    Public Property CustoTotal As Double
    Public Property ReceitaSemIVA As Double
    Public Property ReceitaComIVA As Double
    Public Property ReceitaLiquida As Double
    Public Property ImpostoDeConsumo As Double
    Public Property LucroTotal As Double
    '___________________________________
    Public Property NIF As String
    Public Property ENDERECO As String
    Public Property TELEFONE As String
    Public Property EMAIL As String
    ''' <summary>
    ''' Four labelled lines (NIF, ENDEREÇO, EMAIL, TELEFONE) joined by vbNewLine with no trailing
    ''' newline. The raw values are also kept in the separate properties above.
    ''' </summary>
    Public Property DadosDaEmpresaParaCabecalho As String
    Public Property NomeDoSenhorUtilizador As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuario As String
    Public Property PeriodoDoRelatorio As String
    Public Property NomeDoAssinante As String
    Public Property NomeEmpresa As String
    Public Property Nome_Funcionario_Atendente As String
    Public Property TITULO_DO_RELATORIO As String
    Public Property NOME_DO_RESPONSAVEL As String
    Public Property DATA_ASSINATURA As String
    Public Property TOTAL_GERAL As Double
    ''' <summary>
    ''' Holds the company photo folder followed by "/Logo.png". Nothing here checks that the file
    ''' exists.
    ''' </summary>
    Public Property FotoDados As String
    Public Property RodapePublicidadeJALNEVAN As String


    Public Function LISTAR_PRODUTOS() As List(Of ProdutosLucroRELATORIO01)
        ' Fetched once before the loop with the code "DCO" and copied into every row. Inside the
        ' method this local shadows the property of the same name.
        Dim NomeDoAssinante As String = ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "DCO")

        Dim cnn As New Data.OleDb.OleDbConnection
        Dim cmd As New Data.OleDb.OleDbCommand
        Dim StrComando As String
        Dim Cadeia_de_Consulta As String
        Dim Condicao_de_Filtragem As String
        cnn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        cnn.Open()
        ' The Finally block closes the connection even when a query or a GetString cast throws.
        ' Because the connection is also closed explicitly before Return, Finally makes a second
        ' Close call, which OleDbConnection permits.
        Try
        Cadeia_de_Consulta = "CodigoProduto, Designacao"
        ' Only products whose Excluido flag is False become rows.
        Condicao_de_Filtragem = " WHERE Excluido = False"

        StrComando = "SELECT " & Cadeia_de_Consulta & " FROM tb03Produtos" & Condicao_de_Filtragem & ""
        cmd.CommandText = StrComando
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnn
        Dim reader As Data.OleDb.OleDbDataReader

        reader = cmd.ExecuteReader
        Dim LISTA As New List(Of ProdutosLucroRELATORIO01)
        Dim vCount As Integer = 0
        ' Each pass runs a second query on the same open connection while this outer reader is
        ' still open.
        While reader.Read
            vCount += 1
            Dim obj As New ProdutosLucroRELATORIO01
            obj.Numeracao = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(vCount, 3)
            ' GetString needs both columns to hold non-null text. A NULL code or name throws
            ' InvalidCastException and ends the whole list.
            obj.CodigoProduto = reader.GetString(0)
            obj.NomeDoProduto = reader.GetString(1)
            '_________________________________
            '_________________________________
            Dim Cmd1 As New Data.OleDb.OleDbCommand
            Dim Condicoes1 As String
            Condicoes1 = " where CodigoProduto = ?"
            Dim Cmdy1 As String

            ' An aggregate without GROUP BY returns exactly one row, so the single Read below
            ' always finds it. A product with no sale lines yields NULL in all four sums.
            Cmdy1 = "SELECT SUM(PrecoUnitario * Quantidade), SUM(CMV), SUM(ImpostoDeConsumo), SUM(Quantidade) FROM tb03DetalheVendaMercadorias" & Condicoes1 & ""

            Cmd1.CommandText = Cmdy1
            Cmd1.CommandType = CommandType.Text
            Cmd1.Connection = cnn
            ' OleDb binds ? placeholders by position, so the "?" name plays no part in matching.
            ' The product code is passed as a value rather than pasted into the SQL.
            Cmd1.Parameters.AddWithValue("?", obj.CodigoProduto)
            Dim reader1 As Data.OleDb.OleDbDataReader
            reader1 = Cmd1.ExecuteReader

            reader1.Read()
            ' Each NULL sum becomes 0, so a product with no sales still appears, with zero
            ' figures, instead of failing the assignment to Double or Integer.
            If IsDBNull(reader1.Item(0)) = True Then
                obj.ReceitaSemIVA = 0
            Else
                obj.ReceitaSemIVA = reader1.Item(0)
            End If
            If IsDBNull(reader1.Item(1)) = True Then
                obj.CustoTotal = 0
            Else
                obj.CustoTotal = reader1.Item(1)
            End If
            If IsDBNull(reader1.Item(2)) = True Then
                obj.ImpostoDeConsumo = 0
            Else
                obj.ImpostoDeConsumo = reader1.Item(2)
            End If
            If IsDBNull(reader1.Item(3)) = True Then
                obj.QuantidadeVendida = 0
            Else
                ' Item(3) is an Object assigned to an Integer by late binding, so a fractional
                ' total would be rounded to the nearest whole number, with ties going to even.
                obj.QuantidadeVendida = reader1.Item(3)
            End If
            ' Closing here releases the inner reader before the next product's command runs on the
            ' connection.
            reader1.Close()

            ' Worked example: two sale lines of 10×3 and 5×2 give ReceitaSemIVA 40. With
            ' ImpostoDeConsumo 6 and CMV 25, ReceitaComIVA is 46 and LucroTotal is 15. Profit is
            ' revenue before tax minus cost, so the tax plays no part in it.
            obj.ReceitaComIVA = obj.ReceitaSemIVA + obj.ImpostoDeConsumo
            obj.LucroTotal = obj.ReceitaSemIVA - obj.CustoTotal

            '_______________________________________________________________________________________
            '_______________________________________________________________________________________
            obj.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            obj.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            obj.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            obj.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede

            Dim NIF As String = "NIF: " & obj.NIF & vbNewLine
            Dim ENDERECO As String = "ENDEREÇO: " & obj.ENDERECO & vbNewLine
            Dim EMAIL As String = "EMAIL: " & obj.EMAIL & vbNewLine
            Dim TELEFONE As String = "TELEFONE: " & obj.TELEFONE
            obj.DadosDaEmpresaParaCabecalho = NIF & ENDERECO & EMAIL & TELEFONE
            '_________________________________________________________
            obj.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            obj.NomeDeUsuario = EU2.USER_NAME

            ' The responsible person and the attendant both take the full name from
            ' EU2.NOME_COMPLETO.
            obj.NOME_DO_RESPONSAVEL = EU2.NOME_COMPLETO
            obj.Nome_Funcionario_Atendente = obj.NOME_DO_RESPONSAVEL
            obj.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            obj.TITULO_DO_RELATORIO = "INVENTÁRIO SOBRE VENDAS"
            Dim Dia As String
            Dim Mes As String
            ' The result takes the form "CITY, AOS dd DE month DE yyyy". The city is upper-cased,
            ' the day goes through the length-2 conversion, and the month name comes from Soldevan
            ' for the current month number.
            Dia = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Mes = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            obj.DATA_ASSINATURA = UCase(NAVEGANDO.NÓS_SOMOS.City) + ", AOS " + Dia + " DE " + Mes + " DE " + CStr(Now.Year)
            '____________________________
            '____________________________
            '____________________________
            '____________________________
            obj.NomeDoAssinante = NomeDoAssinante

            obj.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            obj.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"


            ' The list keeps the order of the product reader. An empty product table returns an
            ' empty list, not Nothing.
            LISTA.Add(obj)
        End While
        cnn.Close()
        '_______________________________________________________________
        '_______________________________________________________________
        Return LISTA
        Finally
            cnn.Close()
        End Try
    End Function


    ''' <summary>
    ''' Gives the same per-product figures as LISTAR_PRODUTOS, plus the category code and name,
    ''' under a different report title.
    ''' </summary>
    Public Function LISTAR_PRODUTOS_categorizado() As List(Of ProdutosLucroRELATORIO01)
        Dim NomeDoAssinante As String = ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "DCO")

        Dim cnn As New Data.OleDb.OleDbConnection
        Dim cmd As New Data.OleDb.OleDbCommand
        Dim StrComando As String
        Dim Cadeia_de_Consulta As String
        Dim Condicao_de_Filtragem As String
        cnn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        cnn.Open()
        ' The comma join with the equality in WHERE acts as an inner join, so a product whose
        ' category code has no match in tb03MicroCategoriaProdutos produces no row. Both tables
        ' have a Designacao column, but columns are read by position: index 2 is the product name
        ' and index 3 is the category name.
        Cadeia_de_Consulta = "P.CodigoMicroCategoriaProduto, P.CodigoProduto, P.Designacao, C.Designacao"
        ' Excluido is filtered only on the product table; the category's own flag is not checked
        ' here.
        Condicao_de_Filtragem = " where P.CodigoMicroCategoriaProduto = C.CodigoMicroCategoriaProduto and P.Excluido = False"
        StrComando = "SELECT " & Cadeia_de_Consulta & " FROM tb03Produtos as P, tb03MicroCategoriaProdutos as C" & Condicao_de_Filtragem & ""
        cmd.CommandText = StrComando
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnn
        Dim reader As Data.OleDb.OleDbDataReader

        reader = cmd.ExecuteReader
        Dim LISTA As New List(Of ProdutosLucroRELATORIO01)
        Dim vCount As Integer = 0
        While reader.Read
            vCount += 1
            Dim obj As New ProdutosLucroRELATORIO01
            obj.Numeracao = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(vCount, 3)
            ' These ordinals must stay in step with the SELECT list built above. Reordering that
            ' list would silently swap codes and names.
            obj.CodigoCategoria = reader.GetString(0)
            obj.CodigoProduto = reader.GetString(1)
            obj.NomeDoProduto = reader.GetString(2)
            obj.NomeDaCategoria = reader.GetString(3)
            '_________________________________
            '_________________________________
            Dim Cmd1 As New Data.OleDb.OleDbCommand
            Dim Condicoes1 As String
            Condicoes1 = " where CodigoProduto = ?"
            Dim Cmdy1 As String

            Cmdy1 = "SELECT SUM(PrecoUnitario * Quantidade), SUM(CMV), SUM(ImpostoDeConsumo), SUM(Quantidade) FROM tb03DetalheVendaMercadorias" & Condicoes1 & ""

            Cmd1.CommandText = Cmdy1
            Cmd1.CommandType = CommandType.Text
            Cmd1.Connection = cnn
            ' Runs the same per-product SUM query and NULL-to-0 handling as LISTAR_PRODUTOS.
            Cmd1.Parameters.AddWithValue("?", obj.CodigoProduto)
            Dim reader1 As Data.OleDb.OleDbDataReader
            reader1 = Cmd1.ExecuteReader

            reader1.Read()
            If IsDBNull(reader1.Item(0)) = True Then
                obj.ReceitaSemIVA = 0
            Else
                obj.ReceitaSemIVA = reader1.Item(0)
            End If
            If IsDBNull(reader1.Item(1)) = True Then
                obj.CustoTotal = 0
            Else
                obj.CustoTotal = reader1.Item(1)
            End If
            If IsDBNull(reader1.Item(2)) = True Then
                obj.ImpostoDeConsumo = 0
            Else
                obj.ImpostoDeConsumo = reader1.Item(2)
            End If
            If IsDBNull(reader1.Item(3)) = True Then
                obj.QuantidadeVendida = 0
            Else
                obj.QuantidadeVendida = reader1.Item(3)
            End If
            reader1.Close()

            obj.ReceitaComIVA = obj.ReceitaSemIVA + obj.ImpostoDeConsumo
            obj.LucroTotal = obj.ReceitaSemIVA - obj.CustoTotal
            '_______________________________________________________________________________________
            '_______________________________________________________________________________________
            obj.ReceitaComIVA = obj.ReceitaSemIVA + obj.ImpostoDeConsumo
            obj.LucroTotal = obj.ReceitaSemIVA - obj.CustoTotal
            '_______________________________________________________________________________________
            '_______________________________________________________________________________________
            obj.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            obj.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            obj.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            obj.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede

            Dim NIF As String = "NIF: " & obj.NIF & vbNewLine
            Dim ENDERECO As String = "ENDEREÇO: " & obj.ENDERECO & vbNewLine
            Dim EMAIL As String = "EMAIL: " & obj.EMAIL & vbNewLine
            Dim TELEFONE As String = "TELEFONE: " & obj.TELEFONE
            obj.DadosDaEmpresaParaCabecalho = NIF & ENDERECO & EMAIL & TELEFONE
            '_________________________________________________________
            obj.NomeDoAssinante = NomeDoAssinante
            obj.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            obj.NomeDeUsuario = EU2.USER_NAME

            obj.NOME_DO_RESPONSAVEL = EU2.NOME_COMPLETO
            obj.Nome_Funcionario_Atendente = obj.NOME_DO_RESPONSAVEL

            obj.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            ' The title is the only row value that differs from the uncategorised list apart from
            ' the category fields.
            obj.TITULO_DO_RELATORIO = "CLASSIFICAÇÃO DO LUCRO POR CATEGORIAS DE PRODUTO"
            Dim Dia As String
            Dim Mes As String
            Dia = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Mes = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            obj.DATA_ASSINATURA = UCase(NAVEGANDO.NÓS_SOMOS.City) + ", AOS " + Dia + " DE " + Mes + " DE " + CStr(Now.Year)

            obj.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            obj.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            '________________________________________________________________________________
            '________________________________________________________________________________

            LISTA.Add(obj)
        End While
        cnn.Close()
        Return LISTA
    End Function


    ''' <summary>
    ''' Produces one row per active category, whose figures are the sums of its products' sale
    ''' totals. CodigoProduto and NomeDoProduto are left Nothing on these rows.
    ''' </summary>
    Public Function LISTAR_PRODUTOS_categorizado_mesmo() As List(Of ProdutosLucroRELATORIO01)
        Dim NomeDoAssinante As String = ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "DCO")

        Dim cnn As New Data.OleDb.OleDbConnection
        Dim cmd As New Data.OleDb.OleDbCommand
        Dim StrComando As String
        Dim Cadeia_de_Consulta As String
        Dim Condicao_de_Filtragem As String
        cnn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        cnn.Open()
        ' Only categories whose Excluido flag is False become rows.
        Cadeia_de_Consulta = "CodigoMicroCategoriaProduto, Designacao"
        Condicao_de_Filtragem = " WHERE Excluido = False"
        StrComando = "SELECT " & Cadeia_de_Consulta & " FROM tb03MicroCategoriaProdutos" & Condicao_de_Filtragem & ""
        cmd.CommandText = StrComando
        cmd.CommandType = CommandType.Text
        cmd.Connection = cnn
        Dim reader As Data.OleDb.OleDbDataReader
        reader = cmd.ExecuteReader
        Dim LISTA As New List(Of ProdutosLucroRELATORIO01)
        Dim vCount As Integer = 0
        While reader.Read
            vCount += 1
            Dim obj As New ProdutosLucroRELATORIO01
            obj.Numeracao = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(vCount, 3)
            obj.CodigoCategoria = reader.GetString(0)
            obj.NomeDaCategoria = reader.GetString(1)

            Dim cmdSumario As New Data.OleDb.OleDbCommand
            Cadeia_de_Consulta = "CodigoProduto, Designacao"
            ' Products are matched by category code through a positional parameter. Unlike the
            ' outer query, there is no Excluido condition, so products marked Excluido still add
            ' to the category totals.
            Dim StrComandoSumario As String = "SELECT " & Cadeia_de_Consulta & " FROM tb03Produtos where CodigoMicroCategoriaProduto = ?"
            cmdSumario.CommandText = StrComandoSumario
            cmdSumario.CommandType = CommandType.Text
            cmdSumario.Connection = cnn
            cmdSumario.Parameters.AddWithValue("?", obj.CodigoCategoria)
            Dim readerSumario As Data.OleDb.OleDbDataReader
            readerSumario = cmdSumario.ExecuteReader

            ' The accumulators restart at zero for each category, so a category with no products,
            ' or with no sales, gets all zeros.
            Dim SomaCMVProdudosDaCategoria As Double = 0
            Dim SomaReceitaProdutosDaCategoria As Double = 0
            Dim SomaImpostoProdutosDaCategoria As Double = 0
            Dim SomaQtdProdutosDaCategoria As Double = 0
            ' Three readers are open on one connection at once: categories, that category's
            ' products, and each product's sale sums.
            While readerSumario.Read
                Dim CodigoProduto As String = readerSumario.GetString(0)
                Dim NomeProduto As String = readerSumario.GetString(1)

                '_________________________________
                '_________________________________
                Dim Cmd1 As New Data.OleDb.OleDbCommand
                Dim Condicoes1 As String
                Condicoes1 = " where CodigoProduto = ?"
                Dim Cmdy1 As String

                Cmdy1 = "SELECT SUM(PrecoUnitario * Quantidade), SUM(CMV), SUM(ImpostoDeConsumo), SUM(Quantidade) FROM tb03DetalheVendaMercadorias" & Condicoes1 & ""

                Cmd1.CommandText = Cmdy1
                Cmd1.CommandType = CommandType.Text
                Cmd1.Connection = cnn
                Cmd1.Parameters.AddWithValue("?", CodigoProduto)
                Dim reader1 As Data.OleDb.OleDbDataReader
                reader1 = Cmd1.ExecuteReader

                reader1.Read()
                ' Adding 0 for a NULL leaves the totals unchanged. Example: product A contributes
                ' revenue 40 and cost 25, and product B has no sale lines and adds 0, so the
                ' category shows ReceitaSemIVA 40, CustoTotal 25 and LucroTotal 15.
                If IsDBNull(reader1.Item(0)) = True Then
                    SomaReceitaProdutosDaCategoria += 0
                Else
                    SomaReceitaProdutosDaCategoria += reader1.Item(0)
                End If
                If IsDBNull(reader1.Item(1)) = True Then
                    SomaCMVProdudosDaCategoria += 0
                Else
                    SomaCMVProdudosDaCategoria += reader1.Item(1)
                End If
                If IsDBNull(reader1.Item(2)) = True Then
                    SomaImpostoProdutosDaCategoria += 0
                Else
                    SomaImpostoProdutosDaCategoria += reader1.Item(2)
                End If
                If IsDBNull(reader1.Item(3)) = True Then
                    SomaQtdProdutosDaCategoria += 0
                Else
                    SomaQtdProdutosDaCategoria += reader1.Item(3)
                End If
                reader1.Close()

            End While
            ' Closed before the next category so that category's product command can run on the
            ' same connection.
            readerSumario.Close()
            obj.ImpostoDeConsumo = SomaImpostoProdutosDaCategoria
            obj.CustoTotal = SomaCMVProdudosDaCategoria
            ' CInt rounds to the nearest whole number with ties going to even, so a total of 2.5
            ' becomes 2 and 3.5 becomes 4.
            obj.QuantidadeVendida = CInt(SomaQtdProdutosDaCategoria)
            obj.ReceitaSemIVA = SomaReceitaProdutosDaCategoria

            obj.ReceitaComIVA = obj.ReceitaSemIVA + obj.ImpostoDeConsumo
            obj.LucroTotal = obj.ReceitaSemIVA - obj.CustoTotal

            '_______________________________________________________________________________________
            '_______________________________________________________________________________________
            obj.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            obj.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            obj.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            obj.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede

            Dim NIF As String = "NIF: " & obj.NIF & vbNewLine
            Dim ENDERECO As String = "ENDEREÇO: " & obj.ENDERECO & vbNewLine
            Dim EMAIL As String = "EMAIL: " & obj.EMAIL & vbNewLine
            Dim TELEFONE As String = "TELEFONE: " & obj.TELEFONE

            obj.DadosDaEmpresaParaCabecalho = NIF & ENDERECO & EMAIL & TELEFONE
            '____________________
            obj.NomeDoAssinante = NomeDoAssinante
            obj.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            obj.NomeDeUsuario = EU2.USER_NAME

            obj.NOME_DO_RESPONSAVEL = EU2.NOME_COMPLETO
            obj.Nome_Funcionario_Atendente = obj.NOME_DO_RESPONSAVEL

            obj.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            obj.TITULO_DO_RELATORIO = "CLASSIFICAÇÃO DO LUCRO POR CATEGORIA/GRUPO DE PRODUTOS"
            Dim Dia As String
            Dim Mes As String
            Dia = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Mes = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' The signature date is built from Now on each pass, in the same form as in the other
            ' two lists.
            obj.DATA_ASSINATURA = UCase(NAVEGANDO.NÓS_SOMOS.City) + ", AOS " + Dia + " DE " + Mes + " DE " + CStr(Now.Year)
            obj.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            obj.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            '___________________________________________________________
            '___________________________________________________________
            LISTA.Add(obj)
        End While
        cnn.Close()


        ' Rows follow the order of the category reader. An empty or fully excluded category table
        ' returns an empty list.
        Return LISTA
    End Function
End Class
