' Builds the rows of a report of ordered products. One SQL query sums the ordered quantity per
' product code, optionally limited to one seller's username. Each result row is then filled in
' with product details looked up by code, a colour comparing stock to the ordered total, and
' company, header and signature data repeated on every row. The reader and connection are closed
' in the Finally block.
Imports Lanrobex.Produto


Public Class ProdEncosRELATORIO1
    Public Property CodigoProduto As String
    Public Property NomeDoProduto As String
    Public Property QtdNecessaria As Integer
    Public Property QtdEmEstoque As Integer
    Public Property PrecoDeVenda As Double
    Public Property CordoNome As String
    Public Property NomeDeUsuario As String
    Public Property NomeDoVendedor As String
    Public Property NumeroDeOrdem As String
    Public Property DadosDocabecalho As String
    Public Property DataDeHoje As String
    Public Property Username As String
    Public Property NomeDaEmpresa As String
    Public Property NomeDoOperador As String
    Public Property TituloDoRelatorio As String
    Public Property NomeDoResponsavel As String
    Public Property DataAssinatura As String
    Public Property FotoDados As String
    Public Property NIF As String
    Public Property ENDERECO As String
    Public Property TELEFONE As String
    Public Property NomeDoAssinante As String
    Public Property EMAIL As String
    Public Property RodapePublicidadeJALNEVAN As String
    Public Shared Function listar(Username50 As String, ElMundoEhColorido50 As Boolean) As List(Of ProdEncosRELATORIO1)
        Dim Nome_Completo_do_Vendedor As String = "Todos Funcionários"

        If UCase(Username50) <> "TODOS" Then
            Nome_Completo_do_Vendedor = Torvalor.UniversalForms.Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Username50)
        End If

        Dim Controlador_de_Produtos As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim cn As New OleDb.OleDbConnection
        Dim cmd As New OleDb.OleDbCommand
        Dim SQL As String

        cn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        cn.Open()

        Dim Campos As String = "D.CodigoProduto, sum(D.Quantidade)"
        Dim Codicao As String = ""

        Dim condicaoUsername As String = ""

        If UCase(Username50) <> "TODOS" Then
            ' OleDb binds "?" placeholders by position and ignores the parameter name. This is the
            ' only parameter, so it matches the single placeholder.
            condicaoUsername = " AND E.Username = ?"
            cmd.Parameters.AddWithValue("@Username", Username50)
        End If

        Dim CamposeSegmento As String = Campos & Codicao

        ' The joins are written in the WHERE clause. Detail rows whose product code has no
        ' tb03Produtos match are therefore left out of the sums.
        Dim CONDICAO_SQL As String = " WHERE E.CodigoVenda = D.CodigoVenda AND D.CodigoProduto = P.CodigoProduto" & condicaoUsername

        Dim TABELAS As String = "tb03Encomendas AS E, tb03DetalheEncomendas as D, tb03Produtos as P"


        ' Codicao is empty, so the text is "SELECT D.CodigoProduto, sum(D.Quantidade) FROM
        ' tb03Encomendas AS E, ... WHERE ... GROUP BY D.CodigoProduto". The query returns one row
        ' per product code.
        SQL = "SELECT " & CamposeSegmento & " FROM " & TABELAS & "" & CONDICAO_SQL & " GROUP BY D.CodigoProduto"

        cmd.CommandText = SQL
        cmd.CommandType = CommandType.Text
        cmd.Connection = cn

        Dim rd As OleDb.OleDbDataReader = cmd.ExecuteReader
        Dim ResultadoDefinitivo As List(Of ProdEncosRELATORIO1) = New List(Of ProdEncosRELATORIO1)
        Try

        Dim Contador As Integer = 0
        While rd.Read
            ' Contador numbers the rows from 1 in reader order and is passed with length 2 to form
            ' NumeroDeOrdem.
            Contador += 1
            Dim Linha As New ProdEncosRELATORIO1

            Dim CodigoDeProduto As String = rd.Item(0)
            ' Item(1) is the summed ordered quantity. quantidade_Stock_Restante stays 0, so
            ' QtdNecessaria equals that sum.
            Dim Quantidade_em_Stock = rd.Item(1)
            Dim quantidade_Stock_Restante As Integer = 0

            Dim mProduto As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            ' The instance created on the previous line is replaced by the object this lookup
            ' returns.
            mProduto = Controlador_de_Produtos.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(CodigoDeProduto, NAVEGANDO.NÓS_GOSTAMOS.DE_FACTURAS.PRODUTO_usar_limite_maximo)
            Linha.NumeroDeOrdem = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 2)
            Linha.CodigoProduto = CodigoDeProduto
            Linha.NomeDoProduto = mProduto.Designacao
            Linha.QtdNecessaria = Quantidade_em_Stock - quantidade_Stock_Restante
            Linha.QtdEmEstoque = mProduto.STOCK
            Linha.PrecoDeVenda = mProduto.Preco_de_Venda_Com_Desconto_Com_Imposto()


            ' With colouring on, a row is Blue when stock covers the need and Red otherwise. For
            ' example, stock 10 against 8 needed gives Blue, and stock 5 against 8 gives Red.
            If ElMundoEhColorido50 Then
                If Linha.QtdEmEstoque >= Linha.QtdNecessaria And ElMundoEhColorido50 = True Then
                    Linha.CordoNome = "Blue"
                Else
                    Linha.CordoNome = "Red"
                End If
            Else
                Linha.CordoNome = "Black"
            End If

            ' The footer, header, company and signer fields below hold the same values for every
            ' row. They are fetched again on each pass, including two database lookups per row.
            Linha.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE

            Linha.NomeDoOperador = Torvalor.UniversalForms.Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, EU2.USER_NAME)
            Linha.NomeDoAssinante = Torvalor.UniversalForms.ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "DCO")
            Linha.NomeDaEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            Linha.TituloDoRelatorio = "LISTAGEM DE PRODUTOS ENCOMENDADOS"
            Linha.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            Linha.NomeDoVendedor = Nome_Completo_do_Vendedor
            Linha.NIF = NAVEGANDO.NÓS_SOMOS.Contribuinte
            Linha.EMAIL = NAVEGANDO.NÓS_SOMOS.Email
            Linha.TELEFONE = NAVEGANDO.NÓS_SOMOS.Telefones
            Linha.ENDERECO = NAVEGANDO.NÓS_SOMOS.Sede


            Dim NIF_Final As String = "NIF: " & Linha.NIF & vbCrLf
            Dim Endereco_Final As String = "ENDEREÇO: " & Linha.ENDERECO & vbCrLf
            Dim EMAIL_Final As String = "EMAIL: " & Linha.EMAIL & vbCrLf
            Dim Telefrone_Final As String = "TELEFONE: " & Linha.TELEFONE

            ' The four header lines are joined with CRLF, and the telephone line has no trailing
            ' break.
            Linha.DadosDocabecalho = NIF_Final & Endereco_Final & EMAIL_Final & Telefrone_Final

            Dim DiaDeHoje As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim NomedoMesAtual As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            ' The date line is built as the upper-cased city, then ", AOS ", the day, " DE ", the
            ' month name, " DE " and the year.
            Linha.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.City) & ", AOS " & DiaDeHoje & " DE " & NomedoMesAtual & " DE " & Now.Year

            ResultadoDefinitivo.Add(Linha)
        End While
        Finally
            ' The reader is closed before the connection. This also runs when a lookup inside the
            ' loop throws.
            rd.Close()
            cn.Close()
        End Try

        ' The list is empty when no order detail matches.
        Return ResultadoDefinitivo
    End Function
End Class
