' Fetches one service from tb07Servicos by its code and returns its code, designation and static
' price, or Nothing when no row matches. The connection opened with the constructor's string is
' closed in Finally, including on the early Nothing return.
Imports System.Data.OleDb

Public Class ServicoResumoComercial

    Public Property Id As String
    Public Property PRECO_ESTATICO As Double
    Public Property NOME_DO_SERVICO As String

    Private Property String_de_conexao_local80 As String
    Sub New(String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub


    Function BUSCAR_UM_SERVICO_POR_CODIGO(Codigo_do_Servico50 As String) As ServicoResumoComercial

        'Zona 01 (controladores para Filtragens)
        Dim sRepositorio As New Servico(String_de_conexao_local80)

        'Zona 02 (activar Conecçao e Comando)
        Dim Conexão = New OleDbConnection
        Dim COMANDO = New OleDbCommand

        Conexão.ConnectionString = String_de_conexao_local80
        Conexão.Open()
        Try

        'Zona 03 (Construçao da string de Comando)
        'Filtros de Linhas a Seleccionar
        Dim p1 As String = "CodigoServico, Designacao, PrecoEstatico"
        Dim p2 As String = ""
        Dim p3 As String = ""
        Dim p4 As String = p1 & p2 & p3
        Dim Sql01 As String = "SELECT " & p4 & " FROM tb07Servicos WHERE CodigoServico = ?"

        COMANDO.CommandText = Sql01
        ' Mapping Nothing to an empty string avoids a null parameter value, so a missing code
        ' searches for an empty code instead.
        COMANDO.Parameters.AddWithValue("?", If(Codigo_do_Servico50, String.Empty))
        COMANDO.CommandType = CommandType.Text
        COMANDO.Connection = Conexão

        'Zona 04 (Execultar string no comando)
        Dim R As OleDbDataReader
        R = COMANDO.ExecuteReader

        'Zona 05 (Exercution)
        If Not R.Read() Then
            Return Nothing
        End If

        Dim Objecto = New ServicoResumoComercial(String_de_conexao_local80)
        Objecto.Id = R.GetString(0)

        Objecto.NOME_DO_SERVICO = sRepositorio.BUSCAR_NOME_DE_UM_SERVICO(Objecto.Id)
        Objecto.NOME_DO_SERVICO = R.GetString(1)
        ' GetDouble expects PrecoEstatico to be stored as a double-precision value; a NULL price
        ' throws rather than yielding zero.
        Objecto.PRECO_ESTATICO = R.GetDouble(2)

        Return Objecto
        Finally
            Conexão.Close()
        End Try
    End Function

End Class
