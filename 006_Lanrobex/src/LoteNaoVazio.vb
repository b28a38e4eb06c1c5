''' <summary>
''' Builds lists of a product's lots that still hold stock, taken from tb03LoteProdutos. The
''' date-based function works out the remaining quantity: it subtracts what LoteSainte sums from
''' tb03LoteHistorico up to that date from each lot's initial quantity. The other function reads the
''' stored Existencia and sorts lots by the costing method that Produto returns. Both open their own
''' connection from the constructor's string and return new LoteNaoVazio objects carrying price,
''' expiry and quantities.
''' </summary>
Public Class LoteNaoVazio

    Property Id_Lote As String
    Property Existencia_Inicial As Integer
    Property Existencia As Integer
    Property Preco_Compra As Double
    Property Total As Double

    Property Data_Expiracao As Date
    Property Data_Compra As Date


    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)

        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    ''' <summary>
    ''' Returns the lots of Codigo_Produto50 registered on or before Data_de_Hoje50 whose stock at
    ''' that date is positive, computing that stock instead of reading the Existencia column.
    ''' </summary>
    Public Function LISTAR_TODOS_LOTES_ORIGINAIS_NAO_VAZIOS_ATE_ESTA_DATA1(Data_de_Hoje50 As Date, Codigo_Produto50 As String) As List(Of LoteNaoVazio)

        Dim Adaptador_String_de_conexao_local As New OleDb.OleDbConnection
        Dim Comando_String_de_conexao_local As New OleDb.OleDbCommand

        Adaptador_String_de_conexao_local.ConnectionString = Me.String_de_conexao_local80
        Adaptador_String_de_conexao_local.Open()

        'DEFINO AS COLUNAS PARA IR BUSCAR
        Dim Coluna1 As String = "CodigoLote, PrecoCompraUnitario + CustoAdicionalUnitario, DataExpiracao, QuantidadeInicial"

        Dim Coluna2 As String = "" 'ESPACO RESERVADO PARA ALGUMA COLUNA QUE POSSA VIR A SER NECESSARIA NO FUTURO

        Dim colunas_de_pesquisa = Coluna1 & Coluna2

        'DEFINO AS CONDICOES PARA PESQUISAR
        Dim Condicoes_para_pesquisar = ("CodigoProduto = ? AND CDATE(DataRegistoDiario) <= CDATE('" & Data_de_Hoje50 & "')")

        'DEFINO A STRING DA PESQUISA
        Dim String_de_pesquisa As String = "SELECT " & colunas_de_pesquisa & " FROM tb03LoteProdutos WHERE " & Condicoes_para_pesquisar & ""

        Comando_String_de_conexao_local.CommandText = String_de_pesquisa
        Comando_String_de_conexao_local.CommandType = CommandType.Text
        ' Only the product code is bound. The date goes into the SQL text in the Date's default
        ' string form, and CDATE turns both sides back into dates before comparing.
        Comando_String_de_conexao_local.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))

        Comando_String_de_conexao_local.Connection = Adaptador_String_de_conexao_local

        Dim LEITOR As OleDb.OleDbDataReader = Comando_String_de_conexao_local.ExecuteReader()


        Dim Lista_Todos_Lotes_Do_Produto_Nao_Vazios = New List(Of LoteNaoVazio)
        Dim I As Integer
        Dim KEY1 As String

        While LEITOR.Read()

            KEY1 = LEITOR.GetString(0)

            Dim quantidade2 As Integer
            Dim quantidade1 As Integer = LEITOR.GetInt32(3)
            ' Each row starts another LoteSainte query on its own connection while this reader is
            ' still open.
            Dim ls As LoteSainte = New LoteSainte(Me.String_de_conexao_local80)
            quantidade2 = ls.BUSCAR_QUANTIDADE_QUE_SAIU_DESTE_LOTE_DESDE_QUE_ENTROU_NO_ARMAZEM(Data_de_Hoje50, KEY1)
            ' Remaining stock is the initial quantity minus everything issued up to the date, so
            ' 100 in and 30 out leaves 70.
            I = quantidade1 - quantidade2

            ' Lots at zero or below are left out, including any where issues exceed the initial
            ' quantity. Data_Compra is never set here and keeps its default Date value.
            If I > 0 Then
                Dim Lote_Produto = New LoteNaoVazio(Me.String_de_conexao_local80)
                Lote_Produto.Id_Lote = KEY1
                Lote_Produto.Existencia_Inicial = quantidade1
                Lote_Produto.Data_Expiracao = LEITOR.GetDateTime(2)
                ' Column 1 is unit price plus additional unit cost, so Preco_Compra already
                ' includes the extra cost.
                Lote_Produto.Preco_Compra = LEITOR.GetDouble(1)
                Lote_Produto.Existencia = I
                ' The value uses the unrounded price: a price of 12.4 and 70 left give 868.
                Lote_Produto.Total = (LEITOR.GetDouble(1) * Lote_Produto.Existencia)
                Lista_Todos_Lotes_Do_Produto_Nao_Vazios.Add(Lote_Produto)
            End If

        End While

        Adaptador_String_de_conexao_local.Close()

        ' An empty list comes back when the product has no qualifying lots.
        Return Lista_Todos_Lotes_Do_Produto_Nao_Vazios

    End Function

    ''' <summary>
    ''' Reads the stored Existencia of lots with positive stock and returns them in the order set by
    ''' the product's costing method.
    ''' </summary>
    Public Function LISTAR_TODOS_LOTES_ORIGINAIS_NAO_VAZIOS_AGORA(Codigo_Produto50 As String) As List(Of LoteNaoVazio)

        Dim produtos = New Produto(Me.String_de_conexao_local80)
        Dim metodo_de_custeio = produtos.BUSCAR_METODO_DE_CUSTEIO(Codigo_Produto50)

        ' This order applies to any costing method other than FIFO or LIFO. The leading space is
        ' needed because the query appends this value directly after ORDER By.
        Dim ordem As String = " Existencia Asc"

        ' UCase makes the match case-insensitive. FIFO puts the earliest DataRegistoDiario first
        ' and LIFO puts the latest first, with Numeracao breaking ties within the same day.
        If UCase(metodo_de_custeio) = "FIFO" Then
            ordem = " DataRegistoDiario ASC, Numeracao Asc"
        ElseIf UCase(metodo_de_custeio) = "LIFO" Then
            ordem = " DataRegistoDiario DESC, Numeracao desc"
        End If

        Dim Adaptador_String_de_conexao_local As New OleDb.OleDbConnection
        Dim Comando_String_de_conexao_local As New OleDb.OleDbCommand

        Adaptador_String_de_conexao_local.ConnectionString = Me.String_de_conexao_local80
        Adaptador_String_de_conexao_local.Open()

        'DEFINO AS COLUNAS PARA IR BUSCAR
        Dim Coluna1 As String = "CodigoLote, PrecoCompraUnitario + CustoAdicionalUnitario, DataExpiracao, QuantidadeInicial, Existencia, DataRegistoDiario"

        Dim Coluna2 As String = "" 'ESPACO RESERVADO PARA ALGUMA COLUNA QUE POSSA VIR A SER NECESSARIA NO FUTURO

        Dim colunas_de_pesquisa = Coluna1 & Coluna2

        'DEFINO AS CONDICOES PARA PESQUISAR
        Dim Condicoes_para_pesquisar = ("CodigoProduto = ? AND Existencia > 0")

        'DEFINO A STRING DA PESQUISA
        Dim String_de_pesquisa As String = "SELECT " & colunas_de_pesquisa & " FROM tb03LoteProdutos WHERE " & Condicoes_para_pesquisar & " ORDER By" & ordem & ""

        Comando_String_de_conexao_local.CommandText = String_de_pesquisa
        Comando_String_de_conexao_local.CommandType = CommandType.Text
        Comando_String_de_conexao_local.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))

        Comando_String_de_conexao_local.Connection = Adaptador_String_de_conexao_local

        Dim LEITOR As OleDb.OleDbDataReader = Comando_String_de_conexao_local.ExecuteReader()


        Dim Lista_Todos_Lotes_Do_Produto_Nao_Vazios = New List(Of LoteNaoVazio)
        Dim contador_de_lotes As Integer = 0

        While LEITOR.Read()

            contador_de_lotes = contador_de_lotes + 1

            Dim Lote_Produto = New LoteNaoVazio(Me.String_de_conexao_local80)
            ' Indexes follow Coluna1. Index 5, DataRegistoDiario, becomes Data_Compra, and Total
            ' is not filled here, so it stays 0.
            Lote_Produto.Id_Lote = LEITOR.GetString(0)
            Lote_Produto.Preco_Compra = LEITOR.GetDouble(1)
            Lote_Produto.Data_Expiracao = LEITOR.GetDateTime(2)
            Lote_Produto.Existencia_Inicial = LEITOR.GetInt32(3)
            Lote_Produto.Existencia = LEITOR.GetInt32(4)
            Lote_Produto.Data_Compra = LEITOR.GetDateTime(5)


            Lista_Todos_Lotes_Do_Produto_Nao_Vazios.Add(Lote_Produto)

        End While

        Adaptador_String_de_conexao_local.Close()

        Return Lista_Todos_Lotes_Do_Produto_Nao_Vazios


    End Function


End Class
