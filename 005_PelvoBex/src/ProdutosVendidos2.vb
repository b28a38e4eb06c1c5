' Totals the sales of one product over a date range, optionally for one user, and stores the
' results in its properties. The constructor queries Access for sale detail lines joined to their
' sale headers and reads each line once, adding up per-line amounts. It then derives net sales and
' profit from those totals. The product code and user are bound as parameters, while both dates
' are written into the SQL text.
Imports System.Data.OleDb
Public Class ProdutosVendidos2
    Property NumeroOrdem As String
    Property CodigoProduto As String
    Property NomeDoProduto As String
    Property PrecoUnitarioDeCompra As Double

    Property ReceitaBruta As Double
    Property QuantidadeVendida As Integer
    Property ValorCMV As Double
    Property ValorDesconto As Double
    Property ImpostoDeConsumo As Double

    Property ValorLucro As Double
    Property ValorVendidoLiquido As Double
    ''' <summary>
    ''' All the work happens here, so an instance holds its totals only once this has run. Any error
    ''' after the connection opens goes to the caller, and the Finally block still closes the reader
    ''' and connection.
    ''' </summary>
    Sub New(CodigoProduto50 As String, DataInicio50 As Date, DataFim50 As Date, Username50 As String)
        ' The date's short text form drops the time part. Its day and month order comes from the
        ' current culture and must be one Access CDATE reads the same way.
        Dim DataInicio100 As String = DataInicio50.ToShortDateString()
        Dim DataFim100 As String = DataFim50.ToShortDateString()

        Dim StringSQL20, StringSQL30, StringSQL40, StringSQL35, StringSQL42, StringSQL45, StringSQL50, StringSQL100 As String

        Dim StringDasTabelas As String
        StringDasTabelas = "tb03VendasMercadoria AS V, tb03DetalheVendaMercadorias as D"

        Dim strUsername As String = ""
        Dim FiltrarUsername As Boolean = False

        ' The join condition and the exclusion of documents in state A are always applied; only
        ' the user test is optional.
        strUsername = " AND D.CodigoVenda = V.CodigoVenda AND EstadoDoDocumento <>'A'"

        If UCase(Username50) <> "TODOS" And UCase(Username50) <> "VAZIO" And UCase(Username50) <> "" Then
            strUsername = " AND D.CodigoVenda = V.CodigoVenda AND EstadoDoDocumento <>'A' AND V.Username = ?"
            FiltrarUsername = True
        End If
        StringSQL20 = " WHERE D.CodigoProduto = ? and UsadoNaNc = False"

        StringSQL30 = " AND CDATE(V.DataRegistoDiario) BETWEEN CDATE('" & DataInicio100 & "') AND CDATE('" & DataFim100 & "')"

        StringSQL40 = StringSQL20 & StringSQL30 & strUsername


        Dim ConnectionString10 As New OleDb.OleDbConnection
        Dim CommandString10 As New OleDb.OleDbCommand

        ConnectionString10.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ConnectionString10.Open()
        Dim Resultado20 As OleDb.OleDbDataReader = Nothing
        Try

        ' The loop reads these columns by position 0 to 7, so adding or reordering a column here
        ' shifts every value read below.
        StringSQL35 = "D.PrecoUnitario, D.Quantidade, D.CMV, D.ImpostoDeConsumo,"
        StringSQL42 = "D.TaxaDoImpostoDeConsumo, D.ValorDesconto, D.DescontoComercial,"
        StringSQL45 = "D.UsadoNaNc"

        StringSQL50 = StringSQL35 & StringSQL42 & StringSQL45


        ' Construir o Comando SQL
        StringSQL100 = "SELECT " & StringSQL50 & " FROM " & StringDasTabelas & "" & StringSQL40 & ""
        CommandString10.CommandText = StringSQL100
        CommandString10.CommandType = CommandType.Text
        CommandString10.Connection = ConnectionString10
        ' OleDb binds ? markers by position, so the product code must be added before the user to
        ' match their order in the WHERE text.
        CommandString10.Parameters.AddWithValue("@CodigoProduto", If(CodigoProduto50, ""))
        If FiltrarUsername Then
            CommandString10.Parameters.AddWithValue("@Username", Username50)
        End If
        Resultado20 = CommandString10.ExecuteReader

        Dim Quantidade As Integer
        Dim PUCompra, Cmv, IconsCompra, IconsVenda, DescontoComercial, SubTotal, SubTotal100, SubTotal200, SubTotal300 As Double
        Dim TotalSubTotal200, TotalIconsCompra200, TotalDescontoComercial200 As Double
        Dim TotalQuantidade As Double = 0
        Dim TotalPUCompra As Double = 0
        Dim TotalSubTotal As Double = 0
        Dim TotalCmv200 As Double = 0
        Dim TotalIconsCompra As Double = 0
        Dim TotalDescontoComercial As Double = 0

        Dim UsadoNaNc As Boolean

        While Resultado20.Read = True

            ' Obter a Última Ordem e incrementalo
            NumeroOrdem += 1

            'RECUPERAR DADOS DA BASE DE DADOS
            PUCompra = Resultado20.Item(0)
            Quantidade = Resultado20.Item(1)
            Cmv = Resultado20.Item(2)
            IconsCompra = Resultado20.Item(3)
            IconsVenda = Resultado20.Item(4)
            DescontoComercial = Resultado20.Item(5)
            SubTotal = Resultado20.Item(6)
            UsadoNaNc = Resultado20.Item(7)

            ' The unit amount is PrecoUnitario minus the DescontoComercial column plus
            ' ImpostoDeConsumo. For example, 100 - 10 + 14 = 104, and over 3 units that adds 312
            ' to gross revenue.
            SubTotal100 = PUCompra - SubTotal
            SubTotal200 = SubTotal100
            SubTotal300 = SubTotal200 + IconsCompra


            ' Registo! - Faz Sentido este cálculo, porque o DEsconto Comercial
            '            É aplicado depois dos impostos.
            TotalSubTotal200 = (SubTotal300) * Quantidade

            TotalIconsCompra200 = IconsCompra * Quantidade
            ' The ValorDesconto column is scaled by quantity, so 5 per unit over 3 units adds 15.
            TotalDescontoComercial200 = DescontoComercial * Quantidade

            If UsadoNaNc = False Then
                ' This value is overwritten, not summed, so the reported unit price comes from the
                ' last accepted line.
                TotalPUCompra = SubTotal300
                TotalSubTotal += TotalSubTotal200
                TotalQuantidade += Quantidade
                ' CMV is added as stored on each line, without multiplying by quantity.
                TotalCmv200 += Cmv
                TotalIconsCompra += TotalIconsCompra200
                TotalDescontoComercial += TotalDescontoComercial200
            End If

        End While

        ConnectionString10.Close()

        Me.PrecoUnitarioDeCompra = TotalPUCompra
        Me.ReceitaBruta = TotalSubTotal
        Me.QuantidadeVendida = TotalQuantidade
        Me.ValorCMV = TotalCmv200
        Me.ImpostoDeConsumo = TotalIconsCompra

        Me.ValorDesconto = TotalDescontoComercial

        ' Continuing the example with a CMV of 200, net sales are 312 - 15 = 297 and profit is 297
        ' - 200 = 97. With no matching lines, every total stays 0.
        Me.ValorVendidoLiquido = Me.ReceitaBruta - Me.ValorDesconto
        Me.ValorLucro = Me.ValorVendidoLiquido - Me.ValorCMV
        Finally
            If Resultado20 IsNot Nothing Then Resultado20.Close()
            ConnectionString10.Close()
        End Try

    End Sub

End Class
