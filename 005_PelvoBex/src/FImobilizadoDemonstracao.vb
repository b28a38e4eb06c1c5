' On load, the form takes the asset code already in rodapeCodigo, fetches that fixed asset through
' dd, and copies its fields into the text boxes, turning the category code into a name through ci.
Imports Lanrobex

Public Class FImobilizadoDemonstracao

    Private dd As New Imobilizado(dalbenia.String_de_Conexao)
    Private ci As New CategoriaImobilizado(dalbenia.String_de_Conexao)

#Region "Métodos"
    Private Sub BUSCAR_E_ESCREVER_UM_IMOBILIZADO()
        Dim D_ID As String

        ' The code must be placed in rodapeCodigo before the form loads, because it is the only
        ' input to the lookup.
        D_ID = rodapeCodigo.Text
        Dim o As New Imobilizado(dalbenia.String_de_Conexao)

        ' The object built above is replaced by the one the lookup returns.
        o = dd.BUSCAR_UM_IMOBILIZADO(D_ID)

        rodapeCodigo.Text = o.Codigo

        textoDesignacao.Text = o.Designacao

        ' Only the category code is stored on the asset, so its name needs a second lookup.
        textoCategoria.Text = ci.BUSCAR_NOME_DE_UMA_CATEGORIA_DE_IMOBILIZADO(o.Codigo_Categoria)
        textoPreco.Text = o.Preco
        textoDataAquisicao.Text = o.Data_Compra

        textoNatureza.Text = o.Natureza
        textoCriterio.Text = o.Criterio
        textoContaContabil.Text = o.Conta_Contabil
        textoDataAmortizacao.Text = o.Data_Amortizacao
        textoNatureza.Text = o.Natureza
        textoTempo.Text = o.Tempo
        textoTaxa.Text = o.Taxa
        textoAmortizacaoTotal.Text = o.Amortizacao
        textoAmortizacaoAcumulada.Text = o.AmortizacaoAcumulada
        textoValorResidual.Text = o.Valor_residual
        textoTempoJaUsadoEmAnos.Text = o.Tempo_de_existencia_em_anos
        textoEstado.Text = o.Estado


    End Sub
#End Region

    ''' <summary>
    ''' The display is filled once, when the form loads.
    ''' </summary>
    Private Sub FImobilizadoDemonstracao_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        BUSCAR_E_ESCREVER_UM_IMOBILIZADO()

    End Sub
End Class
