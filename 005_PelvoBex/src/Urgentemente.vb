Imports System.Data.OleDb

''' <summary>
''' The programmer menu's repair for a database made before the withholding-tax (IPU) categories:
''' the table RetencaoNaFonte reads, its row "Padrao" (the code products and services fall back to
''' when they name none: no withholding), and the products and services that name none pointed at it.
''' Each returns True when the database ends in that state.
''' </summary>
Module Urgentemente

    Private Function EXECUTAR(ByVal St50 As String, ByVal Sql50 As String) As Integer
        Using Conexao As New OleDbConnection(St50)
            Conexao.Open()
            Return New OleDbCommand(Sql50, Conexao).ExecuteNonQuery()
        End Using
    End Function

    Public Function CRIAR_TABELA_CATEGORIAS_IPU(ByVal St50 As String) As Boolean
        If Not Torvalor.BancoDeDados.ESTA_TABELA_EXISTE(St50, "CodigoCategoriaIpu", "tb011RetencoesNaFonte") Then
            EXECUTAR(St50, "CREATE TABLE tb011RetencoesNaFonte (Numeracao INTEGER, CodigoCategoriaIpu VARCHAR(25), Designacao VARCHAR(250), TaxaIPU DOUBLE, Activo BIT, Padrao BIT, CodigoTipoRetencaoAGT VARCHAR(25), DescricaoRetencaoAGT VARCHAR(250))")
        End If
        Return Torvalor.BancoDeDados.ESTA_TABELA_EXISTE(St50, "CodigoCategoriaIpu", "tb011RetencoesNaFonte")
    End Function

    Public Function INSERIR_LINHAS_PADRAO_CATEGORIAS_IPU(ByVal St50 As String) As Boolean
        If Torvalor.UniversalForms.RetencaoNaFonte.BUSCAR_UMA_RETENCAO_POR_CODIGO(St50, "Padrao").CodigoCategoriaIpu = "Padrao" Then Return True
        EXECUTAR(St50, "INSERT INTO tb011RetencoesNaFonte (Numeracao, CodigoCategoriaIpu, Designacao, TaxaIPU, Activo, Padrao, CodigoTipoRetencaoAGT, DescricaoRetencaoAGT) VALUES (0, 'Padrao', 'Sem retenção', 0, True, True, '', '')")
        Return Torvalor.UniversalForms.RetencaoNaFonte.BUSCAR_UMA_RETENCAO_POR_CODIGO(St50, "Padrao").CodigoCategoriaIpu = "Padrao"
    End Function

    Public Function ACTUALIZAR_CODIGO_CATEGORIA_IPU_TODOS(ByVal St50 As String) As Boolean
        For Each Tabela As String In {"tb03Produtos", "tb011Servicos"}
            EXECUTAR(St50, "UPDATE " & Tabela & " SET CodigoTipoRetencao = 'Padrao' WHERE CodigoTipoRetencao IS NULL OR CodigoTipoRetencao = ''")
        Next
        Return True
    End Function
End Module
