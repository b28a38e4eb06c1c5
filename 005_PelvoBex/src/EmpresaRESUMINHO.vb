' Loads every Empresa row, ordered by code ascending, into small objects that keep only the code
' and the designation. LISTAR_EMPRESAS opens a connection with the shared connection string, reads
' the rows one by one and returns the filled list.
Imports System.Data.OleDb

Public Class EmpresaRESUMINHO


    Public Property Id As Integer
    Public Property Designacao As String
  
    Public Shared Function LISTAR_EMPRESAS() As List(Of EmpresaRESUMINHO)
        Dim Linha_de_Comando_Sql As String
        Dim Conexao As New OleDbConnection
        Dim Comando As New OleDbCommand
        Conexao.ConnectionString = VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao
        Conexao.Open()


        Dim Campos_a_Mostrar, Campos_Calculados, Todos_os_campos_a_Mostrar As String
        ' Five columns are selected but only ordinals 0 and 1 are read, so CodigoEmpresa and
        ' Designacao must stay first.
        Campos_a_Mostrar = "CodigoEmpresa, Designacao, Apelido, Tipo, Tamanho"
        Campos_Calculados = ""
        Todos_os_campos_a_Mostrar = Campos_a_Mostrar & Campos_Calculados
        Linha_de_Comando_Sql = "SELECT " & Todos_os_campos_a_Mostrar & " FROM Empresa ORDER BY CodigoEmpresa Asc"

        Linha_de_Comando_Sql = Linha_de_Comando_Sql

        Comando.CommandText = Linha_de_Comando_Sql
        Comando.CommandType = CommandType.Text
        Comando.Connection = Conexao

        Dim Resultado As OleDbDataReader = Comando.ExecuteReader
        ' An empty table gives an empty list, not Nothing.
        Dim Lista As New List(Of EmpresaRESUMINHO)

        While (Resultado.Read())
            Dim EmpresaRESUMINHO_DAO As New EmpresaRESUMINHO

            EmpresaRESUMINHO_DAO.Id = Resultado.GetInt32(0)
            ' A NULL Designacao makes GetString throw and stops the listing.
            EmpresaRESUMINHO_DAO.Designacao = Resultado.GetString(1)
          
            Lista.Add(EmpresaRESUMINHO_DAO)
        End While
        Conexao.Close()
        Return Lista
    End Function

End Class
