''' <summary>
''' Fetches one raw-material lot from tb18LoteMateriaprima by its code and returns it as a new
''' LoteMateriaPrimaDetalhado, filling in the supplier's name through a Cliente lookup. The stored
''' connection string is passed on both to the returned object and to Cliente.
''' </summary>
Public Class LoteMateriaPrimaDetalhado
    Property Id_Mat_Pri As String
    Property Id_Fornecedor As String
    Property Nome_Fornecedor As String
    Property Preco_Compra As String
    Property Quantidade As String
    Property Existencia As Integer
    Property Data_Expiracao As Date

    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)

        Me.String_de_conexao_local80 = String_de_conexao_local50

    End Sub
    Public Function BUSCAR_LOTE_POR_CODIGO(Codigo_Lote50 As String) As LoteMateriaPrimaDetalhado

        Dim Adaptador_String_de_conexao_local As New OleDb.OleDbConnection
        Dim Comando_String_de_conexao_local As New OleDb.OleDbCommand

        Adaptador_String_de_conexao_local.ConnectionString = Me.String_de_conexao_local80
        Adaptador_String_de_conexao_local.Open()

        'DEFINO AS COLUNAS PARA IR BUSCAR
        Dim coluna1 As String = "CodigoLoteMatPri, CodigoMateriaPrima, PrecoCompra, DataExpiracao, Username, "
        ' The reads below index into this column list, so reordering or inserting columns shifts
        ' every Get position.
        Dim coluna2 As String = "QuantidadeInicial, Existencia, DataRegistoDiario, CodigoFornecedor, Designacao"

        Dim Colunas_de_pesquisa = coluna1 & coluna2

        'DEFINO AS CONDICOES PARA PESQUISAR
        Dim Condicoes_para_pesquisar = ("CodigoLoteMatPri = ?")

        'DEFINO A STRING DA PESQUISA
        Dim String_de_pesquisa As String = "SELECT " & Colunas_de_pesquisa & " FROM tb18LoteMateriaprima WHERE " & Condicoes_para_pesquisar & ""

        Comando_String_de_conexao_local.CommandText = String_de_pesquisa
        Comando_String_de_conexao_local.CommandType = CommandType.Text
        Comando_String_de_conexao_local.Parameters.AddWithValue("?", If(Codigo_Lote50, ""))

        Comando_String_de_conexao_local.Connection = Adaptador_String_de_conexao_local

        Dim LEITOR As OleDb.OleDbDataReader = Comando_String_de_conexao_local.ExecuteReader()

        Try
        ' The result of Read is not checked. When no lot matches, the first Get call throws, and
        ' the Finally still closes the connection.
        LEITOR.Read()


        Dim lm As LoteMateriaPrimaDetalhado = New LoteMateriaPrimaDetalhado(Me.String_de_conexao_local80)
        ' Indexes follow the column list: 1 material, 2 price, 3 expiry, 5 initial quantity, 6
        ' stock and 8 supplier code. Columns 0, 4, 7 and 9 are fetched but not read.
        lm.Id_Mat_Pri = LEITOR.GetString(1)
        ' Price and quantity are kept as text, and CStr formats them with the current culture.
        lm.Preco_Compra = CStr(LEITOR.GetDouble(2))
        lm.Data_Expiracao = LEITOR.GetDateTime(3)
        lm.Quantidade = CStr(LEITOR.GetInt32(5))
        lm.Existencia = LEITOR.GetInt32(6)
        lm.Id_Fornecedor = LEITOR.GetString(8)
        Dim cliente_fornecedor As Cliente = New Cliente(Me.String_de_conexao_local80, "Fornecedor")
        ' The name lookup runs while this method's connection and reader are still open.
        lm.Nome_Fornecedor = cliente_fornecedor.BUSCAR_NOME_DE_UM_CLIENTE_POR_CODIGO(lm.Id_Fornecedor)

            Return lm
        Finally
            Adaptador_String_de_conexao_local.Close()
        End Try

    End Function
End Class
