Imports Ionic.Zip
Public Class Zipando
    Public Shared Sub ZIPAR_UM_FICHEIRO_SEM_SENHA(ByVal Caminho_Completo_De_Origem50 As String, _
                                                    ByVal Nome_Completo_de_Destino_sem_Extensao50 As String)

        Dim zip50 As New ZipFile
        zip50.AddFile(Caminho_Completo_De_Origem50, "")
        zip50.Save(Nome_Completo_de_Destino_sem_Extensao50 + ".zip")
        MessageBox.Show("Arquivos gerados com sucesso")
    End Sub
    Public Shared Sub ZIPAR_UMA_PASTA_SEM_SENHA(ByVal Nome_da_Pasta50 As String, _
                                                   ByVal Nome_Completo_de_Destino_sem_Extensao50 As String)
        Dim zip50 As New ZipFile
        zip50.AddDirectory(Nome_da_Pasta50)
        zip50.Save(Nome_Completo_de_Destino_sem_Extensao50 + ".zip")
        MessageBox.Show("Arquivos gerados com sucesso")
    End Sub
    Public Shared Sub ZIPAR_UM_FICHEIRO_COM_SENHA(ByVal Caminho_Completo_De_Origem50 As String, _
                                                        ByVal Nome_Completo_de_Destino_sem_Extensao50 As String, _
                                                        ByVal Senha50 As String)

        Dim zip50 As New ZipFile
        zip50.Password = Senha50
        zip50.AddFile(Caminho_Completo_De_Origem50, "")
        zip50.Save(Nome_Completo_de_Destino_sem_Extensao50 + ".zip")
        MessageBox.Show("Arquivos gerados com sucesso")
    End Sub
    Public Shared Sub ZIPAR_UMA_PASTA_COM_SENHA(ByVal Nome_da_Pasta_de_origem50 As String, _
                                                       ByVal Nome_Completo_de_Destino_sem_Extensao50 As String, _
                                                       ByVal Senha50 As String)

        Dim zip50 As New ZipFile
        zip50.Password = Senha50
        zip50.AddDirectory(Nome_da_Pasta_de_origem50)
        zip50.Save(Nome_Completo_de_Destino_sem_Extensao50 + ".zip")
        MessageBox.Show("Arquivos gerados com sucesso")
    End Sub
    Public Shared Sub extrair_sem_senha(ByVal Ficheiro_zip_de_Origem50 As String, _
                                        ByVal Pasta_Nova50 As String)

        Dim zip50 As ZipFile = ZipFile.Read(Ficheiro_zip_de_Origem50)
        zip50.ExtractAll(Pasta_Nova50, ExtractExistingFileAction.OverwriteSilently)
        MessageBox.Show("Arquivos gerados com sucesso")
    End Sub
    Public Shared Sub extrair_com_senha(ByVal Ficheiro_zip_de_Origem50 As String, _
                                        ByVal Pasta_Nova50 As String, _
                                        ByVal Password50 As String)
        Dim zip50 As ZipFile = ZipFile.Read(Ficheiro_zip_de_Origem50)
        zip50.Password = Password50
        zip50.ExtractAll(Pasta_Nova50, ExtractExistingFileAction.OverwriteSilently)
        MessageBox.Show("Arquivos gerados com sucesso")
    End Sub

End Class
