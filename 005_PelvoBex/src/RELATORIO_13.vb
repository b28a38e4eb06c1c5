' Builds the row lists for one sale's report: payment-method lines, VAT exemption reasons and a
' tax summary grouped by tax name. Each shared function opens an OleDb connection from the shared
' connection string and runs one query keyed by the sale code. It closes the connection in a
' Finally block and maps the rows into instances of its own class. The payment list reads one
' header row and parses its stored payment text with ModoPgmtoConverter. The exemption list first
' checks the company VAT regime.
Imports System.Data.OleDb
Imports Lanrobex
Imports System.Data.SqlClient
Imports Torvalor
Public Class FactPsFormPgmtoRELATORIO13
    Public Property NumeroOrdem As String
    Public Property CodigoFormaPgmto As String
    Public Property DesignacaoForma As String
    Public Property ValorPago As Double
    Public Property NarracaoDaForma As String
    Public Property ValorPagoTexto As String
    Public Property CodigoDaMoeda As String


    ''' <summary>
    ''' Reads the payment text, currency code and exchange rate (rounded to 4 places) from the
    ''' sale's header row. It turns each parsed payment into a numbered line in the parser's order.
    ''' Every line carries the same currency code and narration text.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_KILAPI_DADOS(Codigo_Venda50 As String) As List(Of FactPsFormPgmtoRELATORIO13)


        Dim LINHA_Codigo_produto_centro_custo As String
        Dim LINHA_Centro_Custo As String
        Dim LINHA_Codigo_Moeda As String
        Dim Taxa_de_cambio As Double

        Dim ConexaoDados As New OleDbConnection
        Dim ComandoDados As New OleDbCommand

        ConexaoDados.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ConexaoDados.Open()
        Try


        Dim WHERE As String = " WHeRE CodigoVendaServico = ?"


        LINHA_Codigo_produto_centro_custo = "FormasDePagamento, CodigoMoeda, TaxaDeCambio"


        Dim comando As String = "SELECT " & LINHA_Codigo_produto_centro_custo & _
        " FROM tb011VendasServicos" & _
        WHERE & ""

        ComandoDados.CommandText = comando
        ComandoDados.CommandType = CommandType.Text
        ' A null sale code is sent as an empty string, so the query still runs and simply matches
        ' on "".
        ComandoDados.Parameters.AddWithValue("@CodigoVendaServico", If(Codigo_Venda50, ""))
        ComandoDados.Connection = ConexaoDados

        Using LeitorDeDados As OleDbDataReader = ComandoDados.ExecuteReader()

        ' Only the first matching row is used. Its columns are read by position, in the order of
        ' the select list above.
        LeitorDeDados.Read()
        LINHA_Centro_Custo = LeitorDeDados(0)
        LINHA_Codigo_Moeda = LeitorDeDados(1)
        Taxa_de_cambio = ConversaoPARAELIMINAR.DEFINIR_PRECISAO_DECIMAL(LeitorDeDados(2), 4)
        End Using
        Finally
        ' The connection is closed before parsing and formatting, because everything below needs
        ' only the three values already copied into locals.
        ConexaoDados.Close()
        End Try


        Dim CONVERSAO As New List(Of ModoPgmtoConverter)
        ' Each parsed entry supplies CodigoAGT, Designacao and Valor. The order of this list fixes
        ' the order numbers given below.
        CONVERSAO = ModoPgmtoConverter.DE_TEXTO_PARA_LISTA(LINHA_Centro_Custo)


        Dim Arinha_narracao_da_Forma As String = "Através dos seguintes meios de pagamento:"
        Dim ListadeDetalhes As New List(Of FactPsFormPgmtoRELATORIO13)


        ' The counter is incremented before use, so the first payment gets order number 1. It is
        ' stored in a String property through implicit conversion.
        Dim k As Integer = 0
        For Each x In CONVERSAO
            k += 1
            Dim LINHa As New FactPsFormPgmtoRELATORIO13

            LINHa.NumeroOrdem = k
            LINHa.CodigoFormaPgmto = x.CodigoAGT
            LINHa.DesignacaoForma = x.Designacao
            ' The stored amount is divided by the sale's exchange rate and rounded to 2 places.
            ' For example, 10000 at a rate of 400 gives 25.00.
            LINHa.ValorPago = Converter.DEFINIR_PRECISAO_DECIMAL((x.Valor) / Taxa_de_cambio, 2)
            LINHa.ValorPagoTexto = Converter.COLOCAR_NO_FORMATO_CLIENTE(LINHa.ValorPago, False, LINHA_Codigo_Moeda, 4)
            LINHa.CodigoDaMoeda = LINHA_Codigo_Moeda
            LINHa.NarracaoDaForma = Arinha_narracao_da_Forma

            ListadeDetalhes.Add(LINHa)
        Next
        Return ListadeDetalhes

    End Function
