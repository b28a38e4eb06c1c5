''' <summary>
''' Four public module-level fields, each starting with the same address string, which any code can
''' reassign at run time.
''' </summary>
Module MeusEmails

    Public Email_ProdutosSemEstoque As String = "loja@empresa.example"
    Public Email_ProdutosEmcomendados As String = "loja@empresa.example"
    Public Email_RelatorioDeVendas As String = "loja@empresa.example"
    Public Email_ProdutosDePrencasEFaltas As String = "loja@empresa.example"
End Module
