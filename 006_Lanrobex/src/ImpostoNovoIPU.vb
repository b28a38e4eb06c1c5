' Reads source-withholding data from an OLE DB database. For a single item, it reads the
' withholding flag and rate from the products or services table. For a service sale, it sums a
' withholding total over the sale's detail lines. Each method opens its own connection from the
' given string, runs one parameterised SELECT and closes the connection in a Finally block. The
' two sale-level functions run the same query and the same arithmetic, so they return equal values
' for the same sale code.
Imports System.Data.OleDb

Public Class ImpostoNovoIPU
    Public Property PossuiRetencao() As Boolean
    Public Property TaxaRetencao() As Double
    Public Property ValorRetencao() As Double


    ''' <summary>
    ''' Reads the withholding flag and rate for one item. Only "VD" selects the products table; any
    ''' other area value uses services. Only the first matching row is read; with none, the item has
    ''' no withholding.
    ''' </summary>
    Public Shared Function BUSCAR_UM_IMPOSTO(String_de_conexao_local50 As String, Area_VD_ou_PS50 As String, IdProdutoOuServico50 As String) As ImpostoNovoIPU
        Dim Tabela As String = "tb011Servicos"
        Dim NomeCol As String = "CodigoServico"

        ' The comparison is exact and case-sensitive, so "vd" or " VD" still reads the services
        ' table.
        If Area_VD_ou_PS50 = "VD" Then
            Tabela = "tb03Produtos"
            NomeCol = "CodigoProduto"
        End If


        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local50

        ' Open sits before the Try, so the Finally closes the connection on every path after a
        ' successful open, including the early return when no row matches.
        Conn.Open()
        Try
        Dim Colunas1 As String = "CodigoTipoRetencao, PossuiRetencaoNaFonte,"
        Dim Colunas2 As String = "TaxaRetencaoNaFonte"
        Dim Colunas As String = Colunas1 & Colunas2

        Dim sql As String = "SELECT " & Colunas & " FROM " & Tabela & " WHERE " & NomeCol & " = ?"
        sql = sql
        Cmd.CommandText = sql
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        ' A Nothing id is bound as an empty string rather than as a null parameter value.
        Cmd.Parameters.AddWithValue("?", If(IdProdutoOuServico50, ""))
        Dim Reader As OleDbDataReader = Cmd.ExecuteReader()

        If Not Reader.Read() Then Return New ImpostoNovoIPU

        Dim IPU_Alvo As New ImpostoNovoIPU

        Dim CodigoTipoRetencao As String = If(IsDBNull(Reader.Item("CodigoTipoRetencao")), "Padrao", Reader.Item("CodigoTipoRetencao").ToString)
        ' A NULL flag becomes False and a NULL rate becomes 0. Otherwise the column text is
        ' converted implicitly to Boolean and to Double.
        IPU_Alvo.PossuiRetencao = If(IsDBNull(Reader.Item("PossuiRetencaoNaFonte")), False, Reader.Item("PossuiRetencaoNaFonte").ToString)
        IPU_Alvo.TaxaRetencao = If(IsDBNull(Reader.Item("TaxaRetencaoNaFonte")), 0, Reader.Item("TaxaRetencaoNaFonte").ToString)

        Return IPU_Alvo
        Finally
            Conn.Close()
        End Try
    End Function


    Public Shared Function BUSCAR_IPU_DE_UMA_VENDA_DE_SERVICO(String_de_conexao_local50 As String, CodigoVenda50 As String) As Double
        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local50

        Conn.Open()
        Try
        Dim Colunas As String = "PrecoUnitario, Quantidade, DescontoComercial, ValorUnitarioRetencao"

        Dim sql As String = "SELECT " & Colunas & " FROM tb011DetalheServicosRealizados WHERE CodigoVendaServico = ?"
        Cmd.CommandText = sql
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Cmd.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        Dim Reader As OleDbDataReader = Cmd.ExecuteReader()

        Dim PrecoUnitario As Double
        Dim Quantidade As Integer
        Dim DescontoComercial As Double
        Dim DescontoFinanceiro As Double
        Dim Desconto As Double

        Dim Total As Double = 0
        ' Each row adds ValorUnitarioRetencao times the quantity, and only those two columns
        ' affect the total. For example, rows (qty 2, 5.0) and (qty 3, 1.5) give 10 + 4.5 = 14.5,
        ' and a sale with no lines gives 0.
        While (Reader.Read())
            PrecoUnitario = Reader.GetValue(0)
            ' GetDouble requires the column to hold a double. Assigning it to an Integer rounds to
            ' the nearest whole number, with halves going to even, so 2.5 becomes 2 and 3.5
            ' becomes 4.
            Quantidade = Reader.GetDouble(1)
            DescontoComercial = Reader.GetDouble(2)
            DescontoFinanceiro = Reader.GetDouble(3)

            Desconto = DescontoFinanceiro * Quantidade
            Total = Total + Desconto
        End While


        Return Total
        Finally
            Conn.Close()
        End Try
    End Function

    Public Shared Function BUSCAR_RETENCAO_DE_UMA_VENDA_DE_SERVICO(String_de_conexao_local50 As String, CodigoVenda50 As String) As Double
        Dim Conn As New OleDbConnection
        Dim Cmd As New OleDbCommand

        Conn.ConnectionString = String_de_conexao_local50

        Conn.Open()
        Try
        Dim Colunas As String = "PrecoUnitario, Quantidade, DescontoComercial, ValorUnitarioRetencao"

        Dim sql As String = "SELECT " & Colunas & " FROM tb011DetalheServicosRealizados WHERE CodigoVendaServico = ?"
        Cmd.CommandText = sql
        Cmd.CommandType = CommandType.Text
        Cmd.Connection = Conn
        Cmd.Parameters.AddWithValue("?", If(CodigoVenda50, ""))
        Dim Reader As OleDbDataReader = Cmd.ExecuteReader()

        Dim PrecoUnitario As Double
        Dim Quantidade As Integer
        Dim DescontoComercial As Double
        Dim DescontoFinanceiro As Double
        Dim Desconto As Double

        Dim Total As Double = 0
        ' This is the same per-line sum as the function above, over the same table and columns,
        ' with the same rounding of the quantity.
        While (Reader.Read())
            PrecoUnitario = Reader.GetValue(0)
            Quantidade = Reader.GetDouble(1)
            DescontoComercial = Reader.GetDouble(2)
            DescontoFinanceiro = Reader.GetDouble(3)


            Desconto = DescontoFinanceiro * Quantidade
            Total = Total + Desconto
        End While


        Return Total
        Finally
            Conn.Close()
        End Try
    End Function

End Class
