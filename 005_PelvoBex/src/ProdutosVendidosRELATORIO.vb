' Builds the rows of a sold-products report, where the class serves as both the row type and the
' method that fills it. LISTAR_PRODUTOS1 reads every product from tb03Produtos. For each product
' it creates a ProdutosVendidos2 for the given date range and username, and copies that object's
' sales, cost, profit, discount and tax figures into a new row. Each row also carries running
' totals plus the same company header, signature, seller and date data. The row is added to the
' returned list unless unsold products are being hidden.
Imports PelvoBex.BaseDados
Imports PelvoBex.VARIAVEIS_DE_CONEXAO
Imports PelvoBex.NAVEGANDO
Imports System.Data.OleDb
Imports Torvalor
Imports Torvalor.Converter
Imports Torvalor.Textos
Imports Torvalor.Soldevan

Public Class ProdutosVendidosRELATORIO

    Public Function LISTAR_PRODUTOS1(ByVal DataInicio50 As Date, DataFim50 As Date, ByVal Username80 As String, ByVal OMundoEhColorido50 As Boolean, ByVal OcultarNaoVendidos0 As Boolean) As List(Of ProdutosVendidosRELATORIO)

        ' The signature is fetched once with the key "GST" before any query runs, and the same
        ' text is copied into every row.
        Dim AssinaturaDoCHEFE As String = UniversalForms.ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(dalbenia.String_de_Conexao, "GST")
        Dim Ordenar_Por As String = "" 'Como é que vou querer ordenar os resultados do Relatório? "Pelo Preço ou Pelo Nome do Produto
        Dim Ordenar_Como As String = "" 'Como é que vou querer ordenar os resultados do Relatório? Ascendente ou Descendente?
        ' This currency label is fetched once and passed to every monetary format call, while
        ' quantities are formatted with "UN" instead.
        Dim ApelidoDaMoedaLocal As String = NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda
        Dim NomeDaColunaDaPesquisa As String = ""
        '1.
        If UCase(Ordenar_Por) = "PREÇO" Then
            NomeDaColunaDaPesquisa = "PrecoDeVenda"
        ElseIf UCase(Ordenar_Por) = "NOME DO PRODUTO" Then
            NomeDaColunaDaPesquisa = "Designacao"
        Else
            NomeDaColunaDaPesquisa = "Designacao"
        End If
        '2.
        Dim O_Texto_Como_Ordenar As String = ""
        If UCase(Ordenar_Como) = "ASCENDENTE" Then
            O_Texto_Como_Ordenar = "Asc"
        ElseIf UCase(Ordenar_Como) = "DESCENDENTE" Then
            O_Texto_Como_Ordenar = "Desc"
        Else
            O_Texto_Como_Ordenar = "Asc"
        End If
        ' Both sort strings start empty, so each selection above ends in its Else branch, and
        ' these two assignments set the result anyway: the query always ends with " ORDER BY
        ' Designacao ASC".
        O_Texto_Como_Ordenar = "ASC"
        NomeDaColunaDaPesquisa = "Designacao"
        'Agora formamos a string que iremos acrescenatrar na pesquisa. Eis o poder do SQL Marca ó
        Dim StringDeOrdenamento As String = " ORDER BY " + NomeDaColunaDaPesquisa + " " + O_Texto_Como_Ordenar
        'Agora, preparemos a conexão e o comando a ser enviado ao Banco de Dados
        Using Conexão As New OleDbConnection
        Dim Comando As New OleDbCommand
        'Vamos dizer a conexão onde?
        Conexão.ConnectionString = dalbenia.String_de_Conexao
        Conexão.Open()
        'Agora vamos formar o que vamos escrever no Comando. Eis a Tabela 03 - Produtos
        'Comand Text
        Dim ParteUm As String = "CodigoProduto, Designacao, PrecoDeVenda,"
        Dim ParteDois As String = "PrecoFixoDeCompra,"
        Dim ParteTres As String = "EstoqueActual"
        Dim ParteQuatro As String = ""
        Dim OrigemDeDadosDASPesquisas = ParteUm + ParteDois + ParteTres + ParteQuatro
        Dim ParteCinco As String = ""
        Dim ParteSeis As String = StringDeOrdenamento
        Dim Criterio As String = ParteCinco + ParteSeis
        ' The result is "SELECT <columns> FROM tb03Produtos ORDER BY Designacao ASC". There is no
        ' WHERE clause, so every product is read, including ones with no sales.
        Dim TextoSQL As String = "SELECT " + OrigemDeDadosDASPesquisas + " FROM tb03Produtos" + Criterio + ""
        'Dizemos o texto que contem o comando que se deve enviar ao Banco de Dados
        Comando.CommandText = TextoSQL
        'Dizemos o tipo de comando que vamos utilizar
        Comando.CommandType = CommandType.Text
        'Dizemos onde se deve enviar o comando
        Comando.Connection = Conexão
        'Agora vamos enviar o comando para o Banco de Dados
        Dim ListaDeProdutos As New List(Of ProdutosVendidosRELATORIO)
        ' The reader is disposed before the connection is closed, and the Return sits inside the
        ' outer Using, so the connection is also disposed on the way out.
        Using Leitor As OleDb.OleDbDataReader = Comando.ExecuteReader
        'Enquanto Temos coisas para ler....
        Dim TOTAL_VALOR_UNITÁRIO_DE_COMPRA As Double = 0
        ' These accumulators live across the whole loop and are added to for every row read,
        ' including rows later dropped by OcultarNaoVendidos0.
        Dim TOTAL_RECEITA_BRUTA As Double = 0
        Dim TOTAL_IVA As Double = 0
        Dim TOTAL_LUCRO As Double = 0
        Dim TOTAL_Decontos As Double = 0
        Dim NumeroDeOrdem As Integer = 0
        While Leitor.Read
            ' The count is local to this call and only grows for rows that are kept in the list.
            Dim Produto As New ProdutosVendidosRELATORIO
            ' The number is formatted to length 3 before the row is known to be kept. Because the
            ' counter only advances on kept rows, a hidden row does not use up a number: if the
            ' second product is hidden, the third product read becomes "002".
            Produto.NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroDeOrdem + 1, 3)
            ' GetString and GetDouble require those exact column types and throw on DBNull. Items
            ' 3 and 4 are converted implicitly into the Double and String properties.
            Produto.CodigoProduto = Leitor.GetString(0)
            Produto.NomeDoProduto = Leitor.GetString(1)
            Produto.PrecoDeVenda = Leitor.GetDouble(2)
            Produto.PrecoDeCompra = Leitor.Item(3)
            Produto.EstoqueExistente = Leitor.Item(4)
            Produto.EstadoDoProduto = ""
            ' EstadoDoProduto was just set to "", so this chain always gives "Black", and the
            ' check below also forces "Black" when colour is off.
            If UCase(Produto.EstadoDoProduto) = "NULO" Or UCase(Produto.EstadoDoProduto) = "EXCESSO" Then
                Produto.CorDoEstado = "Red"
            ElseIf UCase(Produto.EstadoDoProduto) = "BAIXO" Or UCase(Produto.EstadoDoProduto) = "MUITO BAIXO" Then
                Produto.CorDoEstado = "Orange"
            ElseIf UCase(Produto.EstadoDoProduto) = "REGULAR" Or UCase(Produto.EstadoDoProduto) = "NORMAL" Then
                Produto.CorDoEstado = "Blue"
            Else
                Produto.CorDoEstado = "Black"
            End If
            If OMundoEhColorido50 = False Then
                Produto.CorDoEstado = "Black"
            End If
            Produto.PrecoDeCompraTexto = COLOCAR_NO_FORMATO_CLIENTE(Produto.PrecoDeCompra, False, ApelidoDaMoedaLocal, 4)
            Produto.PrecoDeVendaTexto = COLOCAR_NO_FORMATO_CLIENTE(Produto.PrecoDeVenda, False, ApelidoDaMoedaLocal, 4)
            'Agora temos que calcular a quatidade de unidades vendidas por este Produto
            Dim ProdutoVendido2 As New ProdutosVendidos2(Produto.CodigoProduto, DataInicio50, DataFim50, Username80)
            ' Each row gets its own ProdutosVendidos2, built from the product code, the two dates
            ' and the username, and all sales figures for the row come from it.
            Produto.QuantidadeVendida = ProdutoVendido2.QuantidadeVendida
            Produto.QuantidadeNova = Produto.EstoqueExistente
            ' The earlier stock is rebuilt as current stock plus units sold in the period. For
            ' example, 7 in stock and 3 sold gives 10. EstoqueExistente is a String, so a
            ' non-numeric value fails its implicit conversion to Integer here.
            Produto.QuantidadeAntiga = Produto.QuantidadeNova + Produto.QuantidadeVendida
            Produto.QuantidadeVendidaTexto = COLOCAR_NO_FORMATO_CLIENTE(Produto.QuantidadeVendida, True, "UN", 4)
            Produto.QuantidadeAntigaTexto = COLOCAR_NO_FORMATO_CLIENTE(Produto.QuantidadeAntiga, True, "UN", 4)
            Produto.QuantidadeNovaTexto = COLOCAR_NO_FORMATO_CLIENTE(Produto.QuantidadeNova, True, "UN", 4)
            'Admitimos que aquilo que foi vendido foi a pronta pronta, ou seja, o valor bruto com decontos, iva e a maralha toda de Ngola
            Produto.ReceitaBruta = ProdutoVendido2.PrecoUnitarioDeCompra
            ' The unit field ReceitaBruta is taken from the PrecoUnitarioDeCompra member, while
            ' ReceitaBrutaTotal takes the sum from ReceitaBruta.
            Produto.ReceitaBrutaTotal = ProdutoVendido2.ReceitaBruta
            Produto.ReceitaBrutaTexto = COLOCAR_NO_FORMATO_CLIENTE(Produto.ReceitaBruta, False, ApelidoDaMoedaLocal, 4)
            Produto.ReceitaBrutaTotalTexto = COLOCAR_NO_FORMATO_CLIENTE(Produto.ReceitaBrutaTotal, False, ApelidoDaMoedaLocal, 4)
            Produto.CustoDaMercadoria = ProdutoVendido2.ValorCMV
            Produto.CustoDaMercadoriaTexto = COLOCAR_NO_FORMATO_CLIENTE(Produto.CustoDaMercadoria, False, ApelidoDaMoedaLocal, 4)
            Produto.LucroTotal = ProdutoVendido2.ValorLucro
            Produto.LucroTotalTexto = COLOCAR_NO_FORMATO_CLIENTE(Produto.LucroTotal, False, ApelidoDaMoedaLocal, 4)
            Produto.DecontoTotal = ProdutoVendido2.ValorDesconto
            Produto.DecontoTotalTexto = COLOCAR_NO_FORMATO_CLIENTE(Produto.DecontoTotal, False, ApelidoDaMoedaLocal, 4)
            Produto.IvaTotal = ProdutoVendido2.ImpostoDeConsumo
            Produto.IvaTotalTexto = COLOCAR_NO_FORMATO_CLIENTE(Produto.IvaTotal, False, ApelidoDaMoedaLocal, 4)
            ' The totals add this row's values before the global texts are built. Each row's
            ' Global*Texto therefore holds the total up to and including itself: CMV values of 10
            ' and 5 give texts from 10 on the first row and 15 on the second.
            TOTAL_VALOR_UNITÁRIO_DE_COMPRA += Produto.CustoDaMercadoria
            TOTAL_RECEITA_BRUTA += Produto.ReceitaBrutaTotal
            TOTAL_IVA += Produto.IvaTotal
            TOTAL_LUCRO += Produto.LucroTotal
            '*************************************************
            'Aqui que entra o poder das bizarrias
            Dim Global_CMV As Double = DEFINIR_PRECISAO_DECIMAL(TOTAL_VALOR_UNITÁRIO_DE_COMPRA, 2)
            Dim Global_ReceitaBruta As Double = DEFINIR_PRECISAO_DECIMAL(TOTAL_RECEITA_BRUTA, 2)
            Dim Global_Iva As Double = DEFINIR_PRECISAO_DECIMAL(TOTAL_IVA, 2)
            Dim Global_Lucro As Double = DEFINIR_PRECISAO_DECIMAL(TOTAL_LUCRO, 2)
            Produto.GlobalCMmvTexto = COLOCAR_NO_FORMATO_CLIENTE(Global_CMV, False, ApelidoDaMoedaLocal, 4)
            Produto.GlobalRecitaBrutatexto = COLOCAR_NO_FORMATO_CLIENTE(Global_ReceitaBruta, False, ApelidoDaMoedaLocal, 4)
            Produto.GlobalIvaTexto = COLOCAR_NO_FORMATO_CLIENTE(Global_Iva, False, ApelidoDaMoedaLocal, 4)
            Produto.GlobalLucroTexto = COLOCAR_NO_FORMATO_CLIENTE(Global_Lucro, False, ApelidoDaMoedaLocal, 4)
            'Agora vamos ver se o Período é apenas de um dia ou vários dias
            If DataInicio50 = DataFim50 Then
                ' The Date values are compared in full, time included. Only identical values give
                ' a single date; otherwise both dates are joined with " - ".
                Produto.PeriodoDoRelatorio = DataInicio50
            Else
                Produto.PeriodoDoRelatorio = DataInicio50 + " - " + DataFim50
            End If
            Dim TituloDoRelatorio As String = "LISTAGEM DE PRODUTOS VENDIDOS"
            ' The company data and the four-line header are rebuilt identically on every row, so
            ' any single row can supply the report heading.
            Produto.NifdaEmpresa = NÓS_SOMOS.Contribuinte
            Produto.EmailEmpresa = NÓS_SOMOS.Email
            Produto.TelefoneEmpresa = NÓS_SOMOS.Telefones
            Produto.EnderecoEmpresa = NÓS_SOMOS.Sede
            Dim Linha01 As String = "NIF: " + Produto.NifdaEmpresa + vbNewLine
            Dim Linha02 As String = "ENDEREÇO: " + Produto.EnderecoEmpresa + vbNewLine
            Dim Linha03 As String = "EMAIL: " + Produto.EmailEmpresa + vbNewLine
            Dim Linha04 As String = "TELEFONE: " + Produto.TelefoneEmpresa
            Produto.CabecalhoDoRelatorio = Linha01 + Linha02 + Linha03 + Linha04
            Produto.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            Produto.NomeDeUsuario = EU2.USER_NAME
            Produto.AssinaturaDoResponsavel = AssinaturaDoCHEFE
            Dim NomeDoVendedor As String = "Todos Funcionários"
            If UCase(Username80) <> "TODOS" Then
                NomeDoVendedor = UniversalForms.Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(dalbenia.String_de_Conexao, Username80)
            End If
            Produto.NomeDoVendedor = Abreviar(NomeDoVendedor, 24)
            ' NomeDoUtilizador receives the signature text, not the user's name.
            Produto.NomeDoUtilizador = Produto.AssinaturaDoResponsavel
            Produto.NomeEmpresa = UCase(NÓS_SOMOS.Designacao)
            Produto.TituloDoRelatorio = TituloDoRelatorio
            Dim Dia As String = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim Mes As String = BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' The date is built from Now on each row. A city of Luanda on the 5th would give
            ' "LUANDA, AOS 05 DE <month name> DE <year>", where the month name comes from
            ' BUSCAR_NOME_APARTIR_DO_NUMERO.
            Produto.DataAssinatura = UCase(NÓS_SOMOS.City) + ", AOS " + Dia + " DE " + Mes + " DE " & Now.Year
            Produto.RodapePublicidadeJALNEVAN = NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            Produto.FotoDados = dalbenia.Pasta_de_Fotos_da_Empresa + "/Logo.png"
            ' A row is kept when it sold at least one unit, or when hiding is off. Only then does
            ' the order counter advance.
            If Produto.QuantidadeVendida > 0 Or OcultarNaoVendidos0 = False Then
                NumeroDeOrdem = NumeroDeOrdem + 1
                ListaDeProdutos.Add(Produto)
            End If
        End While
        End Using
        ' The connection is closed explicitly here. The enclosing Using would dispose it in any
        ' case when the method returns.
        Conexão.Close()
        'retornamos a lista completa
        Return ListaDeProdutos
        End Using
    End Function
    'PROPRIEDADES
    Public Property NumeroOrdem As String
    Public Property CodigoProduto As String
    Public Property CodigoProdutoManual As String
    Public Property NomeDoProduto As String
    Public Property NomeDoVendedor As String
    Public Property CorDoProduto As String
    Public Property CorDoEstado As String
    Public Property EstadoDoProduto As String
    Public Property PeriodoDoRelatorio As String
    ''' <summary>
    ''' This is the unit count taken from ProdutosVendidos2 for the chosen period and seller. It
    ''' decides whether the row is kept when unsold products are hidden.
    ''' </summary>
    Public Property QuantidadeVendida As Integer
    Public Property QuantidadeVendidaTexto As String
    Public Property QuantidadeAntiga As Integer
    Public Property QuantidadeAntigaTexto As String
    Public Property QuantidadeNova As Integer
    Public Property QuantidadeNovaTexto As String
    ''' <summary>
    ''' This holds the summed revenue. ReceitaBruta below holds the per-unit value taken from
    ''' PrecoUnitarioDeCompra.
    ''' </summary>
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
    Public Property PrecoDeVenda As Double
    Public Property PrecoDeVendaTexto As String
    ''' <summary>
    ''' This is kept as the raw stock value read from column 4, and converted to Integer when copied
    ''' into QuantidadeNova.
    ''' </summary>
    Public Property EstoqueExistente As String
    ''' <summary>
    ''' Each of these four texts is cumulative up to its own row, not a per-product value.
    ''' </summary>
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


End Class
