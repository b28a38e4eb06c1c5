''' <summary>
''' Builds the VAT summary table for one sale's report by grouping the sale's detail lines by tax
''' name in the database and turning each group into a row with numeric and formatted text values.
''' Each row also carries running, line-joined text columns and running totals, so the last row in
''' the list holds the whole table and the grand totals. When the sale code is "0", empty or
''' "vazio", the public method returns a single fixed sample row from the private TESTE method
''' instead of querying. The connection is opened before the Try and closed in Finally.
''' </summary>
Public Class FacVendaQuadroIvaRELATORIO


    Public Property NumeroOrdem As String
    Public Property CodigoDoImposto As String
    Public Property NomeDoImposto As String
    Public Property TaxaDoImposto As String
    Public Property TaxaDoImpostoTexto As String
    Public Property IncidenciaDoImposto As Double
    Public Property IncidenciaDoImpostoTexto As String
    Public Property ValorDoImposto As Double
    Public Property ValorDoImpostoTexto As String
    Public Property GlobalDesignacoes As String
    Public Property GlobalTaxas As String
    Public Property GlobalIncidencias As String
    Public Property GlobalValores As String
    Public Property TotalValores As String
    Public Property TotalIncidencias As String


    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_Venda50 As String) As List(Of FacVendaQuadroIvaRELATORIO)


        Dim CondicaoC As Boolean

        ' A code counts as valid only if it is not "0", not empty and not "VAZIO" in any letter
        ' case; a Nothing code compares equal to "" in VB string comparison, so it also fails and
        ' goes to the sample path.
        CondicaoC = (Codigo_Venda50 <> "0") And (Codigo_Venda50 <> "") And UCase(Codigo_Venda50) <> "VAZIO"

        If CondicaoC Then

            Dim conn As OleDb.OleDbConnection
            Dim comm As OleDb.OleDbCommand

            conn = New OleDb.OleDbConnection
            comm = New OleDb.OleDbCommand

            conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            ' Open sits outside the Try, so a failure to connect propagates without reaching the
            ' Finally.
            conn.Open()
            Try

            Dim Campos, Campo1, Campo2, Campo3, Campo4,
                condicao2, Group1 As String

            ' One result row per tax name: MIN picks a single rate for the group, and each SUM
            ' multiplies by Quantidade, so the totals cover every unit sold rather than one unit
            ' per line.
            Campo1 = "NomeDoImposto, MIN(TaxaDoImpostoDeConsumo), SUM(PrecoUnitario * Quantidade), SUM(ImpostoDeConsumo * Quantidade), "
            Campo2 = "SUM(ValorDesconto * Quantidade)"

            Campos = Campo1 + Campo2

            condicao2 = " WHERE CodigoVenda = ?"
            Group1 = " Group by NomeDoImposto"

            Dim strsql As String

            strsql = "SELECT " & Campos & " FROM tb03DetalheVendaMercadorias" & condicao2 & "" & Group1 & ""

            comm.CommandText = strsql
            comm.CommandType = CommandType.Text
            comm.Connection = conn
            ' OleDb binds parameters by position, not name, so this single value fills the only
            ' "?" in the WHERE clause.
            comm.Parameters.AddWithValue("?", Codigo_Venda50)

            Dim re1 As OleDb.OleDbDataReader
            re1 = comm.ExecuteReader

            Dim ListaDeProdutosDeUmaVenda As New List(Of FacVendaQuadroIvaRELATORIO)

            Dim NumeroDoProduto As Integer = 0

            Dim NomeDoImposto, NomeDoImpostoStringFinal, TaxaDoImpostoStringFinal, IncidenciaDoImpostoStringFinal, ValorDoImpostoStringFinal, IncidenciaDoImposto As String

            Dim ValorDoImposto, TotalPrecoLiquido, TotalIrt1, TotalDesconto, PrecoDoProduto, TotalIncidencias, TotalValores, TaxaDoImposto As Double

            NomeDoImpostoStringFinal = ""
            TaxaDoImpostoStringFinal = ""
            IncidenciaDoImpostoStringFinal = ""
            ValorDoImpostoStringFinal = ""
            TotalIncidencias = 0
            TotalValores = 0

            Dim ImpostoControl = New Lanrobex.Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)



            ' An empty result skips the loop and returns an empty list; the sample fallback is
            ' used only for an invalid code.
            While re1.Read()

                NumeroDoProduto = NumeroDoProduto + 1

                ' Column indexes follow the SELECT order: 0 name, 1 rate, 2 gross amount, 3 tax
                ' value, 4 discount.
                NomeDoImposto = re1(0)
                TaxaDoImposto = re1(1)

                TotalIrt1 = re1(2)
                ValorDoImposto = re1(3)

                TotalDesconto = re1(4)

                ' The taxable base is gross minus discount, e.g. 10000 gross with 500 discount
                ' gives 9500.
                Dim TotalLiquido = TotalIrt1 - TotalDesconto

                Dim ItemDaLista As New FacVendaQuadroIvaRELATORIO

                ' The row counter starts at 1 for the first group and is passed with length 3.
                ItemDaLista.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(NumeroDoProduto, 3)
                ItemDaLista.NomeDoImposto = NomeDoImposto
                ' The code is looked up by tax name through the Imposto object built once before
                ' the loop.
                ItemDaLista.CodigoDoImposto = ImpostoControl.BUSCAR_CODIGO_AGT_POR_NOME(NomeDoImposto)
                ItemDaLista.IncidenciaDoImposto = TotalLiquido
                ' The custom format groups thousands and keeps two decimals; replacing spaces with
                ' dots turns a space-grouped result such as "125 000,00" into "125.000,00".
                ItemDaLista.IncidenciaDoImpostoTexto = ItemDaLista.IncidenciaDoImposto.ToString("#,###.00").Replace(" ", ".")
                ItemDaLista.TaxaDoImposto = TaxaDoImposto
                ItemDaLista.TaxaDoImpostoTexto = TaxaDoImposto.ToString("#,###.00").Replace(" ", ".")
                ItemDaLista.ValorDoImposto = ValorDoImposto
                ItemDaLista.ValorDoImpostoTexto = ItemDaLista.ValorDoImposto.ToString("#,###.00").Replace(" ", ".")

                ' With format "#,###.00", zero has no integer digit, so zero rate, value and base
                ' are overwritten with the literal "0,00".
                If TaxaDoImposto = 0 Then

                    ItemDaLista.TaxaDoImpostoTexto = "0,00"

                End If

                If ValorDoImposto = 0 Then

                    ItemDaLista.ValorDoImpostoTexto = "0,00"

                End If

                ' And to the base.
                If TotalLiquido = 0 Then

                    ItemDaLista.IncidenciaDoImpostoTexto = "0,00"

                End If

                Dim ZulaEspacoLigacao As String

                ZulaEspacoLigacao = ""

                ' On the first row the accumulator is still empty, so no line break is added; each
                ' later row is prefixed with vbCrLf, which keeps the four column strings aligned
                ' line by line.
                If NomeDoImpostoStringFinal.Length > 1 Then

                    ZulaEspacoLigacao = vbCrLf

                End If

                NomeDoImpostoStringFinal = NomeDoImpostoStringFinal + Espacador77 + ZulaEspacoLigacao + ItemDaLista.NomeDoImposto + Espacador77

                TaxaDoImpostoStringFinal = TaxaDoImpostoStringFinal + Espacador77 + ZulaEspacoLigacao + ItemDaLista.TaxaDoImpostoTexto + Espacador77

                IncidenciaDoImpostoStringFinal = IncidenciaDoImpostoStringFinal + Espacador77 + ZulaEspacoLigacao + ItemDaLista.IncidenciaDoImpostoTexto + Espacador77

                ValorDoImpostoStringFinal = ValorDoImpostoStringFinal + Espacador77 + ZulaEspacoLigacao + ItemDaLista.ValorDoImpostoTexto + Espacador77

                ' These totals are cumulative, so each item holds the sum up to itself; bases of
                ' 9500 then 3000 give 9500 on the first item and 12500 on the second.
                TotalIncidencias = TotalIncidencias + ItemDaLista.IncidenciaDoImposto
                TotalValores = TotalValores + ItemDaLista.ValorDoImposto

                ItemDaLista.TotalIncidencias = TotalIncidencias.ToString("#,###.00").Replace(" ", ".")
                ItemDaLista.TotalValores = TotalValores.ToString("#,###.00").Replace(" ", ".")

                ' Each item receives the column text accumulated so far, so only the last item
                ' carries every tax line.
                ItemDaLista.GlobalDesignacoes = NomeDoImpostoStringFinal
                ItemDaLista.GlobalTaxas = TaxaDoImpostoStringFinal
                ItemDaLista.GlobalIncidencias = IncidenciaDoImpostoStringFinal
                ItemDaLista.GlobalValores = ValorDoImpostoStringFinal

                ListaDeProdutosDeUmaVenda.Add(ItemDaLista)


            End While

            re1.Close()


            ' Returning inside the Try still runs the Finally, closing the connection before the
            ' list reaches the caller.
            Return ListaDeProdutosDeUmaVenda
            Finally
                conn.Close()
            End Try
        End If


        ' Reached only when the sale code failed the check above.
        Dim ListaDeProdutosDeUmaVenda2 As List(Of FacVendaQuadroIvaRELATORIO)
        ListaDeProdutosDeUmaVenda2 = New List(Of FacVendaQuadroIvaRELATORIO)

        ListaDeProdutosDeUmaVenda2 = FacVendaQuadroIvaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_Venda50)

        Return ListaDeProdutosDeUmaVenda2
    End Function


    '_Fim_________________________________________________________________________________________________________________________

    Private Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50 As String) As List(Of FacVendaQuadroIvaRELATORIO)

        ' Builds a one-row list with fixed values in the same shape as the database path.
        Dim ListaDeQuadroIvaTESTE As New List(Of FacVendaQuadroIvaRELATORIO)

        Dim cont As Integer = 0
        Dim NomeDoImpostoStringFinal, TaxaDoImpostoStringFinal, IncidenciaDoImpostoStringFinal, ValorDoImpostoStringFinal As String

        NomeDoImpostoStringFinal = ""
        TaxaDoImpostoStringFinal = ""
        IncidenciaDoImpostoStringFinal = ""
        ValorDoImpostoStringFinal = ""

        Dim ImpostoControl = New Lanrobex.Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' cont starts at 0, so the loop body runs exactly once and the row is numbered 1.
        While cont < 1

            cont = cont + 1

            Dim TotalIncidenciasTESTE, TotalValoresTESTE, IncidenciaDoImpostoTESTE, NomeDoImpostoTESTE As String
            Dim ValorDoImpostoTESTE, TotalPrecoLiquidoTESTE, TotalIrt1TESTE, TotalDescontoTESTE, TotalDesconto, TaxaDoImpostoTESTE As Double

            ' Sample values: gross 125000 with no discount gives a base of 125000, rate 5 and tax
            ' value 7000.
            NomeDoImpostoTESTE = "IVA - Taxa Reduzida"
            TaxaDoImpostoTESTE = 5
            TotalIrt1TESTE = 125000
            ValorDoImpostoTESTE = 7000

            TotalDesconto = 0
            TotalPrecoLiquidoTESTE = TotalIrt1TESTE - TotalDesconto

            Dim ItemDaLista As New FacVendaQuadroIvaRELATORIO

            ItemDaLista.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(cont, 3)
            ItemDaLista.NomeDoImposto = NomeDoImpostoTESTE
            ' The code is a fixed "000" rather than a lookup by name.
            ItemDaLista.CodigoDoImposto = "000"
            ItemDaLista.IncidenciaDoImposto = TotalPrecoLiquidoTESTE
            ItemDaLista.IncidenciaDoImpostoTexto = ItemDaLista.IncidenciaDoImposto.ToString("#,###.00").Replace(" ", ".")
            ItemDaLista.TaxaDoImposto = TaxaDoImpostoTESTE
            ItemDaLista.TaxaDoImpostoTexto = TaxaDoImpostoTESTE.ToString("#,###.00").Replace(" ", ".")
            ItemDaLista.ValorDoImposto = ValorDoImpostoTESTE
            ItemDaLista.ValorDoImpostoTexto = ItemDaLista.ValorDoImposto.ToString("#,###.00").Replace(" ", ".")

            ' As in the database path, a zero rate or zero value becomes "0,00"; the sample values
            ' here are non-zero, so both keep their formatted text.
            If TaxaDoImpostoTESTE = 0 Then

                ItemDaLista.TaxaDoImpostoTexto = "0,00"

            End If

            If ValorDoImpostoTESTE = 0 Then

                ItemDaLista.ValorDoImpostoTexto = "0,00"

            End If

            Dim ZulaEspacoLigacao As String

            ZulaEspacoLigacao = ""

            ' The accumulator is empty on this single pass, so no line break is added.
            If NomeDoImpostoStringFinal.Length > 1 Then

                ZulaEspacoLigacao = vbCrLf

            End If

            NomeDoImpostoStringFinal = NomeDoImpostoStringFinal + Espacador77 + ZulaEspacoLigacao + ItemDaLista.NomeDoImposto + Espacador77

            TaxaDoImpostoStringFinal = TaxaDoImpostoStringFinal + Espacador77 + ZulaEspacoLigacao + ItemDaLista.TaxaDoImpostoTexto + Espacador77

            IncidenciaDoImpostoStringFinal = IncidenciaDoImpostoStringFinal + Espacador77 + ZulaEspacoLigacao + ItemDaLista.IncidenciaDoImpostoTexto + Espacador77

            ValorDoImpostoStringFinal = ValorDoImpostoStringFinal + Espacador77 + ZulaEspacoLigacao + ItemDaLista.ValorDoImpostoTexto + Espacador77

            ' This path does not set TotalIncidencias or TotalValores, so they stay Nothing on the
            ' sample row.
            ItemDaLista.GlobalDesignacoes = NomeDoImpostoStringFinal
            ItemDaLista.GlobalTaxas = TaxaDoImpostoStringFinal
            ItemDaLista.GlobalIncidencias = IncidenciaDoImpostoStringFinal
            ItemDaLista.GlobalValores = ValorDoImpostoStringFinal


            ListaDeQuadroIvaTESTE.Add(ItemDaLista)

        End While


        Return ListaDeQuadroIvaTESTE


    End Function


End Class
