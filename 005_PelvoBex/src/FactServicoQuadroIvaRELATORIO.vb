' Builds the per-tax summary rows for the tax table of a service sale in a report.
' LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA reads the sale's service detail lines from either the
' proforma or the final table, grouped by tax name, and turns each group into one object holding
' numeric and text values. While it loops, it also grows newline-joined column strings and running
' totals, and copies their current state into each row. When the sale code is empty, "0" or
' "VAZIO", it returns the fixed one-row sample from LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE and
' does not touch the database.
Imports FacturacaoElectronica

Public Class FactServicoQuadroIvaRELATORIO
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
    ''' These fields are cumulative: each row holds the joined strings and totals for itself and
    ''' every earlier row, so the last row in the list carries the complete columns and totals.
    ''' </summary>
    Public Property GlobalDesignacoes As String
    Public Property GlobalTaxas As String
    Public Property GlobalIncidencias As String
    Public Property GlobalValores As String
    Public Property TotalValores As String
    Public Property TotalIncidencias As String

    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(EhProforma50 As Boolean, _
                                                              Codigo_da_Venda50 As String) As List(Of FactServicoQuadroIvaRELATORIO)

        ' Any of these three values counts as no sale, and UCase makes the VAZIO check ignore
        ' case.
        If Codigo_da_Venda50 <> "0" And _
            Codigo_da_Venda50 <> "" And _
            UCase(Codigo_da_Venda50) <> "VAZIO" Then


            'DIM

            Dim Tabela As String = ""


            ' Proforma sales keep their lines in a separate table with the same columns. The table
            ' name is concatenated into the SQL because an identifier cannot be passed as a
            ' parameter.
            If EhProforma50 = True Then
                Tabela = "tb011DetalheServicosRealizadosProf"
            Else
                Tabela = "tb011DetalheServicosRealizados"
            End If

            Dim conn As New OleDb.OleDbConnection
            Dim cmdRevisao As New OleDb.OleDbCommand

            conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            conn.Open()
            Try

            Dim SelectQuery As String
            Dim Colunas As String
            Dim Colunas1 As String
            Dim Colunas2 As String
            Dim Condicao As String
            Dim Ordem As String

            ' Columns by position are 0 tax name, 1 rate, 2 gross base (price times quantity), 3
            ' tax amount and 4 discount, and the reader indexes below depend on this order. MIN
            ' picks a single rate for each group, which only matters if lines with the same tax
            ' name carry different rates.
            Colunas1 = "NomeDoImposto, MIN(TaxaDoImpostoDeConsumo), SUM(PrecoUnitario * Quantidade), SUM(ImpostoDeConsumo * Quantidade), "
            Colunas2 = "SUM(ValorDesconto * Quantidade)"

            Colunas = Colunas1 & Colunas2

            Condicao = " WHERE CodigoVendaServico = ?"
            Ordem = " Group by NomeDoImposto"

            SelectQuery = "SELECT " & Colunas & " FROM " & Tabela & "" & Condicao & "" & Ordem & ""

            cmdRevisao.CommandText = SelectQuery
            cmdRevisao.CommandType = CommandType.Text
            cmdRevisao.Connection = conn
            ' OleDb binds parameters by position against the ? placeholder, so the name given here
            ' plays no part in matching.
            cmdRevisao.Parameters.AddWithValue("@CodigoVendaServico", Codigo_da_Venda50)


            ' Returning inside the Using disposes the reader, and the Finally then closes the
            ' connection.
            Using reader As OleDb.OleDbDataReader = cmdRevisao.ExecuteReader


            'Lista a devolver
            Dim Lista = New List(Of FactServicoQuadroIvaRELATORIO)

            Dim Indexador As Integer = 0
            Dim GlobalDesignacoes As String = ""
            Dim GlobalTaxas As String = ""
            Dim GlobalIncidencias As String = ""
            Dim GlobalValores As String = ""
            Dim TotalIncidencias As Double = 0
            Dim TotalValores As Double = 0

            Dim Imposto147 As New Lanrobex.Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            While reader.Read

                Indexador += 1

                Dim NomeDoImposto As String = reader(0)
                Dim TaxaDoImposto As Double = reader(1)
                Dim Incidencia As Double = reader(2)
                Dim Valor As Double = reader(3)
                Dim Desconto As Double = reader(4)


                ' The taxable base is the gross amount minus discounts. For example, lines summing
                ' to 10000 with 500 of discount give 9500.
                Dim IncidenciaTotal As Double = Incidencia - Desconto


                Dim ProductListVM As New FactServicoQuadroIvaRELATORIO

                ' The running counter is 1-based, so the first group gets the value built from 1,
                ' with 3 passed as the length.
                ProductListVM.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Indexador, 3)
                ProductListVM.NomeDoImposto = NomeDoImposto
                ProductListVM.CodigoDoImposto = Imposto147.BUSCAR_CODIGO_AGT_POR_NOME(NomeDoImposto)
                ProductListVM.IncidenciaDoImposto = IncidenciaTotal
                ' The format #,###.00 gives grouped thousands and two decimals in the current
                ' culture, and any plain space used as a group separator is replaced by a dot.
                ProductListVM.IncidenciaDoImpostoTexto = ProductListVM.IncidenciaDoImposto.ToString("#,###.00").Replace(" ", ".")
                ' TaxaDoImposto is a String property, so the Double rate is converted implicitly
                ' here.
                ProductListVM.TaxaDoImposto = TaxaDoImposto
                ProductListVM.TaxaDoImpostoTexto = TaxaDoImposto.ToString("#,###.00").Replace(" ", ".")
                ProductListVM.ValorDoImposto = Valor
                ProductListVM.ValorDoImpostoTexto = ProductListVM.ValorDoImposto.ToString("#,###.00").Replace(" ", ".")


                ' Zero is set to a fixed 0,00 because the format would show only the decimal part.
                If IncidenciaTotal = 0 Then
                    ProductListVM.IncidenciaDoImpostoTexto = "0,00"
                End If

                If TaxaDoImposto = 0 Then
                    ProductListVM.TaxaDoImpostoTexto = "0,00"
                End If

                If Valor = 0 Then
                    ProductListVM.ValorDoImpostoTexto = "0,00"
                End If

                ' Once the designation string holds more than one character, that is from the
                ' second row on, each appended piece gets a newline so that the strings read one
                ' line per tax group.
                Dim Espacador As String = ""
                If GlobalDesignacoes.Length > 1 Then
                    Espacador = vbNewLine
                End If


                'FILAS

                GlobalDesignacoes = GlobalDesignacoes & Espacador77 & Espacador & ProductListVM.NomeDoImposto & Espacador77
                GlobalTaxas = GlobalTaxas & Espacador & Espacador77 & ProductListVM.TaxaDoImpostoTexto & Espacador77
                GlobalIncidencias = GlobalIncidencias & Espacador77 & Espacador & ProductListVM.IncidenciaDoImpostoTexto & Espacador77
                GlobalValores = GlobalValores & Espacador77 & Espacador & ProductListVM.ValorDoImpostoTexto & Espacador77

                ' The totals add up the numeric values, not the rounded text. For example, bases
                ' of 1000 and 500 give the first row a total of 1000 and the second a total of
                ' 1500.
                TotalIncidencias += ProductListVM.IncidenciaDoImposto
                TotalValores = TotalValores + ProductListVM.ValorDoImposto

                ProductListVM.TotalIncidencias = TotalIncidencias.ToString("#,###.00").Replace(" ", ".")
                ProductListVM.TotalValores = TotalValores.ToString("#,###.00").Replace(" ", ".")


                ProductListVM.GlobalDesignacoes = GlobalDesignacoes
                ProductListVM.GlobalTaxas = GlobalTaxas
                ProductListVM.GlobalIncidencias = GlobalIncidencias
                ProductListVM.GlobalValores = GlobalValores


                Lista.Add(ProductListVM)
            End While

            ' A sale with no matching lines yields an empty list.
            Return Lista
            End Using
            Finally
                conn.Close()
            End Try

        Else

            ' The fallback skips the query and returns the fixed sample row.
            Dim ListaLOCAL = New List(Of FactServicoQuadroIvaRELATORIO)
            ListaLOCAL = LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50)
            Return ListaLOCAL


        End If


    End Function

    ''' <summary>
    ''' Produces one fixed sample row (base 125000, tax 7000, rate 5, code "000") with the same
    ''' formatting and column strings as the database path, and leaves TotalIncidencias and
    ''' TotalValores unset.
    ''' </summary>
    Private Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50 As String) As List(Of FactServicoQuadroIvaRELATORIO)
        Dim Lista = New List(Of FactServicoQuadroIvaRELATORIO)
        Dim Indexador As Integer = 0
        Dim GlobalDesignacoes As String = ""
        Dim GlobalTaxas As String = ""
        Dim GlobalIncidencias As String = ""
        Dim GlobalValores As String = ""

        Dim Imposto147 As New Lanrobex.Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' The body runs exactly once, because the counter starts at 0 and the condition fails
        ' after the first increment.
        While Indexador < 1

            Indexador += 1

            Dim NomeDoImposto As String = "IVA - Taxa Reduzida"
            Dim TaxaDoImposto As Double = 5
            Dim Incidencia As Double = 125000
            Dim Valor As Double = 7000
            Dim Desconto As Double = 0


            Dim IncidenciaTotal As Double = Incidencia - Desconto


            Dim ProductListVM As New FactServicoQuadroIvaRELATORIO

            ProductListVM.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Indexador, 3)
            ProductListVM.NomeDoImposto = NomeDoImposto
            ProductListVM.CodigoDoImposto = "000"
            ProductListVM.IncidenciaDoImposto = IncidenciaTotal
            ProductListVM.IncidenciaDoImpostoTexto = ProductListVM.IncidenciaDoImposto.ToString("#,###.00").Replace(" ", ".")
            ProductListVM.TaxaDoImposto = TaxaDoImposto
            ProductListVM.TaxaDoImpostoTexto = TaxaDoImposto.ToString("#,###.00").Replace(" ", ".")
            ProductListVM.ValorDoImposto = Valor
            ProductListVM.ValorDoImpostoTexto = ProductListVM.ValorDoImposto.ToString("#,###.00").Replace(" ", ".")


            If TaxaDoImposto = 0 Then
                ProductListVM.TaxaDoImpostoTexto = "0,00"
            End If

            If Valor = 0 Then
                ProductListVM.ValorDoImpostoTexto = "0,00"
            End If

            Dim Espacador As String = ""
            If GlobalDesignacoes.Length > 1 Then
                Espacador = vbNewLine
            End If


            ' With only one row, Espacador stays empty, so each column string is just the single
            ' formatted value wrapped in Espacador77.
            GlobalDesignacoes = GlobalDesignacoes & Espacador77 & Espacador & ProductListVM.NomeDoImposto & Espacador77
            GlobalTaxas = GlobalTaxas & Espacador77 & Espacador & ProductListVM.TaxaDoImpostoTexto & Espacador77
            GlobalIncidencias = GlobalIncidencias & Espacador77 & Espacador & ProductListVM.IncidenciaDoImpostoTexto & Espacador77
            GlobalValores = GlobalValores & Espacador77 & Espacador & ProductListVM.ValorDoImpostoTexto & Espacador77

            ProductListVM.GlobalDesignacoes = GlobalDesignacoes
            ProductListVM.GlobalTaxas = GlobalTaxas
            ProductListVM.GlobalIncidencias = GlobalIncidencias
            ProductListVM.GlobalValores = GlobalValores


            Lista.Add(ProductListVM)
        End While
        Return Lista

    End Function
 
End Class
