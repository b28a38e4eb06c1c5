' Builds the rows of a tax summary table for a credit note report, with one row per tax code found
' in the detail lines whose CodigoContraVenda matches the given code. The main function groups
' those lines in the database and works out each code's taxable base. It formats the amounts as
' text and appends them to four running columns separated by line breaks, which each row copies as
' it goes, so the last row holds the whole table. When the code is "0", empty or "VAZIO", it
' returns the fixed one-row sample from the second function instead. Both functions repeat the
' same formatting and accumulation steps, so a change to one usually belongs in the other too.
#Region "IMPORTS"

Imports System.Data.OleDb
Imports Lanrobex
Imports Torvalor

#End Region

Public Class NotaCreditoUniversalQuadroIvaRELATORIO

    ''' <summary>
    ''' Position of the row in the result, built from the one-based row counter with a length
    ''' argument of 2.
    ''' </summary>
    Public Property NumeroOrdem As String
    Public Property CodigoDoImposto As String

    Public Property NomeDoImposto As String

    ''' <summary>
    ''' Holds the rate as text; the callers assign a Double, which is converted implicitly.
    ''' </summary>
    Public Property TaxaDoImposto As String
    Public Property TaxaDoImpostoTexto As String

    ''' <summary>
    ''' Taxable base for the tax code: the summed line totals minus the summed line discounts, each
    ''' weighted by quantity.
    ''' </summary>
    Public Property IncidenciaDoImposto As Double
    Public Property IncidenciaDoImpostoTexto As String

    Public Property ValorDoImposto As Double
    Public Property ValorDoImpostoTexto As String

    ''' <summary>
    ''' Cumulative columns: each row holds the entries of every row up to and including itself,
    ''' joined by vbCrLf, so only the last row of a list carries the complete table.
    ''' </summary>
    Public Property GlobalDesignacoes As String
    Public Property GlobalTaxas As String
    Public Property GlobalIncidencias As String
    Public Property GlobalValores As String

    'AQUI INCIDE OS DIFERENTES QUADROS DE IVA
    Public Property TodasTaxasResumo As String = "xxxxxxxxxxxxxxxxxxx"
    Public Property TodasIncidencias As String = "xxxxxxxxxxxxxxxxxxx"
    Public Property TodosValores As String = "xxxxxxxxxxxxxxxxxxx"


    ''' <summary>
    ''' Returns one row per distinct CodigoDoImposto, in the order the reader yields the groups. The
    ''' sentinel codes "0", "" and "VAZIO" (in any case) skip the database. When no detail lines
    ''' match, the result is an empty list.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(ByVal Codigo_da_Venda50 As String) As List(Of NotaCreditoUniversalQuadroIvaRELATORIO)

        If Not Codigo_da_Venda50 = "0" And Not Codigo_da_Venda50 = "" And Not UCase(Codigo_da_Venda50) = "VAZIO" Then

            ' Resolves the display name for each tax code inside the loop, with one lookup per
            ' row.
            Dim imposto = New Imposto(dalbenia.String_de_Conexao)

            Using CONEXAO As New OleDbConnection, COMANDO As New OleDbCommand

            CONEXAO.ConnectionString = dalbenia.String_de_Conexao
            CONEXAO.Open()

            ' The loop reads these columns by position: 0 is the code, 1 the lowest rate in the
            ' group, 2 the gross total, 3 the tax total and 4 the discount total, so their order
            ' here must not change.
            Dim Inteiros As String = "CodigoDoImposto, MIN(TaxaDoImpostoDeConsumo), " &
                      "SUM(PrecoUnitario * Quantidade), SUM(ImpostoDeConsumo * Quantidade), "

            Dim Decimais As String = "SUM(ValorDesconto * Quantidade)"

            Dim Colunas As String = Inteiros & Decimais

            'filtro
            Dim FILTRO_WHERE As String = " WHERE CodigoContraVenda = ?"
            Dim FILTRO_GROUP_BY As String = " Group by CodigoDoImposto"

            Dim ComandoSQL As String

            ComandoSQL = "SELECT " & Colunas & " FROM tb03DetalheContraVendaMercadorias" & FILTRO_WHERE & "" & FILTRO_GROUP_BY & ""

            COMANDO.CommandText = ComandoSQL
            COMANDO.CommandType = CommandType.Text
            COMANDO.Connection = CONEXAO
            ' OleDb binds the positional "?" placeholder by order, so the name given here has no
            ' effect on matching.
            COMANDO.Parameters.AddWithValue("@CodigoContraVenda", Codigo_da_Venda50)

            Using LEITOR As OleDbDataReader = COMANDO.ExecuteReader

            Dim TodasAsTaxas As New List(Of NotaCreditoUniversalQuadroIvaRELATORIO)

            Dim CONTADOR_DE_ITENS As Integer = 0

            Dim GLOBAL_TOTAL_DESIGNACOES_NIFS As String = ""

            Dim GLOBAL_TOTAL_TAXAS_NIFS As String = ""
            Dim GLOBAL_TOTAL_INCIDENCIAS_NIFS As String = ""
            Dim GLOBAL_TOTAL_VALORES_NIFS As String = ""

            While LEITOR.Read

                CONTADOR_DE_ITENS = CONTADOR_DE_ITENS + 1

                Dim CodigoDoImposto As String = LEITOR.Item(0)

                Dim TaxaDoImpostoDeConsumo As Double = LEITOR.Item(1)

                Dim ValorPrecoTotalSemIVA As Double = LEITOR.Item(2)
                Dim ValorDoImposto As Double = LEITOR.Item(3)
                Dim ValorDoDescontoDosItens As Double = LEITOR.Item(4)

                ' Example: a line with price 100, quantity 3 and discount 5 adds 300 to the gross
                ' and 15 to the discount, giving a base of 285.
                Dim IncidenciaDoImposto As Double = ValorPrecoTotalSemIVA - ValorDoDescontoDosItens

                Dim AVerdadeAMamasIsso As New NotaCreditoUniversalQuadroIvaRELATORIO

                AVerdadeAMamasIsso.NumeroOrdem = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(CONTADOR_DE_ITENS, 2)
                AVerdadeAMamasIsso.CodigoDoImposto = CodigoDoImposto
                AVerdadeAMamasIsso.NomeDoImposto = imposto.BUSCAR_NOME_POR_CODIGO_AGT(CodigoDoImposto)

                AVerdadeAMamasIsso.IncidenciaDoImposto = IncidenciaDoImposto
                ' The Replace turns a space used as the group separator by the current culture
                ' into a dot, so 12 345,50 becomes 12.345,50 in a culture that uses a decimal
                ' comma.
                AVerdadeAMamasIsso.IncidenciaDoImpostoTexto = AVerdadeAMamasIsso.IncidenciaDoImposto.ToString("#,###.00").Replace(" ", ".")

                AVerdadeAMamasIsso.TaxaDoImposto = TaxaDoImpostoDeConsumo
                AVerdadeAMamasIsso.TaxaDoImpostoTexto = TaxaDoImpostoDeConsumo.ToString("#,###.00").Replace(" ", ".")

                AVerdadeAMamasIsso.ValorDoImposto = ValorDoImposto
                AVerdadeAMamasIsso.ValorDoImpostoTexto = AVerdadeAMamasIsso.ValorDoImposto.ToString("#,###.00").Replace(" ", ".")

                ' "#,###.00" prints zero with no leading digit, so zero base, zero rate and zero
                ' tax are forced to "0,00".
                If IncidenciaDoImposto = 0 Then AVerdadeAMamasIsso.IncidenciaDoImpostoTexto = "0,00"
                If TaxaDoImpostoDeConsumo = 0 Then AVerdadeAMamasIsso.TaxaDoImpostoTexto = "0,00"
                If ValorDoImposto = 0 Then AVerdadeAMamasIsso.ValorDoImpostoTexto = "0,00"

                'VALORES DE ACUMULACAO DAS VARIAS TAXAS E IMPOSTOS (IVA, IS, NS, ISE)

                Dim UNIAO_NOMES_DE_IMPOSTOS As String = ""
                ' The separator is added only once the names column holds more than one character,
                ' so the first entry starts without a break. The same separator then goes into all
                ' four columns, which keeps their lines aligned with each other.
                If GLOBAL_TOTAL_DESIGNACOES_NIFS.Length > 1 Then UNIAO_NOMES_DE_IMPOSTOS = vbCrLf
                GLOBAL_TOTAL_DESIGNACOES_NIFS = _
                    GLOBAL_TOTAL_DESIGNACOES_NIFS & UNIAO_NOMES_DE_IMPOSTOS & _
                        AVerdadeAMamasIsso.NomeDoImposto

                GLOBAL_TOTAL_TAXAS_NIFS = GLOBAL_TOTAL_TAXAS_NIFS & UNIAO_NOMES_DE_IMPOSTOS & _
                    AVerdadeAMamasIsso.TaxaDoImpostoTexto

                GLOBAL_TOTAL_INCIDENCIAS_NIFS = GLOBAL_TOTAL_INCIDENCIAS_NIFS & UNIAO_NOMES_DE_IMPOSTOS & _
                    AVerdadeAMamasIsso.IncidenciaDoImpostoTexto

                GLOBAL_TOTAL_VALORES_NIFS = GLOBAL_TOTAL_VALORES_NIFS & UNIAO_NOMES_DE_IMPOSTOS & _
                    AVerdadeAMamasIsso.ValorDoImpostoTexto

                'CRIACAO DOS QUADROS DE TOTALS

                AVerdadeAMamasIsso.GlobalDesignacoes = GLOBAL_TOTAL_DESIGNACOES_NIFS
                ' Copies the columns as they stand after this row, so earlier rows hold shorter
                ' prefixes of the final table.
                AVerdadeAMamasIsso.GlobalTaxas = GLOBAL_TOTAL_TAXAS_NIFS
                AVerdadeAMamasIsso.GlobalIncidencias = GLOBAL_TOTAL_INCIDENCIAS_NIFS
                AVerdadeAMamasIsso.GlobalValores = GLOBAL_TOTAL_VALORES_NIFS

                TodasAsTaxas.Add(AVerdadeAMamasIsso)


            End While

            ' The Using blocks also dispose the reader, command and connection when the Return
            ' below leaves them.
            CONEXAO.Close()

            Return TodasAsTaxas

            End Using
            End Using

        Else

            ' The empty list made here is replaced at once by the sample list.
            Dim lista = New List(Of NotaCreditoUniversalQuadroIvaRELATORIO)
            lista = LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE()

            Return lista

        End If

    End Function

    ''' <summary>
    ''' Builds a single sample row with fixed values: a rate of 5, a base of 10000 and a tax of 500.
    ''' The name and code are set directly instead of coming from the database, but the Imposto
    ''' instance is still created from the connection string.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE() As List(Of NotaCreditoUniversalQuadroIvaRELATORIO)

        Dim imposto = New Imposto(dalbenia.String_de_Conexao)

        Dim TodasAsTaxas As New List(Of NotaCreditoUniversalQuadroIvaRELATORIO)

        Dim CONTADOR_DE_ITENS As Integer = 0

        Dim GLOBAL_TOTAL_DESIGNACOES_NIFS As String = ""

        Dim GLOBAL_TOTAL_TAXAS_NIFS As String = ""
        Dim GLOBAL_TOTAL_INCIDENCIAS_NIFS As String = ""
        Dim GLOBAL_TOTAL_VALORES_NIFS As String = ""

        ' The range 0 To 1 - 1 runs the body exactly once.
        For i As Integer = 0 To 1 - 1

            CONTADOR_DE_ITENS = CONTADOR_DE_ITENS + 1

            Dim CodigoDoImposto As String = "0"

            Dim TaxaDoImpostoDeConsumo As Double = 5

            '===========================================
            Dim ValorPrecoTotalSemIVA As Double = 10000
            Dim ValorDoImposto As Double = 500
            Dim ValorDoDescontoDosItens As Double = 0
            '===========================================

            Dim IncidenciaDoImposto As Double = ValorPrecoTotalSemIVA - ValorDoDescontoDosItens

            Dim AVerdadeAMamasIsso As New NotaCreditoUniversalQuadroIvaRELATORIO

            AVerdadeAMamasIsso.NumeroOrdem = Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(CONTADOR_DE_ITENS, 2)
            AVerdadeAMamasIsso.CodigoDoImposto = CodigoDoImposto
            AVerdadeAMamasIsso.NomeDoImposto = "IVA - Taxa reduzida"

            AVerdadeAMamasIsso.IncidenciaDoImposto = IncidenciaDoImposto
            AVerdadeAMamasIsso.IncidenciaDoImpostoTexto = AVerdadeAMamasIsso.IncidenciaDoImposto.ToString("#,###.00").Replace(" ", ".")

            AVerdadeAMamasIsso.TaxaDoImposto = TaxaDoImpostoDeConsumo
            AVerdadeAMamasIsso.TaxaDoImpostoTexto = TaxaDoImpostoDeConsumo.ToString("#,###.00").Replace(" ", ".")

            AVerdadeAMamasIsso.ValorDoImposto = ValorDoImposto
            AVerdadeAMamasIsso.ValorDoImpostoTexto = AVerdadeAMamasIsso.ValorDoImposto.ToString("#,###.00").Replace(" ", ".")

            ' Only the rate and the tax get the zero override here, because the fixed base of
            ' 10000 is never zero.
            If TaxaDoImpostoDeConsumo = 0 Then AVerdadeAMamasIsso.TaxaDoImpostoTexto = "0,00"
            If ValorDoImposto = 0 Then AVerdadeAMamasIsso.ValorDoImpostoTexto = "0,00"

            Dim UNIAO_NOMES_DE_IMPOSTOS As String = ""
            ' This runs on the first and only pass, so the names column is still empty and no line
            ' break is added.
            If GLOBAL_TOTAL_DESIGNACOES_NIFS.Length > 1 Then UNIAO_NOMES_DE_IMPOSTOS = vbCrLf
            GLOBAL_TOTAL_DESIGNACOES_NIFS = _
                GLOBAL_TOTAL_DESIGNACOES_NIFS & UNIAO_NOMES_DE_IMPOSTOS & _
                    AVerdadeAMamasIsso.NomeDoImposto

            GLOBAL_TOTAL_TAXAS_NIFS = GLOBAL_TOTAL_TAXAS_NIFS & UNIAO_NOMES_DE_IMPOSTOS & _
                AVerdadeAMamasIsso.TaxaDoImpostoTexto

            GLOBAL_TOTAL_INCIDENCIAS_NIFS = GLOBAL_TOTAL_INCIDENCIAS_NIFS & UNIAO_NOMES_DE_IMPOSTOS & _
                AVerdadeAMamasIsso.IncidenciaDoImpostoTexto

            GLOBAL_TOTAL_VALORES_NIFS = GLOBAL_TOTAL_VALORES_NIFS & UNIAO_NOMES_DE_IMPOSTOS & _
                AVerdadeAMamasIsso.ValorDoImpostoTexto

            'CRIACAO DOS QUADROS DE TOTALS

            AVerdadeAMamasIsso.GlobalDesignacoes = GLOBAL_TOTAL_DESIGNACOES_NIFS
            AVerdadeAMamasIsso.GlobalTaxas = GLOBAL_TOTAL_TAXAS_NIFS
            AVerdadeAMamasIsso.GlobalIncidencias = GLOBAL_TOTAL_INCIDENCIAS_NIFS
            AVerdadeAMamasIsso.GlobalValores = GLOBAL_TOTAL_VALORES_NIFS

            TodasAsTaxas.Add(AVerdadeAMamasIsso)

        Next

        Return TodasAsTaxas

    End Function

End Class
