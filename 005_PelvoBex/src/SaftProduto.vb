''' <summary>
''' Reads the products and services that appear in sales and service records within a date range
''' from an OleDb database, and writes each one as a Product element into the XML file at
''' MODULOSAFT.Caminho_do_Saft_em_Criacao. LISTAR_TODOS_PRODUTOS_DO_BANCO runs the product query and
''' then the service query, and puts products first and services after them in one list.
''' ADICIONAR_TODOS_PRODUTOS takes that list and appends it to the file. The two queries have the
''' same shape: the start date is included, the end date is moved one day forward and excluded, and
''' rows are selected distinct from three tables joined in the WHERE clause. Products are tagged "P"
''' and use their barcode as number code. Services are tagged "S" and reuse their own code.
''' </summary>
Public Class SaftProduto
    Public Property Tipo_de_Produto80 As String

    Public Property Id_Produto80 As String        'max(80)
    Public Property Categoria_Produto80 As String  '? max(80)
    Public Property Descricao50 As String          '? max(50)

    Public Property Prod_Number_Code80 As String


    ''' <summary>
    ''' Lists each distinct product sold in the period, together with its micro-category name. The
    ''' tables are joined in the WHERE clause, so a sale line whose product or micro-category has no
    ''' match is dropped.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DO_BANCO_SIM(Data_Inicio50 As Date, Data_Fim50 As Date) As List(Of SaftProduto)
        Dim conn As New OleDb.OleDbConnection()
        Dim sql As New OleDb.OleDbCommand()
        Dim reader As OleDb.OleDbDataReader = Nothing
        Dim strSQL As String


        ' The range excludes its upper end, so the end date is moved to the start of the next day
        ' to take in sales recorded during it. Example: an end of 31/01 00:00 becomes 01/02 00:00,
        ' and records from that moment on fall outside the range.
        Dim Data_Fim As Date = Data_Fim50.AddDays(1)

        '--- PERIODO SIM ---
        Dim Criterio_de_Filtragem As String = "CDATE(D.DataRegistoDiario) >= ? AND CDATE(D.DataRegistoDiario) < ? "
        '--- JUNCAO ---
        Dim Juncao As String = "AND D.CodigoProduto = P.CodigoProduto AND P.CodigoMicroCategoriaProduto = MC.CodigoMicroCategoriaProduto"
        '--- COMBINACAO ---
        Dim Condicao As String = Criterio_de_Filtragem & Juncao
        '--- COLUNAS ---
        Dim array_de_colunas As String = "D.CodigoProduto, P.CodigoMicroCategoriaProduto,"
        ' The reader fetches columns by position, so the order here fixes the GetString indices
        ' below: 0 product code, 1 micro-category code, 2 product name, 3 barcode, 4
        ' micro-category name.
        Dim array_de_colunas2 As String = "P.Designacao, P.CodigoDeBarras, MC.Designacao"
        '--- COMBINACAO ---
        Dim colunas As String = array_de_colunas & array_de_colunas2
        '--- TABELAS ---
        Dim tabelas As String = "tb03DetalheVendaMercadorias as D, tb03Produtos as P, tb03MicroCategoriaProdutos as MC"
        '--- COMBINACAO ---
        strSQL = "SELECT distinct " & colunas & " FROM " & tabelas & " WHERE " & Condicao & ""

        '--- MONTANDO A QUERY ---
        conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        ' reader starts as Nothing so the Finally block can tell whether ExecuteReader ran before
        ' an exception, and closes it only then.
        Try
        conn.Open()
        sql.CommandText = strSQL
        sql.CommandType = CommandType.Text
        sql.Connection = conn
        ' OleDb binds "?" markers by position, not by name, so the start date has to be added
        ' before the end date to match the order of the >= and < tests in the filter.
        sql.Parameters.Add("?", OleDb.OleDbType.Date).Value = Data_Inicio50
        sql.Parameters.Add("?", OleDb.OleDbType.Date).Value = Data_Fim
        reader = sql.ExecuteReader

        Dim lista_de_SaftProduto As New List(Of SaftProduto)
        Dim SaftProduto As SaftProduto
        Dim CodigoProduto As String
        Dim CodigoMicroCategoria As String
        Dim DesignacaoProduto As String
        Dim CodigoDeBarras As String
        Dim DesignacaoMicroCategoria As String
        Dim conta As Integer = 0
        ' Each row becomes one object. DISTINCT collapses repeated sales of a product into one
        ' row, because every selected column is the same for them. An empty period returns an
        ' empty list, not Nothing.
        While (reader.Read())
            conta = conta + 1

            ' GetString throws if a column is null or not text. The Finally block still closes the
            ' reader and the connection before the exception reaches the caller.
            CodigoProduto = reader.GetString(0)
            CodigoMicroCategoria = reader.GetString(1)
            DesignacaoProduto = reader.GetString(2)
            CodigoDeBarras = reader.GetString(3)
            DesignacaoMicroCategoria = reader.GetString(4)

            '--- DAQUI PRA FRENTE ACEDER ATRAVES DO GUI.
            SaftProduto = New SaftProduto

            SaftProduto.Id_Produto80 = CodigoProduto
            SaftProduto.Descricao50 = DesignacaoProduto
            '--- DECISAO ENTRE O PRODUTO E O SERVICO.
            SaftProduto.Categoria_Produto80 = DesignacaoMicroCategoria
            SaftProduto.Prod_Number_Code80 = CodigoDeBarras
            ' "P" marks goods. The service query sets "S" on the same property.
            SaftProduto.Tipo_de_Produto80 = "P"
            '--- A CATEGORIA DO PRODUTO SERA A MICROCATEGORIA.
            lista_de_SaftProduto.Add(SaftProduto)
        End While

        ' The Return runs inside Try, so Finally closes the reader and connection before the
        ' caller receives the list.
        Return lista_de_SaftProduto 'retorna o produto
        Finally
            If reader IsNot Nothing Then reader.Close()
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Same query pattern as the product listing, but over the service tables. Only four columns
    ''' are selected, because services have no barcode.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_SERVICOS_DO_BANCO_SIM(Data_Inicio50 As Date, Data_Fim50 As Date) As List(Of SaftProduto)
        Dim conn As New OleDb.OleDbConnection()
        Dim sql As New OleDb.OleDbCommand()
        Dim reader As OleDb.OleDbDataReader = Nothing
        Dim strSQL As String


        Dim Data_Fim As Date = Data_Fim50.AddDays(1)

        '--- PERIODO SIM ---
        Dim Criterio_de_Filtragem As String = "CDATE(D.DataRegistoDiario) >= ? AND CDATE(D.DataRegistoDiario) < ? "
        '--- JUNCAO ---
        Dim Juncao As String = "AND D.CodigoServico = P.CodigoServico AND P.CodigoCategoriaServico = MC.CodigoCategoriaServico"
        '--- COMBINACAO ---
        Dim Condicao As String = Criterio_de_Filtragem & Juncao
        '--- COLUNAS ---
        Dim array_de_colunas As String = "D.CodigoServico, P.CodigoCategoriaServico,"
        Dim array_de_colunas2 As String = "P.Designacao, MC.Designacao"
        '--- COMBINACAO ---
        Dim colunas As String = array_de_colunas & array_de_colunas2
        '--- TABELAS ---
        Dim tabelas As String = "tb011DetalheServicosRealizados as D, tb011Servicos as P, tb011CategoriaServicos as MC"
        '--- COMBINACAO ---
        strSQL = "SELECT distinct " & colunas & " FROM " & tabelas & " WHERE " & Condicao & ""

        '--- MONTANDO A QUERY ---
        conn.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Try
        conn.Open()
        sql.CommandText = strSQL
        sql.CommandType = CommandType.Text
        sql.Connection = conn
        ' Bound positionally as in the product query: start first, then the end that was moved
        ' forward one day.
        sql.Parameters.Add("?", OleDb.OleDbType.Date).Value = Data_Inicio50
        sql.Parameters.Add("?", OleDb.OleDbType.Date).Value = Data_Fim
        reader = sql.ExecuteReader

        Dim lista_de_SaftProduto As New List(Of SaftProduto)
        Dim SaftProduto As SaftProduto
        Dim CodigoProduto As String
        Dim CodigoMicroCategoria As String
        Dim DesignacaoProduto As String
        Dim DesignacaoMicroCategoria As String
        Dim conta As Integer = 0
        While (reader.Read())
            conta = conta + 1

            CodigoProduto = reader.GetString(0)
            CodigoMicroCategoria = reader.GetString(1)
            DesignacaoProduto = reader.GetString(2)
            ' Index 3 is the category name here, because this query has no barcode column.
            DesignacaoMicroCategoria = reader.GetString(3)

            '--- DAQUI PRA FRENTE ACEDER ATRAVES DO GUI.
            SaftProduto = New SaftProduto

            SaftProduto.Id_Produto80 = CodigoProduto
            SaftProduto.Descricao50 = DesignacaoProduto
            '--- DECISAO ENTRE O PRODUTO E O SERVICO.
            SaftProduto.Categoria_Produto80 = DesignacaoMicroCategoria
            ' With no barcode, the service's own code fills the number code, so a service has the
            ' same value in ProductCode and ProductNumberCode.
            SaftProduto.Prod_Number_Code80 = CodigoProduto
            SaftProduto.Tipo_de_Produto80 = "S"
            '--- A CATEGORIA DO PRODUTO SERA A MICROCATEGORIA.
            lista_de_SaftProduto.Add(SaftProduto)
        End While

        Return lista_de_SaftProduto 'retorna o produto
        Finally
            If reader IsNot Nothing Then reader.Close()
            conn.Close()
        End Try
    End Function

    ''' <summary>
    ''' Each of the two calls opens and closes its own connection. Either one failing stops the
    ''' whole listing.
    ''' </summary>
    Public Shared Function LISTAR_TODOS_PRODUTOS_DO_BANCO(Data_Inicio50 As Date, Data_Fim50 As Date) As List(Of SaftProduto)
        Dim lista_de_SaftProduto As New List(Of SaftProduto)

        lista_de_SaftProduto = LISTAR_TODOS_PRODUTOS_DO_BANCO_SIM(Data_Inicio50, Data_Fim50)
        Dim lista_de_SaftProduto2 As New List(Of SaftProduto)
        lista_de_SaftProduto2 = LISTAR_TODOS_SERVICOS_DO_BANCO_SIM(Data_Inicio50, Data_Fim50)

        '--- Juntando as duas listas. ---
        Dim lista_de_SaftProduto_FINAL As New List(Of SaftProduto)

        ' Copying products first and then services fixes the output order. For example, 3 products
        ' and 2 services give indices 0-2 for products and 3-4 for services.
        For Each SaftProduto As SaftProduto In lista_de_SaftProduto
            lista_de_SaftProduto_FINAL.Add(SaftProduto)
        Next

        For Each SaftProduto2 As SaftProduto In lista_de_SaftProduto2
            lista_de_SaftProduto_FINAL.Add(SaftProduto2)
        Next

        Return lista_de_SaftProduto_FINAL 'retorna a lista de produtos.
    End Function

    ''' <summary>
    ''' Writes every listed item as a Product element. An empty list leaves the file untouched.
    ''' </summary>
    Public Shared Sub ADICIONAR_TODOS_PRODUTOS(Data_Inicio80 As Date, Data_Fim50 As Date)
        Dim lista_de_produtos As New List(Of SaftProduto)
        lista_de_produtos = LISTAR_TODOS_PRODUTOS_DO_BANCO(Data_Inicio80, Data_Fim50)

        For Each produto As SaftProduto In lista_de_produtos
            ' The file is loaded and saved again for each item, so each append builds on the
            ' previous save. Ten items mean ten full reads and writes of the file.
            Dim xmlbase As New Xml.XmlDocument
            xmlbase.Load(MODULOSAFT.Caminho_do_Saft_em_Criacao)

            Dim ProductElement As Xml.XmlElement = xmlbase.CreateElement("Product")

            ' Escape turns <, >, &, quotes and apostrophes into entities, so names with those
            ' characters stay text when parsed as InnerXml. A Nothing field becomes an empty
            ' element.
            Dim ElementoProduto As String = "<ProductType>" & Security.SecurityElement.Escape(produto.Tipo_de_Produto80) & "</ProductType>" &
                                                    "<ProductCode>" & Security.SecurityElement.Escape(produto.Id_Produto80) & "</ProductCode>" &
                                                    "<ProductGroup>" & Security.SecurityElement.Escape(produto.Categoria_Produto80) & "</ProductGroup>" &
                                                    "<ProductDescription>" & Security.SecurityElement.Escape(produto.Descricao50) & "</ProductDescription>" &
                                                    "<ProductNumberCode>" & Security.SecurityElement.Escape(produto.Prod_Number_Code80) & "</ProductNumberCode>"

            ProductElement.InnerXml = ElementoProduto
            ' Index 1 is the root's second child node, counting any comment nodes. That node has
            ' to exist already, or the append fails and nothing from this item is saved.
            xmlbase.DocumentElement.ChildNodes(1).AppendChild(ProductElement)
            xmlbase.Save(MODULOSAFT.Caminho_do_Saft_em_Criacao)

        Next
    End Sub

End Class
