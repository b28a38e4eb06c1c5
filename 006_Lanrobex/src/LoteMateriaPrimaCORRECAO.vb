' Lists the lots of one raw material from tb18LoteMateriaPrima as LoteMateriaPrimaCORRECAO
' objects. Unlike LoteMateriaPrima's list method, it also reads DataRegistoDiario into Data_Compra
' and numbers the rows in read order.
Imports System.Data.OleDb
Imports Torvalor
Public Class LoteMateriaPrimaCORRECAO

    Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    Private Property String_de_conexao_local80 As String

    ''' <summary>
    ''' The 1-based position of the row in the reader's output, set only by the list method.
    ''' </summary>
    Property Numero As Integer

    Property Id_Lote As String
    Property Existencia_Inicial As Integer
    Property Existencia_Actual As Integer
    Property Preco_de_Compra As Double
    Property Data_Expiracao As Date
    Property Data_Compra As Date
    '------------------------------------------------------------------------------------------------
    Public Function LISTAR_TODOS_LOTES_ORIGINAIS(ByVal Codigo_Produto50 As String) As List(Of LoteMateriaPrimaCORRECAO)

        'string sql para campos

        Dim Parte1_das_Colunas, Parte2_das_Colunas, Parte_do_comando_sql_para_campos As String

        'sql comando
        Dim sql As String
        Dim conexao As New OleDb.OleDbConnection
        Dim comando As New OleDb.OleDbCommand

        conexao.ConnectionString = String_de_conexao_local80
        conexao.Open()


        ' Six columns are read by indexes 0 to 5. Column 5, DataRegistoDiario, fills Data_Compra;
        ' a NULL there makes GetDateTime throw.
        Parte1_das_Colunas = "CodigoLoteMatPri, PrecoCompra, DataExpiracao, QuantidadeInicial, Existencia, "


        Parte2_das_Colunas = "DataRegistoDiario"
        Parte_do_comando_sql_para_campos = Parte1_das_Colunas & Parte2_das_Colunas

        Dim Parte_do_comando_sql_para_condicao As String
        Parte_do_comando_sql_para_condicao = "CodigoMateriaPrima = ?"


        sql = "SELECT " & Parte_do_comando_sql_para_campos & " FROM tb18LoteMateriaPrima WHERE " & Parte_do_comando_sql_para_condicao & ""


        comando.CommandText = sql
        ' Filters on CodigoMateriaPrima; a Nothing code is sent as an empty string, and no match
        ' returns an empty list.
        comando.Parameters.AddWithValue("@CodigoMateriaPrima", If(Codigo_Produto50, ""))

        comando.CommandType = CommandType.Text
        comando.Connection = conexao
        Dim reader As OleDb.OleDbDataReader
        reader = comando.ExecuteReader
        Dim Lista_de_objectos_tb18LoteMateriaPrima As New List(Of LoteMateriaPrimaCORRECAO)
        Dim tamanho As Integer = 0
        Do While reader.Read
            tamanho = tamanho + 1
            Dim objecto As New LoteMateriaPrimaCORRECAO(String_de_conexao_local80)
            ' Numero follows the read order, so three matching rows get 1, 2 and 3. With no ORDER
            ' BY, that order is whatever the provider returns.
            objecto.Numero = tamanho

            objecto.Id_Lote = reader.GetString(0)
            objecto.Preco_de_Compra = reader.GetDouble(1)
            objecto.Data_Expiracao = reader.GetDateTime(2)
            objecto.Existencia_Inicial = reader.GetInt32(3)
            objecto.Existencia_Actual = reader.GetInt32(4)
            objecto.Data_Compra = reader.GetDateTime(5)


            Lista_de_objectos_tb18LoteMateriaPrima.Add(objecto)
        Loop
        'fechar a ligacao
        conexao.Close()

        'retornar lista de objectos encontrados
        Return Lista_de_objectos_tb18LoteMateriaPrima
    End Function
    '-------------------------------------------------------------------------------------------------------------------

End Class
