''' <summary>
''' Loads the line items of one sale from tb03DetalheVendaMercadorias, sorted by product
''' designation, and turns each row into one object. Each object holds raw text fields plus prices
''' formatted through Torvalor.Converter with "AOA" and 4. The line total, unit price times
''' quantity, is kept both as a Double and as formatted text.
''' </summary>
Public Class VendaDoCaixaDetalhadissimo

    Public Property CodigoProduto() As String

    Public Property NomeProduto() As String

    Public Property Quantidade() As String

    Public Property PrecoUnitarioProduto() As String

    Public Property PrecoTotalProduto() As String

    ''' <summary>
    ''' Numeric line total, set beside the formatted PrecoTotalProduto from the same product.
    ''' </summary>
    Public Property PrecoTotalProdutoDouble() As Double

    Public Overloads Shared Function BUSCAR_DE_UMA_ACTIVIDADE(ByVal St50 As String, ByVal IdVenda50 As String) As List(Of VendaDoCaixaDetalhadissimo)
        Using Conn50 As New OleDb.OleDbConnection
        Dim Cmd50 As New OleDb.OleDbCommand
        Conn50.ConnectionString = St50
        Conn50.Open()
        Dim Condisao As String
        Condisao = " WHERE CodigoVenda = ?"

        Dim Campos1, Campos2, CAmpos As String

        Campos1 = "CodigoProduto, PrecoUnitario, Quantidade, CMV, DesignacaoDoProduto, ValorDesconto,"
        Campos2 = "NomeUnidadeProduto"
        CAmpos = Campos1 & Campos2
        Dim str50 As String = "SELECT " & CAmpos & " FROM " & "tb03DetalheVendaMercadorias" & Condisao & " ORDER BY DesignacaoDoProduto ASC"
        Cmd50.CommandText = str50
        Cmd50.CommandType = CommandType.Text
        Cmd50.Connection = Conn50
        ' A Nothing sale id is sent as an empty string, and OleDb binds "?" by position, so this
        ' single parameter fills CodigoVenda.
        Cmd50.Parameters.AddWithValue("?", If(IdVenda50, ""))

        Using DReader50 As OleDb.OleDbDataReader = Cmd50.ExecuteReader()
        Dim ListaTemp50 As New List(Of VendaDoCaixaDetalhadissimo)
        Dim TempCliente50 As VendaDoCaixaDetalhadissimo
        Do While DReader50.Read
            TempCliente50 = New VendaDoCaixaDetalhadissimo
            TempCliente50.CodigoProduto = DReader50("CodigoProduto").ToString
            TempCliente50.NomeProduto = DReader50("DesignacaoDoProduto").ToString
            TempCliente50.Quantidade = DReader50("Quantidade").ToString
            ' CDbl parses the column's text with the current culture, so an empty value throws.
            TempCliente50.PrecoUnitarioProduto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(CDbl(DReader50("PrecoUnitario").ToString), False, "AOA", 4)
            ' Multiplies the raw column values, e.g. 250.5 × 2 gives 501.
            TempCliente50.PrecoTotalProdutoDouble = DReader50("PrecoUnitario") * DReader50("Quantidade")
            TempCliente50.PrecoTotalProduto = Torvalor.Converter.COLOCAR_NO_FORMATO_CLIENTE(TempCliente50.PrecoTotalProdutoDouble, False, "AOA", 4)
            ListaTemp50.Add(TempCliente50)
        Loop
        Conn50.Close()
        ' A sale with no matching rows yields an empty list.
        Return ListaTemp50
        End Using
        End Using
    End Function

End Class
