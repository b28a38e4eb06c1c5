' Adapts FzMenuFabricas2 to raw material. The constructor relabels the base's button and columns,
' and LINHAS supplies one five-value row per raw material. JANELA returns an F014MateriaPrima with
' the code in rodapeCodigoMatPri, and EXCLUIR deletes through MateriaPrima.
Imports Lanrobex

''' <summary>
''' The types of raw material (tb14MateriaPrima): FzMenuFabricas2's panel, each added or changed in
''' F014MateriaPrima.
''' </summary>
Public Class Fz02MenuMateriaPrima
    Inherits FzMenuFabricas2

    Public Sub New()
        MyBase.New()
        botaoAdicionar.Text = "Nova matéria-prima"
        colunaDesignacao.HeaderText = "Matéria-prima"
        colunaProduto.HeaderText = "Categoria"
    End Sub

    Protected Overrides Function LINHAS() As IEnumerable(Of Object())
        ' The five values are placed by position, so their order must follow the base grid's
        ' columns.
        Return New MateriaPrima(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).LISTAR_MATERIAS_PRIMAS().Select(Function(M) New Object() {M.Codigo_Materia_Prima, M.Designacao, M.Categoria_Mat, M.Sub_Conta_filha_para_registar, M.Observacao})
    End Function

    Protected Overrides Function JANELA(ByVal Codigo50 As String) As Form
        Dim F As New F014MateriaPrima
        F.rodapeCodigoMatPri.Text = Codigo50
        Return F
    End Function

    Protected Overrides Sub EXCLUIR(ByVal Codigo50 As String)
        Call New MateriaPrima(VARIAVEIS_DE_CONEXAO.dalbenia.String_de_Conexao).EXCLUIR_IMOBILIZADO_VENDIDO(Codigo50)
    End Sub
End Class
