''' <summary>
''' Lists user names from two tables through a connection string stored by the constructor. The
''' first method returns one entry per distinct UserName in tb03Encomendas. The second returns
''' distinct UserName values from tb07VendasServicos for one company code. Both open a connection,
''' read every row into a List(Of String), and close reader and connection in a Finally block before
''' the caller gets the list.
''' </summary>
Public Class UsuarioExposicaoEncomenda
    Public Property Nome_Completo As String
    Public Property Username As String

    ' Declareção de variaveis locais   '------------------------------------
    Private Property String_de_conexao_local As String

    ' Construtor' ------------------------------------------------------
    Public Sub New(ByVal String_de_conexao_local50 As String)
        Me.String_de_conexao_local = String_de_conexao_local50

    End Sub
    ' ======================================================
    Public Function LISTAR_TODOS_NOMES_COMPLETO_ou_username_DE_USUARIOS_ATENDENTES_DE_VENDAS(ByVal Retorno_Nome_ou_Username50 As String) As Generic.List(Of String)

        Dim sql_ As String
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        Dim Lista_de_Resultado As OleDb.OleDbDataReader

        conexao.ConnectionString = Me.String_de_conexao_local
        conexao.Open()
        Try
        ' No filter, so every distinct user who appears in tb03Encomendas is returned.
        sql_ = "SELECT distinct UserName FROM tb03Encomendas"
        comando.CommandText = sql_
        comando.CommandType = CommandType.Text
        comando.Connection = conexao

        Lista_de_Resultado = comando.ExecuteReader
        Dim Lista As New Generic.List(Of String)

        While Lista_de_Resultado.Read
            Dim Resultado = Lista_de_Resultado.GetString(0)


            ' Placeholder added instead of a real name when the caller asks for "Nome".
            Dim proximoNome_ou_TextoVazio_Se_FOR_Nome As String = "-------------"

            ' Comparison is exact and case-sensitive; only "Nome" yields placeholders, and any
            ' other value yields the usernames themselves, one entry per distinct row either way.
            If Retorno_Nome_ou_Username50 = "Nome" Then
                Lista.Add(proximoNome_ou_TextoVazio_Se_FOR_Nome)
            Else
                If Retorno_Nome_ou_Username50 = "Nome" Then
                    Lista.Add(Resultado)
                Else
                    Lista.Add(Resultado)
                End If
            End If

        End While

        ' Returning inside Try still runs the Finally, so the reader and connection are closed
        ' before the caller uses the list.
        Return Lista
        Finally
            ' The reader stays Nothing if ExecuteReader throws, hence the check before closing it.
            If Lista_de_Resultado IsNot Nothing Then Lista_de_Resultado.Close()
            conexao.Close()
        End Try

    End Function
    Public Function LISTAR_TODOS_NOMES_DE_USUARIOS_ATENDENTES_DE_PR_SERVICOS(ByVal Codigo_Empresa50 As String) As Generic.List(Of String)

        Dim sql_ As String
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand
        Dim Lista_de_Resultado As OleDb.OleDbDataReader

        conexao.ConnectionString = Me.String_de_conexao_local
        conexao.Open()
        Try

        Dim Condicao_linha_vendas_servicos_ligadas_a_empresa As String = "CodigoEmpresa = ?"
        sql_ = "SELECT distinct UserName FROM tb07VendasServicos where " & Condicao_linha_vendas_servicos_ligadas_a_empresa & ""

        comando.CommandText = sql_
        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        comando.Parameters.AddWithValue("@CodigoEmpresa", Codigo_Empresa50)

        Lista_de_Resultado = comando.ExecuteReader
        Dim Lista As New Generic.List(Of String)

        While Lista_de_Resultado.Read
            ' GetString raises an exception on a null UserName, ending the read; the Finally still
            ' closes everything.
            Dim Resultado = Lista_de_Resultado.GetString(0)
            Lista.Add(Resultado)
        End While

        Return Lista
        Finally
            If Lista_de_Resultado IsNot Nothing Then Lista_de_Resultado.Close()
            conexao.Close()
        End Try

    End Function



   
End Class
