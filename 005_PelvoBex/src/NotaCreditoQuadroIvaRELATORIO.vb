' Builds the tax summary rows for a credit-note report, one row per tax code, from the detail
' lines of a counter-sale. The public function either queries the database or, for a blank, "0" or
' "VAZIO" sale code, hands off to a private routine that returns one fixed sample row. Both paths
' fill each row the same way: numeric amounts, their formatted text, and four running multi-line
' strings. Each row carries those strings as accumulated up to that row, so the last row in the
' list holds the complete columns.
Imports System.Data.OleDb
''' <summary>
''' Each instance is one report line. The Global properties hold CRLF-joined text covering this row
''' and every row before it.
''' </summary>
Public Class NotaCreditoQuadroIvaRELATORIO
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


    '/////////////////////////ST0CK/////////////////////////
    Public Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA(Codigo_da_Venda50 As String) As List(Of NotaCreditoQuadroIvaRELATORIO)

        ' VB's And evaluates all three tests. Any of these three values sends the call to the
        ' sample routine instead of the database.
        If Codigo_da_Venda50 <> "0" And Codigo_da_Venda50 <> "" And UCase(Codigo_da_Venda50) <> "VAZIO" Then

            ' The tax-name lookup object shares the report's connection string. It is called once
            ' per grouped row.
            Dim _Imposto As New Lanrobex.Imposto(dalbenia.String_de_Conexao)
            Dim Conn As New OleDbConnection
            Dim cmd As New OleDbCommand
            Conn.ConnectionString = dalbenia.String_de_Conexao
            Conn.Open()
            Try

            Dim Sql As String
            ' Column order fixes the reader indexes used below: 0 is the code, 1 the lowest rate
            ' in the group, 2 the gross amount, 3 the tax, and 4 the discount, all weighted by
            ' quantity.
            Dim sqlPARTE1 As String = "CodigoDoImposto, MIN(TaxaDoImpostoDeConsumo), SUM(PrecoUnitario * Quantidade), SUM(ImpostoDeConsumo * Quantidade), "
            Dim sqlPARTE2 As String = "SUM(ValorDesconto * Quantidade)"

            Dim sqlPARTE12 As String = sqlPARTE1 & sqlPARTE2

            Dim Where As String = " WHERE CodigoContraVenda = ?"
            Dim Groupby As String = " Group by CodigoDoImposto"

            ' Grouping by CodigoDoImposto yields one result row per distinct tax code on the sale.
            ' A sale with no detail lines returns an empty list.
            Sql = "SELECT " & sqlPARTE12 & " FROM tb03DetalheContraVendaMercadorias" & Where & "" & Groupby & ""


            cmd.CommandText = Sql
            cmd.CommandType = CommandType.Text
            cmd.Connection = Conn
            ' OleDb binds parameters by position to the "?" placeholder, so the name given here
            ' does not affect the binding.
            cmd.Parameters.AddWithValue("@CodigoContraVenda", Codigo_da_Venda50)
            Dim ListofVendas As New List(Of NotaCreditoQuadroIvaRELATORIO)
            Using Dr As OleDbDataReader = cmd.ExecuteReader

            Dim Contagem As Integer = 0

            Dim ivaGlobal As String = ""
            Dim taxaGlobal As String = ""
            Dim incidenciaGlobal As String = ""
            Dim valorGlobal As String = ""

            While Dr.Read
                Contagem += 1

                ' These are implicit conversions from the reader values. A DBNull in any column,
                ' for example a NULL sum, raises a cast exception, and the Finally block still
                ' closes the connection.
                Dim codigooo As String = Dr(0)
                Dim taxaaa As Double = Dr(1)

                Dim preoounitario As Double = Dr(2)
                Dim impostodeconsumooo As Double = Dr(3)
                Dim valorDeDEScontooo As Double = Dr(4)
                ' The taxable base is the gross total minus the discount total. For example, a
                ' gross of 1200 and discounts of 200 give a base of 1000.
                Dim Incidencia As Double = preoounitario - valorDeDEScontooo


                Dim Linha_do_Documento As New NotaCreditoQuadroIvaRELATORIO

                ' Contagem counts rows in reader order, starting at 1. It is passed with a width
                ' argument of 2.
                Linha_do_Documento.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contagem, 2)
                Linha_do_Documento.CodigoDoImposto = codigooo
                Linha_do_Documento.NomeDoImposto = _Imposto.BUSCAR_NOME_POR_CODIGO_AGT(codigooo)
                Linha_do_Documento.IncidenciaDoImposto = Incidencia
                ' After culture-dependent formatting, any ordinary space characters, such as those
                ' used as group separators, become dots.
                Linha_do_Documento.IncidenciaDoImpostoTexto = Linha_do_Documento.IncidenciaDoImposto.ToString("#,###.00").Replace(" ", ".")
                Linha_do_Documento.TaxaDoImposto = taxaaa
                Linha_do_Documento.TaxaDoImpostoTexto = taxaaa.ToString("#,###.00").Replace(" ", ".")
                Linha_do_Documento.ValorDoImposto = impostodeconsumooo
                Linha_do_Documento.ValorDoImpostoTexto = Linha_do_Documento.ValorDoImposto.ToString("#,###.00").Replace(" ", ".")

                ' With this format, zero prints as only the decimal separator and "00". Base, rate
                ' and tax are forced to a literal "0,00".
                If Incidencia = 0 Then
                    Linha_do_Documento.IncidenciaDoImpostoTexto = "0,00"
                End If
                If taxaaa = 0 Then
                    Linha_do_Documento.TaxaDoImpostoTexto = "0,00"
                End If
                If impostodeconsumooo = 0 Then
                    Linha_do_Documento.ValorDoImpostoTexto = "0,00"
                End If


                ' A line break is inserted only once the accumulated names exceed one character.
                ' If the first name is empty or a single character, the next name is appended on
                ' the same line. With names "A1" then "B2", the second row's GlobalDesignacoes is
                ' "A1" CRLF "B2".
                Dim LineCode As String = ""
                If ivaGlobal.Length > 1 Then
                    LineCode = vbCrLf
                End If

                ivaGlobal &= LineCode & Linha_do_Documento.NomeDoImposto
                taxaGlobal &= LineCode & Linha_do_Documento.TaxaDoImpostoTexto
                incidenciaGlobal &= LineCode & Linha_do_Documento.IncidenciaDoImpostoTexto
                valorGlobal &= LineCode & Linha_do_Documento.ValorDoImpostoTexto

                ' The four Global strings are snapshots, so earlier rows keep their shorter
                ' versions.
                Linha_do_Documento.GlobalDesignacoes = ivaGlobal
                Linha_do_Documento.GlobalTaxas = taxaGlobal
                Linha_do_Documento.GlobalIncidencias = incidenciaGlobal
                Linha_do_Documento.GlobalValores = valorGlobal

                ListofVendas.Add(Linha_do_Documento)
            End While
            End Using

            ' The Finally block runs before the list actually returns, so the connection is closed
            ' on both success and exception.
            Return (ListofVendas)
            Finally
                Conn.Close()
            End Try
        Else
            Dim ListofVendas As New List(Of NotaCreditoQuadroIvaRELATORIO)
            ' The result comes from fixed values, not from the database.
            ListofVendas = LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50)
            Return (ListofVendas)
        End If
    End Function

    ''' <summary>
    ''' This routine produces one hard-coded line and needs no database access for its amounts or
    ''' name. It still builds the list the same way as the query path, including the running Global
    ''' strings.
    ''' </summary>
    Private Shared Function LISTAR_TODOS_PRODUTOS_DE_UMA_VENDA_TESTE(Codigo_da_Venda50 As String) As List(Of NotaCreditoQuadroIvaRELATORIO)
        Dim _Imposto As New Lanrobex.Imposto(dalbenia.String_de_Conexao)
        Dim ListofVendas As New List(Of NotaCreditoQuadroIvaRELATORIO)

        Dim Contagem As Integer = 0

        Dim ivaGlobal As String = ""
        Dim taxaGlobal As String = ""
        Dim incidenciaGlobal As String = ""
        Dim valorGlobal As String = ""

        ' The range 0 To 0 runs the body exactly once.
        For Gettrr As Integer = 0 To 0
            Contagem += 1

            Dim codigooo As String = "0"
            Dim taxaaa As Double = 5
            Dim preoounitario As Double = 10000
            Dim impostodeconsumooo As Double = 500
            Dim valorDeDEScontooo As Double = 0
            ' The base here is 10000 - 0 = 10000, with a rate of 5 and a tax of 500, which is 5%
            ' of 10000.
            Dim incidencia As Double = preoounitario - valorDeDEScontooo


            Dim Linha_do_Documento As New NotaCreditoQuadroIvaRELATORIO

            Linha_do_Documento.NumeroOrdem = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Contagem, 2)
            Linha_do_Documento.CodigoDoImposto = codigooo
            Linha_do_Documento.NomeDoImposto = "IVA - Taxa reduzida"
            Linha_do_Documento.IncidenciaDoImposto = incidencia
            Linha_do_Documento.IncidenciaDoImpostoTexto = Linha_do_Documento.IncidenciaDoImposto.ToString("#,###.00").Replace(" ", ".")
            Linha_do_Documento.TaxaDoImposto = taxaaa
            Linha_do_Documento.TaxaDoImpostoTexto = taxaaa.ToString("#,###.00").Replace(" ", ".")
            Linha_do_Documento.ValorDoImposto = impostodeconsumooo
            Linha_do_Documento.ValorDoImpostoTexto = Linha_do_Documento.ValorDoImposto.ToString("#,###.00").Replace(" ", ".")

            ' There is no zero check for the base, since 10000 is never zero.
            If taxaaa = 0 Then
                Linha_do_Documento.TaxaDoImpostoTexto = "0,00"
            End If
            If impostodeconsumooo = 0 Then
                Linha_do_Documento.ValorDoImpostoTexto = "0,00"
            End If


            Dim LineCode As String = ""
            If ivaGlobal.Length > 1 Then
                LineCode = vbCrLf
            End If

            ivaGlobal &= LineCode & Linha_do_Documento.NomeDoImposto
            taxaGlobal &= LineCode & Linha_do_Documento.TaxaDoImpostoTexto
            incidenciaGlobal &= LineCode & Linha_do_Documento.IncidenciaDoImpostoTexto
            valorGlobal &= LineCode & Linha_do_Documento.ValorDoImpostoTexto

            Linha_do_Documento.GlobalDesignacoes = ivaGlobal
            Linha_do_Documento.GlobalTaxas = taxaGlobal
            Linha_do_Documento.GlobalIncidencias = incidenciaGlobal
            Linha_do_Documento.GlobalValores = valorGlobal

            ListofVendas.Add(Linha_do_Documento)

        Next
        Return (ListofVendas)
    End Function

    '/////////////////////////ST0CK/////////////////////////
End Class
