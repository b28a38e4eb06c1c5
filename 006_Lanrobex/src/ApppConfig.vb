''' <summary>
''' Builds the application's folder, file and database settings from system variables. A server
''' keyword is resolved to a fixed folder, and the data, backup, SAFT, photo and database paths are
''' derived beneath that folder. The method also records whether the server folders and the main
''' database file exist, and builds String_de_Conexao for jalnevan.accdb with the ACE OLE DB
''' provider. It fills the two Nsabi fields by calling Aplicacao.BUSCAR_NSABIYA_MONO with True and
''' with False.
''' </summary>
Public Class ApppConfig

    Public Caminho_Completo_do_Banco, Pasta_Geral_Dados, Caminho_Completo_do_Banco_de_registos As String
    Public Pasta_de_Copias As String
    Public Pasta_Geral_de_Banco As String
    Public Pasta_do_Saft As String
    Public Pasta_de_Fotos As String
    Public Pasta_de_Fotos_da_Empresa As String
    Public Pasta_de_Fotos_de_Funcionarios As String
    Public Pasta_de_Fotos_de_Produtos As String
    Public Pasta_de_Fotos_de_Clientes As String
    Public Pasta_de_Fotos_de_Fornecedores As String
    Public Servidor As String
    Public ServidorDeRegistos As String
    Public Caminho_completo_da_foto_do_ambiente_de_Trabalho As String
    Public Caminho_completo_da_foto_do_Logotipo As String
    Public Caminho_completo_da_foto_do_Fundo As String
    Public O_Servidor_Existe_Mesmo, O_Servidor_de_registos_Existe_Mesmo, O_Banco_Existe_Mesmo As Boolean
    Public Estamos_em_programacao As Boolean
    Public String_de_Conexao As String
    Public NsabiyetoPUBLICA As String
    Public NsabiYamePrivada As String

    ''' <summary>
    ''' Fills and returns a new ApppConfig and leaves the instance it is called on unchanged, so
    ''' callers must use the returned object.
    ''' </summary>
    Function CRIAR_VARIAVEIS_DE_CONEXAO() As ApppConfig
        Dim V As New ApppConfig

        Dim caminho As String = Application.StartupPath.ToString()
        ' Debug mode is inferred from the startup folder ending in "bin\Debug". EndsWith is
        ' case-sensitive here, so "bin\debug" gives False.
        Dim Estamosemprogramacao As Boolean = caminho.EndsWith("bin\Debug")

        Dim S As String = Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("Servidor")
        Dim MS As String = Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("ServidorRegistrations")

        ' "Local" maps to Pasta_Servidora_padrao, and "Aqui" or "Raíz" maps to
        ' Pasta_Servidora_Aqui. Any other value is used directly as the server folder.
        If S = ("Local") Then
            V.Servidor = Pasta_Servidora_padrao
        ElseIf S = "Aqui" Or S = "Raíz" Then
            V.Servidor = Pasta_Servidora_Aqui
        Else
            V.Servidor = S
        End If

        ' The registos server gets no keyword mapping. Its value is used as a path as it stands,
        ' and ms.accdb is expected under its Dados folder.
        V.ServidorDeRegistos = MS


        V.Estamos_em_programacao = Estamosemprogramacao
        ' These existence flags are checked once, here, and do not follow later changes on disk.
        V.O_Servidor_Existe_Mesmo = My.Computer.FileSystem.DirectoryExists(V.Servidor)
        V.O_Servidor_de_registos_Existe_Mesmo = My.Computer.FileSystem.DirectoryExists(V.ServidorDeRegistos)

        ' Joined with "/", which Windows accepts. For example, Servidor "D:\Sige" gives
        ' "D:\Sige/Dados/Bancos/jalnevan.accdb".
        V.Pasta_de_Copias = V.Servidor + "/Copias"
        V.Pasta_Geral_Dados = V.Servidor + "/Dados"
        V.Pasta_Geral_de_Banco = V.Pasta_Geral_Dados + "/Bancos"

        V.Pasta_do_Saft = V.Pasta_Geral_Dados + "/Saft"

        V.Pasta_de_Fotos = V.Pasta_Geral_Dados + "/Fotos"

        V.Caminho_Completo_do_Banco = V.Pasta_Geral_de_Banco + "/jalnevan.accdb"
        V.Caminho_Completo_do_Banco_de_registos = V.ServidorDeRegistos + "/Dados/ms.accdb"

        V.String_de_Conexao = "Provider='Microsoft.ACE.OLEDB.12.0';Data Source='" & V.Caminho_Completo_do_Banco & "'"

        V.O_Banco_Existe_Mesmo = My.Computer.FileSystem.FileExists(V.Caminho_Completo_do_Banco)

        V.Pasta_de_Fotos_da_Empresa = V.Pasta_de_Fotos + "/Empresa"
        V.Pasta_de_Fotos_de_Funcionarios = V.Pasta_de_Fotos + "/Funcionarios"
        V.Pasta_de_Fotos_de_Produtos = V.Pasta_de_Fotos + "/Produtos"
        V.Pasta_de_Fotos_de_Clientes = V.Pasta_de_Fotos + "/Clientes"
        V.Pasta_de_Fotos_de_Fornecedores = V.Pasta_de_Fotos + "/Fornecedores"

        V.Caminho_completo_da_foto_do_Logotipo = V.Pasta_de_Fotos + "/Empresa/Logo.png"
        V.Caminho_completo_da_foto_do_Fundo = V.Pasta_de_Fotos + "/Empresa/Fundo.png"
        V.Caminho_completo_da_foto_do_ambiente_de_Trabalho = Aplicacao.BUSCAR_VALOR_DE_UMA_VARIAVEL_DO_SISTEMA("FotoAmbiente")

        V.NsabiyetoPUBLICA = Aplicacao.BUSCAR_NSABIYA_MONO(True)
        V.NsabiYamePrivada = Aplicacao.BUSCAR_NSABIYA_MONO(False)

        Return V

    End Function
End Class
