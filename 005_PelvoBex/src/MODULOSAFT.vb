' Copies a SAF-T file that was generated earlier, stored in the configured SAF-T folder as Saft
' plus its code plus .xml, to a place the user picks, and holds module-wide settings for SAF-T
' generation. Both export routines follow the same steps. They first work out the target path,
' either by treating the argument as a folder and adding a timestamped name or by using it as a
' complete path. They then check that the source exists, copy it and report the result in a
' message box. EXECUTAR refreshes the shared date of the last document.
Imports System.Data.OleDb
Imports Torvalor.Converter

Module MODULOSAFT


    ''' <summary>
    ''' Only EXECUTAR sets this field, so it holds the default Date value until EXECUTAR has run.
    ''' </summary>
    Public Data_do_Ultimo_documento As Date
    ''' <summary>
    ''' Both paths are built from the application's startup folder with a forward slash, which
    ''' Windows path APIs accept as a separator.
    ''' </summary>
    Public Caminho_do_XML_Modelo As String = Application.StartupPath & "/TorvalorStockxManager.xml"
    Public Caminho_do_Saft_em_Criacao As String = Application.StartupPath & "/Saft.xml"
    Public Estamos_em_teste As Boolean = False
    Public Versao_do_XML As String = "1.01_01"

    ''' <summary>
    ''' Reads the date of the last document through the connection string held in
    ''' VARIAVEIS_DE_CONEXAO.dalbenia and stores it in Data_do_Ultimo_documento.
    ''' </summary>
    Public Sub EXECUTAR()


        Data_do_Ultimo_documento = Lanrobex.ClasseGeralAGT.BUSCAR_DATA_DO_ULTIMO_DOCUMENTO(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)

    End Sub



    ''' <summary>
    ''' When O_nome_esta_incluso50 is False, the second argument is a folder and the file gets a
    ''' generated name. When it is True, the argument is used unchanged as the full target path, so
    ''' it must already include the file name.
    ''' </summary>
    Public Sub EXPORTAR_SAFT(Codigo_do_Saft50 As String, Caminho__ou_da_pasta_de_destino50 As String, O_nome_esta_incluso50 As Boolean)

        Dim Caminho_do_saft_a_exportar As String
        Dim Sufeixo_SAFT, MultiplasVariaveis As String
        Dim Mes___ As String
        Dim Dia___ As String
        Dim Ano___ As Integer
        Dim Hora__ As String
        Dim Min___ As String
        Dim Seg___ As String
        Dim Sufeixo As String = "SAFT"
        Dim Caminho_VARIAZWL As String = ""

        ' The generated name has the form SAFT_DDMMYYYYThhmmss.xml and is built from Now. Day,
        ' month, hour, minute and second are each requested from the converter with length 2,
        ' while the year is appended as a plain Integer.
        If O_nome_esta_incluso50 = False Then

            Ano___ = Now.Year

            Mes___ = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)
            Dia___ = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Hora__ = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Hour, 2)
            Min___ = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Minute, 2)
            Seg___ = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Second, 2)

            MultiplasVariaveis = Dia___ & Mes___ & Ano___ & "T" & Hora__ & Min___ & Seg___

            Sufeixo_SAFT = Sufeixo & "_" & MultiplasVariaveis & ".xml"
            Caminho_VARIAZWL = Caminho__ou_da_pasta_de_destino50 & "/" & Sufeixo_SAFT
        Else
            Caminho_VARIAZWL = Caminho__ou_da_pasta_de_destino50
        End If

        ' The source is always Saft plus the code plus .xml in the configured SAF-T folder. A
        ' missing file leads to the warning branch, and nothing is copied.
        Caminho_do_saft_a_exportar = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_do_Saft & "/Saft" & Codigo_do_Saft50 & ".xml"
        Dim Existe As Boolean = My.Computer.FileSystem.FileExists(Caminho_do_saft_a_exportar)
        If Existe = True Then
            ' CopyFile with the overwrite flag replaces a target that already exists, for example
            ' a full path given twice.
            My.Computer.FileSystem.CopyFile(Caminho_do_saft_a_exportar, Caminho_VARIAZWL, True)

            Dim Msg50 As String = "O SAFT-AO FOI EXPORTADO COM SUCESSO"
            MessageBox.Show(Msg50, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim Msg51 As String = "Lamentamos, mas não foi possível exportar o ficheiro!"
            MessageBox.Show(Msg51, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If


    End Sub

    ''' <summary>
    ''' Same flow and same source file as EXPORTAR_SAFT. Only the generated target name differs,
    ''' ending in .json instead of .xml, and a path given with O_nome_esta_incluso50 True is used as
    ''' it stands.
    ''' </summary>
    Public Sub EXPORTAR_requisicao_FE(Codigo_do_Saft50 As String, Caminho__ou_da_pasta_de_destino50 As String, O_nome_esta_incluso50 As Boolean)

        Dim Caminho_do_saft_a_exportar As String
        Dim Sufeixo_SAFT, MultiplasVariaveis As String
        Dim Mes___ As String
        Dim Dia___ As String
        Dim Ano___ As Integer
        Dim Hora__ As String
        Dim Min___ As String
        Dim Seg___ As String
        Dim Sufeixo As String = "SAFT"
        Dim Caminho_VARIAZWL As String = ""

        If O_nome_esta_incluso50 = False Then

            Ano___ = Now.Year

            Mes___ = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Month, 2)
            Dia___ = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Day, 2)
            Hora__ = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Hour, 2)
            Min___ = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Minute, 2)
            Seg___ = Torvalor.Converter.Converter_Numero_inteiro_em_String_e_definir_o_Comprimento(Now.Second, 2)

            MultiplasVariaveis = Dia___ & Mes___ & Ano___ & "T" & Hora__ & Min___ & Seg___

            Sufeixo_SAFT = Sufeixo & "_" & MultiplasVariaveis & ".json"
            Caminho_VARIAZWL = Caminho__ou_da_pasta_de_destino50 & "/" & Sufeixo_SAFT
        Else
            Caminho_VARIAZWL = Caminho__ou_da_pasta_de_destino50
        End If

        Caminho_do_saft_a_exportar = VARIAVEIS_DE_CONEXAO.dalbenia.Pasta_do_Saft & "/Saft" & Codigo_do_Saft50 & ".xml"
        Dim Existe As Boolean = My.Computer.FileSystem.FileExists(Caminho_do_saft_a_exportar)
        If Existe = True Then
            My.Computer.FileSystem.CopyFile(Caminho_do_saft_a_exportar, Caminho_VARIAZWL, True)

            Dim Msg50 As String = "O SAFT-AO FOI EXPORTADO COM SUCESSO"
            MessageBox.Show(Msg50, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            Dim Msg51 As String = "Lamentamos, mas não foi possível exportar o ficheiro!"
            MessageBox.Show(Msg51, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If


    End Sub

End Module
