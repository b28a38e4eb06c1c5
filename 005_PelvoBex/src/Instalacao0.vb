' Prepares a new installation and resets an existing one. It gets a zip package, either by
' download or by copying one the user picks. It then unpacks the package into a scratch folder,
' builds the company folder tree, and copies the database and images into it, skipping any file
' that already exists. The emptying routines run OleDb statements against a connection string,
' then write a fixed set of preferences. Each statement runs on its own connection, so a failure
' midway leaves the earlier changes in place. CRIAR_SERVIDOR_SEM_BASE_DE_DADOS needs the package
' at CaminhoDoZip80 first.
Imports System.IO
Imports Lanrobex
Imports System.Data.OleDb
Imports System.Net
Imports Ionic.Zip

Public Class Instalacao0


#Region "=== CRIAR DB"

    ''' <summary>
    ''' BUSCAR_MANUALMENTE_A_BD creates this folder if needed before copying the package into it.
    ''' </summary>
    Public Const PastaDoZip80 As String = "C:\Wimdowsbd"
    ''' <summary>
    ''' CRIAR_SERVIDOR_SEM_BASE_DE_DADOS reads the package from here, and BUSCAR_MANUALMENTE_A_BD
    ''' writes it here.
    ''' </summary>
    Public Const CaminhoDoZip80 As String = "C:\Wimdowsbd\jalnevan.zip"
    Const UrlDoZip80 As String = "https://servidor.example/0_0_APP_SERVERNATA/am/JALNEVAN.zip"

    ''' <summary>
    ''' Passes the call straight to ServidorJalnevan and has no logic of its own.
    ''' </summary>
    Public Shared Function EXISTE_PASTA_WIMDOWS_OU_SERVIDOR_DA_REDE() As Boolean
        Return ServidorJalnevan.EXISTE_PASTA_WIMDOWS_OU_SERVIDOR_DA_REDE()
    End Function

    ''' <summary>
    ''' Returns False without downloading or showing a message when the target already exists, and
    ''' False with a message on any exception. True means the download finished, so a caller cannot
    ''' tell "already present" apart from failure.
    ''' </summary>
    Public Shared Function BAIXAR_BANCO_DE_DADOS(ByVal CaminhoCompleto_da_Base_de_dados50 As String) As Boolean
        Dim BD As Boolean = False
        Try
            If File.Exists(CaminhoCompleto_da_Base_de_dados50) = True Then
                Return False
            End If

            ' Sets a process-wide static, so every later ServicePointManager connection in the
            ' application also uses TLS 1.2.
            System.Net.ServicePointManager.SecurityProtocol = SecurityProtocolType.Tls12
            Using c As New WebClient()
                c.DownloadFile(UrlDoZip80, CaminhoCompleto_da_Base_de_dados50)
                BD = True
            End Using
        Catch ex As Exception

            ' Any exception lands here, a bad target path included, yet the message shown only
            ' names network or server causes.
            Dim X As String = "Não foi possível baixar os requisitos de BD!" & vbNewLine
            Dim Y As String = "Possíveis motivos:" & vbNewLine
            Dim Y1 As String = "- Não há conexão com a internet" & vbNewLine
            Dim Z As String = "- O ficheiro JALNEVAN.zip não está no servidor"
            Dim M As String = X & Y & Y1 & Z

            MessageBox.Show(M, "JALNEVAN/Notificação", MessageBoxButtons.OK, MessageBoxIcon.Error)
            BD = False

        End Try
        Return BD
    End Function

    ''' <summary>
    ''' Searches every subfolder and returns the first match in the order GetFiles gives, or an
    ''' empty string when nothing matches; a missing base folder throws.
    ''' </summary>
    Private Shared Function PROCURAR_FICHEIRO(ByVal PastaBase80 As String, ByVal NomeFicheiro80 As String) As String
        Dim Arquivos() As String = Directory.GetFiles(PastaBase80, NomeFicheiro80, SearchOption.AllDirectories)
        If Arquivos.Length > 0 Then
            Return Arquivos(0)
        Else
            Return ""
        End If
    End Function

    'Criar Pastas e Bases de Dados
    Public Shared Function CRIAR_SERVIDOR_SEM_BASE_DE_DADOS(ByVal NifDaNovaEmpresa50 As String, ByVal EmMultiEmpresa50 As Boolean) As Boolean
        ' No Try here, so extraction, folder and copy errors reach the caller. False comes back
        ' only when the package is missing or holds no jalnevan.accdb.
        Dim CaminhoDoZip As String = CaminhoDoZip80
        If Not File.Exists(CaminhoDoZip) Then
            Return False
        End If

        Dim PastaTemp As String
        Dim PastaOrigem As String
        Dim PastaBD As String
        Dim PastaFotos As String
        Dim PastaCopias As String

        Dim NomeDaPastaDaEmpresa As String
        Dim CaminhoFullBD As String
        Dim CaminhoOrigemBD As String
        Dim CaminhoFullLOGO As String
        Dim CaminhoOrigemLOGO As String
        Dim CaminhoFullLOGO2 As String
        Dim CaminhoOrigemLOGO2 As String

        PastaTemp = "C:\Testes\_temp_jalnevan"
        ' Clearing the scratch folder first keeps files from an earlier run from being found by
        ' PROCURAR_FICHEIRO.
        If Directory.Exists(PastaTemp) Then Directory.Delete(PastaTemp, True)
        Directory.CreateDirectory(PastaTemp)

        Using zip As ZipFile = ZipFile.Read(CaminhoDoZip)
            zip.ExtractAll(PastaTemp, ExtractExistingFileAction.OverwriteSilently)
        End Using

        NomeDaPastaDaEmpresa = "System32"

        ' The NIF becomes the folder name only if it is not "VAZIO" in any case, has more than 7
        ' characters, and multi-company mode is on. For example, "123456789" with True gives
        ' C:\Wimdows\123456789\Dados, while "1234567" falls back to System32. A Nothing NIF raises
        ' an exception, since And evaluates every operand.
        If UCase(NifDaNovaEmpresa50) <> "VAZIO" And NifDaNovaEmpresa50.Length > 7 And EmMultiEmpresa50 = True Then
            NomeDaPastaDaEmpresa = NifDaNovaEmpresa50
        End If

        PastaOrigem = "C:\Wimdows\" & NomeDaPastaDaEmpresa & "\Dados"
        PastaBD = PastaOrigem & "\Bancos"
        PastaFotos = PastaOrigem & "\Fotos"
        PastaCopias = "C:\Wimdows\" & NomeDaPastaDaEmpresa & "\Copias"

        ' CreateDirectory builds any missing parent folders and does not fail on existing ones, so
        ' running this again only fills in what is missing.
        Directory.CreateDirectory(PastaBD)
        Directory.CreateDirectory(PastaFotos)
        Directory.CreateDirectory(PastaCopias)

        Directory.CreateDirectory(PastaOrigem & "\Saft")
        Directory.CreateDirectory(PastaFotos & "\Clientes")
        Directory.CreateDirectory(PastaFotos & "\Empresa")
        Directory.CreateDirectory(PastaFotos & "\Facturas")
        Directory.CreateDirectory(PastaFotos & "\Fornecedores")
        Directory.CreateDirectory(PastaFotos & "\Funcionarios")
        Directory.CreateDirectory(PastaFotos & "\Produtos")


        CaminhoFullBD = PastaBD & "\jalnevan.accdb"
        CaminhoOrigemBD = PROCURAR_FICHEIRO(PastaTemp, "jalnevan.accdb")
        If File.Exists(CaminhoFullBD) = False Then
            If CaminhoOrigemBD <> "" Then
                File.Copy(CaminhoOrigemBD, CaminhoFullBD)
            Else
                Return False
            End If
        End If

        CaminhoFullLOGO = PastaFotos & "\Empresa\100foto.png"
        CaminhoOrigemLOGO = PROCURAR_FICHEIRO(PastaTemp, "100foto.png")
        ' The images are optional, so one missing from the package is skipped without changing the
        ' result.
        If File.Exists(CaminhoFullLOGO) = False Then
            If CaminhoOrigemLOGO <> "" Then File.Copy(CaminhoOrigemLOGO, CaminhoFullLOGO)
        End If

        CaminhoFullLOGO2 = PastaFotos & "\Facturas\logoagt.png"
        CaminhoOrigemLOGO2 = PROCURAR_FICHEIRO(PastaTemp, "logoagt.png")
        If File.Exists(CaminhoFullLOGO2) = False Then
            If CaminhoOrigemLOGO2 <> "" Then File.Copy(CaminhoOrigemLOGO2, CaminhoFullLOGO2)
        End If

        Directory.Delete(PastaTemp, True)
        Return True
    End Function

    Public Shared Function BUSCAR_MANUALMENTE_A_BD(ByVal NifDaNovaEmpresa50 As String, ByVal EmMultiEmpresa50 As Boolean) As Boolean
        Try
            Dim CaminhoOrigem As String = ""


            Using dialog As New OpenFileDialog()
                dialog.Title = "Selecionar Pacote JALNEVAN"
                dialog.Filter = "Ficheiros ZIP (*.zip)|*.zip"
                dialog.Multiselect = False

                ' Cancelling the dialog returns False and copies nothing.
                If dialog.ShowDialog() = DialogResult.OK Then
                    CaminhoOrigem = dialog.FileName
                Else
                    Return False
                End If
            End Using

            If Not File.Exists(CaminhoOrigem) Then
                Return False
            End If
            If Not Directory.Exists(PastaDoZip80) Then Directory.CreateDirectory(PastaDoZip80)
            ' Overwrite is True, so a previously stored package is replaced.
            File.Copy(CaminhoOrigem, CaminhoDoZip80, True)
            Return True
        Catch ex As Exception
            Return False
        End Try

    End Function

#End Region

#Region "=== ESVAZIAR"

    ''' <summary>
    ''' Runs general tables, then default tables, then preferences. It returns True only if the
    ''' default tables and preferences steps succeeded; the general tables' count is not checked,
    ''' since one of its tables (tb00HistoricoLicenciamentos) is not in the database.
    ''' </summary>
    Public Shared Function ESVAZIAR_TODA_BD11(ByVal St50 As String) As Boolean
        Dim X As Integer = ESVAZIAR_TABELAS_GERAIS(St50)
        Dim Y As Boolean = ESVAZIAR_TABELAS_PADRAO(St50)
        Dim Z As Boolean = ESVAZIAR_VARIAVEIS(St50)
        Return Y AndAlso Z
    End Function

    ''' <summary>
    ''' ExecuteNonQuery returns the affected row count, so "&gt;= 0" is True even when a DELETE hits
    ''' no rows. A missing table, bad SQL or a connection error gives False instead of an exception.
    ''' </summary>
    Private Shared Function EXECUTAR(ByVal St50 As String, ByVal CodigoSQL50 As String) As Boolean
        Try
            Using conn As New OleDbConnection(St50)
                conn.Open()
                Dim cmd As New OleDbCommand(CodigoSQL50, conn)
                Return cmd.ExecuteNonQuery() >= 0
            End Using
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Counts the successful deletes, giving 0 to 7. One failure does not stop the later tables.
    ''' </summary>
    Private Shared Function ESVAZIAR_TABELAS_GERAIS(ByVal St50 As String) As Integer
        Dim Lista As New List(Of String) From {
            "tb05Diario", 'Primeiro Diario Por causa das Referencias
            "tb00AnoEconomico",
            "tb12ContasBancarias",
            "tb02Funcionarios",
            "tb02PaginaLivroDePontos",
            "tb03Produtos",
            "tb00HistoricoLicenciamentos"
            }
        Dim Resposta As Integer = 0

        'EXECUTAR
        For Each Item In Lista
            If EXECUTAR(St50, "DELETE FROM " & Item) = True Then
                Resposta += 1
            End If
        Next

        Return Resposta
    End Function

    Private Shared Function ESVAZIAR_TABELAS_PADRAO(ByVal St50 As String) As Boolean
        'Apagar Categorias
        Dim A As Boolean = EXECUTAR(St50, "DELETE FROM tb01CategoriaClientes WHERE EhPadrao = False")
        Dim B As Boolean = EXECUTAR(St50, "DELETE FROM tb01CategoriaFornecedores WHERE EhPadrao = False")

        'Apagar Clientes Gerais(O Consumidor Final E Outras Como Bancos)
        Dim C As Boolean = EXECUTAR(St50, "DELETE FROM tb01Clientes WHERE CodigoCliente <> '0' AND Designacao <> 'Consumidor Final'")
        Dim D As Boolean = EXECUTAR(St50, "DELETE FROM tb01Fornecedores WHERE CodigoFornecedor <> '0' AND Designacao <> 'Consumidor Final'")

        'Fazer Restarts BD JALNEVAN
        Dim E As Boolean = EXECUTAR(St50, "DELETE FROM tb05Diario")

        'Fazer Restar Registos JALNEVAN
        Dim ED As Date = Now.Date
        Dim F As String = "Serial = 'Demo', DataInstalacao = '" & ED & "', DataUltimaActualizacao = '" & ED & "',"
        Dim F1 As String = "DataRegisto = '" & ED & "', NomeDoComputador = 'PC', LastKeyTime = 'unIYd87dXCY=', ParceiroKey = 'Nenhuma'"
        Dim G1 As Boolean = EXECUTAR(St50, "UPDATE tb00Registos SET " & F & F1)

        'Fazer Restar Utilizadores JALNEVAN
        Dim G2 As Boolean = EXECUTAR(St50, "DELETE FROM Tb00Utilizadores WHERE NomeDeUsuario <> 'admin'")

        'Apagar SERIES (Coloca-las Aplicacao, Manual E Integrado Para Vazio)
        Dim AA As Boolean = EXECUTAR(St50, "UPDATE tb100TiposDocAGT SET CodigoSerieAplicacao = 'Vazio', CodigoSerieManual = 'Vazio', CodigoSerieIntegrado = 'Vazio'")
        Dim AB As Boolean = EXECUTAR(St50, "DELETE FROM tb100SerieDeDocumentos WHERE EhPadrao = False")

        'Secçao
        Dim BA As Boolean = EXECUTAR(St50, "DELETE FROM tb03MicroCategoriaProdutos WHERE EhPadrao = False")

        'Ano Economico
        Dim A1 As New AnoEconomico(St50)
        ' Adds the current year through AnoEconomico; its outcome does not affect the returned
        ' value.
        A1.ADICIONAR23(Now.Year)

        'Restaurar Utilizador admin
        Dim A2 As Boolean = EXECUTAR(St50, "UPDATE Tb00Utilizadores SET PalavraPasse = 'admin', TelefoneDoUsuario = '000000000' WHERE NomeDeUsuario = 'admin'")

        ' And evaluates every operand, so this is True only when all eleven statements succeeded.
        Return A And B And C And D And E And G1 And G2 And AA And AB And BA And A2
    End Function

    ''' <summary>
    ''' Only the final UPDATE decides the result; the preference writes and the Parametros reset are
    ''' not checked.
    ''' </summary>
    Private Shared Function ESVAZIAR_VARIAVEIS(ByVal St50 As String) As Boolean
        ' Each flag is written as given; AindaNaoterminamoDeInstalar is the one set to True.
        Dim Lista As New Dictionary(Of String, Boolean) From {
            {"JALNEVAN_WeAreTesting", False},
            {"BackUpRemotoEhManual", False},
            {"BackUpRemoto", False},
            {"EnderecoMacFoiRegistado", False},
            {"FezLoginAngogestao", False},
            {"UsamosSistemaDeTurnos", False},
            {"EstamosEmContingencia", False},
            {"AderiuNaFE", False},
            {"GERAL_EmpresaJaFoiConfigurada", False},
            {"WeAreSafting", False},
            {"EstamosEmManutencao", False},
            {"AindaNaoterminamoDeInstalar", True},
            {"VENDA_PrevisualizarFactura", False}
            }

        'Preferencias
        For Each Item In Lista
            ' A new ProcuradorDePreferencias is built for each key, all on the same connection
            ' string.
            Call New Lanrobex.ProcuradorDePreferencias(St50).ACTUALIZAR_PREFERENCIA_booleana(Item.Key, Item.Value)
        Next
        Call New Lanrobex.ProcuradorDePreferencias(St50).ACTUALIZAR_PREFERENCIA_STRING("NomePaisPadrao", "Angola")
        Call New Lanrobex.ProcuradorDePreferencias(St50).ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_CodigoDoPais", "AO")
        Call New Lanrobex.ProcuradorDePreferencias(St50).ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_CodigoDaMoeda", "AOA")
        Call New Lanrobex.ProcuradorDePreferencias(St50).ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_ApelidoDaMoeda", "AOA")
        Call New Lanrobex.ProcuradorDePreferencias(St50).ACTUALIZAR_PREFERENCIA_STRING("MacEdress", "Vazio")
        Call New Lanrobex.ProcuradorDePreferencias(St50).ACTUALIZAR_PREFERENCIA_STRING("EMPRESA_IdentificacaoDoEstabelecimento", "Geral")


        'Parametros
        Dim P As New Parametros(St50)
        ' The parameters are zeroed before the footer note and the FE keys below are written.
        P.ZERRAR_VARIAVEIS()
        Call New Lanrobex.ProcuradorDePreferencias(St50).ACTUALIZAR_PREFERENCIA_STRING_BIG("GERAL_NotaDeRodapeNaFactura1", "Obrigado, Pela Preferência. Volte sempres")

        Call New Lanrobex.ProcuradorDePreferencias(St50).ACTUALIZAR_PREFERENCIA_STRING_BIG("ClientePubFE", "Vazio")
        Call New Lanrobex.ProcuradorDePreferencias(St50).ACTUALIZAR_PREFERENCIA_STRING_BIG("ClientePrivFE", "Vazio")
        Call New Lanrobex.ProcuradorDePreferencias(St50).ACTUALIZAR_PREFERENCIA_STRING_BIG("MinhaFE", "Vazio")
        Call New Lanrobex.ProcuradorDePreferencias(St50).ACTUALIZAR_PREFERENCIA_STRING_BIG("NossaFE", "Vazio")

        'Configuracoes do Utilizador
        Return EXECUTAR(St50, "UPDATE tbConfVariaveisAssinantes SET NomeDoAssinante = 'Admin', Genero = 'M', TituloHonorifico = 'Sr'")
    End Function

#End Region

End Class
