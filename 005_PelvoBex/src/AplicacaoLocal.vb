''' <summary>
''' Keeps the folder and Access database paths under the startup folder, and creates the sistema,
''' Fotos and Dados folders and copies the database into Dados once.
''' </summary>
Public Class AplicacaoLocal


    'Definir o Caminho Padrão dos Arquivos de Imagem de Produtos
    Public Shared Property SERVIDOR_LOCAL As String = Application.StartupPath & "/sistema"
    ''' <summary>
    ''' These paths are built from SERVIDOR_LOCAL when the class initializes, so assigning
    ''' SERVIDOR_LOCAL later leaves them unchanged.
    ''' </summary>
    Public Shared Property PASTA_DE_FOTOS_DO_SISTEMA As String = SERVIDOR_LOCAL & "/Fotos"
    Public Shared Property PASTA_DE_DADOS_DO_SISTEMA As String = SERVIDOR_LOCAL & "/Dados"

    Public Shared Property CAMINHO_COMPLETO_DO_BANCO_DO_SISTEMA As String = SERVIDOR_LOCAL & "/Dados/menatasystem.accdb"

    Public Shared Sub CONFIGURAR_SERVIDOR_LOCAL()
        MkDir(SERVIDOR_LOCAL)
        MkDir(PASTA_DE_FOTOS_DO_SISTEMA)
        MkDir(PASTA_DE_DADOS_DO_SISTEMA)
        IO.File.Copy(Application.StartupPath & "/menatasystem.accdb", CAMINHO_COMPLETO_DO_BANCO_DO_SISTEMA)
        MessageBox.Show("SISTEMA CONFIGURADO COM SUCESSO!")
    End Sub

End Class
