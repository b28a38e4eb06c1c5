' Builds the rows of a report of services sold: one candidate row per service in tb011Servicos,
' ordered by Designacao. Each row gets that service's sales figures for the date range and seller
' from ServicosVendidos2, texts formatted with the currency nickname, running global totals, and
' the same company header, signature and footer data. Rows with no sales are dropped only when
' hiding is requested. The reader and the connection are closed in the Finally block after the
' loop.
Imports Lanrobex
Imports Torvalor

''' <summary>
''' Each instance is one report row, and the company, header and signature fields are repeated on
''' every row.
''' </summary>
Public Class ServicosVendidosRELATORIO
    Property NumeroOrdem As String
    Property CodigoServico As String
    Property NomeDoServico As String
    Property NomeDoVendedor As String
    Property CorDoServico As String
    Property CorDoEstado As String

    Property EstadoDoServico As String

    Property PeriodoDoRelatorio As String
    Property QuantidadeVendida As Integer
    Property QuantidadeVendidaTexto As String
    Property PrecoVendaUnitario As Double
    Property PrecoVendaUnitarioTexto As String

    Property PrecoVendaTotal As Double
    Property PrecoVendaTotalTexto As String
    Property DecontoTotal As Double
    Property DecontoTotalTexto As String

    Property IvaTotal As Double
    Property IvaTotalTexto As String
    Property ApelidoDaMoeda As String
    Property PrecoDeVenda As Double

    Property PrecoDeVendaTexto As String


    Property GlobalRecitaBrutatexto As String

    Property GlobalIvaTexto As String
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


    Public Function LISTAR_PRODUTOS1(DataInicio50 As Date, DataFim50 As Date, Username80 As String, OMundoEhColorido50 As Boolean, OcultarNaoVendidos0 As Boolean) As List(Of ServicosVendidosRELATORIO)
        ' The signature is fetched once with key "GST" and then reused for every row.
        Dim Assinatura As String = Torvalor.UniversalForms.ChefeAssinateRESUMO.BUSCAR_UMA_ASSINATURA_COMPLETA(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, "GST")
        Dim Pesqusa As String = ""
        Dim Apelido As String = ""
        '//1//procurar o Apelido da Moeda em uso
        Apelido = NAVEGANDO.NÓS_GOSTAMOS.DE_ESTADO.ApelidoDaMoeda
        '//2//criar conexao
        Dim CriarConexao As New OleDb.OleDbConnection
        Dim Comando_de_Acesso As New OleDb.OleDbCommand
        '//3//Criar Conexo
        CriarConexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        CriarConexao.Open()
        '//4//Criar a string que ira carregar toda a tabela
        Dim ColunasParaCarregar As String = "CodigoServico, Designacao, PrecoDeVenda, ValeIVA, "
        Dim ColunasParaCarregar2 As String = "DescontoDePromocao, TaxaDoImposto"
        Dim ColunasFinais As String = ColunasParaCarregar + ColunasParaCarregar2
        ' Pesqusa is empty, so no filter is added and the whole table is read. Any filter placed
        ' here is appended straight after the table name and must start with a space.
        Dim ParaProcurar As String = Pesqusa
        Dim ParaOrdenar_por As String = "ORDER BY Designacao ASC"
        ' This gives "SELECT CodigoServico, Designacao, PrecoDeVenda, ValeIVA, DescontoDePromocao,
        ' TaxaDoImposto FROM tb011Servicos ORDER BY Designacao ASC". The reads below use Item(0)
        ' to Item(5) in this exact column order.
        Dim Setencia_para_Carregar_a_TabelaVENDAparaMETER_NA_LISTBX1 As String = "SELECT " & ColunasFinais &
            " FROM tb011Servicos" & ParaProcurar & " " & ParaOrdenar_por & ""

        Comando_de_Acesso.CommandText = Setencia_para_Carregar_a_TabelaVENDAparaMETER_NA_LISTBX1
        Comando_de_Acesso.CommandType = CommandType.Text
        Comando_de_Acesso.Connection = CriarConexao
        '//5//Ler informacoes
        Dim Ler_Informacoes As OleDb.OleDbDataReader = Comando_de_Acesso.ExecuteReader
        Dim GlobalReceitaBruta As Double = 0
        Dim GlobalIva As Double = 0
        Dim GlobalDesconto As Double = 0
        Dim Resultado2 As New List(Of ServicosVendidosRELATORIO)
        Dim Contador As Integer = 0

        Try
        Do While Ler_Informacoes.Read
            ' Numbered from 1 on each call; Contador counts only the rows that are kept.


            Dim PorAdicionar As New ServicosVendidosRELATORIO

            PorAdicionar.NumeroOrdem = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador + 1, 3)
            PorAdicionar.CodigoServico = Ler_Informacoes.Item(0)
            PorAdicionar.NomeDoServico = Ler_Informacoes.Item(1)
            PorAdicionar.PrecoDeVenda = Ler_Informacoes.Item(2)
            Dim ValeIva As Boolean = Ler_Informacoes.Item(3)
            Dim Desconto As Double = Ler_Informacoes.Item(4)
            Dim ValorTaxa As Double = Ler_Informacoes.Item(5)

            ' When colour is on, CorDoEstado is left unset rather than given a colour.
            If OMundoEhColorido50 = False Then PorAdicionar.CorDoEstado = "Black"

            PorAdicionar.PrecoDeVendaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(PorAdicionar.PrecoDeVenda, False, Apelido)

            ' A new ServicosVendidos2 is built for each service row, and it computes that
            ' service's figures for the given range and user.
            Dim ServicoVendido2 As New ServicosVendidos2(PorAdicionar.CodigoServico,
                                                         DataInicio50, DataFim50, Username80)
            PorAdicionar.QuantidadeVendida = ServicoVendido2.QuantidadeVendida
            ' Quantity is formatted with True and the unit "UN", while the money values use False
            ' and the currency nickname.
            PorAdicionar.QuantidadeVendidaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(PorAdicionar.QuantidadeVendida, True, "UN")
            PorAdicionar.PrecoVendaUnitario = ServicoVendido2.PrecoUnitarioDeCompra

            PorAdicionar.PrecoVendaTotal = ServicoVendido2.ReceitaBruta
            PorAdicionar.PrecoVendaUnitarioTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(PorAdicionar.PrecoVendaUnitario, False, Apelido)
            PorAdicionar.PrecoVendaTotalTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(PorAdicionar.PrecoVendaTotal, False, Apelido)
            PorAdicionar.DecontoTotal = ServicoVendido2.ValorDesconto
            PorAdicionar.DecontoTotalTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(PorAdicionar.DecontoTotal, False, Apelido)
            PorAdicionar.IvaTotal = ServicoVendido2.ImpostoDeConsumo
            PorAdicionar.IvaTotalTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(PorAdicionar.IvaTotal, False, Apelido)

            ' The totals are added before the keep test, so a row hidden later still adds its
            ' PrecoVendaTotal and IvaTotal.
            GlobalReceitaBruta += PorAdicionar.PrecoVendaTotal
            GlobalIva += PorAdicionar.IvaTotal

            ' Each row carries the totals up to and including itself, rounded to two decimals.
            ' With row totals 100 and 50, the texts read 100 and then 150, so only the last kept
            ' row shows the grand total.
            Dim GlobalRecita As Double = Converter.DEFINIR_PRECISAO_DECIMAL(GlobalReceitaBruta, 2)
            Dim GlobalIiva As Double = Converter.DEFINIR_PRECISAO_DECIMAL(GlobalIva, 2)

            PorAdicionar.GlobalRecitaBrutatexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalRecita, False, Apelido)
            PorAdicionar.GlobalIvaTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(GlobalIiva, False, Apelido)

            ' Equal start and end dates show a single date, and otherwise the period reads "start
            ' - end" in CStr's default format.
            If DataInicio50 = DataFim50 Then
                PorAdicionar.PeriodoDoRelatorio = CStr(DataInicio50)
            Else
                PorAdicionar.PeriodoDoRelatorio = CStr(DataInicio50) & " - " & CStr(DataFim50)
            End If

            Dim NomeDoRelatorio As String = "LISTAGEM DE SERVIÇOS VENDIDOS"

            PorAdicionar.NifdaEmpresa = NAVEGANDO.NÓS_SOMOS.Contribuinte
            PorAdicionar.EmailEmpresa = NAVEGANDO.NÓS_SOMOS.Email
            PorAdicionar.TelefoneEmpresa = NAVEGANDO.NÓS_SOMOS.Telefones
            PorAdicionar.EnderecoEmpresa = NAVEGANDO.NÓS_SOMOS.Sede

            ' The header joins four lines with vbNewLine, and the last line has no trailing break.
            Dim Nif As String = "NIF: " & PorAdicionar.NifdaEmpresa & vbNewLine
            Dim end_ As String = "ENDEREÇO: " & PorAdicionar.EnderecoEmpresa & vbNewLine
            Dim email_ As String = "EMAIL: " & PorAdicionar.EmailEmpresa & vbNewLine
            Dim telefon_ As String = "TELEFONE: " & PorAdicionar.TelefoneEmpresa

            PorAdicionar.CabecalhoDoRelatorio = Nif & end_ & email_ & telefon_

            PorAdicionar.NomeDoSenhorUtilizador = EU2.NOME_COMPLETO
            PorAdicionar.NomeDeUsuario = EU2.USER_NAME
            PorAdicionar.AssinaturaDoResponsavel = Assinatura


            Dim nome As String = "Todos Funcionários"
            ' For a named user, the full name is looked up again on every row.
            If Not UCase(Username80) = "TODOS" Then nome = Torvalor.UniversalForms.Utilizador.BUSCAR_NOME_COMPLETO_POR_USERNAME(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao, Username80)

            ' The seller name is cut down by Textos.Abreviar to a limit of 24.
            PorAdicionar.NomeDoVendedor = Textos.Abreviar(nome, 24)


            ' NomeDoUtilizador receives the signature text, not a user name.
            PorAdicionar.NomeDoUtilizador = PorAdicionar.AssinaturaDoResponsavel
            PorAdicionar.NomeEmpresa = UCase(NAVEGANDO.NÓS_SOMOS.Designacao)
            PorAdicionar.TituloDoRelatorio = NomeDoRelatorio

            ' Now is read for every row, and the day is padded to two characters, so day 5 becomes
            ' "05". The month is turned into a name from its number.
            Dim DAY_ = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim Month_ = Soldevan.BUSCAR_NOME_APARTIR_DO_NUMERO(Now.Month)

            PorAdicionar.DataAssinatura =
               UCase(NAVEGANDO.NÓS_SOMOS.Provincia) & ", AOS " & DAY_ & " DE " & Month_ & " DE " & Now.Year
            PorAdicionar.RodapePublicidadeJALNEVAN = NAVEGANDO.NÓS_GOSTAMOS.DE_PROGRAMADOR.SIGE_InfoRodapeSIGE
            ' The logo path is the company photo folder with "/Logo.png" appended.
            PorAdicionar.FotoDados = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_de_Fotos_da_Empresa & "/Logo.png"

            ' Or evaluates both sides. A row is kept when something was sold or when hiding is
            ' off, and Contador advances only for kept rows.
            If PorAdicionar.QuantidadeVendida > 0 Or OcultarNaoVendidos0 = False Then
                Contador += 1
                Resultado2.Add(PorAdicionar)
            End If


        Loop
        Finally
            ' The reader is closed before its connection.
            Ler_Informacoes.Close()
            CriarConexao.Close()
        End Try

        ' The list is empty when the table has no rows or when every row was hidden.
        Return Resultado2
    End Function

End Class
