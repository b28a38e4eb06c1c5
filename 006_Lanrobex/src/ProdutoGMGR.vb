''' <summary>
''' Sets, for every product in tb03Produtos, the fixed purchase price equal to its current sale
''' price and the profit rate to 0, then reports in a message box how many rows were changed.
''' IGUALAR_PRECO reads all codes and prices through one open reader and calls Actualizar_um_produto
''' for each product, which opens a separate connection for its own update.
''' </summary>
Public Class ProdutoGMGR
    Private Property String_de_conexao_local80 As String
    Sub New(ByVal String_de_conexao_local50 As String)
        'possui as regras de igualação de preços
        Me.String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Sub IGUALAR_PRECO()

        Dim IGM_local As New ProdutoGMGR(Me.String_de_conexao_local80)

        'FAZ uma ligação com o Servidor MsAcess
        Dim ConexaoAccess As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        ConexaoAccess.ConnectionString = Me.String_de_conexao_local80
        ConexaoAccess.Open()

        Dim pesquisa_de_produtos As String = "SELECT CodigoProduto, PrecoDeVenda FROM tb03Produtos"
        Comando.CommandText = pesquisa_de_produtos
        Comando.CommandType = CommandType.Text
        Comando.Connection = ConexaoAccess
        ' GetString and GetDouble below need CodigoProduto to be non-null text and PrecoDeVenda a
        ' non-null double. Any other value stops the loop with an exception.
        Dim rs As OleDb.OleDbDataReader = Comando.ExecuteReader


        Dim Nova_Lista_de_produtos As New List(Of Produto)
        Dim Numeor_de_produtos_actualizados As Integer = 0
        Do While rs.Read
            Dim Codigo_de_produto As String = rs.GetString(0)
            Dim preco_de_venda As String = CStr(rs.GetDouble(1))

            ' The price goes to text and back with the same culture before the update. A product
            ' is counted only when exactly one row matched its code.
            Dim Ete_produto_foi_actualizado As Boolean = IGM_local.Actualizar_um_produto(Codigo_de_produto, CDbl(preco_de_venda))

            If Ete_produto_foi_actualizado = True Then
                Numeor_de_produtos_actualizados += 1
            End If
        Loop
        ConexaoAccess.Close()

        'MOSTRAR OPERAÇÃO ENCERRADA
        Dim Mensagem As String = "(" & CStr(Numeor_de_produtos_actualizados) & ") Registos foram actualizados"
        MessageBox.Show(Mensagem, "Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)

    End Sub

    Function Actualizar_um_produto(ByVal CodigoProduto50 As String, ByVal Preco50 As Double) As Boolean

        Dim ConexaoAccess As New OleDb.OleDbConnection
        Dim Comando As New OleDb.OleDbCommand
        ConexaoAccess.ConnectionString = Me.String_de_conexao_local80
        ConexaoAccess.Open()

        ' 0.0 concatenates as 0, so TaxaDeLucro is stored from the text 0. The price text follows
        ' the current culture's number format.
        Dim Definicoes_da_tabela As String = "PrecoFixoDeCompra = '" & Preco50 & "', " & "TaxaDeLucro = '" & 0.0 & "'"
        Dim Comando_SQL_para_inserir_cliente As String = "UPDATE tb03Produtos SET " & Definicoes_da_tabela & " WHERE CodigoProduto = ?"
        Comando.CommandText = Comando_SQL_para_inserir_cliente
        Comando.CommandType = CommandType.Text
        Comando.Connection = ConexaoAccess
        Comando.Parameters.AddWithValue("@CodigoProduto", If(CodigoProduto50, ""))
        Dim rs As OleDb.OleDbDataReader = Comando.ExecuteReader

        Dim Numero_de_linhas_afectadas As Integer = rs.RecordsAffected
        ConexaoAccess.Close()

        If Numero_de_linhas_afectadas = 1 Then
            Return True
        Else
            Return False
        End If


    End Function

End Class
