' Shows a list of fixed assets and the full details of the one the user picks. On load, the
' summary list from vvv is bound to the Tabela grid. Each cell click reads the asset code from the
' selected row and fetches the full record through ggg. It then copies its fields into the text
' boxes and resolves the category name through ccc. All three data-access objects are built once,
' with the same connection string, when the form is created.
Imports Lanrobex
Imports Lanrobex.Imobilizado
Imports Lanrobex.CategoriaImobilizado
Imports Lanrobex.ImobilizadoRESUMIDO

Public Class FImobilizadoTeste

    Private Sub BUSCAR_E_ESCREVER_UM_IMOBILIZADO()

        ' With no row selected the method returns at once and leaves the text boxes showing the
        ' previous asset.
        If Tabela.SelectedRows.Count = 0 Then Exit Sub

        Dim codigo_do_imobilizado As String

        ' The code is taken from the second column (index 1) of the first selected row, so the
        ' grid's column layout must keep the code there.
        codigo_do_imobilizado = Tabela.SelectedRows(0).Cells(1).Value

        Dim referenciaAProduto As Imobilizado = New Imobilizado(dalbenia.String_de_Conexao)

        referenciaAProduto = ggg.BUSCAR_UM_IMOBILIZADO(codigo_do_imobilizado)

        Me.rodapeCodigo.Text = referenciaAProduto.Codigo
        Me.textoDesignacao.Text = referenciaAProduto.Designacao
        ' The record holds only the category code, so the displayed name needs a separate lookup
        ' through ccc.
        Me.textoCategoria.Text = ccc.BUSCAR_NOME_DE_UMA_CATEGORIA_DE_IMOBILIZADO(referenciaAProduto.Codigo_Categoria)
        Me.textoPreco.Text = referenciaAProduto.Preco
        Me.textoDataAquisicao.Text = referenciaAProduto.Data_Compra
        Me.textoObservacao.Text = referenciaAProduto.Observacao

        Me.textoNatureza.Text = referenciaAProduto.Natureza
        Me.textoCriterio.Text = referenciaAProduto.Criterio
        Me.textoContaContabil.Text = referenciaAProduto.Conta_Contabil
        Me.textoDataAmortizacao.Text = referenciaAProduto.Data_Amortizacao
        Me.textoNatureza.Text = referenciaAProduto.Natureza

        Me.textoTempo.Text = referenciaAProduto.Tempo
        Me.textoTaxa.Text = referenciaAProduto.Taxa
        Me.textoAmortizacaoTotal.Text = referenciaAProduto.Amortizacao
        Me.textoAmortizacaoAcumulada.Text = referenciaAProduto.AmortizacaoAcumulada
        Me.textoValorResidual.Text = referenciaAProduto.Valor_residual
        Me.textoTempoJaUsadoEmAnos.Text = referenciaAProduto.Tempo_de_existencia_em_anos
        Me.textoEstado.Text = referenciaAProduto.Estado


    End Sub

    ''' <summary>
    ''' These field initializers run when the form is constructed, so dalbenia.String_de_Conexao
    ''' must already be set before the form is created.
    ''' </summary>
    Private ggg As New Imobilizado(dalbenia.String_de_Conexao)

    'LER DADOS DA CATEGORIA DO IMOBILIZADO
    Private ccc As New CategoriaImobilizado(dalbenia.String_de_Conexao)

    'LISTAR IMOBILIZADOS TOTAL
    Private vvv As New ImobilizadoRESUMIDO(dalbenia.String_de_Conexao)

    Private Sub FImobilizadoTeste_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim lLista As New List(Of ImobilizadoRESUMIDO)

        ' Binding this list is what fills Tabela and provides the code column that the detail
        ' lookup reads.
        lLista = vvv.LISTAR_IMOBILIZADOS_RESUMIDO()

        Me.Tabela.DataSource = lLista

    End Sub

    Private Sub Tabela_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Tabela.CellClick
        ' Every cell click queries the database again, so the details show the stored record as of
        ' that click.
        BUSCAR_E_ESCREVER_UM_IMOBILIZADO()
    End Sub

End Class
