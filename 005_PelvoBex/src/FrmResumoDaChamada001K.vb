Imports Lanrobex

''' <summary>
''' The roll call of one page of the attendance book: who signed, when they came and left. The page
''' is the one in rodapeCodigoPaginaLivro, or else that of the day chosen in textoData.
''' </summary>
Public Class FrmResumoDaChamada001K

    ''' <summary>The signatures of the given pages, page after page.</summary>
    Friend Shared Function ASSINATURAS_DAS_PAGINAS(ByVal CodigosPaginas50 As IEnumerable(Of String)) As List(Of FuncionarioAssinante)
        Dim Livro As New AssinaturaDoLivroDePontos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao)
        Dim Assinaturas As New List(Of FuncionarioAssinante)
        For Each Codigo As String In CodigosPaginas50
            Assinaturas.AddRange(Livro.LISTAR_FUNCIONARIOS_COM_ASSINTURA_NESTA_PAGINA(Codigo))
        Next
        Return Assinaturas
    End Function

    Private Sub CARREGAR()
        MOSTRAR_RELATORIO(ReportViewer1, "PelvoBex.RelatorioResumoDaChamada" & rodapModelo.Text & ".rdlc", "DataSetResumoDaChamada",
                          ASSINATURAS_DAS_PAGINAS({rodapeCodigoPaginaLivro.Text}))
    End Sub

    Private Sub FrmResumoDaChamada001K_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If rodapeCodigoPaginaLivro.Text = "Vazio" Then
            rodapeCodigoPaginaLivro.Text = New PaginaDoLivroDePontos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_CODIGO_DE_UMA_PAGINA_DO_LIVRO_DESTA_DATA(textoData.Value.Date)
        End If
        CARREGAR()
    End Sub

    Private Sub textoData_ValueChanged(sender As Object, e As EventArgs) Handles textoData.ValueChanged
        rodapeCodigoPaginaLivro.Text = New PaginaDoLivroDePontos(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).BUSCAR_CODIGO_DE_UMA_PAGINA_DO_LIVRO_DESTA_DATA(textoData.Value.Date)
        CARREGAR()
    End Sub
End Class
