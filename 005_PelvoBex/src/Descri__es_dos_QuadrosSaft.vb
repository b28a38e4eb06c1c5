' Builds the payment-method and tax tables of a sales report from the OleDb database, each as a
' list of report row objects. Payment rows come from one sale record in tb03VendasMercadoria: its
' stored payment text is parsed by ModoPgmtoConverter, and each amount is divided by the sale's
' exchange rate. Tax rows come from tb03DetalheVendaMercadorias lines, aggregated per tax name in
' SQL and formatted as text. Each real query has a test counterpart that builds the same row shape
' from fixed numbers without touching the database.
Imports System.Data.OleDb
Imports Lanrobex
Imports Torvalor
''' <summary>
''' Properties of one payment row; the shared functions below fill and return
''' FacturaUniversalFormPgmtoRELATORIO objects.
''' </summary>
Public Class FactVenServFormPagmtoRELATORIO13
    Public Property NumeroOrdem As String
    Public Property CodigoFormaPgmto As String
    Public Property DesignacaoForma As String
    Public Property ValorPago As Double
    Public Property NarracaoDaForma As String
    Public Property ValorPagoTexto As String
    Public Property CodigoDaMoeda As String
    'Esta função lista as formas de pagamento de uma venda
    Public Shared Function LISTAR_TODOS_KILAPI_DADOS(ByVal Codigo_Venda50 As String) As List(Of FacturaUniversalFormPgmtoRELATORIO)
        Dim LIN As OleDbConnection
        Dim COM As OleDbCommand
        Dim TODOS_DADOS_DAS_FORMAS_PGTO As String
        Dim FORMASDEPAGAMENTO As String
        Dim CODIGOMOEDA As String
        'alocar memória:
        LIN = New OleDbConnection
        COM = New OleDbCommand
        'defenir a string de conexão
        LIN.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        'Abrir a conexão
        LIN.Open()
        ' The "?" placeholder is bound by position under OleDb, so the single AddWithValue below
        ' fills it; a Nothing sale code is sent as an empty string.
        Dim FILTRO As String = " WHeRE CodigoVenda = ?"
        Dim PARES_Pr_campo = ""
        Dim NofuncionarTEXTO = "FormasDePagamento, CodigoMoeda, TaxaDeCambio"
        'Comando SQL
        TODOS_DADOS_DAS_FORMAS_PGTO = "SELECT " & NofuncionarTEXTO & " FROM tb03VendasMercadoria" & FILTRO & PARES_Pr_campo
        'repartir o comando
        COM.CommandText = TODOS_DADOS_DAS_FORMAS_PGTO
        COM.Parameters.AddWithValue("?", If(Codigo_Venda50, ""))
        'defenir o tipo de comando
        COM.CommandType = CommandType.Text
        'Acertar o comando a conexão
        COM.Connection = LIN
        'acerto realizado com sucesso
        Dim READ As OleDbDataReader
        READ = COM.ExecuteReader
        ' Only the first matching sale row is used; if none exists the connection is closed and an
        ' empty list is returned.
        If Not READ.Read() Then
            LIN.Close()
            Return New List(Of FacturaUniversalFormPgmtoRELATORIO)
        End If
        'OBTER OS VALORES DAS PROPRIEDADES------------------------
        FORMASDEPAGAMENTO = READ.Item(0)
        CODIGOMOEDA = READ.Item(1)
        ' The exchange rate goes through DEFINIR_PRECISAO_DECIMAL with 4 before it is used as the
        ' divisor for every payment amount.
        Dim TAXA_DE_CAMBIO = DEFINIR_PRECISAO_DECIMAL(READ.Item(2), 4)
        'FECHAR A LIGAÇÃO
        LIN.Close()

        Dim MINHAFORMAPGTO As New List(Of ModoPgmtoConverter)
        ' The stored text has the XML shape seen in LISTAR_DE_TESTE: Forma elements with Codigo,
        ' Nome and Valor.
        MINHAFORMAPGTO = ModoPgmtoConverter.DE_TEXTO_PARA_LISTA(FORMASDEPAGAMENTO)
        Dim NarracaoDaForma As String = "Através dos seguintes meios de pagamento:"
        Dim TODAS_FORMAS_DE_PAGMTO As New List(Of FacturaUniversalFormPgmtoRELATORIO)
        Dim Codigo = 0
        For Each iteration In MINHAFORMAPGTO
            Codigo += 1
            Dim ESTA_FORMA_DE_PAGAMENTO As New FacturaUniversalFormPgmtoRELATORIO
            With ESTA_FORMA_DE_PAGAMENTO
                ' Row numbers start at 1 and follow the order of the parsed list.
                .NumeroOrdem = Codigo
                .CodigoFormaPgmto = iteration.CodigoAGT
                .DesignacaoForma = iteration.Designacao
                ' Example: a stored Valor of 9000 with a rate of 2.5 gives 3600 before the
                ' 2-decimal precision step.
                .ValorPago = DEFINIR_PRECISAO_DECIMAL(iteration.Valor / TAXA_DE_CAMBIO, 2)
                .ValorPagoTexto = COLOCAR_NO_FORMATO_CLIENTE(.ValorPago, False, CODIGOMOEDA, 4)
                .CodigoDaMoeda = CODIGOMOEDA
                .NarracaoDaForma = NarracaoDaForma
            End With
            TODAS_FORMAS_DE_PAGMTO.Add(ESTA_FORMA_DE_PAGAMENTO)
        Next
        Return TODAS_FORMAS_DE_PAGMTO
    End Function

    ''' <summary>
    ''' Produces two fixed rows (9000 and 3430) from inline XML, following the same parsing and
    ''' numbering path as the database version.
    ''' </summary>
    Public Shared Function LISTAR_DE_TESTE(ByVal Codigo_Recibo50 As String, ByVal CodigoDaMoeda50 As String) As List(Of FacturaUniversalFormPgmtoRELATORIO)
        Dim VALOR_DA_VENDA As Double = 9000
        Dim IVA_DA_VENDA As Double = 3430
        Dim TODOS_DADOS_DAS_FORMAS_PGTO As String = "<FormasdePagamento><Forma><Codigo>NU</Codigo><Nome>Numerário</Nome><Valor>" & VALOR_DA_VENDA & "</Valor></Forma><Forma><Codigo>CD</Codigo><Nome>Cartão de Débito</Nome><Valor>" & IVA_DA_VENDA & "</Valor></Forma></FormasdePagamento>"

        Dim MINHAFORMAPGTO As New List(Of ModoPgmtoConverter)
        MINHAFORMAPGTO = ModoPgmtoConverter.DE_TEXTO_PARA_LISTA(TODOS_DADOS_DAS_FORMAS_PGTO)
        Dim NarracaoDaForma As String = "Através dos seguintes meios de pagamento:"
        Dim TODAS_FORMAS_DE_PAGMTO As New List(Of FacturaUniversalFormPgmtoRELATORIO)
        Dim Codigo = 0
        For Each iteration In MINHAFORMAPGTO
            Codigo += 1
            Dim ESTA_FORMA_DE_PAGAMENTO As New FacturaUniversalFormPgmtoRELATORIO
            With ESTA_FORMA_DE_PAGAMENTO
                .NumeroOrdem = Codigo
                .CodigoFormaPgmto = iteration.CodigoAGT
                .DesignacaoForma = iteration.Designacao
                ' No exchange-rate division happens here, and CodigoDaMoeda is left unset; the
                ' currency only affects the formatted text.
                .ValorPago = iteration.Valor
                .ValorPagoTexto = COLOCAR_NO_FORMATO_CLIENTE(iteration.Valor, False, CodigoDaMoeda50, 4)
                .NarracaoDaForma = NarracaoDaForma
            End With
            TODAS_FORMAS_DE_PAGMTO.Add(ESTA_FORMA_DE_PAGAMENTO)
        Next
        Return TODAS_FORMAS_DE_PAGMTO
    End Function
