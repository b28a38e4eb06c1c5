''' <summary>
''' Builds the rows of a sale's tax summary for an invoice report. The public shared function sends
''' one grouped query per sale, with one group per tax name. It turns each group into a row of
''' numbers and their formatted text. It also carries running text blocks and totals forward, so
''' each row holds the accumulated content of itself and every earlier row, and the last row holds
''' the whole block. When the sale code is "0", empty or "VAZIO" (in any case), the function instead
''' returns two fixed sample rows from the private routine and reads nothing from the database.
''' </summary>
Public Class FacVendaProfQuadroIvaRELATORIO


#Region "                 Campos"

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
    ''' The four Global fields are cumulative: each row's value is the joined text of this row and
    ''' all earlier rows, with a newline before every entry after the first.
    ''' </summary>
    Public Property GlobalDesignacoes As String
    Public Property GlobalTaxas As String
    Public Property GlobalIncidencias As String
    Public Property GlobalValores As String

    ''' <summary>
    ''' Running sums up to and including this row, as formatted text; only the database path sets
    ''' them, and sample rows leave them Nothing.
    ''' </summary>
    Public Property TotalValores As String
    Public Property TotalIncidencias As String

#End Region


#Region "            METODOS              "

    ''' <summary>
    ''' Returns one row per distinct NomeDoImposto among the detail lines of the given sale, in the
    ''' order the reader yields the groups.
    ''' </summary>
    Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50 As String) As List(Of FacVendaProfQuadroIvaRELATORIO)

        ' In VB string comparison a Nothing code equals "", so it also goes to the sample branch.
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then

            Dim Conn As New OleDb.OleDbConnection
            Dim cmd As New OleDb.OleDbCommand
            Conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
            Conn.Open()

            ' The reader reads these columns by position 0 to 4, so their order must not change.
            ' MIN picks a single rate for the group, and each sum is weighted by Quantidade.
            Dim Campos As String = "NomeDoImposto, MIN(TaxaDoImpostoDeConsumo), SUM(PrecoUnitario * Quantidade), SUM(ImpostoDeConsumo * Quantidade), "
            Dim Linha As String = "SUM(ValorDesconto * Quantidade)"

            Dim Campos_03 As String = Campos & Linha

            Dim Condicao As String = " WHERE CodigoVenda = ?"
            Dim Agrupar As String = " Group by NomeDoImposto"

            Dim TodoOSql As String = "SELECT " & Campos_03 & " FROM tb03DetalheVendaMercadoriasProf" & Condicao & "" & Agrupar & ""
            cmd.CommandText = TodoOSql
            cmd.CommandType = CommandType.Text
            cmd.Connection = Conn
            ' OleDb binds parameters by position, not by name, so this single value fills the one
            ' "?" in the WHERE clause.
            cmd.Parameters.AddWithValue("?", Codigo_da_Venda50)
            Dim Leitor As OleDb.OleDbDataReader

            Leitor = cmd.ExecuteReader()

            Dim Lista As New List(Of FacVendaProfQuadroIvaRELATORIO)
            Dim Contador As Integer = 0
            Dim GlobalDesignacoes As String = ""
            Dim GlobalIncidencias As String = ""
            Dim GlobalTaxas As String = ""
            Dim GlobalValores As String = ""

            Dim TotalIncidencias As Double = 0.0
            Dim TotalValores As Double = 0.0


            Dim C As New Lanrobex.Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

            While Leitor.Read

                Contador = Contador + 1
                Dim DesignacaoDoImposto As String = Leitor(0)

                Dim TaxaDoImposto As Double = Leitor(1)
                Dim Valor As Double = Leitor(2)
                Dim ImpostoDeConsumo As Double = Leitor(3)
                Dim Desconto_total As Double = Leitor(4)


                ' The base is the gross amount minus the discount. For example, a gross of 1000
                ' and a discount of 20 give a base of 980. The tax amount is the summed
                ' ImpostoDeConsumo as stored; it is not worked out from the rate.
                Dim Base_Total As Double = Valor - Desconto_total
                Dim Valor_do_Iva As Double = ImpostoDeConsumo

                Dim ObjectoLinha As New FacVendaProfQuadroIvaRELATORIO

                ' Contador numbers the groups 1, 2, 3 and so on, and Torvalor.Converter formats
                ' each number to a length of 3.
                ObjectoLinha.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 3)
                ObjectoLinha.NomeDoImposto = DesignacaoDoImposto
                ObjectoLinha.CodigoDoImposto = C.BUSCAR_CODIGO_AGT_POR_NOME(DesignacaoDoImposto)

                ObjectoLinha.IncidenciaDoImposto = Base_Total
                ' The group separator in "#,###.00" comes from the current culture; Replace turns
                ' a plain-space separator into a dot.
                ObjectoLinha.IncidenciaDoImpostoTexto = ObjectoLinha.IncidenciaDoImposto.ToString("#,###.00").Replace(" ", ".")

                ObjectoLinha.TaxaDoImposto = TaxaDoImposto
                ObjectoLinha.TaxaDoImpostoTexto = TaxaDoImposto.ToString("#,###.00").Replace(" ", ".")

                ObjectoLinha.ValorDoImposto = Valor_do_Iva
                ObjectoLinha.ValorDoImpostoTexto = ObjectoLinha.ValorDoImposto.ToString("#,###.00").Replace(" ", ".")

                ' "#,###.00" leaves no integer digit, so zero would print as only ",00" or ".00".
                ' A zero base, rate or tax amount is written as "0,00" instead.
                If Base_Total = 0 Then : ObjectoLinha.IncidenciaDoImpostoTexto = "0,00" : End If
                If TaxaDoImposto = 0 Then : ObjectoLinha.TaxaDoImpostoTexto = "0,00" : End If
                If Valor_do_Iva = 0 Then : ObjectoLinha.ValorDoImpostoTexto = "0,00" : End If


                Dim Quebra As String = ""
                ' The first entry gets no newline. Once the designation accumulator holds more
                ' than one character, every later entry, in all four columns, is preceded by a
                ' newline, so entries stack one per line.
                If GlobalDesignacoes.Length > 1 Then Quebra = vbNewLine

                ' Every entry is wrapped in Espacador77 on both sides, in the same pattern for all
                ' four columns, so their lines stay parallel.
                GlobalDesignacoes = GlobalDesignacoes & MuduloFTUniversal.Espacador77 & Quebra & ObjectoLinha.NomeDoImposto & MuduloFTUniversal.Espacador77
                GlobalTaxas = GlobalTaxas & MuduloFTUniversal.Espacador77 & Quebra & ObjectoLinha.TaxaDoImpostoTexto & MuduloFTUniversal.Espacador77
                GlobalIncidencias = GlobalIncidencias & MuduloFTUniversal.Espacador77 & Quebra & ObjectoLinha.IncidenciaDoImpostoTexto & MuduloFTUniversal.Espacador77
                GlobalValores = GlobalValores & MuduloFTUniversal.Espacador77 & Quebra & ObjectoLinha.ValorDoImpostoTexto & MuduloFTUniversal.Espacador77

                TotalIncidencias = TotalIncidencias + ObjectoLinha.IncidenciaDoImposto
                ' The totals add up the numeric values, not the patched texts. With bases of 980
                ' and 500, row 1 carries a total of 980 and row 2 carries 1480.
                TotalValores = TotalValores + ObjectoLinha.ValorDoImposto

                ObjectoLinha.TotalIncidencias = TotalIncidencias.ToString("#,###.00").Replace(" ", ".")
                ObjectoLinha.TotalValores = TotalValores.ToString("#,###.00").Replace(" ", ".")

                ' Strings are immutable, so each row keeps the accumulated text as it stood at its
                ' own step, and earlier rows keep their shorter versions.
                ObjectoLinha.GlobalDesignacoes = GlobalDesignacoes
                ObjectoLinha.GlobalTaxas = GlobalTaxas
                ObjectoLinha.GlobalIncidencias = GlobalIncidencias
                ObjectoLinha.GlobalValores = GlobalValores

                Lista.Add(ObjectoLinha)

            End While


            Conn.Close()

            Return Lista

        Else

            Dim Lista_teste As New List(Of FacVendaProfQuadroIvaRELATORIO)
            ' The sample rows let the report be laid out without a real sale.
            Lista_teste = FacVendaProfQuadroIvaRELATORIO.LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50)

            Return Lista_teste

        End If


    End Function

    ''' <summary>
    ''' Produces two identical sample rows with fixed values and code "000". A rate of 14 and a
    ''' gross of 1000 less a discount of 20 give a base of 980, with a tax amount of 20. The Total
    ''' fields are never set.
    ''' </summary>
    Private Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50 As String) As List(Of FacVendaProfQuadroIvaRELATORIO)

        Dim Lista As New List(Of FacVendaProfQuadroIvaRELATORIO)

        Dim Contador As Integer = 0
        Dim GlobalDesignacoes As String = ""
        Dim GlobalIncidencias As String = ""
        Dim GlobalTaxas As String = ""
        Dim GlobalValores As String = ""


        Dim C As New Lanrobex.Imposto(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

        ' Runs twice, for Contador values 1 and 2, which also gives the two NumeroOrdem values.
        While Contador < 2

            Contador = Contador + 1
            Dim DesignacaoDoImposto As String = "xxxxxxxxxxxxxxxxxxxxxxxxxx"
            Dim TaxaDoImposto As Double = 14.0
            Dim Valor As Double = 1000.0
            Dim ImpostoDeConsumo As Double = 20.0

            Dim Desconto_total As Double = 20.0

            Dim Base_Total As Double = Valor - Desconto_total

            Dim ObjectoLinha As New FacVendaProfQuadroIvaRELATORIO

            ObjectoLinha.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contador, 3)
            ObjectoLinha.NomeDoImposto = DesignacaoDoImposto
            ObjectoLinha.CodigoDoImposto = "000"

            ObjectoLinha.IncidenciaDoImposto = Base_Total
            ObjectoLinha.IncidenciaDoImpostoTexto = ObjectoLinha.IncidenciaDoImposto.ToString("#,###.00").Replace(" ", ".")

            ObjectoLinha.TaxaDoImposto = TaxaDoImposto
            ObjectoLinha.TaxaDoImpostoTexto = TaxaDoImposto.ToString("#,###.00").Replace(" ", ".")

            ObjectoLinha.ValorDoImposto = ImpostoDeConsumo
            ObjectoLinha.ValorDoImpostoTexto = ObjectoLinha.ValorDoImposto.ToString("#,###.00").Replace(" ", ".")

            ' There is no zero check on the base here; with these fixed values neither check
            ' triggers.
            If TaxaDoImposto = 0 Then : ObjectoLinha.TaxaDoImpostoTexto = "0,00" : End If
            If ImpostoDeConsumo = 0 Then : ObjectoLinha.ValorDoImpostoTexto = "0,00" : End If


            Dim Quebra As String = ""
            If GlobalDesignacoes.Length > 1 Then Quebra = vbNewLine

            ' The spacing differs from the database path. Designations get two spacers before the
            ' newline, while rates put the newline before their spacer.
            GlobalDesignacoes = GlobalDesignacoes & MuduloFTUniversal.Espacador77 & MuduloFTUniversal.Espacador77 & Quebra & ObjectoLinha.NomeDoImposto & MuduloFTUniversal.Espacador77
            GlobalTaxas = GlobalTaxas & Quebra & MuduloFTUniversal.Espacador77 & ObjectoLinha.TaxaDoImpostoTexto & MuduloFTUniversal.Espacador77
            GlobalIncidencias = GlobalIncidencias & MuduloFTUniversal.Espacador77 & Quebra & ObjectoLinha.IncidenciaDoImpostoTexto & MuduloFTUniversal.Espacador77
            GlobalValores = GlobalValores & MuduloFTUniversal.Espacador77 & Quebra & ObjectoLinha.ValorDoImpostoTexto & MuduloFTUniversal.Espacador77


            ObjectoLinha.GlobalDesignacoes = GlobalDesignacoes
            ObjectoLinha.GlobalTaxas = GlobalTaxas
            ObjectoLinha.GlobalIncidencias = GlobalIncidencias
            ObjectoLinha.GlobalValores = GlobalValores

            Lista.Add(ObjectoLinha)


        End While


        Return Lista

    End Function

#End Region

End Class