End Class

Public Class FactPsMotIseRELATORIO13
    Public Property NumeroOrdem As String
    Public Property CodigoDoMotivo As String
    Public Property DescricaoDoMotivo As String
    Public Property ObservacaoDoRegimeDoIva As String


    ''' <summary>
    ''' Under "REGIME GERAL", compared case-insensitively through UCase, this lists each distinct
    ''' exemption reason found on the sale's zero-rate lines. Under any other regime it returns one
    ''' line with empty reason fields and the regime name as the observation.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50 As String) As List(Of FactPsMotIseRELATORIO13)

        Dim ListadeDetalhes As New List(Of FactPsMotIseRELATORIO13)

        Dim TemDadosParaDetalhar As Boolean
        If UCase(NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA) = "REGIME GERAL" Then
            TemDadosParaDetalhar = True
        Else
            TemDadosParaDetalhar = False
        End If

        If TemDadosParaDetalhar = True Then


            Dim ConexaoDados As New OleDbConnection
            Dim ComandoDados As New OleDbCommand

            Dim LINHA_Motivo, WHERE As String
            ConexaoDados.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            ConexaoDados.Open()
            Try
            LINHA_Motivo = "MotivoDaIsensao, CodigoMotivo"
            ' Only lines with a zero consumption-tax rate are selected. DISTINCT makes a repeated
            ' reason and code pair appear once.
            WHERE = " WHERE TaxaDoImpostoDeConsumo = 0 and CodigoVenda = ?"
            Dim comando As String = "SELECT distinct " & LINHA_Motivo & _
                            " FROM tb03DetalheVendaMercadorias" & _
                            WHERE & ""
            ComandoDados.CommandText = comando
            ComandoDados.CommandType = CommandType.Text
            ComandoDados.Parameters.AddWithValue("@CodigoVenda", If(Codigo_da_Venda50, ""))
            ComandoDados.Connection = ConexaoDados
            Dim LeitorDeDados As OleDbDataReader = ComandoDados.ExecuteReader()


            Dim n As Integer = 0
            Do While LeitorDeDados.Read = True
                n += 1


                Dim LINHA_DE_CADA_REGISTO As New FactPsMotIseRELATORIO13
                ' The counter is formatted by Converter with a length of 3, so order numbers in
                ' this branch have a fixed width.
                LINHA_DE_CADA_REGISTO.NumeroOrdem = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(n, 3)
                LINHA_DE_CADA_REGISTO.DescricaoDoMotivo = LeitorDeDados(0)
                LINHA_DE_CADA_REGISTO.CodigoDoMotivo = LeitorDeDados(1)
                LINHA_DE_CADA_REGISTO.ObservacaoDoRegimeDoIva = ""
                ListadeDetalhes.Add(LINHA_DE_CADA_REGISTO)
            Loop
            Finally
            ConexaoDados.Close()
            End Try


        Else
            Dim LINHA_DE_CADA_REGISTO As New FactPsMotIseRELATORIO13
            ' The integer 1 is converted implicitly to text here, without the length-3 formatting
            ' used in the regime branch.
            LINHA_DE_CADA_REGISTO.NumeroOrdem = 1
            LINHA_DE_CADA_REGISTO.DescricaoDoMotivo = ""
            LINHA_DE_CADA_REGISTO.CodigoDoMotivo = ""
            LINHA_DE_CADA_REGISTO.ObservacaoDoRegimeDoIva = NAVEGANDO.NÓS_GOSTAMOS.DE_EMPRESA2.Regime_do_IVA
            ListadeDetalhes.Add(LINHA_DE_CADA_REGISTO)
        End If

        Return ListadeDetalhes

    End Function