End Class

Public Class FactVenServQuadroIvaRELATORIO13
    Public Property NumeroOrdem As String
    Public Property CodigoDoImposto As String
    Public Property NomeDoImposto As String
    Public Property TaxaDoImposto As String
    Public Property TaxaDoImpostoTexto As String
    Public Property IncidenciaDoImposto As Double
    Public Property IncidenciaDoImpostoTexto As String
    Public Property ValorDoImposto As Double
    Public Property ValorDoImpostoTexto As String
    'Esta função lista o quadro de impostos de uma venda, recebendo por parametro qual é a venda desejada
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(ByVal Codigo_da_Venda50 As String) As List(Of FacVendaQuadroIvaRELATORIO)
        Dim LIN As OleDbConnection
        Dim COM As OleDbCommand
        Dim PARES_de_nomes_de_Campos_REAIS As String

        LIN = New OleDbConnection
        COM = New OleDbCommand
        LIN.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        LIN.Open()

        ' Per tax name: lowest rate, gross total, tax total and discount total, each line's unit
        ' value multiplied by its quantity before summing.
        PARES_de_nomes_de_Campos_REAIS = "NomeDoImposto, MIN(TaxaDoImpostoDeConsumo), SUM(PrecoUnitario * Quantidade), SUM(ImpostoDeConsumo * Quantidade), "
        Dim PARES_Pr_campo As String = PARES_de_nomes_de_Campos_REAIS & "SUM(ValorDesconto * Quantidade)"
        Dim FILTRO As String = " WHERE CodigoVenda = ?"
        ' Grouping makes the row count equal the number of distinct tax names in the sale; a sale
        ' with no lines yields an empty list.
        Dim ORDEM As String = " Group by NomeDoImposto"
        Dim TODAS_AS_FORMAS_PGTO = "SELECT " & PARES_Pr_campo & " FROM tb03DetalheVendaMercadorias" & FILTRO & ORDEM & ""
        COM.CommandText = TODAS_AS_FORMAS_PGTO
        COM.Parameters.AddWithValue("?", If(Codigo_da_Venda50, ""))
        COM.CommandType = CommandType.Text
        COM.Connection = LIN
        'acerto realizado com sucesso
        Dim READ As OleDbDataReader
        READ = COM.ExecuteReader
        Dim TODAS_AS_FORMAS_DE_PGMTO_DESTA_VENDA As New List(Of FacVendaQuadroIvaRELATORIO)
        Dim NumeroOrdem As Integer = 0

        While READ.Read = True
            NumeroOrdem += 1
            Dim NomeDoImposto As String = READ.Item(0)
            Dim TaxaDoImposto As Double = READ.Item(1)
            Dim TotalSemImposto As Double = READ.Item(2)
            Dim ValorDoImposto As Double = READ.Item(3)
            Dim TotalDeDesconto As Double = READ.Item(4)
            ' Example: lines at 100 x 2 and 50 x 1 with a unit discount of 5 x 2 give 250 - 10 =
            ' 240 as the taxable base.
            Dim IncidenciaDoImposto As Double = TotalSemImposto - TotalDeDesconto
            Dim ESTE_IMPOSTO As New FacVendaQuadroIvaRELATORIO
            With ESTE_IMPOSTO
                ' The row counter is passed with length 3 to build the displayed order number.
                .NumeroOrdem = Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroOrdem, 3)
                .CodigoDoImposto = NomeDoImposto
                .NomeDoImposto = NomeDoImposto
                .IncidenciaDoImposto = IncidenciaDoImposto
                ' Any ordinary space in the formatted number, such as a culture's group separator,
                ' is replaced with a dot.
                .IncidenciaDoImpostoTexto = .IncidenciaDoImposto.ToString("#,###.00").Replace(" ", ".")
                .TaxaDoImposto = TaxaDoImposto
                ' The rate text gets a percent sign appended directly, e.g. "14,00%" in a culture
                ' using a comma decimal separator.
                .TaxaDoImpostoTexto = TaxaDoImposto.ToString("#,###.00").Replace(" ", ".") & "%"
                .ValorDoImposto = ValorDoImposto
                .ValorDoImpostoTexto = .ValorDoImposto.ToString("#,###.00").Replace(" ", ".")
                ' The "#,###.00" pattern prints no digit before the decimal separator for zero, so
                ' zero bases, zero rates and zero amounts get a fixed text.
                If IncidenciaDoImposto = 0 Then
                    .IncidenciaDoImpostoTexto = "0,00"
                End If
                If TaxaDoImposto = 0 Then
                    .TaxaDoImpostoTexto = "0,00 %"
                End If
                If ValorDoImposto = 0 Then
                    .ValorDoImpostoTexto = "0,00"
                End If
            End With
            TODAS_AS_FORMAS_DE_PGMTO_DESTA_VENDA.Add(ESTE_IMPOSTO)
        End While
        ' The connection is closed only after every grouped row has been read.
        LIN.Close()
        Return TODAS_AS_FORMAS_DE_PGMTO_DESTA_VENDA
    End Function

    ''' <summary>
    ''' Returns a single fixed IVA row built from constants; the sale code is not queried.
    ''' </summary>
    Public Shared Function LISTAR_TESTE(ByVal Codigo_da_Venda50 As String, ByVal CodigoDaMoeda50 As String) As List(Of FacVendaQuadroIvaRELATORIO)
        Dim VALOR_DA_VENDA As Double = 6000
        Dim IVA_DA_VENDA As Double = 1500
        Dim IMPOSTO_SELO As Double = 2000
        ' 6000 + 1500 + 2000 gives a base of 9500.
        Dim INCIDENCIA_TOTAL As Double = VALOR_DA_VENDA + IVA_DA_VENDA + IMPOSTO_SELO
        Dim TODAS_AS_FORMAS_DE_PGMTO_DESTA_VENDA As New List(Of FacVendaQuadroIvaRELATORIO)
        Dim ESTE_IMPOSTO As New FacVendaQuadroIvaRELATORIO
        With ESTE_IMPOSTO
            .NumeroOrdem = "01"
            .CodigoDoImposto = "IVA"
            .TaxaDoImposto = 14
            .TaxaDoImpostoTexto = "14%"
            ' 9500 x 14 / 100 gives a tax amount of 1330.
            .ValorDoImposto = INCIDENCIA_TOTAL * (.TaxaDoImposto / 100)
            .IncidenciaDoImposto = INCIDENCIA_TOTAL
            ' Unlike the database version, the test texts are formatted through
            ' COLOCAR_NO_FORMATO_CLIENTE with the given currency.
            .IncidenciaDoImpostoTexto = COLOCAR_NO_FORMATO_CLIENTE(INCIDENCIA_TOTAL, False, CodigoDaMoeda50, 4)
            .ValorDoImpostoTexto = COLOCAR_NO_FORMATO_CLIENTE(.ValorDoImposto, False, CodigoDaMoeda50, 4)
        End With
        TODAS_AS_FORMAS_DE_PGMTO_DESTA_VENDA.Add(ESTE_IMPOSTO)
        Return TODAS_AS_FORMAS_DE_PGMTO_DESTA_VENDA
    End Function

End Class
