' Builds the row list for a daily stock-entry report: each distinct product code recorded in
' tb03LoteProdutos on a given date becomes one ProdutosEntradosHojeRELATORIO row holding
' quantities, prices, their formatted text, colour names and the report's header and footer data.
' LISTAR_PRODUTOS1 opens one OleDb connection and reads the codes. For each code it looks up the
' product record and that day's entry totals before filling the row. Company details, the signer
' and the printing user are copied into every row, so the report can read them from any row. The
' reader and connection are closed in a Finally block even if building a row throws.
Imports Microsoft.Reporting.WinForms
Imports Torvalor

''' <summary>
''' Each instance is one report row; the report reads the ...Texto and Cor... string properties,
''' while the numeric twins keep the raw values they were formatted from.
''' </summary>
Public Class ProdutosEntradosHojeRELATORIO

    Public Property NumeroOrdem As String
    Public Property CodigoProduto As String
    Public Property CodigoProdutoManual As String
    Public Property NomeDoProduto As String
    Public Property NomeDoVendedor As String
    Public Property CorDaEntrada As String
    Public Property CorDoEstoque As String
    Public Property EstadoDoProduto As String
    Public Property PeriodoDoRelatorio As String
    Public Property QuantidadeEntrante As Integer
    Public Property QuantidadeEntranteTexto As String

    Public Property QuantidadeVendida As Integer
    Public Property QuantidadeVendidaTexto As String
    Public Property QuantidadeAntiga As Integer
    Public Property QuantidadeAntigaTexto As String
    Public Property QuantidadeNova As Integer
    Public Property QuantidadeNovaTexto As String

    Public Property ReceitaBrutaTotal As Double
    Public Property ReceitaBrutaTexto As String
    Public Property ReceitaBruta As Double
    Public Property ReceitaBrutaTotalTexto As String


    Public Property CustoDaMercadoria As Double
    Public Property CustoDaMercadoriaTexto As String
    Public Property LucroTotal As Double

    Public Property LucroTotalTexto As String
    Public Property DecontoTotal As Double
    Public Property DecontoTotalTexto As String
    Public Property IvaTotal As Double
    Public Property IvaTotalTexto As String

    Public Property ApelidoDaMoeda As String


    Public Property PrecoDeCompra As Double
    Public Property PrecoDeCompraTexto As String
    Public Property EstoqueExistente As String


    Public Property GlobalCMmvTexto As String
    Public Property GlobalRecitaBrutatexto As String
    Public Property GlobalIvaTexto As String
    Public Property GlobalLucroTexto As String


    Public Property NifdaEmpresa As String
    Public Property EnderecoEmpresa As String
    Public Property TelefoneEmpresa As String
    Public Property EmailEmpresa As String


    Public Property CabecalhoDoRelatorio As String
    Public Property NomeDoSenhorUtilizador As String
    Public Property NomeDoGerente As String
    Public Property NomeDeUsuario As String
    Public Property NomeEmpresa As String
    Public Property NomeDoUtilizador As String
    Public Property TituloDoRelatorio As String
    Public Property AssinaturaDoResponsavel As String
    Public Property DataAssinatura As String
    Public Property FotoDados As String
    Public Property RodapePublicidadeJALNEVAN As String


    Function LISTAR_PRODUTOS1(Data50 As Date, Username80 As String, OMundoEhColorido50 As Boolean) As Generic.List(Of ProdutosEntradosHojeRELATORIO)


        ' The signature is fetched once with the key "GST" and reused for every row, so a lookup
        ' failure here throws before any connection is opened.
        Dim Assinante As String = Torvalor.UniversalForms.ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "GST")
        Dim ApelidoDaMoeda As String = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda


        Dim Condicao As String
        Dim Comando_sql As String

        Dim QueryDate As String

        Dim IndexDeReparaoDeProdutos As String = ""

        Dim leitor As OleDb.OleDbDataReader
        Dim SQLCOMANDO As OleDb.OleDbCommand
        Dim connection As OleDb.OleDbConnection


        '###BEGIN###

        connection = New OleDb.OleDbConnection
        SQLCOMANDO = New OleDb.OleDbCommand

        connection.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao

        connection.Open()


        ' The "?" is a positional OleDb placeholder: it is filled by the single parameter added
        ' below, whatever name that parameter carries.
        QueryDate = " WHERE DataRegistoDiario = ?"


        Condicao = QueryDate & IndexDeReparaoDeProdutos


        ' DISTINCT gives one row per product even when it had several lots recorded that day.
        Comando_sql = "SELECT DISTINCT CodigoProduto FROM tb03LoteProdutos" & Condicao & ""



        SQLCOMANDO.CommandText = Comando_sql
        SQLCOMANDO.CommandType = CommandType.Text
        ' Binding the date as an OleDb Date parameter keeps it out of the SQL text, so no date
        ' formatting is involved.
        SQLCOMANDO.Parameters.Add("@DataRegistoDiario", OleDb.OleDbType.Date).Value = Data50
        SQLCOMANDO.Connection = connection
        leitor = SQLCOMANDO.ExecuteReader

        Dim GlobalNovoEstoque As Double = 0
        Dim GlobalReceitaBruta As Double = 0
        Dim GlobalCMmv As Double = 0
        Dim GlobalIva As Double = 0
        Dim GlobalLucro As Double = 0
        '"Num", "Produto", "Antigo", "Entrante", "Novo","CMmv"

        Dim LISTA As List(Of ProdutosEntradosHojeRELATORIO)
        LISTA = New List(Of ProdutosEntradosHojeRELATORIO)

        Dim i As Integer = 0

        Try
        ' NumeroOrdem is incremented on the instance this method runs on, not on the new row, and
        ' is never reset here; a second call on the same instance keeps counting from where the
        ' first ended.
        Do While leitor.Read

            '"Num", "Produto", "Antigo", "Entrante", "Novo","Preco"
            NumeroOrdem += 1

            Dim Ligacao As New ProdutosEntradosHojeRELATORIO()

            ' The running counter becomes this row's order number, passed to the helper with a
            ' length of 3.
            Ligacao.NumeroOrdem = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroOrdem, 3)
            Ligacao.CodigoProduto = leitor.GetString(0)

            Dim PRODUTOESCOLHIDO As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
            Dim PRODUTO As New Lanrobex.Produto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            ' The Produto built on the line above is replaced by this lookup's result; its
            ' Designacao and STOCK feed the row below.
            PRODUTOESCOLHIDO = PRODUTO.BUSCAR_UM_PRODUTO_POR_CODIGO_PRODUTO(Ligacao.CodigoProduto, False)
            Dim LOTE As New Lanrobex.LoteEntranteParaResumoDiario(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            Dim EstoqueAntigo As Integer = 3
            Ligacao.QuantidadeAntiga = EstoqueAntigo
            Ligacao.QuantidadeAntigaTexto = COLOCAR_NO_FORMATO_CLIENTE(Ligacao.QuantidadeAntiga, True, "UN", 4)
            ' ProdutosEntrantesHojeCalcula supplies the quantity that entered on Data50 and its
            ' average cost price for this product.
            Dim ENTRADAS_ESTOQUE As New ProdutosEntrantesHojeCalcula(Ligacao.CodigoProduto, Data50)
            Ligacao.NomeDoProduto = PRODUTOESCOLHIDO.Designacao

            Ligacao.QuantidadeEntrante = ENTRADAS_ESTOQUE.QuantidadeEntrante
            Ligacao.QuantidadeEntranteTexto = COLOCAR_NO_FORMATO_CLIENTE(Ligacao.QuantidadeEntrante, True, "UN", 4)

            Ligacao.PrecoDeCompra = ENTRADAS_ESTOQUE.PrecoDeCustoMedio
            Ligacao.PrecoDeCompraTexto = COLOCAR_NO_FORMATO_CLIENTE(Ligacao.PrecoDeCompra, False, "AOA", 4)

            ' The new quantity is the product's current STOCK as read now, not a sum computed from
            ' the other quantities.
            Ligacao.QuantidadeNova = PRODUTOESCOLHIDO.STOCK
            Ligacao.QuantidadeNovaTexto = COLOCAR_NO_FORMATO_CLIENTE(Ligacao.QuantidadeNova, True, "UN", 4)

            ' Example in colour mode: STOCK 5 gives a Blue stock colour, STOCK 0 or a negative
            ' value gives Red, and the entry is always Green; without colour every field is Black.
            If OMundoEhColorido50 = True Then

                Ligacao.CorDaEntrada = "Green"
                If Ligacao.QuantidadeNova > 0 Then
                    Ligacao.CorDoEstoque = "Blue"
                Else
                    Ligacao.CorDoEstoque = "Red"
                End If

            Else

                Ligacao.CorDaEntrada = "Black"
                Ligacao.CorDoEstoque = "Black"

            End If

            ' The Date is converted to a string for display.
            Ligacao.PeriodoDoRelatorio = Data50
            Dim Titulo As String = "RESUMO DIÁRIO DE ENTRADA DE PRODUTOS EM ESTOQUE"

            Ligacao.NifdaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            Ligacao.EmailEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            Ligacao.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            Ligacao.EnderecoEmpresa = NAVEGANDO.NÓS_SOMOS.Sede


            ' Only the first three header lines end in a newline, so the header has no trailing
            ' blank line.
            Dim Linhaa As String = "NIF: " & Ligacao.NifdaEmpresa & vbNewLine
            Dim Linha1 As String = "ENDEREÇO: " & Ligacao.EnderecoEmpresa & vbNewLine
            Dim Linha2 As String = "EMAIL: " & Ligacao.EmailEmpresa & vbNewLine
            Dim Linha3 As String = "TELEFONE: " & Ligacao.TelefoneEmpresa
            Ligacao.CabecalhoDoRelatorio = LinhaA & Linha1 & Linha2 & Linha3


            Ligacao.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            Ligacao.NomeDeUsuario = EU2.USER_NAME


            Ligacao.AssinaturaDoResponsavel = Assinante


            Dim NOMEDODEUSUARIO As String = "TODOS FUNCIONÁRIOS"
            If UCase(Username80) <> "TODOS" Then
                Try
                    NOMEDODEUSUARIO = UCase(Torvalor.UniversalForms.Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Username80))
                Catch ex As Exception
                    NOMEDODEUSUARIO = "-----"
                End Try
            End If
            ' The name, upper-cased, is passed to Abreviar with 24.
            Ligacao.NomeDoVendedor = Abreviar(NOMEDODEUSUARIO, 24) 'NOME COMPLETO DO VENDEDOR
            '========================================================================


            Ligacao.NomeDoUtilizador = Ligacao.AssinaturaDoResponsavel
            Ligacao.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            Ligacao.TituloDoRelatorio = Titulo
            ' The signature date uses today's clock, not Data50, so a report for a past day is
            ' dated on the day it is printed.
            Dim DIA As String = Lanrobex.ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim MES As String = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' Builds text such as the province, then ", AOS ", the day padded to 2, " DE ", the
            ' month name from its number, " DE " and the year.
            Ligacao.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & DIA & " DE " & MES & " DE " & Now.Year

            Ligacao.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            ' The logo is expected as Logo.png inside the company photo folder, joined with a
            ' forward slash.
            Ligacao.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            LISTA.Add(Ligacao)
        Loop
        Finally
            ' Runs even when a lookup inside the loop throws, so the reader is closed before its
            ' connection.
            leitor.Close()
            connection.Close()
        End Try


        '###ACABAMENTO###

        connection.Close()

        ' An empty list is returned when no lots were recorded on Data50.
        Return LISTA
    End Function
End Class
