' Módulo de inicialização do software.
' Neste módulo encontramos um conjunto de methodos e propriedades 
' que serão invocadas quando iniciar o software.

Imports System.Data.OleDb


Module InicializacaoLocal

    ' SOFTWARE INICIALIZACAO: MODULE			==> GERÃL DA APLICAÇÃO


    '==> Método que determina o comportamento do software
    Public String_de_Conexao_LOCAL_MESMO As String
    Public Sub INICIAR_LOCALMENTE()

        Dim PastaDotransito As String
        Dim StringDeConexaoLOCAL_NOME_DO_BANCO As String = ""


        StringDeConexaoLOCAL_NOME_DO_BANCO = PastaDoServidorLocal

        ' With the default folder this gives "C:\Wimdows\System32/Dados\Bancos/jalnevan.accdb".
        PastaDotransito = StringDeConexaoLOCAL_NOME_DO_BANCO & "/Dados\Bancos/jalnevan.accdb"

        String_de_Conexao_LOCAL_MESMO = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & PastaDotransito & "'"

    End Sub
    Public Function O_BANCO_DE_DADOS_ESTA_DISPONIVEL() As Boolean

        '---------------------OBRIGATORIO
        Dim RS_LOCAL As New OleDbConnection
        Dim RP As New OleDbCommand


        ' Any exception, such as a missing file or provider or an unset string, returns False; the
        ' connection is opened only to probe it.
        Try

            RS_LOCAL.ConnectionString = String_de_Conexao_LOCAL_MESMO
            RS_LOCAL.Open()
            RS_LOCAL.Close()

            Return True

        Catch ex As Exception
            Return False
        End Try
    End Function

End Module
