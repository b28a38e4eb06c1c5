Module MODULOSAFT

#Region "Variáveis publicas"

    Public Caminho_do_XML_Modelo As String = Application.StartupPath & "/MenataStockxManager.xml" 'Indica onde esta o modelo de SAFT. 
    Public Data_do_Ultimo_documento As Date
    Public Caminho_do_Saft_em_Criacao As String = Application.StartupPath & "/Saft.xml"
    Public Estamos_em_teste As Boolean = False 'Usada para determinar se o SAFT que se está a gerar é uma teste ou não e se o VD faz parte de vendas ou não.
    'SAFT 01: Caso seja true será util para determinar qual é o SAFT activo para uma dada versão do JALNEVAN que, em cada actualização do saft-ao, 
    'deve corresponder ao SAFT activo na proposta. Veja que depois que se ganha o SAFT-AO activo e o estaticist-psd, então o programa deve
    'ser porcessado em modo teste para efeitos de provisão e não para efeitos de exportação para as repartições fiscais.
    Public Versao_do_XML As String = "1.01_01"
#End Region

#Region "CLASSES POR MODULO"

#End Region

#Region "Variáveis privadas"
    Private Property String_de_conexao_local80 As String
#End Region
#Region "Subs e functions privados e públicos por ordem"
    'Obtem a ultima data de utilização do software;
    Public Sub EXECUTAR(ByVal String_de_conexao_local50 As String)
        String_de_conexao_local80 = String_de_conexao_local50
        Dim VENDAS_SAFTS As New VendasAGT(String_de_conexao_local80)
        ' Kept in a module-level variable, so every caller sees the date from the latest EXECUTAR.
        Data_do_Ultimo_documento = VENDAS_SAFTS.BUSCAR_DATA_DO_ULTIMO_DOCUMENTO
    End Sub

#End Region

#Region "Operações administrativas"
    'Parte do código para importacão do modelo para ficheiro;
    'Exporta o Xml-Model
    Public Sub EXPORTAR_SAFT(ByVal Codigo_do_Saft50 As String, ByVal dalbenia_DO_modelo_Pasta_origem_do_Saft As String, ByVal Caminho__ou_da_pasta_de_destino50 As String, ByVal O_nome_esta_incluso50 As Boolean)
        Dim CAMINHO_COMPLETO_DO_FICHEIRO_SAFT, CAMINHO_DA_PASTA_DE_ORIGEM_INTERNA_SAFTS As String
        Dim NOME_DO_ARQUIVO As String
        CAMINHO_COMPLETO_DO_FICHEIRO_SAFT = ""
        Dim VERIFICAR_SE_EXISTE As Boolean
        Dim MENSAGEM_DE_SUCESSO As String
        Dim MENSAGEM_DE_ERRO As String

        ' When False, the last argument is a folder and the file name is generated. When True, it
        ' is already the full destination file path.
        If O_nome_esta_incluso50 = False Then
            'COM OU SEM NOME DO FICHEIRO; Se o nome não estiver incluso então o sig+enata define o nome da exportação. Na condição
            'que o único parmentro passado é o caminho da pasta na qual se pretende exportar o ficheiro. Entica o nome do caminho é composto da 
            'data de exportação logo seguida da palavra "SAFT". Ex: "25-09-2013_saft.xml")
            Dim ANO As Integer = Now.Year

            Dim MES As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)
            Dim DIA As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Dim HORA As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Hour, 2)
            Dim MINUTO As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Minute, 2)
            Dim SEGUNDO As String = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Second, 2)

            Dim DATA_FICHEIRO As String
            ' Pattern is DDMMYYYY, then "T", then HHMMSS, with each part except the year converted
            ' with length 2. The name is "SAFT_" plus this plus ".xml". Two exports in the same
            ' second produce the same name.
            DATA_FICHEIRO = DIA & MES & ANO & "T" & HORA & MINUTO & SEGUNDO
            Dim COMPLEMENTAR As String = "SAFT"
            NOME_DO_ARQUIVO = COMPLEMENTAR & "_" & DATA_FICHEIRO & ".xml"
            CAMINHO_COMPLETO_DO_FICHEIRO_SAFT = Caminho__ou_da_pasta_de_destino50 & "/" & NOME_DO_ARQUIVO
        Else
            CAMINHO_COMPLETO_DO_FICHEIRO_SAFT = Caminho__ou_da_pasta_de_destino50
        End If
        'NESTA PRIMEIRA PARTE, A SUB-ROTINA DEFINE O NOME DO FICHEIRO

        CAMINHO_DA_PASTA_DE_ORIGEM_INTERNA_SAFTS = dalbenia_DO_modelo_Pasta_origem_do_Saft & "/Saft" & Codigo_do_Saft50 & ".xml"
        ' The template is "<folder>/Saft<code>.xml". If it is absent, nothing is copied and only
        ' the warning is shown.
        VERIFICAR_SE_EXISTE = My.Computer.FileSystem.
            FileExists(CAMINHO_DA_PASTA_DE_ORIGEM_INTERNA_SAFTS)

        If VERIFICAR_SE_EXISTE = True Then
            ' CopyFile with the overwrite flag replaces a destination file that already exists.
            My.Computer.FileSystem.CopyFile(CAMINHO_DA_PASTA_DE_ORIGEM_INTERNA_SAFTS, CAMINHO_COMPLETO_DO_FICHEIRO_SAFT, True)
            MENSAGEM_DE_SUCESSO = "O SAFT-AO FOI EXPORTADO COM SUCESSO"
            MessageBox.Show(MENSAGEM_DE_SUCESSO, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            MENSAGEM_DE_ERRO = "Lamentamos, mas não foi possível exportar o ficheiro!"
            MessageBox.Show(MENSAGEM_DE_ERRO, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If

    End Sub
#End Region

End Module
