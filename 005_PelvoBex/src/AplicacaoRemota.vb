''' <summary>
''' Creates and backs up the application's data folders under one root, where a data folder holds
''' the Access database folder and the photo folders, and a copies folder holds backups. Each path
''' property's initializer reads the properties declared before it, so every path is fixed when the
''' object is built. Assigning SERVIDOR_REMOTO later leaves the derived paths unchanged. Setup must
''' run before any backup, because the backup copies the data folder that setup creates.
''' </summary>
Public Class AplicacaoRemota

    Public Property SERVIDOR_REMOTO As String = "C:\menatastudio"

    'PASTAS QUE SERÃO NECESSÁRIAS PRA QUALQUER MANIPULAÇÃO DE FICHEIROS

    Public Property PASTA_DE_DADOS As String = (SERVIDOR_REMOTO & "/Dados")
    Public Property PASTA_DE_COPIAS As String = (SERVIDOR_REMOTO & "/Copias")
    Public Property PASTA_DE_FOTOS As String = (PASTA_DE_DADOS & "/Fotos")
    Public Property PASTA_DE_BANCOS As String = (PASTA_DE_DADOS & "/Bancos")
    Public Property CAMINHO_COMPLETO_DO_BANCO_REMOTO = (PASTA_DE_BANCOS & "/PelvoBex.accdb")

    Public Property PASTA_DE_FOTOS_CLENTES As String = (PASTA_DE_FOTOS & "/Clientes")
    Public Property PASTA_DE_FOTOS_FORNECEDORES = (PASTA_DE_FOTOS & "/Fornecedores")
    Public Property PASTA_DE_FOTOS_FUNCIONARIOS As String = (PASTA_DE_FOTOS & "/Funcionarios")
    Public Property PASTA_DE_FOTOS_PRODUTOS As String = (PASTA_DE_FOTOS & "/Produtos")
    Public Property PASTA_DE_FOTOS_USUARIOS As String = (PASTA_DE_FOTOS & "/Usuarios")
    Public Property PASTA_DE_FOTOS_EMPRESA As String = (PASTA_DE_FOTOS & "/Empresa")

    Public Sub CRIAR_EXTRUTURA_DE_DADOS_NO_SERVIDOR()

        MessageBox.Show(SERVIDOR_REMOTO)
        MkDir(SERVIDOR_REMOTO)
        MkDir(PASTA_DE_DADOS)
        MkDir(PASTA_DE_BANCOS)
        MkDir(PASTA_DE_FOTOS)
        MkDir(PASTA_DE_COPIAS)

        MkDir(PASTA_DE_FOTOS_CLENTES)
        MkDir(PASTA_DE_FOTOS_EMPRESA)
        MkDir(PASTA_DE_FOTOS_FORNECEDORES)
        MkDir(PASTA_DE_FOTOS_FUNCIONARIOS)
        MkDir(PASTA_DE_FOTOS_PRODUTOS)
        MkDir(PASTA_DE_FOTOS_USUARIOS)

        ' The database shipped next to the executable is copied without overwrite, so the copy
        ' fails if the file already exists in the database folder.
        IO.File.Copy(Application.StartupPath & "/PelvoBex.accdb", CAMINHO_COMPLETO_DO_BANCO_REMOTO)

        MessageBox.Show("SISTEMA CONFIGURADO COM SUCESSO!")


    End Sub

    Public Sub CRIAR_COPIA_DE_SEGURANCA()

        ' The name uses an unpadded day, month and year, so 5 March 2024 gives Cópia_5_3_2024. A
        ' second backup on the same day reuses that folder, and the True flag overwrites its
        ' files.
        Dim nome_da_copia As String = (PASTA_DE_COPIAS & "/Cópia_" & Now.Day & "_" & Now.Month & "_" & Now.Year)
        My.Computer.FileSystem.CopyDirectory(PASTA_DE_DADOS, nome_da_copia, True)
        MessageBox.Show("Cópia de segurança criada com sucesso!")

    End Sub

End Class
