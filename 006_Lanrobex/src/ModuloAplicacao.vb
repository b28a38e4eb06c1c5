' Builds an ACE 12.0 OLE DB connection string for MenataSystem.accdb in the application's startup
' folder, quoting the path so spaces in it stay intact.
Imports System.Security.Cryptography
Imports System.Management
Module ModuloAplicacao
    Public Function Criar_stringde_conexao_Local() As String
        Dim Nome_do_Local_e8xtensao = "MenataSystem.accdb"
        Dim CaminhoDoBancoDeDados As String = Application.StartupPath + "/" + Nome_do_Local_e8xtensao
        Dim String_de_conexao As String = "Provider='Microsoft.ACE.OLEDB.12.0';" & _
            "Data Source='" & CaminhoDoBancoDeDados & "'"

        Return String_de_conexao
    End Function

End Module
