Imports System.Data.OleDb
Imports Torvalor.UniversalForms.Utilizador

Public Class UsuarioExposicao
    Public Property Nome_Completo As String
    Public Property Username As String
    Private Property String_de_conexao_local80 As String
    Public Sub New(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
    End Sub

    Public Function LISTAR_NOMES_DE_USUARIOS_ATENDENTES_DE_VENDAS1(ByVal Actividade_VD_ou_PS50 As String,
                                                                   ByVal Retorno_N_Nome_ou_U_Username50 As String) As List(Of String)

        Dim Sql_, tabela_1 As String

        tabela_1 = ""

        If UCase(Actividade_VD_ou_PS50) = "VD" Or UCase(Actividade_VD_ou_PS50) = "VENDA" Then

            'se for Venda ele vai buscar os usuarios Username nos dados da Tab VD e PS
            tabela_1 = "tb03VendasMercadoria as M, Tb00Utilizadores as U"
        Else 'se for PS
            tabela_1 = "tb011VendasServicos as M, Tb00Utilizadores as U"
        End If

        Dim Conn As OleDbConnection
        Dim Command As OleDbCommand

        Conn = New Global.System.Data.OleDb.OleDbConnection
        Command = New Global.System.Data.OleDb.OleDbCommand

        Conn.ConnectionString = String_de_conexao_local80
        Conn.Open()

        Dim condiz = " WHERE M.Username= U.NomeDeUsuario"
        Sql_ = "SELECT distinct M.Username FROM " & tabela_1 & "" & condiz & ""

        Command.CommandText = Sql_
        Command.CommandType = CommandType.Text
        Command.Connection = Conn

        Dim reader As OleDbDataReader = Command.ExecuteReader

        Dim lst_Nomes_de_usuarios As New List(Of String)
        While reader.Read() = True
            Dim usernm = reader.GetString(0)

            If Retorno_N_Nome_ou_U_Username50 = "N" Then
                'ou seja devolve o Nome  em vez do Username
                Dim User_nomeDois = BUSCAR_NOME_COMPLETO_POR_USERNAME(String_de_conexao_local80, usernm)
                lst_Nomes_de_usuarios.Add(User_nomeDois)
            ElseIf Retorno_N_Nome_ou_U_Username50 = "U" Then
                lst_Nomes_de_usuarios.Add(usernm)
            Else
                lst_Nomes_de_usuarios.Add(usernm)
            End If

        End While

        Conn.Close()

        Return lst_Nomes_de_usuarios
    End Function

End Class