End Class
Public Class FactPsQuadroIvaRELATORIO13

    Public Property NumeroOrdem As String
    Public Property CodigoDoImposto As String
    Public Property NomeDoImposto As String
    Public Property TaxaDoImposto As String
    Public Property TaxaDoImpostoTexto As String
    Public Property IncidenciaDoImposto As Double
    Public Property IncidenciaDoImpostoTexto As String
    Public Property ValorDoImposto As Double
    Public Property ValorDoImpostoTexto As String

    ''' <summary>
    ''' Groups the sale's service detail lines by tax name and builds one summary row per group.
    ''' Each row holds the lowest rate, the taxable base after discounts and the tax amount, with
    ''' display text for each.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50 As String) As List(Of FactPsQuadroIvaRELATORIO13)

        Dim LINHA_designacao, LINHA_Preco As String

        Dim ConexaoDados As New OleDbConnection
        Dim ComandoDados As New OleDbCommand

        ConexaoDados.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ConexaoDados.Open()
        Try

        ' Each sum multiplies a per-unit column by Quantidade. MIN yields a single rate per group,
        ' so only the lowest rate appears when one tax name covers several rates.
        LINHA_designacao = "NomeDoImposto, MIN(TaxaDoImpostoDeConsumo), SUM(PrecoUnitario * Quantidade), SUM(ImpostoDeConsumo * Quantidade), "
        LINHA_Preco = "SUM(ValorDesconto * Quantidade)"
        Dim LINHA_DADOS As String = LINHA_designacao & LINHA_Preco
        Dim WHERE As String = " WHERE CodigoVendaServico = ?"
        Dim GROUpBY As String = " Group by NomeDoImposto"

        Dim comando As String = "SELECT " & LINHA_DADOS & _
        " FROM tb011DetalheServicosRealizados" & _
        WHERE & "" & GROUpBY & ""

        ComandoDados.CommandText = comando
        ComandoDados.CommandType = CommandType.Text
        ComandoDados.Parameters.AddWithValue("@CodigoVendaServico", If(Codigo_da_Venda50, ""))
        ComandoDados.Connection = ConexaoDados

        Dim LeitorDeDados As OleDbDataReader = ComandoDados.ExecuteReader()


        Dim ListadeDetalhes As New List(Of FactPsQuadroIvaRELATORIO13)


        Dim n As Integer = 0
        Do While LeitorDeDados.Read = True
            n += 1
            Dim SiglaLoc_codigoDoImposto As String
            Dim SiglaLoc_taxaDoImposto, SiglaLoc_incidenciaDoImposto, SiglaLoc_valorDoImposto, SiglaLoc_ValorTotalCompra As Double

            SiglaLoc_codigoDoImposto = LeitorDeDados(0)
            SiglaLoc_taxaDoImposto = LeitorDeDados(1)
            SiglaLoc_incidenciaDoImposto = LeitorDeDados(2)
            SiglaLoc_valorDoImposto = LeitorDeDados(3)
            SiglaLoc_ValorTotalCompra = LeitorDeDados(4)

            ' The taxable base is the gross amount minus the discounts. For example, gross 1000
            ' with discount 100 gives 900.
            Dim ValorLiquido = SiglaLoc_incidenciaDoImposto - SiglaLoc_ValorTotalCompra
            Dim LinhaRegisto As New FactPsQuadroIvaRELATORIO13

            LinhaRegisto.NumeroOrdem = ConversaoPARAELIMINAR.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(n, 3)
            LinhaRegisto.CodigoDoImposto = SiglaLoc_codigoDoImposto
            ' The code and the name both take the grouped tax-name column.
            LinhaRegisto.NomeDoImposto = SiglaLoc_codigoDoImposto
            LinhaRegisto.IncidenciaDoImposto = ValorLiquido
            ' The text is formatted under the current culture, and any plain space in it is turned
            ' into a dot.
            LinhaRegisto.IncidenciaDoImpostoTexto = LinhaRegisto.IncidenciaDoImposto.ToString("#,###.00").Replace(" ", ".")
            LinhaRegisto.TaxaDoImposto = SiglaLoc_taxaDoImposto
            LinhaRegisto.TaxaDoImpostoTexto = SiglaLoc_taxaDoImposto.ToString("#,###.00").Replace(" ", ".") & "%"
            LinhaRegisto.ValorDoImposto = SiglaLoc_valorDoImposto
            LinhaRegisto.ValorDoImpostoTexto = LinhaRegisto.ValorDoImposto.ToString("#,###.00").Replace(" ", ".")

            ' A zero value would print as ".00" with this format, so fixed text is used for zero
            ' rate and zero tax, and for a zero base.
            If ValorLiquido = 0 Then LinhaRegisto.IncidenciaDoImpostoTexto = "0,00"
            If SiglaLoc_taxaDoImposto = 0 Then LinhaRegisto.TaxaDoImpostoTexto = "0,00 %"
            If SiglaLoc_valorDoImposto = 0 Then LinhaRegisto.ValorDoImpostoTexto = "0,00"

            ListadeDetalhes.Add(LinhaRegisto)
        Loop

        ' The list is returned from inside Try, and the Finally block still closes the connection
        ' after every row has been read.
        Return ListadeDetalhes
        Finally
        ConexaoDados.Close()
        End Try
    End Function
End Class
