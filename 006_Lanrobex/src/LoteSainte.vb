''' <summary>
''' Sums and lists entries of tb03LoteHistorico, matching rows by lot or product code and by the
''' date in DataDesconto, and adding up their Descontado values. Two functions give one lot's total,
''' either for a single day or for every day up to a date, and another lists the distinct lot codes
''' with entries on a day. LISTAR_LOTES_FORNECEDORES_DESTE_DIA ties these together: for each lot it
''' takes the same-day total, the value Lote returns for that lot and day, and the purchase price
''' from LoteEstoque. Every function opens its own connection from the constructor's string inside a
''' Using block.
''' </summary>
Public Class LoteSainte

    Property Id_Lote As String
    Property ExistenciaAs6Horas As Integer
    Property ExistenciaAs18Horas As Integer
    Property Quantidade_que_Saiu As Integer
    Property Preco_de_Compra As Double


    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)

        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub

    ''' <summary>
    ''' Returns each lot of one product with a positive same-day Descontado total on Data_Alvo50.
    ''' Each entry carries its purchase price, the amount Lote reports for that lot and day as
    ''' ExistenciaAs18Horas, and ExistenciaAs6Horas derived from both.
    ''' </summary>
    Public Function LISTAR_LOTES_FORNECEDORES_DESTE_DIA(Data_Alvo50 As Date, Codigo_Produto50 As String) As List(Of LoteSainte)

        ' Using disposes the connection even if a query or lookup throws, which the explicit Close
        ' further down cannot do.
        Using Adaptador_String_de_conexao_local As New OleDb.OleDbConnection
        Dim Comando_String_de_conexao_local As New OleDb.OleDbCommand

        Adaptador_String_de_conexao_local.ConnectionString = Me.String_de_conexao_local80
        Adaptador_String_de_conexao_local.Open()

        'DEFINO AS COLUNAS PARA IR BUSCAR
        Dim Coluna1 As String = "CodigoLote"

        Dim Coluna2 As String = "" 'ESPACO RESERVADO PARA ALGUMA COLUNA QUE POSSA VIR A SER NECESSARIA NO FUTURO

        Dim colunas_de_pesquisa = Coluna1 & Coluna2

        'DEFINO AS CONDICOES PARA PESQUISAR
        Dim Condicoes_para_pesquisar = ("CDATE(DataDesconto) = CDATE('" & Data_Alvo50 & "') and CodigoProduto = ?")

        'DEFINO A STRING DA PESQUISA
        Dim String_de_pesquisa As String = "SELECT distinct " & colunas_de_pesquisa & " FROM tb03LoteHistorico WHERE " & Condicoes_para_pesquisar & ""

        Comando_String_de_conexao_local.CommandText = String_de_pesquisa
        Comando_String_de_conexao_local.CommandType = CommandType.Text
        ' Only the product code is bound. The day is written into the SQL text and compared
        ' through CDATE.
        Comando_String_de_conexao_local.Parameters.AddWithValue("?", If(Codigo_Produto50, ""))

        Comando_String_de_conexao_local.Connection = Adaptador_String_de_conexao_local

        Dim LEITOR As OleDb.OleDbDataReader = Comando_String_de_conexao_local.ExecuteReader()

        Dim Lista_Todos_Lotes_Que_Sairam_De_Hoje = New List(Of LoteSainte)

        ' One Lote instance serves every row. A new LoteSainte and a new LoteEstoque are made per
        ' lot, and each opens its own connection while this reader stays open.
        Dim lote_alvo As Lote = New Lote(Me.String_de_conexao_local80)
        Dim Codigo_Lote As String
        Dim Existencia As Integer
        Dim dados_do_lote As LoteSainte
        Dim quantidade_que_saiu As Integer

        While LEITOR.Read()
            ' DISTINCT yields each lot code once, even when the lot has several entries that day.
            Codigo_Lote = LEITOR.GetString(0)
            Dim ls1 As LoteSainte = New LoteSainte(Me.String_de_conexao_local80)
            quantidade_que_saiu = ls1.BUSCAR_QUANTIDADE_QUE_SAIU_DESTE_LOTE_HOJE(Data_Alvo50, Codigo_Lote)
            Existencia = lote_alvo.BUSCAR_QUANTIDADE_QUE_EXISTIA_NO_LOTE_NESTE_DIA(Codigo_Lote, Data_Alvo50)

            Dim es As LoteEstoque = New LoteEstoque(Me.String_de_conexao_local80)

            dados_do_lote = New LoteSainte(Me.String_de_conexao_local80)
            dados_do_lote.Id_Lote = Codigo_Lote
            dados_do_lote.ExistenciaAs18Horas = Existencia
            dados_do_lote.Quantidade_que_Saiu = quantidade_que_saiu
            ' Opening stock is the closing figure plus what went out, so 40 left and 15 out give
            ' 55.
            dados_do_lote.ExistenciaAs6Horas = dados_do_lote.ExistenciaAs18Horas + dados_do_lote.Quantidade_que_Saiu
            dados_do_lote.Preco_de_Compra = es.BUSCAR_PRECO_DE_COMPRA_DO_PRODUTO_DE_UM_LOTE(Codigo_Lote)

            ' Lots whose same-day total is zero or negative are dropped, although their lookups
            ' have already run.
            If dados_do_lote.Quantidade_que_Saiu > 0 Then
                Lista_Todos_Lotes_Que_Sairam_De_Hoje.Add(dados_do_lote)
            End If
        End While

        Adaptador_String_de_conexao_local.Close()

        Return Lista_Todos_Lotes_Que_Sairam_De_Hoje
        End Using

    End Function

    ''' <summary>
    ''' Sums Descontado over all of the lot's rows dated exactly Data_Entrada_Diario50, returning 0
    ''' when none match.
    ''' </summary>
    Public Function BUSCAR_QUANTIDADE_QUE_SAIU_DESTE_LOTE_HOJE(Data_Entrada_Diario50 As Date, Codigo_do_Lote50 As String) As Integer

        Using Adaptador_String_de_conexao_local As New OleDb.OleDbConnection
        Dim Comando_String_de_conexao_local As New OleDb.OleDbCommand

        Adaptador_String_de_conexao_local.ConnectionString = Me.String_de_conexao_local80
        Adaptador_String_de_conexao_local.Open()

        'DEFINO AS COLUNAS PARA IR BUSCAR
        Dim Coluna1 As String = ""
        ' With Coluna1 empty, Descontado is the only selected column and is read at index 0.
        Dim Coluna2 As String = "Descontado"

        Dim colunas_de_pesquisa = Coluna1 & Coluna2


        'DEFINO AS CONDICOES PARA PESQUISAR
        Dim Condicoes_para_pesquisar = ("CodigoLote = ? and CDATE(DataDesconto) = CDATE('" & Data_Entrada_Diario50 & "')")

        'DEFINO A STRING DA PESQUISA
        Dim String_de_pesquisa As String = "SELECT " & colunas_de_pesquisa & " FROM tb03LoteHistorico WHERE " & Condicoes_para_pesquisar & ""

        Comando_String_de_conexao_local.CommandText = String_de_pesquisa
        Comando_String_de_conexao_local.CommandType = CommandType.Text
        Comando_String_de_conexao_local.Parameters.AddWithValue("?", If(Codigo_do_Lote50, ""))

        Comando_String_de_conexao_local.Connection = Adaptador_String_de_conexao_local

        Dim LEITOR As OleDb.OleDbDataReader = Comando_String_de_conexao_local.ExecuteReader()

        Dim quantidade_total_de_descontados As Integer = 0

        Do While LEITOR.Read()
            ' Entries of 5 and 10 give 15. A NULL Descontado makes GetInt32 throw.
            quantidade_total_de_descontados = quantidade_total_de_descontados + LEITOR.GetInt32(0)
        Loop

        Adaptador_String_de_conexao_local.Close()

        Return quantidade_total_de_descontados
        End Using

    End Function

    ''' <summary>
    ''' Same sum as the same-day version, but over every entry dated on or before Data_Alvo50. This
    ''' total is what LoteNaoVazio subtracts from a lot's initial quantity.
    ''' </summary>
    Public Function BUSCAR_QUANTIDADE_QUE_SAIU_DESTE_LOTE_DESDE_QUE_ENTROU_NO_ARMAZEM(Data_Alvo50 As Date, Codigo_do_Lote50 As String) As Integer

        Using Adaptador_String_de_conexao_local As New OleDb.OleDbConnection
        Dim Comando_String_de_conexao_local As New OleDb.OleDbCommand

        Adaptador_String_de_conexao_local.ConnectionString = Me.String_de_conexao_local80
        Adaptador_String_de_conexao_local.Open()

        'DEFINO AS COLUNAS PARA IR BUSCAR
        Dim Coluna1 As String = ""
        Dim Coluna2 As String = "Descontado"

        Dim colunas_de_pesquisa = Coluna1 & Coluna2


        'DEFINO AS CONDICOES PARA PESQUISAR
        Dim Condicoes_para_pesquisar = ("CodigoLote = ? and CDATE(DataDesconto) <= CDATE('" & Data_Alvo50 & "')")

        'DEFINO A STRING DA PESQUISA
        Dim String_de_pesquisa As String = "SELECT " & colunas_de_pesquisa & " FROM tb03LoteHistorico WHERE " & Condicoes_para_pesquisar & ""

        Comando_String_de_conexao_local.CommandText = String_de_pesquisa
        Comando_String_de_conexao_local.CommandType = CommandType.Text
        Comando_String_de_conexao_local.Parameters.AddWithValue("?", If(Codigo_do_Lote50, ""))

        Comando_String_de_conexao_local.Connection = Adaptador_String_de_conexao_local

        Dim LEITOR As OleDb.OleDbDataReader = Comando_String_de_conexao_local.ExecuteReader()

        Dim quantidade_total_de_descontados As Integer = 0

        Do While LEITOR.Read()
            quantidade_total_de_descontados = quantidade_total_de_descontados + LEITOR.GetInt32(0)
        Loop

        Adaptador_String_de_conexao_local.Close()

        Return quantidade_total_de_descontados
        End Using

    End Function

    ''' <summary>
    ''' Lists the distinct lot codes with any entry on the given day, across all products, since the
    ''' query has no product filter and no parameter.
    ''' </summary>
    Public Function LISTAR_DIFERENTES_CODIGOS_DE_LOTES_ONDE_SAIU_PRODUTOS_HOJE(Data_Entrada_Diario50 As Date) As List(Of String)

        Using Adaptador_String_de_conexao_local As New OleDb.OleDbConnection
        Dim Comando_String_de_conexao_local As New OleDb.OleDbCommand

        Adaptador_String_de_conexao_local.ConnectionString = Me.String_de_conexao_local80
        Adaptador_String_de_conexao_local.Open()

        'DEFINO AS COLUNAS PARA IR BUSCAR
        Dim Coluna1 As String = "CodigoLote"
        Dim Coluna2 As String = ""

        Dim colunas_de_pesquisa = Coluna1 & Coluna2


        'DEFINO AS CONDICOES PARA PESQUISAR
        Dim Condicoes_para_pesquisar = ("CDATE(DataDesconto) = CDATE('" & Data_Entrada_Diario50 & "')")

        'DEFINO A STRING DA PESQUISA
        Dim String_de_pesquisa As String = "SELECT distinct " & colunas_de_pesquisa & " FROM tb03LoteHistorico WHERE " & Condicoes_para_pesquisar & ""

        ' Codes come back in whatever order the database returns them, because the query has no
        ' ORDER BY.
        Comando_String_de_conexao_local.CommandText = String_de_pesquisa
        Comando_String_de_conexao_local.CommandType = CommandType.Text

        Comando_String_de_conexao_local.Connection = Adaptador_String_de_conexao_local

        Dim LEITOR As OleDb.OleDbDataReader = Comando_String_de_conexao_local.ExecuteReader()

        Dim Lista_de_todos_Codigos_de_Produtos_Descontados = New List(Of String)

        While LEITOR.Read()

            Lista_de_todos_Codigos_de_Produtos_Descontados.Add(LEITOR.GetString(0))

        End While

        Adaptador_String_de_conexao_local.Close()

        ' The list is empty when nothing was recorded that day.
        Return Lista_de_todos_Codigos_de_Produtos_Descontados
        End Using

    End Function

    End Class
