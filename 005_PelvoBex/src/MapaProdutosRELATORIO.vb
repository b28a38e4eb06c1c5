' Builds the rows of a product stock report from table tb03Produtos. LISTAR_PRODUTOS takes the
' sort and filter choices from its caller and runs one query over OleDb. For each product read, it
' fills a new instance of this class. Each row gets its stock figures, the suggested quantities to
' restock, a status and a status colour, and prices formatted with the currency alias. Each row
' also repeats the same company header, user names, signature, date line, footer and logo path, so
' the report can bind to any row for those fields.
Imports System.Data.OleDb

Public Class MapaProdutosRELATORIO

    ''' <summary>
    ''' Holds the running counter during LISTAR_PRODUTOS on the calling instance, and the padded row
    ''' number on each returned row.
    ''' </summary>
    Property NumeroOrdem As String
    Property CodigoProduto As String
    Property CodigoProdutoManual As String
    Property NomeDoProduto As String
    ''' <summary>
    ''' Copy of the colour flag passed to LISTAR_PRODUTOS; when it is False, CorDoEstado is always
    ''' "Black".
    ''' </summary>
    Property MundoEhColorido As Boolean
    Property CorDoProduto As String
    Property CorDoEstado As String
    Property CorDoMaximo As String
    Property CorDoMinimo As String
    Property EstadoDoProduto As String
    Property DataExpiracao As DateTime
    Property DataExpiracaoTexto As String
    Property EstoqueMinimo As Integer
    Property EstoqueMaximo As Integer
    Property EstoqueExistente As Integer
    ''' <summary>
    ''' The Ideal fields hold 0 and their Texto twins hold "" when stock is already at or above half
    ''' of EstoqueMaximo, so the report shows a blank rather than zero.
    ''' </summary>
    Property EstoqueIdealMaximo As Integer
    Property EstoqueIdealMaximoTexto As String
    Property EstoqueIdealMedio As Integer
    Property EstoqueIdealMedioTexto As String
    Property QuantidadesVendidas As Integer
    Property LimitePreventivo As Double
    Property MetodoDeCusteio As String
    Property ApelidoDaMoeda As String
    Property PrecoDeCompra As Double
    Property PrecoDeCompraTexto As String
    Property PrecoDeVenda As Double
    Property PrecoDeVendaTexto As String
    Property NifdaEmpresa As String
    Property EnderecoEmpresa As String
    Property TelefoneEmpresa As String
    Property EmailEmpresa As String
    Property CabecalhoDoRelatorio As String
    Property NomeDoSenhorUtilizador As String
    Property NomeDoGerente As String
    Property NomeDeUsuario As String
    Property NomeEmpresa As String
    Property NomeDoUtilizador As String
    Property TituloDoRelatorio As String
    Property AssinaturaDoResponsavel As String
    Property DataAssinatura As String
    Property FotoDados As String
    Property RodapePublicidadeJALNEVAN As String
    ''' <summary>
    ''' Returns one row per product, excluded or not depending on SoQueroExcluidosPT50. The
    ''' connection is opened before the Try block and is closed in Finally together with the reader,
    ''' including when reading a row throws.
    ''' </summary>
    Public Function LISTAR_PRODUTOS(Ordenar_por50 As String, Ordem50 As String,
                                    Modelo_para_o_pogramador50 As String,
                                    OMundoEhColorido50 As Boolean,
                                    SoQueroExcluidosPT50 As String) As List(Of MapaProdutosRELATORIO)
        Dim UsaVistasSQL As String = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda

        Dim Campo As String = ""
        ' Any text other than "PREÇO" falls back to sorting by product name, so an empty or
        ' unknown choice still yields a valid ORDER BY.
        If UCase(Ordenar_por50) = "PREÇO" Then
            Campo = "PrecoDeVenda"
        ElseIf UCase(Ordenar_por50) = "NOME DO PRODUTO" Then
            Campo = "Designacao"
        Else
            Campo = "Designacao"
        End If

        Dim Ordem As String = ""
        ' Only "DESCENDENTE" gives Desc; anything else, including an empty string, sorts
        ' ascending.
        If UCase(Ordem50) = "ASCENDENTE" Then
            Ordem = "Asc"
        ElseIf UCase(Ordem50) = "DESCENDENTE" Then
            Ordem = "Desc"
        Else
            Ordem = "Asc"
        End If


        Dim CondicaoPT As String = " WHERE Excluido = False"
        Dim Titulo As String = "LISTAGEM DE PRODUTOS"
        ' "SIM" switches both the filter and the title to inactive products; any other value lists
        ' active ones.
        If UCase(SoQueroExcluidosPT50) = "SIM" Then
            CondicaoPT = " WHERE Excluido = True"
            Titulo = "LISTAGEM DE PRODUTOS (INACTIVOS)"
        End If


        ' Campo and Ordem can only be one of the fixed words chosen above, so caller text never
        ' reaches the SQL directly.
        Dim OrdemPT As String = " ORDER BY " & Campo & " " & Ordem
        Dim Common As OleDbConnection = New OleDbConnection
        Dim Cmd As OleDbCommand = New OleDbCommand

        Common.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Common.Open()
        Dim Dr As OleDbDataReader = Nothing
        Try

        '############ AQUI MONTMAMOS ISS#################
        Dim EMPRESA As String = "CodigoProduto, Designacao, StockMinimo, StockMaximo, PrecoDeVenda,"
        Dim PRODUTO As String = "LimitePreventivo, MetodoCusteio, PrecoFixoDeCompra,"
        Dim JALNEVAN As String = "CodigoProdutoExterno, EstoqueActual, DataExpiracao"
        Dim CADEIRAS_LIVRES As String = ""

        Dim COMANDOS_SQL As String = EMPRESA & PRODUTO & JALNEVAN & CADEIRAS_LIVRES
        Dim CondicaoDinamica As String = CondicaoPT & OrdemPT

        ' The fields are read by position below, so the order of the eleven columns here must
        ' match ordinals 0 to 10. The trailing commas in the first two pieces are what join them
        ' into one list.
        Dim SQL As String = "SELECT " & COMANDOS_SQL & " FROM tb03Produtos" & CondicaoDinamica & ""

        Cmd.CommandText = SQL
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Common

        Dr = Cmd.ExecuteReader
        Dim Custo_Real_De_Produtos_vendidos As Double = 0
        Dim Lista As New List(Of MapaProdutosRELATORIO)
        Dim I As Integer = 0

        Do While Dr.Read

            ' Adding 1 to the String property converts it to a number and back. The first row
            ' becomes 1 when the property starts as Nothing, and a second call on the same
            ' instance continues from the last number.
            NumeroOrdem += 1
            Dim SAIDA_01 As New MapaProdutosRELATORIO
            SAIDA_01.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroOrdem, 3)
            SAIDA_01.CodigoProduto = Dr.GetString(0)
            SAIDA_01.NomeDoProduto = Dr.GetString(1)
            SAIDA_01.EstoqueMinimo = Dr.GetInt32(2)
            SAIDA_01.EstoqueMaximo = Dr.GetInt32(3)
            SAIDA_01.PrecoDeVenda = Dr.GetDouble(4)
            ' The column is read as a 32-bit integer even though the property is a Double. Only
            ' column 10 is checked for DBNull; the earlier typed reads need non-null values.
            SAIDA_01.LimitePreventivo = Dr.GetInt32(5)
            SAIDA_01.MetodoDeCusteio = Dr.GetString(6)
            SAIDA_01.PrecoDeCompra = Dr.Item(7)
            SAIDA_01.CodigoProdutoManual = Dr.Item(8).ToString()
            SAIDA_01.EstoqueExistente = Dr.Item(9)
            ' When DataExpiracao is null, the date property keeps its default value and the text
            ' is blank.
            If Not IsDBNull(Dr.Item(10)) Then
                SAIDA_01.DataExpiracao = Dr.Item(10)
                SAIDA_01.DataExpiracaoTexto = CStr(SAIDA_01.DataExpiracao)
            Else
                SAIDA_01.DataExpiracaoTexto = ""
            End If
            'Ja temos o estoque minimo, maximo e existente

            SAIDA_01.EstoqueIdealMedio = 0
            ' Half of the maximum uses floating division before the result is stored as an
            ' Integer. With max 20 and stock 4, the medium suggestion is 6 and the maximum
            ' suggestion is 16. With max 25 and stock 5, 7.5 rounds to 8 and the maximum
            ' suggestion is 20.
            If SAIDA_01.EstoqueExistente < SAIDA_01.EstoqueMaximo / 2 Then
                SAIDA_01.EstoqueIdealMedio = (SAIDA_01.EstoqueMaximo / 2) - SAIDA_01.EstoqueExistente
                SAIDA_01.EstoqueIdealMedioTexto = SAIDA_01.EstoqueIdealMedio
                SAIDA_01.EstoqueIdealMaximo = SAIDA_01.EstoqueMaximo - SAIDA_01.EstoqueExistente
                SAIDA_01.EstoqueIdealMaximoTexto = SAIDA_01.EstoqueIdealMaximo
            Else
                SAIDA_01.EstoqueIdealMedio = 0
                SAIDA_01.EstoqueIdealMedioTexto = ""
                SAIDA_01.EstoqueIdealMaximo = 0
                SAIDA_01.EstoqueIdealMaximoTexto = ""
            End If
            ' The status word from the helper is compared case-insensitively. NULO and EXCESSO map
            ' to red, the two low states to orange, REGULAR and NORMAL to blue, and any other word
            ' to black.
            SAIDA_01.EstadoDoProduto = ProdutoRelatorioAjuda.DEFINIR_ESTADO_DO_PRODUTO(SAIDA_01.EstoqueMinimo, SAIDA_01.EstoqueExistente, SAIDA_01.EstoqueMaximo, SAIDA_01.LimitePreventivo)
            If UCase(SAIDA_01.EstadoDoProduto) = "NULO" Or UCase(SAIDA_01.EstadoDoProduto) = "EXCESSO" Then
                SAIDA_01.CorDoEstado = "Red"
            ElseIf UCase(SAIDA_01.EstadoDoProduto) = "BAIXO" Or UCase(SAIDA_01.EstadoDoProduto) = "MUITO BAIXO" Then
                SAIDA_01.CorDoEstado = "Orange"
            ElseIf UCase(SAIDA_01.EstadoDoProduto) = "REGULAR" Or UCase(SAIDA_01.EstadoDoProduto) = "NORMAL" Then
                SAIDA_01.CorDoEstado = "Blue"
            Else
                SAIDA_01.CorDoEstado = "Black"
            End If

            ' Turning colour off overrides whatever the status chose.
            If OMundoEhColorido50 = False Then

                SAIDA_01.CorDoEstado = "Black"
            End If
            SAIDA_01.MundoEhColorido = OMundoEhColorido50
            ' Both prices use the currency alias read once at the start of the method, held in
            ' UsaVistasSQL.
            SAIDA_01.PrecoDeCompraTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(SAIDA_01.PrecoDeCompra, False, UsaVistasSQL, 4)
            SAIDA_01.PrecoDeVendaTexto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(SAIDA_01.PrecoDeVenda, False, UsaVistasSQL, 4)
            ' The sold quantity is looked up separately for every product code while the reader is
            ' still open.
            SAIDA_01.QuantidadesVendidas = ProdutoRelatorioAjuda.QUANTAS_UNIDADES_DE_PRODUTO_JA_FORAM_VENDIDAS_CONTANDO_OS_DEVOLVIDO(SAIDA_01.CodigoProduto)
            SAIDA_01.NifdaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            SAIDA_01.EmailEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            SAIDA_01.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            SAIDA_01.EnderecoEmpresa = NAVEGANDO.NÓS_SOMOS.Sede
            Dim NIF As String = "NIF: " & SAIDA_01.NifdaEmpresa & vbNewLine
            Dim ENDERECO As String = "ENDEREÇO: " & SAIDA_01.EnderecoEmpresa & vbNewLine
            Dim EMAIL As String = "EMAIL: " & SAIDA_01.EmailEmpresa & vbNewLine
            Dim TELEFONE_1 As String = "TELEFONE: " & SAIDA_01.TelefoneEmpresa
            ' Four labelled lines joined by newlines, with no newline after the telephone line.
            SAIDA_01.CabecalhoDoRelatorio = NIF & ENDERECO & EMAIL & TELEFONE_1
            SAIDA_01.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            SAIDA_01.NomeDeUsuario = EU2.USER_NAME
            ' The signature is fetched on every row with the same connection string and "GST"
            ' argument. It also becomes NomeDoUtilizador.
            SAIDA_01.AssinaturaDoResponsavel = Torvalor.UniversalForms.ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "GST")
            SAIDA_01.NomeDoUtilizador = SAIDA_01.AssinaturaDoResponsavel
            SAIDA_01.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            SAIDA_01.TituloDoRelatorio = Titulo

            '###Trabalhando na data de assinatura####
            Dim Dia As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim Mes As String = Torvalor.Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)
            ' Forms "PROVINCE, AOS dd DE month DE year" in upper case from the current clock. The
            ' day is requested with a width of 2 and the month as a name.
            SAIDA_01.DataAssinatura = UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & Dia & " DE " & Mes & " DE " & Now.Year
            SAIDA_01.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            SAIDA_01.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"
            '###################

            Lista.Add(SAIDA_01)
        Loop

        Return Lista
        Finally
            ' Dr stays Nothing if ExecuteReader fails, so it is closed only when it was created.
            If Dr IsNot Nothing Then Dr.Close()
            Common.Close()
        End Try
    End Function
End Class
